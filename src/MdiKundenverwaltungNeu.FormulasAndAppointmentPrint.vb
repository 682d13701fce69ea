' Handles the customer form's color and wave (perm/straightening) formula panels, the printout of
' upcoming appointments and the background serial-letter print run. For each formula kind, a
' column lookup on the first selected grid row yields the record id. The new, copy, edit and
' remove handlers load or build a treatment value, show it in a dialog and store it on OK, then
' refill the grid's table adapter for the customer and recompute the customer's color or wave
' flag. A focus change in a formula grid rebuilds a read-only summary in text controls, and the
' print handlers copy those controls into a plain text printout. The serial-letter worker runs off
' the UI thread, switches status-bar changes to the frame through OnFrame, reports progress per
' customer and leaves error and cancel messages to the completion handler.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Threading.Thread
Imports System.ComponentModel
Imports DevExpress.XtraPrinting
Partial Public Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

#Region "Farbrezeptur"
    ''' <summary>
    ''' Copies the selected color formula into a new record. The stored treatment is loaded by id
    ''' and dated to the current day, so AddColorTreatment stores it as a new row. Its customer id
    ''' stays that of the source record, and the grid refill after the insert uses that id.
    ''' </summary>
    Private Sub cmdCopyColorFormula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyColorFormula.Click, RezepturKopierenToolStripMenuItem.Click
        ' GetColorFormulaID returns 0 when no grid row is selected, so nothing happens without a
        ' selection.
        Dim lID As Integer = GetColorFormulaID()
        If lID > 0 Then
            Dim d As New DlgFormularColor
            Dim treat As CColorTreatment = CColorTreatment.Create
            Dim treatValue As CColorTreatment.CFormColorValue = treat.GetColorTreatment(lID)
            'Clean the ID to be able to insert a new treatment
            treatValue.treatmentDate = currentDay
            treatValue.ID = 0
            d.colorTreatment = treatValue
            If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
                treatValue = d.colorTreatment
                ' Only a result greater than 0 counts as success; 0 or a negative value leads to
                ' the error message and leaves the grid as it was.
                If treat.AddColorTreatment(treatValue) > 0 Then
                    Rezeptur_farbeTableAdapter.FillByIdSorted _
                    (Sms_pro_customerDataSet.rezeptur_farbe, treatValue.customerID)
                    ' After the insert, the customer's color flag is recomputed from its records
                    ' and changedCustomer is set, so the form registers that the customer data
                    ' changed.
                    MyCurrentCustomer.colorCustomer = MyCurrentCustomer.checkColorCustomer()
                    changedCustomer = True
                Else
                    MsgBox("Das Farbrezept konnte nicht angelegt werden. Bitte versuchen Sie es noch einmal.", MsgBoxStyle.OkOnly, "Achtung")
                End If
            End If
            treat = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Creates a new color formula. An empty treatment dated today goes to the dialog, and the
    ''' customer id is set only after OK, taken from MyCurrentCustomer, so the new record always
    ''' belongs to the customer shown in the form.
    ''' </summary>
    Private Sub cmdNewColorFormula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewColorFormula.Click, ToolStripMenuItem5.Click
        Dim treat As CColorTreatment = CColorTreatment.Create
        Dim treatValue As New CColorTreatment.CFormColorValue
        Dim d As New DlgFormularColor
        treatValue.treatmentDate = currentDay
        d.colorTreatment = treatValue
        If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
            treatValue = d.colorTreatment
            treatValue.customerID = MyCurrentCustomer.id
            If treat.AddColorTreatment(treatValue) > 0 Then
                Rezeptur_farbeTableAdapter.FillByIdSorted _
                (Sms_pro_customerDataSet.rezeptur_farbe, treatValue.customerID)
                ' save data for customer datalayer send to server
                CCustomerData._session.Begin()
                ' Between Begin and Finish, the customer is reloaded from storage and its color
                ' flag is written only while it is still false, so a customer already marked
                ' causes no update call.
                Dim lCustomer As New CCustomerData(MyCurrentCustomer.id)
                If Not lCustomer.colorCustomer Then
                    lCustomer.colorCustomer = True
                    lCustomer.update()
                End If
                CCustomerData._session.Finish()
                ' setze alle Eigenschaften gleich dem Farbstatus
                MyCurrentCustomer.colorCustomer = MyCurrentCustomer.checkColorCustomer()
            Else
                MsgBox("Das Farbrezept konnte nicht angelegt werden. Bitte versuchen Sie es noch einmal.", MsgBoxStyle.OkOnly, "Achtung")
            End If
        End If
        treat = Nothing
    End Sub
    ''' <summary>
    ''' Wired to the button, the formula grid, both summary panels and a menu item. Every path edits
    ''' the row currently selected in the color grid, and no selection means no dialog.
    ''' </summary>
    Private Sub cmdEditColorFormula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditColorFormula.Click, XtraScrollableControl13.DoubleClick, currentColorFormula.DoubleClick, XtraScrollableControl14.DoubleClick, currentColorRemark.DoubleClick, ColorFormularListView.DoubleClick, ToolStripMenuItem6.Click
        Dim lID As Integer = GetColorFormulaID()
        If lID > 0 Then
            Dim treat As CColorTreatment = CColorTreatment.Create
            Dim treatValue As CColorTreatment.CFormColorValue = treat.GetColorTreatment(lID)
            updateColorTreatment(treatValue)
            treat = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Shared edit path for color treatments, used from the formula grid and from the visit list.
    ''' On OK the value returned by the dialog is stored. A result greater than 0 refills the grid
    ''' for that record's customer and re-runs the visit-list focus handler with Nothing arguments,
    ''' so the visit details show the change.
    ''' </summary>
    Private Sub updateColorTreatment(ByVal c As CColorTreatment.CFormColorValue)
        Dim d As New DlgFormularColor
        d.colorTreatment = c
        If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
            c = d.colorTreatment
            ' A fresh CColorTreatment.Create call does the update, so callers only pass the value
            ' and need no instance.
            If CColorTreatment.Create.UpdateColorTreatment(c) > 0 Then
                Rezeptur_farbeTableAdapter.FillByIdSorted _
                (Sms_pro_customerDataSet.rezeptur_farbe, c.customerID)
                ' Behandlungsliste erneuern
                TreatmentListView_FocusedRowChanged(Nothing, Nothing)
            Else
                MsgBox("Das Farbrezept konnte nicht geändert werden. Bitte versuchen Sie es noch einmal.", MsgBoxStyle.OkOnly, "Achtung")
            End If
        End If

    End Sub
    ''' <summary>
    ''' Prints the color formula as plain text built from the summary controls rather than from a
    ''' reload. The printout therefore shows what showColorFormulaSummary last put on screen.
    ''' Without a selection rezepturID is 0 and nothing is printed.
    ''' </summary>
    Private Sub cmdPrintColorFormula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintColorFormula.Click
        Dim letterText As String = ""
        Dim rezepturID As Integer = GetColorFormulaID()
        Dim datum As Object = GetSelectedColorFormulaValueByColumn("datum")
        ' A missing cell gives an empty line, otherwise "Datum: " followed by the date in the
        ' current culture's short date pattern.
        Dim datumString As String = CType(IIf(datum Is Nothing, "", String.Format("Datum: {0:d}", datum)), String)
        If rezepturID > 0 Then
            letterText &= MyCurrentCustomer.vorname & " " & MyCurrentCustomer.nachname & vbNewLine
            letterText &= vbNewLine
            letterText &= vbNewLine
            letterText &= "Stylist: " & currentColorStylist.Text & vbNewLine
            letterText &= vbNewLine
            letterText &= datumString & vbNewLine
            letterText &= "Farbrezeptur: " & vbNewLine
            letterText &= currentColorFormula.Text
            letterText &= vbNewLine
            letterText &= currentColorRemark.Text & vbNewLine

            ' Printing happens only when Initialize returns True; a failed initialization shows
            ' nothing here. Using disposes the print object in both cases.
            Using b As CPrintText = New CPrintText
                If b.Initialize() = True Then
                    b.DocumentName = "Farbrezeptur"
                    b.Print(letterText)
                End If
            End Using


        End If
    End Sub
    ''' <summary>
    ''' Removes the selected color formula. On success the grid is refilled and the color flag
    ''' recomputed, because removing the last color record can change it; a False result only shows
    ''' a message.
    ''' </summary>
    Private Sub cmdRemoveColorFormula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveColorFormula.Click, ToolStripMenuItem7.Click
        Dim lID As Integer = GetColorFormulaID()

        If lID > 0 Then
            Dim treat As CColorTreatment = CColorTreatment.Create
            If treat.RemoveColorTreatment(lID) Then
                Rezeptur_farbeTableAdapter.FillByIdSorted _
                             (Sms_pro_customerDataSet.rezeptur_farbe, MyCurrentCustomer.id())
                ' setze alle Eigenschaften gleich dem Farbstatus
                MyCurrentCustomer.colorCustomer = MyCurrentCustomer.checkColorCustomer()
                changedCustomer = True
            Else
                MsgBox("Das Farbrezept konnte nicht gelöscht werden.", MsgBoxStyle.OkOnly, "Achtung")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Turns a missing selection into 0, and every caller tests the result with "&gt; 0". Example:
    ''' no selected row gives Nothing from the lookup, which becomes 0.
    ''' </summary>
    Private Function GetColorFormulaID() As Integer
        Dim id As Object
        id = GetSelectedColorFormulaValueByColumn("id")
        ' CType converts the boxed cell value to Integer; a grid cell holding DBNull instead of
        ' Nothing would not reach the 0 branch.
        Return CType(IIf(id Is Nothing, 0, id), Integer)

    End Function
    ''' <summary>
    ''' Returns the named cell of the first selected row in the color grid, or Nothing when no row
    ''' is selected. With several rows selected, only the first entry of GetSelectedRows is read.
    ''' </summary>
    Private Function GetSelectedColorFormulaValueByColumn(ByVal colName As String) As Object
        Dim treat As CColorTreatment = CColorTreatment.Create
        Dim selectedRows() As Integer = _
        ColorFormularListView.GetSelectedRows()
        Dim viewRow As Integer = 0
        If selectedRows.Length > 0 Then
            viewRow = selectedRows(0)
            Return ColorFormularListView.GetRowCellValue(viewRow, colName)
        End If
        treat = Nothing
        Return Nothing
    End Function
    ''' <summary>
    ''' Clears the stylist, formula and remark controls first, so a missing selection leaves them
    ''' empty. Then it fills them from the stored record: the stylist name via the employee id, the
    ''' formula via ToStringWithCR and the remark text.
    ''' </summary>
    Private Sub showColorFormulaSummary()
        Dim lID As Integer
        currentColorFormula.Text = ""
        currentColorRemark.Text = ""
        currentColorStylist.Text = ""
        lID = GetColorFormulaID()
        If lID > 0 Then
            Dim treatValue As CColorTreatment.CFormColorValue
            treatValue = CColorTreatment.Create.GetColorTreatment(lID)
            Dim lRemarkStr As String
            lRemarkStr = ""
            currentColorRemark.Text = lRemarkStr
            currentColorStylist.Text = CEmployee.Create.GetEmployeeNameById(treatValue.employeeID)
            ' The text was cleared above, so appending leaves exactly the ToStringWithCR output in
            ' the control.
            currentColorFormula.Text &= treatValue.ToStringWithCR()
            currentColorRemark.Text = treatValue.Remark
        End If
    End Sub
    ''' <summary>
    ''' Also handles GridView1's focus change, so both grid views refresh the same color summary.
    ''' </summary>
    Private Sub ColorFormularListView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles ColorFormularListView.FocusedRowChanged, GridView1.FocusedRowChanged
        showColorFormulaSummary()
    End Sub
    ''' <summary>
    ''' Edits the color treatment of the visit selected in the treatment list. The current customer
    ''' id and the "datum" cell of the first selected row select the treatment. When that lookup
    ''' yields Nothing, no dialog opens.
    ''' </summary>
    Private Sub editColorTreatmentOfVisit_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles XtraScrollableControl11.DoubleClick, lastColorTreatment.DoubleClick, ToolStripMenuItem9.Click
        Dim lCustomerId As Integer = MyCurrentCustomer.id()

        Dim lDate As Date

        If lCustomerId > 0 Then
            'Get the selected date
            Dim selectedRows() As Integer = _
                     TreatmentListView.GetSelectedRows()
            Dim viewRow As Integer = 0
            If selectedRows.Length > 0 Then
                viewRow = selectedRows(0)
                ' CDate needs the "datum" cell to hold a value convertible to Date; the date's
                ' time part goes into the lookup as it is.
                lDate = CDate(TreatmentListView.GetRowCellValue(viewRow, "datum"))
                Dim treatmentValue As CColorTreatment.CFormColorValue
                treatmentValue = CColorTreatment.Create.GetColorTreatment(lCustomerId, lDate)
                If treatmentValue IsNot Nothing Then
                    updateColorTreatment(treatmentValue)
                End If
            End If
        End If
    End Sub

#End Region
#Region "Welle"
    ''' <summary>
    ''' Copies a wave formula. The record is loaded by id, then id 0 and today's date make insert()
    ''' create a new row. After a successful insert the stored customer's wave flag is also set, in
    ''' the same way as for a new wave formula.
    ''' </summary>
    Private Sub cmdCopyWaveFormula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyWaveFormula.Click, NeuAlsKopieToolStripMenuItem.Click
        Dim lID As Integer = GetWaveFormulaID()
        If lID > 0 Then
            Dim d As New DlgFormulaWave
            'get the treatment
            Dim treatmentValue As New CWaveData(lID)

            treatmentValue.id = 0
            treatmentValue.treatmentDate = currentDay
            d.waveTreatment = treatmentValue
            If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
                treatmentValue = d.waveTreatment
                ' insert() reports failure through hasError instead of a return value, so hasError
                ' is checked right after the call.
                treatmentValue.insert()
                If Not treatmentValue.hasError Then
                    Rezeptur_welleTableAdapter.FillByIdSorted _
                    (Sms_pro_customerDataSet.rezeptur_welle, treatmentValue.customerID)
                    ' save data for customer datalayer send to server
                    CCustomerData._session.Begin()
                    ' Reloads the customer inside the session and writes waveCustomer only when it
                    ' is still false.
                    Dim lCustomer As New CCustomerData(MyCurrentCustomer.id)
                    If Not lCustomer.waveCustomer Then
                        lCustomer.waveCustomer = True
                        lCustomer.update()
                    End If
                    CCustomerData._session.Finish()
                    ' setze alle Eigenschaften gleich dem Wellstatus
                    MyCurrentCustomer.waveCustomer = MyCurrentCustomer.checkWaveCustomer()
                Else
                    MsgBox("Die Dauerwellbehandlung konnte nicht angelegt werden. Bitte versuchen Sie es noch einmal.", MsgBoxStyle.OkOnly, "Achtung")
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' A new wave formula needs a current customer with an id greater than 0. Unlike the color
    ''' version, the customer id and date are set before the dialog opens.
    ''' </summary>
    Private Sub cmdNewWaveFormula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewWaveFormula.Click, ToolStripMenuItem8.Click
        Dim treatmentValue As New CWaveData
        Dim d As New DlgFormulaWave
        Dim lCustomerId As Integer = MyCurrentCustomer.id()
        If lCustomerId > 0 Then
            treatmentValue.treatmentDate = currentDay
            treatmentValue.customerID = lCustomerId
            d.waveTreatment = treatmentValue
            If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
                treatmentValue = d.waveTreatment
                treatmentValue.insert()
                If Not treatmentValue.hasError Then
                    Rezeptur_welleTableAdapter.FillByIdSorted _
                    (Sms_pro_customerDataSet.rezeptur_welle, treatmentValue.customerID)
                    ' save data for customer datalayer send to server
                    CCustomerData._session.Begin()
                    Dim lCustomer As New CCustomerData(MyCurrentCustomer.id)
                    If Not lCustomer.waveCustomer Then
                        lCustomer.waveCustomer = True
                        lCustomer.update()
                    End If
                    CCustomerData._session.Finish()
                    ' setze alle Eigenschaften gleich dem Farbstatus
                    MyCurrentCustomer.waveCustomer = MyCurrentCustomer.checkWaveCustomer()
                Else
                    MsgBox("Die Dauerwellbehandlung konnte nicht angelegt werden. Bitte versuchen Sie es noch einmal.", MsgBoxStyle.OkOnly, "Achtung")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Keeps the wave summary in step with the focused row of the wave grid.
    ''' </summary>
    Private Sub waveFormularListView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles waveFormularListView.FocusedRowChanged
        showWaveFormulaSummary()
    End Sub
    ''' <summary>
    ''' Shared edit path for wave treatments, used by the grid handlers and the visit list. update()
    ''' signals failure through hasError. On success the grid is refilled and the visit-list focus
    ''' handler re-runs.
    ''' </summary>
    Private Sub updateWaveTreatment(ByVal w As CWaveData)
        Dim d As New DlgFormulaWave
        d.waveTreatment = w
        If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
            w = d.waveTreatment
            w.update()
            If (Not w.hasError) Then
                Rezeptur_welleTableAdapter.FillByIdSorted _
                (Sms_pro_customerDataSet.rezeptur_welle, w.customerID)
                ' Behandlungsliste erneuern
                TreatmentListView_FocusedRowChanged(Nothing, Nothing)
            Else
                MsgBox("Das Rezept konnte nicht geändert werden. Bitte versuchen Sie es noch einmal.", MsgBoxStyle.OkOnly, "Achtung")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Wired to the wave grid, its summary panels, the button and a menu item, and always edits the
    ''' selected wave row.
    ''' </summary>
    Private Sub cmdEditWaveFormula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles waveFormularListView.DoubleClick, XtraScrollableControl17.DoubleClick, currentWaveFormula.DoubleClick, XtraScrollableControl18.DoubleClick, currentWaveRemark.DoubleClick, cmdEditWaveFormula.Click, ToolStripMenuItem10.Click
        Dim lID As Integer = GetWaveFormulaID()
        If lID > 0 Then
            Dim treatmentValue As New CWaveData(lID)
            updateWaveTreatment(treatmentValue)
        End If
    End Sub
    ''' <summary>
    ''' Uses the same printout layout as the color print, filled from the wave summary controls, so
    ''' a missing selection prints nothing.
    ''' </summary>
    Private Sub cmdPrintWaveFormula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintWaveFormula.Click
        Dim letterText As String = ""
        Dim rezepturID As Integer = GetWaveFormulaID()
        Dim datum As Object = GetSelectedWaveFormulaValueByColumn("datum")
        Dim datumString As String = CType(IIf(datum Is Nothing, "", String.Format("Datum: {0:d}", datum)), String)
        If rezepturID > 0 Then
            letterText &= MyCurrentCustomer.vorname & " " & MyCurrentCustomer.nachname & vbNewLine
            letterText &= vbNewLine
            letterText &= vbNewLine
            letterText &= "Stylist: " & currentWaveStylist.Text & vbNewLine
            letterText &= vbNewLine
            letterText &= datumString & vbNewLine
            letterText &= "Dauerwell-/Glättungsrezeptur: " & vbNewLine
            letterText &= currentWaveFormula.Text
            letterText &= vbNewLine
            letterText &= currentWaveRemark.Text & vbNewLine

            Using b As CPrintText = New CPrintText
                If b.Initialize() = True Then
                    b.DocumentName = "Dauerwellrezeptur"
                    b.Print(letterText)
                End If
            End Using


        End If
    End Sub
    ''' <summary>
    ''' Removes a wave formula. On success, checkWaveCustomer decides whether wave records remain,
    ''' and the stored customer is updated only when its flag differs, so the flag can be cleared as
    ''' well as set. Example: removing the only wave record gives lIsWave False, and a stored True
    ''' is written back as False.
    ''' </summary>
    Private Sub cmdRemoveWaveFormula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveWaveFormula.Click, ToolStripMenuItem11.Click
        Dim lID As Integer = GetWaveFormulaID()

        If lID > 0 Then
            ' remove is called on the type with the id and returns False on failure, which only
            ' shows the message.
            If Not CWaveData.remove(lID) Then
                MsgBox("Das Rezept konnte nicht gelöscht werden.", MsgBoxStyle.OkOnly, "Achtung")
            Else
                Rezeptur_welleTableAdapter.FillByIdSorted _
                            (Sms_pro_customerDataSet.rezeptur_welle, MyCurrentCustomer.id)
                ' save data for customer datalayer send to server
                Dim lIsWave As Boolean = MyCurrentCustomer.checkWaveCustomer()
                CCustomerData._session.Begin()
                Dim lCustomer As New CCustomerData(MyCurrentCustomer.id)
                If lCustomer.waveCustomer <> lIsWave Then
                    lCustomer.waveCustomer = lIsWave
                    lCustomer.update()
                End If
                CCustomerData._session.Finish()
                ' setze alle Eigenschaften gleich dem Farbstatus
                MyCurrentCustomer.waveCustomer = MyCurrentCustomer.checkWaveCustomer()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Wave counterpart of GetColorFormulaID: no selection gives 0.
    ''' </summary>
    Private Function GetWaveFormulaID() As Integer
        Dim id As Object
        id = GetSelectedWaveFormulaValueByColumn("id")
        Return CType(IIf(id Is Nothing, 0, id), Integer)

    End Function
    ''' <summary>
    ''' Reads the named cell from the first selected row of the wave grid, or returns Nothing when
    ''' no row is selected.
    ''' </summary>
    Private Function GetSelectedWaveFormulaValueByColumn(ByVal colName As String) As Object
        Dim treat As CColorTreatment = CColorTreatment.Create
        Dim selectedRows() As Integer = _
        waveFormularListView.GetSelectedRows()
        Dim viewRow As Integer = 0
        If selectedRows.Length > 0 Then
            viewRow = selectedRows(0)
            Return waveFormularListView.GetRowCellValue(viewRow, colName)
        End If
        treat = Nothing
        Return Nothing
    End Function
    ''' <summary>
    ''' Builds the wave summary from the stored record: the head zones, the product and fixation, an
    ''' optional heat line, the pre, inter and after treatments, the remark and the stylist name.
    ''' The controls are cleared first, so a missing selection leaves them empty.
    ''' </summary>
    Private Sub showWaveFormulaSummary()
        Dim lID As Integer
        currentWaveFormula.Text = ""
        currentWaveRemark.Text = ""
        currentWaveStylist.Text = ""

        lID = GetWaveFormulaID()
        If lID > 0 Then
            Dim waveTreatmentValue As New CWaveData(lID)
            If waveTreatmentValue IsNot Nothing Then
                currentWaveFormula.Text = "Oberkopf: " & waveTreatmentValue.upperhead
                currentWaveFormula.Text &= vbNewLine & "Hinterkopf: " & waveTreatmentValue.backhead
                currentWaveFormula.Text &= vbNewLine & "Seiten: " & waveTreatmentValue.sidehead
                ' The trailing vbNewLine here and the leading one on the next line leave one blank
                ' line between the head zones and the product block.
                currentWaveFormula.Text &= vbNewLine & "Wirbel: " & waveTreatmentValue.cowlicks & vbNewLine
                currentWaveFormula.Text &= vbNewLine & "Produkt: " & waveTreatmentValue.product
                currentWaveFormula.Text &= vbNewLine & "Fixierung: " & waveTreatmentValue.fixation
                ' "Wärme" appears only when heat is true; otherwise no line is added for it.
                If waveTreatmentValue.heat Then
                    currentWaveFormula.Text &= vbNewLine & "Wärme "
                End If
                currentWaveFormula.Text &= vbNewLine & vbNewLine & "Vorbehandlung: " & waveTreatmentValue.pretreatment
                currentWaveFormula.Text &= vbNewLine & "Zwischenbehandlung: " & waveTreatmentValue.intertreatment
                currentWaveFormula.Text &= vbNewLine & "Nachbehandlung: " & waveTreatmentValue.aftertreatment
                currentWaveRemark.Text = waveTreatmentValue.remark
                currentWaveStylist.Text = CEmployee.Create.GetEmployeeNameById(waveTreatmentValue.employeeID)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Edits the wave treatment of the visit selected in the treatment list. CWaveData is loaded by
    ''' customer id and visit date, and an id greater than 0 is the sign that a record exists for
    ''' that date.
    ''' </summary>
    Private Sub editWaveTreatmentOfVisit_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles XtraScrollableControl12.DoubleClick, lastWaveTreatment.DoubleClick, ToolStripMenuItem12.Click
        Dim lCustomerId As Integer = MyCurrentCustomer.id()

        Dim lDate As Date

        If lCustomerId > 0 Then
            'Get the selected date
            Dim selectedRows() As Integer = _
                     TreatmentListView.GetSelectedRows()
            Dim viewRow As Integer = 0
            If selectedRows.Length > 0 Then
                viewRow = selectedRows(0)
                lDate = CDate(TreatmentListView.GetRowCellValue(viewRow, "datum"))
                Dim waveTreatment As New CWaveData(lCustomerId, lDate)
                If waveTreatment.id > 0 Then
                    updateWaveTreatment(waveTreatment)
                End If
            End If
        End If

    End Sub
#End Region
    ''' <summary>
    ''' Moves the application frame to the start date of the selected appointment. With no selection
    ''' the cast gives Nothing and nothing happens. The next-appointment button uses the same list
    ''' selection.
    ''' </summary>
    Private Sub AppointmentList_DoubleClick _
    (ByVal sender As Object, _
    ByVal e As System.EventArgs) _
    Handles cmdGotoNextAppointment.Click, AppointmentList.DoubleClick
        Dim lappointment As CAppointmentData = _
        CType(AppointmentList.SelectedItem, CAppointmentData)
        If Not IsNothing(lappointment) Then
            ApplicationFrame.Create.GotoDate(lappointment.startDate)
        End If
    End Sub
    Private Sub cmdPrintAppointments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintAppointments.Click
        Dim dayHead As String = ""
        Dim TimeHead As String = ""
        Dim lApp As String = ""
        ' The binding source's DataSource is used as an IList(Of CAppointmentData), so it must
        ' hold a list of that type.
        Dim appointments As IList(Of CAppointmentData) = _
        Me.CAppointmentDataBindingSource.DataSource
        ' Labels and resources are loaded once with an empty filter argument and then matched to
        ' each appointment in memory.
        Dim appLabels As IList(Of CAppointmentLabel) = CAppointmentLabel.retrieveList("")
        Dim resources As IList(Of CResourceData) = CResourceData.retrieveList("")

        If appointments.Count > 0 Then
            Using b As CPrintRTFText = New CPrintRTFText
                If b.Initialize() = True Then
                    b.PrintTheFooter = False
                    ' Font sizes are in millimetres, so the printed size does not depend on the
                    ' device's DPI; both fonts are disposed after Print.
                    Dim fontStandard As New Font("Arial", 3, FontStyle.Regular, GraphicsUnit.Millimeter)
                    Dim fontBold As New Font("Arial", 3.5, FontStyle.Bold, GraphicsUnit.Millimeter)
                    Dim customername As String = MyCurrentCustomer.FullName
                    Dim customerid As Integer = MyCurrentCustomer.id
                    With MyCurrentCustomer
                        dayHead = String.Format("{0} {1} {2} ", .anrede, .vorname, .nachname)
                    End With
                    dayHead &= vbNewLine
                    dayHead &= "Ihre nächsten Termine sind am" & vbNewLine & vbNewLine
                    b.addLine(dayHead, fontStandard)
                    ' Sets the last printed date to yesterday, so the first appointment starts a
                    ' day heading unless it is dated yesterday itself.
                    Dim notPrintedDate As Date = Today.AddDays(-1)

                    ' Appointments are sorted by start, and each is compared with the previous
                    ' one's date, so a heading with the date and the first time of that day
                    ' appears once per day. Example: appointments at 09:00 and 11:00 on one day
                    ' give a single heading "… um 09:00" followed by two detail lines.
                    For Each app As CAppointmentData In appointments.OrderBy(Function(d) d.startDate)
                        If app.startDate.Date <> notPrintedDate.Date Then
                            TimeHead = String.Format("{0:D} um {1}", app.startDate.Date, _
                             app.startDate.ToShortTimeString()) & vbNewLine
                            b.addLine(TimeHead, fontBold)
                            lApp = "Ihre Planung ist wie folgt: " & vbNewLine
                            b.addLine(lApp, fontStandard)
                        End If
                        ' A label id with no match falls back to the text "Allgemein". The
                        ' resource is looked up in the same way by resource_id.
                        Dim appLabel = appLabels.FirstOrDefault(Function(l) l.Id = app.label)
                        Dim responsible = resources.FirstOrDefault(Function(r) r.resource_id = app.resource_id)
                        lApp = String.Format("     {0} ({1}) - {2}", _
                          If(appLabel IsNot Nothing, appLabel.name, "Allgemein"), app.startDate.ToShortTimeString(), responsible.resource_name) & vbNewLine

                        b.addLine(lApp, fontStandard)
                        notPrintedDate = app.startDate
                    Next

                    b.DocumentName = "Termin"
                    ' The content was already added line by line with addLine, so Print gets an
                    ' empty string.
                    b.Print("")
                    fontStandard.Dispose()
                    fontBold.Dispose()
                Else
                    ' Shows the errorMsg of the print object, so the user sees why initialization
                    ' failed.
                    Dim lMessage As String = String.Format _
                    ("Der Drucker konnte nicht initialisiert werden. Grund: {0} " & vbNewLine & _
                    "Bitte kontrollieren Sie die Werte im Menü 'Salon' > 'Einstellungen' für den 'Belegdrucker'.", b.errorMsg)
                    MsgBox(lMessage, MsgBoxStyle.OkOnly, "Information")
                End If
            End Using

        End If

    End Sub

    ''' <summary>
    ''' Runs on the worker thread and prints one letter per customer id in state.serialletter. Word
    ''' uses CSerialWordLetter with a template file, otherwise CSerialRTFLetter is used. Each
    ''' letter's placeholders are filled from the reloaded customer record, and each printed letter
    ''' is logged as a contact.
    ''' </summary>
    Private Sub PrinterThread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles PrinterThread.DoWork

        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim state As CSThread = CType(e.Argument, CSThread)
        Dim ld As Integer = 0
        Dim tr As New Random
        Dim newPercent As Integer = 1
        Dim eol As String = vbNewLine
        ' Declared outside the Try, so the outer Finally can dispose an RTF printer even after an
        ' exception.
        Dim printer As CSerialGenericLetter = Nothing

        If Not worker.CancellationPending Then
            Try
                Dim letterString As String
                If state IsNot Nothing Then
                    ' The frame holds a reference to the worker for the length of the run; the
                    ' Finally block clears it.
                    state.aFrame.ThreadAnchor = worker
                    OnFrame(AddressOf ShowPrintProgress, state)
                    ' The RTF printer gets the message directly, and address lines are joined with
                    ' the RTF control word "\line " instead of a newline.
                    If state.program = CSThread.wordProcessor.word Then
                        printer = New CSerialWordLetter
                    Else
                        printer = New CSerialRTFLetter
                        printer.Message = state.Message
                        eol = "\line "
                    End If
                    letterString = ""
                    Dim customerCount = state.serialletter.Count
                    ' One CCustomerData instance is reused for all customers; clear() before each
                    ' retrieve stops fields of the previous customer from carrying over.
                    Dim customer As New CCustomerData
                    If printer.Open(True) Then
                        printer.isBatch = True
                        Try
                        For Each customerID As Integer In state.serialletter
                            ' Check if user wants to cancel the command
                            If Not worker.CancellationPending Then
                                customer.clear()
                                customer.id = customerID
                                customer.retrieve()
                                ' Customers without a valid address get no letter and no contact
                                ' entry, but still count toward the progress.
                                If customer.IsValidAdress Then
                                    letterString = customer.GetAddress(eol)
                                    printer.ClearPlaceholders()

                                    If state.program = CSThread.wordProcessor.word Then
                                        ' Only the Word path passes the message as the %brieftext%
                                        ' placeholder; the RTF path sets Message on the printer
                                        ' instead.
                                        printer.AddPlaceholder("%brieftext%", state.Message)
                                    End If
                                    printer.AddPlaceholder("%adresse%", letterString)
                                    ' nur das Datum dieses Tages verwenden
                                    printer.AddPlaceholder("%datum%", Format(GlobalCache.Today, "dd.MM.yyyy"))
                                    printer.AddPlaceholder("%anrede%", customer.letterPhraseWithCreationIfDatafieldIsEmpty)
                                    printer.AddPlaceholder("%betreff%", state.subject)
                                    printer.AddPlaceholder("%vorname%", customer.vorname)
                                    printer.AddPlaceholder("%nachname%", customer.nachname)

                                    If state.program = CSThread.wordProcessor.word Then
                                        CType(printer, CSerialWordLetter).printLetter(state.dotFileName)
                                    Else
                                        CType(printer, CSerialRTFLetter).Message = state.Message

                                        CType(printer, CSerialRTFLetter).printLetter()

                                    End If
                                    ' setze den Sendestatus auf versendet
                                    CCustomer.Create().AddNewContact(customerID, state.subject, enumOfContactType.contact.letter, state.Message, GlobalCache.Today, " ")
                                End If
                                ' 100 / customerCount is a floating division and the product is
                                ' rounded to Integer. Example with 3 customers: 33.33 gives 33,
                                ' 66.67 gives 67, and 100 stays 100, so the last customer always
                                ' reports 100.
                                worker.ReportProgress((100 / customerCount) * newPercent)
                                newPercent += 1
                            Else
                                ' Setting e.Cancel makes RunWorkerCompleted see Cancelled, which
                                ' leads to the cancel message.
                                e.Cancel = True
                                Exit For
                            End If
                        Next
                        Finally
                            ' Close runs only when Open succeeded, and it also runs after a cancel
                            ' or an error has left the loop.
                            printer.Close()
                        End Try
                    End If
                End If
            Catch ex As Exception
                ' Any exception ends the whole run and is passed on to the completion handler,
                ' which shows its message. Later customers get no letter.
                Throw
            Finally
                ' Runs after success, cancel or error. It hides the progress controls on the
                ' frame's thread, clears the worker reference, disposes an RTF printer if one was
                ' created and disposes the state.
                If state IsNot Nothing Then
                    OnFrame(AddressOf HidePrintProgress, state)
                    state.aFrame.ThreadAnchor = Nothing
                    If state.program = CSThread.wordProcessor.rtf And printer IsNot Nothing Then
                        CType(printer, CSerialRTFLetter).Dispose()
                    End If
                    state.Dispose()
                End If
            End Try
        End If
    End Sub

    ' The status bar belongs to the frame: run on its thread when called from the worker.
    Private Sub OnFrame(ByVal action As Action(Of CSThread), ByVal state As CSThread)
        ' Invoke is synchronous, so the worker waits until the frame has applied the change before
        ' it goes on.
        If state.aFrame.InvokeRequired Then state.aFrame.Invoke(action, state) Else action(state)
    End Sub

    ''' <summary>
    ''' Shows the progress bar and the cancel item and sets the bar's range to 0 to 100, the range
    ''' of the percentages from ReportProgress.
    ''' </summary>
    Private Sub ShowPrintProgress(ByVal state As CSThread)
        state.aFrame.StatusbarProgress.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        state.aFrame.RBarCancelPrint.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        state.aFrame.EditProgressBar.Minimum = 0
        state.aFrame.EditProgressBar.Maximum = 100
        state.aFrame.StatusbarProgress.EditValue = 0
        state.aFrame.RBarCancelPrint.Caption = "Druck abbrechen"
        state.aFrame.ApplicationStatusBar.Refresh()
    End Sub

    ''' <summary>
    ''' Hides the progress bar and the cancel item again; called from the worker's Finally through
    ''' OnFrame.
    ''' </summary>
    Private Sub HidePrintProgress(ByVal state As CSThread)
        state.aFrame.StatusbarProgress.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        state.aFrame.RBarCancelPrint.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        state.aFrame.Refresh()
    End Sub

    ''' <summary>
    ''' BackgroundWorker raises ProgressChanged through the synchronization context of the thread
    ''' that started it, so a start from the UI thread lets this handler set the status bar
    ''' directly.
    ''' </summary>
    Private Sub PrinterThread_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles PrinterThread.ProgressChanged

        ApplicationFrame.Create.StatusbarProgress.EditValue = e.ProgressPercentage
        ApplicationFrame.Create.StatusbarProgress.Refresh()

    End Sub

    ''' <summary>
    ''' An error takes precedence over a cancel; a normal finish shows no message.
    ''' </summary>
    Private Sub PrinterThread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles PrinterThread.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox("Der Druck der Serienbriefe wurde wegen eines Fehlers abgebrochen: " & e.Error.Message, MsgBoxStyle.OkOnly, "Achtung")
        ElseIf e.Cancelled = True Then
            MsgBox("Der Druck der Serienbriefe wurde durch den Benutzer abgebrochen", MsgBoxStyle.OkOnly, "Hinweis")

        End If

    End Sub
End Class

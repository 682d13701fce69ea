' Records cash expenses for the current cash account and books them, and can cancel (storno) an
' already booked expense. The nested CExpensePositions keeps the positions of the open receipt in
' a DataTable bound to CreditListGrid. New positions come from the price dialog or, in voucher
' mode, from scanned barcodes, and calculateSum rebuilds the totals from the grid after every
' change. GotoStep enables the ribbon groups for steps 1 to 3 as the receipt fills. Booking reads
' the grid rows back by column name, saves them, reduces the cash balance, prints in voucher mode,
' reloads today's list and returns to step 1 through InitForm.
Imports System.ComponentModel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' MDI child module; instances come from the shared Open factory, which checks module access before
''' creating the form.
''' </summary>
Public Class MdiAusgaben
    Implements INormModule

#Region "Fields"

    ''' <summary>
    ''' Set to norm by a new expense and to voucher by a credit voucher; InitForm does not reset it.
    ''' Before either ribbon button is used it holds 0, which matches neither constant, so scanning,
    ''' the preset account and voucher printing stay off.
    ''' </summary>
    Private mode As modeConst
    ''' <summary>
    ''' Holds the most recently created popup; each hover or click replaces it, and the MouseLeave
    ''' handlers hide whichever one is current.
    ''' </summary>
    Private balloon As CMsgBallon
    ''' <summary>
    ''' Owns the DataTable behind CreditListGrid; the form reads and edits the rows through
    ''' CreditListGridView using the column names defined in InitData.
    ''' </summary>
    Private myGridPositions As CExpensePositions
    ''' <summary>
    ''' Receives each complete code returned by the scanner in KeyUp; only its length and content
    ''' are used, immediately after it is set.
    ''' </summary>
    Private scanbuffer As String

#End Region

#Region "public Functions"

    Public Sub ActivateRibbon() Implements INormModule.ActivateRibbon

    End Sub

    ''' <summary>
    ''' Returns False only when the receipt still has positions and the user picks Cancel; with OK
    ''' the unbooked positions are discarded along with the form.
    ''' </summary>
    Public Function ValidateAndClose() As Boolean Implements INormModule.ValidateAndClose

        If Me.CreditListGridView.RowCount > 0 Then
            If MsgBox("Die aktuelle Ausgabe ist noch nicht gebucht. Möchten Sie dennoch die Ausgabenverwaltung schließen und den Einkauf verwerfen?", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Every close, including RBarCloseE and the window's close box, goes through ValidateAndClose,
    ''' so unbooked positions always trigger the confirmation.
    ''' </summary>
    Private Sub MdiAusgaben_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If ValidateAndClose() Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing when access is refused, so callers must check the result; the form is only
    ''' created and parented here, not shown.
    ''' </summary>
    Public Shared Function Open(parent As ApplicationFrame) As INormModule
        Dim result As MdiAusgaben = Nothing
        Dim accessStatus As Integer = CUser.Create().CheckModulAccess("expense")
        If accessStatus > 0 Or accessStatus = -111 Then
            result = New MdiAusgaben
            result.MdiParent = parent
            result.WindowState = FormWindowState.Maximized
        End If
        Return result
    End Function

#End Region

#Region "Create, Activation, Dispose"

    ''' <summary>
    ''' CExpensePositions has to be created after InitializeComponent, because CreditListGrid exists
    ''' only from then on.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        myGridPositions = New CExpensePositions(CreditListGrid)

    End Sub

    ''' <summary>
    ''' Read anew on every use, so loading, booking and the booking check all follow whichever cash
    ''' account is current at that moment.
    ''' </summary>
    Friend ReadOnly Property CashAccountId As Integer
        Get
            Return CCashAccount.CurrentCashAccount.id
        End Get
    End Property

    ''' <summary>
    ''' Loads today's expenses of this cash account and the skr_auswahl lookup, shows the date, then
    ''' resets the entry area to step 1.
    ''' </summary>
    Private Sub Ausgaben_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim d As Object = GlobalCache.Today()
        Me.AusgabeTableAdapter.FillBySingleDate(Me.Sms_pro_creditDataSet.ausgabe, CStr(d), Me.CashAccountId)
        Me.Skr_auswahlTableAdapter.Fill(Me.Sms_pro_systemDataSet.skr_auswahl)
        aktDatum.Text = CStr(d)
        InitForm()
    End Sub

#End Region

    ''' <summary>
    ''' Delegates to the shared grid resize helper; DataGridView1_Resize differs from the other two
    ''' handlers only in passing 1 instead of 0.
    ''' </summary>
    Private Sub DataGridView2_Resize(sender As Object, e As EventArgs)
        CGridAddOns.ResizeGrit_generic(sender, 0, 150)
    End Sub

    Private Sub PositionList_Resize(sender As Object, e As EventArgs)
        CGridAddOns.ResizeGrit_generic(sender, 0, 150)
    End Sub

    Private Sub DataGridView1_Resize(sender As Object, e As EventArgs)
        CGridAddOns.ResizeGrit_generic(sender, 1, 150)
    End Sub

    ''' <summary>
    ''' The position comes from the sender's client coordinates, 20 px below the pointer; the
    ''' balloon is hidden before moving and then shown for 4000 ms.
    ''' </summary>
    Private Sub dbBeschreibungAusgabe_MouseHover(sender As Object, e As EventArgs)
        Dim message As String = "Geben Sie hier den Namen des Geschäfts " & Chr(13) & "ein, in dem Sie eingekauft haben " & Chr(13) & "oder von dem Sie beliefert worden sind."
        Dim userMouse As Point = CType(sender, Control).PointToClient(MousePosition)
        balloon = CMsgBallon.Create(sender, message, ToolTipIcon.None, "")
        balloon.Hide()
        balloon.Position(userMouse.X, userMouse.Y + 20)
        balloon.Show(4000, False)
    End Sub

    Private Sub dbBeschreibungAusgabe_MouseLeave(sender As Object, e As EventArgs)
        If balloon IsNot Nothing Then
            balloon.Hide()
        End If
    End Sub

    ''' <summary>
    ''' The balloon is attached to the sender's parent but placed with coordinates relative to the
    ''' sender, shifted 40 px right and 20 px down.
    ''' </summary>
    Private Sub GridAusgabearten_MouseHover(sender As Object, e As EventArgs)
        Dim message As String = "Wählen Sie hier die Bezeichnung der einzelnen " & Chr(13) &
                                "Position aus. " & Chr(13) & Chr(13) &
                                "Klicken Sie dann auf 'Hinzufügen >>'. "
        Dim userMouse As Point = CType(sender, Control).PointToClient(MousePosition)
        balloon = CMsgBallon.Create(CType(sender, Control).Parent, message, ToolTipIcon.None, "")
        balloon.Hide()
        balloon.Position(userMouse.X + 40, userMouse.Y + 20)
        balloon.Show(4000, False)
    End Sub

    Private Sub GridAusgabearten_MouseLeave(sender As Object, e As EventArgs)
        If balloon IsNot Nothing Then
            balloon.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Returns to step 1 with an empty receipt, zero totals, the current date and a refreshed cash
    ''' balance. It also re-enables the description and date fields that voucher mode locks.
    ''' </summary>
    Private Sub InitForm()
        myGridPositions.Clear()
        dbVATSum.EditValue = 0.0
        dbSumme.EditValue = 0.0
        dbBeschreibungAusgabe.Text = ""
        dbBeschreibungAusgabe.Enabled = True
        dbDate.EditValue = GlobalCache.Today
        dbDate.Enabled = True
        setKassenbestand()
        GotoStep(1)
    End Sub

    ''' <summary>
    ''' Uses the first selected row of today's list and shows that expense's positions, one per line
    ''' separated by CR, in a balloon for 4 s; nothing appears when it has no positions.
    ''' </summary>
    Private Sub GridAusgabenAktuell_Click(sender As Object, e As EventArgs) Handles GridAusgabenAktuell.Click
        Dim expid As Integer
        Dim popupText As String = ""
        Dim userMouse As Point = CType(sender, Control).PointToClient(MousePosition)
        If GridAusgabenAktuellView.RowCount > 0 AndAlso GridAusgabenAktuellView.SelectedRowsCount > 0 Then
            Dim idx() As Integer = GridAusgabenAktuellView.GetSelectedRows
            expid = CInt(GridAusgabenAktuellView.GetRowCellValue(idx(0), "id"))
            Dim positions As List(Of String) = CExpense.Create().GetPositions(expid)
            If positions.Count > 0 Then
                For i As Integer = 0 To positions.Count - 1
                    popupText = popupText & positions(i) & Chr(13)
                Next
                balloon = CMsgBallon.Create(CType(sender, GridControl).Parent, popupText, ToolTipIcon.None, "")
                balloon.Hide()
                balloon.Position(userMouse.X + 40, userMouse.Y + 20)
                balloon.Show(4000, False)
            End If
        End If
    End Sub

    Private Sub LöschenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PositionDeleteToolStripMenuItem.Click
        RemovePosition()
    End Sub

    Private Sub RBarDeletePosition_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarDeletePosition.ItemClick
        RemovePosition()
    End Sub

    ''' <summary>
    ''' After deletion the totals are recomputed; if no row is selected afterwards the form falls
    ''' back to step 2. Any exception is swallowed, leaving the grid and the totals in whatever
    ''' state they had reached.
    ''' </summary>
    Private Sub RemovePosition()
        Try
            If CreditListGridView.SelectedRowsCount > 0 Then
                CreditListGridView.DeleteSelectedRows()
                calculateSum()
                If CreditListGridView.SelectedRowsCount = 0 Then
                    GotoStep(2)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the hint at the mouse position for 2000 ms.
    ''' </summary>
    Private Sub Storno_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseHover
        balloon = CMsgBallon.Create(sender, "Stornieren der ausgewählten Ausgabe.", ToolTipIcon.None, "")
        balloon.ShowAtMousePosition(2000, False)
    End Sub

    Private Sub Delete_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        balloon = CMsgBallon.Create(sender, "Entfernen der ausgewählten Einzelposition.", ToolTipIcon.None, "")
        balloon.ShowAtMousePosition(2000, False)
    End Sub

    ''' <summary>
    ''' Chooses the cast by runtime type name, so only controls whose type name contains TextBox or
    ''' ComboBox are recoloured; Feld_Leave restores white the same way.
    ''' </summary>
    Private Sub Feld_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender.GetType.Name.Contains("TextBox") Then
            CType(sender, TextBox).BackColor = Color.LightSalmon
        ElseIf sender.GetType.Name.Contains("ComboBox") Then
            CType(sender, ComboBox).BackColor = Color.LightSalmon
        End If
    End Sub

    Private Sub Feld_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender.GetType.Name.Contains("TextBox") Then
            CType(sender, TextBox).BackColor = Color.White
        ElseIf sender.GetType.Name.Contains("ComboBox") Then
            CType(sender, ComboBox).BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Runs on every activation; the result of the check is ignored here, so it only shows the
    ''' warning, and booking itself checks again.
    ''' </summary>
    Private Sub MdiAusgaben_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        IsBookingPossible(Today.Date)
        dbBeschreibungAusgabe.Focus()
    End Sub

    ''' <summary>
    ''' Example: a balance of 1234.5 shows as "1234.50 EUR"; with the "#.00" pattern 0.5 shows as
    ''' ".50" and 0 as ".00".
    ''' </summary>
    Private Sub setKassenbestand()
        Dim kb As Decimal = CDec(CCashBalance.Balance(0))
        dbKassenbestand.Text = "Kassenbestand: " & kb.ToString("#.00") & " EUR"
    End Sub

    ''' <summary>
    ''' Cancels the first selected expense of today's list. An expense already marked storno only
    ''' gets a message. Otherwise storno login, employee selection and a positive employee id are
    ''' all required before StornoExpense runs. On success the expense is flagged and updated, the
    ''' balance display is refreshed, and protocol errors are ignored.
    ''' </summary>
    Private Sub StornoButton_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim exID As Integer
        Dim re As CExpenseData
        Dim popupText As String = ""
        Dim userMouse As Point = CType(sender, Control).PointToClient(MousePosition)
        Dim userid As Integer = 0
        If GridAusgabenAktuellView.RowCount > 0 AndAlso GridAusgabenAktuellView.SelectedRowsCount > 0 Then
            Dim idx() As Integer = GridAusgabenAktuellView.GetSelectedRows
            exID = CInt(GridAusgabenAktuellView.GetRowCellValue(idx(0), "id"))
            Dim exp As CExpenseData = New CExpenseData(exID)
            If Not exp.storno Then
                If CUser.Create().LoginStorno("") Then
                    Dim employeeKuerzel As String = ""
                    Using dlg As New DlgEmployeeIdentification(DlgEmployeeIdentification.EMode.ActiveEmployees)
                        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                            employeeKuerzel = dlg.SelectedEmployee
                            If employeeKuerzel <> "" Then
                                userid = CEmployee.Create.GetEmployeeIdByKuerzel(employeeKuerzel)
                                If userid > 0 Then
                                    re = CExpense.Create().StornoExpense(exID, userid)
                                    If re.hasError Then
                                        MsgBox(re.errMessage, MsgBoxStyle.OkOnly, "Hinweis Storno")
                                        ' Leaves without reloading the list, so the grid keeps
                                        ' showing the state from before the failed storno.
                                        Exit Sub
                                    End If
                                    exp.storno = True
                                    exp.update()
                                    setKassenbestand()
                                    Try
                                        If CProtocol.enabled Then
                                            CProtocol.write(re)
                                        End If
                                    Catch
                                    End Try
                                End If
                            End If
                        End If
                    End Using
                End If
                ' Reloads whenever the expense was not already cancelled, also after an aborted
                ' login or dialog. It passes Date.Today, whereas Load and booking use
                ' GlobalCache.Today as a string.
                Me.AusgabeTableAdapter.FillBySingleDate(Me.Sms_pro_creditDataSet.ausgabe, Date.Today, Me.CashAccountId)
            Else
                MsgBox("Stornierte Belege können nicht ein zweites Mal storniert werden.", MsgBoxStyle.OkOnly, "Hinweis Storno")
            End If
        End If
    End Sub

    ''' <summary>
    ''' With positions pending, the user chooses between booking, discarding or cancelling, and no
    ''' new description is asked for in this click. With an empty receipt, normal mode starts: the
    ''' description is entered, the date set to now, and the first position dialog opens at once.
    ''' </summary>
    Private Sub RBarNewExpense_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarNewExpense.ItemClick
        If CreditListGridView.RowCount > 0 Then
            Dim msg As String = "Der aktuelle Beleg ist noch nicht gebucht worden. " +
                "Bitte entscheiden Sie, was zu tun ist:" & vbCr & vbCr +
                "<Buchen>      Beleg buchen und neuen Beleg eingeben" & vbCr +
                "<Verwerfen>   Beleg verwerfen und neuen Beleg eingeben" & vbCr +
                "<Abbrechen>   Zurück zur Belegeingabe"
            Dim dlg As CMsgBox = CMsgBox.Create(msg, "Buchen", "Verwerfen", "Abbrechen")
            Select Case dlg.ShowMsg()
                Case CMsgBox.DialogResultType.Button1
                    RBarBook_ItemClick(RBarBook, e)
                    ' A successful booking already runs InitForm; this second call only happens
                    ' when the grid ended up empty, so a refused or failed booking keeps its rows.
                    If CreditListGridView.RowCount = 0 Then InitForm()
                Case CMsgBox.DialogResultType.Button2
                    InitForm()
                Case CMsgBox.DialogResultType.Cancel
                    ' Nichts tun, nur Abbrechen.
            End Select
        Else
            mode = modeConst.norm
            Using dlg As New DlgEingabetext("Neue Ausgabe", "Beschreiben Sie die Ausgabe (z.B. Einkauf Großhandel)", 50)
                If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    dbBeschreibungAusgabe.Text = dlg.Value
                    dbDate.EditValue = GlobalCache.Now
                    GotoStep(2)
                    AddNewPosition()
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Same pending-receipt choice as a new expense. An empty receipt starts voucher mode with a
    ''' fixed, locked description and date, and no position dialog; positions come from barcode
    ''' scans or the Add actions.
    ''' </summary>
    Private Sub RBarCreditVoucher_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCreditVoucher.ItemClick
        If CreditListGridView.RowCount > 0 Then
            Dim msg As String = "Der aktuelle Beleg ist noch nicht gebucht worden. " +
                "Bitte entscheiden Sie, was zu tun ist:" & vbCr & vbCr +
                "<Buchen>      Beleg buchen und neuen Beleg eingeben" & vbCr +
                "<Verwerfen>   Beleg verwerfen und neuen Beleg eingeben" & vbCr +
                "<Abbrechen>   Zurück zur Belegeingabe"
            Dim dlg As CMsgBox = CMsgBox.Create(msg, "Buchen", "Verwerfen", "Abbrechen", "Info")
            Select Case dlg.ShowMsg()
                Case CMsgBox.DialogResultType.Button1
                    RBarBook_ItemClick(RBarBook, e)
                    If CreditListGridView.RowCount = 0 Then InitForm()
                Case CMsgBox.DialogResultType.Button2
                    InitForm()
                Case CMsgBox.DialogResultType.Cancel
                    ' Nichts tun, nur Abbrechen.
            End Select
        Else
            mode = modeConst.voucher
            dbBeschreibungAusgabe.Text = "Gutschrift mit Barauszahlung"
            dbBeschreibungAusgabe.Enabled = False
            dbDate.EditValue = GlobalCache.Now
            dbDate.Enabled = False
            GotoStep(2)
        End If
    End Sub

    Private Sub RBarCancel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCancel.ItemClick
        InitForm()
    End Sub

    ''' <summary>
    ''' The booking check is always made for Today.Date; currentDay only appears in the message
    ''' texts. Only the three listed errors return False, and any other result allows booking. With
    ''' showMessages False the message boxes are suppressed.
    ''' </summary>
    Private Function IsBookingPossible(currentDay As Date, Optional ByVal showMessages As Boolean = True) As Boolean
        Select Case CCashCloseData.CheckIfBookingIsPossible(Today.Date, Me.CashAccountId)
            Case CCashCloseData.BookingErrors.CashAlreadyClosed
                If showMessages Then MsgBox(String.Format("Keine Buchung möglich. Die Kasse vom {0} ist bereits abgeschlossen. Bewahren Sie die offenen Belege bis zum nächsten Arbeitstag auf und verbuchen Sie sie dann.", Format(currentDay, "dd.MM.yyyy")), MsgBoxStyle.OkOnly, "Hinweis")
                Return False
            Case CCashCloseData.BookingErrors.NoCashClose
                If showMessages Then MsgBox(String.Format("Die Kasse vom {0} wurde noch nicht geöffnet. Bitte schließen Sie salonpilot und starten Sie erneut.", Format(currentDay, "dd.MM.yyyy")), MsgBoxStyle.OkOnly, "Hinweis")
                Return False
            Case CCashCloseData.BookingErrors.NotCurrentDay
                If showMessages Then MsgBox(String.Format("Keine Buchung für den {0} möglich. Heute ist der {1}.", Format(currentDay, "dd.MM.yyyy"), Format(Today.Date, "dd.MM.yyyy")), MsgBoxStyle.OkOnly, "Hinweis")
                Return False
            Case Else
                Return True
        End Select
    End Function

    ''' <summary>
    ''' The total is read from dbSumme, which calculateSum keeps in step with the grid. The checks
    ''' run in order: is booking allowed today, then is there enough cash for the total. An empty
    ''' grid passes both checks and then does nothing, without any message.
    ''' </summary>
    Private Sub RBarBook_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarBook.ItemClick
        Dim total As Decimal = CDec(dbSumme.EditValue)

        If Not IsBookingPossible(Today.Date) Then
            Exit Sub
        End If

        If CCashBalance.CheckExpense(total, 0) Then
            Dim iLimit As Integer = CreditListGridView.RowCount
            If iLimit > 0 Then
                Dim i As Integer = 0
                Dim exp As CExpense = CExpense.CreateInstance
                Dim expData As New CExpenseData
                With expData
                    ' Only the date part is stored, although new receipts put GlobalCache.Now into
                    ' the field.
                    .expenseDate = CDate(dbDate.EditValue).Date
                    .description = dbBeschreibungAusgabe.Text
                    .sum = total
                    .VAT1 = CDec(dbVATSum.EditValue)
                    .cashAccountId = Me.CashAccountId
                End With
                Dim epos As New List(Of CExpensePositionData)
                Dim pos As CExpensePositionData
                ' Rows are read in grid order by the column names created in
                ' CExpensePositions.InitData; renaming a column there breaks this loop and
                ' EditPosition.
                For i = 0 To iLimit - 1
                    pos = New CExpensePositionData
                    pos.description = CStr(CreditListGridView.GetRowCellValue(i, "Bezeichnung"))
                    pos.vat = CDec(CreditListGridView.GetRowCellValue(i, "MwSt.Satz"))
                    pos.value = CDec(CreditListGridView.GetRowCellValue(i, "Preis"))
                    pos.contraAccount = CStr(CreditListGridView.GetRowCellValue(i, "Konto"))
                    epos.Add(pos)
                Next
                expData.insertWithPositions(epos)
                If Not expData.hasError Then
                    Try
                        If CProtocol.enabled Then
                            CProtocol.write(expData, Date.MinValue)
                        End If
                    Catch ex As Exception
                    End Try
                    ' The balance is reduced only after a successful insert, and even when
                    ' protocol writing threw, because that exception is swallowed above.
                    CCashBalance.SubFromBalance(total, 0)
                    ' mode is still voucher at this point, because InitForm below does not reset
                    ' it.
                    If mode = modeConst.voucher Then
                        PrintVoucher(expData, epos)
                    End If
                    epos.Clear()
                    AusgabeTableAdapter.FillBySingleDate(Sms_pro_creditDataSet.ausgabe, CStr(GlobalCache.Today), Me.CashAccountId)
                    InitForm()
                Else
                    ' On failure the rows stay in the grid so the user can retry or discard them.
                    MsgBox(
                        String.Format("Die Ausgabe konnte nicht gespeichert werden. Grund: {0}{1}", vbNewLine, expData.errMessage))
                End If
            End If
        Else
            MsgBox("Es ist nicht genügend Geld in der Kasse, um diese Ausgabe zu buchen.", MsgBoxStyle.OkOnly, "ACHTUNG! Negativer Kassenbestand")
        End If

    End Sub

    ''' <summary>
    ''' With usePreview False the receipt goes straight to the printer through CPrintReceipt, in two
    ''' copies and without a cash-back ticket.
    ''' </summary>
    Private Sub PrintVoucher(ByRef exp As CExpenseData, ByRef epos As List(Of CExpensePositionData))
        Dim usePreview As Boolean = False

        Dim pd As CPrintData = New CPrintData
        pd.setPrintData(exp, epos)
        pd.numberOfCopies = 2
        pd.needsCashBackTicket = False
        If usePreview Then
            Using dlg As DlgPrintReceipt = New DlgPrintReceipt(pd, usePreview, False)
                If dlg.ShowDialog = DialogResult.OK Then
                End If
            End Using
        Else
            Using printClass As CPrintReceipt = New CPrintReceipt
                printClass.Initialize(pd, GlobalCache.Now, True)
                printClass.Print()
            End Using
        End If
    End Sub

    Private Sub RBarCloseE_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCloseE.ItemClick
        Me.Close()
    End Sub

#Region "ribbon and context menu handlers"

    ''' <summary>
    ''' All three groups are disabled first, so exactly the groups of the requested step end up
    ''' enabled. Step 1 also disables the position header panel and the context menu. Step 3 keeps
    ''' step 2's group on and leaves the panel as it was. Any other number leaves every group off
    ''' but the context menu on.
    ''' </summary>
    Private Sub GotoStep(stepno As Integer)
        RibbonGroupEnable(Me.RibPgGrpStep1, False)
        RibbonGroupEnable(Me.RibPgGrpStep2, False)
        RibbonGroupEnable(Me.RibPgGrpStep3, False)
        ContextMenuPosition.Enabled = True
        Select Case stepno
            Case 1
                RibbonGroupEnable(Me.RibPgGrpStep1, True)
                Me.PositionHeaderPanel.Enabled = False
                ContextMenuPosition.Enabled = False
            Case 2
                RibbonGroupEnable(Me.RibPgGrpStep2, True)
                Me.PositionHeaderPanel.Enabled = True
            Case 3
                RibbonGroupEnable(Me.RibPgGrpStep2, True)
                RibbonGroupEnable(Me.RibPgGrpStep3, True)
        End Select
    End Sub

    ''' <summary>
    ''' re activate a ribbon page group.
    ''' </summary>
    ''' <param name="rp">group to activate</param>
    ''' <param name="enable">true to activate</param>

    Private Sub RibbonGroupEnable(rp As DevExpress.XtraBars.Ribbon.RibbonPageGroup, enable As Boolean)
        ' Sets Enabled on the linked BarItem itself, so an item that is also linked into another
        ' group changes there too.
        Dim lc As DevExpress.XtraBars.Ribbon.RibbonPageGroupItemLinkCollection = rp.ItemLinks
        For i As Integer = 0 To lc.Count - 1
            lc.Item(i).Item.Enabled = enable
        Next
        lc = Nothing
    End Sub

    Private Sub PositionDazuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PositionDazuToolStripMenuItem.Click
        AddNewPosition()
    End Sub

    Private Sub RBarAddArticle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarAddArticle.ItemClick
        AddNewPosition()
    End Sub

    ''' <summary>
    ''' In voucher mode the dialog is preset with ExpenseAccount(2) and article search. On OK the
    ''' position is appended (Add computes its VAT amount), the totals are rebuilt, and step 3 is
    ''' enabled.
    ''' </summary>
    Private Sub AddNewPosition()
        Using dlg As New DlgExpensePrice
            If mode = modeConst.voucher Then
                dlg.contraAccount = CVatBusinessLogic.ExpenseAccount(2)
                dlg.searchArticleButtonOn = True
            End If
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim ep As New CExpensePositionData
                ep.value = dlg.brutto
                ep.description = dlg.dbBeschreibung.Text
                ep.vat = dlg.VATpercent
                ep.contraAccount = dlg.contraAccount
                myGridPositions.Add(ep)
                calculateSum()
                GotoStep(3)
            End If
        End Using
    End Sub

    Private Sub PositionEditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PositionEditToolStripMenuItem.Click
        EditPosition()
    End Sub

    Private Sub CreditListGridView_DoubleClick(sender As Object, e As EventArgs) Handles CreditListGridView.DoubleClick
        EditPosition()
    End Sub

    ''' <summary>
    ''' Checks for a selection but edits the focused row. The VAT rate is taken from the dialog's
    ''' VAT text here, whereas AddNewPosition uses VATpercent. The five cells are written straight
    ''' into the view row before the totals are recomputed.
    ''' </summary>
    Private Sub EditPosition()
        If CreditListGridView.SelectedRowsCount > 0 Then
            Dim selectedRow As Integer = CreditListGridView.FocusedRowHandle
            Dim vatp As Decimal = 0
            Dim b As Decimal = 0
            Dim vat As Decimal = 0
            Using dlg As New DlgExpensePrice
                dlg.edAccount.Text = CStr(CreditListGridView.GetRowCellValue(selectedRow, "Konto"))
                Dim c As Object = CreditListGridView.GetRowCellValue(selectedRow, "MwSt.Satz")
                If c IsNot Nothing Then
                    ' CInt rounds to a whole number, so a stored rate such as 7.5 reaches the
                    ' dialog as 8 (banker's rounding).
                    dlg.mwst = CInt(c)
                End If
                dlg.dbBeschreibung.Text = CStr(CreditListGridView.GetRowCellValue(selectedRow, "Bezeichnung"))
                dlg.dbPrice.EditValue = CreditListGridView.GetRowCellValue(selectedRow, "Preis")
                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Val reads only the leading number, e.g. "19 %" gives 19 and text without a
                    ' number gives 0.
                    vatp = CDec(Val(dlg.VAT.Text))
                    b = dlg.brutto
                    vat = CVatData.calcVat(vatp, b)
                    CreditListGridView.SetRowCellValue(selectedRow, "Preis", dlg.brutto)
                    CreditListGridView.SetRowCellValue(selectedRow, "Bezeichnung", dlg.dbBeschreibung.Text)
                    CreditListGridView.SetRowCellValue(selectedRow, "MwSt", vat)
                    CreditListGridView.SetRowCellValue(selectedRow, "MwSt.Satz", vatp)
                    CreditListGridView.SetRowCellValue(selectedRow, "Konto", dlg.contraAccount)
                    calculateSum()
                    GotoStep(3)
                End If
            End Using
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds both totals from every grid row, giving 0 and 0 for an empty grid. Example: rows
    ''' 10.00/1.60 and 5.35/0.35 give 15.35 and 1.95. The cells convert implicitly from Object, so
    ''' each row needs Preis and MwSt values.
    ''' </summary>
    Private Sub calculateSum()
        Dim summe As Decimal = 0
        Dim summeMwst As Decimal = 0
        For i As Integer = 0 To CreditListGridView.RowCount - 1
            summe += CreditListGridView.GetRowCellValue(i, "Preis")
            summeMwst += CreditListGridView.GetRowCellValue(i, "MwSt")
        Next
        dbSumme.EditValue = summe
        dbVATSum.EditValue = summeMwst
    End Sub

    ''' <summary>
    ''' Edit and delete are offered only while at least one position row is selected.
    ''' </summary>
    Private Sub ContextMenuPosition_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuPosition.Opening
        If CreditListGridView.SelectedRowsCount = 0 Then
            Me.PositionEditToolStripMenuItem.Enabled = False
            Me.PositionDeleteToolStripMenuItem.Enabled = False
        Else
            Me.PositionEditToolStripMenuItem.Enabled = True
            Me.PositionDeleteToolStripMenuItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Scanning is active only in voucher mode: each key goes to CScan, and a non-empty result is a
    ''' complete code. Codes of 13, 12 or 8 characters are looked up. A known article becomes a
    ''' position with its price, bnc plus name, VAT rate and VAT-based account. An unknown one opens
    ''' the manual dialog. Other lengths are ignored.
    ''' </summary>
    Private Sub MdiAusgaben_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If mode = modeConst.voucher Then
            'scanning for barcodes
            Dim scanner As CScan = CScan.Create
            Dim resultstring = scanner.GetCode(e.KeyCode)
            If resultstring IsNot Nothing AndAlso resultstring <> "" Then
                scanbuffer = resultstring
                Select Case (scanbuffer.Length)
                    Case 13, 12, 8
                        Dim bc As New CBarCode(scanbuffer)
                        Dim article As New CArticleData
                        article.retrieveByBarcode(bc.FullNumber)
                        If article.id <> 0 Then
                            Dim ep As New CExpensePositionData
                            ep.value = article.price
                            ep.description = article.bnc & " " & article.name
                            ep.vat = CType(article.vatValue, Decimal)
                            ep.contraAccount = CVatBusinessLogic.ExpenseAccount(CType(article.vat, Integer))
                            myGridPositions.Add(ep)
                            calculateSum()
                            GotoStep(3)
                        Else
                            AddNewPosition()
                        End If
                End Select
            ElseIf resultstring = "" Then
                ' An empty result marks the key as handled; a result of Nothing leaves e.Handled
                ' untouched.
                e.Handled = True
            End If
        Else
            e.Handled = False
        End If
    End Sub

#Region "Nested type: CExpensePositions"

    ''' <summary>
    ''' Stored as Byte; 0 is the default value before any mode has been set.
    ''' </summary>
    Private Enum modeConst As Byte
        norm = 1
        voucher = 2
    End Enum

    ''' <summary>
    ''' Adapter between expense positions and the grid. It builds the DataTable schema, binds it,
    ''' formats the columns and appends positions with their computed VAT amount. The column names
    ''' defined here are the keys the form uses for every cell read and write.
    ''' </summary>
    Public Class CExpensePositions

#Region "Fields"

        Private grid As GridControl
        Private gridView As GridView
        ''' <summary>
        ''' Replaced by InitData right after the constructor creates it; the table built in InitData
        ''' is the one bound to the grid.
        ''' </summary>
        Public data As DataTable

#End Region

#Region "Properties"

        ''' <summary>
        ''' Counts the table's rows; the form itself uses the view's RowCount instead.
        ''' </summary>
        Friend ReadOnly Property Count As Integer
            Get
                Return data.Rows.Count
            End Get
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' The grid's MainView must be a GridView, otherwise the cast fails. InitData has to run
        ''' before InitGridColumns, because the columns are populated from the table.
        ''' </summary>
        Public Sub New(ByRef _grid As GridControl)
            grid = _grid
            gridView = CType(grid.MainView, GridView)
            data = New DataTable
            InitData()
            InitGridColumns()
        End Sub

        ''' <summary>
        ''' Löscht alle Positionen
        ''' </summary>
        Friend Sub Clear()
            data.Clear()
            gridView.RefreshData()
        End Sub

        ''' <summary>
        ''' Fills the columns in the order InitData defines them. The MwSt cell comes from
        ''' CVatData.calcVat with the rate and the gross price, the same call EditPosition uses.
        ''' </summary>
        Friend Sub Add(ByVal pos As CExpensePositionData)
            Dim found As Boolean = False
            data.Rows.Add(New Object() {pos.id, pos.description, pos.value, pos.vat, CVatData.calcVat(pos.vat, pos.value), pos.contraAccount})
        End Sub

        ''' <summary>
        ''' The grid is unbound while rows are added and rebound afterwards. With clearList False
        ''' the rows are appended to the existing ones. The caller's list is emptied through the
        ''' reference it passes in.
        ''' </summary>
        Friend Sub FillData(ByRef tlist As List(Of CExpensePositionData), Optional ByVal clearList As Boolean = True)

            grid.DataSource = Nothing
            If clearList Then
                data.Clear()
            End If
            Dim iLimit As Integer = 0
            Dim i As Integer = 0
            For Each pos In tlist
                Add(pos)
            Next
            tlist.Clear()
            grid.DataSource = data
        End Sub

        ''' <summary>
        ''' The caption equals the column name, so the grid headers show the German keys.
        ''' </summary>
        Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As System.Type, Optional ByVal ro As Boolean = False)
            Dim col As New DataColumn(name, type)
            col.Caption = name
            col.ReadOnly = ro
            data.Columns.Add(col)
        End Sub

        ''' <summary>
        ''' Defines the six columns in the order Add supplies its values; id is read-only.
        ''' </summary>
        Private Sub InitData()
            data = New DataTable("ColumnsTable")
            data.BeginInit()
            AddColumn(data, "id", System.Type.GetType("System.Int32"), True)
            AddColumn(data, "Bezeichnung", System.Type.GetType("System.String"))
            AddColumn(data, "Preis", System.Type.GetType("System.Decimal"))
            AddColumn(data, "MwSt.Satz", System.Type.GetType("System.Decimal"))
            AddColumn(data, "MwSt", System.Type.GetType("System.Decimal"))
            AddColumn(data, "Konto", System.Type.GetType("System.String"))
            data.EndInit()
        End Sub

        ''' <summary>
        ''' PopulateColumns creates one grid column per DataColumn, which the formatting below
        ''' addresses by name. "c2" shows currency with two decimals, "n2" a plain number. Editing
        ''' is disabled, so changes go only through the dialogs.
        ''' </summary>
        Private Sub InitGridColumns()
            grid.DataSource = data
            grid.DefaultView.PopulateColumns()
            With Me.gridView
                .BestFitColumns()
                .Columns("id").Visible = False
                .Columns("Bezeichnung").Width = 250
                .Columns("Preis").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                .Columns("Preis").DisplayFormat.FormatString = "c2"
                .Columns("Preis").Width = 90
                .Columns("MwSt.Satz").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                .Columns("MwSt.Satz").DisplayFormat.FormatString = "n2"
                .Columns("MwSt.Satz").Width = 90
                .Columns("MwSt").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                .Columns("MwSt").DisplayFormat.FormatString = "c2"
                .Columns("MwSt").Width = 90
                .Columns("Konto").Width = 100
                .OptionsBehavior.Editable = False
                .OptionsSelection.EnableAppearanceFocusedCell = False
            End With
        End Sub

        ''' <summary>
        ''' idx is a view row handle, and the row is removed through the view from the bound table.
        ''' </summary>
        Public Sub removeDataRow(ByVal idx As Integer)
            Me.gridView.DeleteRow(idx)
        End Sub

#End Region

    End Class

#End Region

End Class

' Keeps a customer's cosmetic treatments on the customer form: creating, editing, copying,
' deleting and printing them, plus a bulk delete of the listed customers. The shared field
' currentCosmeticTreatment holds the treatment in use; every path that changes it saves through
' the data object, refills the kosmetik_behandlung table for the customer and shows a summary in
' the labels. The grid selection decides which treatment is loaded, and the print handler reads
' back the label texts ShowCosmeticSummary wrote. The customer's cosmetic flag follows whether any
' treatment rows remain, in the database and in MyCurrentCustomer.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports salonpilot.SalonStandardFunctions
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler
Imports salonpilot.CEnumEmployeesType
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Imports DevExpress.Utils

Partial Public Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Cosmetik behandlung"




    ''' <summary>
    ''' Ein Neuere Kosmetische behandlung
    ''' </summary>
    Private Sub mdNewCosmeticTreatment_Click(sender As Object, e As EventArgs) Handles cmdNewCosmeticTreatment.Click

        Dim dlgCosmetic As New DlgFormularCosmetic()

        ' True when the grid already held rows before this treatment, so the in-memory flag below
        ' is set only for a customer whose list was empty.
        Dim IsNewTreatment As Boolean = (GridViewCosmetic.RowCount > 0)

        ' A blank treatment dated to currentDay is handed to the dialog; customerId is set only
        ' after OK, so nothing is stored on cancel.
        currentCosmeticTreatment = New CCosmeticTreatmentData()
        currentCosmeticTreatment.treatmentDate = currentDay

        dlgCosmetic.cosmeticTreatment = currentCosmeticTreatment
        If dlgCosmetic.ShowDialog() = DialogResult.OK Then

            currentCosmeticTreatment = dlgCosmetic.cosmeticTreatment

            currentCosmeticTreatment.customerId = MyCurrentCustomer.id

            If SaveCosmeticTreatment() Then

                '' Kunde als Kosmetikkunden markieren
                ' The customer is loaded fresh by id rather than taken from MyCurrentCustomer. It
                ' is written only when the flag is not yet set, so repeated treatments cause no
                ' extra update.
                StoreCosmeticCustomerFlag(True)

                If Not IsNewTreatment Then

                    changedCustomer = True
                    MyCurrentCustomer.cosmeticCustomer = True
                End If
            End If

        Else
            ' On cancel the blank object is dropped and the treatment of the selected grid row is
            ' loaded again.
            SetCurrentCosmeticTreatment()
        End If
    End Sub

    Private Sub cmdEditCosmeticTreatment_Click(sender As Object, e As EventArgs) Handles cmdEditCosmeticTreatment.Click

        EditCosmeticTreatment()
    End Sub

    Private Sub GridViewCosmetic_DoubleClick(sender As Object, e As EventArgs) Handles GridViewCosmetic.DoubleClick
        EditCosmeticTreatment()
    End Sub

    Private Sub EditCosmeticTreatment()


        Dim nID As Integer = GetCosmeticTreatmentID()
        If nID > 0 Then

            ' Reloads by id, so the dialog edits the stored state rather than any earlier
            ' in-memory copy.
            currentCosmeticTreatment = New CCosmeticTreatmentData(nID)

            EditCosmeticTreatment(currentCosmeticTreatment)
        End If
    End Sub

    Private Sub EditCosmeticTreatment(cosmeticTreatment As CCosmeticTreatmentData)

        If Not (cosmeticTreatment Is Nothing) Then

            Dim dlgCosmetic As New DlgFormularCosmetic()
            dlgCosmetic.cosmeticTreatment = cosmeticTreatment
            If dlgCosmetic.ShowDialog() = DialogResult.OK Then

                currentCosmeticTreatment = dlgCosmetic.cosmeticTreatment
                SaveCosmeticTreatment()
            End If
        End If
    End Sub

    Private Function SaveCosmeticTreatment() As Boolean
        ' The table is refilled and the summary shown only after a successful save; on failure the
        ' grid keeps its old rows.
        Dim bSaved As Boolean = currentCosmeticTreatment.SaveWithChildren()

        If bSaved Then

            ' If the refill moves the focused row, FocusedRowChanged runs
            ' SetCurrentCosmeticTreatment and currentCosmeticTreatment is reloaded from the grid.
            Kosmetik_behandlungTableAdapter.FillByIdSorted(Sms_pro_customerDataSet.kosmetik_behandlung, currentCosmeticTreatment.customerId)

            ShowCosmeticSummary(currentCosmeticTreatment)
        End If

        Return bSaved
    End Function


    Private Sub GridViewCosmetic_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridViewCosmetic.FocusedRowChanged
        SetCurrentCosmeticTreatment()
    End Sub

    Private Sub SetCurrentCosmeticTreatment()

        Dim nID As Integer = GetCosmeticTreatmentID()

        If nID > 0 Then


            currentCosmeticTreatment = New CCosmeticTreatmentData(nID)
            ShowCosmeticSummary(currentCosmeticTreatment)

        Else

            ' Only the treatment label is cleared; the stylist and remark labels keep their
            ' previous text.
            currentCosmeticTreatment = Nothing
            CurrentTreatmentLabel.Text = ""

        End If


    End Sub


    Private Sub ShowCosmeticSummary(cosmeticTreatment As CCosmeticTreatmentData)
        ' With Nothing the labels are left as they were.
        If Not (cosmeticTreatment Is Nothing) Then
            Dim treatmentPartlyValue As New CFormCosmeticPartlyTreatValue(cosmeticTreatment.PartlyTreatments)


            CurrentTreatmentLabel.Text = treatmentPartlyValue.ToString()


            CurrentTreatmentStylist.Text = CEmployee.Create().GetEmployeeNameById(cosmeticTreatment.employeeId)

            CurrentTreatmentRemarkLabel.Text = cosmeticTreatment.remark

        End If
    End Sub

    Private Function GetCosmeticTreatmentID() As Integer

        Dim nID As Object
        nID = GetSelectedCosmeticTreatmentValueByColumn("id")


        ' No selected row gives 0, which callers treat as no treatment because they require an id
        ' above 0.
        Return IIf((nID Is Nothing), 0, nID)

    End Function

    Private Function GetSelectedCosmeticTreatmentValueByColumn(colName As String) As Object

        ' Only the first selected row counts, so with several rows selected the lowest entry in
        ' the selection array wins.
        Dim selectedRows = GridViewCosmetic.GetSelectedRows()
        Dim selectedRow As Integer = 0

        If selectedRows.Length > 0 Then
            selectedRow = selectedRows(0)

            Return GridViewCosmetic.GetRowCellValue(selectedRow, colName)
        End If

        Return Nothing

    End Function

    Private Sub cmdCopyCosmeticTreatment_Click(sender As Object, e As EventArgs) Handles cmdCopyCosmeticTreatment.Click

        If Not (currentCosmeticTreatment Is Nothing) Then


            Dim copyCosmeticTreatment As CCosmeticTreatmentData

            ' The clone is stored before the dialog opens, so the copy stays in the table even if
            ' the edit dialog is cancelled.
            copyCosmeticTreatment = currentCosmeticTreatment.clone()
            copyCosmeticTreatment.SaveWithChildren()


            ' Refills with the source treatment's customer id, so the new copy appears in the same
            ' list.
            Kosmetik_behandlungTableAdapter.FillByIdSorted(Sms_pro_customerDataSet.kosmetik_behandlung, currentCosmeticTreatment.customerId)

            EditCosmeticTreatment(copyCosmeticTreatment)

        End If

    End Sub

    Private Sub cmdRemoveCosmeticTreatment_Click(sender As Object, e As EventArgs) Handles cmdRemoveCosmeticTreatment.Click

        If Not (currentCosmeticTreatment Is Nothing) Then


            currentCosmeticTreatment.Remove()

            ' hasError reports the outcome of Remove; only a successful delete refreshes the list.
            If Not currentCosmeticTreatment.hasError Then

                Kosmetik_behandlungTableAdapter.FillByIdSorted(Sms_pro_customerDataSet.kosmetik_behandlung, currentCosmeticTreatment.customerId)

                ' RowCount is read after the refill, so it counts the treatments still stored for
                ' this customer.
                Dim hasTreatment As Boolean = (GridViewCosmetic.RowCount > 0)

                If Not hasTreatment Then

                    ' With the last treatment gone the customer loses the cosmetic flag in the
                    ' database and in memory, and changedCustomer marks the record as changed.
                    StoreCosmeticCustomerFlag(False)

                    changedCustomer = True
                    MyCurrentCustomer.cosmeticCustomer = False

                End If

            Else

                MsgBox("Die Behandlung konnte nicht gelöscht werden.", , "Achtung")

            End If


        End If

    End Sub

    Private Sub cmdPrintCosmeticTreatment_Click(sender As Object, e As EventArgs) Handles cmdPrintCosmeticTreatment.Click


        Dim printText As String = ""

        Dim displayText As String


        ' The date comes from the selected grid row, not from currentCosmeticTreatment; with no
        ' selection the date line stays empty.
        Dim treatmentdate As Object = GetSelectedCosmeticTreatmentValueByColumn("datum")

        ' {0:d} prints the short date format of the current culture.
        displayText = IIf((treatmentdate Is Nothing), "", String.Format("Datum: {0:d}", treatmentdate))


        If Not (currentCosmeticTreatment Is Nothing) Then

            With currentCosmeticTreatment
                ' Text order: name, two blank lines, employee, blank line, date, treatment
                ' summary, remark. Employee, summary and remark are copied from the labels, so
                ' they show what ShowCosmeticSummary last wrote.
                printText = printText & MyCurrentCustomer.vorname & " " & MyCurrentCustomer.nachname & vbNewLine

                printText = printText & vbNewLine
                printText = printText & vbNewLine


                printText = printText & "Mitarbeiter: " & CurrentTreatmentStylist.Text & vbNewLine
                printText = printText & vbNewLine
                printText = printText & displayText & vbNewLine

                printText = printText & CurrentTreatmentLabel.Text
                printText = printText & vbNewLine

                printText = printText & CurrentTreatmentRemarkLabel.Text & vbNewLine

                Using pr As New CPrintText

                    ' Nothing is printed when Initialize returns False.
                    If pr.Initialize() Then

                        pr.DocumentName = "Kosmetikbehandlung"

                        pr.Print(printText)
                    End If

                End Using


            End With

        End If

    End Sub


    Private Sub dbDsgvo_CheckedChanged(sender As Object, e As EventArgs) Handles dbDsgvo.CheckedChanged

        ' An unchecked box colours the panel red as a visible warning.
        If dbDsgvo.Checked = True Then

            DSGVOPanel.BackColor = Color.Transparent

        Else

            DSGVOPanel.BackColor = Color.Red

        End If
    End Sub


Private Sub RBarDeleteAllCustomers_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarDeleteAllCustomers.ItemClick

    Dim row As Integer
    Dim customerId As Integer

    Dim customer As New CCustomerData


    ' The count is the number of rows currently in the customer list view, which the loop below
    ' deletes.
    Dim nAnswer = MsgBox(String.Format("Möchten Sie wirklich alle aufgelisteten {0} Kunden unwiederbringlich löschen?",
                                customerListGridView.RowCount), MsgBoxStyle.YesNo, "Löschen")


    If nAnswer = MsgBoxResult.Yes Then


        With customerListGridView

            If .RowCount > 0 Then

                ' All deletes run inside one session started here and closed by Finish after the
                ' loop.
                CCustomerData._session.Begin()

                For row = 0 To .RowCount - 1


                    customerId = CInt(.GetRowCellValue(row, "id"))
                    ' One CCustomerData object is reused; clear resets it before each id so no
                    ' values carry over from the previous customer.
                    customer.clear()
                    customer.id = customerId
                    customer.delete()


                Next

                CCustomerData._session.Finish()

            End If

        End With

    End If

    ' Runs whatever the answer was, so the list is reloaded even when nothing was deleted.
    ActualizeData()

End Sub

#End Region

    ' Stores the customer's cosmetic flag; the customer is written only when the flag changes.
    Private Sub StoreCosmeticCustomerFlag(ByVal isCosmetic As Boolean)
        ' The read and the possible update share one session between Begin and Finish.
        CCustomerData._session.Begin()
        Dim cust As New CCustomerData(MyCurrentCustomer.id)
        If cust.cosmeticCustomer <> isCosmetic Then
            cust.cosmeticCustomer = isCosmetic
            cust.update()
        End If
        CCustomerData._session.Finish()
    End Sub

End Class

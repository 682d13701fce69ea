' Builds the cash book journal for the selected cash account and period and exports it.
' RetrieveData loads the receipts through myJ. PrepareData then walks them in order and turns cash
' income, card change and cash expenses into CJournalData rows, carrying a running balance that
' also fills the start and end balance labels. Ribbon toggles choose whether income is summed per
' day or split into positions, and whether expenses are split; the account selector and these
' toggles refill the grid. Print, PDF mail, Excel, CSV and GoBD exports read the grid or the
' journal data, and the file exports briefly swap the grid to the other view before restoring the
' shown one.
Imports System.IO
Imports DevExpress.XtraReports.UI

Partial Public Class MdiKassenbuch
    Inherits DevExpress.XtraEditors.XtraForm
    Implements INormModule

    ''' <summary>
    ''' Sets the headline and period label, loads the journal for the account in dbCashAccount and
    ''' returns the prepared rows. When myJ has no cashData the result is an empty list. The global
    ''' progress bar that PrepareData initialises is hidden here in either case.
    ''' </summary>
    Private Function RetrieveData(start As Date, ende As Date) As List(Of CJournalData)
        labelHeadline.Text = "Einnahmen/Ausgaben - Detail"

        ' A one-day period shows a single date instead of a range whose two ends are equal.
        If start = ende Then
            labelTimespan.Text = Format(start, "d.MM.yyyy")
        Else
            labelTimespan.Text = Format(start, "d.MM.yyyy") + " - " + Format(ende, "d.MM.yyyy")
        End If

        Call CGlobalProgressBar.comment("Datenermittlung...")
        ' This call must come first: PrepareData reads myJ.cashData and myJ.receiptData, and the
        ' income and expense lookups, which this call loads for the chosen account.
        Call myJ.RetrieveData(start, ende, dbCashAccount.EditValue)
        Dim myList As List(Of CJournalData)
        If IsNothing(myJ.cashData) Then
            myList = New List(Of CJournalData)
        Else
            myList = PrepareData(start, ende)
        End If

        Call CGlobalProgressBar.comment("")
        Call CGlobalProgressBar.hideProgress()

        Return myList
    End Function

    Private Sub SingleIncome(receiptIO As CReceiptIO)

    End Sub

    ''' <summary>
    ''' Converts myJ.receiptData into grid rows in list order, keeping the balance in dayIncome.
    ''' Summary, cash income, card change and expense header rows add their value and store the new
    ''' balance in cash. Position rows and card part rows carry no balance. On any exception the
    ''' user is warned and the list is cleared, so a half-built journal is never returned.
    ''' </summary>
    Private Function PrepareData(start As Date, ende As Date) As List(Of CJournalData)
        Dim myList As New List(Of CJournalData)
        Try

            ' With no journal data the end balance label is left untouched and nothing is shown.
            If myJ Is Nothing OrElse myJ.empty Then Return myList

            Dim myJournal As CJournalData = Nothing
            Dim dictKeys As String = ""

            ' The toggles are read once per build. MonthFlag makes one summary income row per
            ' receipt date. PositionFlag splits each cash income into its positions. ExpenseFlag
            ' splits multi-position expenses into their positions.
            Dim MonthFlag As Boolean = RBar1Income.Down
            Dim PositionFlag As Boolean = RBarIncomeDetail.Down
            Dim ExpenseFlag As Boolean = RBarExpenseDetail.Down

            Dim jCount As Integer = myJ.receiptData.Count
            Call CGlobalProgressBar.comment("Datenaufbereitung...")
            ' The bar is sized by the receipt count, and IncreaseProgress steps once per receipt
            ' in the loop below.
            Call CGlobalProgressBar.Init(myJ.receiptData.Count, "")

            Dim dayIncome As Decimal
            Dim currentDate As DateTime = start.Date

            ' If the period starts on or before cashData.billingDate, the balance starts from
            ' sumOpen, otherwise from sumClose. The start row below shows the same starting balance.
            If start <= myJ.cashData.billingDate Then
                dayIncome = myJ.cashData.sumOpen
            Else
                dayIncome = myJ.cashData.sumClose
            End If

            ' The start balance shown here is also passed to the printed and mailed reports.
            labelKasseStart.EditValue = dayIncome

            ' The start row has flag "-" and no value, so it shows the opening balance without
            ' changing it.
            Dim startRow = New CJournalData With {.invoiceDate = start, .cash = dayIncome, .desciption = "Startbestand", .incomeExpenseFlag = "-"}

            ' The start row is added only when there are receipts. With none, the list stays empty
            ' and the end balance label equals the start balance.
            If jCount > 0 Then
                myList.Add(startRow)
            Else
                labelKasseEnde.EditValue = dayIncome
                Return myList
            End If

            ' receiptData(0) exists because jCount > 0 here. Starting oldDate one day before the
            ' first receipt guarantees that the first receipt opens a summary row in day mode.
            Dim predate As DateTime = myJ.receiptData(0).receiptDate.AddDays(-1)

            Dim oldDate As DateTime = predate

            For Each receipt In myJ.receiptData
                Call CGlobalProgressBar.IncreaseProgress()

                If MonthFlag Then
                    ' A summary row is emitted when the receipt date differs from the previous
                    ' receipt's date. This assumes receipts of one date are consecutive in
                    ' receiptData; a date met again after another date would get a second summary
                    ' row.
                    If receipt.receiptDate.Date <> oldDate.Date Then
                        oldDate = receipt.receiptDate.Date

                        Dim cO As New CJournalData

                        ' When both lookups return the same account it is shown once. Otherwise
                        ' both numbers and both names are joined with ", ", e.g. accounts X and Y
                        ' give "X, Y".
                        Dim accProduct As String = CVatBusinessLogic.IncomeAccountProductI(2)
                        Dim acc As String = CVatBusinessLogic.IncomeAccountI(2)

                        cO.contraAccount = IIf(accProduct = acc, acc, accProduct & ", " & acc)
                        cO.accountName = IIf(accProduct = acc, skr.getAccountName(acc), skr.getAccountName(accProduct) & ", " & skr.getAccountName(acc))

                        cO.desciption = "Kasseneinnahme"
                        cO.incomeExpenseFlag = "E"
                        cO.invoiceNumber = "<...>"
                        cO.invoiceDate = receipt.receiptDate.Date
                        ' All income receipts of that date are summed by SumCash, whatever their
                        ' cash kind. For example, SumCash values 10.00 and 5.50 give one row of
                        ' 15.50 and raise the balance by 15.50. The per-receipt income branch
                        ' below is skipped in this mode, so nothing is counted twice.
                        Dim listOfMonth As List(Of CReceiptIO) = myJ.receiptData.Where(Function(r) r.receiptDate.Date = receipt.receiptDate.Date And r.IsIncome()).ToList()

                        cO.value = 0
                        For Each j In listOfMonth
                            cO.value += (j.SumCash)
                        Next

                        'Nun der neue kassenstand
                        dayIncome += cO.value
                        cO.cash = dayIncome
                        myList.Add(cO)
                    End If
                End If

                ' Income receipts are listed one by one only outside day mode. Cash and
                ' cash-with-card receipts give a cash row; any other kind gives a change row.
                ' Expenses are handled only for the CASH kind.
                If receipt.IsIncome Then
                    If MonthFlag = False Then
                        If receipt.CashKind = CIncomeValue.ECashKindConst.CASH Or receipt.CashKind = CIncomeValue.ECashKindConst.CASH_AND_EC Then
                            Dim cO As New CJournalData
                            cO.contraAccount = ""
                            cO.accountName = ""

                            Dim objIncome As CIncomeValue = myJ.GetIncome(receipt.incomeId)
                            ' A receipt whose income record cannot be found is reported by its
                            ' receipt number and skipped, so it adds no row and leaves the balance
                            ' unchanged.
                            If IsNothing(objIncome) Then
                                Call CMsgbox.showWarningOK(Nothing, "Für die Kassenbuchung '{0}' konnten keine Einnahmedaten gefunden werden.", receipt.receiptNumber)
                                Continue For
                            End If

                            ' A cancelled income with negative cash is flagged "ES" and shows the
                            ' customer name. Otherwise the flag is "E", and the customer name
                            ' replaces "Kasseneinnahme" only for customer id 999995.
                            If objIncome.storno AndAlso objIncome.byCash < 0D Then
                                cO.desciption = objIncome.CustomerName
                                cO.incomeExpenseFlag = "ES"
                            Else
                                If objIncome.CustomerId = 999995 Then cO.desciption = objIncome.CustomerName Else cO.desciption = "Kasseneinnahme"
                                cO.incomeExpenseFlag = "E"
                            End If

                            cO.invoiceDate = objIncome.IncomeDate.Date
                            cO.invoiceNumber = objIncome.Beleg

                            ' Only the cash part byCash moves the balance; a card part of the same
                            ' income does not.
                            cO.value = objIncome.byCash

                            dayIncome += cO.value
                            cO.cash = dayIncome
                            cO.TseTransaction = objIncome.txnNumber

                            If Not PositionFlag Then
                                ' Position accounts are gathered into one comma list. The first
                                ' account also sets the name, and each later account adds ",..."
                                ' to the name. For example, positions on accounts P, Q and P give
                                ' "P,Q" and "<name of P>,...". The check is a Contains on the
                                ' joined string.
                                Dim theList = objIncome.positionListData
                                cO.accountName = ""
                                If theList IsNot Nothing Then
                                    For Each iP In theList
                                        If Not cO.contraAccount.Contains(iP.Account) Then
                                            If cO.contraAccount = "" Then
                                                cO.contraAccount = iP.Account
                                                cO.accountName = skr.getAccountName(iP.Account)
                                            Else
                                                cO.contraAccount &= "," & iP.Account
                                                cO.accountName &= ",..."
                                            End If
                                        End If
                                    Next
                                End If
                                ' False keeps the VAT sign of the income; the expense rows below
                                ' pass True.
                                cO.AddVat(objIncome.vatList, False)
                            End If
                            myList.Add(cO)
                            cO = Nothing
                            ' In position mode the header row above keeps the value and balance.
                            ' It is followed by one row per position, valued at po.Sum with VAT
                            ' calculated from the position's rate, and these rows have no balance.
                            If PositionFlag Then
                                ' Every element of positionList must be a CIncomePositionValue.
                                ' Otherwise Cast throws, the catch below empties the whole journal
                                ' and the user sees a warning.
                                Dim positions As IEnumerable(Of CIncomePositionValue) = CType(objIncome.positionList, IEnumerable).Cast(Of CIncomePositionValue)()
                                If positions IsNot Nothing Then
                                    For Each po In positions
                                        cO = New CJournalData

                                        cO.invoiceDate = objIncome.IncomeDate.Date
                                        cO.contraAccount = po.Account
                                        cO.accountName = skr.getAccountName(po.Account)
                                        cO.desciption = po.Amount.ToString & " " & po.Description
                                        cO.incomeExpenseFlag = "E"
                                        If objIncome.storno AndAlso objIncome.byCash < 0D Then
                                            cO.incomeExpenseFlag = "ES"
                                        End If
                                        cO.value = po.Sum
                                        cO.SetVat(po.Vat, CVatData.calcVat(po.Vat, cO.value))

                                        myList.Add(cO)
                                        cO = Nothing
                                    Next
                                    ' The card part of a mixed payment is listed as an "A" row of
                                    ' byEC against the CashIncomeVATFull account, or "AS" when it
                                    ' is negative on a cancellation. This row does not change the
                                    ' balance.
                                    If objIncome.byEC <> 0D Then
                                        cO = New CJournalData
                                        cO.invoiceDate = objIncome.IncomeDate.Date
                                        cO.contraAccount = CSkrBusinessLogic.theSkrAccountByFunction(ESkrFunction.CashIncomeVATFull)
                                        cO.accountName = skr.getAccountName(cO.contraAccount)
                                        cO.desciption = "Teilbetrag EC Zahlung"
                                        cO.incomeExpenseFlag = "A"
                                        If objIncome.storno AndAlso objIncome.byEC < 0D Then
                                            cO.incomeExpenseFlag = "AS"
                                        End If
                                        cO.value = objIncome.byEC

                                        myList.Add(cO)
                                        cO = Nothing
                                    End If
                                End If
                            End If
                        Else
                            ' Any other cash kind on an income produces a row for cash handed back
                            ' on a card payment, booked against the CompensationBookingCC account
                            ' and flagged "A EC".
                            Dim cO As New CJournalData
                            cO.contraAccount = CSkrBusinessLogic.theSkrAccountByFunction(ESkrFunction.CompensationBookingCC)
                            cO.accountName = skr.getAccountName(cO.contraAccount)

                            Dim objIncome As CIncomeValue = myJ.GetIncome(receipt.incomeId)
                            If IsNothing(objIncome) Then
                                Call CMsgbox.showWarningOK(Nothing, "Für die Kassenbuchung '{0}' konnten keine Einnahmedaten gefunden werden.", receipt.receiptNumber)
                                Continue For
                            End If
                            cO.desciption = "Bar Rückgeld bei EC Zahlung"
                            cO.incomeExpenseFlag = "A EC"

                            cO.invoiceDate = objIncome.IncomeDate.Date
                            cO.invoiceNumber = objIncome.Beleg

                            ' byCash is added with its own sign, so a value of -20.00 lowers the
                            ' balance by 20.00.
                            cO.value = objIncome.byCash
                            dayIncome += cO.value
                            cO.cash = dayIncome
                            cO.TseTransaction = objIncome.txnNumber

                            myList.Add(cO)
                        End If
                    End If
                ElseIf Not receipt.IsIncome Then
                    ' Only CASH expenses produce rows. An expense with no position list or a zero
                    ' sum adds nothing and leaves the balance unchanged.
                    If receipt.CashKind = CIncomeValue.ECashKindConst.CASH Then
                        Dim cO As New CJournalData
                        Dim objExpense As CExpenseData = myJ.GetExpense(receipt.expenseId)
                        If IsNothing(objExpense) Then
                            Call CMsgbox.showWarningOK(Nothing, "Für die Kassenbuchung '{0}' konnten keine Ausgabedaten gefunden werden.", receipt.receiptNumber)
                            Continue For
                        End If

                        Dim myCexpenseList = objExpense.positionList

                        If myCexpenseList IsNot Nothing AndAlso objExpense.sum <> 0D Then
                            ' A single-position expense becomes one row that combines the expense
                            ' and position descriptions and uses the position's account.
                            If myCexpenseList.Count = 1 Then
                                Dim po = myCexpenseList.Item(0)
                                cO = New CJournalData
                                cO.TseTransaction = objExpense.txnNumber
                                cO.contraAccount = po.contraAccount
                                cO.accountName = skr.getAccountName(po.contraAccount)
                                cO.desciption = objExpense.description & " - " & po.description
                                ' The VAT is negated like the amount, also for a cancellation
                                ' (its VAT rows are negative), as on the multi-position row.
                                If objExpense.storno AndAlso objExpense.sum < 0.0D Then
                                    cO.incomeExpenseFlag = "AS"
                                    cO.AddVat(objExpense.vatList, True)
                                Else
                                    cO.incomeExpenseFlag = "A"
                                    cO.AddVat(objExpense.vatList, True)
                                End If
                                cO.invoiceDate = objExpense.bookingDate.Date
                                cO.invoiceNumber = objExpense.expenseNo
                                ' Expenses are stored negated, so a position value of 12.00 gives
                                ' -12.00 and lowers the balance by 12.00.
                                cO.value = -po.value
                                dayIncome += cO.value
                                cO.cash = dayIncome
                                myList.Add(cO)
                                cO = Nothing

                            ElseIf myCexpenseList.Count > 1 Then

                                ' The header row of a multi-position expense takes its value from
                                ' objExpense.sum, not from the position values.
                                cO = New CJournalData

                                cO.TseTransaction = objExpense.txnNumber
                                cO.desciption = objExpense.description
                                If objExpense.storno AndAlso objExpense.sum < 0.0D Then
                                    cO.incomeExpenseFlag = "AS"
                                Else
                                    cO.incomeExpenseFlag = "A"
                                End If
                                cO.invoiceDate = objExpense.bookingDate.Date
                                cO.invoiceNumber = objExpense.expenseNo
                                cO.value = -objExpense.sum
                                dayIncome += cO.value
                                cO.cash = dayIncome
                                cO.accountName = ""
                                ' Without expense detail, the accounts are gathered into one comma
                                ' list in the same way as for income positions.
                                If Not ExpenseFlag Then
                                    For Each po As CExpensePositionData In myCexpenseList
                                        If Not cO.contraAccount.Contains(po.contraAccount) Then
                                            If cO.contraAccount = "" Then
                                                cO.contraAccount = po.contraAccount
                                                cO.accountName = skr.getAccountName(po.contraAccount)
                                            Else
                                                cO.contraAccount &= "," & po.contraAccount
                                                cO.accountName &= ",..."
                                            End If
                                        End If
                                    Next
                                    cO.AddVat(objExpense.vatList, True)
                                End If
                                myList.Add(cO)
                                cO = Nothing
                                ' With expense detail, the header row is followed by one row per
                                ' position. Each row's value is negated, and its VAT is calculated
                                ' from the rate on that negated value; these rows have no balance.
                                If ExpenseFlag Then
                                    For Each po As CExpensePositionData In myCexpenseList
                                        cO = New CJournalData

                                        cO.invoiceDate = objExpense.bookingDate.Date
                                        cO.contraAccount = po.contraAccount
                                        cO.accountName = skr.getAccountName(po.contraAccount)
                                        cO.desciption = po.description
                                        cO.value = -po.value

                                        cO.SetVat(po.vat, CVatData.calcVat(po.vat, cO.value))

                                        If objExpense.storno AndAlso objExpense.sum < 0.0D Then
                                            cO.incomeExpenseFlag = "AS"
                                        Else
                                            cO.incomeExpenseFlag = "A"
                                        End If

                                        myList.Add(cO)
                                        cO = Nothing
                                    Next
                                End If

                            End If
                        End If
                    End If
                End If

                predate = receipt.receiptDate
            Next

            ' The end balance shown here is also passed to the printed and mailed reports.
            labelKasseEnde.EditValue = dayIncome

        Catch ex As Exception
            ' Any failure while building, including a failed cast or lookup, results in a warning
            ' and an empty journal instead of a partial one.
            Call CMsgbox.showWarningOK(Nothing, "Das Kassenbuch konnte nicht vollständig aufbereitet werden: {0}", ex.Message)
            myList.Clear()
        End Try
        Return myList
    End Function

    Private Sub dbCashAccount_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles dbCashAccount.EditValueChanged
        ' A different cash account reloads the grid with that account's receipts.
        Call FillGrid()
    End Sub

    Private Sub RButClose_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RButClose.ItemClick
        Call Close()
    End Sub

    Private Sub RBar1Income_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBar1Income.ItemClick
        ' The daily summary and income-detail toggles exclude each other: pressing one releases
        ' the other before the grid is rebuilt.
        RBarIncomeDetail.Down = False
        Call FillGrid()
    End Sub

    Private Sub RBarIncomeDetail_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarIncomeDetail.ItemClick
        RBar1Income.Down = False
        Call FillGrid()
    End Sub

    Private Sub RBarExpenseDetail_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarExpenseDetail.ItemClick
        Call FillGrid()
    End Sub


    ''' <summary>
    ''' Chooses the cumulated or detailed report from the grid's Cumulated flag. Both reports get
    ''' the period, account text and the start and end balance labels, and use the grid's dataTab as
    ''' data.
    ''' </summary>
    Private Sub RButPrint_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RButPrint.ItemClick

        If Me.myJournalGrid.Cumulated Then
            Dim rep0 = New RepJournalCumulated(DateFrom, DateUntil, dbCashAccount.Text, labelKasseStart.EditValue, labelKasseEnde.EditValue)
            rep0.DataSource = myJournalGrid.dataTab
            rep0.ShowPreview()
            Return
        End If

        Dim rep = New RepJournal(DateFrom, DateUntil, dbCashAccount.Text, labelKasseStart.EditValue, labelKasseEnde.EditValue)
        rep.DataSource = myJournalGrid.dataTab
        rep.ShowPreview()
    End Sub

    ''' <summary>
    ''' Renders the report matching the grid's view to a PDF in CommonAppDataPath, named after the
    ''' mail subject. The mail dialog opens with that attachment only if the file exists.
    ''' </summary>
    Private Sub RBarSendAsEmail_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSendAsEmail.ItemClick

        Dim exportfile = ""
        Dim mailsubject As String = ""

        If Me.myJournalGrid.Cumulated Then
            Dim repC = New RepJournalCumulated(DateFrom, DateUntil, dbCashAccount.Text, labelKasseStart.EditValue, labelKasseEnde.EditValue)
            repC.DataSource = myJournalGrid.dataTab
            repC.CreateDocument()
            mailsubject = String.Format("Kassenbuch kumuliert {0:d}-{1:d}", DateFrom, DateUntil)
            exportfile = String.Format("{0}\{1}.pdf", CApplicationManager.CommonAppDataPath, mailsubject)
            repC.ExportToPdf(exportfile)
        Else
            Dim rep = New RepJournal(DateFrom, DateUntil, dbCashAccount.Text, labelKasseStart.EditValue, labelKasseEnde.EditValue)
            rep.DataSource = myJournalGrid.dataTab
            rep.CreateDocument()
            mailsubject = String.Format("Kassenbuch {0:d}-{1:d}", DateFrom, DateUntil)
            exportfile = String.Format("{0}\{1}.pdf", CApplicationManager.CommonAppDataPath, mailsubject)
            rep.ExportToPdf(exportfile)
        End If

        If File.Exists(exportfile) Then
            Using dlg As New DlgSendNewEmail
                dlg.AddAttachmentToMail(exportfile)
                dlg.MailSubject = mailsubject
                dlg.ShowDialog()
            End Using
        End If
    End Sub

    Private Sub CmdGoDBExport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CmdGoDBExport.ItemClick
        ' Filepath and DialogResult are read before the dialog is disposed. A cancelled dialog
        ' ends the export before any folder is created.
        Dim export As New DlgFiscalExport("", "", 0)
        export.ShowDialog()
        Dim outputDir As String = export.Filepath
        Dim confirmed As Boolean = (export.DialogResult = DialogResult.OK)
        export.Dispose()

        If Not confirmed Then Return

        ' The subfolder name holds both period ends as day.month.year without zero padding, inside
        ' the chosen folder.
        Dim subdirectory As String = String.Format("{0}\GoBD_{1}.{2}.{3}-{4}.{5}.{6}",
                                                   outputDir, DateFrom.Day, DateFrom.Month, DateFrom.Year, DateUntil.Day, DateUntil.Month, DateUntil.Year)

        If Not Directory.Exists(subdirectory) Then Directory.CreateDirectory(subdirectory)
        ' The TSE folder sits directly in the chosen folder, not in the period subfolder.
        If Not Directory.Exists(outputDir + "\TSE") Then Directory.CreateDirectory(outputDir + "\TSE")

        'Kassenjournal exportieren
        GoBDExporter.ExecuteCashAccountExport(DateFrom, DateUntil, subdirectory)


        'Alle Buchungen exportieren
        Call CTseManager.ExportTse(outputDir + "\TSE")

        ' From all receipts, only those with a nonempty signatureValue are serialised to JSON.
        Dim allreceipts = CReceiptIO.retrieveBaseList("")

        Dim result = From receipt In allreceipts Where Not String.IsNullOrEmpty(receipt.signatureValue)
        Dim jsonstring = JsonHelper.JsonSerializer(result.ToList)

    End Sub

    ''' <summary>
    ''' Always writes two files: the chosen name and the same name with "_kumuliert" before the
    ''' extension. The view on screen is exported first to its own path. The grid is then refilled
    ''' with the other view and exported, and finally refilled with the original view so the screen
    ''' ends as it started.
    ''' </summary>
    Private Sub RButExcel_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RButExcel.ItemClick
        Dim OK = True
        Dim dest As String = ""
        Dim exportList As List(Of CJournalData) = Nothing
        With SaveFileDialog
            .DefaultExt = officeFileExt
            .InitialDirectory = CApplicationManager.UserDataDirectory
            .Filter = String.Format("Excel Dateien (*.{0})|*.{0}", officeFileExt)
            .FilterIndex = 1
            .RestoreDirectory = True
            If .ShowDialog() = DialogResult.OK Then
                dest = .FileName
                If dest <> "" Then
                    Dim fileinfo As New System.IO.FileInfo(dest)
                    xlspath = dest
                    Dim filename As String = fileinfo.Name
                    ' For example, "Kasse.xlsx" becomes "Kasse_kumuliert.xlsx" in the same folder.
                    ' The first occurrence of the extension text marks the cut.
                    filename = filename.Remove(filename.IndexOf(fileinfo.Extension)) & "_kumuliert" & fileinfo.Extension
                    dest = fileinfo.DirectoryName & "\" & filename
                    xlscumpath = dest
                    ' When the cumulated view is shown, the current grid goes to the cumulated
                    ' path and the detail data to the plain path.
                    If RButCumulated.Down Then
                        myJournalGrid.exportToExcel(xlscumpath, labelTimespan.Text)
                        myJournalGrid.RemoveAll()
                        myJournalGrid.ClearGrid()
                        exportList = RetrieveData(DateFrom, DateUntil)
                        myJournalGrid.FillData(exportList)
                        exportList.Clear()
                        myJournalGrid.exportToExcel(xlspath, labelTimespan.Text)
                        myJournalGrid.RemoveAll()
                        myJournalGrid.ClearGrid()
                        exportList = RetrieveCumulativeData(DateFrom, DateUntil)
                        myJournalGrid.FillData(exportList)
                        exportList.Clear()
                    Else
                        myJournalGrid.exportToExcel(xlspath, labelTimespan.Text)
                        myJournalGrid.RemoveAll()
                        myJournalGrid.ClearGrid()
                        exportList = RetrieveCumulativeData(DateFrom, DateUntil)
                        myJournalGrid.FillData(exportList)
                        exportList.Clear()
                        myJournalGrid.exportToExcel(xlscumpath, labelTimespan.Text)
                        myJournalGrid.RemoveAll()
                        myJournalGrid.ClearGrid()
                        exportList = RetrieveData(DateFrom, DateUntil)
                        myJournalGrid.FillData(exportList)
                        exportList.Clear()
                    End If
                End If
            End If
        End With
    End Sub

    Private Sub RButTextExport_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RButTextExport.ItemClick
        Dim OK = True
        Dim dest As String = ""
        Dim exportList As List(Of CJournalData) = Nothing
        With SaveFileDialog
            .DefaultExt = "csv"
            .InitialDirectory = CApplicationManager.UserDataDirectory
            .Filter = "Excel Dateien (*.csv)|*.csv"
            .FilterIndex = 1
            .RestoreDirectory = True
            If .ShowDialog() = DialogResult.OK Then
                dest = .FileName
                If dest <> "" Then
                    Dim fileinfo As New System.IO.FileInfo(dest)
                    csvpath = dest
                    Dim filename As String = fileinfo.Name
                    filename = filename.Remove(filename.IndexOf(fileinfo.Extension)) & "_kumuliert" & fileinfo.Extension
                    dest = fileinfo.DirectoryName & "\" & filename
                    csvcumpath = dest
                    If RButCumulated.Down Then
                        ' Unlike the Excel export, the CSV export sets the grid's Cumulated flag
                        ' before each step, so the flag matches the data the grid holds. At the
                        ' end the flag matches RButCumulated again.
                        myJournalGrid.Cumulated = True
                        myJournalGrid.exportToCSV(csvcumpath)
                        myJournalGrid.RemoveAll()
                        myJournalGrid.ClearGrid()
                        exportList = RetrieveData(DateFrom, DateUntil)
                        myJournalGrid.FillData(exportList)
                        exportList.Clear()
                        myJournalGrid.Cumulated = False
                        myJournalGrid.exportToCSV(csvpath)
                        myJournalGrid.RemoveAll()
                        myJournalGrid.ClearGrid()
                        myJournalGrid.Cumulated = True
                        exportList = RetrieveCumulativeData(DateFrom, DateUntil)
                        myJournalGrid.FillData(exportList)
                        exportList.Clear()
                    Else
                        myJournalGrid.Cumulated = False
                        myJournalGrid.exportToCSV(csvpath)
                        myJournalGrid.RemoveAll()
                        myJournalGrid.ClearGrid()
                        exportList = RetrieveCumulativeData(DateFrom, DateUntil)
                        myJournalGrid.FillData(exportList)
                        exportList.Clear()
                        myJournalGrid.Cumulated = True
                        myJournalGrid.exportToCSV(csvcumpath)
                        myJournalGrid.RemoveAll()
                        myJournalGrid.ClearGrid()
                        myJournalGrid.Cumulated = False
                        exportList = RetrieveData(DateFrom, DateUntil)
                        myJournalGrid.FillData(exportList)
                        exportList.Clear()
                    End If
                End If
            End If
        End With
    End Sub

    Private Sub RButTextEmail_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RButTextEmail.ItemClick
        ' The paths are cleared first, so a cancelled save dialog leaves them empty and no mail
        ' is sent.
        csvpath = ""
        csvcumpath = ""
        ' The export handler is called directly. It fills csvpath and csvcumpath only when the
        ' user confirms a file name.
        RButTextExport_ItemClick(RButTextExport, Nothing)
        If csvpath = "" Then Return
        ' The array has three slots and the last stays Nothing. VB string comparison treats
        ' Nothing as equal to "", so sendWithAttachment skips it.
        Dim fileList(2) As String
        fileList(0) = csvpath
        fileList(1) = csvcumpath
        Call sendWithAttachment(fileList)
    End Sub

    Private Sub RButExcelEmail_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RButExcelEmail.ItemClick
        ' The paths are cleared first, so a cancelled save dialog leaves them empty and no mail
        ' is sent.
        xlspath = ""
        xlscumpath = ""
        RButExcel_ItemClick(RButExcel, Nothing)
        If xlspath = "" Then Return
        ' Same layout as the CSV mail: two paths are filled and the unused third slot is skipped
        ' when attaching.
        Dim fileList(2) As String
        fileList(0) = xlspath
        fileList(1) = xlscumpath
        Call sendWithAttachment(fileList)
    End Sub

    ''' <summary>
    ''' Adds each nonempty path as an attachment, then shows the mail dialog modally and disposes it
    ''' afterwards.
    ''' </summary>
    Private Sub sendWithAttachment(files As String())
        Dim dlgMail As New DlgSendNewEmail
        Dim text = ""
        Dim subject = ""
        Dim cls = ""
        For i As Integer = 0 To files.Length - 1
            If files(i) <> "" Then
                dlgMail.edAttachment.Items.Add(files(i))
            End If
        Next
        dlgMail.ShowDialog()
        dlgMail.Dispose()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid with cumulated or detail data. The Cumulated flag is set afterwards so
    ''' that print and PDF mail pick the report that matches the data shown.
    ''' </summary>
    Private Sub RButCumulated_DownChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RButCumulated.DownChanged
        Dim exportList As List(Of CJournalData) = Nothing
        myJournalGrid.RemoveAll()
        myJournalGrid.ClearGrid()
        If RButCumulated.Down Then
            exportList = RetrieveCumulativeData(DateFrom, DateUntil)
        Else
            exportList = RetrieveData(DateFrom, DateUntil)
        End If
        myJournalGrid.FillData(exportList)
        myJournalGrid.Cumulated = RButCumulated.Down
    End Sub

    Private Sub MdiKassenbuch_Activated(sender As System.Object, e As System.EventArgs) Handles Me.Activated
    End Sub

    Public Sub ActivateRibbon() Implements INormModule.ActivateRibbon
    End Sub

    Public Function ValidateAndClose() As Boolean Implements INormModule.ValidateAndClose

    End Function

    ''' <summary>
    ''' Opens the journal export configuration dialog modally and disposes it when it closes.
    ''' </summary>
    Private Sub RBarConfigCSV_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarConfigCSV.ItemClick
        Using dlgConfigJournalExport As New DlgConfigJournalExport()
            dlgConfigJournalExport.ShowDialog()
        End Using
    End Sub
End Class

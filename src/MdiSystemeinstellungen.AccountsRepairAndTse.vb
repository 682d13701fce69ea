' Holds the system settings form's handlers for e-mail options, account charts, appointment
' archiving, cash-close repair, expense-position repair, TSE setup and user passwords. Account
' edits go through a shared path: the selected grid row becomes a CSkrData, is edited in
' DlgSkrAccountEdit, is saved, and then RefreshDataSource reloads the grid and rebuilds
' GlobalCache. The support repair runs in a fixed order behind a password and a start date:
' RepairCashCloseWithTSE rewrites each cash close from that day's receipts, chains the balances,
' saves everything and sets the cash balance, and then RepairExpensesWithNullPositions restores
' missing expense positions.
Imports DevExpress.XtraReports.UI

Imports Gma.QrCodeNet
Imports Gma.QrCodeNet.Encoding

Imports System.IO


Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class MdiSystemeinstellungen
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Three check boxes share this handler, so the password field and the identify index always
    ''' follow the auth box, whichever box fired. The identify index is 1 with auth and 0 without.
    ''' </summary>
    Private Sub SMTPAuthMode_CheckedChanged(sender As Object, e As EventArgs) Handles emailSMTPAuthMode.CheckedChanged, emailSMTPsslMode.CheckedChanged, CheckEdit2.CheckedChanged
        'Passwort
        Me.emailPassword.Enabled = Me.emailSMTPAuthMode.Checked
        'Identify Mode
        If Me.emailSMTPAuthMode.Checked Then
            Me.emailIdentify.SelectedIndex = 1
        Else
            Me.emailIdentify.SelectedIndex = 0
        End If
    End Sub


    Private Sub CAAccountFrame_EditValueChanged(sender As Object, e As EventArgs) Handles CAAccountFrame.EditValueChanged
        ' Looks up the main cash account of the frame typed in the field. If no account has that
        ' function, CAAccount keeps its old text.
        Dim cashAccount As CSkrData = CSkrData.retrieveByFunction(Me.CAAccountFrame.Text, ESkrFunction.MainCash)
        If cashAccount IsNot Nothing Then
            Me.CAAccount.Text = cashAccount.account
        End If
    End Sub

    Private Sub CmdStartArchiving_Click(sender As Object, e As EventArgs) Handles CmdStartArchiving.Click
        ' Speicherort abfragen
        Dim location As String
        ' Only the appointments up to the chosen date are exported. The export writes the fixed
        ' column list set below.
        Dim exportFile As New CExport(Of CAppointmentData)
        Dim unterUntilDate As Date = CType(Me.ArchiveDateUntilDateEditField.EditValue, Date)
        With SaveFileDialog
            'Set the DefaultExt property to csv, this will automatically add
            'the file extension to the file name when saving.
            .DefaultExt = "csv"
            'Set the InitialDirectory to the user data directory.
            .InitialDirectory = CApplicationManager.UserDataDirectory
            'Set the file filter to only show .csv files
            .Filter = String.Format("Archiv Dateien (*.{0})|*.{0}", "csv")
            .FilterIndex = 1
            .RestoreDirectory = True

            'Finally show the dialog using the ShowDialog method
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim strFile As String = .FileName
                If strFile <> "" Then

                    Dim fi As New System.IO.FileInfo(strFile)
                    location = fi.FullName
                    ' A Nothing result counts as no data and aborts before any file is touched.
                    Dim lAppointments As List(Of CDbSessionObject) = CAppointmentData.retrieveListForAchive(unterUntilDate)
                    If lAppointments Is Nothing Then
                        MsgBox("Der Export konnte nicht durchgeführt werden. Grund: keine Daten")
                        Exit Sub
                    Else
                        Dim appos As IEnumerable(Of CAppointmentData) = lAppointments.Cast(Of CAppointmentData)
                        Dim colNames As New List(Of String)
                        colNames.AddRange({"id", "kunden_id", "kundenname", "resource_id", "typ", "start_datum", "ende_datum", "ganzer_tag", "betreff", "beschreibung", "status", "label", "UID", "birthday", "vip", "blocked", "dl_status", "agency"})
                        Try
                            ' export durchführen
                            If location <> "" Then
                                ' An existing file is removed first, so the export never appends
                                ' to an old archive.
                                If System.IO.File.Exists(location) Then
                                    ' Datei löschen
                                    System.IO.File.Delete(location)
                                End If
                                exportFile.Colnames = colNames
                                exportFile.ExportAll(location, appos, True)
                                ' delete Appointments
                                If DeleteArchivedAppointmentsCheckEdit.EditValue = True Then
                                    CAppointmentData.deleteUntilDate(unterUntilDate)
                                End If
                            End If

                        Catch ex As Exception
                            MsgBox(String.Format("Der Export konnte nicht durchgeführt werden. Grund: {0}", ex.Message))
                            Exit Sub
                        End Try
                    End If


                End If
            End If
        End With
        ' Reached only after a successful export, because every failure path leaves with Exit Sub.
        If location <> "" Then
            MsgBox("Die Archivierung der Termine war erfolgreich. Die folgende Datei enthält die archivierten Termine " & vbCrLf & location, MsgBoxStyle.OkOnly, "Hinweis")
        End If

    End Sub


    Private Sub AccountFrameListBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AccountFrameListBox.SelectedIndexChanged

        ' Reloads the accounts of the newly selected frame and rebuilds the cache. The cost
        ' element definitions are then refilled in full, without a frame filter.
        RefreshDataSource()
        CostElementDefinitionsTableAdapter.FillByAll(Sms_pro_creditDataSet11.CostElementDefinitions)

    End Sub

    Private Sub SkrGridControl_DoubleClick(sender As Object, e As EventArgs) Handles SkrGridControl.DoubleClick
        EditAndSaveSelectedAccount()
    End Sub

    Private Sub RBarAccountEdit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarAccountEdit.ItemClick
        EditAndSaveSelectedAccount()
    End Sub

    Private Sub RBarAccountNew_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarAccountNew.ItemClick
        ' The new account is pre-assigned to the frame selected in the list. If no frame is
        ' selected, the frame is the empty string.
        Dim account As New CSkrData With {.accountFrame = CurrentAccountFrame}
        ' OpenAccountInDialog replaces account with the dialog's value. It returns True only on OK
        ' with changes, so a cancel inserts nothing.
        If OpenAccountInDialog(account) Then
            account.insert()
            RefreshDataSource()
        End If
    End Sub

    Private Sub RBarAccountRemove_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarAccountRemove.ItemClick
        ' Without this guard, SelectedAccount would return an empty CSkrData, and delete would run
        ' on it.
        If SkrGridView.SelectedRowsCount = 0 Then Exit Sub
        Dim account As CSkrData = SelectedAccount
        If MsgBox(String.Format("Möchten Sie das Konto [{0}] wirklich löschen?", account.account), MsgBoxStyle.YesNo, "Löschen") = MsgBoxResult.Yes Then
            account.delete()
            RefreshDataSource()
        End If
    End Sub

    Private Sub EditAndSaveSelectedAccount()
        Dim account As CSkrData = OpenSelectedAccount()
        If Not IsNothing(account) Then
            ' OpenSelectedAccount returns Nothing unless the dialog was confirmed with changes, so
            ' unchanged accounts are never written back.
            account.update()
            RefreshDataSource()
        End If
    End Sub


    Private Function OpenSelectedAccount() As CSkrData
        'Wenn ohne Änderung geschlossen wurde, so wird nothing zurückgegeben
        Dim account As CSkrData = SelectedAccount
        ' The Boolean result is ignored here. The ByRef argument carries the outcome instead,
        ' because it is set to Nothing on cancel or when nothing changed.
        OpenAccountInDialog(account)
        Return account
    End Function

    ''' <summary>
    ''' The ByRef parameter lets the caller receive the dialog's edited object. On cancel or with no
    ''' change, it is cleared to Nothing, so callers can test either the return value or the
    ''' reference.
    ''' </summary>
    Private Shared Function OpenAccountInDialog(ByRef skr As CSkrData) As Boolean
        Using entry As New DlgSkrAccountEdit(False) With {.Value = skr}
            ' Both conditions are needed: pressing OK without editing is treated like a cancel.
            If entry.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso entry.IsDirty Then
                skr = entry.Value
                OpenAccountInDialog = True
                Exit Function
            End If
        End Using
        skr = Nothing
        OpenAccountInDialog = False
    End Function

    ''' <summary>
    ''' Returns the bezeichnung column of the selected frame row, or "" when nothing is selected.
    ''' The empty string is passed to the table adapter filter as it is.
    ''' </summary>
    Private ReadOnly Property CurrentAccountFrame As String
        Get
            Dim drv As DataRowView = AccountFrameListBox.SelectedItem
            If drv IsNot Nothing Then
                Return drv("bezeichnung")
            End If
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Never returns Nothing. With no selection it returns a fresh, unfilled CSkrData, and with
    ''' several rows selected only the first one is used.
    ''' </summary>
    Private ReadOnly Property SelectedAccount As CSkrData
        Get
            Dim skr As New CSkrData
            If SkrGridView.SelectedRowsCount > 0 Then
                Dim selectedRow As Integer = SkrGridView.GetSelectedRows()(0)
                Dim dr As DataRow = SkrGridView.GetDataRow(selectedRow)
                skr.AssignFromMasterdata(dr)
            End If
            Return skr
        End Get
    End Property

    Private Sub RefreshDataSource()
        SkrTableAdapter.FillByAccountFrame(Sms_pro_creditDataSet11.skr, CurrentAccountFrame)
        ' The cache is rebuilt after every reload so that other screens pick up inserted, edited
        ' or deleted accounts.
        GlobalCache.InitGlobalCache()

    End Sub

    Private Sub RBarMasterDataImport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarMasterDataImport.ItemClick
        CMasterdata.ImportMasterdata()
    End Sub

    Private Sub CheckAndRepairDailyIncome()
        Dim session As CDbSession = CIncomeValue._session
        ' -1 marks that no corrected closing sum exists yet. The opening sum is overwritten only
        ' after a previous close has been repaired in this loop.
        Dim lastSumClose As Decimal = -1

        With session
            ' Starts at a fixed calendar date, passed as a string.
            Dim cashCloses As List(Of CCashCloseData) = CCashCloseData.retrieveList(CStr(New Date(2020, 9, 15)))
            For Each close As CCashCloseData In cashCloses
                ' Anfangsbestand aus dem vorherigen Abschluss übernehmen
                If close.sumOpen <> lastSumClose And lastSumClose >= 0 Then
                    close.sumOpen = lastSumClose
                End If
                Dim receipts As List(Of CReceiptIO) = CReceiptIO.retrieveList(close.billingDate, close.billingDate, close.cashAccountId)
                Dim transfersToBank As IEnumerable(Of CReceiptIO) = From r As CReceiptIO In receipts Where r.incomeOutputFlag = "O"
                ' Repairs only closes that have outgoing receipts but a stored cash expense of
                ' zero. Example: a close with sumClose 500 and receipts of 100 and 50 gets
                ' expenseCash 150 and sumClose 350, and the next close opens with 350.
                If transfersToBank.Any And close.expenseCash = 0 Then
                    Dim value As Object = 0
                    For Each receipt As CReceiptIO In transfersToBank
                        value += receipt.SumCash
                    Next
                    close.expenseCash = value
                    close.sumClose -= value
                    lastSumClose = close.sumClose
                End If
            Next
        End With
    End Sub

    Private Sub RepairCashCloseWithTSE(startDate As Date, cashAccountId As Integer)
        Dim cashCloseBefore As CCashCloseData = Nothing

        ' 1. aktuellen Kassennachbestand ermitteln und dann für jeden Abschluss voll druchrechnen
        ' 2. alle Kassenbewegungen am Kassentag suchen
        '   a) Kassentransfer
        '   b) Kossenentnahme(n)
        '   c) Einlagen
        ' 4. Kassenabschluss reparieren

        Dim session As CDbSession = CIncomeValue._session
        ' Counts changed fields, not closes, so one close can add two when both its expense and
        ' its income are corrected.
        Dim count As Object = 0

        With session
            ' Kassen close
            Dim cashCloses As List(Of CCashCloseData) = CCashCloseData.retrieveList(startDate, cashAccountId, "")
            ' Kassenbewegungen
            Dim cashReceipts As List(Of CReceiptIO) = CReceiptIO.retrieveList(startDate, Today, cashAccountId)
            ' enum. Abschlüsse
            For Each close As CCashCloseData In cashCloses
                ' Receipts are matched to a close by calendar day only, with the time part
                ' dropped. "O" receipts feed the expense and "I" receipts feed the income.
                Dim sumCashTransferToBank As IEnumerable(Of CReceiptIO) = From r As CReceiptIO In cashReceipts Where r.incomeOutputFlag = "O" And r.receiptDate.Date = close.billingDate.Date
                Dim sumCashOther As IEnumerable(Of CReceiptIO) = From r As CReceiptIO In cashReceipts Where r.incomeOutputFlag = "I" And r.receiptDate.Date = close.billingDate.Date


                ' The expense is recomputed only when it was stored as zero, so existing non-zero
                ' expenses are kept.
                If sumCashTransferToBank.Any And close.expenseCash = 0 Then
                    ' wenn Transfer of Bank vorliegt und die Ausgaben mit 0 gespeichert sind dann diese Nachtragen
                    Dim value As Object = 0
                    For Each receipt As CReceiptIO In sumCashTransferToBank
                        ' Outgoing SumCash is negated to give a positive expense, and the bank
                        ' amount is then subtracted. Example: receipts -200 and -100 give 300, and
                        ' with bank 250 the expense becomes 50.
                        value += -receipt.SumCash
                    Next
                    If close.expenseCash <> (value - close.bank) Then
                        count += 1
                    End If
                    close.expenseCash = value - close.bank
                End If

                ' Unlike the expense, the income is overwritten whenever the day has any incoming
                ' receipts, even if the stored value is non-zero.
                If sumCashOther.Any Then
                    Dim value As Object = 0
                    For Each receipt As CReceiptIO In sumCashOther
                        value += receipt.SumCash
                    Next
                    If close.incomeCash <> value Then
                        count += 1
                    End If
                    close.incomeCash = value
                End If

            Next

            ' Durchrechnen mit Betrag Tagesübertrag, mit neuen Werten für IST-Zahlen
            For Each close As CCashCloseData In cashCloses
                If Not IsNothing(cashCloseBefore) Then
                    close.sumOpen = cashCloseBefore.sumClose
                End If
                ' das nachtragen von IST durchrechnen
                If close.ok Then
                    ' Example: opening 400, income 120, expense 50 and bank 100 give a closing sum
                    ' of 370.
                    close.sumClose = close.sumOpen + close.incomeCash - close.expenseCash - close.bank
                End If
                cashCloseBefore = close

                ' Stops before the third pass, so nothing has been saved yet. A negative day
                ' leaves every stored close unchanged.
                If close.sumClose < 0 Then
                    MsgBox(String.Format("Es liegen leider mehr Ausgaben vor als Bargeld in der Kasse war am {0}. Die Kassenabschlüsse können daher nicht korrigiert werden.", close.billingDate))
                    Exit Sub
                End If
            Next

            Dim lastClose As CCashCloseData = Nothing
            For Each close As CCashCloseData In cashCloses
                ' Third pass: saves every close in the list, including ones this run did not
                ' change.
                close.internalUpdate()
                lastClose = close
            Next

            If Not IsNothing(lastClose) Then
                ' The balance is read for the current cash account. The only caller passes that
                ' same id as cashAccountId.
                Dim balance As CBalance = CBalance.retrieveBalance(CCashAccount.CurrentCashAccount.id)
                ' A last close that is not ok is treated as an open day. Its balance becomes the
                ' opening sum plus that day's receipt SumCash values instead of the stored closing
                ' sum.
                If Not lastClose.ok Then
                    Dim receiptsAtClose As List(Of CReceiptIO) = CReceiptIO.retrieveList(lastClose.billingDate, lastClose.billingDate, cashAccountId)
                    Dim sumIO As Decimal
                    For Each io As CReceiptIO In receiptsAtClose
                        sumIO += io.SumCash
                    Next

                    balance.Balance = lastClose.sumOpen + sumIO
                Else
                    balance.Balance = lastClose.sumClose
                End If
                balance.BalanceDate = lastClose.billingDate
                balance.InternalUpdate()
            End If
        End With
        MsgBox(String.Format("{0} Tagesabschlüsse der Kasse wurden repariert.", count))

    End Sub


    ' Reparatur fehlender Kassenabschlüsse
    Private Sub RepairCashCloseOld()
        ' Date.MinValue is passed as the dialog's initial value.
        Using entry As New DlgEingabeDatum("Überprüfung Kassenabschlüsse", "Ab wann sollen die Kassenabschlüsse überprüft werden?", Date.MinValue)
            If entry.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim d As Object = entry.Value
                Dim today As Object = GlobalCache.Today()
                Dim cashCloses As List(Of CCashCloseData) = CCashCloseData.retrieveList(CDate(d), CCashAccount.CurrentCashAccount.id, "")
                Dim lIncome As List(Of CIncomeValue) = CIncomeValue.retrieveIncome(CDate(d), GlobalCache.Today(), CCashAccount.CurrentCashAccount.id)
                Dim lDelta As New List(Of Date)
                Dim lastIncome As CIncomeValue = Nothing
                ' Skipping an entry with the same date as the one before assumes lIncome is sorted
                ' by date. Only consecutive duplicates are filtered.
                For Each iv As CIncomeValue In lIncome
                    If lastIncome IsNot Nothing AndAlso iv.IncomeDate = lastIncome.IncomeDate Then
                        ' Daten bereits im DL-Array
                    Else
                        lastIncome = iv
                        ' A date goes into lDelta only when income exists for it but no close has
                        ' that billing date.
                        If Not cashCloses.Any(Function(cc) cc.billingDate = iv.IncomeDate) Then
                            lDelta.Add(iv.IncomeDate)
                        End If
                    End If
                Next
                If lDelta.Count > 0 Then
                    If MsgBox(String.Format("Es gibt {0} fehlende Tagesabschlüsse. Möchten Sie eine Reparatur durchführen?", lDelta.Count), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' Reparatur Kassenabschlüsse
                        For Each missing As Date In lDelta
                            d = missing
                            Dim newCC As CCashCloseData = CCashCloseData.CreateCashClose(CCashAccount.CurrentCashAccount.id, CDate(d))
                            newCC.billingDate = CDate(d)
                            newCC.cashAccountId = CCashAccount.CurrentCashAccount.id

                            ' Each new close is placed just before the first existing close with a
                            ' later date, which keeps the list in date order.
                            Dim itemBefore As Object = cashCloses.First(Function(cc) cc.billingDate > d)
                            Dim indexBefore As Object = cashCloses.IndexOf(itemBefore)
                            cashCloses.Insert(indexBefore, newCC)
                        Next

                        ' die id lückenlos fortsetzen
                        Dim id As Integer = cashCloses(0).id
                        For Each cc As CCashCloseData In cashCloses
                            cc.id = id
                            id = id + 1
                        Next

                        ' Werte durchrechnen
                        Dim last As CCashCloseData = Nothing
                        For Each item As CCashCloseData In cashCloses
                            ' The first close keeps its stored opening and closing sums. Every
                            ' later close is chained from it and marked ok.
                            If last Is Nothing Then
                                last = item
                                ' Anfangswert 0 belassen
                            Else
                                ' Anfangswert = Vortag
                                item.sumOpen = last.sumClose
                                ' Abschlusstag kalkulieren
                                item.sumClose = item.sumOpen + item.incomeCash - item.expenseCash - item.bank
                                item.ok = True
                                last = item
                            End If
                        Next

                        ' nun werden die neuen hinzugefügten Daten persistiert
                        Dim insertTreshold As Object = id - lDelta.Count
                        Dim lastClose As CCashCloseData = Nothing
                        For Each cc As CCashCloseData In cashCloses
                            If cc.id >= insertTreshold Then
                                cc.insert()
                            End If
                            ' Every close is updated, inserted or not, so the renumbered ids and
                            ' the recomputed sums of the existing rows are stored too.
                            cc.internalUpdate()
                            lastClose = cc
                        Next
                        If lastClose IsNot Nothing Then
                            ' Balance an neue letzte Verbuchung anpassen
                            Dim balance As CBalance = CBalance.retrieveBalance(CCashAccount.CurrentCashAccount.id)
                            balance.Balance = lastClose.sumClose
                            balance.BalanceDate = lastClose.billingDate
                            balance.InternalUpdate()
                        End If
                        MsgBox("Die Tagesabschlüsse der Kasse wurden repariert.")
                    End If
                End If
            End If
        End Using

    End Sub

    Private Sub RepairExpensesWithNullPositions()
        ' Selects expenses whose position count is zero.
        Dim sql As String = "SELECT * From ausgabe As a Where (Select count(id) From ausgabe_position As ap Where ap.ausgabe_id = a.id) = 0"
        Dim listExpenseWithoutPositionsList As List(Of CExpenseData) = CExpenseData.retrieveListBySQL(sql)
        ' Für Kassenentnahme Positionen wiederherstellen
        If listExpenseWithoutPositionsList.Any Then
            Dim restoredCount As Integer = 0
            For Each positionToRepair As CExpenseData In listExpenseWithoutPositionsList
                ' Only expenses whose description contains "Kassenentnahme" are repaired. Other
                ' expenses without positions stay as they are.
                If positionToRepair.description.Contains("Kassenentnahme") Then
                    Dim p As New CExpensePositionData
                    p.expenseId = positionToRepair.id
                    p.description = positionToRepair.description
                    ' The single new position carries the whole expense sum with zero VAT, booked
                    ' against the cash-transfer-to-bank account.
                    p.value = positionToRepair.sum
                    p.contraAccount = CSkrBusinessLogic.theCashTransferToBank
                    p.vat = 0
                    p.insert()
                    restoredCount += 1
                End If
            Next
            ' The count covers only the positions actually inserted.
            MsgBox(String.Format("{0} Positionen der Kassenentnahmen für Geldtasche wurden wiederhergestellt.", restoredCount))
        End If
    End Sub


    Private Sub RBarRepairCashAccount_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarRepairCashAccount.ItemClick
        ' Any exception from either repair ends up here with a generic message. Changes already
        ' saved before the failure remain.
        Try

            ' passwort abfragen
            Using enterPassword As New DlgEingabetextSternchen("Supportfunktion", "Geben Sie das Passwort ein", 0, True, True)
            If enterPassword.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The entered text is compared with a fixed literal. Only on a match is the start
                ' date asked for.
                If enterPassword.Value = "SUPPORT_PASSWORD" Then
                    Using entry As New DlgEingabeDatum("Überprüfung Kassenabschlüsse", "Ab wann sollen die Kassenabschlüsse überprüft werden?", Date.MinValue)
                    If entry.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Dim fromDate As Date = entry.Value
                        ' Reparatur der tagesumsätze aufrufen
                        RepairCashCloseWithTSE(fromDate, CCashAccount.CurrentCashAccount.id)

                        ' Reparatur der Positionen
                        RepairExpensesWithNullPositions()
                    End If
                    End Using
                Else
                    MsgBox("Passwort falsch")
                End If
            End If
            End Using
        Catch ex As Exception
            MsgBox("Bei der Reparatur der Tagesabschlüsse trat ein Fehler auf. Bitte melden Sie sich beim Support.")
        End Try

    End Sub

    Private Sub AutoUpdateGroup_DoubleClick(sender As Object, e As EventArgs) Handles AutoUpdateGroup.DoubleClick
        ' calrodex Server anzeigen
        Me.SysCalrodexFtpServer.Visible = True
        Me.LSysCalrodexFtpServer.Visible = True
    End Sub

    Private Sub RBarSetupTse_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSetupTse.ItemClick
        OpenTseSetupDialog()
    End Sub

    Private Sub SetupTse_Click(sender As Object, e As EventArgs) Handles SetupTse.Click
        OpenTseSetupDialog()
    End Sub

    Private Sub OpenTseSetupDialog()
        Using tse As New DlgTseSetup
            If tse.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' tse state has maybe changed
                ApplicationFrame.TseOnlineFlag = Not IsNothing(CTseManager.Manager) AndAlso CTseManager.IsTseAvailable()
            End If
        End Using
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Using ustUpdateForm As UstUpdate = New UstUpdate()
            ustUpdateForm.ShowDialog()
        End Using
    End Sub

    Private Sub TseDriveAuto_CheckedChanged(sender As Object, e As EventArgs) Handles TseDriveAuto.CheckedChanged
        ' The manual drive field can be edited only when automatic detection is off.
        TseDrive.Enabled = Not TseDriveAuto.Checked
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ' The whole action is skipped when dbIDUser equals the default value of its type.
        If dbIDUser <> Nothing Then
            Dim pw As Integer = dbIDUser

            ' The administrator account takes a confirmed path that sets the password and logs in
            ' again. Every other user name goes through ResetPassword.
            If dbUsername.Text = "Administrator" Then

                Dim adminData As New CUser.CUserData()

                adminData.group = 1
                adminData.name = "Administrator"
                adminData.user = "Administrator"

                Dim gg As MsgBoxResult = MsgBox("Möchten Sie wirklich das Passwort des Administrators ändern?", MsgBoxStyle.OkCancel,
                      "Passwort Administrator")
                If gg = MsgBoxResult.Ok Then
                    ' SetPasswordOfUser receives an empty first argument and the value taken from
                    ' dbIDUser. LoginUser then runs with the same user name.
                    CUser.Create().SetPasswordOfUser("", pw, dbUsername.Text)
                    CUser.Create().LoginUser(dbUsername.Text, True)
                End If
            Else
                CUser.Create().ResetPassword(pw, dbUsername.Text)
            End If
        End If
    End Sub
End Class

' Counts the cash drawer for a daily close and books the result. Denomination counts are
' multiplied by the value stored in each row label's Tag, summed into Summe_bar, and compared with
' the expected drawer value in difference_bar, which also colours the panel. OK_Click refuses to
' close unless that difference is exactly zero; BookDeficit_Click books a surplus or shortfall
' first. CloseAccount then books the bank withdrawal, sets the new balance and closes the record
' in one session. PrintDocument and DoReportingAndSendMail print, export and mail the report.
Imports System.ComponentModel

Partial Public Class DlgCashCloseDaily
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each count editor's value is multiplied by the face value of its denomination, taken from
    ''' the matching label's Tag, for example 3 notes × 20 = 60 in the sum field. Rows with hidden
    ''' labels are skipped.
    ''' </summary>
    Private Sub value_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAmt1.EditValueChanged, BAmt2.EditValueChanged, BAmt3.EditValueChanged, BAmt4.EditValueChanged, BAmt5.EditValueChanged, BAmt6.EditValueChanged, BAmt7.EditValueChanged, BAmt8.EditValueChanged, CAmt1.EditValueChanged, CAmt2.EditValueChanged, CAmt3.EditValueChanged, CAmt4.EditValueChanged, CAmt5.EditValueChanged, CAmt6.EditValueChanged, CAmt7.EditValueChanged, CAmt8.EditValueChanged
        ' sum up cash bills and coins into sum fields
        Try

            If B1.Visible Then BSum1.EditValue = BAmt1.EditValue * CType(B1.Tag, CCurrencyData).currencyValue
            If B2.Visible Then BSum2.EditValue = BAmt2.EditValue * CType(B2.Tag, CCurrencyData).currencyValue
            If B3.Visible Then BSum3.EditValue = BAmt3.EditValue * CType(B3.Tag, CCurrencyData).currencyValue
            If B4.Visible Then BSum4.EditValue = BAmt4.EditValue * CType(B4.Tag, CCurrencyData).currencyValue
            If B5.Visible Then BSum5.EditValue = BAmt5.EditValue * CType(B5.Tag, CCurrencyData).currencyValue
            If B6.Visible Then BSum6.EditValue = BAmt6.EditValue * CType(B6.Tag, CCurrencyData).currencyValue
            If B7.Visible Then BSum7.EditValue = BAmt7.EditValue * CType(B7.Tag, CCurrencyData).currencyValue
            If B8.Visible Then BSum8.EditValue = BAmt8.EditValue * CType(B8.Tag, CCurrencyData).currencyValue

            If C1.Visible Then CSum1.EditValue = CAmt1.EditValue * CType(C1.Tag, CCurrencyData).currencyValue
            If C2.Visible Then CSum2.EditValue = CAmt2.EditValue * CType(C2.Tag, CCurrencyData).currencyValue
            If C3.Visible Then CSum3.EditValue = CAmt3.EditValue * CType(C3.Tag, CCurrencyData).currencyValue
            If C4.Visible Then CSum4.EditValue = CAmt4.EditValue * CType(C4.Tag, CCurrencyData).currencyValue
            If C5.Visible Then CSum5.EditValue = CAmt5.EditValue * CType(C5.Tag, CCurrencyData).currencyValue
            If C6.Visible Then CSum6.EditValue = CAmt6.EditValue * CType(C6.Tag, CCurrencyData).currencyValue
            If C7.Visible Then CSum7.EditValue = CAmt7.EditValue * CType(C7.Tag, CCurrencyData).currencyValue
            If C8.Visible Then CSum8.EditValue = CAmt8.EditValue * CType(C8.Tag, CCurrencyData).currencyValue
        Catch ex As Exception

            MsgBox("Für Ihren Salon wurde kein Land angegeben, daher kann die korrekte Währung nicht ermittelt werden. Bitte gehen Sie in Einstellungen und geben Sie für Ihren Salon ein Land und ein Bundesland an.", MsgBoxStyle.OkOnly, "Fehler in der Konfiguration")
        End Try
        ' The total is rebuilt from every visible sum field, not only the one that changed, so any
        ' edit leaves it consistent.
        Summe_bar.EditValue = calculateSum()
    End Sub

    ''' <summary>
    ''' Adds the bill and coin sum fields using the same visibility checks as the handler above, so
    ''' hidden denominations never count toward the total.
    ''' </summary>
    Private Function calculateSum() As Decimal
        Dim sum As Decimal = 0
        If B1.Visible Then sum += BSum1.EditValue
        If B2.Visible Then sum += BSum2.EditValue
        If B3.Visible Then sum += BSum3.EditValue
        If B4.Visible Then sum += BSum4.EditValue
        If B5.Visible Then sum += BSum5.EditValue
        If B6.Visible Then sum += BSum6.EditValue
        If B7.Visible Then sum += BSum7.EditValue
        If B8.Visible Then sum += BSum8.EditValue
        If C1.Visible Then sum += CSum1.EditValue
        If C2.Visible Then sum += CSum2.EditValue
        If C3.Visible Then sum += CSum3.EditValue
        If C4.Visible Then sum += CSum4.EditValue
        If C5.Visible Then sum += CSum5.EditValue
        If C6.Visible Then sum += CSum6.EditValue
        If C7.Visible Then sum += CSum7.EditValue
        If C8.Visible Then sum += CSum8.EditValue
        Return sum
    End Function

    Private Sub value_KeyDown(ByVal sender As Object, ByVal e As Windows.Forms.KeyEventArgs) Handles BAmt1.KeyDown, BAmt2.KeyDown, BAmt3.KeyDown, BAmt4.KeyDown, BAmt5.KeyDown, BAmt6.KeyDown, BAmt7.KeyDown, BAmt8.KeyDown, CAmt1.KeyDown, CAmt2.KeyDown, CAmt3.KeyDown, CAmt4.KeyDown, CAmt5.KeyDown, CAmt6.KeyDown, CAmt7.KeyDown, CAmt8.KeyDown
        ' Space increments the focused count by one. That changes EditValue, which raises
        ' EditValueChanged and recalculates the sums.
        If e.KeyData = Keys.Space Then
            With (CType(sender, DevExpress.XtraEditors.BaseEdit))
                .EditValue += 1
            End With
        End If
    End Sub

    ''' <summary>
    ''' Also wired to difference_bar itself, so setting it below raises this handler again.
    ''' </summary>
    Private Sub Summe_bar_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles difference_bar.EditValueChanged, Summe_bar.EditValueChanged
        ' Expected drawer balance check, for example 520 counted − 200 k_startbestand − 350
        ' k_gegeben + 30 k_ausgegeben = 0, which is shown as balanced.
        difference_bar.EditValue = Summe_bar.EditValue - k_startbestand.EditValue - k_gegeben.EditValue + k_ausgegeben.EditValue
        ' Only a negative difference shows the red warning state. Zero and positive values both
        ' show green.
        If difference_bar.EditValue < 0 Then
            Me.SignalPanel.Appearance.BackColor = Color.LightPink
            Summe_bar.BackColor = Color.LightPink
            difference_bar.BackColor = Color.LightPink
            difference_bar.Properties.Appearance.ForeColor = Color.Red
            warning.Visible = True
        Else
            Me.SignalPanel.Appearance.BackColor = Color.LightGreen
            Summe_bar.BackColor = Color.LightGreen
            difference_bar.BackColor = Color.LightGreen
            difference_bar.Properties.Appearance.ForeColor = Color.Black
            warning.Visible = False
        End If
        ' Any recalculation hides the booking button again, so a button revealed by OK_Click goes
        ' away once the counts change.
        BookDeficit.Visible = False
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim cashCloseSuccessful As Boolean = True
        ' When _cashCount is set, the dialog only counts cash, so OK closes it without any booking
        ' or checks.
        If Not _cashCount Then
            ' A positive difference means more cash than expected. The close is blocked and the
            ' button to book the amount as other income is revealed.
            If difference_bar.EditValue > 0 Then
                Dim meldung As String = "Die Kasse MUSS stimmen!{0}{0}Es sind {1} zu viel in der Kasse. Sie müssen die Kasse erneut überprüfen. {0}"
                meldung += "Mögliche Ursachen: {0}- Kunde falsch abkassiert{0}- Kunde hat bar bezahlt aber wurde nicht boniert{0}- Ausgabe nicht gebucht{0}"
                meldung += "- BAR Zahlung irrtümlich als EC verbucht.{0}{0}"
                meldung += "Wenn Fehler nicht entdeckt wird, dann kann der Fehlbetrag als sonstiger Ertrag verbucht werden."
                MsgBox(String.Format(meldung, vbCrLf, Format(difference_bar.EditValue, "c2")), MsgBoxStyle.OkOnly, "WARNUNG")
                BookDeficit.Visible = True
            ElseIf difference_bar.EditValue < 0 Then
                Dim meldung As String = "Die Kasse MUSS stimmen!{0}{0}Es sind {1} zu wenig in der Kasse. Sie müssen die Kasse erneut überprüfen. {0}"
                meldung += "Mögliche Ursachen: {0}- Kunde falsch abkassiert{0}- BAR-Ausgabe mehrfach eingegeben{0}"
                meldung += "- EC Zahlung irrtümlich als BAR verbucht.{0}{0}"
                meldung += "Wenn Fehler nicht entdeckt wird, dann kann entweder " +
                "die Differenz privat ausgeglichen oder der Fehlbetrag " +
                "als sonstiger Aufwand verbucht werden!"
                ' The shortfall is negated so the message shows a positive currency amount.
                MsgBox(String.Format(meldung, vbCrLf, Format(-difference_bar.EditValue, "c2")), MsgBoxStyle.OkOnly, "WARNUNG")
                BookDeficit.Visible = True
            Else
                ' Both buttons are disabled while CloseAccount runs its nested dialog and booking,
                ' which blocks a second close. They are re-enabled only if it fails.
                OK.Enabled = False
                Cancel.Enabled = False
                If CloseAccount() Then
                    PrintDocument()
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                    ' The flag is cleared only after a completed close, so the card terminal
                    ' prompt below appears only in that case and never after a warning or a failed
                    ' close.
                    cashCloseSuccessful = False
                Else
                    OK.Enabled = True
                    Cancel.Enabled = True
                End If
            End If
            ' The terminal close is offered only when card payment is switched on, and only runs
            ' if a terminal instance can be created.
            If CCPaymentOnOff AndAlso Not cashCloseSuccessful Then
                If MsgBox("Möchten Sie für das EC Terminal einen Kassenschnitt durchführen?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    CCTerminal = ApplicationFrame.Create.CCTerminal
                    If CCTerminal IsNot Nothing Then CCTerminal.TerminalCashClose()
                End If
            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Function CloseAccount() As Boolean
        ' The user chooses how much of the counted cash goes to the bank. Cancelling that dialog
        ' skips all booking and returns False.
        Dim dlg As New DlgEasyDailyTransferToBank(Me)
        dlg.CashAccountSum = CType(Summe_bar.EditValue, Decimal)
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The balance and transit account modules join the expense session, so the withdrawal,
            ' the new balance and the transit entry commit or abort together.
            Call CExpenseData._session.Begin()
            Try
            Call CBalance.ConnectToSession(CExpenseData._session)
            Call CTransitAccountData.ConnectToSession(CExpenseData._session)
            Dim expense As CExpense = CExpense.CreateInstance
            Dim data As New CExpenseData()
            Dim posData As New CExpensePositionData()
            ' Loaded here because the optional transit booking further down needs its skrAccount.
            Dim cashAccount As New CCashAccountData(cashClose.cashAccountId)

            With data
                .bookingDate = day
                .expenseDate = day
                .description = "Kassenentnahme für Bank"
                .sum = dlg.TransferSum
                .VAT1 = 0
                .VAT2 = 0
                .cashAccountId = cashClose.cashAccountId
            End With
            With posData
                .clear()
                .description = "Kassenentnahme für Bank"
                .value = data.sum
                .contraAccount = CSkrBusinessLogic.theCashTransferToBank
            End With

            ' A zero transfer books no withdrawal expense. The close still proceeds, with the
            ' whole count kept as the balance.
            If data.sum > Decimal.Zero Then
                Dim positions As New List(Of CExpensePositionData)
                positions.Add(posData)
                data.insertWithPositions(positions)
            End If
            If data.hasError = False Then
                ' The balance carried forward is what remains after the transfer, for example 520
                ' counted − 400 to the bank = 120, and it is set as an absolute value.
                cashClose.sumClose = CType(Summe_bar.EditValue - data.sum, Decimal)
                CCashBalance.SetBalanceAbsolute(cashClose.sumClose, cashClose.cashAccountId)
                Dim transferText As String = String.Format("Kassenentnahme vom Tagesabschluss {0:d}", _today)
                ' The profile value is read as text and then compared with True through late
                ' binding. The transit income is booked only when that comparison holds.
                Dim bookWithdrawelToTransferAccount = CConfiguration.SysGetProfile("WithdrawelToTransferAccount", "")
                If bookWithdrawelToTransferAccount IsNot Nothing AndAlso CStr(bookWithdrawelToTransferAccount) <> "" Then
                    If bookWithdrawelToTransferAccount = True Then Call CTransitAccount.newIncome(transferText, cashAccount.skrAccount, data.sum, cashClose.cashAccountId)
                End If
                ' The close record stores the full counted amount and the transferred amount, and
                ' is marked ok before being closed inside the session.
                With cashClose
                    .balanceCounted = CType(Summe_bar.EditValue, Decimal)
                    .bank = data.sum
                    .ok = True
                    .close()
                End With
                Call CExpenseData._session.Finish()
                Call CBalance.DisconnectFromSession()
                Call CTransitAccountData.DisconnectFromSession()
            Else
                ' When the withdrawal insert reports an error, the session is aborted so no
                ' balance or close record is written, and False lets OK_Click re-enable the
                ' buttons.
                Call CExpenseData._session.AbortSelect()
                Call CBalance.DisconnectFromSession()
                Call CTransitAccountData.DisconnectFromSession()
                Dim msg As String
                msg = String.Format("Die Kasse konnte nicht abgeschlossen werden, da die Kassenentnahme nicht gespeichert werden konnte.{0}" +
                                    "Bitte schließen Sie die Kasse zuerst und öffnen Sie sie erneut. Wiederholen Sie danach den Tagesabschluss.", vbCrLf)
                MsgBox(msg)
                Return False
            End If
            Catch ex As Exception
                Call CExpenseData._session.AbortSelect()
                Call CBalance.DisconnectFromSession()
                Call CTransitAccountData.DisconnectFromSession()
                Throw
            End Try
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' The report is always built and previewed. Export and mail only happen when a
    ''' SendCashCloseAdr recipient is configured.
    ''' </summary>
    Private Sub DoReportingAndSendMail()
        Dim zpwd As String = ""
        Dim sendTo As String = CConfiguration.SysGetProfile("SendCashCloseAdr", "")
        Dim dailyReport = New RepDailyCashClose(day, cashClose.cashAccountId)
        dailyReport.CreateDocument()
        If sendTo <> "" Then
            ' The PDF goes to the user data directory, with the short date of _today in its file
            ' name.
            Dim exportPath As String = String.Format("{0}\Kassenabschluss_{1}.pdf", CApplicationManager.UserDataDirectory, _today.ToShortDateString)
            dailyReport.PrintingSystem.ExportToPdf(exportPath)

            Dim openOffice = CConfiguration.SysGetProfile("CashClosePwdOO", "")
            Dim oo As Boolean
            ' Password protection applies only when the CashClosePwdOO profile value equals 1. A
            ' missing or empty value turns it off.
            If openOffice IsNot Nothing AndAlso CStr(openOffice) <> "" Then
                oo = openOffice = 1
            Else
                oo = False
            End If
            If oo Then
                ' The stored password is decrypted before use. Without a stored password the plain
                ' PDF is sent instead.
                Dim pwd As String = CConfiguration.SysGetProfile("CashClosePwd", "")
                If pwd <> "" Then
                    Dim CCrypt As New CCryptWrapper("<crypt-passphrase>")
                    If pwd <> "" Then zpwd = CCrypt.DecryptData(pwd)

                    Dim zip As New Chilkat.Zip
                    Dim bResult As Boolean
                    Call zip.UnlockComponent("<chilkat-unlock-code>")
                    zip.EncryptPassword = zpwd
                    zip.Encryption = 0
                    zip.PasswordProtect = True

                    bResult = zip.NewZip(exportPath + ".zip")
                    ' Append a file to our archive.
                    bResult = zip.AppendOneFileOrDir(exportPath, False)

                    ' Write the ZIP to disk.
                    bResult = zip.WriteZip()
                    zip.CloseZip()
                    ' From here on the attachment is the protected archive, not the PDF.
                    exportPath &= ".zip"
                End If

            End If
            Dim msg As New CEmailMessage

            Dim information As CEmailSendConnectionData = New CEmailSendConnectionData
            Dim companyName = "Salon"
            Dim currentCompany As CCompanyData = CCompanyData.WhoAmI
            If currentCompany IsNot Nothing Then companyName = currentCompany.name
            ' Mail is sent only when the connection data has both a server and a user.
            If information.Server <> "" And information.User <> "" Then
                Dim emailSender As New CEmailSender(information)
                Call msg.AddFileAttachment(exportPath)
                msg.Subject = String.Format("Kassenabschluss vom {0} Filiale {1}", day.ToShortDateString(), companyName)
                msg.text = "Automatisch generierte Email: Kassenabschluss." + vbCrLf
                msg.FromName = CStr(CConfiguration.SysGetProfile("EmailSenderName", ""))
                msg.From = CStr(CConfiguration.SysGetProfile("EmailSenderEmailAdr", ""))
                msg.recipient = sendTo
                ' A failed send is ignored, so the report preview below still opens.
                Try
                    emailSender.SendMail(msg)
                Catch ex As Exception
                End Try

            End If

        End If
        dailyReport.ShowPreview()
    End Sub

    ''' <summary>
    ''' Loops until the user picks an output. Closing the choice dialog asks for confirmation, and
    ''' answering No shows the choice again.
    ''' </summary>
    Private Sub PrintDocument()
        Dim Val As String = "Möchten Sie den Tagesabschluss in Kurzform auf dem Bondrucker oder ausführlich über einen A4 Drucker ausgeben?"
        Dim shouldExit As Boolean = False
        While Not shouldExit
            Using DialogBox As New CMsgBox(Val, "Bondrucker", "A4 Drucker", "Beides", "Tagesabschluss drucken", 1)
                Dim result As CMsgBox.DialogResultType = DialogBox.ShowMsg()
                Select Case result
                    Case CMsgBox.DialogResultType.Button1
                        printCashCloseOnBon()
                        shouldExit = True
                    Case CMsgBox.DialogResultType.Button2
                        ' The A4 path is the report path, which also exports and mails the report
                        ' when that is configured.
                        DoReportingAndSendMail()
                        shouldExit = True
                    Case CMsgBox.DialogResultType.Button3
                        printCashCloseOnBon()
                        DoReportingAndSendMail()
                        shouldExit = True
                    Case Else
                        shouldExit = (MsgBox("Sie haben den Druck abgebrochen. Sie möchten KEINEN Druck. Ist das korrekt?", MsgBoxStyle.YesNo, "Tagesabschluss") = MsgBoxResult.Yes)

                End Select
            End Using
        End While

    End Sub

    Private Sub ShowDailyIncomes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowDailyIncomes.Click
        Dim dlg As New DlgDailyIncomes(day)
        dlg.ShowDialog()
    End Sub

    Private Sub BookDeficit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookDeficit.Click
        ' A negative difference is booked as an expense. Zero or positive goes to the income
        ' branch, but OK_Click only reveals this button for a nonzero difference.
        If CType(difference_bar.EditValue, Decimal) < 0 Then

            Dim exp As New CExpenseData()
            Dim ep As New CExpensePositionData()
            exp.cashAccountId = cashCloseData.cashAccountId
            exp.description = "Sonstiger Aufwand aus Kassenabschluss"
            exp.expenseDate = day
            exp.bookingDate = day
            ' The expense amount comes from the close record's deficiency, negated, not directly
            ' from difference_bar.
            exp.sum = -cashClose.deficiency
            exp.VAT1 = Decimal.Zero
            exp.VAT2 = Decimal.Zero

            ' The contra account falls back from the close-difference expense account to the
            ' personal-draw account, and finally to the fixed "1800" when neither is mapped.
            ep.contraAccount = GlobalCache.VatSkr.SkrTable(ESkrFunction.CashCloseDifferenceExpense)
            If ep.contraAccount = "" Then
                ep.contraAccount = GlobalCache.VatSkr.SkrTable(ESkrFunction.PersonalDraw)
                If ep.contraAccount = "" Then
                    ep.contraAccount = "1800"
                End If
            End If
            ep.description = "Sonstiger Aufwand"
            ep.value = -cashClose.deficiency
            ep.vat = Decimal.Zero

            If Not CExpense.Create.AddNewSingleExpense(exp, ep) Then
                MsgBox("Das Speichern des Fehlbetrages ist fehlgeschlagen. Bitte buchen Sie den Betrag manuell als Privatentnahme im Ausgabenmodul.", MsgBoxStyle.OkOnly, "Hinweis")
            Else
                ' After a successful booking the dialog is reloaded and the difference is
                ' recomputed, which resets the colours and hides this button.
                Call Me.InitDialog()
                Call Me.Summe_bar_EditValueChanged(sender, Nothing)
            End If
        Else
            ' The same fallback pattern applies to income: the close-difference income account,
            ' then the personal pay-in account, then "1890".
            Dim skr As String = GlobalCache.VatSkr.SkrTable(ESkrFunction.CashCloseDifferenceIncome)
            If skr = "" Then
                skr = GlobalCache.VatSkr.SkrTable(ESkrFunction.PersonalPayedIn)
                If skr = "" Then
                    skr = "1890"
                End If
            End If
            ' The contribution is booked against a fixed placeholder customer rather than a real
            ' one.
            Dim c As New CCustomerData
            c.nachname = "Bareinlage Kasse"
            c.id = "999995"
            ' The surplus is stored as the close record's deficiency, then booked as a cash
            ' contribution and added to the drawer balance before the dialog is reloaded.
            cashClose.deficiency = CType(difference_bar.EditValue, Decimal)
            CIncomeValue.CashContribution(difference_bar.EditValue, day, 0, "", c, _cashAccount, skr, "Sonstiger Ertrag aus Kassenabschluss")
            CCashBalance.AddToBalance(difference_bar.EditValue, 0)
            Me.InitDialog()
            Me.Summe_bar_EditValueChanged(sender, Nothing)
        End If
    End Sub

    Private Sub Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print.Click
        Me.printCashCount()
    End Sub

End Class

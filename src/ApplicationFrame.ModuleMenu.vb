Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraScheduler

Partial Public Class ApplicationFrame
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Ermittelt die Standard Kasse und prüft, ob für den ausgewählten Tag eine
    ''' Kasseneröffnung und ein Kassenstartbestand vorhanden sind.
    ''' </summary>
    Private Sub SetStandardCashAccount(Optional ByVal cashcloseneeded As Boolean = True)
        ' The standard cash account is looked up first, and whether it exists decides which branch
        ' runs below. After that block app is never Nothing, because both branches either assign
        ' an account or throw, and every later step uses app.id.
        Dim app As CCashAccountData = CCashAccount.GetStandardCashAccount()

        Dim act As CCashCloseData
        ' All date comparisons in this method use accountDay from GlobalCache.Today, including the
        ' checks on the latest cash close and the end of the catch-up loop.
        Dim accountDay As Date = GlobalCache.Today()
        Dim balance As CBalance
        Dim allright As Boolean


        ' With no standard account, SetFirstBalance(0) runs and the current account is read. If
        ' that is empty, the standard account is looked up again and stored as current. If neither
        ' lookup yields an account, the method throws, so nothing below runs without an account.
        If app Is Nothing Then
            CCashBalance.SetFirstBalance(0)
            app = CCashAccount.CurrentCashAccount
            If app Is Nothing Then
                app = CCashAccount.GetStandardCashAccount()
                CCashAccount.CurrentCashAccount = app
            End If
            If app Is Nothing Then Throw New Exception("Es konnte keine Kasse angelegt werden. Bitte wenden Sie sich an Ihren Administrator, damit Sie genügend Schreibrechte erhalten.")
        Else
            ' An existing account also needs a stored start balance. Without one the method throws
            ' before any cash-close handling.
            CCashAccount.CurrentCashAccount = app
            balance = CCashBalance.GetBalance(app.id)
            If balance Is Nothing Then Throw New Exception("Kein Kassenstartbestand eingegeben")
        End If


        ' Passing False skips all opening and closing of days, so callers that only need
        ' CCashAccount.CurrentCashAccount set get just the account selection above.
        If cashcloseneeded = True Then
            allright = False
            ' act is the latest cash close of the account and actday the one for accountDay.
            ' allright records whether today is already opened, so the opening block at the end is
            ' skipped.
            act = CCashAccount.Create.GetLatestCashClose(app.id)
            ' Kasse eröffnen vom aktuellen Tag
            Dim actday As CCashCloseData = CCashAccount.Create.GetCashClose(accountDay, app.id)
            If Not actday Is Nothing Then allright = True


            If Not act Is Nothing Then
                ' Überprüfen ob Datum im Datumsfeld zurück gestellt wurde.

                If Not actday Is Nothing AndAlso actday.billingDate < act.billingDate Then
                    Throw New Exception("Das Datum wurde unerlaubterweise zurückgestellt. Bitte korrigieren Sie das Datum, sonst sind keine Buchungen möglich. ")
                End If
                If act.billingDate > accountDay Then
                    Throw New Exception("Das Datum wurde unerlaubterweise zurückgestellt. Bitte korrigieren Sie das Datum, sonst sind keine Buchungen möglich. ")
                End If

                ' The day of the last record lies in the past and has neither expenses nor income.
                ' It is closed without user input: sumClose is set to sumOpen, so the day shows
                ' zero turnover, and ok marks it closed.
                If act.billingDate < accountDay And Not CExpenseData.Exists(act.billingDate, act.billingDate, act.cashAccountId) And CIncomeValue.Exists(act.billingDate, act.billingDate, act.cashAccountId) = False Then
                    ' es gibt keine Ausgaben und keine Umsätze, also die Kasse vom Vortag mit 0 Umsatz abschließen

                    MsgBox("Für den " & Format(act.billingDate, "dd.MM.yyyy") & " existiert kein Umsatz. Für diesen Tag wird die Kasse mit 0,- Umsatz abgeschlossen.", MsgBoxStyle.OkOnly, "Achtung")
                    act.sumClose = act.sumOpen
                    act.ok = True
                    act.close()

                Else
                    ' An unclosed earlier day blocks bookings. The user may close it now through
                    ' MdiKasse.CloseCashAccount with the stored balance. Declining or a failed
                    ' close both end in an exception, which the calling handler shows as a
                    ' message.
                    If act.ok = False And act.billingDate < accountDay Then
                        Dim res As MsgBoxResult = MsgBox("Die Kasse vom " & Format(act.billingDate, "dd.MM.yyyy") & " muss noch abgeschlossen werden, sonst ist keine neue Buchung möglich. Möchten Sie das jetzt nachholen?", MsgBoxStyle.YesNo, "Hinweis")
                        If res = MsgBoxResult.Yes Then
                            ' The balance is read again here because this is the branch that needs
                            ' it for the close, and its absence is treated as a damaged cash
                            ' database.
                            balance = CCashBalance.GetBalance(app.id)
                            If balance Is Nothing Then Throw New Exception("Fehler in der Kassendatenbank. Spielen Sie die Sicherung vom Vortag ein.")
                            If Not MdiKasse.CloseCashAccount(act, balance) Then Throw New Exception("Keine Buchung möglich. Schließen Sie zuerst die Kasse vom " & Format(act.billingDate, "dd.MM.yyyy"))
                        Else
                            Throw New Exception("Keine Buchung möglich. Schließen Sie zuerst die Kasse vom " & Format(act.billingDate, "dd.MM.yyyy"))
                        End If
                    ElseIf act.ok = True And act.billingDate = accountDay Then
                        ' The latest record is already closed and dated today, so no further
                        ' bookings are allowed for the rest of the day.
                        Throw New Exception("Die Kasse ist bereits abgeschlossen. Keine Buchung mehr möglich. Bewahren Sie die offenen Belege bis zum nächsten Arbeitstag auf und verbuchen Sie sie dann.")
                    ElseIf act.ok = True And act.billingDate < accountDay Then
                        ' automatisches Eröffnen der Kasse, falls in den Tagen dazwischen immer ein Umsatz gebucht wurde
                        Dim values As List(Of CIncomeValue)
                        Dim nextDay As Date
                        ' The walk starts the day after the last closed day and stops before
                        ' accountDay, so today is never closed here; today is opened by the block
                        ' after the loop.
                        nextDay = act.billingDate.AddDays(1)
                        Dim balanceTemp As CBalance = CCashBalance.GetBalance(app.id)
                        ' balance1 is a running balance seeded with the last sumClose and carried
                        ' across the walked days.
                        Dim balance1 As New CBalance
                        balance1.Balance = act.sumClose
                        balance1.CashAccountId = act.cashAccountId
                        While nextDay < accountDay
                            ' Only days with booked income get a cash close; days without income
                            ' are skipped and leave balance1 unchanged.
                            values = CIncomeValue.retrieveList(nextDay, nextDay, app.id)
                            If Not values Is Nothing AndAlso values.Count > 0 Then

                                ' act is replaced by the newly opened record, opened with the
                                ' previous act.sumClose, so the next income day opens from this
                                ' record's sumClose. Example: last close sumClose 200, cash income
                                ' 50 on the next day gives balance1 = 250 before that day is
                                ' closed.
                                act = CCashCloseData.openCashClose(nextDay, app.id, act.sumClose)
                                balance1.BalanceDate = nextDay
                                ' Only the cash-type income (ECashType.bar) of the day is added to
                                ' the running balance; other income types do not change it.
                                balance1.Balance += CIncomeValue.retrieveIncome(nextDay, nextDay, CIncomeValue.ECashType.bar, app.id)
                                If Not MdiKasse.CloseCashAccount(act, balance1) Then Throw New Exception("Keine Buchung möglich. Schließen Sie zuerst die Kasse vom " & Format(act.billingDate, "dd.MM.yyyy"))
                                ' Date and amount are stored after each closed day, so a later
                                ' failure in the loop leaves the balance of the last completed
                                ' day.
                                balance1.Update()
                                values.Clear()
                            End If
                            nextDay = nextDay.AddDays(1)
                        End While
                    End If
                End If
            End If

            ' Today is not opened yet. A stored balance of zero means no start amount is known, so
            ' the user is asked for one. Otherwise today is opened with the stored balance as
            ' sumOpen and the balance record is re-dated to today.
            If allright = False Then 'Kasseeröffnung mit Anfangsbestand 
                Dim balance1 As CBalance = CCashBalance.GetBalance(app.id)
                If balance1.Balance = 0 Then
                    AskForCashBalance(balance1, app)
                Else
                    CCashCloseData.openCashClose(accountDay, app.id, balance1.Balance)
                    balance1.BalanceDate = accountDay
                    balance1.Update()
                End If
            End If
        Else
            Dim balance1 As CBalance = CCashBalance.GetBalance(app.id)
        End If

    End Sub

    ''' <summary>
    ''' The start-balance dialog is prefilled with zero and the account id. Only OK with an amount
    ''' above zero is accepted, and anything else throws. The entered amount, account id and today's
    ''' date are written into b, which is then used to open the day and book the contribution.
    ''' </summary>
    Private Sub AskForCashBalance(ByVal b As CBalance, ByVal cashAcc As CCashAccountData)
        Using kasse As New dlgKassenstartbestand
            kasse.bestand.EditValue = 0.0
            kasse.kassenid.EditValue = cashAcc.id
            Dim result As DialogResult = kasse.ShowDialog()
            ' A zero or negative amount counts the same as Cancel, so the method cannot open a day
            ' without a start amount.
            If result = Windows.Forms.DialogResult.OK AndAlso kasse.bestand.EditValue > 0 Then
                b.Balance = kasse.bestand.EditValue
                b.CashAccountId = kasse.kassenid.EditValue
                b.BalanceDate = GlobalCache.Today()
            Else
                Throw New Exception("Es wurde kein Startbestand für die Kasse eingegeben.")
            End If
        End Using

        'erzeugt einen leeren CashCloseData- Datensatz sobald die Kasse eröffnet wird. OK ist automatisch auf false, später wird noch Sumclose belegt
        CCashCloseData.openCashClose(b.BalanceDate.Date, cashAcc.id, Decimal.Zero)

        ' The contribution needs an employee with cashier rights; the returned employee's id and
        ' nickname are stored with the booking.
        Dim founduser As CEmployeeData = CheckUserRightsAndGetUser("cashier")
        If Not founduser Is Nothing Then
            ' The contribution is booked against a customer object built here with a fixed name
            ' and id, not one loaded from the customer data.
            Dim firstCustomer As New CCustomerData

            'wenn man einen berechtigten founduser bekommt erzeugt man einen income - neuen wert der Bareinlage-> id ist spezifisch sprechend
            firstCustomer.nachname = "Bareinlage"
            firstCustomer.id = "999995"
            CIncomeValue.CashContribution(b.Balance, b.BalanceDate, founduser.id, founduser.nickname, firstCustomer, cashAcc, "", "")


            ' After the contribution is booked, the entered amount is stored as the absolute
            ' balance of the account.
            CCashBalance.SetBalanceAbsolute(b.Balance, cashAcc.id)
        Else
            Throw New Exception(String.Format("Keine Buchung der Kasseneinlage möglich. Bitte melden Sie sich bei der Salonleitung. Grund: {0}", "Keine Berechtigung oder fehlerhafte Anmeldung"))
        End If


    End Sub


    ''' <summary>
    ''' The journal only needs an account and start balance, not an opened day, so the cash-close
    ''' checks are skipped with False.
    ''' </summary>
    Private Sub RBarJournal_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarJournal.ItemClick
        Try
            SetStandardCashAccount(False)

            ' The same account lookup as at the start of SetStandardCashAccount runs again here,
            ' with the same exceptions on a missing account or balance.
            Dim account As CCashAccountData = CCashAccount.GetStandardCashAccount()

            If account Is Nothing Then
                CCashBalance.SetFirstBalance(0)
                account = CCashAccount.CurrentCashAccount
                If account Is Nothing Then
                    account = CCashAccount.GetStandardCashAccount()
                    CCashAccount.CurrentCashAccount = account
                End If
                If account Is Nothing Then Throw New Exception("Es konnte keine Kasse angelegt werden. Bitte wenden Sie sich an Ihren Administrator, damit Sie genügend Schreibrechte erhalten.")
            Else
                CCashAccount.CurrentCashAccount = account
                Dim balance As CBalance = CCashBalance.GetBalance(account.id)
                If balance Is Nothing Then Throw New Exception("Kein Kassenstartbestand eingegeben")
            End If

            ' The journal window is created once and kept in kassenbuch. registerMdi runs only
            ' when Open returned a window, and later clicks reuse the existing window.
            If kassenbuch Is Nothing Then
                kassenbuch = MdiKassenbuch.Open(Me)
                If Not kassenbuch Is Nothing Then

                    registerMdi()

                End If
            End If

            If Not kassenbuch Is Nothing Then
                kassenbuch.Show()
                kassenbuch.BringToFront()
            Else
                ' If no window could be opened, the frame is only repainted.
                Me.Refresh()
            End If


        Catch ex As Exception
            ' Any exception from the account checks or from opening the window ends here as a
            ' message box instead of propagating into the ribbon.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try

    End Sub

    ''' <summary>
    ''' oeffnet die Bank- Journal
    ''' </summary>
    Private Sub RBarBank_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarBank.ItemClick
        Try
            If bank Is Nothing Then

                ' The bank journal is gated by the "articles" module access. A positive value or
                ' -111 allows opening, and the check runs only while no bank window exists.
                Dim access As Integer = CUser.Create.CheckModulAccess("articles")

                If access > 0 Or access = -111 Then


                    ' When access is refused, bank stays Nothing and the click only refreshes the
                    ' frame.
                    bank = MdiBank.Open(Me)
                    If Not bank Is Nothing Then
                        registerMdi()
                    End If
                End If
            End If
            If Not bank Is Nothing Then
                bank.Show()
                bank.BringToFront()
            Else
                Me.Refresh()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
    End Sub

    Public Function OpenCash() As MdiKasse
        Dim result As MdiKasse = Nothing
        Try

            ' The income window requires the full day checks (cashcloseneeded defaults to True).
            ' If they throw, the window is not shown and Nothing is returned.
            SetStandardCashAccount()

            If kasse Is Nothing Then
                ' Here registerMdi runs before Open, regardless of whether Open returns a window.
                registerMdi()
                kasse = MdiKasse.Open(Me)
            End If

            If Not kasse Is Nothing Then
                kasse.Show()
                kasse.BringToFront()
                ' The caller gets the shown window, or Nothing on any failure, including failed
                ' cash-day checks.
                result = kasse
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try

        Return result

    End Function

    Private Sub RibBarIncome_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RibBarIncome.ItemClick
        ' The ribbon button reuses OpenCash and ignores the returned window.
        OpenCash()

    End Sub

    Private Sub RibBarExpense_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RibBarExpense.ItemClick
        Try
            ' Expenses need the same opened cash day as income, so the full checks run before the
            ' window is shown.
            SetStandardCashAccount()

            If ausgaben Is Nothing Then

                ausgaben = MdiAusgaben.Open(Me)
                If Not ausgaben Is Nothing Then
                    registerMdi()
                End If
            End If
            If Not ausgaben Is Nothing Then
                ausgaben.Show()
                ausgaben.BringToFront()
            Else
                Me.Refresh()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
    End Sub

    Friend Sub UpdateKundenverwaltung()
        'Update der Kundenverwaltung bei Aenderung einer Behandlung

        If Not kundenVerwN Is Nothing Then
            ' The treatment table is reloaded before ActualizeData so the refreshed view sees
            ' changed treatments. Nothing happens when the customer window is closed.
            kundenVerwN.BehandlungTableAdapter.FillSorted(kundenVerwN.Sms_pro_customerDataSet.behandlung)
            kundenVerwN.ActualizeData()
        End If
    End Sub

    Friend Sub MenuCustomer_LinkClicked(ByVal customerId As Integer)
        ' openNeu is captured before the click handler, because the handler may create the window.
        ' SetCurrentCustomer then learns whether the window was just created.
        Dim openNeu As Boolean = kundenVerwN Is Nothing
        RibBarCustomer_ItemClick(RibBarCustomer, Nothing)
        If Not kundenVerwN Is Nothing Then
            ' Filter handling runs before the customer is selected; nothing happens if the window
            ' could not be opened.
            kundenVerwN.SetFilterOff(False)
            kundenVerwN.SetCurrentCustomer(customerId, openNeu)
        End If
    End Sub

    Private Sub RibBarCustomer_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RibBarCustomer.ItemClick
        Try

            If kundenVerwN Is Nothing Then
                ' The customer window is created through Open and registered once. The Disposed
                ' handler added below is what later resets kundenVerwN.
                kundenVerwN = MdiKundenverwaltungNeu.Open(Me)
                If Not kundenVerwN Is Nothing Then
                    registerMdi()
                    ' nothing else clears the field: the next click opens a new window
                    AddHandler kundenVerwN.Disposed, Sub(s, a) disposeKundenverwaltungNeu()
                End If
            End If

            If Not kundenVerwN Is Nothing Then
                kundenVerwN.Show()
                kundenVerwN.BringToFront()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
            ' On an error the window is closed, which triggers the Disposed handler registered
            ' above.
            If Not kundenVerwN Is Nothing Then
                kundenVerwN.Close()
            End If
        End Try

    End Sub

    Private Sub RibBarEmployee_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RibBarEmployee.ItemClick
        Try


            If mitarbeiterVerw Is Nothing Then
                ' Staff management is gated by the "staff" module access. The window is created
                ' directly, made an MDI child of this frame and maximized before it is shown.
                Dim access As Integer = CUser.Create.CheckModulAccess("staff")

                If access > 0 Or access = -111 Then

                    registerMdi()
                    mitarbeiterVerw = New MdiMitarbeiter
                    mitarbeiterVerw.MdiParent = Me
                    mitarbeiterVerw.WindowState = FormWindowState.Maximized

                End If
            End If

            ' With access refused the field stays Nothing and nothing is shown, without any
            ' message.
            If Not mitarbeiterVerw Is Nothing Then
                mitarbeiterVerw.Show()
                mitarbeiterVerw.BringToFront()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
    End Sub


    Private Sub RBarBonusSystem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarBonusSystem.ItemClick
        Try

            If bonusSystem Is Nothing Then
                ' The bonus system follows the same pattern with the "bonus" module: one instance,
                ' created only while none exists and access is positive or -111.
                Dim access As Integer = CUser.Create.CheckModulAccess("bonus")

                If access > 0 Or access = -111 Then

                    registerMdi()
                    bonusSystem = New MdiBonusSystem
                    bonusSystem.MdiParent = Me
                    bonusSystem.WindowState = FormWindowState.Maximized

                End If
            End If

            If Not bonusSystem Is Nothing Then
                bonusSystem.Show()
                bonusSystem.BringToFront()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
    End Sub


    ''' <summary>
    ''' Hauptfenster oeffnen und positionieren
    ''' </summary>
    ''' <param name="serviceNo"></param>
    Friend Sub GotoService(ByVal serviceNo As String)

        ' The click handler is called with Nothing arguments to open or reuse the window. The
        ' service is only selected when the window exists, which it does not if access was
        ' refused.
        RBarService_ItemClick(Nothing, Nothing)
        If Not serviceVerw Is Nothing Then
            serviceVerw.SetCurrentService(serviceNo)
        End If

    End Sub

    Private Sub RBarService_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarService.ItemClick
        Try

            If serviceVerw Is Nothing Then
                ' Services are gated by the "service" module and the window is kept in
                ' serviceVerw, which GotoService relies on.
                Dim access As Integer = CUser.Create.CheckModulAccess("service")

                If access > 0 Or access = -111 Then

                    registerMdi()
                    serviceVerw = New MdiDienstleistungen
                    serviceVerw.MdiParent = Me
                    serviceVerw.WindowState = FormWindowState.Maximized

                End If
            End If

            If Not serviceVerw Is Nothing Then
                serviceVerw.Show()
                serviceVerw.BringToFront()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
    End Sub

    ''' <summary>
    ''' Hauptfenster oeffnen und positionieren
    ''' </summary>
    ''' <param name="artNo"></param>
    Friend Sub GotoArticle(ByVal artNo As String)
        ' As with services, the handler opens or reuses the window first and the article is
        ' positioned only if the window exists.
        RibBarArticle_ItemClick(Nothing, Nothing)
        If Not artikelVerw Is Nothing Then
            artikelVerw.SetCurrentArticle(artNo)
        End If
    End Sub

    Private Sub RibBarArticle_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarArticle.ItemClick
        Try

            If artikelVerw Is Nothing Then
                ' Articles use the "articles" module access, the same module the bank journal
                ' checks.
                Dim access As Integer = CUser.Create.CheckModulAccess("articles")

                If access > 0 Or access = -111 Then

                    registerMdi()
                    artikelVerw = New MdiArtikelverwaltung
                    artikelVerw.MdiParent = Me
                    artikelVerw.WindowState = FormWindowState.Maximized

                End If
            End If

            If Not artikelVerw Is Nothing Then
                artikelVerw.Show()
                artikelVerw.BringToFront()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
    End Sub

    Private Sub RibBarControl_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RibBarControl.ItemClick
        Try

            ' System settings are checked with GetAdminUser instead of a module access, and the
            ' check runs on every click, not only when no window exists yet.
            Dim access As Integer = CUser.Create.GetAdminUser()

            If access > 0 Or access = -111 Then

                If systemVerw Is Nothing Then
                    registerMdi()

                    systemVerw = New MdiSystemeinstellungen
                    systemVerw.MdiParent = Me
                    systemVerw.WindowState = FormWindowState.Maximized
                End If

            End If

            ' A settings window already created is shown even when the check above does not pass
            ' on a later click.
            If Not systemVerw Is Nothing Then

                systemVerw.Show()
                systemVerw.BringToFront()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
    End Sub

    Private Sub RibBarSerialEmail_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RibBarSerialEmail.ItemClick
        Try


            If emailTemplate Is Nothing Then
                'Kommt nachträglich in den Pflichtenheft rein, da es bisher den Betroffene nicht stört wenn alle darauf Zugriff haben. 
                Dim access As Integer = CUser.Create.CheckModulAccess("marketing")

                If access > 0 Or access = -111 Then

                    registerMdi()
                    emailTemplate = New MdiEmailTemplate
                    emailTemplate.MdiParent = Me
                    emailTemplate.WindowState = FormWindowState.Maximized

                End If
            End If

            If Not emailTemplate Is Nothing Then
                emailTemplate.Show()
                emailTemplate.BringToFront()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
    End Sub

    Private Sub RBarTextEdit_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarTextEdit.ItemClick
        Try
            If rtfTemplate Is Nothing Then
                Dim access As Integer = CUser.Create.CheckModulAccess("marketing")

                If access > 0 Or access = -111 Then

                    registerMdi()
                    ' The RTF template form is used as an MDI child window like the other modules,
                    ' not shown as a modal dialog.
                    rtfTemplate = New DlgRTFTemplate
                    rtfTemplate.MdiParent = Me
                    rtfTemplate.WindowState = FormWindowState.Maximized

                End If
            End If

            If Not rtfTemplate Is Nothing Then
                rtfTemplate.Show()
                rtfTemplate.BringToFront()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
    End Sub

    Private Sub RibBarSerialWord_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RibBarSerialWord.ItemClick

        Try
            If wordTemplate Is Nothing Then
                Dim access As Integer = CUser.Create.CheckModulAccess("marketing")

                If access > 0 Or access = -111 Then

                    registerMdi()
                    ' The Word template window is created once and reused, with the same access
                    ' rule as the other marketing windows.
                    wordTemplate = New MdiWordTemplate
                    wordTemplate.MdiParent = Me
                    wordTemplate.WindowState = FormWindowState.Maximized

                End If
            End If

            If Not wordTemplate Is Nothing Then
                wordTemplate.Show()
                wordTemplate.BringToFront()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try

    End Sub

    Private Sub RBarJournalMonthly_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarJournalMonthly.ItemClick
        Try

            ' SetLastDefaultRibbon runs on every click, before the access check and whether or not
            ' the window already exists.
            SetLastDefaultRibbon()

            If monthClose Is Nothing Then
                Dim access As Integer = CUser.Create.CheckModulAccess("close")

                If access > 0 Or access = -111 Then

                    registerMdi()
                    ' The access value from the "close" module check is passed into the month and
                    ' year-end close window.
                    monthClose = New MdiMonthYearEndClose(access)
                    monthClose.MdiParent = Me
                    monthClose.WindowState = FormWindowState.Maximized

                End If
            End If

            If Not monthClose Is Nothing Then
                monthClose.Show()
                monthClose.BringToFront()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
    End Sub

    Private Sub RBarPrintDailyCashClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarPrintDailyCashClose.ItemClick
        Try
            ' With False only the account is selected; this sets CCashAccount.CurrentCashAccount,
            ' which the lookup below uses.
            SetStandardCashAccount(False)
            Dim access As Integer = CUser.Create.CheckModulAccess("close")

            If access > 0 Or access = -111 Then

                Using frm As New DlgEingabeDatum("", "", Nothing)

                    If frm.ShowDialog() = DialogResult.OK Then
                        ' Start and end of the interval are the same chosen day. Three outcomes
                        ' follow: a closed record is printed, an unclosed one gets a notice, and
                        ' no record means no turnover for that day.
                        Dim canc As CCashCloseData = CCashCloseData.findStartCashCloseForInterval(frm.Value, frm.Value, CCashAccount.CurrentCashAccount.id)
                        If Not canc Is Nothing AndAlso canc.ok Then
                            printCashClose(canc, frm.Value)
                        Else
                            If Not canc Is Nothing Then
                                MsgBox($"Der ausgewählte Tag {frm.Value.ToShortDateString} ist noch nicht abgeschlossen.")
                            Else
                                MsgBox($"Für den ausgewählten Tag {frm.Value.ToShortDateString} existiert kein Umsatz.")
                            End If
                        End If
                    End If
                End Using

            End If
        Catch ex As Exception
            ' Any failure, including a missing account or start balance, is reported with its
            ' reason prefixed by a fixed message.
            MsgBox($"Der Tagesabschluss konnte nicht dargestellt werden. Grund: {ex.Message}")
        End Try
    End Sub

    Private Sub printCashClose(ByVal _cashClose As CCashCloseData, ByVal day As Date)
        Dim msg As String = "Möchten Sie den Tagesabschluss in Kurzform auf dem Bondrucker oder ausführlich über einen A4 Drucker ausgeben?"

        ' The custom message box offers receipt printer, A4 printer or both. Any other result,
        ' such as closing the box, prints nothing.
        Using msgBox As New CMsgBox(msg, "Bondrucker", "A4 Drucker", "Beides", "Tagesabschluss drucken", 1)
            Select Case msgBox.ShowMsg()
                Case CMsgBox.DialogResultType.Button1
                    printCashCloseOnBon(_cashClose, day)
                Case CMsgBox.DialogResultType.Button2
                    printCashCloseOnA4(_cashClose, day)
                Case CMsgBox.DialogResultType.Button3
                    ' For both, the receipt printout runs first and the A4 preview second.
                    printCashCloseOnBon(_cashClose, day)
                    printCashCloseOnA4(_cashClose, day)
            End Select
        End Using
    End Sub

    Private Sub printCashCloseOnBon(ByVal _cashClose As CCashCloseData, ByVal day As Date)
        ' The receipt printout is built from the cash-close record itself, and the day is passed
        ' separately.
        Dim cashClosePr As New CPrintCashClose(_cashClose)
        cashClosePr.printCashCloseOnBon(day)
    End Sub

    Private Sub printCashCloseOnA4(ByVal _cashClose As CCashCloseData, ByVal day As Date)
        ' The A4 report is built from the day and the account id of the record, not from the
        ' record's sums, and is shown as a preview.
        Dim cashclose As New RepDailyCashClose(day, _cashClose.cashAccountId)
        cashclose.CreateDocument()
        cashclose.ShowPreview()
    End Sub

    Private Sub RBarSaveDailyCashClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' closeViaMenu stores whether CloseApplication agreed to close, and Close is only called
        ' when it did.
        closeViaMenu = CloseApplication()
        If closeViaMenu Then
            Close()
        End If
    End Sub

    Private Sub RBarAdminMode_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarAdminMode.ItemClick
        ' The button state is written to AdminMode and then read back, so the button always shows
        ' the value AdminMode holds after the assignment.
        CUser.Create().AdminMode = RBarAdminMode.Down
        RBarAdminMode.Down = CUser.Create().AdminMode 'There could be a check whether the current user is allowed to change it. If not he could not change the value

        If RBarAdminMode.Down Then
        End If
    End Sub

    Private Sub cmdAbout_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAbout.ItemClick
        ' The about window is shown modally and disposed right after it returns.
        Dim frmAbout As New ApplicationInfo
        frmAbout.ShowDialog()
        frmAbout.Dispose()
    End Sub

    ''' <summary>
    ''' Automatisches Backup, ausgelöst durch den Timer
    ''' </summary>
    Private Sub autoBackupTimer_Tick(sender As Object, e As EventArgs) Handles autoBackupTimer.Tick

        ' Each tick of the backup timer runs the automatic database backup.
        Dim outfile As String = CBackup.BackupDBasesAuto()

    End Sub

    Friend Sub setBackupTimer(ByVal intervalInHours As Double)
        ' Zero is treated as one hour. Hours are converted to milliseconds and rounded by CInt.
        ' Example: 2.5 hours gives 2.5 × 3,600,000 = 9,000,000 ms.
        If intervalInHours = 0 Then intervalInHours = 1
        autoBackupTimer.Interval = CInt(intervalInHours * (60 * 60 * 1000))
        autoBackupTimer.Start()
    End Sub

    Friend Sub stopBackupTimer()
        ' Stopping keeps the interval, so a later setBackupTimer call sets it again before
        ' restarting.
        autoBackupTimer.Stop()
    End Sub

    Private Sub sendAllStatisticsAutomatically()

        ' Missing profile values default to interval 2, which sends nothing, and lastSent to the
        ' default DateTime, which counts as never sent.
        Dim sendInterval As Integer = CConfiguration.SysGetProfile(Of Integer)("AutoStatisticsSentInterval", 2, "")
        Dim lastSent As DateTime = CConfiguration.SysGetProfile(Of DateTime)("AutoStatisticsSentOn", Nothing, "")

        ' The account is selected without day checks so that CurrentCashAccount is set before it
        ' is handed to the exporter.
        SetStandardCashAccount(False)

        Dim export As New CStatisticsExporter(CCashAccount.CurrentCashAccount, Me)

        ' Interval 0 sends weekly, 1 monthly, and any value from 2 upwards disables automatic
        ' sending.
        If sendInterval < 2 Then
            Dim sendError As Boolean = False

            Dim nowDay As Date = GlobalCache.Now()

            ' If nothing was sent before, statistics are sent at once. Otherwise interval 0 sends
            ' after more than 7 days, and interval 1 after the number of days in lastSent's month.
            ' Example: lastSent in a 30-day month sends once more than 30 days have passed.
            If Not lastSent.Equals(Nothing) Then
                If (sendInterval = 0 And (lastSent.AddDays(7) < nowDay)) Or (sendInterval = 1 And (lastSent.AddDays(System.DateTime.DaysInMonth(lastSent.Year, lastSent.Month)) < nowDay)) Then
                    sendError = export.SendAllStatisticsWithEmail()
                End If
            Else
                sendError = export.SendAllStatisticsWithEmail()
            End If

            If sendError = False Then
            End If

        End If
    End Sub

End Class

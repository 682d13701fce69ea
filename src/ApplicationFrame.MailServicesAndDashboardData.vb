#Region "Imports"

Imports calrodex.DravaNia.SalonPilot

Imports SalonpilotPluginInterface

Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraBars
Imports DevExpress.Skins

Imports System.Windows.Forms
Imports System.ComponentModel
#End Region

Partial Public Class ApplicationFrame
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Private Constants"

#End Region

#Region "Private Variables"


#End Region

#Region "GlobalVariables"


#End Region

    ''' <summary>
    ''' Restores the default ribbon page once the last merged page has been taken away, which
    ''' happens when a child form's ribbon is unmerged. While any merged page remains, nothing
    ''' changes.
    ''' </summary>
    Private Sub RibbonApplicationControl_UnMerge(sender As Object, e As DevExpress.XtraBars.Ribbon.RibbonMergeEventArgs) Handles RibbonApplicationControl.UnMerge

        If Me.RibbonApplicationControl.MergedPages.Count = 0 Then
            SetLastDefaultRibbon()
        End If
    End Sub

    ''' <summary>
    ''' Remembers the selected page only when it is the Salon or the Office page, so lastRibbon, as
    ''' set here, always names one of those two pages and clicks on other pages never overwrite it.
    ''' </summary>
    Private Sub RibbonApplicationControl_Click(sender As Object, e As EventArgs) Handles RibbonApplicationControl.Click

        If RibbonApplicationControl.SelectedPage.Name = RibbonPageSalon.Name OrElse RibbonApplicationControl.SelectedPage.Name = RibbonPageOffice.Name Then
            lastRibbon = RibbonApplicationControl.SelectedPage.Name
        End If
    End Sub

    ''' <summary>
    ''' When the close was started through the menu (closeViaMenu), it goes ahead without checks.
    ''' Otherwise the close is cancelled whenever CloseApplication reports that a module refused.
    ''' </summary>
    Private Sub ApplicationFrame_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If Not closeViaMenu Then
            e.Cancel = Not CloseApplication()
        End If
    End Sub

    ''' <summary>
    ''' Asks each open module in a fixed order to validate and close, skipping any that is Nothing.
    ''' Once one refuses, canClose turns False and every later module is left untouched, because
    ''' each following check starts with canClose AndAlso. Returns True only if all open modules
    ''' agreed.
    ''' </summary>
    Private Function CloseApplication() As Boolean
        Dim canClose As Boolean = True

        If artikelVerw IsNot Nothing Then
            If Not artikelVerw.ValidateAndClose() Then
                canClose = False
            End If
        End If

        If canClose AndAlso serviceVerw IsNot Nothing Then
            If Not serviceVerw.ValidateAndClose() Then
                canClose = False
            End If
        End If

        If canClose AndAlso kasse IsNot Nothing Then
            If Not kasse.ValidateAndClose() Then
                canClose = False
            End If
        End If

        If canClose AndAlso ausgaben IsNot Nothing Then
            If Not ausgaben.ValidateAndClose() Then
                canClose = False
            End If
        End If

        If canClose AndAlso kundenVerwN IsNot Nothing Then
            If Not kundenVerwN.ValidateAndClose() Then
                canClose = False
            End If
        End If

        If canClose AndAlso mitarbeiterVerw IsNot Nothing Then
            If Not mitarbeiterVerw.ValidateAndClose() Then
                canClose = False
            End If
        End If

        If canClose AndAlso rtfTemplate IsNot Nothing Then
            If Not rtfTemplate.ValidateAndClose() Then
                canClose = False
            End If
        End If
        If canClose AndAlso wordTemplate IsNot Nothing Then
            If Not wordTemplate.ValidateAndClose() Then
                canClose = False
            End If
        End If

        If canClose AndAlso emailTemplate IsNot Nothing Then
            If Not emailTemplate.ValidateAndClose() Then
                canClose = False
            End If
        End If

        ' Shutdown work runs only after every module agreed and quitApplication is not set. The
        ' automatic backup timer is stopped before the explicit backup, so no timed backup starts
        ' alongside it. Then the databases are backed up and the cash account export runs for the
        ' month and year of GlobalCache.Now.
        If canClose AndAlso Not quitApplication Then
            autoBackupTimer.Stop()
            CBackup.BackupDBases("")
            Dim now = GlobalCache.Now
            GoBDExporter.ExecuteCashAccountExport(now.Month, now.Year)
        End If

        Return canClose
    End Function

    Private Sub BarButtonItem5_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        ' The dialog gets the licence type text before it is shown modally, and Using disposes it
        ' once it closes.
        Using owner As New ApplicationInfo
            owner.LicenseLabel.Text = DravaNia.SalonPilot.MyApplication.LicenseTypeText()
            owner.ShowDialog()
        End Using
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        ' A result of 0 means no update was found. Only a Yes answer starts the update manager and
        ' exits, while No or Cancel leave the application running. With any other result the
        ' application exits only if quitApplication has been set.
        If checkForUpdates() = 0 Then
            If MsgBox("Es sind keine neuen Updates für salonpilot verfügbar. Möchten Sie den Update-Manager starten, um Updates vom Datenträger zu installieren?", MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
                startUpdate()
                Application.Exit()
            End If
        Else
            If quitApplication Then
                Application.Exit()
            End If
        End If
    End Sub

    Private Sub RBarCoupon_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCoupon.ItemClick

        ' The coupon statistic is opened through delegates to its factory, its user check and its
        ' user group, so OpenStaticticModule decides whether and how to create it. The button
        ' caption is passed along as well.
        OpenStaticticModule(AddressOf ModStatCoupon.Create, AddressOf ModStatCoupon.NeedsUser, AddressOf ModStatCoupon.UserGroup, e.Item.Caption)
    End Sub

    Private Sub RBarFeedback_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarFeedback.ItemClick
        Using sendFeedbackDlg As New DlgSendFeedback
            sendFeedbackDlg.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Paints the frame's empty client area. It fills it with the current skin's form colour, then
    ''' draws up to two logos, each centred horizontally at a fixed height: 300 for the first logo
    ''' and 500 for the salon logo.
    ''' </summary>
    Private Sub ApplicationFrame_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        ' The brush is created before Try so that Finally disposes it even when drawing throws.
        ' Exceptions raised while drawing are caught and ignored.
        Dim bkcolor As New CColor(GetBackgroundColor)
        Dim brush As Brush = New System.Drawing.SolidBrush(bkcolor.ToColor)

        Try
            e.Graphics.FillRectangle(brush, ClientRectangle)
            If SEBackgroundLogo IsNot Nothing Then
                ' Centres the logo and clamps at 0 when the logo is wider than the form. For
                ' example, width 1000 and logo 400 give 300, while width 300 and logo 400 give 0
                ' instead of -50.
                Dim startx = Math.Max(0, (Me.Width - SEBackgroundLogo.Width) / 2)
                ' Scale is the image resolution divided by the screen resolution; a 144 dpi logo
                ' on a 96 dpi screen gives 1.5. PageScale also scales the x and y coordinates
                ' passed to DrawImage.
                e.Graphics.PageScale = SEBackgroundLogo.HorizontalResolution / e.Graphics.DpiX
                e.Graphics.DrawImage(SEBackgroundLogo, CInt(startx), 300)
            End If

            If SalonBackgroundLogo IsNot Nothing Then
                Dim startx = Math.Max(0, (Me.Width - SalonBackgroundLogo.Width) / 2)
                ' The salon logo sets its own scale only when the factor is positive. Otherwise
                ' the PageScale left by the first logo, or the default, still applies.
                If SalonBackgroundLogoscalingFactor > 0 Then
                    e.Graphics.PageScale = SalonBackgroundLogo.HorizontalResolution / e.Graphics.DpiX * SalonBackgroundLogoscalingFactor
                End If

                e.Graphics.DrawImage(SalonBackgroundLogo, CInt(startx), 500)
            End If
        Catch

        Finally
            brush.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the back colour of the form element from the skin of DefaultLookAndFeel1, so the
    ''' painted background follows whichever skin is active.
    ''' </summary>
    Public Function GetBackgroundColor() As Color

        Dim skin As Skin = DevExpress.Skins.CommonSkins.GetSkin(DefaultLookAndFeel1.LookAndFeel)
        Dim element As SkinElement = skin(DevExpress.Skins.CommonSkins.SkinForm)
        Return element.Color.GetBackColor()
    End Function

    ''' <summary>
    ''' Builds two CCryptWrapper instances: one from the current year as text and one from author
    ''' joined with dateofbirth. Six values decrypted with the second are re-encrypted with the
    ''' first and kept in the underscore fields, which StoreConnectionCredentials copies into the
    ''' settings.
    ''' </summary>
    Private Sub InitializeCredentials()
        Dim year As CCryptWrapper
        Dim crv As CCryptWrapper

        year = New CCryptWrapper(Now.Year.ToString)

        crv = New CCryptWrapper(author + dateofbirth)

        Dim credpk = crv.DecryptData("")
        Dim Group = crv.DecryptData("")
        Dim credcdk = crv.DecryptData("")
        Dim altk = crv.DecryptData("")
        Dim custk = crv.DecryptData("")
        Dim termk = crv.DecryptData("")

        _credp_ = year.EncryptData(credpk)
        _sysGRp_ = year.EncryptData(Group)
        _credCD_ = year.EncryptData(credcdk)
        _custCD_ = year.EncryptData(custk)
        _termCD_ = year.EncryptData(termk)
        _alt_ = year.EncryptData(altk)

    End Sub

    '' this method contains the final settings for the settings object
    '' it has to be called right before publishing the product.
    Private Sub StoreConnectionCredentials()

        ' _credp_ supplies four of the five connection strings written here; only
        ' CodeSystemGRConnectionString takes _sysGRp_. These lines depend on InitializeCredentials
        ' having filled the fields first.
        My.Settings.CodeCreditConnectionString = _credp_

        My.Settings.CodeSystemGRConnectionString = _sysGRp_

        My.Settings.CodeProtocolConnectionString = _credp_

        My.Settings.CodeCustomerConnectionString = _credp_

        My.Settings.CodeSchedulerConnectionString = _credp_

    End Sub

    ''' <summary>
    ''' Returns _form, which the send and command timer handlers in this file set to this frame on
    ''' each tick.
    ''' </summary>
    Public ReadOnly Property FormToUpdate As ApplicationFrame
        Get
            Return _form
        End Get
    End Property

    ''' <summary>
    ''' Called at the end of EmailSyncService_DoWork on the worker thread. Invoke runs
    ''' StartEmailSendServiceTimer synchronously on the thread that owns _form, so the timer is
    ''' started on the UI thread rather than the worker. The SyncLock serialises concurrent calls,
    ''' and if no tick has set _form yet, nothing is started.
    ''' </summary>
    Public Sub StartSendTimer()
        SyncLock Me
            If _form Is Nothing = False Then
                _form.Invoke(New MethodInvoker(AddressOf StartEmailSendServiceTimer))
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' Same pattern for the command receive timer. It is called from the Finally block of
    ''' CommandServiceBW_DoWork.
    ''' </summary>
    Public Sub StartReceiveTimer()

        SyncLock Me
            If _form Is Nothing = False Then
                _form.Invoke(New MethodInvoker(AddressOf StartCommandServiceTimer))
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' Starts the timer of _form rather than of Me. In this file _form is only ever set to Me, so
    ''' both refer to the same frame.
    ''' </summary>
    Private Sub StartEmailSendServiceTimer()
        If _form Is Nothing = False Then
            _form.EmailSendServiceTimer.Start()
        End If
    End Sub

    Private Sub StartCommandServiceTimer()
        If _form Is Nothing = False Then
            _form.CommandServiceTimer.Start()
        End If
    End Sub

    ''' <summary>
    ''' Sets the outbox send interval in minutes. The timer is disabled first, so zero, a negative
    ''' value or a failing CSerialEmail Open leaves it off. Open(False) serves only as a check here,
    ''' since the connection is closed again at once. The interval is minutes times 60000 ms, so 2.5
    ''' gives 150000 and 0.5 gives 30000.
    ''' </summary>
    Public Sub SetSyncTickTimer(timeInMinutes As Decimal)
        EmailSendServiceTimer.Enabled = False
        If timeInMinutes > 0 Then
            If CSerialEmail.Create.Open(False) Then
                CSerialEmail.Create.Close()
                EmailSendServiceTimer.Interval = timeInMinutes * 60000
                EmailSendServiceTimer.Enabled = True
                EmailSendServiceTimer.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stops the timer before sending so no further tick starts a run while this one is working.
    ''' The send worker restarts the timer when it ends, so the interval counts from the end of one
    ''' run to the start of the next. Storing Me in _form lets StartSendTimer reach this frame.
    ''' </summary>
    Private Sub EmailSendServiceTimer_Tick(sender As Object, e As EventArgs) Handles EmailSendServiceTimer.Tick

        _form = Me
        EmailSendServiceTimer.Stop()

        SendAllEmailsFromOutbox()

    End Sub

    ''' <summary>
    ''' Can also be called outside the timer. It waits for a running send to finish, pumping window
    ''' messages so the UI keeps responding, and replaces the previous CThreadSimpleSendOutbox once
    ''' it is flagged canBeDisposed. It then starts the worker with the current object tied to this
    ''' frame.
    ''' </summary>
    Friend Sub SendAllEmailsFromOutbox()

        Dim errorString As String = ""
        Dim errorList As New List(Of String)

        While EmailSyncService.IsBusy
            Application.DoEvents()
        End While
        If ASyncObject IsNot Nothing Then
            If ASyncObject.canBeDisposed Then
                ASyncObject.Dispose()
                ASyncObject = Nothing
            End If
        End If
        If ASyncObject Is Nothing Then
            ASyncObject = New CThreadSimpleSendOutbox()
        End If
        If Not EmailSyncService.IsBusy Then
            ASyncObject.aFrame = Me
            EmailSyncService.RunWorkerAsync(ASyncObject)
        End If

    End Sub


    ''' <summary>
    ''' Runs on the worker thread and reads its connection data from a fresh
    ''' CEmailSendConnectionData. Sending is tried only when both server and user are non-empty, and
    ''' any errors the sender collected are listed in a DlgErrlist dialog. Because exceptions from
    ''' sending are caught, StartSendTimer is reached after a successful, failed or skipped send
    ''' alike.
    ''' </summary>
    Private Sub EmailSyncService_DoWork(sender As Object, e As DoWorkEventArgs) Handles EmailSyncService.DoWork

        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)

        Dim sendThread As CThreadSimpleSendOutbox = CType(e.Argument, CThreadSimpleSendOutbox)
        Dim outMess As New CEmailMessage
        Dim conData As New CEmailSendConnectionData

        If conData.Server <> "" And conData.User <> "" Then

            Dim eMailSender As New CEmailSender(conData)

            If worker.CancellationPending = False Then
                Try

                    eMailSender.SendMailFromOutbox("")
                    If eMailSender.hasErrors Then
                        Dim errList As DlgErrlist = New DlgErrlist

                        For Each errString As String In eMailSender.errMessList
                            errList.ErrorList.Items.Add(errString)
                        Next
                        errList.ShowDialog()
                        errList.Dispose()
                    End If

                Catch ex As Exception
                    ' A failed send only marks the work as cancelled; no message is shown, and the
                    ' timer is still restarted below.
                    e.Cancel = True
                End Try
            End If

        End If
        sendThread.aFrame.StartSendTimer()

    End Sub


    ''' <summary>
    ''' Like SetSyncTickTimer, but for receiving synchronisation mails. The timer runs only when the
    ''' interval is positive, both the SubsidiarySync Type and SubsidiarySync ReceiveOnOff profile
    ''' values are non-zero, and the CSerialEmail connection opens. Stop comes first, so any other
    ''' outcome leaves the timer stopped.
    ''' </summary>
    Public Sub SetCommandSyncTickTimer(timeInMinutes As Decimal)

        CommandServiceTimer.Stop()

        If timeInMinutes > 0 Then
            If CConfiguration.SysGetProfile("SubsidiarySync Type", "") <> 0 Then
                If CConfiguration.SysGetProfile("SubsidiarySync ReceiveOnOff", "") <> 0 Then
                    'Register the timer and the synchronisation, so that every timeInMinutes the receiver and analyzer run
                    If CSerialEmail.Create.Open(False) Then
                        CSerialEmail.Create.Close()
                        CommandServiceTimer.Interval = timeInMinutes * 60000
                        CommandServiceTimer.Start()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The receive switch is checked again on every tick. When it has been turned off, the timer
    ''' keeps running and checks again next time. When it is on, the timer is stopped here and
    ''' restarted by the receive worker.
    ''' </summary>
    Private Sub CommandServiceTimer_Tick(sender As Object, e As EventArgs) Handles CommandServiceTimer.Tick

        If CConfiguration.SysGetProfile("SubsidiarySync ReceiveOnOff", "") <> 0 Then
            _form = Me
            CommandServiceTimer.Stop()
            ReceiveCommandsAsEmail()
        End If
    End Sub

    ''' <summary>
    ''' Reads the receive mailbox settings fresh on each call; a mailbox needs both server and user
    ''' name, and the password is passed as stored. If the worker is still busy, the call does
    ''' nothing and the running worker restarts the timer when it ends. A missing mailbox only shows
    ''' a message box; after a timer tick the timer then stays stopped.
    ''' </summary>
    Friend Sub ReceiveCommandsAsEmail()

        Dim server As String = CConfiguration.SysGetProfile("EmailReceiveServerName", "")
        Dim userName As String = CConfiguration.SysGetProfile("EmailReceiveScheduleSyncUser", "")
        Dim password As String = CConfiguration.SysGetProfile("EmailReceiveScheduleSyncPwd", "")

        If (server <> "" And userName <> "") Then
            If Not CommandServiceBW.IsBusy Then
                ' The reader object is reused across runs and replaced only once the last run has
                ' flagged it canBeDisposed.
                If AsyncEmailReaderObject IsNot Nothing Then
                    If AsyncEmailReaderObject.canBeDisposed Then
                        AsyncEmailReaderObject.Dispose()
                        AsyncEmailReaderObject = Nothing
                    End If
                End If
                If AsyncEmailReaderObject Is Nothing Then
                    AsyncEmailReaderObject = New CThreadSimpleEmailReceiver()
                End If
                AsyncEmailReaderObject.EMailServer = server
                AsyncEmailReaderObject.User = userName
                AsyncEmailReaderObject.Password = password
                AsyncEmailReaderObject.SubjectKeyword = "Sync Schedule"
                AsyncEmailReaderObject.CreateEmailReceiver()
                ' The frame and scheduler come from the shared this fields rather than Me. The
                ' scheduler is Nothing when no planner exists, and the worker then skips the
                ' appointment reload.
                AsyncEmailReaderObject.aFrame = ApplicationFrame.this
                AsyncEmailReaderObject.aScheduler = MdiTerminplaner.this
                If MdiTerminplaner.this IsNot Nothing Then
                    MdiTerminplaner.this._form = MdiTerminplaner.this
                End If
                If AsyncEmailReaderObject IsNot Nothing Then
                    CommandServiceBW.RunWorkerAsync(AsyncEmailReaderObject)
                End If
            End If
        Else
            MsgBox("Es ist kein Synchronisationspostfach angelegt. Daher kann keine Kalender/Terminsynchronisation durchgeführt werden. Bitte holen Sie das in den Einstellungen nach.")
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread, with status bar changes marshalled through Invoke. Each received
    ''' mail is decrypted and, by its subject, turned into a CSyncAppointment or CSyncEmployee whose
    ''' Synchronize is called. Mails of neither kind are still marked for deletion. An exception in
    ''' one mail is swallowed so the rest are processed, and that mail stays unmarked. Finally hides
    ''' the indicator, restarts the receive timer and asks the open scheduler to reload
    ''' appointments.
    ''' </summary>
    Private Sub CommandServiceBW_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles CommandServiceBW.DoWork

        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)

        Dim syncThread As CThreadSimpleEmailReceiver = CType(e.Argument, CThreadSimpleEmailReceiver)
        Dim lastSynctime As Integer = 0
        Dim rand As New Random()
        Dim timer As Long = 1
        Dim ownermdi As MdiTerminplaner = syncThread.aScheduler
        Dim syncObject As CSync = Nothing

        If worker.CancellationPending = False Then
            Try
                syncThread.aFrame.Invoke(New MethodInvoker(Sub()
                                                               syncThread.aFrame.RBarSynchronizing.Visibility = BarItemVisibility.Always
                                                               syncThread.aFrame.ApplicationStatusBar.Refresh()
                                                           End Sub))
                If syncThread IsNot Nothing Then
                    ' Mails in emailList are processed only when ReceiveMail reports success, but
                    ' canBeDisposed is set either way.
                    If syncThread.eMailReceiver.ReceiveMail(True) Then
                        With syncThread.emailList
                            For i As Integer = 0 To .Count - 1
                                Try
                                    .Item(i).Decrypt("SYNC_ENCRYPTION_KEY")
                                    If .Item(i).Subject.Contains(CSyncAppointment.SyncSubject) Then
                                        syncObject = New CSyncAppointment(.Item(i).text, "", Nothing)
                                    ElseIf .Item(i).Subject.Contains(CSyncEmployee.SyncSubject) Then
                                        syncObject = New CSyncEmployee(.Item(i).text, "", Nothing)
                                    End If
                                    If syncObject IsNot Nothing Then
                                        syncObject.Synchronize()
                                        syncObject.Dispose()
                                        syncObject = Nothing
                                    End If
                                    .Item(i).toDelete = True

                                Catch ex As Exception

                                End Try
                            Next
                        End With

                    End If
                    syncThread.canBeDisposed = True
                End If
            Catch ex As Exception
                e.Cancel = True
            Finally
                syncThread.aFrame.Invoke(New MethodInvoker(Sub()
                                                               syncThread.aFrame.RBarSynchronizing.Visibility = BarItemVisibility.Never
                                                               syncThread.aFrame.ApplicationStatusBar.Refresh()
                                                           End Sub))
                ' The reader is disposed here only when it was flagged above, which an exception
                ' before that point prevents.
                If syncThread.canBeDisposed Then
                    syncThread.Dispose()
                End If
                'Starts a timer for the commandservice
                syncThread.aFrame.StartReceiveTimer()
                If ownermdi IsNot Nothing Then
                    ownermdi.StartReloadAppointments()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes the reported percentage to the progress editor of the instance returned by Create and
    ''' repaints it at once.
    ''' </summary>
    Private Sub CommandServiceBW_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs)
        Create.StatusbarProgress.EditValue = e.ProgressPercentage
        Create.StatusbarProgress.Refresh()
    End Sub

    ''' <summary>
    ''' This build always reports the headquarter variant, while IsFilialVersion and
    ''' IsTerminalVersion always report False.
    ''' </summary>
    Friend Function IsHeadquarterVersion() As Boolean

        Return True
    End Function

    Friend Function IsFilialVersion() As Boolean

        Return False
    End Function

    Friend Function IsTerminalVersion() As Boolean

        Return False
    End Function

#Region "Dashboard data preparation"

    ''' <summary>
    ''' Prepares the dashboard. Access starts False and every date editor (years, month, day and
    ''' week) is set from GlobalCache.Now. The three data tables are created, and the auto-hide
    ''' container holding DashBoard is kept in ahc.
    ''' </summary>
    Private Sub InitDashBoard()
        Dim now = GlobalCache.Now

        dashboardAccess = False
        DBDateYear.EditValue = now.Year
        DBCalWeekYear.EditValue = now.Year
        DBCalMonthYear.EditValue = now.Year
        DBDateMonth.EditValue = now.Month
        DBDateDay.EditValue = now.Date
        isBusy = False   'used to suppress needless data refresh  caused by primary edit changes
        DBDateWeek.EditValue = now.Date
        InitServiceAnualData()
        InitTakehomeAnualData()
        InitEmplDataTable()
        ahc = DashBoard.ParentAutoHideContainer
    End Sub


    ''' <summary>
    ''' Creates the table behind the employee chart, with one row per employee and mode (Service or
    ''' Take Home) holding that mode's sum and the employee's ticket total.
    ''' </summary>
    Private Sub InitEmplDataTable()
        emplDataTable = New DataTable("EmplDataTable")
        emplDataTable.BeginInit()
        AddColumn(emplDataTable, "Employee", GetType(String), False)
        AddColumn(emplDataTable, "Mode", GetType(String), False)
        AddColumn(emplDataTable, "Sum", GetType(Decimal), False)
        AddColumn(emplDataTable, "Total", GetType(Decimal), False)
        takeHomeAnualData.EndInit()

    End Sub

    ''' <summary>
    ''' Recomputes the employee dashboard for the period from getDate unless isBusy is set. The play
    ''' button shows red while figures are gathered and green once grid and chart are filled; an
    ''' exception after the red image is set is swallowed and leaves it red. Nothing changes when no
    ''' employee list comes back.
    ''' </summary>
    Private Sub modifyDashboardEmployees()
        Dim toDate As New Date
        Dim fromDate As New Date
        Dim empData As CEmployeeSalesData = Nothing

        Try
            If Not isBusy Then
                Dim disStatistic As CIncomeValue.CIncomeStat
                Dim regStatistic As CIncomeValue.CIncomeStat
                Dim totStatistic As CIncomeValue.CIncomeStat
                Dim totalvalue As Decimal
                Dim empSalesList As List(Of CEmployeeSalesData)
                Dim turnover As Decimal = 0D

                getDate(fromDate, toDate)
                Dim employeeList As List(Of CDbSessionObject)

                employeeList = CEmployeeData.retrieveValidOnDate(fromDate, toDate, "")
                If Not employeeList Is Nothing Then

                    playButton.Image = dotimages.Images.Item("red")

                    empSalesList = New List(Of CEmployeeSalesData)
                    turnover = 0D
                    emplDataTable.Clear()
                    ' All per-employee queries of the loop run inside the CIncomeValue session
                    ' opened here and finished after the loop.
                    CIncomeValue._session.Begin()
                    For Each employee As CEmployeeData In employeeList
                        disStatistic = CIncomeValue.retrievePositionSumMA(fromDate, toDate, EProductKind.service, _
                                                                            employee.id, 0)
                        regStatistic = CIncomeValue.retrievePositionSumMA(fromDate, toDate, EProductKind.article, _
                                                                            employee.id, 0)
                        totStatistic = CIncomeValue.TicketValuesMA(fromDate, toDate, employee.id, 0)
                        totalvalue = totStatistic.value
                        'The returned totalValue can only be zero if there is not a single ticket available
                        empData = New CEmployeeSalesData(employee.nickname, totalvalue, disStatistic.value, _
                                                        regStatistic.value, totStatistic.count, disStatistic.count, _
                                                        regStatistic.count, 0D, 0, 0D, 0)

                        empSalesList.Add(empData)
                        ' Each employee yields two rows. Services of 300 and articles of 100 give
                        ' (name, Service, 300, total) and (name, Take Home, 100, total).
                        emplDataTable.Rows.Add(New Object() _
                                             {employee.nickname, "Service", disStatistic.value, totalvalue})
                        emplDataTable.Rows.Add(New Object() _
                                             {employee.nickname, "Take Home", regStatistic.value, totalvalue})
                    Next
                    CIncomeValue._session.Finish()
                    ' The grid wrapper for DBEmployeeGRID is created once, then reused and cleared
                    ' before each fill.
                    If egDate Is Nothing Then
                        egDate = New CEmployeeGrid(DBEmployeeGRID)
                    End If
                    egDate.ClearGrid()
                    egDate.FillData(empSalesList)

                    EmployeeChart.Visible = True 'shows the chart
                    EmployeeChart.Series.Clear()

                    ' With Mode as SeriesDataMember, the chart builds one series per distinct Mode
                    ' value. Service and Take Home become two series, with employees on the
                    ' argument axis and Sum as the value.
                    EmployeeChart.DataSource = emplDataTable
                    EmployeeChart.SeriesDataMember = "Mode"
                    EmployeeChart.SeriesTemplate.ArgumentDataMember = "Employee"
                    EmployeeChart.SeriesTemplate.ValueDataMembers.AddRange(New String() {"Sum"})
                    EmployeeChart.SeriesSorting = DevExpress.XtraCharts.SortingMode.Ascending

                    ' Any series in the Series collection gets its point labels hidden and its
                    ' points sorted by value, descending.
                    For k As Integer = 0 To EmployeeChart.Series.Count - 1
                        If EmployeeChart.Series(k) IsNot Nothing Then
                            EmployeeChart.Series(k).Label.Visible = False
                            EmployeeChart.Series(k).SeriesPointsSortingKey = DevExpress.XtraCharts.SeriesPointKey.Value_1
                            EmployeeChart.Series(k).SeriesPointsSorting = DevExpress.XtraCharts.SortingMode.Descending
                        End If
                    Next

                    ' The diagram is cast to XYDiagram to reach its axes. Argument labels are
                    ' tilted 45 degrees and values are formatted as currency.
                    Dim xAxis As DevExpress.XtraCharts.Axis = CType(EmployeeChart.Diagram, DevExpress.XtraCharts.XYDiagram).AxisX
                    xAxis.Label.Angle = 45
                    xAxis.Tickmarks.Visible = False
                    xAxis.Label.Antialiasing = True

                    Dim yAxis As DevExpress.XtraCharts.Axis = CType(EmployeeChart.Diagram, DevExpress.XtraCharts.XYDiagram).AxisY
                    yAxis.NumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
                    yAxis.Label.Visible = True

                    playButton.Image = dotimages.Images.Item("green")
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Creates the take-home chart table with one row per month: month, year, that month's value in
    ''' the Service column and the running total. Its columns match the service table, so
    ''' modifyDashboardTabVisualize fills both the same way.
    ''' </summary>
    Private Sub InitTakehomeAnualData()
        'Define the datatable that will be filled with take-home data for the ticketrevenue for the year
        takeHomeAnualData = New DataTable("AnualTakeHomeTable")
        takeHomeAnualData.BeginInit()
        AddColumn(takeHomeAnualData, "Month", GetType(Int16), False)
        AddColumn(takeHomeAnualData, "Year", GetType(Int16), False)
        AddColumn(takeHomeAnualData, "Service", GetType(Decimal), False)
        AddColumn(takeHomeAnualData, "RunningTotal", GetType(Decimal), False)
        takeHomeAnualData.EndInit()
    End Sub

    ''' <summary>
    ''' The take-home tab is the article kind fed through the shared routine, with takehGrid created
    ''' on first use.
    ''' </summary>
    Private Sub modifyDashboardTakeHome()
        modifyDashboardTabVisualize(DBTakeHomeGRID, TakeHomeChart, _
                                    EProductKind.article, takehGrid, takeHomeAnualData)
    End Sub
    Private Sub InitServiceAnualData()
        'Define the datatable that will be filled with servicedata for the ticketrevenue for the year
        serviceAnualData = New DataTable("AnualServiceTable")
        serviceAnualData.BeginInit()
        AddColumn(serviceAnualData, "Month", GetType(Int16), False)
        AddColumn(serviceAnualData, "Year", GetType(Int16), False)
        AddColumn(serviceAnualData, "Service", GetType(Decimal), False)
        AddColumn(serviceAnualData, "RunningTotal", GetType(Decimal), False)
        serviceAnualData.EndInit()

    End Sub

    Private Sub modifyDashboardService()

        modifyDashboardTabVisualize(DBServiceGRID, ServiceChart, _
                                    EProductKind.service, servGrid, serviceAnualData)

    End Sub

    ''' <summary>
    ''' Whether the logged-in user may see the dashboard figures; InitDashBoard starts it False.
    ''' </summary>
    Private dashboardAccess As Boolean

    ''' <summary>
    ''' Adds a column whose caption equals its name, with ReadOnly set from ro; every call in this
    ''' file passes False.
    ''' </summary>
    Private Sub AddColumn(ByVal table As DataTable, ByVal name As String, ByVal type As Type, ByVal ro As Boolean)
        Dim column As New DataColumn(name, type)
        column.Caption = name
        column.ReadOnly = ro
        table.Columns.Add(column)
    End Sub

    ''' <summary>
    ''' The period chosen on the dashboard's date tabs: day, week (Monday to Sunday), month, year or free range.
    ''' </summary>
    Private Sub getDate(ByRef fromDate As Date, ByRef toDate As Date)
        ' Index 0 and any other unlisted index fall through to a single day. For the week,
        ' DayOfWeek counts Sunday as 0, so (d + 6) Mod 7 is the number of days since Monday.
        ' Wednesday (3) steps back 2 days, Sunday (0) steps back 6, and toDate is the Sunday 6
        ' days after that Monday.
        Select Case DBDateChooser.SelectedTabPageIndex
            Case 1
                Dim day As Date = CDate(DBDateWeek.EditValue).Date
                fromDate = day.AddDays(-((day.DayOfWeek + 6) Mod 7))
                toDate = fromDate.AddDays(6)
            Case 2
                ' The last day of the month is the first of the next month minus one day. February
                ' thus ends on the 28th or 29th, and December rolls over through the following
                ' January.
                fromDate = New Date(CInt(DBCalMonthYear.EditValue), CInt(DBDateMonth.EditValue), 1)
                toDate = fromDate.AddMonths(1).AddDays(-1)
            Case 3
                fromDate = New Date(CInt(DBDateYear.EditValue), 1, 1)
                toDate = New Date(fromDate.Year, 12, 31)
            Case 4
                fromDate = CDate(DBDateFrom.EditValue).Date
                toDate = CDate(DBDateTo.EditValue).Date
            Case Else
                fromDate = CDate(DBDateDay.EditValue).Date
                toDate = fromDate
        End Select
    End Sub

    ''' <summary>
    ''' Fills a dashboard tab: the product groups of the kind in the chosen period into the grid, and the
    ''' turnover of the kind per month of that year (with the running total) into the chart.
    ''' </summary>
    Private Sub modifyDashboardTabVisualize(ByVal gridControl As DevExpress.XtraGrid.GridControl, ByVal chart As DevExpress.XtraCharts.ChartControl,
                                            ByVal kind As EProductKind, ByRef grid As CServiceGrid, ByVal anualData As DataTable)
        If isBusy Then Return
        Dim fromDate, toDate As Date
        getDate(fromDate, toDate)
        Dim groups As New List(Of CServiceSalesData)
        ' Product group tops for the period become grid rows; a Nothing result leaves the grid
        ' empty.
        Dim tops As List(Of CIncomeValue.CIncomeStat) = CIncomeValue.retrieveArtServGroupTops(fromDate, toDate, kind, 0)
        If tops IsNot Nothing Then
            For Each t As CIncomeValue.CIncomeStat In tops
                groups.Add(New CServiceSalesData(t.productGroup, t.value, t.count, 0, 0, 0))
            Next
        End If
        ' grid is ByRef, so a wrapper created here is stored in the caller's field (servGrid or
        ' takehGrid) and reused next time.
        If grid Is Nothing Then grid = New CServiceGrid(gridControl)
        grid.ClearGrid()
        grid.FillData(groups)

        ' The chart always covers the twelve months of fromDate's year, whatever period was
        ' chosen, so a free range across a year end charts only its starting year. Monthly values
        ' of 100, 50 and 0 give running totals of 100, 150 and 150.
        anualData.Clear()
        Dim runningTotal As Decimal = 0
        For month As Integer = 1 To 12
            Dim monthStart As New Date(fromDate.Year, month, 1)
            Dim value As Decimal = CIncomeValue.GetIncomesByProductkind(monthStart, monthStart.AddMonths(1).AddDays(-1), kind, 0)
            runningTotal += value
            anualData.Rows.Add(New Object() {CShort(month), CShort(fromDate.Year), value, runningTotal})
        Next
        chart.Series.Clear()
        chart.DataSource = anualData
        chart.SeriesTemplate.ArgumentDataMember = "Month"
        ' Only the monthly value, stored under Service for both kinds, is bound as the series
        ' value. RunningTotal stays in the table but is not plotted here.
        chart.SeriesTemplate.ValueDataMembers.AddRange(New String() {"Service"})
    End Sub

#End Region


End Class

' Sets up the main ribbon window when it loads and handles staff login and logout through a ribbon
' gallery. The load handler shows ribbon items by license and reads configuration for the bank
' button and stock handling. It then builds the window title and starts the email and command sync
' timers when the email connection is valid. It also opens a currency for the cash account and
' fetches that account's serial-number registry. Plugins are asked for article-data updates, and
' each positive answer becomes a DevExpress alert whose buttons start a download and import. Each
' single-window dispose method clears one MDI child reference and queues the check that brings
' back the start panel, while login can demand a work-time entry before the employee gets a
' gallery tile.
Imports DevExpress.XtraBars.Alerter
Imports calrodex.DravaNia.SalonPilot

Partial Public Class ApplicationFrame
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Each ribbon item is shown only when its function is licensed. The bonus-system button
    ''' depends on the customer license, and the marketing group uses Visible rather than a
    ''' BarItemVisibility value. IIf returns Object, so the chosen visibility is converted back when
    ''' it is assigned.
    ''' </summary>
    Private Sub ConfigureModules()
        RibBarSchedule.Visibility = IIf(MyApplication.CheckFunctionalLicense(MyApplication.Functions.timeplanner), DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        RibBarIncome.Visibility = IIf(MyApplication.CheckFunctionalLicense(MyApplication.Functions.cash), DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        RibBarCustomer.Visibility = IIf(MyApplication.CheckFunctionalLicense(MyApplication.Functions.customer), DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        RBarArticle.Visibility = IIf(MyApplication.CheckFunctionalLicense(MyApplication.Functions.stock), DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        RBarService.Visibility = IIf(MyApplication.CheckFunctionalLicense(MyApplication.Functions.service), DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        RBarBonusSystem.Visibility = IIf(MyApplication.CheckFunctionalLicense(MyApplication.Functions.customer), DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        RibGrpMarketing.Visible = MyApplication.CheckFunctionalLicense(MyApplication.Functions.marketing)
    End Sub

#Region " Rss Handler"
    ''' <summary>
    ''' When quitApplication is set, the application exits before any setup runs. Otherwise the
    ''' ribbon is configured from the license first, so later steps work on an already trimmed
    ''' ribbon.
    ''' </summary>
    Private Sub ApplicationFrame_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If quitApplication Then
            Application.Exit()
            Exit Sub
        End If

        ConfigureModules()

        ' The feed sources are filled into the shared dataset before the feed items.
        Me.WebNewsSourceTableAdapter.Fill(Me.Sms_pro_rssDataSet.WebNewsSource)
        Me.WebNewsItemTableAdapter.Fill(Me.Sms_pro_rssDataSet.WebNewsItem)

        ' When the setting is missing or empty, the bank button keeps its designer state; otherwise it is
        ' enabled only when the value compares equal to True.
        Dim value As Object = CConfiguration.SysGetProfile("WithdrawelToTransferAccount", "")
        If value IsNot Nothing AndAlso CStr(value) <> "" Then
            If value = True Then
                RBarBank.Enabled = True
            Else
                RBarBank.Enabled = False
            End If
        End If

        ' Only a Nothing result falls back to True. Any other value, including an empty string, is
        ' passed to the shared StockManagement setting unchanged.
        value = CConfiguration.SysGetProfile("StockManagement", "")
        If value Is Nothing Then
            value = True
        End If
        CArticleData.StockManagement = value

        ' If no title is set, the built-in default is used, and a space plus the license type text
        ' is appended. The mix of & and + both concatenate strings here.
        Me.ApplicationTitle = IIf(Me.ApplicationTitle = "", "Salonpilot", Me.ApplicationTitle) & " " + MyApplication.LicenseTypeText()
        Dim companyName As String = "Die Salon Management Software"
        ' WhoAmI can return Nothing, and then the fallback caption stays. Ampersands in a company
        ' name are doubled, the WinForms escape for a literal ampersand in control text.
        Dim actualCompany As CCompanyData = CCompanyData.WhoAmI
        If actualCompany IsNot Nothing Then
            companyName = actualCompany.name.Replace("&", "&&")
        End If

        Me.Text = String.Format("{0} - {1}", Me.ApplicationTitle, companyName)

        Me.ReplaceInfoTextInSplashScreen("Verbindung zum E-Mail Server wird überprüft...")
        Dim emailData As New CEmailSendConnectionData
        ' Both timers start only when the email connection data is valid, so without valid
        ' settings neither the email queue nor the command sync runs. Each interval falls back to
        ' 5 when its setting is absent, and the second key contains a space as written.
        If emailData.isValid = True Then
            ' start email transmission timer which will check the email queue regularily...
            Dim syncTime As Integer = CConfiguration.SysGetProfile(Of Integer)("EmailDefaultSyncTime", 5, "") ' send emails and check queue each 5 minutes
            SetSyncTickTimer(syncTime)
            syncTime = CConfiguration.SysGetProfile(Of Integer)("SubsidiarySync Time", 5, "")
            SetCommandSyncTickTimer(syncTime)
        End If

        ' Starte den ProtocolServer
        Dim protocolClient As CProtocol
        ' The shared enabled flag is set from configuration before the protocol instance is
        ' constructed.
        CProtocol.enabled = CConfiguration.SysGetProfile(Of Boolean)("ProtocolEnabled", False, "")
        protocolClient = New CProtocol

        ' The current cash account is set first, and then a currency is opened for it. If that
        ' still leaves it closed, a currency with the code "EU" is opened instead. Any exception
        ' only shows its message, so loading continues.
        Try
            SetStandardCashAccount(False)
            CCurrencyControl.OpenNewCurrency(CCashAccount.CurrentCashAccount)
            If CCurrencyControl.isCurrencyOpen(CCashAccount.CurrentCashAccount) = False Then
                CCurrencyControl.OpenNewCurrency("EU")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' This lookup sits outside the Try, so it runs even after a failed currency setup. It uses
        ' GlobalCache's current cash account and time.
        GlobalCache.TseRegistry = CSerialNumbers.retrieveByDate(GlobalCache.CurrentCashAccount.id, GlobalCache.Now)

        InitDashBoard()

        ' The interval defaults to 2. Only values below 2, such as 0 or 1, send all statistics
        ' right away, and 2 or more skip the sending here.
        Dim statisticsInterval As Integer = CConfiguration.SysGetProfile(Of Integer)("AutoStatisticsSentInterval", 2, "")
        If statisticsInterval < 2 Then
            sendAllStatisticsAutomatically()
        End If
    End Sub

    ''' <summary>
    ''' Asks every plugin registered for "ArticleDataDownloadModified" whether new article data
    ''' exists. When the connector returns Nothing, nothing happens, not even the splash text. A
    ''' result that converts to True raises an alert naming the plugin's manufacturer, and the same
    ''' result decides which download buttons that alert offers.
    ''' </summary>
    Private Sub CheckFor3rdPartyDataUpdate()
        Dim plugins As List(Of SalonpilotPluginInterface.IPluginInterface) = CPlugInConnector.GetPluginsForFunction("ArticleDataDownloadModified")
        Dim archive As String

        If plugins IsNot Nothing Then
            Me.ReplaceInfoTextInSplashScreen("Es wird auf neue Daten zum Download geprüft...")

            For Each item As SalonpilotPluginInterface.IPluginInterface In plugins
                archive = SalonpilotPluginInterface.CApplicationPaths.SysGetProfile("Import", "")
                Dim result As SalonpilotPluginInterface.EDownloadSpecifier = item.ArticleDataDownloadModified
                If result Then
                    Dim msg As String = String.Format("{0} meldet, dass es neue Artikeldaten gibt. Möchten Sie diese herunterladen?", item.Manufacturer)
                    CreateDownloadAlert("Updates vorhanden", msg, Me.AlertImages.Images("download"), item, result)
                End If
            Next item
        End If
    End Sub

    ''' <summary>
    ''' Makes each alert form 30 pixels taller and gives hot-tracked text the same font and colour
    ''' as normal text. It also hooks MouseMove so the cursor stays the default arrow, which means
    ''' hovering the text changes neither its look nor the cursor. It serves both the designer's
    ''' DownloadAlert and the controls made in CreateDownloadAlert, because it only works through
    ''' the sender and the event arguments.
    ''' </summary>
    Private Sub DownloadAlert_BeforeFormShow(sender As Object, e As AlertFormEventArgs) Handles DownloadAlert.BeforeFormShow
        Dim sizeOfForm As System.Drawing.Size

        sizeOfForm = e.AlertForm.Size
        sizeOfForm.Height += 30

        e.AlertForm.Size = sizeOfForm
        With CType(sender, AlertControl)
            .AppearanceHotTrackedText.Font = .AppearanceText.Font
            .AppearanceHotTrackedText.ForeColor = .AppearanceText.ForeColor
        End With
        AddHandler CType(e.AlertForm, Control).MouseMove, AddressOf AlertForm_MouseMove
    End Sub

    ''' <summary>
    ''' Resets the cursor on every mouse move, overriding any cursor the alert form sets while
    ''' hovering.
    ''' </summary>
    Private Sub AlertForm_MouseMove(sender As Object, e As MouseEventArgs)
        CType(sender, Form).Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Detaches the MouseMove handler added in DownloadAlert_BeforeFormShow. It is wired to each
    ''' alert created in CreateDownloadAlert.
    ''' </summary>
    Private Sub DownloadAlert_FormClosing(sender As Object, e As AlertFormClosingEventArgs)
        RemoveHandler CType(e.AlertForm, Control).MouseMove, AddressOf AlertForm_MouseMove
    End Sub

    ''' <summary>
    ''' Links one alert control to the plugin that raised it and to the change kind it reported, so
    ''' a button click can find the plugin to download from.
    ''' </summary>
    Private Class Alerter3rdParty
        Public alert As AlertControl
        Public ispi As SalonpilotPluginInterface.IPluginInterface
        Public kindOfChange As SalonpilotPluginInterface.EDownloadSpecifier
    End Class

    ''' <summary>
    ''' Searches Alerts for the entry whose control raised the click and closes that control's first
    ''' alert form. The button name then picks the download: "downloadall" fetches articles with new
    ''' images, and "downloadtext" fetches articles only. The plugin's result is handed to article
    ''' management for import.
    ''' </summary>
    Private Sub DownloadAlert_ButtonClick(sender As Object, e As AlertButtonClickEventArgs) Handles DownloadAlert.ButtonClick
        For Each item As Alerter3rdParty In Alerts
            If item.alert.Equals(CType(sender, AlertControl)) Then
                item.alert.AlertFormList(0).Close()
                If e.Button.Name = "downloadall" Then
                    MdiArtikelverwaltung.Import3rdPartyArticleList(item.ispi.DownloadArticleData(SalonpilotPluginInterface.EDownloadSpecifier.ArticlesAndNewImages))
                ElseIf e.ButtonName = "downloadtext" Then
                    MdiArtikelverwaltung.Import3rdPartyArticleList(item.ispi.DownloadArticleData(SalonpilotPluginInterface.EDownloadSpecifier.ArticlesOnly))
                End If
            End If
        Next item
    End Sub

    ''' <summary>
    ''' Creates a separate AlertControl for each plugin report. It closes by itself after 10000 ms
    ''' and is stored in Alerts before it is shown, so the click handler can find it. For example,
    ''' ArticlesOnly gets only the articles button, ArticlesAndNewImages gets only the
    ''' articles-and-images button, ArticlesAndImages gets both, and any other kind gets no button.
    ''' </summary>
    Private Sub CreateDownloadAlert(ByVal title As String, ByVal msg As String, ByVal alertImage As Image, ByVal ispi As SalonpilotPluginInterface.IPluginInterface, ByVal kind As SalonpilotPluginInterface.EDownloadSpecifier)

        Dim alert As AlertControl
        Dim alerter As Alerter3rdParty

        alert = New AlertControl
        alert.AutoFormDelay = 10000

        alerter = New Alerter3rdParty
        alerter.alert = alert
        alerter.ispi = ispi
        alerter.kindOfChange = kind
        Alerts.Add(alerter)

        If kind = SalonpilotPluginInterface.EDownloadSpecifier.ArticlesOnly _
                Or kind = SalonpilotPluginInterface.EDownloadSpecifier.ArticlesAndImages Then
            Dim button As AlertButton = New AlertButton(AlertButtons.Images("downloadtext"))
            button.Hint = "Nur Artikel aktualisieren"
            button.Name = "downloadtext"
            alert.Buttons.Add(button)
        End If
        If kind = SalonpilotPluginInterface.EDownloadSpecifier.ArticlesAndNewImages _
                            Or kind = SalonpilotPluginInterface.EDownloadSpecifier.ArticlesAndImages Then
            Dim button As AlertButton = New AlertButton(AlertButtons.Images("downloadall"))
            button.Hint = "Artikel und Bilder aktualisieren"
            button.Name = "downloadall"
            alert.Buttons.Add(button)
        End If

        ' Wiring the same handlers as the designer's DownloadAlert lets each control made at run
        ' time use the same click, sizing and cursor behaviour.
        AddHandler alert.ButtonClick, AddressOf DownloadAlert_ButtonClick
        AddHandler alert.BeforeFormShow, AddressOf DownloadAlert_BeforeFormShow
        AddHandler alert.FormClosing, AddressOf DownloadAlert_FormClosing


        Dim info As AlertInfo = New AlertInfo(title, msg, AlertImages.Images("download"))
        ' The alert is shown with this form as its owner.
        alert.Show(Me, info)
    End Sub

    ''' <summary>
    ''' Asks every plugin registered for "GetRssFeedData" for one feed entry and looks up a stored
    ''' RSSItem by that entry's URL. Only unknown URLs are copied into a new RSSItem and inserted,
    ''' and feeds that are already stored are left unchanged. A plugin returning Nothing is skipped.
    ''' </summary>
    Private Sub InitRSS()

        Dim plugins As List(Of SalonpilotPluginInterface.IPluginInterface) = CPlugInConnector.GetPluginsForFunction("GetRssFeedData")

        If plugins IsNot Nothing Then
            For Each item In plugins
                Dim rssData As SalonpilotPluginInterface.RSSItemTransient = item.GetRssFeedData()
                If rssData IsNot Nothing Then
                    Dim data As RSSItem = RSSItem.retrieveByURL(rssData.URL)
                    If data Is Nothing Then
                        data = New RSSItem(0, 0)
                        data.Assign(rssData)
                        data.insert()
                    End If
                End If
            Next item
        End If
    End Sub
#End Region

#Region "Datenbank"

    Private Shared Sub InitDAL()
    End Sub

#End Region

    ''' <summary>
    ''' Each of these methods drops the form's reference to one MDI child, so a later open creates a
    ''' new window, as RibBarSchedule_ItemClick does for the calendar. It then calls unregisterMdi,
    ''' since VB names ignore case.
    ''' </summary>
    Public Sub disposeKundenverwaltungNeu()
        kundenVerwN = Nothing
        unregisterMDI()
    End Sub
    Public Sub disposeKasse()
        kasse = Nothing
        unregisterMDI()
    End Sub
    Public Sub disposeKassenbuch()
        kassenbuch = Nothing
        unregisterMDI()
    End Sub
    Public Sub disposeArtikelverwaltung()
        artikelVerw = Nothing
        unregisterMDI()
    End Sub
    Public Sub disposeServiceverwaltung()
        serviceVerw = Nothing
        unregisterMDI()
    End Sub
    Public Sub disposeSystemeinstellung()
        systemVerw = Nothing
        unregisterMDI()
    End Sub
    Public Sub disposeMitarbeiterverwaltung()
        mitarbeiterVerw = Nothing
        unregisterMDI()
    End Sub
    Public Sub disposeTerminverwaltung()
        termPlan = Nothing
        unregisterMDI()
    End Sub
    Public Sub disposeAusgaben()
        ausgaben = Nothing
        unregisterMDI()
    End Sub
    Public Sub disposeEmailTemplate()
        emailTemplate = Nothing
        unregisterMDI()
    End Sub
    Public Sub disposeWordTemplate()
        wordTemplate = Nothing
        unregisterMDI()
    End Sub
    Public Sub disposeRtfTemplate()
        rtfTemplate = Nothing
        unregisterMDI()
    End Sub
    Public Sub disposeMonthClose()
        monthClose = Nothing
        unregisterMDI()
    End Sub
    Public Sub disposeBonusSystem()
        bonusSystem = Nothing
        unregisterMDI()
    End Sub
    Public Sub disposeBank()
        bank = Nothing
        unregisterMDI()
    End Sub

    ''' <summary>
    ''' Hides the start panel while a child window is open. unregisterMdi shows it again once no
    ''' children are left.
    ''' </summary>
    Private Sub registerMdi()
        Me.ClientPanel.Visible = False
    End Sub

    ''' <summary>
    ''' The start panel returns only when no child is left once the closing window is gone (checked
    ''' after the close: under Mono the window has already left MdiChildren when its Dispose runs).
    ''' </summary>
    Private Sub unregisterMdi()
        ' BeginInvoke needs a live window handle, so the check returns early without one.
        ' IsDisposed is tested again inside the delegate because the form can be disposed before
        ' the queued call runs.
        If Me.IsDisposed OrElse Not Me.IsHandleCreated Then Return
        Me.BeginInvoke(New MethodInvoker(Sub()
                                             If Not Me.IsDisposed AndAlso Me.MdiChildren.Length = 0 Then
                                                 Me.ClientPanel.Visible = True
                                                 SetLastDefaultRibbon()
                                             End If
                                         End Sub))
    End Sub

    ''' <summary>
    ''' Removes the given statistics window from statisticList by Equals. The loop exits right after
    ''' removing it, so the For Each never goes on over the changed list. When MdiChildren has
    ''' exactly one entry at this point, the panel check is queued and the last default ribbon is
    ''' restored at once, and unregisterMdi still checks for zero children later.
    ''' </summary>
    Public Sub disposeStatistics(ByVal mdi As MdiStatisticsMain)
        For Each stat As MdiStatisticsMain In statisticList
            If stat.Equals(mdi) Then
                statisticList.Remove(stat)
                Exit For
            End If
        Next
        If Me.MdiChildren.Length = 1 Then
            unregisterMdi()
            SetLastDefaultRibbon()
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as disposeStatistics, but for plugin-based statistics windows and
    ''' statisticPluginList.
    ''' </summary>
    Public Sub disposeStatisticsPlugin(ByVal mdi As MdiStatisticsMainPlugin)
        For Each stat As MdiStatisticsMainPlugin In statisticPluginList
            If stat.Equals(mdi) Then
                statisticPluginList.Remove(stat)
                Exit For
            End If
        Next
        If Me.MdiChildren.Length = 1 Then
            unregisterMdi()
            SetLastDefaultRibbon()
        End If
    End Sub

    ''' <summary>
    ''' pp is the employee passport used for the lookup. The photo path is ImageDirectory plus "MA\"
    ''' plus the photo file name. An existing photo is scaled to 37×50 pixels. Without one, a 50×50
    ''' white tile shows the nickname centred at (25, 25) in 10-pixel Arial. The passport is kept in
    ''' the gallery item's Tag, so a later click can find the employee again.
    ''' </summary>
    Friend Sub _register(ByVal pp As String)
        Dim empData As CEmployeeData = CEmployee.Create.GetEmployeeByPassport(pp)
        Dim ide As Integer = empData.id
        Dim empImage As String = String.Format("{0}MA\{1}", CApplicationManager.ImageDirectory, empData.foto)
        Dim empNickName As String = empData.nickname

        ' gallery item
        Dim galleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()

        If System.IO.File.Exists(empImage) Then
            ' The source image is disposed once it has been drawn, which also releases the photo
            ' file. The scaled copy stays with the gallery item.
            Using orgBitmap As Bitmap = Image.FromFile(empImage)
            Dim modBitmap As Bitmap = New Bitmap(37, 50)
            Using grap As Graphics = Graphics.FromImage(modBitmap)
                grap.DrawImage(orgBitmap, 0, 0, 37, 50)
                galleryItem.Image = modBitmap
            End Using
            End Using
        Else
            Dim newBitmap As Bitmap = New Bitmap(50, 50)
            Using grap As Graphics = Graphics.FromImage(newBitmap)
                Using Drawfont As New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Pixel), drawFormat As New StringFormat
                drawFormat.Alignment = StringAlignment.Center
                drawFormat.LineAlignment = StringAlignment.Center
                grap.FillRectangle(Brushes.White, New RectangleF(0, 0, 50, 50))
                grap.DrawString(empNickName, Drawfont, Brushes.Black, 25, 25, drawFormat)
                End Using
                galleryItem.Image = newBitmap
            End Using
        End If
        ' Registering anyone makes the staff group, the gallery and the logout button visible.
        ' logoutUser hides them again when nobody is logged in.
        Me.RibGrpStaff.Visible = True
        RButGallery.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        galleryItem.HoverImage = galleryItem.Image
        galleryItem.Description = empNickName
        galleryItem.Hint = empNickName + Chr(13) + Chr(10) + "Zum Abmelden bitte Klicken"
        galleryItem.Tag = pp
        RButGallery.Gallery.Groups(0).Items.Add(galleryItem)

        ' enable the logout facility
        RibBarLogout.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        ' An open cash register window is refreshed so its employee list includes the new login.
        If Not kasse Is Nothing Then
            kasse.actualizeEmployeeList()
        End If
    End Sub

    Private Sub RibBarLogin_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RibBarLogin.ItemClick
        ' Passes an empty user id to LoginAndRegisterUser.
        LoginAndRegisterUser("")
    End Sub

    ''' <summary>
    ''' Returns the id from LoginUser, where only a value above 0 counts as a login. The user string
    ''' from GetUserById serves as both passport and personnel number. With work-time recording on,
    ''' an unclosed earlier day must be entered first, and a cancelled dialog logs the user off and
    ''' returns 0. If no record exists for today, the tile is added only after the new dialog is
    ''' confirmed with OK, although the id is returned either way.
    ''' </summary>
    Public Function LoginAndRegisterUser(ByVal userId As String) As Integer
        Dim registeredUserIde = CUser.Create.LoginUser(userId, False)
        If registeredUserIde > 0 Then
            If Not CUser.Create.LoggedEmpty Then
                Dim loggedUser As String = CUser.Create.GetUserById(registeredUserIde)
                If CConfiguration.SysGetProfile("WorkTimeRecording", "") = True Then
                    Dim rec As CWorkTimeRecording = CWorkTimeRecording.retrieveLastRecordByEmployee(registeredUserIde)
                    ' For example, a last record from yesterday whose leave time is zero triggers
                    ' the notice. A record dated today, or one with a leave time, skips it.
                    If Not rec Is Nothing AndAlso rec.day <> Today.Date AndAlso CWorkTimeRecording.timeIsZero(rec.leave) Then
                        MsgBox(String.Format("Sie haben sich am {0:d} nicht abgemeldet. Bitte tragen Sie das zuerst nach.", rec.day))

                        Dim registeredUser As CEmployeeData = CEmployee.Create.GetEmployeeByPassport(loggedUser)
                        Dim arbeitszeit As CWorkTimeData = CWorkTimeData.GetWorktimeOfDay(registeredUser.id, rec.day)
                        ' The dialog opens for the unclosed day, prefilled with the end time of
                        ' that day's work-time data.
                        Using worktimeEntry As New DlgWorkTimeRecording(rec.day, arbeitszeit.until, rec.employeeId, False)
                            If worktimeEntry.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                                MsgBox("Solange Sie Ihre Arbeitszeit nicht nachgetragen haben, ist keine Anmeldung für Sie möglich.")
                                CUser.Create.LogoffUser(registeredUser.nickname, False)
                                Return 0
                            End If
                        End Using
                    End If
                    Dim empData As CEmployeeData = CEmployeeData._retrieveByPersonnelNo(loggedUser)
                    rec = CWorkTimeRecording.retrieveByEmployeeAndDay(empData.id, Today.Date)
                    If rec Is Nothing Then
                        Using arbeitszeit As New DlgWorkTimeRecording(empData.id, True)
                            If arbeitszeit.ShowDialog = Windows.Forms.DialogResult.OK Then
                                _register(loggedUser)
                            End If
                        End Using
                    Else
                        _register(loggedUser)
                    End If
                Else
                    _register(loggedUser)
                End If
            End If
        End If
        Return registeredUserIde
    End Function

    ''' <summary>
    ''' The Tag holds the passport stored by _register, which is used to find the nickname to log
    ''' off.
    ''' </summary>
    Private Sub RButGallery_GalleryItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles RButGallery.GalleryItemClick
        Dim empData As CEmployeeData = CEmployee.Create.GetEmployeeByPassport(e.Item.Tag)
        logoutUser(empData.nickname)
    End Sub

    Private Sub RibBarLogout_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RibBarLogout.ItemClick
        ' Calls logoutUser with an empty name.
        logoutUser("")
    End Sub

    ''' <summary>
    ''' Logs off through CUser, and only an id above 0 continues. With work-time recording on and a
    ''' record existing for today, the work-time dialog is shown and its result is not checked. The
    ''' first gallery item whose Description matches the nickname is removed, so with duplicate
    ''' nicknames only one tile goes. The ribbon's staff items are hidden once nobody is logged in.
    ''' </summary>
    Private Sub logoutUser(Optional ByVal _username As String = "")
        If Not CUser.Create.LoggedEmpty Then
            Dim registeredUserIde = CUser.Create.LogoffUser(_username, True)
            If registeredUserIde > 0 Then
                Dim loggedUser As String = CUser.Create.GetUserById(registeredUserIde)
                Dim empData As CEmployeeData = CEmployeeData._retrieveByPersonnelNo(loggedUser)
                If CConfiguration.SysGetProfile("WorkTimeRecording", "") = True Then
                    Dim rec As CWorkTimeRecording = CWorkTimeRecording.retrieveByEmployeeAndDay(empData.id, Today.Date)
                    If Not rec Is Nothing Then
                        Using arbeitszeit As New DlgWorkTimeRecording(empData.id, False)
                            arbeitszeit.ShowDialog()
                        End Using
                    End If
                End If
                ' The loop exits right after RemoveAt because the index range was fixed before the
                ' removal.
                For i As Integer = 0 To Me.RButGallery.Gallery.Groups(0).Items.Count - 1
                    Dim item As DevExpress.XtraBars.Ribbon.GalleryItem = Me.RButGallery.Gallery.Groups(0).Items(i)
                    If item.Description = empData.nickname Then
                        Me.RButGallery.Gallery.Groups(0).Items.RemoveAt(i)
                        Exit For
                    End If
                Next
            End If

            If CUser.Create.LoggedEmpty Then
                RibBarLogout.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                RibGrpStaff.Visible = False
                RButGallery.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If Not kasse Is Nothing Then
                kasse.actualizeEmployeeList()
            End If
        Else
            ' This message appears only when nobody is logged in, and nothing else changes.
            MsgBox("Es ist kein User angemeldet")
        End If
    End Sub

    Private Sub RibBarSchedule_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RibBarSchedule.ItemClick
        ' The last default ribbon is restored before any check.
        SetLastDefaultRibbon()
        ' When the first resource list is Nothing, the second resource list and the employee list
        ' choose which of three notices appears, and the calendar stays closed.
        If CResourceData.retrieveList(True, "") Is Nothing Then
            If CResourceData.retrieveList(False, "") Is Nothing Then
                If CEmployeeData.retrieveList("") Is Nothing Then
                    MsgBox("Sie haben keinen Mitarbeiter in der Personalverwaltung angelegt. Klicken Sie im Menü 'Salon' auf Personal und legen Sie dort einen Mitarbeiter an. Achten Sie darauf, dass sein Mitabeiterstatus 'aktiv' gesetzt ist", MsgBoxStyle.OkOnly, "Hinweis")
                Else
                    MsgBox("Um den Kalender öffnen zu können muss mind. ein Mitarbeiter angelegt sein. " + vbNewLine + "Bitte überprüfen Sie in der Personalverwaltung Ihre Mitarbeiterdaten. Weisen Sie den Mitarbeitern evtl. neue Farben zu und speichern sie die Mitarbeiterdaten ab.", MsgBoxStyle.OkOnly, "Hinweis")
                End If
            Else
                MsgBox("Kein aktiver Mitarbeiter in der Personalverwaltung angegeben. Mindestens ein Mitarbeiter muss für Ihr Unternehmen aktiv tätig sein, um den Kalender öffnen zu können.", MsgBoxStyle.OkOnly, "Hinweis")
            End If
        Else
            ' The calendar is opened only once. MdiTerminplaner.Open may return Nothing, and the
            ' start panel is hidden only on success. Later clicks reuse the same window and bring
            ' it to the front.
            If termPlan Is Nothing Then
                termPlan = MdiTerminplaner.Open(Me)
                If Not termPlan Is Nothing Then
                    registerMDI()
                End If
            End If
            If Not termPlan Is Nothing Then
                termPlan.Show()
                termPlan.BringToFront()
            End If
        End If
    End Sub

    Friend Sub replaceDummyCustomerInAppointments(ByVal aptDate As Date, ByVal custname As String, ByVal newCustId As Integer, ByVal newCustName As String)
        ' The call is forwarded only while the calendar is open. Otherwise it does nothing.
        If Not termPlan Is Nothing Then
            termPlan.replaceDummyCustomerInAppointments(aptDate, custname, newCustId, newCustName)
        End If
    End Sub

    Friend Sub GotoDate(ByVal dat As Date)
        ' Reuses the ribbon handler with Nothing arguments to open or reuse the calendar. The jump
        ' to the date happens only if the calendar opened, so when a check fails only the notice
        ' is shown.
        RibBarSchedule_ItemClick(Nothing, Nothing)
        If Not termPlan Is Nothing Then
            termPlan.GotoDate(dat)
        End If
    End Sub

End Class

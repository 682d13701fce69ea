' Builds and starts the main ribbon window. The constructor runs a fixed startup sequence: network
' check, stored-version handling, credentials, update check, database initialisation, plugin
' loading, special-edition branding, the installation assistant, the UI defaults, the card
' terminal and the TSE checks. Progress text and logos reach the splash screen through the shared
' fields _ControlToUpdate/_ImageToUpdate and _NewText/_NewImage, marshalled with Invoke. Any step
' that sets quitApplication causes the rest of the startup to be skipped. The shared instance
' _this links the constructor, the this property, Create and the TseOnlineFlag setter.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.IO
Imports DevExpress.XtraEditors
Imports SalonpilotPluginInterface
Imports DevExpress.XtraBars
Imports calrodex.DravaNia.SalonPilot

Partial Public Class ApplicationFrame
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private closeViaMenu As Boolean = False
    Private author As String = "Dipl.-Inform. Max Mustermann"
    Private dateofbirth As String = "19!63-10.11"
    Private ApplicationTitle As String = ""
    ''' <summary>
    ''' Set to True when the constructor shows the installation assistant; nothing here resets it.
    ''' </summary>
    Private InstallManagerIsOpen As Boolean = False

    ''' <summary>
    ''' Wraps _TerminalAPI, which the constructor assigns only when the "CC System OnOff" profile
    ''' value is true.
    ''' </summary>
    Property CCTerminal() As CCashCardGeneric
        Get
            Return _TerminalAPI
        End Get
        Set(ByVal value As CCashCardGeneric)
            _TerminalAPI = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the shared instance, which is assigned either by Create or by the constructor once
    ''' the database manager is set up.
    ''' </summary>
    Public Shared ReadOnly Property this() As ApplicationFrame
        Get
            Return _this
        End Get
    End Property
    ''' <summary>
    ''' Target of the next ReplaceInfoTextInSplashScreen call; callers must assign _ControlToUpdate
    ''' first.
    ''' </summary>
    Public ReadOnly Property ControlToUpdate() As Control
        Get
            Return _ControlToUpdate
        End Get
    End Property
    Public ReadOnly Property ImageToUpdate() As PictureEdit
        Get
            Return _ImageToUpdate
        End Get
    End Property

    ''' <summary>
    ''' The text is parked in the shared _NewText, and Invoke then runs ThreadSafeReplaceText
    ''' synchronously on the control's UI thread. Holding the lock for the whole call stops another
    ''' caller from overwriting _NewText before it is read. The control's handle must already exist.
    ''' </summary>
    Public Sub ReplaceInfoTextInSplashScreen(newText As String)
        SyncLock Me
            _NewText = newText
            ControlToUpdate.Invoke(New MethodInvoker(AddressOf ThreadSafeReplaceText))
        End SyncLock
    End Sub

    ''' <summary>
    ''' A Nothing logo is ignored, so the target image keeps its previous visibility and content.
    ''' </summary>
    Public Sub SetSpecialEditionLogo(logo As Image)
        SyncLock Me
            If (Not logo Is Nothing) Then
                _NewImage = logo
                ImageToUpdate.Invoke(New MethodInvoker(AddressOf ThreadSafeSELogo))
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' Set by a refused network warning, a failed database init, a failed TSE check or a launched
    ''' updater; the constructor checks it at the end.
    ''' </summary>
    Private quitApplication As Boolean = False

    Private Alerts As New List(Of Alerter3rdParty)

    ''' <summary>
    ''' Runs on the UI thread. It also makes the control visible, because the splash labels may
    ''' start hidden.
    ''' </summary>
    Private Sub ThreadSafeReplaceText()
        ControlToUpdate.Visible = True
        ControlToUpdate.Text = _NewText
    End Sub
    Private Sub ThreadSafeSELogo()
        ImageToUpdate.Visible = True
        ImageToUpdate.Image = _NewImage
    End Sub
    ''' <summary>
    ''' Only initialises credentials; the constructor calls it just before
    ''' StoreConnectionCredentials.
    ''' </summary>
    Private Sub CloseSplashScreen()
        InitializeCredentials()
    End Sub

    Friend Property ThreadAnchor As BackgroundWorker
        Get
            Return _bw
        End Get
        Set(value As BackgroundWorker)
            _bw = value
        End Set
    End Property
    Friend Property ThreadAnchorEMailReceive As BackgroundWorker
        Get
            Return _bwEMailReceive
        End Get
        Set(value As BackgroundWorker)
            _bwEMailReceive = value
        End Set
    End Property


    ''' <summary>
    ''' Lazily creates the instance with no database manager. Because the constructor itself assigns
    ''' _this, later calls return whichever instance was built first.
    ''' </summary>
    Public Shared Function Create() As ApplicationFrame
        If _this Is Nothing Then
            _this = New ApplicationFrame(Nothing)
        End If
        Return _this
    End Function

    ''' <summary>
    ''' Decrypts the connection string s, opens an OleDb connection, and executes a statement made
    ''' of the decrypted _alt_, the decrypted p and the suffix "] NULL". Every exception is
    ''' swallowed, so startup continues whether or not the statement ran.
    ''' </summary>
    Private Sub setp(s As String, p As String)
        Try
            Dim myAccessConn As New OleDb.OleDbConnection
            ' The decryption key is the year of GlobalCache.Today as text, so decryption depends
            ' on that value.
            Dim x As New CCryptWrapper(GlobalCache.Today.Year.ToString)
            myAccessConn.ConnectionString = x.DecryptData(s)
            myAccessConn.Open()
            Dim mycommand As New OleDb.OleDbCommand
            mycommand.Connection = myAccessConn
            Dim sq As String = String.Format("{0}{1}] NULL", x.DecryptData(_alt_), x.DecryptData(p))
            mycommand.CommandText = sq
            mycommand.ExecuteNonQuery()
            myAccessConn.Close()
        Catch ex As System.Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns an array of eight slots (indices 0 to 7), of which only 0 to 6 are filled. Each
    ''' plugin whose special-edition serial verifies overwrites slots 0 to 6, so the last verified
    ''' plugin wins. If no plugin verifies, every slot stays Nothing.
    ''' </summary>
    Private Function GetSELogos() As Image()

        ' dimensioning the art X:
        ' X_0 Manufacturer
        ' X_1 Program
        ' X_2 Article
        ' X_3 Application
        ' X_4 Report
        ' X_5 Background Application (dark)
        ' X_6 Background Application (bright)

        Dim imagelist(7) As Image

        Dim myPlugins As List(Of IPluginInterface) = CPlugInConnector.GetPluginsForFunction("SESerial")

        Dim ColorBG As CColor = New CColor(GetBackgroundColor)

        If Not (myPlugins Is Nothing) Then
            For Each MyPlugin As SalonpilotPluginInterface.IPluginInterface In myPlugins
                Dim seser As CSpecialEditionSerialVerifier = New CSpecialEditionSerialVerifier(MyPlugin.SESerial)
                If seser.verify Then
                    imagelist(0) = MyPlugin.GetManufacturerLogo(New Size(110, 110))
                    imagelist(1) = MyPlugin.GetProgramSELogo(New Size(200, 110))
                    imagelist(2) = MyPlugin.GetLogoForArticleMenu(New Size(32, 32))
                    imagelist(3) = MyPlugin.GetApplicationLogoRound(New Size(48, 48))
                    imagelist(4) = MyPlugin.GetReportLogo(New Size(32, 32))
                    imagelist(5) = MyPlugin.GetBackgroundSELogo(New Size(550, 120), False)
                    imagelist(6) = MyPlugin.GetBackgroundSELogo(New Size(550, 120), True)
                End If
            Next
        End If
        Return imagelist
    End Function

    ''' <summary>
    ''' Uses the same plugin loop as GetSELogos: ApplicationTitle takes the name of the last
    ''' verified plugin and stays unchanged if none verifies.
    ''' </summary>
    Private Sub SetSEName()
        Dim myPlugins As List(Of IPluginInterface) = CPlugInConnector.GetPluginsForFunction("SESerial")
        If Not (myPlugins Is Nothing) Then
            For Each MyPlugin As SalonpilotPluginInterface.IPluginInterface In myPlugins
                Dim seser As CSpecialEditionSerialVerifier = New CSpecialEditionSerialVerifier(MyPlugin.SESerial)
                If seser.verify Then
                    ApplicationTitle = MyPlugin.PluginName
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' _ImageToUpdate is a shared target, so it is pointed at each splash image just before the
    ''' matching SetSpecialEditionLogo call. Ribbon glyphs are replaced only for slots that hold an
    ''' image, so the defaults otherwise remain.
    ''' </summary>
    Private Sub SetSELogos(dlg As ApplicationSplashScreen)
        ArtImg = GetSELogos()
        _ImageToUpdate = dlg.ManufacturerImage
        SetSpecialEditionLogo(ArtImg(0))
        _ImageToUpdate = dlg.SpecialEditionImage
        SetSpecialEditionLogo(ArtImg(1))
        If Not ArtImg(2) Is Nothing Then
            RBarArticle.LargeGlyph = ArtImg(2)
        End If
        If Not ArtImg(3) Is Nothing Then
            RibbonApplicationControl.ApplicationIcon = ArtImg(3)
        End If
        If Not ArtImg(4) Is Nothing Then
            RBarSubPMPluginReports.LargeGlyph = ArtImg(4)
        End If
    End Sub

    ''' <summary>
    ''' Needs ArtImg from SetSELogos, whose array has eight entries, so the length test passes. A
    ''' background gray value below 64 selects slot 5; for example, gray 30 gives slot 5 and gray
    ''' 200 gives slot 6.
    ''' </summary>
    Private Sub GetBackgrounds()
        If ArtImg.Length > 5 Then
            Dim ColorBG As CColor = New CColor(GetBackgroundColor)
            SEBackgroundLogo = Nothing
            If ColorBG.GrayValue < 64 Then
                SEBackgroundLogo = ArtImg(5)
            Else
                SEBackgroundLogo = ArtImg(6)
            End If
        End If

        ' Loads the salon background from the stored path only when the file exists. The scaling
        ' factor is the stored width divided by the image width; for example, 800 over 1600 gives
        ' 0.5. A Nothing width gives 1.
        Dim o1 As Object
        o1 = CConfiguration.SysGetProfile("UsedBackgroundImage", "")
        If Not o1 Is Nothing Then
            If o1.ToString <> "" Then
                If File.Exists(o1) Then
                    SalonBackgroundLogo = System.Drawing.Image.FromFile(o1)
                    If Not SalonBackgroundLogo Is Nothing Then
                        Dim o2 As Object = CConfiguration.SysGetProfile("UsedBackgroundImageWidth", "")
                        If Not o2 Is Nothing Then
                            SalonBackgroundLogoscalingFactor = o2 / SalonBackgroundLogo.Width
                        Else
                            SalonBackgroundLogoscalingFactor = 1D
                        End If
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Shows the dialog only when counting raised no error and at least one update exists. The
    ''' count is returned in every case.
    ''' </summary>
    Private Function checkForUpdates() As Integer
        Dim count As Integer = CUpdateSalonpilot.CountAvailable
        If (Not CUpdateSalonpilot.hasError) AndAlso count > 0 Then
            Using mydlg As DlgUpdateSalonpilot = New DlgUpdateSalonpilot(count)
                If mydlg.ShowDialog = Windows.Forms.DialogResult.Yes Then
                    startUpdate()
                End If
            End Using
        End If
        Return count
    End Function

    ''' <summary>
    ''' Does nothing when the updater is missing. Otherwise Close releases the process handle
    ''' without waiting for the updater, and quitApplication makes startup stop at the final check.
    ''' </summary>
    Private Sub startUpdate()
        Dim updater As String = CApplicationManager.ProgramDirectory + "\salonpilot_updater.exe"
        If File.Exists(updater) Then
            Dim myp As System.Diagnostics.Process = System.Diagnostics.Process.Start(updater)
            myp.Close()
            quitApplication = True
        End If
    End Sub

    ''' <summary>
    ''' Startup sequence. Early Returns leave quitApplication True, and the later steps then never
    ''' run.
    ''' </summary>
    Public Sub New(ByVal dbManager As CDatabaseManager)
        Me.dbManager = dbManager

        isBusy = True

        InitializeComponent()

        ' When the user answers No, the constructor leaves before any global state is initialised.
        If My.Computer.Network.IsAvailable = False Then
            Dim x As MsgBoxResult = MsgBox("Ihr PC ist nicht ans Internet angeschlossen. " & vbNewLine & vbNewLine & _
                                           "Zur korrekten Verarbeitung der TSE Daten wird ein Internetanschluss zur Zeitsychronisation benötigt." & _
                                           "Sie können zwar fortfahren, aber der korrekte Betrieb mit TSE kann nicht mehr gewährleistet werden." & vbNewLine & vbNewLine & _
                                           "FORTFAHREN?", MsgBoxStyle.YesNo Or MsgBoxStyle.MsgBoxSetForeground)

            If x = MsgBoxResult.No Then
                quitApplication = True
                Return
            End If

        End If

        CGlobalVariables.InitGlobalVariables()

        Dim aVer As String = CConfiguration.SysGetProfile("Version", "")

        Dim myVer As CVersion
        If aVer Is Nothing Then
            aVer = ""
            myVer = New CVersion
        Else
            myVer = New CVersion(aVer)
        End If

        CloseSplashScreen()
        StoreConnectionCredentials()

        ' Runs setp only when the assistant has finished, the stored version parses, and its
        ' number is below 1437. Because the current version is stored right after, this happens
        ' once per upgrade.
        If (CConfiguration.SysGetProfile("InstallationAssistant", "") = "done") AndAlso
           (myVer.IsCorrect) AndAlso (myVer.Int < 1437) Then
            setp(_custCD_, _credp_)
            setp(_termCD_, _credp_)
        End If

        ' Composes the four assembly version parts separated by dots.
        Dim verstring As String = String.Format("{0}.{1}.{2}.{3}", _
                             My.Application.Info.Version.Major, _
                             My.Application.Info.Version.Minor, _
                             My.Application.Info.Version.Build, _
                             My.Application.Info.Version.Revision)
        CConfiguration.SysSetProfile(Of String)("Version", verstring, "")

        ' Writes the default host only when none is stored.
        Dim ftphost As String = CConfiguration.SysGetProfile("SalonpilotFtpHost", "")
        If String.IsNullOrEmpty(ftphost) Then
            CConfiguration.SysSetProfile(Of String)("SalonpilotFtpHost", "ftp-host.example", "")
        End If

        ' Defaults to True and is written back, so the key always exists afterwards.
        Dim isUpdateRequired As Boolean = CConfiguration.SysGetProfile(Of Boolean)("CheckForUpdates", True, "")

        If isUpdateRequired Then
            CConfiguration.SysSetProfile(Of Boolean)("CheckForUpdates", True, "")
            checkForUpdates()
        End If

        Dim tempApplication As MyApplication = MyApplication.Application
        Dim tempSplash As ApplicationSplashScreen = CType(tempApplication.SplashScreen(), ApplicationSplashScreen)

        ' Assigned before the rest of the startup so that the this property and the TseOnlineFlag
        ' setter reach this instance.
        _this = Me

        With tempSplash
            Dim sLicenseType As String = MyApplication.LicenseTypeText
            Me._ControlToUpdate = .LicenseLabel
            ReplaceInfoTextInSplashScreen(sLicenseType)

            Me._ControlToUpdate = .SerialNo
            ReplaceInfoTextInSplashScreen(String.Format("S/N: {0}", MyApplication.SerialNumber))

            Me._ControlToUpdate = .InfoLabel
            ReplaceInfoTextInSplashScreen("Initialisierung/Update der Datenbanken...")

            Cursor.Current = Cursors.WaitCursor
            ' A failing database init shows the message and aborts startup.
            Try
                Me.dbManager.Init(_credp_, _sysGRp_)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.MsgBoxSetForeground)
                quitApplication = True
                Return
            End Try
            Cursor.Current = Cursors.Default

            GlobalCache.InitGlobalCache()

            ' A wrong PC clock only triggers a warning; startup continues.
            If Not GlobalCache.IsPcTimeOk Then
                MsgBox("Die Computerzeit auf Ihrem PC ist ungenau." & vbNewLine & vbNewLine & _
                                               "Um Probleme mit der TSE zu vermeiden, korrigieren Sie bitte das Datum. " & _
                                               "Klicken Sie dazu mit der rechten Maustaste auf die Systemzeit und wählen Sie 'Datum/Uhrzeit ändern'. " & _
                                               "Am besten wählen Sie 'Uhrzeit automatisch festlegen'",
                                       MsgBoxStyle.MsgBoxSetForeground)
            End If

            CSkrData.CopyFromMasterdata()
            ReplaceInfoTextInSplashScreen("Plugins werden geladen...")
            ' Plugins must be loaded before SetSELogos and SetSEName, because both read the
            ' special-edition plugins.
            CPlugInConnector.LoadAllPlugins()

            SetSELogos(tempSplash)
            SetSEName()
            GetBackgrounds()
        End With

        Dim m_key As Keys = Control.ModifierKeys

        ' The assistant opens when it has not been completed, or when Ctrl and Alt are held during
        ' startup. Cancelling only shows a warning.
        If (CConfiguration.SysGetProfile("InstallationAssistant", "") <> "done") OrElse
                                ((m_key And Keys.Control) <> 0 AndAlso (m_key And Keys.Alt) <> 0) Then
            InstallManagerIsOpen = True
            Using dlgIa As DlgInstallationAssistent = New DlgInstallationAssistent()
                If dlgIa.ShowDialog = DialogResult.Cancel Then
                    MsgBox("Sie haben den Installationsassistenten abgebrochen. Bitte beachten Sie, " & vbNewLine & _
                   "dass Sie die Einstellungen manuell durchführen müssen, um einen einwandfreien " & vbNewLine & _
                   "Betrieb zu gewährleisten.", MsgBoxStyle.MsgBoxSetForeground)
                End If
            End Using
        End If

        InitRSS()

        Dim objectManager As CDbObjectManager = CDbObjectManager.Create

        ' Registers article and service objects, each on its own database connection, with the
        ' shared object manager.
        Dim myArticles As New CArticle(Me.dbManager.GetConnection("artikel", ""), Nothing)
        Dim myServices As New CService(Me.dbManager.GetConnection("service", ""), Nothing)
        objectManager.Add(myArticles)
        objectManager.Add(myServices)

        lastRibbon = RibbonPageSalon.Name
        SetLastDefaultRibbon()

        RibBarLogout.Visibility = BarItemVisibility.Never
        RibGrpStaff.Visible = False
        RButGallery.Visibility = BarItemVisibility.Never

        ' Sizes the form to the screen's working area, excluding the taskbar.
        Dim rec As Rectangle = My.Computer.Screen.WorkingArea
        Dim mySize As Size = Me.Size
        mySize.Height = rec.Height
        mySize.Width = rec.Width
        Me.Size = mySize

        Dim doBackup As Boolean

        doBackup = CType(CConfiguration.SysGetProfile("AutoBackupOn", ""), Boolean)
        Dim bkptime As Double = CType(CConfiguration.SysGetProfile("AutoBackupTime", ""), Double)


        Dim aSkin As String = CType(CConfiguration.SysGetProfile("UsedSkin", ""), String)
        ' An empty skin profile falls back to "Black".
        If aSkin = "" Then
            aSkin = "Black"
        End If

        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(aSkin)

        'clean backup dir from too old nonsense
        CBackup.cleanBackupAutoDir()

        ' The backup timer starts only when automatic backup is switched on, using the stored
        ' interval.
        If doBackup Then
            setBackupTimer(bkptime)
        End If

        statisticList = New List(Of MdiStatisticsMain)
        statisticPluginList = New List(Of MdiStatisticsMainPlugin)

        ReplaceInfoTextInSplashScreen("EC Cash Terminal wird gesucht...")

        Dim ccsystem As Object = CConfiguration.SysGetProfile(Of Boolean)("CC System OnOff", False, "")

        ' A terminal is created only when enabled, and ReadRegistry runs only if the factory
        ' returned a provider.
        If CBool(ccsystem) Then
            Dim cc As String = CConfiguration.SysGetProfile("CC System Provider", "")
            CCTerminal = CCashCardTerminalFabric.SetTerminalProvider(cc)
            If Not CCTerminal Is Nothing Then
                CCTerminal.ReadRegistry()
            End If
        End If

        ReplaceInfoTextInSplashScreen("TSE Initialisierung und Selbsttest ...")
        ' A failed TSE settings check ends startup here.
        If Me.dbManager.retrieveAndValidateTSESettings = False Then
            ' enforce exiting of salonpilot if TSE check failed
            quitApplication = True
            Return
        End If

        '##############################################################
        '
        ' fetching the TSE Company out of the company data list
        '
        If IsNothing(GlobalCache.Company) Then
            ' No list or more than one company turns the TSE flag off with a warning. Otherwise
            ' the first company's id is stored as "Subsidiary WhoAmI" and the cache is reloaded so
            ' that GlobalCache.Company resolves.
            Dim mylist As List(Of CDbSessionObject) = CCompanyData.retrieveList("")
            If IsNothing(mylist) Then
                MsgBox("Sie haben keine Firma in den Einstellungsdaten angegeben. Salonpilot benötigt diese Daten. Bitte konfigurieren Sie Ihren Salon in den Einstellungen.")
                TseOnlineFlag = False
            ElseIf mylist.Count > 1 Then
                MsgBox("Sie haben mehr als eine Firma in den Einstellungsdaten angegeben. Bitte legen Sie Ihren Salon in den Einstellungen fest.")
                TseOnlineFlag = False
            Else
                Dim aCompany As CCompanyData = mylist.FirstOrDefault
                CConfiguration.SysSetProfile(Of Integer)("Subsidiary WhoAmI", aCompany.id, "")
                GlobalCache.InitGlobalCache()
            End If
        End If

        ' The TSE availability check runs only once a company is known, and its result sets the
        ' online flag.
        If Not IsNothing(GlobalCache.Company) Then
            Cursor.Current = Cursors.WaitCursor
            Dim x As CTseManager = CTseManager.Create(GlobalCache.Company)
            Cursor.Current = Cursors.Default

            TseOnlineFlag = x.CheckTseAvailabilityAndNotifyUser
        End If

        ' Manufacturer reports and third-party data updates are skipped when startup is about to
        ' quit.
        If quitApplication = False Then
            InitManufacturerReports()
            CheckFor3rdPartyDataUpdate()
        End If
    End Sub


    ''' <summary>
    ''' The setter also refreshes the ribbon through _this, so it may only be set after the
    ''' constructor has assigned _this.
    ''' </summary>
    Public Shared Property TseOnlineFlag As Boolean
        Get
            Return _tseOnlineFlag
        End Get
        Set(value As Boolean)
            _tseOnlineFlag = value
            _this.UIClearingOnTseAvailability()
        End Set
    End Property
    ''' <summary>
    ''' Keeps the TSE ribbon button enabled exactly while TseOnlineFlag is True.
    ''' </summary>
    Public Sub UIClearingOnTseAvailability()
        RBarTSEAvailable.Enabled = TseOnlineFlag
    End Sub

End Class

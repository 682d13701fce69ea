' Runs the setup dialog for a TSE device. On Shown, the handler loads the stored profile and picks
' a path: a new drive letter, re-initialisation, decommissioning or reset of an active device, or
' fresh entry. The chosen path is kept in dialogState. The search and test buttons find the device
' by manufacturer and probe it, and a passing probe enables the login fields. OK validates the
' fields according to dialogState, writes the profile, creates the manager and initialises the
' module. For a full setup it also runs a self-test, asks for confirmation, sets up the device and
' stores a serial-number row for the current cash account.
Imports calrodex.TSE

Public Class DlgTseSetup

  ''' <summary>
  ''' Starts as a default profile. Shown replaces it with the stored profile, OK fills and writes
  ''' it, and TseConfigValues hands it to the caller.
  ''' </summary>
  Private config As TseProfileValues = New TseProfileValues()

  ''' <summary>
  ''' CmdOk_Click branches on this value: GeneralError cancels, OnlyDrive saves only name and drive,
  ''' and any other value takes the full validation and setup path.
  ''' </summary>
  Private dialogState As State



  Public Sub New()
    ' Dieser Aufruf ist für den Designer erforderlich.
    InitializeComponent()
    ' Initial behaves like All in CmdOk_Click, so all fields are required until Shown or the test
    ' handler chooses another state.
    dialogState = State.Initial
  End Sub

  ''' <summary>
  ''' Shown assigns OnlyDrive when a working device has moved to another drive and All when the
  ''' fields are prefilled for a full setup. Shown and the test handler assign GeneralError when the
  ''' access probe fails.
  ''' </summary>
  Private Enum State
    Initial
    OnlyDrive
    All
    Locked
    GeneralError
  End Enum


  ''' <summary>
  ''' Holds the values written by CmdOk_Click when the dialog closes with OK; otherwise it holds
  ''' whatever Shown loaded.
  ''' </summary>
  Public ReadOnly Property TseConfigValues() As TseProfileValues
    Get
      Return config
    End Get
  End Property

  Private Sub CmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOk.Click
    If (dialogState = State.GeneralError) Then
      MsgBox("Es liegt ein Fehler vor. Die TSE konnte nicht eingerichtet werden.")
      Me.DialogResult = Windows.Forms.DialogResult.Cancel
      Me.Close()
      Return
    End If
    ' In this branch the device was already set up, so Successful is set to True at once and no
    ' self-test or SetupTse runs; the manager is only rebuilt and the module initialised.
    If (dialogState = State.OnlyDrive) Then
      If (String.IsNullOrEmpty(NameTse.Text) Or String.IsNullOrEmpty(DriveTse.Text)) Then
        MsgBox("Alle Felder müssen ausgefüllt sein.")
        Return
      End If
      config.Manufacturer = NameTse.Text
      ' CChar keeps only the first character, so a drive text of "E:\" is stored as 'E'.
      config.TseDrive = CChar(DriveTse.Text)
      config.TseDriveAuto = TseDriveAuto.Checked
      config.Successful = True
      TseProfileValues.WriteToConfig(config)
      CTseManager.Create(GlobalCache.Company)
      'InitTseModule
      CTseManager.Manager.TseWrapper.InitTseModule()

      Me.DialogResult = Windows.Forms.DialogResult.OK
      Me.Close()
      Return
    End If

    ' The full path needs all five fields; the repeat fields for PIN and PUK are checked in the
    ' next step.
    If (String.IsNullOrEmpty(NameTse.Text) Or String.IsNullOrEmpty(DriveTse.Text) Or String.IsNullOrEmpty(PinTse.Text) Or String.IsNullOrEmpty(PukTse.Text) Or String.IsNullOrEmpty(ClientTse.Text)) Then
      MsgBox("Alle Felder müssen ausgefüllt sein.")

      Return
    End If

    If PinTse.Text <> PinTseW.Text Or PukTse.Text <> PukTseW.Text Then
      MsgBox("Sowohl PIN und PIN-Wiederholung als auch PUK und PUK-Wiederholung müssen jeweils identisch sein!")
      Return
    End If

    ' Only the length is checked, so "1234" fails and "12345" passes; characters other than digits
    ' are not rejected here.
    If Not PinTse.Text.Length = 5 Then
      MsgBox("Die PIN mkuss genau 5 Stellen lang sein.")
      Return
    End If

    If Not PukTse.Text.Length = 6 Then
      MsgBox("Die PUK mkuss genau 6 Stellen lang sein.")
      Return
    End If


    'Wenn wir hier ankommen dann haben wir alle Eingabedaten ausgefüllt und können eine TSE Initialisierung durchführen.

    config.Manufacturer = NameTse.Text
    config.TseDrive = CChar(DriveTse.Text)
    config.TseDriveAuto = TseDriveAuto.Checked
    config.Pin = PinTse.Text
    config.Puk = PukTse.Text
    config.ClientId = ClientTse.Text


    ' Successful is not touched on this path, so this write keeps the value loaded by Shown; it is
    ' updated only after the self-test or the setup.
    TseProfileValues.WriteToConfig(config)
    'Create the Manager and init the TSE Module
    CTseManager.Create(GlobalCache.Company)
    CTseManager.Manager.TseWrapper.InitTseModule()
    Dim tseWrapperGermany As CTseWrapperGermany = CTseManager.Manager.TseWrapper


    'Bevor wir die TSE einrichten, einen Selftest durchführen

    Dim result As Integer = tseWrapperGermany.RunSelfTest()
    ' Zero and TSE_ERROR_CLIENT_NOT_REGISTERED both count as a passed self-test. Any other code
    ' marks the stored config as not successful.
    If (result <> CTseAPIBase.TseErrorCode.TSE_ERROR_NOERROR) And Not (result = CTseAPIBase.TseErrorCode.TSE_ERROR_CLIENT_NOT_REGISTERED) Then
      ' Execution continues to the confirmation prompt after this failure, so the user can still
      ' go on to set up the device.
      MsgBox(String.Format("Der Selbsttest des TSE Moduls ist fehlerhaft. Fehlernummer: {0}", result))
      config.Successful = False
      TseProfileValues.WriteToConfig(config)
    End If

    ' Cancel leaves the dialog open, but the profile has already been written above.
    If (MsgBox("Bitte schreiben Sie alle Eingaben ab und heben Sie sie an einem sicheren Ort auf." + vbNewLine + vbNewLine + "Soll die TSE Hardware nun eingerichtet werden?", MsgBoxStyle.OkCancel) = vbCancel) Then
      Return
    End If


    'TSE Einrichtung
    If tseWrapperGermany.SetupTse(config) Then
      ' Writing the profile again stores Successful = True only after the device setup has
      ' succeeded.
      config.Successful = True
      TseProfileValues.WriteToConfig(config)
      Dim serial As CSerialNumbers
      ' A row is inserted only when none exists for this cash account at the current time;
      ' TsePublicKey in the cache is updated only for a newly inserted row.
      serial = CSerialNumbers.retrieveByDate(GlobalCache.CurrentCashAccount.id, GlobalCache.Now())
      If (IsNothing(serial)) Then
        Dim id As Integer = GlobalCache.CurrentCashAccount.id
        serial = New CSerialNumbers()
        serial.cashId = id
        serial.validFrom = GlobalCache.Now()
        serial.publicKey = CTseManager.Manager.TseWrapper.GetPublicKey()
        serial.serial = CTseManager.Manager.TseWrapper.GetSerialNumber()
        serial.insert()
        GlobalCache.TsePublicKey = serial.publicKey
      End If
    Else
      ' The dialog stays open, so the user can correct the fields and press OK again.
      MsgBox("Die Einrichtung des TSE ist fehlgeschlagen. Bitte wenden Sie sich an den Support.")
      Return
    End If

    Me.DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub CmdSearchTse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSearchTse.Click

    ' The name is upper-cased before the search, and this upper-case form is written back into the
    ' field when a drive is found.
    Dim manufacturer As String = NameTse.EditValue.ToUpper()

    If Not String.IsNullOrEmpty(manufacturer) Then
      Dim cDrive As String = SearchTse(manufacturer)
      ' The drive field changes only on a hit; an empty result leaves both fields as they were.
      If Not String.IsNullOrEmpty(cDrive) Then
        NameTse.EditValue = manufacturer
        DriveTse.EditValue = cDrive
      End If
    End If

  End Sub

  ''' <summary>
  ''' Returns "" when the name is empty or no manager exists; otherwise returns what FindTse gives
  ''' for the upper-case name.
  ''' </summary>
  Private Function SearchTse(manufacturerName As String) As String
    If String.IsNullOrEmpty(manufacturerName) Then Return ""
    If IsNothing(CTseManager.Manager) Then
      Return ""
    Else
      Return CTseManager.Manager.FindTse(manufacturerName.ToUpper)
    End If
  End Function

  Private Sub CmdTestTse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTestTse.Click
    'Testroutine für den TSE:
    'Verbindung zum TSE herstellen:
    'Wenn das funktioniert dann wird die UI erreichbar gemacht.
    'Wenn es nicht klappt, gibt es eine Fehlermeldung und Close.
    If String.IsNullOrEmpty(DriveTse.EditValue) Then
      Return
    End If
    Try
      ' With no manager the probe is skipped, and the login group below is still enabled.
      If Not IsNothing(CTseManager.Manager) Then

        Cursor.Current = Cursors.WaitCursor

        Dim ErrorCode As Object = CTseManager.Manager.TestIfTseIsAccessable(NameTse.EditValue, DriveTse.EditValue)

        ' The same two codes that pass the self-test in CmdOk_Click count as reachable here.
        Dim b1 As Boolean = (ErrorCode = CTseAPIBase.TseErrorCode.TSE_ERROR_NOERROR) Or (ErrorCode = CTseAPIBase.TseErrorCode.TSE_ERROR_CLIENT_NOT_REGISTERED)
        Cursor.Current = Cursors.Default
        If Not b1 Then
          MsgBox(String.Format("Auf die TSE kann nicht zugegriffen werden. " + vbNewLine + "Fehler: {0} " + vbNewLine + "Bitte wenden Sie sich an den Support", CTseManager.Manager.GetErrorMessage(CInt(ErrorCode))))

          ' A failed probe puts the dialog into GeneralError and closes it with Cancel.
          dialogState = State.GeneralError
          Me.DialogResult = Windows.Forms.DialogResult.Cancel
          Me.Close()
          Return

        End If

        MsgBox("Die TSE ist verfügbar und der Selbsttest konnte erfolgreich ausgeführt werden.")
      End If

      ' In OnlyDrive the login fields stay disabled, because OK then needs only the name and the
      ' drive.
      If (Not dialogState = State.OnlyDrive) Then
        LoginDataGroup.Enabled = True
      End If
    Catch ex As Exception
      ' An exception shows only a message; dialogState and the fields stay unchanged.
      MsgBox("Auf die TSE kann nicht zugegriffen werden. Bitte wenden Sie sich an den Support")
    End Try
  End Sub

  Private Sub DlgTseSetup_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
    Dim tseWrapperGermany As CTseWrapperGermany = Nothing
    ' This serial number is later compared with the stored ClientId to detect a changed client.
    Dim clientId As String = DravaNia.SalonPilot.MyApplication.SerialNumber()
    If Not IsNothing(CTseManager.Manager) Then
      tseWrapperGermany = CTseManager.Manager.TseWrapper
    End If
    ' The next branch runs when the manager reports no device available even though the stored
    ' profile says setup succeeded.
    config = TseProfileValues.GetFromConfig()
    'Wenn noch kein TSE konfiguriert ist dann muss erst eine Config eingelesen werden.
    If (Not CTseManager.IsTseAvailable()) And (config.Successful = True) Then
      'Suche TSE
      Dim cDrive As String = ""
      'Wenn eine Config da ist dann sollen wieder die Identen Daten wieder verwendet werden, es sei denn, der Namen ist nicht bekannt
      Dim mfstr As String = config.Manufacturer.ToUpper
      If Not String.IsNullOrEmpty(mfstr) Then
        cDrive = SearchTse(mfstr)
      End If
      ' Example: stored drive 'E' and FindTse returns "F", so the fields are prefilled and
      ' OnlyDrive is chosen. An empty result or "E" leads instead to the re-initialisation path.
      If Not String.IsNullOrEmpty(cDrive) And Not cDrive = CStr(config.TseDrive) Then
        NameTse.Text = config.Manufacturer
        DriveTse.Text = cDrive
        TseDriveAuto.Checked = config.TseDriveAuto
        PinTse.Text = config.Pin
        PukTse.Text = config.Puk
        ClientTse.Text = config.ClientId
        config.TseDrive = CChar(cDrive)
        MsgBox(String.Format("Die TSE wurde nicht gefunden, war aber schon aktiv. Evtl hat Windows den Laufwerksbuchstaben für die TSE von '{0}' geändert.", config.Manufacturer))
        dialogState = State.OnlyDrive
        ' Returning here skips the Successful-based checks below.
        Return
      Else


        MsgBox("Es muss ein Selbsttest der TSE durchgeführt werden, der ein wenig dauern kann.")
        If Not IsNothing(CTseManager.Manager) Then
          Cursor.Current = Cursors.WaitCursor
          Dim ErrorCode = CTseManager.Manager.TestIfTseIsAccessable(config.Manufacturer, CStr(config.TseDrive))
          Dim b1 As Boolean = (ErrorCode <> CTseAPIBase.TseErrorCode.TSE_ERROR_NOERROR) And (ErrorCode <> CTseAPIBase.TseErrorCode.TSE_ERROR_CLIENT_NOT_REGISTERED)
          Cursor.Current = Cursors.Default
          If b1 Then
            MsgBox(String.Format("Auf die TSE kann nicht zugegriffen werden. " + vbNewLine + "Fehler: {0} " + vbNewLine + "Bitte wenden Sie sich an den Support", CTseManager.Manager.GetErrorMessage(CInt(ErrorCode))))
            dialogState = State.GeneralError
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
            Return
          End If
        End If
        ' Config.Successful is still True after this branch, so the client-id and active-device
        ' checks below run as well.
        MsgBox(String.Format("Die TSE {0} wurde gefunden, ist aber noch nicht initialisiert obwohl schon Konfigurationsdaten vorliegen. Die TSE muss erneut initialisiert werden.", config.Manufacturer))
        LoginDataGroup.Enabled = True
        ClientTse.Enabled = True
        CmdTestTse.Visible = False
        NameTse.Text = config.Manufacturer
        DriveTse.Text = config.TseDrive
        PinTse.Text = config.Pin
        PukTse.Text = config.Puk
        ClientTse.Text = config.ClientId
        dialogState = State.All
      End If
    End If

    ' A profile not marked successful is simply prefilled for a full setup.
    If Not config.Successful Then
      NameTse.Text = config.Manufacturer
      DriveTse.Text = config.TseDrive
      PinTse.Text = config.Pin
      PukTse.Text = config.Puk
      ClientTse.Text = config.ClientId
      dialogState = State.All
    Else
      'Config war schon da. Jetzt wird der Button "suchen TSE" angezeigt.
      'Was ist, wenn die Client-ID nicht mehr passt?
      If Not clientId = config.ClientId Then
        Dim msgResult As Object = MsgBox("Die Client-ID für ihre TSE hat sich verändert. Bitte kontaktieren Sie den Support.")
        CTseManager.SetTSEInvalid()
        ApplicationFrame.TseOnlineFlag = False
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
      Else
        ' Only an active device leads to the replace or reset prompts; for any other code the
        ' state set above stays in force.
        If tseWrapperGermany.IsTseActive = CTseAPIBase.TseErrorCode.TSE_ERROR_NOERROR Then
          Dim result As Object = MsgBox("Die TSE ist bereits eingerichtet und aktiv. Möchten Sie es außer Betrieb nehmen und durch ein neues ersetzen?", vbYesNo)
          If result = vbYes Then

            Dim askPinAgain As Boolean = False
            'TSE muss nun außer Betrieb genommen werden.
            Dim dlgPin As New DlgEingabetext("TSE außer Betrieb nehmen", "Zur Dekomissionierung des TSE geben Sie bitte" + vbNewLine + "die Admin PIN des TSE ein.", 5, True, True)
            ' The prompt repeats after each wrong PIN and stops on a PIN that matches the stored
            ' one or when the PIN dialog is not confirmed.
            Do
              dlgPin.ShowDialog()
              If (dlgPin.DialogResult = Windows.Forms.DialogResult.OK) Then
                If (dlgPin.Value = config.Pin) Then
                  tseWrapperGermany.DecommissionTse()
                  MsgBox("Sie können die alte TSE nun entfernen.")
                  MsgBox("Stecken Sie die neue TSE ein.")
                  askPinAgain = False
                Else
                  askPinAgain = True
                  MsgBox("Falsche PIN")
                End If
              Else
                askPinAgain = False
              End If
            Loop While (askPinAgain)
          Else
            ' The result of FactoryReset is ignored; after a reset attempt or a decommissioning,
            ' the fields are prefilled and the state becomes All.
            result = MsgBox("Möchten Sie die TSE zurücksetzen?", vbYesNo)
            If result = vbYes Then
              'Reset eingeben
              FactoryReset()
            Else
              'Abort
              Me.DialogResult = Windows.Forms.DialogResult.Cancel
              Me.Close()
              Return
            End If
          End If

          NameTse.Text = config.Manufacturer
          DriveTse.Text = config.TseDrive
          PinTse.Text = config.Pin
          PukTse.Text = config.Puk
          ClientTse.Text = config.ClientId
          dialogState = State.All
        End If
      End If
    End If
  End Sub
  ''' <summary>
  ''' Returns True only when the password dialog is confirmed, the entry matches the fixed reset
  ''' password and a wrapper exists; otherwise returns False without any reset.
  ''' </summary>
  Private Function FactoryReset() As Boolean
    Dim dlgPassword As New DlgEingabetextSternchen("Rücksetzpasswort", "Geben Sie das Passwort ein", 0, True, True)

    If (dlgPassword.ShowDialog() = Windows.Forms.DialogResult.OK) Then
      If (dlgPassword.Value = "<RESET_PASSWORD>") Then
        Dim tseWrapperGermany As CTseWrapperGermany = CTseManager.Manager.TseWrapper
        If Not IsNothing(tseWrapperGermany) Then
          tseWrapperGermany.FactoryReset()
          Return True
        End If
      End If
    End If
    Return False
  End Function
End Class

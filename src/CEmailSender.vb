' Sends mail over SMTP with Chilkat's MailMan, taking host, credentials, port, auth method and
' SSL/TLS from a CEmailSendConnectionData. Messages can be sent directly with SendMail, or saved
' as .msg files in an Outbox folder with Save and sent later by SendMailFromOutbox. The outbox run
' sends the oldest file first, deletes each sent file and moves failures into an Error subfolder.
' Every send opens a connection, checks the login, retries and closes again. hasErrors and
' errMessage describe the last operation, while errMessList gathers one message per failed outbox
' file.
Imports System.IO
Public Class CEmailSender
    Implements IDisposable

    Private WithEvents mailComponent As Chilkat.MailMan
    Private email As Chilkat.Email
    ''' <summary>
    ''' Init copies every setting from here into the mail component, so later changes to this object
    ''' take effect only at the next Init, which ReloadConnectionData runs.
    ''' </summary>
    Private conDat As CEmailSendConnectionData

    Private _lstMails As List(Of CEmailMessage)

    Public hasErrors As Boolean
    Public errMessage As String
    ''' <summary>
    ''' clear() leaves this list alone, so messages gather across SendMailFromOutbox calls until
    ''' Dispose empties it.
    ''' </summary>
    Public errMessList As New List(Of String)

    Public Delegate Sub OnProgressEventHandler(ByVal percentage As Decimal)
    Public OnProgress As OnProgressEventHandler


    Private ReadOnly Property _serverName As String
        Get
            Return conDat.Server
        End Get
    End Property

    Private ReadOnly Property _userName As String
        Get
            Return conDat.User
        End Get
    End Property

    Private ReadOnly Property _pwd As String
        Get
            Return conDat.Pass
        End Get
    End Property

    Private ReadOnly Property _port As Integer
        Get
            Return conDat.Port
        End Get
    End Property

    ''' <summary>
    ''' The Select has no Case Else, so a number outside E_AUTHMODE yields "NONE" and Init then sets
    ''' no auth method.
    ''' </summary>
    Private ReadOnly Property _authMode As String
        Get
            Dim result As String = "NONE"
            Select Case conDat.AuthMode
                Case CEmailSendConnectionData.E_AUTHMODE.NONE
                    result = "NONE"
                Case CEmailSendConnectionData.E_AUTHMODE.LOGIN
                    result = "LOGIN"
                Case CEmailSendConnectionData.E_AUTHMODE.PLAIN
                    result = "PLAIN"
                Case CEmailSendConnectionData.E_AUTHMODE.CRAM_MD5
                    result = "CRAM-MD5"
                Case CEmailSendConnectionData.E_AUTHMODE.MTLN
                    result = "MTLN"
            End Select
            Return result
        End Get
    End Property

    Private ReadOnly Property _sslMode() As Boolean
        Get
            Return conDat.SSL
        End Get
    End Property

    Private ReadOnly Property _tslMode() As Boolean
        Get
            Return conDat.TLS
        End Get
    End Property

    Private ReadOnly Property _sslProtocol As String
        Get
            Return mailComponent.SslProtocol
        End Get
    End Property


    Friend ReadOnly Property OutMailList As List(Of CEmailMessage)
        Get
            Return _lstMails
        End Get
    End Property

    ''' <summary>
    ''' authNeeded is passed where an E_AUTHMODE is expected, and False converts to 0, which is
    ''' NONE. The password is used for SMTP exactly as given, not decrypted.
    ''' </summary>
    Public Sub New(ByVal serverName As String, ByVal userName As String, ByVal pwd As String, ByVal authNeeded As Boolean, Optional ByVal port As Integer = 25)
        mailComponent = New Chilkat.MailMan()
        email = New Chilkat.Email()
        _lstMails = New List(Of CEmailMessage)
        SetConnectionData(New CEmailSendConnectionData(serverName, userName, pwd, authNeeded, port))
    End Sub

    Public Sub New()
        mailComponent = New Chilkat.MailMan()
        email = New Chilkat.Email()
        _lstMails = New List(Of CEmailMessage)
        SetConnectionData(New CEmailSendConnectionData)
    End Sub

    Public Sub New(ByVal _connectionData As CEmailSendConnectionData)
        mailComponent = New Chilkat.MailMan()
        email = New Chilkat.Email()
        _lstMails = New List(Of CEmailMessage)
        SetConnectionData(_connectionData)
    End Sub

    ''' <summary>
    ''' The connection data must be set before Init, because Init reads every SMTP setting through
    ''' conDat.
    ''' </summary>
    Private Sub SetConnectionData(ByVal cd As CEmailSendConnectionData)
        conDat = cd
        clear()
        Init()
    End Sub

    Public Sub ReloadConnectionData()
        conDat.ReloadConnectionData()
        Init()
    End Sub

    Public Function isValid() As Boolean
        Return conDat.isValid
    End Function

    ''' <summary>
    ''' If unlocking fails, the method returns before any SMTP setting is applied, so host, port and
    ''' credentials keep whatever values they had before.
    ''' </summary>
    Private Sub Init()
        With mailComponent
            Dim success As Boolean
            success = .UnlockComponent("YOUR_CHILKAT_UNLOCK_CODE")
            If (success <> True) Then
                MsgBox("Keine Lizenz zum Empfangen von E-Mails", MsgBoxStyle.MsgBoxSetForeground)
                Exit Sub
            End If
            .SmtpHost = _serverName
            .SmtpPort = _port
            .SmtpUsername = _userName
            .SmtpPassword = _pwd
            ' For NONE no method is assigned, leaving the component's own auth choice in place.
            If ((_authMode <> "NONE") AndAlso (_authMode <> "")) Then .SmtpAuthMethod = _authMode
            .SmtpSsl = _sslMode
            .StartTLS = _tslMode
            .EnableEvents = True

        End With
    End Sub

    Private Sub clear()
        hasErrors = False : errMessage = ""
    End Sub

    ''' <summary>
    ''' Succeeds only when both the connection check and the login check pass. A failed connection
    ''' check skips the login check.
    ''' </summary>
    Friend Function Verify() As Boolean
        Dim success As Boolean = False
        If mailComponent.VerifySmtpConnection() Then
            success = True
            success = mailComponent.VerifySmtpLogin()
        End If
        Return success
    End Function

    ''' <summary>
    ''' Holds the result of the last Connect; Close calls CloseSmtpConnection only when it is True.
    ''' </summary>
    Dim isConnected As Boolean = False
    Friend Function Connect() As Boolean
        isConnected = mailComponent.OpenSmtpConnection()
        Return isConnected
    End Function

    Friend Sub Close()
        If isConnected Then mailComponent.CloseSmtpConnection()
    End Sub

    ''' <summary>
    ''' Returns True only if a send succeeded. On failure errMessage tells the cause: an invalid
    ''' address, a failed login, a rejected mailbox or Chilkat's own error text.
    ''' </summary>
    Public Function SendMail(ByVal mail As CEmailMessage) As Boolean
        Dim success As Boolean = False
        clear()

        With mail
            ' The sender from the connection data replaces any From the message already had.
            .FromAddress = conDat.SenderEmailAdr
            .FromName = conDat.SenderName
        End With

        If mail.isValidEmail Then
            mail.VerboseLogging = False
            mailComponent.LogMailSentFilename = ""
            Dim count As Integer = 1
            If Connect() Then
                If mailComponent.VerifySmtpLogin Then
                    ' count starts at 1 and the loop stops at 10, so there are at most nine send
                    ' attempts. For example, eight failures and then a success stop with count =
                    ' 10.
                    Do Until success Or count = 10
                        success = mailComponent.SendEmail(mail)
                        count += 1
                    Loop
                    Me.Close()
                Else
                    success = False
                    hasErrors = True
                    errMessage = "Es konnte keine Verbindung zum SMTP Server hergestellt werden."
                End If
            End If
        Else
            hasErrors = True
            errMessage = "Ungueltige E-Mail Adresse: " & mail.recipient
        End If

        ' errMessage is still empty here when Connect or every send attempt failed, so the cause
        ' is taken from Chilkat's error text.
        If Not (success) And (errMessage = "") Then
            hasErrors = True
            ' A "550" anywhere in the error text is reported as the mailbox needing a password,
            ' naming the configured SMTP user.
            If (mailComponent.LastErrorText.Contains("550")) Then
                errMessage = String.Format("Das Postfach {0} benoetigt ein Passwort zum Versenden der E-Mail.", mailComponent.SmtpUsername)

            Else
                errMessage = mailComponent.LastErrorText
            End If

        End If

        Return success
    End Function

    ''' <summary>
    ''' Sends a saved .msg file. A missing file returns False without setting hasErrors or
    ''' errMessage.
    ''' </summary>
    Public Function SendMail(ByVal MailFile As String) As Boolean
        Dim success As Boolean = False
        clear()
        If File.Exists(MailFile) Then
            ' Replaces the email field, so attachments set earlier through setAttachments do not
            ' carry over to this send.
            email = New Chilkat.Email()

            With email
                Dim count As Integer = 1
                Dim failCause As String = ""
                If (Connect) Then
                    Try
                        If (email.LoadEml(MailFile)) Then
                            If mailComponent.VerifySmtpLogin Then

                                ' Same retry rule as the other SendMail: at most nine attempts.
                                Do Until success Or count = 10
                                    success = mailComponent.SendEmail(email)
                                    count += 1
                                Loop
                            Else
                                success = False
                                errMessage = "Es konnte keine Verbindung zum SMTP Server hergestellt werden."
                            End If
                        End If

                    Catch ex As Exception
                        Me.Close()
                        success = False
                        failCause = ex.Message
                    End Try
                Else
                    success = False
                End If
                ' Any failure, including a failed file load or login, gets this message, which
                ' overwrites the earlier text. It names the first recipient and the subject, and
                ' gives the exception text if there was one, otherwise Chilkat's error text.
                If Not success Then
                    errMessage = String.Format("Fehler bei: {0}   E-Mail:{1}  - {2}", .GetToAddr(0), .Subject, If(failCause <> "", failCause, mailComponent.LastErrorText))
                    hasErrors = True
                End If
                Me.Close()

            End With
        End If
        Return success

    End Function

    Public Function LastError() As String
        Return mailComponent.LastErrorText
    End Function


    ''' <summary>
    ''' Every mail is saved even after a failure, and the result is True only if all saves returned
    ''' a path. errMessage then holds the last failure.
    ''' </summary>
    Public Function Save(ByVal mails As List(Of CEmailMessage), Optional ByVal path As String = "") As Boolean
        Dim success As Boolean = True
        clear()
        For Each m As CEmailMessage In mails
            success = success And (Save(m, path) <> "")
        Next
        Return success
    End Function

    ''' <summary>
    ''' Resets the SMTP session through Chilkat's SmtpReset.
    ''' </summary>
    Public Sub StopProcess()
        mailComponent.SmtpReset()
    End Sub


    ''' <summary>
    ''' The given files replace all earlier attachments of the email field. Nothing or an empty list
    ''' just removes them.
    ''' </summary>
    Public Sub setAttachments(ByVal att As List(Of String))
        email.DropAttachments()

        If (att IsNot Nothing) AndAlso (att.Count > 0) Then
            For Each f As String In att
                email.AddFileAttachment(f)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Returns the full path of the written file, or an empty string on failure, in which case
    ''' hasErrors and errMessage are set. The Error subfolder is created here too, ready for
    ''' SendMailFromOutbox.
    ''' </summary>
    Public Function Save(ByVal mail As CEmailMessage, Optional ByVal path As String = "") As String
        Dim success As String = ""
        Dim count As Integer = 1
        Dim outputFile, outputFileBase As String

        If (path = "") Then
            path = CApplicationManager.UserDataDirectory & "\Outbox"
        Else
            If Not path.EndsWith("\") Then path = path & "\"
        End If

        If Not System.IO.Directory.Exists(path) Then
            System.IO.Directory.CreateDirectory(path)
        End If

        If Not System.IO.Directory.Exists(path & "\Error") Then
            System.IO.Directory.CreateDirectory(path & "\Error")
        End If

        If (path <> "") Then

            ' The name has second resolution. A second save in the same second gets "_1.msg", a
            ' third "_2.msg", and so on until a free name is found.
            outputFileBase = String.Format("{0}\Mail_{1}", path, Format(Now, "yyyyMMdd_hhmmss"))
            outputFile = String.Format("{0}.msg", outputFileBase)
            While File.Exists(outputFile)
                outputFile = String.Format("{0}_{1}.msg", outputFileBase, count.ToString)
                count += 1
            End While
            With mail

                ' The configured sender is written into the mail before saving, so the file
                ' already carries the From that SendMail would set.
                .FromAddress = conDat.SenderEmailAdr
                .FromName = conDat.SenderName

                If .SaveEml(outputFile) = True Then
                    success = outputFile
                End If

            End With

        End If

        If success = "" Then
            hasErrors = True
            errMessage = String.Format("Empfanger: {0}    ->  Fehlermeldung: {1}", mail.recipient, mailComponent.LastErrorText)
        End If

        Return success
    End Function

    ''' <summary>
    ''' Sends every .msg file in the folder and returns nothing. The outcome is read from hasErrors,
    ''' errMessage and errMessList.
    ''' </summary>
    Public Sub SendMailFromOutbox(Optional ByVal path As String = "")
        Dim mailList As New List(Of FileInfo)

        Dim singleFile As FileInfo
        Dim errorDirectory As String = ""

        If (path = "") Then
            path = CApplicationManager.UserDataDirectory + "\Outbox"
        Else
            If Not path.EndsWith("\") Then path = path & "\"
        End If

        If Not System.IO.Directory.Exists(path) Then
            System.IO.Directory.CreateDirectory(path)
        End If

        errorDirectory = path & "\Error\"

        Dim files As String()
        files = System.IO.Directory.GetFiles(path, "*.msg")

        For Each curFile As String In files
            singleFile = New FileInfo(curFile)
            ' A three-letter pattern such as "*.msg" can also match longer extensions in
            ' Directory.GetFiles, so only files whose extension is exactly ".msg" are kept.
            If singleFile.Extension = ".msg" Then
                mailList.Add(singleFile)
            End If
        Next

        Dim success As Boolean
        If (mailList.Count > 0) Then
            ' Sorted by creation time, oldest first, so mails go out in the order they were saved.
            mailList.Sort(AddressOf compareFiles)
            Try
                For Each currMail As FileInfo In mailList
                    success = SendMail(currMail.FullName)
                    If (success) Then
                        currMail.Delete()
                    Else
                        hasErrors = True
                        errMessList.Add(errMessage)
                        ' A failed file is moved into the Error subfolder, so the next outbox run
                        ' does not try it again. If a file of the same name is already there,
                        ' MoveTo throws and the catch below ends the run.
                        currMail.MoveTo(errorDirectory & currMail.Name)

                    End If
                Next
            Catch ex As System.Exception
                ' An exception stops the loop; files not yet handled stay in the outbox for a
                ' later call.
                Dim exMesssage As String = ex.Message
                hasErrors = True
                errMessage = exMesssage
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Orders files by creation time, with Nothing sorting before any file. Two Nothing entries, or
    ''' equal creation times, compare as 0.
    ''' </summary>
    Private Shared Function compareFiles(ByVal f1 As FileInfo, ByVal f2 As FileInfo) As Integer
        Dim result As Integer
        If f1 Is Nothing Then
            If f2 Is Nothing Then
                result = 0
            Else
                result = -1
            End If
        Else
            If f2 Is Nothing Then
                result = 1
            Else
                If (f1.CreationTime > f2.CreationTime) Then
                    result = 1
                ElseIf (f1.CreationTime < f2.CreationTime) Then
                    result = -1
                Else
                    result = 0
                End If
            End If
        End If
        Return result
    End Function


    ''' <summary>
    ''' Decrypts pass with the given key through CCryptWrapper, the same scheme
    ''' CEmailSendConnectionData uses to store the password.
    ''' </summary>
    Protected Function Decrypt(ByVal key As String, ByVal pass As String) As String
        Dim crypt As New CCryptWrapper(key)
        Return crypt.DecryptData(pass)
    End Function


#Region "IDisposable Support"
    Private disposedValue As Boolean = False ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Empties both lists and closes the connection; disposedValue makes later calls do
        ' nothing.
        If Not Me.disposedValue Then
            If disposing Then
            End If
            If _lstMails IsNot Nothing Then _lstMails.Clear()
            If errMessList IsNot Nothing Then errMessList.Clear()
            Close()
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
#End Region
End Class

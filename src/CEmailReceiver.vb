''' <summary>
''' Fetches mail from a POP3 server with Chilkat's MailMan and turns each message into a
''' CEmailMessage kept in ReceivedMailList. The constructor decrypts the given password, using the
''' user name followed by the server name as the key. It then sets host, port and SSL and unlocks
''' the component. ReceiveMail copies the server's messages and writes each to a file in the Inbox
''' folder under the user data directory. It loads each file back, can delete the originals on the
''' server, and ends the session. hasErrors and errMessage describe only the last call.
''' </summary>
Public Class CEmailReceiver
    Implements IDisposable

    Private WithEvents emailComponent As Chilkat.MailMan
    Private email As Chilkat.Email

    Private _serverName As String
    Private _userName As String
    Private _pwd As String
    Private _port As Integer
    Private _authMode As Boolean

    ''' <summary>
    ''' Stays Nothing until a ReceiveMail call gets a bundle back, and each such call replaces it
    ''' with a fresh list, so earlier results are not kept.
    ''' </summary>
    Private _lstMails As CEmailList

    Public hasErrors As Boolean
    Public errMessage As String
    Private connected As Boolean

    Friend ReadOnly Property ReceivedMailList As CEmailList
        Get
            Return _lstMails
        End Get
    End Property

    ''' <summary>
    ''' pwd must be the encrypted password as CEmailSendConnectionData stores it. The key is
    ''' userName followed by serverName, the same order SaveConnectionData uses, so swapping the two
    ''' would decrypt to the wrong text.
    ''' </summary>
    Public Sub New(ByVal serverName As String, ByVal userName As String, ByVal pwd As String, Optional ByVal port As Integer = 110, Optional ByVal ssl As Boolean = False)
        emailComponent = New Chilkat.MailMan()
        email = New Chilkat.Email()


        _serverName = serverName
        _userName = userName
        _pwd = pwd
        _port = port
        With emailComponent
            .MailHost = serverName
            .PopUsername = userName
            .PopPassword = Decrypt(userName & serverName, pwd)
            .MailPort = port
            .PopSsl = ssl
        End With

        clear()
        Init()
    End Sub

    Private Sub clear()
        hasErrors = False : errMessage = ""
    End Sub

    Private Sub Init()
        With emailComponent
            Dim success As Boolean
            success = .UnlockComponent("YOUR_CHILKAT_UNLOCK_CODE")
            If (success <> True) Then
                MsgBox("Keine Lizenz zum Verschicken von E-Mails", MsgBoxStyle.MsgBoxSetForeground)
            End If
        End With
    End Sub

    ''' <summary>
    ''' An open session is ended without QUIT before a new one begins. DoEvents lets pending window
    ''' messages run before the connect call. The result is kept in connected so that the next
    ''' Connect knows whether to close first.
    ''' </summary>
    Friend Function Connect() As Boolean
        If connected Then Close()
        Application.DoEvents()

        connected = emailComponent.Pop3BeginSession()
        Return connected
    End Function

    Friend Sub Close()
        emailComponent.Pop3EndSessionNoQuit()
    End Sub

    Friend Sub Disconnect()
        emailComponent.Pop3EndSession()
    End Sub

    Friend Function ReceiveMail(ByVal deleteReadMail As Boolean) As Boolean
        hasErrors = False : errMessage = ""
        Dim path As String = CApplicationManager.UserDataDirectory + "\Inbox"
        Dim outputFile As String
        Dim singleMail As CEmailMessage = Nothing

        Dim em As Chilkat.EmailBundle
        Dim i As Long
        If Not System.IO.Directory.Exists(path) Then
            System.IO.Directory.CreateDirectory(path)
        End If

        With emailComponent
            em = .CopyMail()
            If (em IsNot Nothing) Then
                ' The fetched mails are plain Chilkat mails: each is copied into a CEmailMessage through
                ' its file in the Inbox folder.
                _lstMails = New CEmailList(New Chilkat.EmailBundle)
                ' The bundle index runs from 0, so with three messages i takes 0, 1 and 2. An
                ' empty bundle adds nothing and leaves an empty list.
                For i = 0 To em.MessageCount - 1
                    ' The timestamp is read per message and has second resolution, so the index
                    ' keeps the names within one call apart; the third message of a call ends in
                    ' "_2.txt".
                    outputFile = String.Format("{0}\Mail_{1}_{2}.txt", path, Format(Now, "yyyyMMdd_HHmmss"), i)
                    singleMail = New CEmailMessage
                    em.GetEmail(i).SaveEml(outputFile)
                    singleMail.LoadEml(outputFile)
                    singleMail.path = outputFile
                    _lstMails.Add(singleMail)
                Next
                ' Deletion happens only after every message has been saved and loaded. A failed
                ' delete keeps the local copies and the list, and records Chilkat's error text.
                If (deleteReadMail) Then
                    If (.DeleteBundle(em) <> True) Then
                        errMessage = .LastErrorText
                        hasErrors = True
                    End If
                End If
                ' The session is closed here only on the path where a bundle came back.
                Close()
            Else
                ' When no bundle comes back, the error text is shown in a message box and stored.
                ' hasErrors is set, so the method returns False.
                If (.LastErrorText <> "") Then
                    errMessage = .LastErrorText
                    hasErrors = True
                    MsgBox(String.Format("Fehler beim Empfang von Emails: {0}", .LastErrorText), MsgBoxStyle.MsgBoxSetForeground)
                End If
            End If
        End With
        ' True also when no bundle came back but the error text is empty; ReceivedMailList then
        ' still holds the result of the previous successful call.
        Return Not hasErrors
    End Function

    Protected Function Decrypt(ByVal key As String, ByVal pass As String) As String
        Dim crypt As New CCryptWrapper(key)
        Return crypt.DecryptData(pass)
    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean = False ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

            ' The list is disposed before the session is closed; both run at most once, guarded by
            ' disposedValue.
            If _lstMails IsNot Nothing Then _lstMails.Dispose()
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

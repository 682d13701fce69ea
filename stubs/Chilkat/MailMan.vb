' Stand-in for Chilkat.MailMan: SMTP sending and POP3 fetching with the settings the program passes,
' handed on to MailKit. Server certificates are not checked (as the original did by default).
Imports MailKit
Imports MailKit.Net.Pop3
Imports MailKit.Net.Smtp
Imports MailKit.Security

Namespace Chilkat

    Public Class MailMan

        Public Property SmtpHost As String = ""
        Public Property SmtpPort As Integer = 25
        Public Property SmtpUsername As String = ""
        Public Property SmtpPassword As String = ""
        ''' <summary>LOGIN, PLAIN, CRAM-MD5 or MTLN (NTLM); empty lets the server's offer decide.</summary>
        Public Property SmtpAuthMethod As String = ""
        ''' <summary>Implicit TLS on connect.</summary>
        Public Property SmtpSsl As Boolean
        ''' <summary>STARTTLS after connect.</summary>
        Public Property StartTLS As Boolean
        Public Property EnableEvents As Boolean
        ''' <summary>
        ''' LogMailSentFilename is only stored and nothing is written to that file when mail is
        ''' sent, while Chilkat logs each sent message to it.
        ''' </summary>
        Public Property LogMailSentFilename As String = ""

        Public Property MailHost As String = ""
        Public Property MailPort As Integer = 110
        Public Property PopUsername As String = ""
        Public Property PopPassword As String = ""
        Public Property PopSsl As Boolean

        Public Property LastErrorText As String = ""

        Private _smtp As SmtpClient
        Private _pop As Pop3Client
        Private Const TimeoutMs As Integer = 30000

        Public Sub New()
        End Sub

        Public Function UnlockComponent(code As String) As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Fixed at "Default" and read-only here, with MailKit negotiating the TLS version, whereas
        ''' Chilkat's SslProtocol can be set to choose the protocol version for both implicit TLS
        ''' and STARTTLS.
        ''' </summary>
        Public ReadOnly Property SslProtocol As String
            Get
                Return "Default"
            End Get
        End Property

#Region "SMTP"

        Public Function VerifySmtpConnection() As Boolean
            Dim ok As Boolean = OpenSmtpConnection()
            CloseSmtpConnection()
            Return ok
        End Function

        ''' <summary>Logs in (True also when no user name is set); a connection opened for this is closed again.</summary>
        Public Function VerifySmtpLogin() As Boolean
            Dim wasOpen As Boolean = _smtp IsNot Nothing AndAlso _smtp.IsConnected
            Dim ok As Boolean = Attempt(Sub() SmtpReady())
            If Not wasOpen Then SmtpReset()
            Return ok
        End Function

        Public Function OpenSmtpConnection() As Boolean
            Return Attempt(Sub() SmtpConnect())
        End Function

        Public Function CloseSmtpConnection() As Boolean
            Return Attempt(Sub()
                               If _smtp IsNot Nothing Then
                                   If _smtp.IsConnected Then _smtp.Disconnect(True)
                                   _smtp.Dispose()
                                   _smtp = Nothing
                               End If
                           End Sub)
        End Function

        Public Function SendEmail(mail As Email) As Boolean
            Return Attempt(Sub()
                               SmtpReady()
                               _smtp.Send(mail.ToMime())
                           End Sub)
        End Function

        ''' <summary>Drops the SMTP connection (the program's "stop sending").</summary>
        Public Function SmtpReset() As Boolean
            If _smtp IsNot Nothing Then
                Try
                    _smtp.Dispose()
                Catch
                End Try
                _smtp = Nothing
            End If
            Return True
        End Function

        Private Sub SmtpConnect()
            If _smtp IsNot Nothing AndAlso _smtp.IsConnected Then Return
            _smtp = New SmtpClient() With {.Timeout = TimeoutMs}
            _smtp.ServerCertificateValidationCallback = Function(s, c, ch, e) True
            _smtp.Connect(SmtpHost, SmtpPort, Security(SmtpSsl, StartTLS))
        End Sub

        Private Sub SmtpReady()
            SmtpConnect()
            If _smtp.IsAuthenticated OrElse String.IsNullOrEmpty(SmtpUsername) Then Return
            Dim cred As New System.Net.NetworkCredential(SmtpUsername, If(SmtpPassword, ""))
            Select Case If(SmtpAuthMethod, "").ToUpperInvariant()
                Case "LOGIN" : _smtp.Authenticate(New SaslMechanismLogin(cred))
                Case "PLAIN" : _smtp.Authenticate(New SaslMechanismPlain(cred))
                Case "CRAM-MD5" : _smtp.Authenticate(New SaslMechanismCramMd5(cred))
                Case "MTLN", "NTLM" : _smtp.Authenticate(New SaslMechanismNtlm(cred))
                Case Else : _smtp.Authenticate(cred)
            End Select
        End Sub

#End Region

#Region "POP3"

        Public Function Pop3BeginSession() As Boolean
            Return Attempt(Sub() PopConnect())
        End Function

        ''' <summary>Ends the session with QUIT, which commits deletions.</summary>
        Public Function Pop3EndSession() As Boolean
            Return PopClose(True)
        End Function

        ''' <summary>Drops the session without QUIT; deletions are not committed.</summary>
        Public Function Pop3EndSessionNoQuit() As Boolean
            Return PopClose(False)
        End Function

        ''' <summary>All messages of the mailbox, none deleted; Nothing on error.</summary>
        Public Function CopyMail() As EmailBundle
            Dim bundle As EmailBundle = Nothing
            Attempt(Sub()
                        PopConnect()
                        Dim uids As IList(Of String) = Nothing
                        If _pop.Capabilities.HasFlag(Pop3Capabilities.UIDL) Then uids = _pop.GetMessageUids()
                        Dim result As New EmailBundle()
                        For i As Integer = 0 To _pop.Count - 1
                            Dim e As New Email()
                            e.FromMime(_pop.GetMessage(i))
                            e.PopIndex = i
                            If uids IsNot Nothing Then e.PopUid = uids(i)
                            result.AddEmail(e)
                        Next
                        bundle = result
                    End Sub)
            Return bundle
        End Function

        ''' <summary>Deletes the bundle's messages on the server and ends the session with QUIT.</summary>
        Public Function DeleteBundle(bundle As EmailBundle) As Boolean
            Dim ok As Boolean = Attempt(Sub()
                                            For i As Integer = 0 To bundle.MessageCount - 1
                                                PopDelete(bundle.GetEmail(i))
                                            Next
                                        End Sub)
            Return PopClose(True) AndAlso ok
        End Function

        Public Function DeleteEmail(mail As Email) As Boolean
            If String.IsNullOrEmpty(MailHost) OrElse mail Is Nothing OrElse mail.PopIndex < 0 Then Return False
            Dim ok As Boolean = Attempt(Sub() PopDelete(mail))
            Return PopClose(True) AndAlso ok
        End Function

        Private Sub PopConnect()
            If _pop IsNot Nothing AndAlso _pop.IsConnected Then Return
            _pop = New Pop3Client() With {.Timeout = TimeoutMs}
            _pop.ServerCertificateValidationCallback = Function(s, c, ch, e) True
            _pop.Connect(MailHost, MailPort, Security(PopSsl, False))
            _pop.Authenticate(If(PopUsername, ""), If(PopPassword, ""))
        End Sub

        Private Sub PopDelete(mail As Email)
            If mail Is Nothing OrElse mail.PopIndex < 0 Then Return
            PopConnect()
            Dim index As Integer = mail.PopIndex
            If mail.PopUid IsNot Nothing AndAlso _pop.Capabilities.HasFlag(Pop3Capabilities.UIDL) Then
                index = _pop.GetMessageUids().IndexOf(mail.PopUid)
            End If
            If index >= 0 AndAlso index < _pop.Count Then _pop.DeleteMessage(index)
        End Sub

        Private Function PopClose(quit As Boolean) As Boolean
            If _pop Is Nothing Then Return True
            Dim ok As Boolean = Attempt(Sub()
                                            If _pop.IsConnected Then _pop.Disconnect(quit)
                                        End Sub)
            _pop.Dispose()
            _pop = Nothing
            Return ok
        End Function

#End Region

        Private Shared Function Security(ssl As Boolean, startTls As Boolean) As SecureSocketOptions
            If ssl Then Return SecureSocketOptions.SslOnConnect
            If startTls Then Return SecureSocketOptions.StartTls
            Return SecureSocketOptions.None
        End Function

        ''' <summary>Runs one step; an exception becomes False and LastErrorText.</summary>
        Private Function Attempt(work As Action) As Boolean
            Try
                work()
                LastErrorText = ""
                Return True
            Catch ex As SmtpCommandException
                LastErrorText = CInt(ex.StatusCode).ToString() & " " & ex.Message
                Return False
            Catch ex As Exception
                LastErrorText = ex.GetType().Name & ": " & ex.Message
                Return False
            End Try
        End Function

    End Class

End Namespace

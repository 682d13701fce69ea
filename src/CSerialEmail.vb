Public Class CSerialEmail
    Inherits CSerialGenericLetter


    ''' <summary>
    ''' Single shared instance used by Create. The sender and its connection data persist across all
    ''' callers.
    ''' </summary>
    Public Shared [this] As CSerialEmail
    Private Property Attachment As List(Of String)
    Dim emailsender As CEmailSender

    ''' <summary>
    ''' The first call creates the instance. Later calls return the same object, not a fresh one.
    ''' </summary>
    Friend Shared Function Create() As CSerialEmail
        If [this] Is Nothing Then
            [this] = New CSerialEmail
        End If

        Return [this]
    End Function

    Friend Sub ReloadConnectionData()
        Me.emailsender.ReloadConnectionData()
    End Sub
    Public Sub New()
        errlist = New List(Of String)
        emailsender = New calrodex.CEmailSender

    End Sub
    Private Function ConnectToServer() As Boolean
        Dim _issent = False
        _issent = emailsender.Connect()
        Return _issent
    End Function
    Friend Function SendMail(_to As String, _subj As String, _mess As String) As Boolean

        Message = _mess
        Attachment = Nothing
        ' The array alternates placeholder key and value. GenerateInternal reads each value back
        ' through FindReplacer by its key.
        Return Me.Send(New String() {"%to%", _to, _
                                     "%subject%", _subj})
    End Function
    Friend Function SendMail(_to As String, _cc As String, _subj As String, _mess As String) As Boolean
        Message = _mess
        Attachment = Nothing
        Return Me.Send(New String() {"%to%", _to, _
                                     "%subject%", _subj, _
                                     "%cc%", _cc})
    End Function
    Friend Function SendMail(_to As String, _cc As String, _subj As String, _mess As String, _anhang As List(Of String)) As Boolean
        Message = _mess
        Attachment = _anhang
        Return Me.Send(New String() {"%to%", _to, _
                                     "%subject%", _subj, _
                                     "%cc%", _cc})
    End Function


    Protected Overrides Function GenerateInternal() As Boolean
        Dim issent As Boolean = False
        Dim msg As CEmailMessage
        Dim tmp As String
        msg = New CEmailMessage
        With msg
            .recipient = FindReplacer("%to%")
            .cc = FindReplacer("%cc%")
            .Subject = FindReplacer("%subject%")
            .Attachment = Attachment
            tmp = Message
            .text = ExchangeKeysInText(tmp)
            If emailsender.SendMail(msg) Then
                ' In batch mode no dialog is shown, so bulk sends need no click per message.
                If Not isBatch Then
                    MsgBox("Nachricht wurde ordnungsgemaess versandt.")
                End If
                issent = True
            Else
                Dim _msg As String = ""
                If emailsender.hasErrors Then
                    _msg = String.Format("Die Email wurde nicht verschickt. {0}Grund: {0}Meldung des E-Mail-Servers:{1}", vbNewLine, emailsender.errMessage)
                End If
                ' A failed send always throws, so this method never returns False. When the sender
                ' records no error, the exception message is empty.
                Throw New Exception(_msg)

            End If

        End With
        Return issent


    End Function

    ''' <summary>
    ''' E-mail has no print step. This reports success without doing anything.
    ''' </summary>
    Protected Overloads Overrides Function PrintInternal() As Boolean
        Return True

    End Function
    ''' <summary>
    ''' E-mail has no edit step. This reports success without doing anything.
    ''' </summary>
    Protected Overrides Function EditInternal() As Boolean
        Return True
    End Function

    Protected Overrides Function OpenInternal() As Boolean
        Dim issent As Boolean
        issent = True
        With emailsender
            ' A failed connect is reported in one of two ways. Invalid settings send the user to
            ' the office settings. Valid settings that still fail include the server's last error.
            If Not Me.ConnectToServer() Then
                If Not .isValid Then
                    Throw New Exception("Bitte geben Sie in den Einstellungen im Menue 'Buero' korrekte E-Mail Serverdaten ein. Erkundigen Sie sich hierzu bei Ihrem Serviceprovider")
                Else
                    Dim err = String.Format("Fehler beim Verbinden mit dem Mailserver. {0}{0} Letzte Fehlermeldung: {0}{1}", vbNewLine, emailsender.LastError)
                    Throw New Exception(err)
                End If
            End If
        End With
        Return issent
    End Function

    Protected Overrides Sub CloseInternal()
        emailsender.Close()
    End Sub


End Class

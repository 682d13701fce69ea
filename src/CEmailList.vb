' Wraps the Chilkat email object so the rest of the program can read and write mail fields through
' simple string and list properties, with To and CC lists packed as semicolon-separated strings.
' CEmailMessage extends Chilkat.Email directly, while CEmailMessageOld keeps the same fields as
' plain members and copies them into a Chilkat Email through FillChilkatMail or ToChilkatMail.
' CEmailMessageOld can also build a CEmailMessage from a Chilkat Email through FromChilkatMail.
' Both message classes fill the sender from the configuration profile in InitDefaults, and encrypt
' or decrypt only the body through CCryptWrapper with a key the caller supplies. CEmailList wraps
' an EmailBundle and hands out its messages by index.
Option Strict Off

Imports Chilkat

Public Class CEmailMessage
    Inherits Chilkat.Email

    ''' <summary>
    ''' toDelete and path live only on this object and are not part of the Chilkat message state;
    ''' clear resets toDelete but leaves path as it was.
    ''' </summary>
    Public toDelete As Boolean
    Public path As String

    Public Property text As String
        Get
            Return MyBase.Body
        End Get
        Set(value As String)
            MyBase.Body = value
        End Set
    End Property

    Public Property From As String
        Get
            Return MyBase.FromAddress
        End Get
        Set(value As String)
            MyBase.FromAddress = value
        End Set
    End Property
    Public Property time As DateTime
        Get
            Return MyBase.EmailDate
        End Get
        Set(value As DateTime)
            MyBase.EmailDate = value
        End Set
    End Property
    Public Property recipient As String
        Get
            Dim res As String = ""
            For c = 0 To MyBase.NumTo - 1
                If c = 0 Then
                    res = MyBase.GetTo(c)
                Else
                    res = res & String.Format(";{0}", MyBase.GetTo(c))
                End If
            Next
            Return res
        End Get
        Set(value As String)
            ' The setter replaces the whole To list, and each part is added exactly as split, with
            ' an empty display name. Spaces around addresses are kept, and assigning "" still
            ' passes one empty address to AddTo.
            Dim lst() As String = value.Split(";")
            MyBase.ClearTo()
            For c = 0 To lst.Count - 1
                MyBase.AddTo("", lst(c))
            Next
        End Set
    End Property

    Public Property cc As String
        Get
            Dim res As String = ""
            For c = 0 To MyBase.NumCC - 1
                If c = 0 Then
                    res = MyBase.GetCC(c)
                Else
                    res = res & String.Format(";{0}", MyBase.GetCC(c))
                End If
            Next
            Return res
        End Get
        Set(value As String)
            ' CC follows the same replacement rule as recipient: the list is cleared and then
            ' rebuilt from the ";" parts, each with an empty display name.
            Dim lst() As String = value.Split(";")
            If lst.Count > 0 Then
                MyBase.ClearCC()

                For c = 0 To lst.Count - 1
                    MyBase.AddCC("", lst(c))
                Next
            End If
        End Set
    End Property

    Public Property Attachment As List(Of String)
        Get
            ' Returns Nothing rather than an empty list when the message has no attachments, so
            ' callers must check for Nothing before iterating.
            If MyBase.NumAttachments > 0 Then
                Dim lst As New List(Of String)
                For c = 0 To MyBase.NumAttachments - 1
                    lst.Add(MyBase.GetAttachmentFilename(c))
                Next
                Return lst
            Else
                Return Nothing
            End If

        End Get
        Set(value As List(Of String))
            ' Each entry is treated as a file path and appended. Existing attachments are not
            ' dropped, so assigning twice accumulates them. Nothing or an empty list leaves the
            ' attachments unchanged.
            If value IsNot Nothing AndAlso value.Count > 0 Then
                For c = 0 To value.Count - 1
                    MyBase.AddFileAttachment(value(c))
                Next
            End If
        End Set
    End Property
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Only the body is transformed: the current text is passed through CCryptWrapper.DecryptData
    ''' and the result replaces it. Subject, addresses and attachments are untouched.
    ''' </summary>
    Public Sub Decrypt(key As String)
        Dim crypt As New CCryptWrapper(key)
        text = crypt.DecryptData(text)

    End Sub
    Public Sub Encrypt(key As String)
        Dim crypt As New CCryptWrapper(key)
        text = crypt.EncryptData(text)

    End Sub
    ''' <summary>
    ''' Reads the profile entries EmailSenderName and EmailSenderEmailAdr with "" as the default. A
    ''' Nothing result is turned into "" so the Chilkat properties never receive Nothing from here.
    ''' </summary>
    Public Sub InitDefaults()

        Dim go = CConfiguration.SysGetProfile("EmailSenderName", "")
        fromName = IIf(go Is Nothing, "", go)
        go = CConfiguration.SysGetProfile("EmailSenderEmailAdr", "")
        From = IIf(go Is Nothing, "", go)

    End Sub
    ''' <summary>
    ''' Attachments are dropped first and the fields are reset afterwards. Assigning "" to recipient
    ''' and cc runs their setters, and time = Nothing sets the default DateTime value.
    ''' </summary>
    Public Sub clear()
        MyBase.DropAttachments()

        text = ""
        subject = ""
        From = ""
        fromName = ""
        recipient = ""
        cc = ""
        time = Nothing
        toDelete = False
    End Sub

    Private Function CheckEMail(ByVal mail As String) As Boolean

        Dim mailRegEx As New System.Text.RegularExpressions.Regex("^[-a-zA-Z0-9][-.a-zA-Z0-9]*@[-.a-zA-Z0-9]+(\.[-.a-zA-Z0-9]+)*\." +
                                "(de|eu|fr|it|cz|nl|au|com|edu|info|gov|int|mil|net|org|biz|name|museum|coop|aero|pro|tv|[a-zA-Z]{2})$")

        'das nachfolgende Pattern identifiziert Mail-Adressen
        'wie name@domain.xx
        'oder name.name@domain-y.de
        'mit Punkten im Namen. Außerdem zu kontrollierende
        'Länderadressen wie ".au" hinzugefügt.
        'Kann nach Bedarf angepasst oder mit Fragezeichen
        'erweitert werden.

        If (Not mailRegEx.IsMatch(mail)) Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Walks the To entries through GetTo and returns True as soon as one non-empty entry passes
    ''' CheckEMail.
    ''' </summary>
    Public ReadOnly Property isValidEmail As Boolean
        Get
            Dim res As Boolean = True
            For c = 0 To MyBase.NumTo
                If MyBase.GetTo(c) <> "" AndAlso CheckEMail(MyBase.GetTo(c)) Then
                    Return True And res
                End If
                If res = False Then Exit For
            Next
            Return res
        End Get
    End Property

End Class

''' <summary>
''' The same message fields are kept here as plain members. time is a String, so the assignment to
''' the DateTime EmailDate in FillChilkatMail depends on the implicit conversion that Option Strict
''' Off allows.
''' </summary>
Public Class CEmailMessageOld

    Public text As String
    Public id As Integer
    Public subject As String
    Public from As String
    Public fromName As String
    Public recipient As String
    Public cc As String
    Public time As String
    Public path As String
    Public toDelete As Boolean
    Public attachment As List(Of String)

    Public Sub New()
        ' The attachment list is created up front because clear calls attachment.Clear() without
        ' checking for Nothing.
        attachment = New List(Of String)
    End Sub

    Public Sub Decrypt(key As String)
        Dim crypt As New CCryptWrapper(key)
        text = crypt.DecryptData(text)

    End Sub
    Public Sub Encrypt(key As String)
        Dim crypt As New CCryptWrapper(key)
        text = crypt.EncryptData(text)

    End Sub
    Public Sub InitDefaults()

        Dim go = CConfiguration.SysGetProfile("EmailSenderName", "")
        fromName = IIf(go Is Nothing, "", go)
        go = CConfiguration.SysGetProfile("EmailSenderEmailAdr", "")
        from = IIf(go Is Nothing, "", go)

    End Sub
    ''' <summary>
    ''' Unlike CEmailMessage.clear, this also resets id and path. It empties the existing attachment
    ''' list rather than replacing it.
    ''' </summary>
    Public Sub clear()
        attachment.Clear()
        text = ""
        id = 0
        subject = ""
        from = ""
        fromName = ""
        recipient = ""
        cc = ""
        time = ""
        path = ""
        toDelete = False
    End Sub

    Private Function CheckEMail(ByVal mail As String) As Boolean

        Dim mailRegEx As New System.Text.RegularExpressions.Regex("^[-a-zA-Z0-9][-.a-zA-Z0-9]*@[-.a-zA-Z0-9]+(\.[-.a-zA-Z0-9]+)*\." +
                                "(de|eu|fr|it|cz|nl|au|com|edu|info|gov|int|mil|net|org|biz|name|museum|coop|aero|pro|tv|[a-zA-Z]{2})$")

        'das nachfolgende Pattern identifiziert Mail-Adressen
        'wie name@domain.xx
        'oder name.name@domain-y.de
        'mit Punkten im Namen. Außerdem zu kontrollierende
        'Länderadressen wie ".au" hinzugefügt.
        'Kann nach Bedarf angepasst oder mit Fragezeichen
        'erweitert werden.

        If (Not mailRegEx.IsMatch(mail)) Then
            Return False
        Else
            Return True
        End If
    End Function

    Public ReadOnly Property isValidEmail As Boolean
        Get
            If recipient <> "" AndAlso recipient.Contains("@") AndAlso recipient.Contains(".") AndAlso CheckEMail(recipient) Then
                Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Fills the passed Email only when isValidEmail holds; otherwise it returns False and leaves
    ''' mail untouched. If any step throws, mail is disposed and the caller's variable is set to
    ''' Nothing through ByRef, and the function returns False.
    ''' </summary>
    Public Function FillChilkatMail(ByRef mail As Email) As Boolean
        Dim res As Boolean = False
        Try
            If isValidEmail Then
                With mail
                    .AddTo("", recipient)
                    ' Only Nothing skips the CC; an empty string is still passed to AddCC.
                    If cc IsNot Nothing Then
                        .AddCC("", cc)
                    End If

                    .FromAddress = from
                    .FromName = fromName
                    .Subject = IIf(subject Is Nothing, "", subject)
                    .Body = IIf(text Is Nothing, "", text)
                    .EmailDate = time
                    ' Attachments are loaded from the stored file paths when the message is
                    ' filled, so each path must still exist at that moment.
                    If attachment IsNot Nothing AndAlso attachment.Count > 0 Then
                        For i = 0 To attachment.Count - 1
                            .AddFileAttachment(attachment.Item(i))
                        Next
                    End If

                End With
                res = True
            End If
        Catch ex As Exception
            res = False
            mail.Dispose()
            mail = Nothing
        End Try
        Return res
    End Function
    ''' <summary>
    ''' The result of FillChilkatMail is ignored here. An invalid recipient yields an empty Email,
    ''' and an exception during filling yields Nothing, because res is cleared through ByRef.
    ''' </summary>
    Public Function ToChilkatMail() As Email
        Dim res As New Email
        FillChilkatMail(res)
        Return res
    End Function
    ''' <summary>
    ''' Copies only the first To address and the first CC address (index 0) into a new
    ''' CEmailMessage, together with the sender, subject, body and date. Attachments are copied as
    ''' in-memory data under their file names rather than as paths. Nothing input returns Nothing.
    ''' </summary>
    Public Shared Function FromChilkatMail(mail As Email) As CEmailMessage
        Dim res As CEmailMessage = Nothing
        Dim index As Integer = 0
        If mail IsNot Nothing Then
            res = New CEmailMessage
            With mail
                res.recipient = .GetToAddr(index)
                res.cc = .GetCcAddr(index)
                res.From = .FromAddress
                res.fromName = .FromName
                res.subject = .Subject
                res.text = .Body
                res.time = .EmailDate
                If .NumAttachments > 0 Then
                    For i = 0 To .NumAttachments - 1
                        res.AddDataAttachment(.GetAttachmentFilename(i), .GetAttachmentData(i))
                    Next
                End If
            End With
        End If
        Return res

    End Function
End Class

Public Class CEmailList
    Implements IDisposable

    ''' <summary>
    ''' Holds the bundle given to the constructor; Count and Item read straight through to it, so
    ''' the list reflects later changes to that bundle.
    ''' </summary>
    Private WithEvents bundle As Chilkat.EmailBundle
    Private mailman As New Chilkat.MailMan
    Friend ReadOnly Property Count As Integer
        Get
            Return bundle.MessageCount
        End Get
    End Property

    Public Sub New(_bundle As EmailBundle)
        bundle = _bundle
    End Sub

    ''' <summary>
    ''' A Nothing message is ignored rather than added to the bundle.
    ''' </summary>
    Friend Sub Add(mail As CEmailMessage)
        If mail IsNot Nothing Then
            bundle.AddEmail(mail)
        End If
    End Sub
    ''' <summary>
    ''' Returns the bundle's message at that index, converted to CEmailMessage under Option Strict
    ''' Off.
    ''' </summary>
    Friend Function Item(index As Integer) As CEmailMessage
        Return bundle.GetEmail(index)

    End Function

    ' IDisposable
    Private disposedValue As Boolean = False
    ''' <summary>
    ''' Runs its cleanup only once, guarded by disposedValue. It passes each bundle message to
    ''' mailman.DeleteEmail and then disposes the bundle, whatever the value of disposing. Any
    ''' exception is swallowed, so Dispose never throws, and the object is marked disposed even when
    ''' cleanup failed part way.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

            Try
                For c = 0 To bundle.MessageCount - 1
                    mailman.DeleteEmail(bundle.GetEmail(c))
                Next
                bundle.Dispose()
            Catch ex As Exception

            End Try


        End If
        Me.disposedValue = True
    End Sub


    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ändern Sie diesen Code nicht. Fügen Sie oben in Dispose(disposing As Boolean) Bereinigungscode ein.
        Dispose(True)
        ' The finalizer is suppressed because the cleanup has already run through Dispose(True).
        GC.SuppressFinalize(Me)
    End Sub
End Class

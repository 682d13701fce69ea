' Stand-in for Chilkat.Email: one mail message as the program builds, saves, loads and sends it,
' held in plain fields and turned into MIME with MimeKit.
Imports System.IO
Imports MimeKit

Namespace Chilkat

    Public Class Email
        Implements IDisposable

        Public Property Body As String = ""
        Public Property FromAddress As String = ""
        Public Property FromName As String = ""
        Public Property Subject As String = ""
        Public Property EmailDate As DateTime = DateTime.MinValue
        ''' <summary>
        ''' VerboseLogging is only stored and this class keeps no log, while Chilkat's Email has a
        ''' LastErrorText that this setting makes more detailed.
        ''' </summary>
        Public Property VerboseLogging As Boolean

        Private ReadOnly _to As New List(Of MailboxAddress)
        Private ReadOnly _cc As New List(Of MailboxAddress)
        Private ReadOnly _attachments As New List(Of MimePart)

        ' Set when the message was fetched over POP3 (used to delete it there).
        Friend PopUid As String
        Friend PopIndex As Integer = -1

        Public Sub New()
        End Sub

        Public ReadOnly Property NumTo As Integer
            Get
                Return _to.Count
            End Get
        End Property

        Public ReadOnly Property NumCC As Integer
            Get
                Return _cc.Count
            End Get
        End Property

        Public ReadOnly Property NumAttachments As Integer
            Get
                Return _attachments.Count
            End Get
        End Property

        ''' <summary>An empty address is not added.</summary>
        Public Function AddTo(name As String, address As String) As Boolean
            Return AddAddress(_to, name, address)
        End Function

        Public Function AddCC(name As String, address As String) As Boolean
            Return AddAddress(_cc, name, address)
        End Function

        Public Sub ClearTo()
            _to.Clear()
        End Sub

        Public Sub ClearCC()
            _cc.Clear()
        End Sub

        ''' <summary>"Name &lt;addr&gt;", or the bare address when there is no name; Nothing out of range.</summary>
        Public Function GetTo(index As Integer) As String
            Return FullAddress(_to, index)
        End Function

        Public Function GetToAddr(index As Integer) As String
            If index < 0 OrElse index >= _to.Count Then Return Nothing
            Return _to(index).Address
        End Function

        Public Function GetCC(index As Integer) As String
            Return FullAddress(_cc, index)
        End Function

        Public Function GetCcAddr(index As Integer) As String
            If index < 0 OrElse index >= _cc.Count Then Return Nothing
            Return _cc(index).Address
        End Function

        ''' <summary>Returns the content type of the attached file, or Nothing when it cannot be read.</summary>
        Public Function AddFileAttachment(path As String) As String
            Try
                AddDataAttachment(System.IO.Path.GetFileName(path), File.ReadAllBytes(path))
                Return MimeTypes.GetMimeType(path)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Public Function AddDataAttachment(fileName As String, data As Byte()) As Boolean
            Dim part As New MimePart(MimeTypes.GetMimeType(fileName)) With {
                .Content = New MimeContent(New MemoryStream(data)),
                .ContentDisposition = New ContentDisposition(ContentDisposition.Attachment),
                .ContentTransferEncoding = ContentEncoding.Base64,
                .FileName = fileName}
            _attachments.Add(part)
            Return True
        End Function

        Public Function GetAttachmentData(index As Integer) As Byte()
            If index < 0 OrElse index >= _attachments.Count Then Return Nothing
            Using ms As New MemoryStream
                _attachments(index).Content.DecodeTo(ms)
                Return ms.ToArray
            End Using
        End Function

        Public Function GetAttachmentFilename(index As Integer) As String
            If index < 0 OrElse index >= _attachments.Count Then Return Nothing
            Return _attachments(index).FileName
        End Function

        Public Sub DropAttachments()
            _attachments.Clear()
        End Sub

        ''' <summary>Writes the message as MIME text (the outbox files).</summary>
        Public Function SaveEml(path As String) As Boolean
            Try
                ToMime().WriteTo(path)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>Reads a MIME file written by SaveEml (or any .eml) into this message.</summary>
        Public Function LoadEml(path As String) As Boolean
            Try
                FromMime(MimeMessage.Load(path))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            _attachments.Clear()
        End Sub

        Friend Function ToMime() As MimeMessage
            Dim m As New MimeMessage()
            m.From.Add(New MailboxAddress(If(FromName, ""), If(FromAddress, "")))
            For Each a In _to : m.To.Add(a) : Next
            For Each a In _cc : m.Cc.Add(a) : Next
            m.Subject = If(Subject, "")
            m.Date = If(EmailDate = DateTime.MinValue, DateTimeOffset.Now, New DateTimeOffset(EmailDate))
            Dim text As New TextPart("plain") With {.Text = If(Body, "")}
            If _attachments.Count = 0 Then
                m.Body = text
            Else
                Dim mixed As New Multipart("mixed")
                mixed.Add(text)
                For Each p In _attachments : mixed.Add(p) : Next
                m.Body = mixed
            End If
            Return m
        End Function

        Friend Sub FromMime(m As MimeMessage)
            _to.Clear() : _cc.Clear() : _attachments.Clear()
            Dim sender As MailboxAddress = m.From.Mailboxes.FirstOrDefault()
            FromAddress = If(sender Is Nothing, "", sender.Address)
            FromName = If(sender Is Nothing, "", If(sender.Name, ""))
            _to.AddRange(m.To.Mailboxes)
            _cc.AddRange(m.Cc.Mailboxes)
            Subject = If(m.Subject, "")
            EmailDate = m.Date.LocalDateTime
            ' Only the plain-text part is kept, so a message with just an HTML body loads with an
            ' empty Body, whereas Chilkat's Body gives the HTML body in that case.
            Body = If(m.TextBody, "")
            For Each p In m.Attachments.OfType(Of MimePart)()
                _attachments.Add(p)
            Next
        End Sub

        Private Shared Function AddAddress(list As List(Of MailboxAddress), name As String, address As String) As Boolean
            If String.IsNullOrEmpty(address) Then Return False
            list.Add(New MailboxAddress(If(name, ""), address))
            Return True
        End Function

        Private Shared Function FullAddress(list As List(Of MailboxAddress), index As Integer) As String
            If index < 0 OrElse index >= list.Count Then Return Nothing
            Dim a As MailboxAddress = list(index)
            If String.IsNullOrEmpty(a.Name) Then Return a.Address
            Return String.Format("{0} <{1}>", a.Name, a.Address)
        End Function

    End Class

    Public Class EmailBundle
        Implements IDisposable

        Private ReadOnly _mails As New List(Of Email)

        Public Sub New()
        End Sub

        Public ReadOnly Property MessageCount As Integer
            Get
                Return _mails.Count
            End Get
        End Property

        Public Function AddEmail(mail As Email) As Boolean
            If mail Is Nothing Then Return False
            _mails.Add(mail)
            Return True
        End Function

        Public Function GetEmail(index As Integer) As Email
            If index < 0 OrElse index >= _mails.Count Then Return Nothing
            Return _mails(index)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            _mails.Clear()
        End Sub

    End Class

End Namespace

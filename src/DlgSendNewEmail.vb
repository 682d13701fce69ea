' A dialog for composing an email, with recipients, subject, body and a list of attachment files,
' which it then sends through a CEmailSender. The constructor creates one message object and one
' sender per dialog. Load checks the mail server connection and aborts the dialog if it fails.
' Sending copies the edit fields into the message, shows progress while the send runs, and closes
' with OK only on success. The public properties and AddAttachmentToMail let a caller fill the
' form before showing it or before calling SendMail.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Commands

Public Class DlgSendNewEmail
    Private mess As CEmailMessage
    Private EMailSender As CEmailSender

    Friend Property AdrTO As String
        Get
            Return edTo.EditValue
        End Get
        Set(ByVal Value As String)
            edTo.EditValue = Value
        End Set
    End Property

    Public WriteOnly Property MailSubject As String
        Set(ByVal value As String)
            edSubject.Text = value
        End Set
    End Property

    Public WriteOnly Property MailContent As String
        Set(ByVal value As String)
            edContent.Text = value
        End Set
    End Property

    Private Sub CloseButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseButton.ItemClick
        ' Send is disabled only while Send_ItemClick is running. OnProgress pumps messages, so
        ' this button can be clicked mid-send; in that case it asks whether to cancel and stops
        ' the sender instead of closing.
        If Not (Me.Send.Enabled) Then
            If MsgBox("Möchten Sie das Versenden der E-Mail abbrechen?", vbOKCancel, "Achtung") = vbOK Then EMailSender.StopProcess()
        Else
            Me.Close()
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    ''' <summary>
    ''' Runs the same path as the Send button, with Nothing for sender and args, so a caller can
    ''' send a prefilled dialog without any user click.
    ''' </summary>
    Public Sub SendMail()
        Send_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub Send_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Send.ItemClick
        ' The same message object is reused on every send attempt, so it is reset first. The
        ' attachments and fields are added only after that.
        mess.InitDefaults()
        Dim idx As Integer
        Dim ret As Boolean
        If (Me.edAttachment.Items.Count > 0) Then
            For idx = 0 To (Me.edAttachment.Items.Count - 1)
                mess.AddFileAttachment(Me.edAttachment.Items(idx))
            Next
        End If
        mess.recipient = Me.edTo.Text
        mess.cc = Me.edCC.Text
        mess.Subject = Me.edSubject.Text
        mess.text = Me.edContent.Text
        Me.Send.Enabled = False
        ' The callback is set before SendMail so progress updates reach the bar shown on the next
        ' line.
        EMailSender.OnProgress = AddressOf Me.OnProgress
        Me.ProgressBar.Visibility = BarItemVisibility.Always
        ret = EMailSender.SendMail(mess)
        If Not (ret) Then
            Dim strMsg As String = String.Format("Die Email wurde nicht verschickt. Grund: {0}{1}", vbNewLine, EMailSender.errMessage)
            MsgBox(strMsg)
        End If
        Me.ProgressBar.Visibility = BarItemVisibility.Never
        Me.Send.Enabled = True
        ' The dialog closes with OK only when SendMail succeeded. A failure is reported in the
        ' message box and the dialog stays open.
        If ret Then
            Me.Close()

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    Public Sub OnProgress(ByVal percentage As Decimal)
        Me.ProgressBar.EditValue = percentage
        ' DoEvents repaints the progress bar and handles clicks during the synchronous send,
        ' including the close-button cancel.
        Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub AddAttachment_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddAttachment.ItemClick
        With Me.OpenFileDialog
            .InitialDirectory = "C:\"
            .Filter = "Excel Dateien (*.xls)|*.xls|CSV Textdateien (*.csv)|*.csv|Text Dateien (*.txt)|*.txt|Word Dateien (*.doc;*.docx)|*.doc;*.docx|PDF Dateien (*.pdf)|*.pdf|Alle Dateien (*.*)|*.*"
            ' FilterIndex is 1-based, so 6 selects the sixth filter pair, "Alle Dateien (*.*)".
            .FilterIndex = 6
            .RestoreDirectory = True
            .SupportMultiDottedExtensions = True
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim filenames() As String
                filenames = .FileNames
                For Each item As String In filenames
                    ' Only files that exist at selection time are listed. Duplicates are not
                    ' checked, so picking the same file twice lists and attaches it twice.
                    If (System.IO.File.Exists(item)) Then
                        edAttachment.Items.Add(item)
                    End If
                Next
            End If
        End With
    End Sub

    Public Sub AddAttachmentToMail(ByVal filename As String)
        If (System.IO.File.Exists(filename)) Then
            edAttachment.Items.Add(filename)
        End If
    End Sub

    Private Sub RemoveAttachment_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RemoveAttachment.ItemClick
        ' When nothing is selected, the click does nothing.
        If Not (edAttachment.SelectedItem Is Nothing) Then
            Dim MyIndex = edAttachment.SelectedIndex
            edAttachment.Items.RemoveAt(MyIndex)
        End If
    End Sub

    Private Sub Adressbuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Noch nicht implementiert", , "Hinweis")
    End Sub
    Private Sub DlgEmailSendSimple_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection is only probed here and closed again. On failure the dialog ends with
        ' Abort before the user can type anything.
        If (EMailSender.Connect) Then
            EMailSender.Close()
        Else
            MsgBox("Es konnte keine Verbindung zu EMail Server aufgenommen werden. Bitte überprüfen Sie die Einstellungen des E-Mail Servers.")
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Me.Close()
        End If
    End Sub

    Private Function getLastBackup() As String
        getLastBackup = CBackup.BackupDBases("")
    End Function

    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Appends the signature to the end of the body. Each click appends it again.
        Me.edContent.Text &= CEmailSendConnectionData._Signature
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AdrTO = ""
        ' Load and Send both use these objects, so they must exist before the form is shown.
        mess = New CEmailMessage
        EMailSender = New CEmailSender
    End Sub
End Class

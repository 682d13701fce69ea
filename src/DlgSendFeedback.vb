' Collects a feedback report from form fields and optional file attachments and emails it through
' a CEmailSender to a configured recipient. On load the form first test-connects to the mail
' server and aborts the dialog if that fails. Send_Click builds the body from the fields, locks
' the upper panel and Send button, and runs SendMail while OnProgress drives the progress bar.
' Because OnProgress pumps messages, the Close button still responds during a send; since Send is
' disabled then, Close asks whether to stop the send instead of closing.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Public Class DlgSendFeedback
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Recipient address, read from the "FeedbackTo" profile entry with a fixed fallback, and
    ''' replaceable through AdrTO.
    ''' </summary>
    Private email_adr As String
    ''' <summary>
    ''' A single message object is reused for every send and is reinitialised at the start of
    ''' Send_Click.
    ''' </summary>
    Private mess As CEmailMessage
    Private EMailSender As CEmailSender
    Public Sub New()

        ' Dieser Aufruf ist für den Designer.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        email_adr = CConfiguration.SysGetProfile("FeedbackTo", "")
        ' The fallback recipient is used only when the profile lookup returns a non-Nothing empty
        ' value.
        If (Not email_adr Is Nothing) And (email_adr = "") Then
            email_adr = "support@feedback-desk.example"
        End If
        mess = New CEmailMessage
        EMailSender = New CEmailSender()
    End Sub

    Friend Property AdrTO() As String
        Get
            Return email_adr
        End Get
        Set(ByVal Value As String)
            email_adr = Value
        End Set
    End Property


    WriteOnly Property MailSubject() As String

        Set(ByVal Value As String)
            Me.edSubject.Text = Value
        End Set
    End Property
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' Send is disabled only while SendMail runs, so this branch means a send is in progress
        ' and cancelling stops it rather than closing the form.
        If Not Send.Enabled Then
            If MsgBox("Möchten Sie das Versenden der E-Mail abbrechen?", MsgBoxStyle.OkCancel, "Achtung") = MsgBoxResult.Ok Then
                EMailSender.StopProcess()
            End If
        Else
            Me.Close()
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub
    Private Sub Send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Send.Click

        Dim i As Integer
        Dim Body As String
        Dim Res As Boolean
        Dim Datenbank As String
        mess.InitDefaults()
        With mess
            If edAttachment.Items.Count > 0 Then
                For i = 0 To edAttachment.Items.Count - 1
                    .AddFileAttachment(edAttachment.Items(i))
                Next i
            End If
            ' A database backup is attached only when the lookup returns a non-empty path.
            If (edDatabase.Checked = True) Then
                'Hier muss die letzte Sicherung geholt werden
                Datenbank = getLastBackup()
                If Datenbank <> "" Then .AddFileAttachment(Datenbank)
            End If

            ' {0} is a line break and {1} to {8} fill labelled lines in order; for example edName
            ' "A" yields the line "Name:  A" under "Allgemeines".
            Body = String.Format("Allgemeines{0}{0}Name:  {1}{0}Computer:  {2}{0}OS:{3}{0}Version:  {4}{0}{0}Thema{0}{0}ReportTyp:  {5}{0}Module:  {6}{0}Subject:  {7}{0}{0}{8}", _
                                 vbCrLf, edName.Text, edComputer.Text, edOS.Text, edVersion.Text, edReportType.Text, edModule.Text, edSubject.Text, edContent.Text)

            .recipient = email_adr
            .Subject = edSubject.Text
            .text = Body
            PanelControlUpper.Enabled = False
            Send.Enabled = False
            ' The callback is hooked before SendMail, which reports progress through it until it
            ' returns the success flag checked below.
            EMailSender.OnProgress = AddressOf Me.OnProgress
            ProgressPanel.Visible = True
            Res = EMailSender.SendMail(mess)
            ' On failure the sender's errMessage is shown after a line break; the form still
            ' re-enables its controls and closes with OK.
            If Res = False Then
                Dim message = String.Format("Die Email wurde nicht verschickt. Grund: {0}{1}", vbCrLf, EMailSender.errMessage)
                MsgBox(message)
            End If
            ProgressPanel.Visible = False
            PanelControlUpper.Enabled = True
            Send.Enabled = True
            Me.Close()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End With
    End Sub
    Public Sub OnProgress(ByVal percentage As Decimal)
        ProgressBar.EditValue = percentage
        ' Pumping messages here keeps the form repainting and lets the Close button be clicked
        ' mid-send.
        Application.DoEvents()
    End Sub

    Private Sub AddAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddAttachment.Click
        With OpenFileDialog
            .InitialDirectory = CApplicationManager.UserDataDirectory
            .Filter = _
                "Excel Dateien (*.xls)|*.xls|CSV Textdateien (*.csv)|*.csv|Text Dateien (*.txt)|*.txt|Word Dateien (*.doc;*.docx)|*.doc;*.docx|Alle Dateien (*.*)|*.*"
            ' The index is 1-based, so 5 preselects the "Alle Dateien (*.*)" filter.
            .FilterIndex = 5
            .RestoreDirectory = True
            .SupportMultiDottedExtensions = True
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                Dim lStrFileNames() As String = .FileNames

                For Each lStrTemp As String In lStrFileNames
                    ' Only selected paths that still exist on disk are added; others are dropped
                    ' silently.
                    If IO.File.Exists(lStrTemp) = True Then
                        Me.edAttachment.Items.Add(lStrTemp)
                    End If
                Next

            End If
        End With
    End Sub

    Public Sub AddAttachmentToMail(filename As String)
        If IO.File.Exists(filename) Then
            Me.edAttachment.Items.Add(filename)
        End If
    End Sub

    Private Sub RemoveAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveAttachment.Click
        Dim item As Object
        Dim index As Int32

        ' Nothing is removed when no item is selected; otherwise the selected index is removed
        ' from the list.
        If Not Me.edAttachment.SelectedItem Is Nothing Then
            item = Me.edAttachment.SelectedIndex
            index = CInt(item)
            Me.edAttachment.Items.RemoveAt(index)
        End If
    End Sub

    Private Sub Adressbuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Noch nicht implementiert", MsgBoxStyle.OkOnly, "Hinweis")
    End Sub

    Private Sub DlgEmailSendSimple_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection is opened only as a reachability test and closed straight away; SendMail
        ' is expected to handle its own connection later.
        If EMailSender.Connect = True Then
            EMailSender.Close()
        Else
            MsgBox("Es konnte keine Verbindung zu EMail Server aufgenommen werden. Bitte überprüfen Sie die Einstellungen des E-Mail Servers.")
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Me.Close()
        End If
        EmailadressbuchTableAdapter1.Fill(Me.Sms_pro_pabDataSet.emailadressbuch)


    End Sub

    Private Function getLastBackup() As String
        ' Passes an empty argument and returns whatever path BackupDBases reports for Send_Click
        ' to attach.
        Return CBackup.BackupDBases("")
    End Function
End Class

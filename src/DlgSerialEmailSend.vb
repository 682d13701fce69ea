' A DevExpress dialog for composing an email: recipient, subject, body and attachment paths are
' edited in its controls and exposed through properties that the caller reads after the dialog
' closes. On load it test-connects through the sender and closes with Abort if that fails. Send
' only validates the address and closes with OK; the actual sending and the progress updates
' through OnProgress come from outside. In serial mode the address panel is hidden and loaded
' templates keep their placeholders in the body, while in single mode the placeholders are filled
' from anrede, today's date and the customer.
Imports DevExpress.XtraBars
Imports System.IO
Imports DevExpress.XtraEditors
Public Class DlgSerialEmailSend

    Private email_adr As String = ""
    ''' <summary>
    ''' The getter returns Nothing, not an empty list, when there are no attachments. The setter
    ''' appends to the existing items without clearing them, and it throws if given Nothing, because
    ''' For Each cannot iterate Nothing.
    ''' </summary>
    Friend Property Attachments() As List(Of String)
        Get
            Dim list As List(Of String) = Nothing
            If edAttachment.Items.Count > 0 Then
                list = New List(Of String)
                For index As Integer = 0 To edAttachment.Items.Count - 1
                    list.Add(CStr(edAttachment.Items(index)))
                Next
            End If
            Return list
        End Get
        Set(ByVal value As List(Of String))
            For Each item As String In value
                edAttachment.Items.Add(item)
            Next
        End Set
    End Property

    Private mess As New CEmailMessage
    ''' <summary>
    ''' Used for the connection test on load and for StopProcess when closing during a send.
    ''' </summary>
    Private EMailSender As New CEmailSender
    ''' <summary>
    ''' Holds the template body after placeholder substitution, and is set in both modes.
    ''' </summary>
    Private offlineContent As String
    Private templAnrede As String
    Private templSubject As String
    ''' <summary>
    ''' Holds the raw template body with its placeholders, which is what serial mode puts in the
    ''' editor.
    ''' </summary>
    Private templContent As String
    Private tempFamilyName As String
    Private serialEMail As Boolean = False
    Private templCustomer As CCustomerData

    Public Property customer() As CCustomerData
        Get
            Return templCustomer

        End Get
        Set(ByVal Value As CCustomerData)
            templCustomer = Value
        End Set
    End Property

    Public Property subject() As String
        Get
            Return edSubject.Text
        End Get
        Set(ByVal Value As String)
            edSubject.Text = Value
        End Set
    End Property


    Public Property content() As String
        Get
            Return edContent.Text
        End Get
        Set(ByVal Value As String)
            edContent.Text = Value
        End Set
    End Property

    Public Property anrede() As String
        Get
            Return templAnrede
        End Get
        Set(ByVal Value As String)
            templAnrede = Value
        End Set
    End Property

    Public Property offlineInhalt() As String
        Get
            Return offlineContent
        End Get
        Set(ByVal Value As String)
            offlineContent = Value
        End Set
    End Property

    Public Property offlineBetreff() As String
        Get
            Return templSubject
        End Get
        Set(ByVal Value As String)
            templSubject = Value
        End Set
    End Property

    Public Property nname() As String
        Get
            Return tempFamilyName

        End Get
        Set(ByVal Value As String)
            tempFamilyName = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the recipient editor directly, while AdrTO keeps a separate value that is
    ''' not tied to any control.
    ''' </summary>
    Public Property EmailTO As String
        Set(ByVal value As String)
            edTo.Text = value
        End Set
        Get
            Return edTo.Text
        End Get
    End Property

    Public Sub New(ByVal _serialEmail As Boolean)
        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        serialEMail = _serialEmail
        ' Send validates the address only while edTo is visible, so hiding this panel in serial
        ' mode skips that check.
        If serialEMail Then
            Me.panelAddress.Visible = False
        End If
    End Sub

    Friend Property AdrTO() As String
        Get
            Return email_adr
        End Get
        Set(ByVal value As String)
            email_adr = value
        End Set
    End Property


    ''' <summary>
    ''' Same effect as the subject setter, without a getter.
    ''' </summary>
    Public WriteOnly Property MailSubject() As String
        Set(ByVal Value As String)
            edSubject.Text = Value
        End Set
    End Property

    
    Private Sub CloseButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseButton.ItemClick
        ' A disabled Send button is taken to mean a send is running. Confirming only asks the
        ' sender to stop, and the dialog stays open.
        If Not Send.Enabled Then ' Wenn noch dabei, Emails zu senden, dann Abfrage, ob Prozess beendet werden soll
            If MsgBox("Möchten Sie das Versenden der E-Mail abbrechen?", MsgBoxStyle.OkCancel, "Achtung") = MsgBoxResult.Ok Then
                EMailSender.StopProcess()
            End If
        Else
            Close()
            DialogResult = DialogResult.Cancel
        End If

    End Sub

    Private Sub Send_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Send.ItemClick

        If edTo.Visible Then
            'Email validieren
            Dim mail As New CEmailMessage
            mail.recipient = edTo.Text
            ' An invalid address leaves the dialog open without any message.
            If mail.isValidEmail Then
                Me.Close()
                DialogResult = DialogResult.OK
            End If
        Else
            Me.Close()
            DialogResult = DialogResult.OK
        End If
    End Sub

    Public Sub OnProgress(ByVal percentage As [Decimal])
        ' Update the status progress bar
        ProgressBar.EditValue = percentage
        ' DoEvents lets the window repaint the bar and react to clicks while the calling loop
        ' keeps the UI thread busy.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub AddAttachment_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddAttachment.ItemClick
        With OpenFileDialog
            .InitialDirectory = "C:\"
            .Filter = "Excel Dateien (*.xls)|*.xls|CSV Textdateien (*.csv)|*.csv|Text Dateien (*.txt)|*.txt|Word Dateien (*.doc;*.docx)|*.doc;*.docx|PDF Dateien (*.pdf)|*.pdf|Alle Dateien (*.*)|*.*"
            ' Index 6 is the sixth, 1-based filter pair, "Alle Dateien (*.*)".
            .FilterIndex = 6
            .RestoreDirectory = True
            .SupportMultiDottedExtensions = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim filenames() As String = .FileNames
                For Each file As String In filenames
                    ' Paths that do not exist are dropped silently. Duplicates are not checked, so
                    ' the same file can appear twice.
                    If System.IO.File.Exists(file) Then
                        edAttachment.Items.Add(file)
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Follows the same rule as the picker: only paths of existing files are added.
    ''' </summary>
    Public Sub AddAttachmentToMail(filename As String)
        If System.IO.File.Exists(filename) Then
            edAttachment.Items.Add(filename)
        End If
    End Sub

    Private Sub RemoveAttachment_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RemoveAttachment.ItemClick
        If edAttachment.SelectedItem IsNot Nothing Then
            Dim selItem As Object = edAttachment.SelectedIndex()
            edAttachment.Items.RemoveAt(CInt(selItem))
        End If
    End Sub

    Private Sub Adressbuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Noch nicht implementiert", MsgBoxStyle.OkOnly, "Hinweis")
    End Sub

    Private Sub DlgEmailSendSimple_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'Verbindung aufnehmen, um Parameter zu checken
        If EMailSender.Connect() Then
            EMailSender.Close()
        Else
            MsgBox("Es konnte keine Verbindung zu EMail Server aufgenommen werden. Bitte überprüfen Sie die Einstellungen des E-Mail Servers.")
            ' Setting Abort lets the caller tell this failure apart from OK or Cancel.
            Me.DialogResult = Windows.Forms.DialogResult.Abort 'Damit kann Aufrufer erkennen, ob Dialog mit OK geschlossen wurde
            Me.Close()
        End If
        

    End Sub

    Private Function getLastBackup() As String
        Return CBackup.BackupDBases("")
    End Function

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' The signature is appended directly, with no line break inserted before it.
        edContent.Text = edContent.Text & CEmailSendConnectionData._Signature
    End Sub

    Private Sub RBarEMailTemplate_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarEMailTemplate.ItemClick
        loadContent()

    End Sub

    Private Sub loadContent()
        'Dialog zeigen, in dem man auswählen kann
        Using dlg As New DlgSelectEmailTemplate
            If dlg.ShowDialog() = DialogResult.OK Then
                templContent = dlg.content
                templSubject = dlg.subject

                ' Replace is case-sensitive and replaces every occurrence. For example, "%anrede%
                ' %nachname%" with anrede "Sehr geehrter Herr" and nachname "Meier" becomes "Sehr
                ' geehrter Herr Meier". The date comes from the current culture's short date
                ' string.
                offlineInhalt = templContent.Replace("%anrede%", Me.anrede)
                offlineInhalt = offlineInhalt.Replace("%datum%", CStr(Today))

                ' Without a customer, the name and address placeholders stay in the text.
                If customer IsNot Nothing Then
                    offlineInhalt = offlineInhalt.Replace("%vorname%", customer.vorname)
                    offlineInhalt = offlineInhalt.Replace("%nachname%", customer.nachname)
                    ' Multi-line addresses are joined with CR+LF.
                    offlineInhalt = offlineInhalt.Replace("%adresse%", customer.GetAddress(vbCrLf))
                End If
                ' The subject is taken unchanged, and placeholders in it are never replaced.
                edSubject.Text = templSubject
                ' In single mode the filled text is shown. In serial mode the raw template is
                ' shown so it can be filled per recipient later, while the filled version stays
                ' available through offlineInhalt.
                If Not serialEMail Then
                    edContent.Text = offlineInhalt
                Else
                    edContent.Text = templContent
                End If
            End If
        End Using
    End Sub


End Class

''' <summary>
''' A modal dialog that collects fiscal export choices: three check boxes select the TSE tar, GoBD
''' and DSFinV-K exports, and a folder browser sets the target path. After ShowDialog returns OK,
''' the caller reads the read-only flags and Filepath. The browse button first sets Filepath to
''' GoBDExporter.GetBackupPath(), so cancelling the folder browser still leaves that backup path
''' selected.
''' </summary>
Public Class DlgFiscalExport

    Dim _filepath As String

    Public Property Filepath As String
        Get
            Return _filepath
        End Get
        Private Set(ByVal value As String)
            ' The setter is private and updates the text box and the backing field together, so
            ' the shown path always matches what Filepath returns.
            Me.GoBDDirectory.Text = value
            _filepath = value
        End Set
    End Property

    Public ReadOnly Property TseTarExport As Boolean
        Get
            Return ChkExportTse.Checked
        End Get
    End Property

    Public ReadOnly Property GoBDExport As Boolean
        Get
            Return ChkExportGobd.Checked
        End Get
    End Property

    Public ReadOnly Property DsfinvkExport As Boolean
        Get
            Return ChkExportDsfinvk.Checked
        End Get
    End Property

    Public Sub New(Optional ByVal headerText As String = "", Optional ByVal optionText As String = "", Optional ByVal maxLength As Integer = 0)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        ' Closing with OK tells the caller to read the selections.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OpenGoBDPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOpenGoBDPath.Click
        Me.Filepath = GoBDExporter.GetBackupPath()

        Dim userCancel As Boolean = False
        Using fileDlg As New System.Windows.Forms.FolderBrowserDialog
            With fileDlg
                ' The folder browser opens at the backup path that was just assigned.
                .SelectedPath = Me.Filepath
                .ShowNewFolderButton = True
                If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    Me.Filepath = .SelectedPath
                Else
                    userCancel = True
                End If
            End With
        End Using
    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasswortDialog
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelUser = New DevExpress.XtraEditors.LabelControl()
        Me.dbUser = New DevExpress.XtraEditors.TextEdit()
        Me.LabelPassword = New DevExpress.XtraEditors.LabelControl()
        Me.dbPassword = New DevExpress.XtraEditors.TextEdit()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dbUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelUser
        '
        Me.LabelUser.Location = New System.Drawing.Point(12, 18)
        Me.LabelUser.Name = "LabelUser"
        Me.LabelUser.Size = New System.Drawing.Size(100, 20)
        Me.LabelUser.Text = "Benutzer"
        '
        'dbUser
        '
        Me.dbUser.Location = New System.Drawing.Point(120, 15)
        Me.dbUser.Name = "dbUser"
        Me.dbUser.Size = New System.Drawing.Size(200, 26)
        '
        'LabelPassword
        '
        Me.LabelPassword.Location = New System.Drawing.Point(12, 54)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(100, 20)
        Me.LabelPassword.Text = "Passwort"
        '
        'dbPassword
        '
        Me.dbPassword.Location = New System.Drawing.Point(120, 51)
        Me.dbPassword.Name = "dbPassword"
        Me.dbPassword.Size = New System.Drawing.Size(200, 26)
        Me.dbPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'Ok_Button
        '
        Me.Ok_Button.Location = New System.Drawing.Point(100, 94)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 40)
        Me.Ok_Button.Text = "OK"
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(215, 94)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 40)
        Me.Cancel_Button.Text = "Abbruch"
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'PasswortDialog
        '
        Me.AcceptButton = Me.Ok_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(332, 146)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Anmeldung"
        Me.Controls.Add(Me.LabelUser)
        Me.Controls.Add(Me.dbUser)
        Me.Controls.Add(Me.LabelPassword)
        Me.Controls.Add(Me.dbPassword)
        Me.Controls.Add(Me.Ok_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Name = "PasswortDialog"
        CType(Me.dbUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelUser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
End Class

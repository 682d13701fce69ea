<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgEmailNewTemplate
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
        Me.LabelDescription = New DevExpress.XtraEditors.LabelControl()
        Me.Description = New DevExpress.XtraEditors.TextEdit()
        Me.LabelSubject = New DevExpress.XtraEditors.LabelControl()
        Me.Subject = New DevExpress.XtraEditors.TextEdit()
        Me.LabelLetter = New DevExpress.XtraEditors.LabelControl()
        Me.Letter = New DevExpress.XtraEditors.MemoEdit()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.Description.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Subject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Letter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelDescription
        '
        Me.LabelDescription.Location = New System.Drawing.Point(12, 18)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(100, 20)
        Me.LabelDescription.Text = "Bezeichnung"
        '
        'Description
        '
        Me.Description.Location = New System.Drawing.Point(120, 15)
        Me.Description.Name = "Description"
        Me.Description.Size = New System.Drawing.Size(440, 26)
        '
        'LabelSubject
        '
        Me.LabelSubject.Location = New System.Drawing.Point(12, 54)
        Me.LabelSubject.Name = "LabelSubject"
        Me.LabelSubject.Size = New System.Drawing.Size(100, 20)
        Me.LabelSubject.Text = "Betreff"
        '
        'Subject
        '
        Me.Subject.Location = New System.Drawing.Point(120, 51)
        Me.Subject.Name = "Subject"
        Me.Subject.Size = New System.Drawing.Size(440, 26)
        '
        'LabelLetter
        '
        Me.LabelLetter.Location = New System.Drawing.Point(12, 90)
        Me.LabelLetter.Name = "LabelLetter"
        Me.LabelLetter.Size = New System.Drawing.Size(100, 20)
        Me.LabelLetter.Text = "Text"
        '
        'Letter
        '
        Me.Letter.Location = New System.Drawing.Point(120, 87)
        Me.Letter.Name = "Letter"
        Me.Letter.Size = New System.Drawing.Size(440, 240)
        '
        'Ok_Button
        '
        Me.Ok_Button.Location = New System.Drawing.Point(340, 342)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 40)
        Me.Ok_Button.Text = "OK"
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(455, 342)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 40)
        Me.Cancel_Button.Text = "Abbruch"
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'DlgEmailNewTemplate
        '
        Me.AcceptButton = Me.Ok_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(572, 394)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "E-Mail Vorlage"
        Me.Controls.Add(Me.LabelDescription)
        Me.Controls.Add(Me.Description)
        Me.Controls.Add(Me.LabelSubject)
        Me.Controls.Add(Me.Subject)
        Me.Controls.Add(Me.LabelLetter)
        Me.Controls.Add(Me.Letter)
        Me.Controls.Add(Me.Ok_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Name = "DlgEmailNewTemplate"
        CType(Me.Description.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Subject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Letter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Description As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelSubject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Subject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelLetter As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Letter As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
End Class

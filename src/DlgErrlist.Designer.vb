<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgErrlist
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
        Me.ErrorList = New System.Windows.Forms.ListBox()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'ErrorList
        '
        Me.ErrorList.Location = New System.Drawing.Point(12, 12)
        Me.ErrorList.Name = "ErrorList"
        Me.ErrorList.Size = New System.Drawing.Size(560, 300)
        Me.ErrorList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ErrorList.HorizontalScrollbar = True
        '
        'Ok_Button
        '
        Me.Ok_Button.Location = New System.Drawing.Point(467, 324)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 40)
        Me.Ok_Button.Text = "OK"
        Me.Ok_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'DlgErrlist
        '
        Me.AcceptButton = Me.Ok_Button
        Me.CancelButton = Me.Ok_Button
        Me.ClientSize = New System.Drawing.Size(584, 376)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fehlerliste"
        Me.Controls.Add(Me.ErrorList)
        Me.Controls.Add(Me.Ok_Button)
        Me.Name = "DlgErrlist"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ErrorList As System.Windows.Forms.ListBox
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
End Class

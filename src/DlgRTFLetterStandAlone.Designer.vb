<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgRTFLetterStandAlone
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
        Me.Content = New DevExpress.XtraRichEdit.RichEditControl()
        Me.SuspendLayout()
        '
        'Content
        '
        Me.Content.Location = New System.Drawing.Point(0, 0)
        Me.Content.Name = "Content"
        Me.Content.Size = New System.Drawing.Size(800, 560)
        Me.Content.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'DlgRTFLetterStandAlone
        '
        Me.ClientSize = New System.Drawing.Size(800, 560)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Brief"
        Me.Controls.Add(Me.Content)
        Me.Name = "DlgRTFLetterStandAlone"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Content As DevExpress.XtraRichEdit.RichEditControl
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgWaitingFor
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
        Me.LabelWaiting = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        '
        'LabelWaiting
        '
        Me.LabelWaiting.Location = New System.Drawing.Point(12, 20)
        Me.LabelWaiting.Name = "LabelWaiting"
        Me.LabelWaiting.Size = New System.Drawing.Size(360, 40)
        Me.LabelWaiting.Text = "Bitte warten ..."
        Me.LabelWaiting.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelWaiting.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        '
        'DlgWaitingFor
        '
        Me.ClientSize = New System.Drawing.Size(384, 80)
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bitte warten"
        Me.TopMost = True
        Me.Controls.Add(Me.LabelWaiting)
        Me.Name = "DlgWaitingFor"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelWaiting As DevExpress.XtraEditors.LabelControl
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgUpdateSalonpilot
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.MyProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelText = New DevExpress.XtraEditors.LabelControl()
        Me.cmdLoadInstall = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdLoadLater = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdIgnore = New DevExpress.XtraEditors.SimpleButton()
        Me.Buttons = New DevExpress.XtraEditors.PanelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.MyProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Buttons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.MyProgressBar)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelText)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(850, 132)
        Me.PanelControl1.TabIndex = 0
        '
        'MyProgressBar
        '
        Me.MyProgressBar.Location = New System.Drawing.Point(8, 88)
        Me.MyProgressBar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MyProgressBar.Name = "MyProgressBar"
        Me.MyProgressBar.Size = New System.Drawing.Size(42, 30)
        Me.MyProgressBar.TabIndex = 1
        Me.MyProgressBar.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(40, 60)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(776, 58)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Bitte wählen Sie aus, ob Sie das Update herunterladen und installieren " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oder ob Sie das" & _
            " später entscheiden möchten." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelText
        '
        Me.LabelText.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelText.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelText.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelText.Location = New System.Drawing.Point(40, 24)
        Me.LabelText.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelText.Name = "LabelText"
        Me.LabelText.Size = New System.Drawing.Size(776, 20)
        Me.LabelText.TabIndex = 0
        Me.LabelText.Text = "Für Salonpilot liegt ein Update vor."
        '
        'cmdLoadInstall
        '
        Me.cmdLoadInstall.Location = New System.Drawing.Point(20, 21)
        Me.cmdLoadInstall.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdLoadInstall.Name = "cmdLoadInstall"
        Me.cmdLoadInstall.Size = New System.Drawing.Size(249, 34)
        Me.cmdLoadInstall.TabIndex = 1
        Me.cmdLoadInstall.Text = "Update laden && installieren"
        '
        'cmdLoadLater
        '
        Me.cmdLoadLater.Location = New System.Drawing.Point(278, 21)
        Me.cmdLoadLater.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdLoadLater.Name = "cmdLoadLater"
        Me.cmdLoadLater.Size = New System.Drawing.Size(285, 34)
        Me.cmdLoadLater.TabIndex = 1
        Me.cmdLoadLater.Text = "Später"
        '
        'cmdIgnore
        '
        Me.cmdIgnore.Location = New System.Drawing.Point(572, 21)
        Me.cmdIgnore.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdIgnore.Name = "cmdIgnore"
        Me.cmdIgnore.Size = New System.Drawing.Size(224, 34)
        Me.cmdIgnore.TabIndex = 1
        Me.cmdIgnore.Text = "Ignorieren"
        '
        'Buttons
        '
        Me.Buttons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Buttons.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Buttons.Appearance.Options.UseBackColor = True
        Me.Buttons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Buttons.Controls.Add(Me.cmdLoadLater)
        Me.Buttons.Controls.Add(Me.cmdIgnore)
        Me.Buttons.Controls.Add(Me.cmdLoadInstall)
        Me.Buttons.Location = New System.Drawing.Point(21, 152)
        Me.Buttons.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Buttons.Name = "Buttons"
        Me.Buttons.Size = New System.Drawing.Size(808, 74)
        Me.Buttons.TabIndex = 2
        '
        'DlgUpdateSalonpilot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(852, 240)
        Me.Controls.Add(Me.Buttons)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgUpdateSalonpilot"
        Me.Text = "Salonpilot Update"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.MyProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Buttons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MyProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents cmdLoadInstall As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdLoadLater As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdIgnore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Buttons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class

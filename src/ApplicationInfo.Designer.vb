<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ApplicationInfo
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ApplicationInfo))
        Me.Version = New DevExpress.XtraEditors.LabelControl()
        Me.Copyright = New DevExpress.XtraEditors.LabelControl()
        Me.CastLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SpecialEditionImage = New DevExpress.XtraEditors.PictureEdit()
        Me.CastPanel = New DevExpress.XtraEditors.PanelControl()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LicenseLabel = New System.Windows.Forms.Label()
        Me.SerialNo = New DevExpress.XtraEditors.LabelControl()
        CType(Me.SpecialEditionImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CastPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CastPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Version
        '
        Me.Version.Appearance.ForeColor = System.Drawing.Color.White
        Me.Version.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Version.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Version.Location = New System.Drawing.Point(241, 151)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(161, 15)
        Me.Version.TabIndex = 3
        Me.Version.Text = "Version {0}.{1}.{2}.{3}"
        '
        'Copyright
        '
        Me.Copyright.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Copyright.Location = New System.Drawing.Point(31, 243)
        Me.Copyright.Name = "Copyright"
        Me.Copyright.Size = New System.Drawing.Size(236, 19)
        Me.Copyright.TabIndex = 3
        Me.Copyright.Text = "Copyright"
        '
        'CastLabel
        '
        Me.CastLabel.Location = New System.Drawing.Point(3, 115)
        Me.CastLabel.Name = "CastLabel"
        Me.CastLabel.Size = New System.Drawing.Size(125, 156)
        Me.CastLabel.TabIndex = 4
        Me.CastLabel.Text = "all rights reserved by" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sample" &
            " software" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "jane doe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "examplestr. 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "12345 sampletown" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
            "germany" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "email: info@vendor.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-----" &
            "--------------------------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'SpecialEditionImage
        '
        Me.SpecialEditionImage.EditValue = resources.GetObject("SpecialEditionImage.EditValue")
        Me.SpecialEditionImage.Location = New System.Drawing.Point(407, 32)
        Me.SpecialEditionImage.Name = "SpecialEditionImage"
        Me.SpecialEditionImage.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SpecialEditionImage.Properties.Appearance.Options.UseBackColor = True
        Me.SpecialEditionImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SpecialEditionImage.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.SpecialEditionImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.SpecialEditionImage.Size = New System.Drawing.Size(110, 113)
        Me.SpecialEditionImage.TabIndex = 7
        '
        'CastPanel
        '
        Me.CastPanel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CastPanel.Appearance.Options.UseBackColor = True
        Me.CastPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CastPanel.Controls.Add(Me.CastLabel)
        Me.CastPanel.Location = New System.Drawing.Point(31, 12)
        Me.CastPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CastPanel.LookAndFeel.UseWindowsXPTheme = True
        Me.CastPanel.Name = "CastPanel"
        Me.CastPanel.Size = New System.Drawing.Size(214, 141)
        Me.CastPanel.TabIndex = 8
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'LicenseLabel
        '
        Me.LicenseLabel.BackColor = System.Drawing.Color.Transparent
        Me.LicenseLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicenseLabel.ForeColor = System.Drawing.Color.White
        Me.LicenseLabel.Location = New System.Drawing.Point(281, 95)
        Me.LicenseLabel.Name = "LicenseLabel"
        Me.LicenseLabel.Size = New System.Drawing.Size(120, 21)
        Me.LicenseLabel.TabIndex = 9
        Me.LicenseLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SerialNo
        '
        Me.SerialNo.Appearance.ForeColor = System.Drawing.Color.White
        Me.SerialNo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SerialNo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SerialNo.Location = New System.Drawing.Point(240, 169)
        Me.SerialNo.Name = "SerialNo"
        Me.SerialNo.Size = New System.Drawing.Size(161, 15)
        Me.SerialNo.TabIndex = 10
        Me.SerialNo.Text = "S/N:"
        '
        'ApplicationInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(516, 328)
        Me.ControlBox = False
        Me.Controls.Add(Me.SerialNo)
        Me.Controls.Add(Me.LicenseLabel)
        Me.Controls.Add(Me.CastPanel)
        Me.Controls.Add(Me.SpecialEditionImage)
        Me.Controls.Add(Me.Copyright)
        Me.Controls.Add(Me.Version)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ApplicationInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        CType(Me.SpecialEditionImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CastPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CastPanel.ResumeLayout(False)
        Me.CastPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Version As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Copyright As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CastLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpecialEditionImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents CastPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LicenseLabel As System.Windows.Forms.Label
    Friend WithEvents SerialNo As DevExpress.XtraEditors.LabelControl
End Class

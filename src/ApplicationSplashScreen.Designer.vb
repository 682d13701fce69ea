<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ApplicationSplashScreen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents ApplicationTitle As System.Windows.Forms.Label
    Friend WithEvents Copyright As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ApplicationSplashScreen))
        Me.Copyright = New System.Windows.Forms.Label()
        Me.ApplicationTitle = New System.Windows.Forms.Label()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.Version = New DevExpress.XtraEditors.LabelControl()
        Me.SpecialEditionImage = New DevExpress.XtraEditors.PictureEdit()
        Me.ManufacturerImage = New DevExpress.XtraEditors.PictureEdit()
        Me.LicenseLabel = New System.Windows.Forms.Label()
        Me.SerialNo = New DevExpress.XtraEditors.LabelControl()
        CType(Me.SpecialEditionImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManufacturerImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Copyright
        '
        Me.Copyright.BackColor = System.Drawing.Color.Transparent
        Me.Copyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Copyright.Location = New System.Drawing.Point(31, 42)
        Me.Copyright.Name = "Copyright"
        Me.Copyright.Size = New System.Drawing.Size(241, 25)
        Me.Copyright.TabIndex = 2
        Me.Copyright.Text = "Copyright"
        '
        'ApplicationTitle
        '
        Me.ApplicationTitle.BackColor = System.Drawing.Color.Transparent
        Me.ApplicationTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplicationTitle.Location = New System.Drawing.Point(29, 7)
        Me.ApplicationTitle.Name = "ApplicationTitle"
        Me.ApplicationTitle.Size = New System.Drawing.Size(247, 35)
        Me.ApplicationTitle.TabIndex = 0
        Me.ApplicationTitle.Text = "Anwendungstitel"
        Me.ApplicationTitle.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'InfoLabel
        '
        Me.InfoLabel.BackColor = System.Drawing.Color.Transparent
        Me.InfoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel.Location = New System.Drawing.Point(31, 68)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(356, 25)
        Me.InfoLabel.TabIndex = 2
        Me.InfoLabel.Text = "Initialisierung ...."
        Me.InfoLabel.Visible = False
        '
        'Version
        '
        Me.Version.Appearance.ForeColor = System.Drawing.Color.White
        Me.Version.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Version.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Version.Location = New System.Drawing.Point(241, 151)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(161, 15)
        Me.Version.TabIndex = 4
        Me.Version.Text = "Version {0}.{1}.{2}.{3}"
        '
        'SpecialEditionImage
        '
        Me.SpecialEditionImage.EditValue = CType(resources.GetObject("SpecialEditionImage.EditValue"), Object)
        Me.SpecialEditionImage.Location = New System.Drawing.Point(407, 32)
        Me.SpecialEditionImage.Name = "SpecialEditionImage"
        Me.SpecialEditionImage.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SpecialEditionImage.Properties.Appearance.Options.UseBackColor = True
        Me.SpecialEditionImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SpecialEditionImage.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.SpecialEditionImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.SpecialEditionImage.Size = New System.Drawing.Size(110, 113)
        Me.SpecialEditionImage.TabIndex = 5
        '
        'ManufacturerImage
        '
        Me.ManufacturerImage.Location = New System.Drawing.Point(34, 119)
        Me.ManufacturerImage.Name = "ManufacturerImage"
        Me.ManufacturerImage.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ManufacturerImage.Properties.Appearance.Options.UseBackColor = True
        Me.ManufacturerImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ManufacturerImage.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.ManufacturerImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.ManufacturerImage.Size = New System.Drawing.Size(200, 113)
        Me.ManufacturerImage.TabIndex = 7
        Me.ManufacturerImage.Visible = False
        '
        'LicenseLabel
        '
        Me.LicenseLabel.BackColor = System.Drawing.Color.Transparent
        Me.LicenseLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicenseLabel.ForeColor = System.Drawing.Color.White
        Me.LicenseLabel.Location = New System.Drawing.Point(281, 93)
        Me.LicenseLabel.Name = "LicenseLabel"
        Me.LicenseLabel.Size = New System.Drawing.Size(120, 21)
        Me.LicenseLabel.TabIndex = 2
        Me.LicenseLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SerialNo
        '
        Me.SerialNo.Appearance.ForeColor = System.Drawing.Color.White
        Me.SerialNo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SerialNo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SerialNo.Location = New System.Drawing.Point(240, 169)
        Me.SerialNo.Name = "SerialNo"
        Me.SerialNo.Size = New System.Drawing.Size(161, 15)
        Me.SerialNo.TabIndex = 8
        Me.SerialNo.Text = "S/N:"
        '
        'ApplicationSplashScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(516, 328)
        Me.ControlBox = False
        Me.Controls.Add(Me.SerialNo)
        Me.Controls.Add(Me.ManufacturerImage)
        Me.Controls.Add(Me.SpecialEditionImage)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.InfoLabel)
        Me.Controls.Add(Me.LicenseLabel)
        Me.Controls.Add(Me.Copyright)
        Me.Controls.Add(Me.ApplicationTitle)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ApplicationSplashScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        CType(Me.SpecialEditionImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManufacturerImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents Version As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpecialEditionImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ManufacturerImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LicenseLabel As System.Windows.Forms.Label
    Friend WithEvents SerialNo As DevExpress.XtraEditors.LabelControl

End Class

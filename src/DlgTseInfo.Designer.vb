<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgTseInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgTseInfo))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Online = New System.Windows.Forms.Panel()
        Me.CertText = New DevExpress.XtraEditors.LabelControl()
        Me.OnlineText = New DevExpress.XtraEditors.LabelControl()
        Me.edCertificateId = New DevExpress.XtraEditors.MemoEdit()
        Me.edManufacturer = New DevExpress.XtraEditors.TextEdit()
        Me.edCertificateExpires = New DevExpress.XtraEditors.TextEdit()
        Me.edSerialSp = New DevExpress.XtraEditors.TextEdit()
        Me.edSerial = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.QText = New DevExpress.XtraEditors.LabelControl()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.Online.SuspendLayout()
        CType(Me.edCertificateId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edManufacturer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCertificateExpires.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerialSp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Controls.Add(Me.Online)
        Me.PanelControl1.Controls.Add(Me.edCertificateId)
        Me.PanelControl1.Controls.Add(Me.edManufacturer)
        Me.PanelControl1.Controls.Add(Me.edCertificateExpires)
        Me.PanelControl1.Controls.Add(Me.edSerialSp)
        Me.PanelControl1.Controls.Add(Me.edSerial)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.QText)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(536, 275)
        Me.PanelControl1.TabIndex = 0
        '
        'Online
        '
        Me.Online.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Online.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Online.Controls.Add(Me.CertText)
        Me.Online.Controls.Add(Me.OnlineText)
        Me.Online.Location = New System.Drawing.Point(0, 0)
        Me.Online.Name = "Online"
        Me.Online.Size = New System.Drawing.Size(536, 50)
        Me.Online.TabIndex = 7
        '
        'CertText
        '
        Me.CertText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CertText.Appearance.ForeColor = System.Drawing.Color.White
        Me.CertText.Location = New System.Drawing.Point(218, 31)
        Me.CertText.Name = "CertText"
        Me.CertText.Size = New System.Drawing.Size(100, 13)
        Me.CertText.TabIndex = 4
        Me.CertText.Text = "Zertifikat abgelaufen"
        Me.CertText.Visible = False
        '
        'OnlineText
        '
        Me.OnlineText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OnlineText.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.OnlineText.Appearance.ForeColor = System.Drawing.Color.White
        Me.OnlineText.Location = New System.Drawing.Point(211, 12)
        Me.OnlineText.Name = "OnlineText"
        Me.OnlineText.Size = New System.Drawing.Size(114, 16)
        Me.OnlineText.TabIndex = 4
        Me.OnlineText.Text = "Die TSE ist ONLINE"
        '
        'edCertificateId
        '
        Me.edCertificateId.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edCertificateId.Location = New System.Drawing.Point(128, 166)
        Me.edCertificateId.Name = "edCertificateId"
        Me.edCertificateId.Properties.ReadOnly = True
        Me.edCertificateId.Size = New System.Drawing.Size(364, 101)
        Me.edCertificateId.TabIndex = 6
        '
        'edManufacturer
        '
        Me.edManufacturer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edManufacturer.Location = New System.Drawing.Point(128, 84)
        Me.edManufacturer.Name = "edManufacturer"
        Me.edManufacturer.Properties.ReadOnly = True
        Me.edManufacturer.Size = New System.Drawing.Size(364, 20)
        Me.edManufacturer.TabIndex = 5
        '
        'edCertificateExpires
        '
        Me.edCertificateExpires.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edCertificateExpires.Location = New System.Drawing.Point(128, 138)
        Me.edCertificateExpires.Name = "edCertificateExpires"
        Me.edCertificateExpires.Properties.ReadOnly = True
        Me.edCertificateExpires.Size = New System.Drawing.Size(364, 20)
        Me.edCertificateExpires.TabIndex = 5
        '
        'edSerialSp
        '
        Me.edSerialSp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edSerialSp.Location = New System.Drawing.Point(128, 56)
        Me.edSerialSp.Name = "edSerialSp"
        Me.edSerialSp.Properties.ReadOnly = True
        Me.edSerialSp.Size = New System.Drawing.Size(364, 20)
        Me.edSerialSp.TabIndex = 5
        '
        'edSerial
        '
        Me.edSerial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edSerial.Location = New System.Drawing.Point(128, 112)
        Me.edSerial.Name = "edSerial"
        Me.edSerial.Properties.ReadOnly = True
        Me.edSerial.Size = New System.Drawing.Size(364, 20)
        Me.edSerial.TabIndex = 5
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(19, 141)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Zertifikat gültig bis"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(19, 59)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "S/N Salonpilot"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(19, 169)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Zertifikat"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(19, 115)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "Seriennummer TSE"
        '
        'QText
        '
        Me.QText.Location = New System.Drawing.Point(19, 87)
        Me.QText.Name = "QText"
        Me.QText.Size = New System.Drawing.Size(67, 13)
        Me.QText.TabIndex = 4
        Me.QText.Text = "Hersteller TSE"
        '
        'Ok_Button
        '
        Me.Ok_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Ok_Button.Image = CType(resources.GetObject("Ok_Button.Image"), System.Drawing.Image)
        Me.Ok_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Ok_Button.Location = New System.Drawing.Point(238, 287)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(70, 45)
        Me.Ok_Button.TabIndex = 1
        Me.Ok_Button.Text = "OK"
        '
        'DlgTseInfo
        '
        Me.AcceptButton = Me.Ok_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(536, 344)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Ok_Button)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgTseInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TSE Info"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.Online.ResumeLayout(False)
        Me.Online.PerformLayout()
        CType(Me.edCertificateId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edManufacturer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCertificateExpires.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSerialSp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSerial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents QText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edCertificateId As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edSerial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents edManufacturer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents edCertificateExpires As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OnlineText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Online As System.Windows.Forms.Panel
    Friend WithEvents CertText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edSerialSp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFiscalExport
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgFiscalExport))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl15 = New DevExpress.XtraEditors.GroupControl()
        Me.ChkExportDsfinvk = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkExportGobd = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkExportTse = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl25 = New DevExpress.XtraEditors.GroupControl()
        Me.CmdOpenGoBDPath = New DevExpress.XtraEditors.SimpleButton()
        Me.GoBDDirectory = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl80 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl79 = New DevExpress.XtraEditors.LabelControl()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl15.SuspendLayout()
        CType(Me.ChkExportDsfinvk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkExportGobd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkExportTse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl25.SuspendLayout()
        CType(Me.GoBDDirectory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Controls.Add(Me.GroupControl15)
        Me.PanelControl1.Controls.Add(Me.GroupControl25)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(567, 216)
        Me.PanelControl1.TabIndex = 0
        '
        'GroupControl15
        '
        Me.GroupControl15.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl15.AppearanceCaption.Options.UseFont = True
        Me.GroupControl15.Controls.Add(Me.ChkExportDsfinvk)
        Me.GroupControl15.Controls.Add(Me.ChkExportGobd)
        Me.GroupControl15.Controls.Add(Me.ChkExportTse)
        Me.GroupControl15.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl15.Location = New System.Drawing.Point(2, 93)
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Size = New System.Drawing.Size(563, 120)
        Me.GroupControl15.TabIndex = 4
        Me.GroupControl15.Text = "Exportumfang"
        '
        'ChkExportDsfinvk
        '
        Me.ChkExportDsfinvk.Enabled = False
        Me.ChkExportDsfinvk.Location = New System.Drawing.Point(22, 87)
        Me.ChkExportDsfinvk.Name = "ChkExportDsfinvk"
        Me.ChkExportDsfinvk.Properties.Caption = "Export DSFINV-K Daten"
        Me.ChkExportDsfinvk.Size = New System.Drawing.Size(211, 19)
        Me.ChkExportDsfinvk.TabIndex = 3
        Me.ChkExportDsfinvk.Tag = ""
        '
        'ChkExportGobd
        '
        Me.ChkExportGobd.EditValue = True
        Me.ChkExportGobd.Location = New System.Drawing.Point(22, 62)
        Me.ChkExportGobd.Name = "ChkExportGobd"
        Me.ChkExportGobd.Properties.Caption = "Export GoBD Daten"
        Me.ChkExportGobd.Size = New System.Drawing.Size(211, 19)
        Me.ChkExportGobd.TabIndex = 2
        Me.ChkExportGobd.Tag = ""
        '
        'ChkExportTse
        '
        Me.ChkExportTse.EditValue = True
        Me.ChkExportTse.Location = New System.Drawing.Point(22, 37)
        Me.ChkExportTse.Name = "ChkExportTse"
        Me.ChkExportTse.Properties.Caption = "Export TSE Daten"
        Me.ChkExportTse.Size = New System.Drawing.Size(211, 19)
        Me.ChkExportTse.TabIndex = 1
        Me.ChkExportTse.Tag = ""
        '
        'GroupControl25
        '
        Me.GroupControl25.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl25.AppearanceCaption.Options.UseFont = True
        Me.GroupControl25.Controls.Add(Me.CmdOpenGoBDPath)
        Me.GroupControl25.Controls.Add(Me.GoBDDirectory)
        Me.GroupControl25.Controls.Add(Me.LabelControl80)
        Me.GroupControl25.Controls.Add(Me.LabelControl79)
        Me.GroupControl25.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl25.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl25.Name = "GroupControl25"
        Me.GroupControl25.Size = New System.Drawing.Size(563, 91)
        Me.GroupControl25.TabIndex = 1
        Me.GroupControl25.Text = "Datenexport-Verzeichnis"
        '
        'CmdOpenGoBDPath
        '
        Me.CmdOpenGoBDPath.Location = New System.Drawing.Point(474, 53)
        Me.CmdOpenGoBDPath.Name = "CmdOpenGoBDPath"
        Me.CmdOpenGoBDPath.Size = New System.Drawing.Size(25, 19)
        Me.CmdOpenGoBDPath.TabIndex = 8
        Me.CmdOpenGoBDPath.Text = "..."
        '
        'GoBDDirectory
        '
        Me.GoBDDirectory.Location = New System.Drawing.Point(178, 53)
        Me.GoBDDirectory.Name = "GoBDDirectory"
        Me.GoBDDirectory.Size = New System.Drawing.Size(297, 20)
        Me.GoBDDirectory.TabIndex = 7
        '
        'LabelControl80
        '
        Me.LabelControl80.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl80.Location = New System.Drawing.Point(33, 33)
        Me.LabelControl80.Name = "LabelControl80"
        Me.LabelControl80.Size = New System.Drawing.Size(391, 13)
        Me.LabelControl80.TabIndex = 6
        Me.LabelControl80.Tag = ""
        Me.LabelControl80.Text = "Empfehlung: Geben Sie einen USB Stick als Verzeichnis für diese Daten an."
        '
        'LabelControl79
        '
        Me.LabelControl79.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl79.Location = New System.Drawing.Point(33, 55)
        Me.LabelControl79.Name = "LabelControl79"
        Me.LabelControl79.Size = New System.Drawing.Size(139, 13)
        Me.LabelControl79.TabIndex = 6
        Me.LabelControl79.Tag = ""
        Me.LabelControl79.Text = "Datenverzeichnis"
        '
        'Ok_Button
        '
        Me.Ok_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Ok_Button.Image = CType(resources.GetObject("Ok_Button.Image"), System.Drawing.Image)
        Me.Ok_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Ok_Button.Location = New System.Drawing.Point(409, 228)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(70, 45)
        Me.Ok_Button.TabIndex = 1
        Me.Ok_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(485, 228)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(70, 45)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Abbruch"
        '
        'DlgFiscalExport
        '
        Me.AcceptButton = Me.Ok_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(567, 285)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgFiscalExport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Finanzamt Export Auswahl"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl15.ResumeLayout(False)
        CType(Me.ChkExportDsfinvk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkExportGobd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkExportTse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl25.ResumeLayout(False)
        CType(Me.GoBDDirectory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl25 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmdOpenGoBDPath As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GoBDDirectory As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl80 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl79 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl15 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ChkExportGobd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkExportTse As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkExportDsfinvk As DevExpress.XtraEditors.CheckEdit
End Class

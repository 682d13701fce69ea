<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgSpecialArticleOrder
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgSpecialArticleOrder))
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.ArtName = New DevExpress.XtraEditors.TextEdit()
        Me.OrderNo = New DevExpress.XtraEditors.TextEdit()
        Me.Price = New DevExpress.XtraEditors.TextEdit()
        Me.Amount = New DevExpress.XtraEditors.SpinEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.ArtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Price.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Amount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(506, 285)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 68)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Fertig"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OK_Button.Location = New System.Drawing.Point(392, 285)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(105, 68)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Bestellen"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(46, 129)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(105, 19)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Bestellnummer"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(46, 18)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(529, 48)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Geben Sie Bestellnummer, Bezeichnung, Menge und" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Einzelnettopreis (" &
    "ohne MwSt) ein."
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(46, 90)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(88, 19)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "Bezeichnung"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(46, 170)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(75, 19)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "Einzelpreis"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(46, 212)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(93, 19)
        Me.LabelControl5.TabIndex = 3
        Me.LabelControl5.Text = "Bestellmenge"
        '
        'ArtName
        '
        Me.ArtName.Location = New System.Drawing.Point(204, 86)
        Me.ArtName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ArtName.Name = "ArtName"
        Me.ArtName.Size = New System.Drawing.Size(406, 26)
        Me.ArtName.TabIndex = 0
        '
        'OrderNo
        '
        Me.OrderNo.Location = New System.Drawing.Point(204, 124)
        Me.OrderNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OrderNo.Name = "OrderNo"
        Me.OrderNo.Size = New System.Drawing.Size(111, 26)
        Me.OrderNo.TabIndex = 1
        '
        'Price
        '
        Me.Price.EditValue = 0
        Me.Price.Location = New System.Drawing.Point(204, 165)
        Me.Price.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Price.Name = "Price"
        Me.Price.Properties.Appearance.Options.UseTextOptions = True
        Me.Price.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Price.Properties.DisplayFormat.FormatString = "c2"
        Me.Price.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Price.Properties.EditFormat.FormatString = "c2"
        Me.Price.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Price.Size = New System.Drawing.Size(111, 26)
        Me.Price.TabIndex = 2
        '
        'Amount
        '
        Me.Amount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Amount.Location = New System.Drawing.Point(204, 207)
        Me.Amount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Amount.Name = "Amount"
        Me.Amount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Amount.Properties.DisplayFormat.FormatString = "n0"
        Me.Amount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Amount.Properties.EditFormat.FormatString = "n0"
        Me.Amount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Amount.Properties.Mask.EditMask = "##0"
        Me.Amount.Size = New System.Drawing.Size(111, 26)
        Me.Amount.TabIndex = 3
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.ArtName)
        Me.PanelControl1.Controls.Add(Me.Amount)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.Price)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.OrderNo)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(630, 264)
        Me.PanelControl1.TabIndex = 29
        '
        'DlgSpecialArticleOrder
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(628, 370)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgSpecialArticleOrder"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aktionsartikel / Sonderartikel bestellen"
        Me.TopMost = True
        CType(Me.ArtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Price.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Amount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ArtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents OrderNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Price As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Amount As DevExpress.XtraEditors.SpinEdit
End Class

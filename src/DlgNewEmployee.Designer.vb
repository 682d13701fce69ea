<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgNewEmployee
    Inherits DevExpress.XtraEditors.XtraForm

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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgNewEmployee))
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOK = New DevExpress.XtraEditors.CheckButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.dlgHolidayThisYear = New DevExpress.XtraEditors.SpinEdit()
        Me.dlgAnualHoliday = New DevExpress.XtraEditors.SpinEdit()
        Me.dlgBirthday = New DevExpress.XtraEditors.DateEdit()
        Me.dlgEntryDate = New DevExpress.XtraEditors.DateEdit()
        Me.dlgName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.dlgChristianName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.explanationLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dlgHolidayThisYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgAnualHoliday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgBirthday.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgBirthday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgEntryDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgEntryDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgChristianName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdClose.Location = New System.Drawing.Point(447, 417)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(105, 64)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Abbruch"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdOK.Location = New System.Drawing.Point(270, 417)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(168, 64)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Mitarbeiter Anlegen"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.explanationLabel)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(567, 404)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Controls.Add(Me.dlgHolidayThisYear)
        Me.PanelControl2.Controls.Add(Me.dlgAnualHoliday)
        Me.PanelControl2.Controls.Add(Me.dlgBirthday)
        Me.PanelControl2.Controls.Add(Me.dlgEntryDate)
        Me.PanelControl2.Controls.Add(Me.dlgName)
        Me.PanelControl2.Controls.Add(Me.LabelControl5)
        Me.PanelControl2.Controls.Add(Me.dlgChristianName)
        Me.PanelControl2.Controls.Add(Me.LabelControl7)
        Me.PanelControl2.Controls.Add(Me.LabelControl6)
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 136)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(568, 267)
        Me.PanelControl2.TabIndex = 0
        '
        'dlgHolidayThisYear
        '
        Me.dlgHolidayThisYear.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dlgHolidayThisYear.Location = New System.Drawing.Point(189, 216)
        Me.dlgHolidayThisYear.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgHolidayThisYear.Name = "dlgHolidayThisYear"
        Me.dlgHolidayThisYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dlgHolidayThisYear.Properties.Mask.EditMask = "n1"
        Me.dlgHolidayThisYear.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dlgHolidayThisYear.Size = New System.Drawing.Size(94, 26)
        Me.dlgHolidayThisYear.TabIndex = 5
        '
        'dlgAnualHoliday
        '
        Me.dlgAnualHoliday.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dlgAnualHoliday.Location = New System.Drawing.Point(189, 177)
        Me.dlgAnualHoliday.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgAnualHoliday.Name = "dlgAnualHoliday"
        Me.dlgAnualHoliday.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dlgAnualHoliday.Properties.Mask.EditMask = "n1"
        Me.dlgAnualHoliday.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dlgAnualHoliday.Size = New System.Drawing.Size(94, 26)
        Me.dlgAnualHoliday.TabIndex = 4
        '
        'dlgBirthday
        '
        Me.dlgBirthday.EditValue = Nothing
        Me.dlgBirthday.Location = New System.Drawing.Point(189, 99)
        Me.dlgBirthday.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgBirthday.Name = "dlgBirthday"
        Me.dlgBirthday.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dlgBirthday.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dlgBirthday.Size = New System.Drawing.Size(242, 26)
        Me.dlgBirthday.TabIndex = 2
        '
        'dlgEntryDate
        '
        Me.dlgEntryDate.EditValue = Nothing
        Me.dlgEntryDate.Location = New System.Drawing.Point(189, 138)
        Me.dlgEntryDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgEntryDate.Name = "dlgEntryDate"
        Me.dlgEntryDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dlgEntryDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dlgEntryDate.Size = New System.Drawing.Size(242, 26)
        Me.dlgEntryDate.TabIndex = 3
        '
        'dlgName
        '
        Me.dlgName.Location = New System.Drawing.Point(189, 60)
        Me.dlgName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgName.Name = "dlgName"
        Me.dlgName.Size = New System.Drawing.Size(242, 26)
        Me.dlgName.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(33, 220)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(130, 19)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Urlaub dieses Jahr"
        '
        'dlgChristianName
        '
        Me.dlgChristianName.Location = New System.Drawing.Point(189, 21)
        Me.dlgChristianName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgChristianName.Name = "dlgChristianName"
        Me.dlgChristianName.Size = New System.Drawing.Size(242, 26)
        Me.dlgChristianName.TabIndex = 0
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(292, 220)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(35, 19)
        Me.LabelControl7.TabIndex = 0
        Me.LabelControl7.Text = "Tage"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(292, 182)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(35, 19)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "Tage"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(33, 104)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(100, 19)
        Me.LabelControl8.TabIndex = 0
        Me.LabelControl8.Text = "Geburtsdatum"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(33, 182)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(90, 19)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Jahresurlaub"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(33, 142)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(129, 19)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Einstellungsdatum"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(33, 64)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(74, 19)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Nachname"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(33, 26)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(64, 19)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Vorname"
        '
        'explanationLabel
        '
        Me.explanationLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.explanationLabel.Location = New System.Drawing.Point(30, 15)
        Me.explanationLabel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.explanationLabel.Name = "explanationLabel"
        Me.explanationLabel.Size = New System.Drawing.Size(536, 96)
        Me.explanationLabel.TabIndex = 1
        Me.explanationLabel.Text = resources.GetString("explanationLabel.Text")
        '
        'DlgNewEmployee
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(566, 500)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgNewEmployee"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Neuer Mitarbeiter"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.dlgHolidayThisYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgAnualHoliday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgBirthday.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgBirthday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgEntryDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgEntryDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgChristianName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.CheckButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dlgName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dlgChristianName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Protected WithEvents explanationLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgHolidayThisYear As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dlgAnualHoliday As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dlgEntryDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgBirthday As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl

End Class

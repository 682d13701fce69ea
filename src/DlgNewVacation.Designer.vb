<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgNewVacation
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgNewVacation))
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
		Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
		Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
		Me.VacationDays = New DevExpress.XtraEditors.SpinEdit()
		Me.MaxPanel = New DevExpress.XtraEditors.PanelControl()
		Me.edNewHoliday = New DevExpress.XtraEditors.TextEdit()
		Me.edRemainingDays = New DevExpress.XtraEditors.TextEdit()
		Me.Label6 = New System.Windows.Forms.Label()
		Me._error = New DevExpress.XtraEditors.LabelControl()
		Me.QText = New DevExpress.XtraEditors.LabelControl()
		Me.Sonderurlaub = New DevExpress.XtraEditors.CheckEdit()
		Me.Urlaubsende = New DevExpress.XtraEditors.DateEdit()
		Me.Urlaubsbeginn = New DevExpress.XtraEditors.DateEdit()
		CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PanelControl1.SuspendLayout()
		CType(Me.VacationDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.MaxPanel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MaxPanel.SuspendLayout()
		CType(Me.edNewHoliday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.edRemainingDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Sonderurlaub.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Urlaubsende.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Urlaubsende.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Urlaubsbeginn.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Urlaubsbeginn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Location = New System.Drawing.Point(36, 42)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(75, 13)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "Urlaubsbeginn"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Location = New System.Drawing.Point(36, 68)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(67, 13)
		Me.Label2.TabIndex = 1
		Me.Label2.Text = "Urlaubsende"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Location = New System.Drawing.Point(36, 93)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(119, 13)
		Me.Label3.TabIndex = 1
		Me.Label3.Text = "Anzahl der Urlaubstage"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Location = New System.Drawing.Point(36, 144)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(71, 13)
		Me.Label4.TabIndex = 1
		Me.Label4.Text = "Sonderurlaub"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Location = New System.Drawing.Point(7, 7)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(83, 13)
		Me.Label5.TabIndex = 5
		Me.Label5.Text = "maximal möglich"
		'
		'Cancel_Button
		'
		Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
		Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
		Me.Cancel_Button.Location = New System.Drawing.Point(353, 181)
		Me.Cancel_Button.Name = "Cancel_Button"
		Me.Cancel_Button.Size = New System.Drawing.Size(70, 45)
		Me.Cancel_Button.TabIndex = 2
		Me.Cancel_Button.Text = "Schließen"
		'
		'OK_Button
		'
		Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
		Me.OK_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
		Me.OK_Button.Location = New System.Drawing.Point(277, 181)
		Me.OK_Button.Name = "OK_Button"
		Me.OK_Button.Size = New System.Drawing.Size(70, 45)
		Me.OK_Button.TabIndex = 1
		Me.OK_Button.Text = "OK"
		'
		'PanelControl1
		'
		Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.LightSteelBlue
		Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
		Me.PanelControl1.Appearance.Options.UseBackColor = True
		Me.PanelControl1.Controls.Add(Me.VacationDays)
		Me.PanelControl1.Controls.Add(Me.MaxPanel)
		Me.PanelControl1.Controls.Add(Me._error)
		Me.PanelControl1.Controls.Add(Me.QText)
		Me.PanelControl1.Controls.Add(Me.Sonderurlaub)
		Me.PanelControl1.Controls.Add(Me.Urlaubsende)
		Me.PanelControl1.Controls.Add(Me.Urlaubsbeginn)
		Me.PanelControl1.Controls.Add(Me.Label4)
		Me.PanelControl1.Controls.Add(Me.Label3)
		Me.PanelControl1.Controls.Add(Me.Label2)
		Me.PanelControl1.Controls.Add(Me.Label1)
		Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
		Me.PanelControl1.Name = "PanelControl1"
		Me.PanelControl1.Size = New System.Drawing.Size(436, 172)
		Me.PanelControl1.TabIndex = 0
		'
		'VacationDays
		'
		Me.VacationDays.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.VacationDays.Location = New System.Drawing.Point(175, 91)
		Me.VacationDays.Name = "VacationDays"
		Me.VacationDays.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.VacationDays.Properties.DisplayFormat.FormatString = "n1"
		Me.VacationDays.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.VacationDays.Properties.EditFormat.FormatString = "n1"
		Me.VacationDays.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.VacationDays.Properties.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
		Me.VacationDays.Properties.Mask.EditMask = "n1"
		Me.VacationDays.Size = New System.Drawing.Size(61, 20)
		Me.VacationDays.TabIndex = 48
		'
		'MaxPanel
		'
		Me.MaxPanel.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.MaxPanel.Appearance.Options.UseBackColor = True
		Me.MaxPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.MaxPanel.Controls.Add(Me.edNewHoliday)
		Me.MaxPanel.Controls.Add(Me.edRemainingDays)
		Me.MaxPanel.Controls.Add(Me.Label6)
		Me.MaxPanel.Controls.Add(Me.Label5)
		Me.MaxPanel.Location = New System.Drawing.Point(242, 86)
		Me.MaxPanel.Name = "MaxPanel"
		Me.MaxPanel.Size = New System.Drawing.Size(157, 54)
		Me.MaxPanel.TabIndex = 47
		'
		'edNewHoliday
		'
		Me.edNewHoliday.Enabled = False
		Me.edNewHoliday.Location = New System.Drawing.Point(96, 27)
		Me.edNewHoliday.Name = "edNewHoliday"
		Me.edNewHoliday.Size = New System.Drawing.Size(42, 20)
		Me.edNewHoliday.TabIndex = 44
		'
		'edRemainingDays
		'
		Me.edRemainingDays.Enabled = False
		Me.edRemainingDays.Location = New System.Drawing.Point(96, 5)
		Me.edRemainingDays.Name = "edRemainingDays"
		Me.edRemainingDays.Size = New System.Drawing.Size(42, 20)
		Me.edRemainingDays.TabIndex = 44
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Location = New System.Drawing.Point(7, 30)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(69, 13)
		Me.Label6.TabIndex = 5
		Me.Label6.Text = "neuer Urlaub"
		'
		'_error
		'
		Me._error.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me._error.Location = New System.Drawing.Point(293, 68)
		Me._error.Name = "_error"
		Me._error.Size = New System.Drawing.Size(18, 13)
		Me._error.TabIndex = 42
		Me._error.Text = "???"
		Me._error.Visible = False
		'
		'QText
		'
		Me.QText.Location = New System.Drawing.Point(39, 12)
		Me.QText.Name = "QText"
		Me.QText.Size = New System.Drawing.Size(239, 13)
		Me.QText.TabIndex = 46
		Me.QText.Text = "Bitte tragen Sie den Urlaub für den Mitarbeiter ein"
		'
		'Sonderurlaub
		'
		Me.Sonderurlaub.Location = New System.Drawing.Point(173, 141)
		Me.Sonderurlaub.Name = "Sonderurlaub"
		Me.Sonderurlaub.Properties.Caption = "ja/nein"
		Me.Sonderurlaub.Size = New System.Drawing.Size(94, 19)
		Me.Sonderurlaub.TabIndex = 3
		'
		'Urlaubsende
		'
		Me.Urlaubsende.EditValue = Nothing
		Me.Urlaubsende.Location = New System.Drawing.Point(175, 65)
		Me.Urlaubsende.Name = "Urlaubsende"
		Me.Urlaubsende.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.Urlaubsende.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.Urlaubsende.Size = New System.Drawing.Size(112, 20)
		Me.Urlaubsende.TabIndex = 1
		'
		'Urlaubsbeginn
		'
		Me.Urlaubsbeginn.EditValue = Nothing
		Me.Urlaubsbeginn.Location = New System.Drawing.Point(175, 39)
		Me.Urlaubsbeginn.Name = "Urlaubsbeginn"
		Me.Urlaubsbeginn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.Urlaubsbeginn.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.Urlaubsbeginn.Size = New System.Drawing.Size(112, 20)
		Me.Urlaubsbeginn.TabIndex = 0
		'
		'DlgNewVacation
		'
		Me.AcceptButton = Me.OK_Button
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.AutoSize = True
		Me.CancelButton = Me.Cancel_Button
		Me.ClientSize = New System.Drawing.Size(435, 238)
		Me.Controls.Add(Me.PanelControl1)
		Me.Controls.Add(Me.Cancel_Button)
		Me.Controls.Add(Me.OK_Button)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "DlgNewVacation"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Urlaub eintragen"
		CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PanelControl1.ResumeLayout(False)
		Me.PanelControl1.PerformLayout()
		CType(Me.VacationDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.MaxPanel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MaxPanel.ResumeLayout(False)
		Me.MaxPanel.PerformLayout()
		CType(Me.edNewHoliday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edRemainingDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Sonderurlaub.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Urlaubsende.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Urlaubsende.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Urlaubsbeginn.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Urlaubsbeginn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
	Friend WithEvents Urlaubsende As DevExpress.XtraEditors.DateEdit
	Friend WithEvents Urlaubsbeginn As DevExpress.XtraEditors.DateEdit
	Friend WithEvents Sonderurlaub As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents edRemainingDays As DevExpress.XtraEditors.TextEdit
	Friend WithEvents QText As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _error As DevExpress.XtraEditors.LabelControl
	Friend WithEvents MaxPanel As DevExpress.XtraEditors.PanelControl
	Friend WithEvents edNewHoliday As DevExpress.XtraEditors.TextEdit
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents VacationDays As DevExpress.XtraEditors.SpinEdit
End Class

Partial Class EditSpecialAppointmentForm
	Inherits DevExpress.XtraEditors.XtraForm

	Private components As System.ComponentModel.Container = Nothing
	Private edStatus As DevExpress.XtraScheduler.UI.AppointmentStatusEdit
	Private lblSubject As System.Windows.Forms.Label
	Private lblStatus As System.Windows.Forms.Label
	Private lblStart As System.Windows.Forms.Label
	Private lblEnd As System.Windows.Forms.Label
	Private txCustomerID As DevExpress.XtraEditors.TextEdit
	Private WithEvents dtStart As DevExpress.XtraEditors.DateEdit
	Private WithEvents timeStart As DevExpress.XtraEditors.TimeEdit
	Private WithEvents timeEnd As DevExpress.XtraEditors.TimeEdit
	Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
	Private WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents txResources As DevExpress.XtraEditors.ImageComboBoxEdit
	Friend WithEvents txDescription As DevExpress.XtraEditors.MemoEdit
	Friend WithEvents DurationEdit1 As DevExpress.XtraScheduler.UI.DurationEdit
	Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
	Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
	Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
	Private WithEvents Label3 As System.Windows.Forms.Label
	Private WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Delete_Button As DevExpress.XtraEditors.SimpleButton

	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSpecialAppointmentForm))
		Me.lblSubject = New System.Windows.Forms.Label
		Me.edStatus = New DevExpress.XtraScheduler.UI.AppointmentStatusEdit
		Me.lblStatus = New System.Windows.Forms.Label
		Me.lblStart = New System.Windows.Forms.Label
		Me.lblEnd = New System.Windows.Forms.Label
		Me.txCustomerID = New DevExpress.XtraEditors.TextEdit
		Me.dtStart = New DevExpress.XtraEditors.DateEdit
		Me.timeStart = New DevExpress.XtraEditors.TimeEdit
		Me.timeEnd = New DevExpress.XtraEditors.TimeEdit
		Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton
		Me.OK_Button = New DevExpress.XtraEditors.SimpleButton
		Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
		Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
		Me.txDescription = New DevExpress.XtraEditors.MemoEdit
		Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
		Me.DurationEdit1 = New DevExpress.XtraScheduler.UI.DurationEdit
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
		Me.txResources = New DevExpress.XtraEditors.ImageComboBoxEdit
		Me.Label1 = New System.Windows.Forms.Label
		Me.Delete_Button = New DevExpress.XtraEditors.SimpleButton
		CType(Me.edStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txCustomerID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dtStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dtStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.timeStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.timeEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PanelControl1.SuspendLayout()
		CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupControl3.SuspendLayout()
		CType(Me.txDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupControl2.SuspendLayout()
		CType(Me.DurationEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupControl1.SuspendLayout()
		CType(Me.txResources.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'lblSubject
		'
		Me.lblSubject.BackColor = System.Drawing.Color.Transparent
		Me.lblSubject.Location = New System.Drawing.Point(21, 80)
		Me.lblSubject.Name = "lblSubject"
		Me.lblSubject.Size = New System.Drawing.Size(128, 26)
		Me.lblSubject.TabIndex = 4
		Me.lblSubject.Text = "Bemerkung"
		'
		'edStatus
		'
		Me.edStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
		  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.edStatus.Location = New System.Drawing.Point(162, 39)
		Me.edStatus.Name = "edStatus"
		Me.edStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.edStatus.Size = New System.Drawing.Size(307, 26)
		Me.edStatus.TabIndex = 0
		'
		'lblStatus
		'
		Me.lblStatus.BackColor = System.Drawing.Color.Transparent
		Me.lblStatus.Location = New System.Drawing.Point(21, 43)
		Me.lblStatus.Name = "lblStatus"
		Me.lblStatus.Size = New System.Drawing.Size(77, 26)
		Me.lblStatus.TabIndex = 10
		Me.lblStatus.Text = "Status"
		'
		'lblStart
		'
		Me.lblStart.BackColor = System.Drawing.Color.Transparent
		Me.lblStart.Location = New System.Drawing.Point(16, 77)
		Me.lblStart.Name = "lblStart"
		Me.lblStart.Size = New System.Drawing.Size(107, 26)
		Me.lblStart.TabIndex = 12
		Me.lblStart.Text = "Uhrzeit von"
		'
		'lblEnd
		'
		Me.lblEnd.BackColor = System.Drawing.Color.Transparent
		Me.lblEnd.Location = New System.Drawing.Point(16, 113)
		Me.lblEnd.Name = "lblEnd"
		Me.lblEnd.Size = New System.Drawing.Size(91, 26)
		Me.lblEnd.TabIndex = 13
		Me.lblEnd.Text = "Uhrzeit bis"
		'
		'txCustomerID
		'
		Me.txCustomerID.EditValue = ""
		Me.txCustomerID.Location = New System.Drawing.Point(584, 44)
		Me.txCustomerID.Name = "txCustomerID"
		Me.txCustomerID.Properties.ReadOnly = True
		Me.txCustomerID.Size = New System.Drawing.Size(32, 26)
		Me.txCustomerID.TabIndex = 1
		Me.txCustomerID.Visible = False
		'
		'dtStart
		'
		Me.dtStart.EditValue = New Date(2008, 11, 25, 0, 0, 0, 0)
		Me.dtStart.Location = New System.Drawing.Point(162, 36)
		Me.dtStart.Name = "dtStart"
		Me.dtStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.dtStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
		Me.dtStart.Size = New System.Drawing.Size(153, 26)
		Me.dtStart.TabIndex = 0
		'
		'timeStart
		'
		Me.timeStart.EditValue = New Date(2006, 3, 28, 0, 0, 0, 0)
		Me.timeStart.Location = New System.Drawing.Point(162, 71)
		Me.timeStart.Name = "timeStart"
		Me.timeStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
		Me.timeStart.Size = New System.Drawing.Size(153, 26)
		Me.timeStart.TabIndex = 1
		'
		'timeEnd
		'
		Me.timeEnd.EditValue = New Date(2006, 3, 28, 0, 0, 0, 0)
		Me.timeEnd.Location = New System.Drawing.Point(162, 109)
		Me.timeEnd.Name = "timeEnd"
		Me.timeEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
		Me.timeEnd.Size = New System.Drawing.Size(153, 26)
		Me.timeEnd.TabIndex = 3
		'
		'Cancel_Button
		'
		Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
		Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
		Me.Cancel_Button.Location = New System.Drawing.Point(341, 486)
		Me.Cancel_Button.Name = "Cancel_Button"
		Me.Cancel_Button.Size = New System.Drawing.Size(112, 64)
		Me.Cancel_Button.TabIndex = 1
		Me.Cancel_Button.Text = "Schließen"
		'
		'OK_Button
		'
		Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
		Me.OK_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
		Me.OK_Button.Location = New System.Drawing.Point(220, 486)
		Me.OK_Button.Name = "OK_Button"
		Me.OK_Button.Size = New System.Drawing.Size(112, 64)
		Me.OK_Button.TabIndex = 0
		Me.OK_Button.Text = "OK"
		'
		'PanelControl1
		'
		Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
		  Or System.Windows.Forms.AnchorStyles.Left) _
		  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
		Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.Silver
		Me.PanelControl1.Appearance.Options.UseBackColor = True
		Me.PanelControl1.Controls.Add(Me.GroupControl3)
		Me.PanelControl1.Controls.Add(Me.GroupControl2)
		Me.PanelControl1.Controls.Add(Me.GroupControl1)
		Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
		Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
		Me.PanelControl1.LookAndFeel.UseWindowsXPTheme = True
		Me.PanelControl1.Name = "PanelControl1"
		Me.PanelControl1.Size = New System.Drawing.Size(495, 467)
		Me.PanelControl1.TabIndex = 37
		'
		'GroupControl3
		'
		Me.GroupControl3.Controls.Add(Me.txDescription)
		Me.GroupControl3.Controls.Add(Me.lblStatus)
		Me.GroupControl3.Controls.Add(Me.edStatus)
		Me.GroupControl3.Controls.Add(Me.lblSubject)
		Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Top
		Me.GroupControl3.Location = New System.Drawing.Point(4, 252)
		Me.GroupControl3.Name = "GroupControl3"
		Me.GroupControl3.Size = New System.Drawing.Size(487, 212)
		Me.GroupControl3.TabIndex = 3
		Me.GroupControl3.Text = "Zusatzinformation"
		'
		'txDescription
		'
		Me.txDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
		  Or System.Windows.Forms.AnchorStyles.Left) _
		  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txDescription.Location = New System.Drawing.Point(162, 76)
		Me.txDescription.Name = "txDescription"
		Me.txDescription.Size = New System.Drawing.Size(306, 111)
		Me.txDescription.TabIndex = 2
		'
		'GroupControl2
		'
		Me.GroupControl2.Controls.Add(Me.DurationEdit1)
		Me.GroupControl2.Controls.Add(Me.timeEnd)
		Me.GroupControl2.Controls.Add(Me.timeStart)
		Me.GroupControl2.Controls.Add(Me.dtStart)
		Me.GroupControl2.Controls.Add(Me.Label4)
		Me.GroupControl2.Controls.Add(Me.lblEnd)
		Me.GroupControl2.Controls.Add(Me.Label3)
		Me.GroupControl2.Controls.Add(Me.lblStart)
		Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
		Me.GroupControl2.Location = New System.Drawing.Point(4, 96)
		Me.GroupControl2.Name = "GroupControl2"
		Me.GroupControl2.Size = New System.Drawing.Size(487, 156)
		Me.GroupControl2.TabIndex = 2
		Me.GroupControl2.Text = "Termin"
		'
		'DurationEdit1
		'
		Me.DurationEdit1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
		  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.DurationEdit1.Location = New System.Drawing.Point(400, 71)
		Me.DurationEdit1.Name = "DurationEdit1"
		Me.DurationEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.DurationEdit1.Properties.Items.AddRange(New Object() {System.TimeSpan.Parse("00:10:00"), System.TimeSpan.Parse("00:15:00"), System.TimeSpan.Parse("00:30:00"), System.TimeSpan.Parse("00:45:00"), System.TimeSpan.Parse("01:00:00"), System.TimeSpan.Parse("01:15:00"), System.TimeSpan.Parse("01:30:00"), System.TimeSpan.Parse("01:45:00"), System.TimeSpan.Parse("02:00:00"), System.TimeSpan.Parse("02:30:00"), System.TimeSpan.Parse("03:00:00"), System.TimeSpan.Parse("03:30:00"), System.TimeSpan.Parse("04:00:00"), System.TimeSpan.Parse("05:00:00"), System.TimeSpan.Parse("06:00:00"), System.TimeSpan.Parse("07:00:00"), System.TimeSpan.Parse("08:00:00"), System.TimeSpan.Parse("09:00:00"), System.TimeSpan.Parse("10:00:00")})
		Me.DurationEdit1.Size = New System.Drawing.Size(69, 26)
		Me.DurationEdit1.TabIndex = 2
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Location = New System.Drawing.Point(336, 74)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(67, 26)
		Me.Label4.TabIndex = 13
		Me.Label4.Text = "Dauer"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Location = New System.Drawing.Point(16, 40)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(90, 26)
		Me.Label3.TabIndex = 12
		Me.Label3.Text = "Tag"
		'
		'GroupControl1
		'
		Me.GroupControl1.Controls.Add(Me.txResources)
		Me.GroupControl1.Controls.Add(Me.Label1)
		Me.GroupControl1.Controls.Add(Me.txCustomerID)
		Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
		Me.GroupControl1.Location = New System.Drawing.Point(4, 4)
		Me.GroupControl1.Name = "GroupControl1"
		Me.GroupControl1.Size = New System.Drawing.Size(487, 92)
		Me.GroupControl1.TabIndex = 0
		Me.GroupControl1.Text = "Mitarbeiter"
		'
		'txResources
		'
		Me.txResources.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
		  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txResources.Location = New System.Drawing.Point(162, 46)
		Me.txResources.Name = "txResources"
		Me.txResources.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		CType(Me.txResources.Properties, DevExpress.XtraEditors.Repository.RepositoryItemComboBox).Sorted = True
		Me.txResources.Size = New System.Drawing.Size(306, 26)
		Me.txResources.TabIndex = 0
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Location = New System.Drawing.Point(18, 50)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(108, 26)
		Me.Label1.TabIndex = 4
		Me.Label1.Text = "Mitarbeiter"
		'
		'Delete_Button
		'
		Me.Delete_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Delete_Button.Image = CType(resources.GetObject("Delete_Button.Image"), System.Drawing.Image)
		Me.Delete_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
		Me.Delete_Button.Location = New System.Drawing.Point(38, 486)
		Me.Delete_Button.Name = "Delete_Button"
		Me.Delete_Button.Size = New System.Drawing.Size(112, 64)
		Me.Delete_Button.TabIndex = 2
		Me.Delete_Button.Text = "Löschen"
		'
		'EditSpecialAppointmentForm
		'
		Me.AcceptButton = Me.OK_Button
		Me.AutoScaleBaseSize = New System.Drawing.Size(8, 20)
		Me.AutoSize = True
		Me.CancelButton = Me.Cancel_Button
		Me.ClientSize = New System.Drawing.Size(493, 564)
		Me.Controls.Add(Me.PanelControl1)
		Me.Controls.Add(Me.OK_Button)
		Me.Controls.Add(Me.Delete_Button)
		Me.Controls.Add(Me.Cancel_Button)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "EditSpecialAppointmentForm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Termin bearbeiten"
		CType(Me.edStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txCustomerID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dtStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dtStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.timeStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.timeEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PanelControl1.ResumeLayout(False)
		CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupControl3.ResumeLayout(False)
		CType(Me.txDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupControl2.ResumeLayout(False)
		CType(Me.DurationEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupControl1.ResumeLayout(False)
		CType(Me.txResources.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class

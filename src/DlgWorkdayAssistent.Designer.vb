<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgWorkdayAssistent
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgWorkdayAssistent))
        Me.KasseBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet = New calrodex.sms_pro_creditDataSet()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.KasseTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.kasseTableAdapter()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.pause_until = New DevExpress.XtraEditors.TimeEdit()
        Me.pause_from = New DevExpress.XtraEditors.TimeEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.HoursOfTheDay = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.wt_until = New DevExpress.XtraEditors.TimeEdit()
        Me.wt_from = New DevExpress.XtraEditors.TimeEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.CheckSo = New DevExpress.XtraEditors.CheckEdit()
        Me.EvenOddGroup = New DevExpress.XtraEditors.RadioGroup()
        Me.CheckSa = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckFr = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckDo = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckMi = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckDi = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckMo = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.KasseBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.pause_until.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pause_from.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.wt_until.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wt_from.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.CheckSo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EvenOddGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckSa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckFr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckMi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckDi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckMo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KasseBindingSource
        '
        Me.KasseBindingSource.DataMember = "kasse"
        Me.KasseBindingSource.DataSource = Me.Sms_pro_creditDataSet
        '
        'Sms_pro_creditDataSet
        '
        Me.Sms_pro_creditDataSet.DataSetName = "sms_pro_creditDataSet"
        Me.Sms_pro_creditDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Ok_Button
        '
        Me.Ok_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Ok_Button.Image = CType(resources.GetObject("Ok_Button.Image"), System.Drawing.Image)
        Me.Ok_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Ok_Button.Location = New System.Drawing.Point(318, 426)
        Me.Ok_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 68)
        Me.Ok_Button.TabIndex = 1
        Me.Ok_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(432, 426)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 68)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Schließen"
        '
        'KasseTableAdapter
        '
        Me.KasseTableAdapter.ClearBeforeFill = True
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.GroupControl3)
        Me.PanelControl1.Controls.Add(Me.GroupControl2)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 2)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(554, 408)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Location = New System.Drawing.Point(18, 16)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(437, 21)
        Me.LabelControl5.TabIndex = 8
        Me.LabelControl5.Text = "Assistent für das Anlegen identischer Arbeitszeiten"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LabelControl3)
        Me.GroupControl3.Controls.Add(Me.LabelControl4)
        Me.GroupControl3.Controls.Add(Me.pause_until)
        Me.GroupControl3.Controls.Add(Me.pause_from)
        Me.GroupControl3.Location = New System.Drawing.Point(18, 308)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(514, 87)
        Me.GroupControl3.TabIndex = 2
        Me.GroupControl3.Text = "Pause"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(252, 44)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(20, 19)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "bis"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(26, 45)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(26, 19)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "von"
        '
        'pause_until
        '
        Me.pause_until.EditValue = New Date(2016, 5, 10, 0, 0, 0, 0)
        Me.pause_until.Location = New System.Drawing.Point(302, 39)
        Me.pause_until.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pause_until.Name = "pause_until"
        Me.pause_until.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.pause_until.Properties.Mask.EditMask = "t"
        Me.pause_until.Size = New System.Drawing.Size(122, 26)
        Me.pause_until.TabIndex = 1
        '
        'pause_from
        '
        Me.pause_from.EditValue = New Date(2016, 5, 10, 0, 0, 0, 0)
        Me.pause_from.Location = New System.Drawing.Point(75, 40)
        Me.pause_from.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pause_from.Name = "pause_from"
        Me.pause_from.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.pause_from.Properties.Mask.EditMask = "t"
        Me.pause_from.Size = New System.Drawing.Size(122, 26)
        Me.pause_from.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.HoursOfTheDay)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.wt_until)
        Me.GroupControl2.Controls.Add(Me.wt_from)
        Me.GroupControl2.Location = New System.Drawing.Point(18, 212)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(514, 87)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Arbeitszeit"
        '
        'HoursOfTheDay
        '
        Me.HoursOfTheDay.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.HoursOfTheDay.Location = New System.Drawing.Point(140, 6)
        Me.HoursOfTheDay.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.HoursOfTheDay.Name = "HoursOfTheDay"
        Me.HoursOfTheDay.Size = New System.Drawing.Size(45, 21)
        Me.HoursOfTheDay.TabIndex = 2
        Me.HoursOfTheDay.Text = "0 Std"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(252, 44)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(20, 19)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "bis"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(26, 45)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(26, 19)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "von"
        '
        'wt_until
        '
        Me.wt_until.EditValue = New Date(2016, 5, 10, 0, 0, 0, 0)
        Me.wt_until.Location = New System.Drawing.Point(302, 39)
        Me.wt_until.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.wt_until.Name = "wt_until"
        Me.wt_until.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.wt_until.Properties.Mask.EditMask = "t"
        Me.wt_until.Size = New System.Drawing.Size(122, 26)
        Me.wt_until.TabIndex = 1
        '
        'wt_from
        '
        Me.wt_from.EditValue = New Date(2016, 5, 10, 0, 0, 0, 0)
        Me.wt_from.Location = New System.Drawing.Point(75, 40)
        Me.wt_from.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.wt_from.Name = "wt_from"
        Me.wt_from.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.wt_from.Properties.Mask.EditMask = "t"
        Me.wt_from.Size = New System.Drawing.Size(122, 26)
        Me.wt_from.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.CheckSo)
        Me.GroupControl1.Controls.Add(Me.EvenOddGroup)
        Me.GroupControl1.Controls.Add(Me.CheckSa)
        Me.GroupControl1.Controls.Add(Me.CheckFr)
        Me.GroupControl1.Controls.Add(Me.CheckDo)
        Me.GroupControl1.Controls.Add(Me.CheckMi)
        Me.GroupControl1.Controls.Add(Me.CheckDi)
        Me.GroupControl1.Controls.Add(Me.CheckMo)
        Me.GroupControl1.Location = New System.Drawing.Point(18, 63)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(514, 140)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Arbeitstage"
        '
        'CheckSo
        '
        Me.CheckSo.Location = New System.Drawing.Point(441, 52)
        Me.CheckSo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckSo.Name = "CheckSo"
        Me.CheckSo.Properties.Caption = "So"
        Me.CheckSo.Size = New System.Drawing.Size(60, 24)
        Me.CheckSo.TabIndex = 6
        Me.CheckSo.Tag = "6"
        '
        'EvenOddGroup
        '
        Me.EvenOddGroup.EditValue = CType(1, Short)
        Me.EvenOddGroup.Location = New System.Drawing.Point(26, 90)
        Me.EvenOddGroup.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EvenOddGroup.Name = "EvenOddGroup"
        Me.EvenOddGroup.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.EvenOddGroup.Properties.Appearance.Options.UseBackColor = True
        Me.EvenOddGroup.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.EvenOddGroup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Short), "Gerade Woche"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(2, Short), "Ungerade woche")})
        Me.EvenOddGroup.Size = New System.Drawing.Size(476, 42)
        Me.EvenOddGroup.TabIndex = 1
        '
        'CheckSa
        '
        Me.CheckSa.Location = New System.Drawing.Point(372, 52)
        Me.CheckSa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckSa.Name = "CheckSa"
        Me.CheckSa.Properties.Caption = "Sa"
        Me.CheckSa.Size = New System.Drawing.Size(60, 24)
        Me.CheckSa.TabIndex = 5
        Me.CheckSa.Tag = "5"
        '
        'CheckFr
        '
        Me.CheckFr.Location = New System.Drawing.Point(303, 52)
        Me.CheckFr.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckFr.Name = "CheckFr"
        Me.CheckFr.Properties.Caption = "Fr"
        Me.CheckFr.Size = New System.Drawing.Size(60, 24)
        Me.CheckFr.TabIndex = 4
        Me.CheckFr.Tag = "4"
        '
        'CheckDo
        '
        Me.CheckDo.Location = New System.Drawing.Point(234, 52)
        Me.CheckDo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckDo.Name = "CheckDo"
        Me.CheckDo.Properties.Caption = "Do"
        Me.CheckDo.Size = New System.Drawing.Size(60, 24)
        Me.CheckDo.TabIndex = 3
        Me.CheckDo.Tag = "3"
        '
        'CheckMi
        '
        Me.CheckMi.Location = New System.Drawing.Point(165, 52)
        Me.CheckMi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckMi.Name = "CheckMi"
        Me.CheckMi.Properties.Caption = "Mi"
        Me.CheckMi.Size = New System.Drawing.Size(60, 24)
        Me.CheckMi.TabIndex = 2
        Me.CheckMi.Tag = "2"
        '
        'CheckDi
        '
        Me.CheckDi.Location = New System.Drawing.Point(96, 52)
        Me.CheckDi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckDi.Name = "CheckDi"
        Me.CheckDi.Properties.Caption = "Di"
        Me.CheckDi.Size = New System.Drawing.Size(60, 24)
        Me.CheckDi.TabIndex = 1
        Me.CheckDi.Tag = "1"
        '
        'CheckMo
        '
        Me.CheckMo.Location = New System.Drawing.Point(27, 52)
        Me.CheckMo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckMo.Name = "CheckMo"
        Me.CheckMo.Properties.Caption = "Mo"
        Me.CheckMo.Size = New System.Drawing.Size(60, 24)
        Me.CheckMo.TabIndex = 0
        Me.CheckMo.Tag = "0"
        '
        'DlgWorkdayAssistent
        '
        Me.AcceptButton = Me.Ok_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(555, 512)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgWorkdayAssistent"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Eingabe"
        CType(Me.KasseBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.pause_until.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pause_from.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.wt_until.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wt_from.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.CheckSo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EvenOddGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckSa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckFr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckMi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckDi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckMo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Sms_pro_creditDataSet As calrodex.sms_pro_creditDataSet
    Friend WithEvents KasseBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents KasseTableAdapter As calrodex.sms_pro_creditDataSetTableAdapters.kasseTableAdapter
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents wt_from As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CheckSo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckSa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckFr As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckDo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckMi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckDi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckMo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pause_until As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents pause_from As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents wt_until As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents EvenOddGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents HoursOfTheDay As DevExpress.XtraEditors.LabelControl

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgWorkTimeRecording
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgWorkTimeRecording))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.edPanelPause = New DevExpress.XtraEditors.PanelControl
        Me.edOvertime = New DevExpress.XtraEditors.SpinEdit
        Me.edComeLabel = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.edBreak = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.edDayLabel = New DevExpress.XtraEditors.LabelControl
        Me.edTime = New DevExpress.XtraEditors.TimeEdit
        Me.QText = New DevExpress.XtraEditors.LabelControl
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.edPanelPause, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.edPanelPause.SuspendLayout()
        CType(Me.edOvertime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBreak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Controls.Add(Me.edPanelPause)
        Me.PanelControl1.Controls.Add(Me.edDayLabel)
        Me.PanelControl1.Controls.Add(Me.edTime)
        Me.PanelControl1.Controls.Add(Me.QText)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(480, 270)
        Me.PanelControl1.TabIndex = 3
        '
        'edPanelPause
        '
        Me.edPanelPause.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edPanelPause.Appearance.Options.UseBackColor = True
        Me.edPanelPause.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.edPanelPause.Controls.Add(Me.edOvertime)
        Me.edPanelPause.Controls.Add(Me.edComeLabel)
        Me.edPanelPause.Controls.Add(Me.LabelControl2)
        Me.edPanelPause.Controls.Add(Me.LabelControl5)
        Me.edPanelPause.Controls.Add(Me.edBreak)
        Me.edPanelPause.Controls.Add(Me.LabelControl1)
        Me.edPanelPause.Controls.Add(Me.LabelControl4)
        Me.edPanelPause.Controls.Add(Me.LabelControl3)
        Me.edPanelPause.Location = New System.Drawing.Point(14, 136)
        Me.edPanelPause.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edPanelPause.Name = "edPanelPause"
        Me.edPanelPause.Size = New System.Drawing.Size(412, 126)
        Me.edPanelPause.TabIndex = 10
        '
        'edOvertime
        '
        Me.edOvertime.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOvertime.Location = New System.Drawing.Point(152, 86)
        Me.edOvertime.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edOvertime.Name = "edOvertime"
        Me.edOvertime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOvertime.Size = New System.Drawing.Size(150, 26)
        Me.edOvertime.TabIndex = 9
        '
        'edComeLabel
        '
        Me.edComeLabel.Location = New System.Drawing.Point(156, 12)
        Me.edComeLabel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edComeLabel.Name = "edComeLabel"
        Me.edComeLabel.Size = New System.Drawing.Size(33, 19)
        Me.edComeLabel.TabIndex = 8
        Me.edComeLabel.Text = "0:00"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(20, 12)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(79, 19)
        Me.LabelControl2.TabIndex = 8
        Me.LabelControl2.Text = "gekommen"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(310, 90)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(56, 19)
        Me.LabelControl5.TabIndex = 8
        Me.LabelControl5.Text = "Minuten"
        '
        'edBreak
        '
        Me.edBreak.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edBreak.Location = New System.Drawing.Point(152, 46)
        Me.edBreak.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edBreak.Name = "edBreak"
        Me.edBreak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edBreak.Size = New System.Drawing.Size(150, 26)
        Me.edBreak.TabIndex = 9
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(20, 90)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(58, 19)
        Me.LabelControl1.TabIndex = 8
        Me.LabelControl1.Text = "Überzeit"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(310, 51)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(56, 19)
        Me.LabelControl4.TabIndex = 8
        Me.LabelControl4.Text = "Minuten"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(20, 51)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(90, 19)
        Me.LabelControl3.TabIndex = 8
        Me.LabelControl3.Text = "Pausendauer"
        '
        'edDayLabel
        '
        Me.edDayLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.edDayLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.edDayLabel.Location = New System.Drawing.Point(14, 46)
        Me.edDayLabel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edDayLabel.Name = "edDayLabel"
        Me.edDayLabel.Size = New System.Drawing.Size(448, 33)
        Me.edDayLabel.TabIndex = 8
        Me.edDayLabel.Text = "Tag"
        '
        'edTime
        '
        Me.edTime.EditValue = New Date(2010, 8, 11, 0, 0, 0, 0)
        Me.edTime.Location = New System.Drawing.Point(165, 94)
        Me.edTime.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edTime.Name = "edTime"
        Me.edTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edTime.Properties.Appearance.Options.UseFont = True
        Me.edTime.Properties.Appearance.Options.UseTextOptions = True
        Me.edTime.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edTime.Properties.Mask.EditMask = "t"
        Me.edTime.Size = New System.Drawing.Size(150, 35)
        Me.edTime.TabIndex = 7
        '
        'QText
        '
        Me.QText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.QText.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.QText.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.QText.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.QText.Location = New System.Drawing.Point(8, 15)
        Me.QText.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.QText.Name = "QText"
        Me.QText.Size = New System.Drawing.Size(465, 28)
        Me.QText.TabIndex = 4
        Me.QText.Text = "Gekommen"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(357, 284)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 68)
        Me.Cancel_Button.TabIndex = 5
        Me.Cancel_Button.Text = "Abbruch"
        '
        'Ok_Button
        '
        Me.Ok_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok_Button.Image = CType(resources.GetObject("Ok_Button.Image"), System.Drawing.Image)
        Me.Ok_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.Ok_Button.Location = New System.Drawing.Point(243, 284)
        Me.Ok_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 68)
        Me.Ok_Button.TabIndex = 4
        Me.Ok_Button.Text = "OK"
        '
        'DlgWorkTimeRecording
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(480, 364)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgWorkTimeRecording"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Arbeitszeiterfassung"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.edPanelPause, System.ComponentModel.ISupportInitialize).EndInit()
        Me.edPanelPause.ResumeLayout(False)
        Me.edPanelPause.PerformLayout()
        CType(Me.edOvertime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBreak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents QText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edTime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents edBreak As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edPanelPause As DevExpress.XtraEditors.PanelControl
    Friend WithEvents edDayLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edOvertime As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edComeLabel As DevExpress.XtraEditors.LabelControl
End Class

Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Partial Public Class EditTask
    Inherits DevExpress.XtraEditors.XtraForm
    Private components As System.ComponentModel.Container = Nothing

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (Not (components) Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private lblSubject As System.Windows.Forms.Label
    Private lblStart As System.Windows.Forms.Label

#Region "Windows Form Designer generated code"
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTask))
        Me.lblSubject = New System.Windows.Forms.Label
        Me.lblStart = New System.Windows.Forms.Label
        Me.edDay = New DevExpress.XtraEditors.DateEdit
        Me.edTime = New DevExpress.XtraEditors.TimeEdit
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton
        Me.Delete_Button = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.edOK = New DevExpress.XtraEditors.CheckEdit
        Me.edDescription = New DevExpress.XtraEditors.MemoEdit
        Me.edTaskType = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.edResources = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.edDay.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.edOK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTaskType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edResources.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSubject
        '
        Me.lblSubject.BackColor = System.Drawing.Color.Transparent
        Me.lblSubject.Location = New System.Drawing.Point(43, 184)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(128, 26)
        Me.lblSubject.TabIndex = 4
        Me.lblSubject.Text = "Beschreibung"
        '
        'lblStart
        '
        Me.lblStart.BackColor = System.Drawing.Color.Transparent
        Me.lblStart.Location = New System.Drawing.Point(43, 73)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(165, 26)
        Me.lblStart.TabIndex = 12
        Me.lblStart.Text = "Uhrzeit zu erledigen"
        '
        'edDay
        '
        Me.edDay.EditValue = New Date(2008, 11, 25, 0, 0, 0, 0)
        Me.edDay.Location = New System.Drawing.Point(218, 31)
        Me.edDay.Name = "edDay"
        Me.edDay.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edDay.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDay.Size = New System.Drawing.Size(153, 26)
        Me.edDay.TabIndex = 0
        '
        'edTime
        '
        Me.edTime.EditValue = New Date(2006, 3, 28, 0, 0, 0, 0)
        Me.edTime.Location = New System.Drawing.Point(218, 69)
        Me.edTime.Name = "edTime"
        Me.edTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTime.Size = New System.Drawing.Size(153, 26)
        Me.edTime.TabIndex = 1
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(475, 351)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(112, 64)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Schließen"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OK_Button.Location = New System.Drawing.Point(353, 351)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(112, 64)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'Delete_Button
        '
        Me.Delete_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Delete_Button.Image = CType(resources.GetObject("Delete_Button.Image"), System.Drawing.Image)
        Me.Delete_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Delete_Button.Location = New System.Drawing.Point(38, 351)
        Me.Delete_Button.Name = "Delete_Button"
        Me.Delete_Button.Size = New System.Drawing.Size(112, 64)
        Me.Delete_Button.TabIndex = 3
        Me.Delete_Button.Text = "Löschen"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.edOK)
        Me.PanelControl1.Controls.Add(Me.edDescription)
        Me.PanelControl1.Controls.Add(Me.edTaskType)
        Me.PanelControl1.Controls.Add(Me.edResources)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.edTime)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.lblSubject)
        Me.PanelControl1.Controls.Add(Me.edDay)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.lblStart)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(626, 335)
        Me.PanelControl1.TabIndex = 0
        '
        'edOK
        '
        Me.edOK.Location = New System.Drawing.Point(218, 301)
        Me.edOK.Name = "edOK"
        Me.edOK.Properties.Caption = "OK"
        Me.edOK.Size = New System.Drawing.Size(120, 24)
        Me.edOK.TabIndex = 5
        '
        'edDescription
        '
        Me.edDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edDescription.Location = New System.Drawing.Point(218, 180)
        Me.edDescription.Name = "edDescription"
        Me.edDescription.Size = New System.Drawing.Size(379, 111)
        Me.edDescription.TabIndex = 4
        '
        'edTaskType
        '
        Me.edTaskType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edTaskType.Location = New System.Drawing.Point(218, 143)
        Me.edTaskType.Name = "edTaskType"
        Me.edTaskType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTaskType.Properties.Sorted = True
        Me.edTaskType.Size = New System.Drawing.Size(379, 26)
        Me.edTaskType.TabIndex = 3
        '
        'edResources
        '
        Me.edResources.Location = New System.Drawing.Point(218, 106)
        Me.edResources.Name = "edResources"
        Me.edResources.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edResources.Properties.Sorted = True
        Me.edResources.Size = New System.Drawing.Size(224, 26)
        Me.edResources.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(43, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 26)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Mitarbeiter"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(43, 301)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 26)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Erledigt"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(43, 147)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 26)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Aufgabenart"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(43, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 25)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Tag"
        '
        'EditTask
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 20)
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(627, 433)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Delete_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EditTask"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Aufgabe bearbeiten"
        CType(Me.edDay.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.edOK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTaskType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edResources.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

    Private WithEvents edDay As DevExpress.XtraEditors.DateEdit
    Private WithEvents edTime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Delete_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents edResources As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents edDescription As DevExpress.XtraEditors.MemoEdit
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents edTaskType As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents edOK As DevExpress.XtraEditors.CheckEdit
    Private WithEvents Label4 As System.Windows.Forms.Label
End Class

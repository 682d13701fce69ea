<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditAppointmentInplaceEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditAppointmentInplaceEditor))
        Me.groupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.edtCustomerID = New DevExpress.XtraEditors.TextEdit()
        Me.edtCustomerName = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.edtPlannedDL = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.edtDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.labelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.appointmentLabelEdit = New DevExpress.XtraScheduler.UI.AppointmentLabelEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.groupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupControl1.SuspendLayout()
        CType(Me.edtCustomerID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtCustomerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtPlannedDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appointmentLabelEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'groupControl1
        '
        Me.groupControl1.Controls.Add(Me.edtCustomerID)
        Me.groupControl1.Controls.Add(Me.edtCustomerName)
        Me.groupControl1.Controls.Add(Me.edtPlannedDL)
        Me.groupControl1.Controls.Add(Me.edtDescription)
        Me.groupControl1.Controls.Add(Me.labelControl3)
        Me.groupControl1.Controls.Add(Me.appointmentLabelEdit)
        Me.groupControl1.Controls.Add(Me.LabelControl4)
        Me.groupControl1.Controls.Add(Me.labelControl1)
        Me.groupControl1.Controls.Add(Me.labelControl2)
        resources.ApplyResources(Me.groupControl1, "groupControl1")
        Me.groupControl1.Name = "groupControl1"
        '
        'edtCustomerID
        '
        resources.ApplyResources(Me.edtCustomerID, "edtCustomerID")
        Me.edtCustomerID.Name = "edtCustomerID"
        Me.edtCustomerID.Properties.ReadOnly = True
        '
        'edtCustomerName
        '
        resources.ApplyResources(Me.edtCustomerName, "edtCustomerName")
        Me.edtCustomerName.Name = "edtCustomerName"
        Me.edtCustomerName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("edtCustomerName.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        '
        'edtPlannedDL
        '
        resources.ApplyResources(Me.edtPlannedDL, "edtPlannedDL")
        Me.edtPlannedDL.Name = "edtPlannedDL"
        Me.edtPlannedDL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("edtPlannedDL.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.edtPlannedDL.Properties.SelectAllItemCaption = resources.GetString("edtPlannedDL.Properties.SelectAllItemCaption")
        Me.edtPlannedDL.Properties.SelectAllItemVisible = False
        Me.edtPlannedDL.Properties.ShowPopupCloseButton = False
        Me.edtPlannedDL.ShowToolTips = False
        '
        'edtDescription
        '
        resources.ApplyResources(Me.edtDescription, "edtDescription")
        Me.edtDescription.Name = "edtDescription"
        '
        'labelControl3
        '
        resources.ApplyResources(Me.labelControl3, "labelControl3")
        Me.labelControl3.Name = "labelControl3"
        '
        'appointmentLabelEdit
        '
        resources.ApplyResources(Me.appointmentLabelEdit, "appointmentLabelEdit")
        Me.appointmentLabelEdit.Name = "appointmentLabelEdit"
        Me.appointmentLabelEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("appointmentLabelEdit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        '
        'LabelControl4
        '
        resources.ApplyResources(Me.LabelControl4, "LabelControl4")
        Me.LabelControl4.Name = "LabelControl4"
        '
        'labelControl1
        '
        resources.ApplyResources(Me.labelControl1, "labelControl1")
        Me.labelControl1.Name = "labelControl1"
        '
        'labelControl2
        '
        resources.ApplyResources(Me.labelControl2, "labelControl2")
        Me.labelControl2.Name = "labelControl2"
        '
        'EditAppointmentInplaceEditor
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.groupControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "EditAppointmentInplaceEditor"
        CType(Me.groupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupControl1.ResumeLayout(False)
        Me.groupControl1.PerformLayout()
        CType(Me.edtCustomerID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtCustomerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtPlannedDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appointmentLabelEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents groupControl1 As DevExpress.XtraEditors.GroupControl

    Private WithEvents edtDescription As DevExpress.XtraEditors.MemoEdit

    Private WithEvents labelControl3 As DevExpress.XtraEditors.LabelControl

    Private WithEvents appointmentLabelEdit As DevExpress.XtraScheduler.UI.AppointmentLabelEdit

    Private WithEvents labelControl1 As DevExpress.XtraEditors.LabelControl

    Friend WithEvents edtPlannedDL As DevExpress.XtraEditors.CheckedComboBoxEdit

    Private WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl

    Private WithEvents labelControl2 As DevExpress.XtraEditors.LabelControl

    Friend WithEvents edtCustomerName As DevExpress.XtraEditors.ComboBoxEdit

    Private WithEvents edtCustomerID As DevExpress.XtraEditors.TextEdit
End Class

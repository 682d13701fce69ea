<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFehlzeitEintragen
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
        Me.LabelEmployee = New DevExpress.XtraEditors.LabelControl()
        Me.LabelFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dbFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelUntil = New DevExpress.XtraEditors.LabelControl()
        Me.dbUntil = New DevExpress.XtraEditors.DateEdit()
        Me.LabelDays = New DevExpress.XtraEditors.LabelControl()
        Me.dbDays = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelReason = New DevExpress.XtraEditors.LabelControl()
        Me.dbReason = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dbFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbUntil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbReason.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelEmployee
        '
        Me.LabelEmployee.Location = New System.Drawing.Point(12, 15)
        Me.LabelEmployee.Name = "LabelEmployee"
        Me.LabelEmployee.Size = New System.Drawing.Size(400, 20)
        Me.LabelEmployee.Text = ""
        Me.LabelEmployee.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        '
        'LabelFrom
        '
        Me.LabelFrom.Location = New System.Drawing.Point(12, 50)
        Me.LabelFrom.Name = "LabelFrom"
        Me.LabelFrom.Size = New System.Drawing.Size(100, 20)
        Me.LabelFrom.Text = "Von"
        '
        'dbFrom
        '
        Me.dbFrom.Location = New System.Drawing.Point(120, 47)
        Me.dbFrom.Name = "dbFrom"
        Me.dbFrom.Size = New System.Drawing.Size(150, 26)
        '
        'LabelUntil
        '
        Me.LabelUntil.Location = New System.Drawing.Point(12, 86)
        Me.LabelUntil.Name = "LabelUntil"
        Me.LabelUntil.Size = New System.Drawing.Size(100, 20)
        Me.LabelUntil.Text = "Bis"
        '
        'dbUntil
        '
        Me.dbUntil.Location = New System.Drawing.Point(120, 83)
        Me.dbUntil.Name = "dbUntil"
        Me.dbUntil.Size = New System.Drawing.Size(150, 26)
        '
        'LabelDays
        '
        Me.LabelDays.Location = New System.Drawing.Point(12, 122)
        Me.LabelDays.Name = "LabelDays"
        Me.LabelDays.Size = New System.Drawing.Size(100, 20)
        Me.LabelDays.Text = "Tage"
        '
        'dbDays
        '
        Me.dbDays.Location = New System.Drawing.Point(120, 119)
        Me.dbDays.Name = "dbDays"
        Me.dbDays.Size = New System.Drawing.Size(100, 26)
        Me.dbDays.Properties.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.dbDays.Properties.MaxValue = 366
        '
        'LabelReason
        '
        Me.LabelReason.Location = New System.Drawing.Point(12, 158)
        Me.LabelReason.Name = "LabelReason"
        Me.LabelReason.Size = New System.Drawing.Size(100, 20)
        Me.LabelReason.Text = "Grund"
        '
        'dbReason
        '
        Me.dbReason.Location = New System.Drawing.Point(120, 155)
        Me.dbReason.Name = "dbReason"
        Me.dbReason.Size = New System.Drawing.Size(250, 26)
        '
        'Ok_Button
        '
        Me.Ok_Button.Location = New System.Drawing.Point(200, 200)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 40)
        Me.Ok_Button.Text = "OK"
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(315, 200)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 40)
        Me.Cancel_Button.Text = "Abbruch"
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'DlgFehlzeitEintragen
        '
        Me.AcceptButton = Me.Ok_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(430, 252)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fehlzeit"
        Me.Controls.Add(Me.LabelEmployee)
        Me.Controls.Add(Me.LabelFrom)
        Me.Controls.Add(Me.dbFrom)
        Me.Controls.Add(Me.LabelUntil)
        Me.Controls.Add(Me.dbUntil)
        Me.Controls.Add(Me.LabelDays)
        Me.Controls.Add(Me.dbDays)
        Me.Controls.Add(Me.LabelReason)
        Me.Controls.Add(Me.dbReason)
        Me.Controls.Add(Me.Ok_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Name = "DlgFehlzeitEintragen"
        CType(Me.dbFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbUntil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbReason.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelEmployee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelUntil As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbUntil As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelDays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbDays As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelReason As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbReason As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
End Class

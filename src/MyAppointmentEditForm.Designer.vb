<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyAppointmentEditForm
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
        Me.LabelCustomer = New DevExpress.XtraEditors.LabelControl()
        Me.txCustomerName = New DevExpress.XtraEditors.TextEdit()
        Me.cmdFindCustomer = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelSubject = New DevExpress.XtraEditors.LabelControl()
        Me.txSubject = New DevExpress.XtraEditors.TextEdit()
        Me.LabelResource = New DevExpress.XtraEditors.LabelControl()
        Me.txResources = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelLabel = New DevExpress.XtraEditors.LabelControl()
        Me.edLabel = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelStart = New DevExpress.XtraEditors.LabelControl()
        Me.dtStart = New DevExpress.XtraEditors.DateEdit()
        Me.timeStart = New DevExpress.XtraEditors.TimeEdit()
        Me.LabelEnd = New DevExpress.XtraEditors.LabelControl()
        Me.dtEnd = New DevExpress.XtraEditors.DateEdit()
        Me.timeEnd = New DevExpress.XtraEditors.TimeEdit()
        Me.LabelDescription = New DevExpress.XtraEditors.LabelControl()
        Me.txDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.Delete_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txCustomerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txResources.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.timeStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.timeEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelCustomer
        '
        Me.LabelCustomer.Location = New System.Drawing.Point(12, 18)
        Me.LabelCustomer.Name = "LabelCustomer"
        Me.LabelCustomer.Size = New System.Drawing.Size(110, 20)
        Me.LabelCustomer.Text = "Kunde"
        '
        'txCustomerName
        '
        Me.txCustomerName.Location = New System.Drawing.Point(130, 15)
        Me.txCustomerName.Name = "txCustomerName"
        Me.txCustomerName.Size = New System.Drawing.Size(235, 26)
        '
        'cmdFindCustomer
        '
        Me.cmdFindCustomer.Location = New System.Drawing.Point(370, 14)
        Me.cmdFindCustomer.Name = "cmdFindCustomer"
        Me.cmdFindCustomer.Size = New System.Drawing.Size(90, 28)
        Me.cmdFindCustomer.Text = "Suchen..."
        '
        'LabelSubject
        '
        Me.LabelSubject.Location = New System.Drawing.Point(12, 54)
        Me.LabelSubject.Name = "LabelSubject"
        Me.LabelSubject.Size = New System.Drawing.Size(110, 20)
        Me.LabelSubject.Text = "Betreff"
        '
        'txSubject
        '
        Me.txSubject.Location = New System.Drawing.Point(130, 51)
        Me.txSubject.Name = "txSubject"
        Me.txSubject.Size = New System.Drawing.Size(330, 26)
        '
        'LabelResource
        '
        Me.LabelResource.Location = New System.Drawing.Point(12, 90)
        Me.LabelResource.Name = "LabelResource"
        Me.LabelResource.Size = New System.Drawing.Size(110, 20)
        Me.LabelResource.Text = "Mitarbeiter"
        '
        'txResources
        '
        Me.txResources.Location = New System.Drawing.Point(130, 87)
        Me.txResources.Name = "txResources"
        Me.txResources.Size = New System.Drawing.Size(330, 26)
        '
        'LabelLabel
        '
        Me.LabelLabel.Location = New System.Drawing.Point(12, 126)
        Me.LabelLabel.Name = "LabelLabel"
        Me.LabelLabel.Size = New System.Drawing.Size(110, 20)
        Me.LabelLabel.Text = "Art"
        '
        'edLabel
        '
        Me.edLabel.Location = New System.Drawing.Point(130, 123)
        Me.edLabel.Name = "edLabel"
        Me.edLabel.Size = New System.Drawing.Size(330, 26)
        '
        'LabelStart
        '
        Me.LabelStart.Location = New System.Drawing.Point(12, 162)
        Me.LabelStart.Name = "LabelStart"
        Me.LabelStart.Size = New System.Drawing.Size(110, 20)
        Me.LabelStart.Text = "Beginn"
        '
        'dtStart
        '
        Me.dtStart.Location = New System.Drawing.Point(130, 159)
        Me.dtStart.Name = "dtStart"
        Me.dtStart.Size = New System.Drawing.Size(150, 26)
        '
        'timeStart
        '
        Me.timeStart.Location = New System.Drawing.Point(290, 159)
        Me.timeStart.Name = "timeStart"
        Me.timeStart.Size = New System.Drawing.Size(110, 26)
        '
        'LabelEnd
        '
        Me.LabelEnd.Location = New System.Drawing.Point(12, 198)
        Me.LabelEnd.Name = "LabelEnd"
        Me.LabelEnd.Size = New System.Drawing.Size(110, 20)
        Me.LabelEnd.Text = "Ende"
        '
        'dtEnd
        '
        Me.dtEnd.Location = New System.Drawing.Point(130, 195)
        Me.dtEnd.Name = "dtEnd"
        Me.dtEnd.Size = New System.Drawing.Size(150, 26)
        '
        'timeEnd
        '
        Me.timeEnd.Location = New System.Drawing.Point(290, 195)
        Me.timeEnd.Name = "timeEnd"
        Me.timeEnd.Size = New System.Drawing.Size(110, 26)
        '
        'LabelDescription
        '
        Me.LabelDescription.Location = New System.Drawing.Point(12, 234)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(110, 20)
        Me.LabelDescription.Text = "Bemerkung"
        '
        'txDescription
        '
        Me.txDescription.Location = New System.Drawing.Point(130, 231)
        Me.txDescription.Name = "txDescription"
        Me.txDescription.Size = New System.Drawing.Size(330, 80)
        '
        'Delete_Button
        '
        Me.Delete_Button.Location = New System.Drawing.Point(12, 326)
        Me.Delete_Button.Name = "Delete_Button"
        Me.Delete_Button.Size = New System.Drawing.Size(105, 40)
        Me.Delete_Button.Text = "Löschen"
        '
        'Ok_Button
        '
        Me.Ok_Button.Location = New System.Drawing.Point(240, 326)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 40)
        Me.Ok_Button.Text = "OK"
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(355, 326)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 40)
        Me.Cancel_Button.Text = "Abbruch"
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'MyAppointmentEditForm
        '
        Me.AcceptButton = Me.Ok_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(472, 378)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Termin"
        Me.Controls.Add(Me.LabelCustomer)
        Me.Controls.Add(Me.txCustomerName)
        Me.Controls.Add(Me.cmdFindCustomer)
        Me.Controls.Add(Me.LabelSubject)
        Me.Controls.Add(Me.txSubject)
        Me.Controls.Add(Me.LabelResource)
        Me.Controls.Add(Me.txResources)
        Me.Controls.Add(Me.LabelLabel)
        Me.Controls.Add(Me.edLabel)
        Me.Controls.Add(Me.LabelStart)
        Me.Controls.Add(Me.dtStart)
        Me.Controls.Add(Me.timeStart)
        Me.Controls.Add(Me.LabelEnd)
        Me.Controls.Add(Me.dtEnd)
        Me.Controls.Add(Me.timeEnd)
        Me.Controls.Add(Me.LabelDescription)
        Me.Controls.Add(Me.txDescription)
        Me.Controls.Add(Me.Delete_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Name = "MyAppointmentEditForm"
        CType(Me.txCustomerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txResources.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.timeStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.timeEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelCustomer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txCustomerName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdFindCustomer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelSubject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelResource As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txResources As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edLabel As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelStart As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents timeStart As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LabelEnd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtEnd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents timeEnd As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LabelDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Delete_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
End Class

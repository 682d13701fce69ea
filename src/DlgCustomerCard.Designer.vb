<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCustomerCard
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
        Me.GroupCustomer = New DevExpress.XtraEditors.GroupControl()
        Me.LabelName = New DevExpress.XtraEditors.LabelControl()
        Me.dbName = New DevExpress.XtraEditors.LabelControl()
        Me.LabelAddress = New DevExpress.XtraEditors.LabelControl()
        Me.dbAddress = New DevExpress.XtraEditors.LabelControl()
        Me.LabelPhone = New DevExpress.XtraEditors.LabelControl()
        Me.dbPhone = New DevExpress.XtraEditors.LabelControl()
        Me.LabelMobile = New DevExpress.XtraEditors.LabelControl()
        Me.dbMobile = New DevExpress.XtraEditors.LabelControl()
        Me.LabelEmail = New DevExpress.XtraEditors.LabelControl()
        Me.dbEmail = New DevExpress.XtraEditors.LabelControl()
        Me.LabelBirthday = New DevExpress.XtraEditors.LabelControl()
        Me.dbBirthday = New DevExpress.XtraEditors.LabelControl()
        Me.LabelVisits = New DevExpress.XtraEditors.LabelControl()
        Me.dbVisits = New DevExpress.XtraEditors.LabelControl()
        Me.LabelFirstVisit = New DevExpress.XtraEditors.LabelControl()
        Me.dbFirstVisit = New DevExpress.XtraEditors.LabelControl()
        Me.LabelLastVisit = New DevExpress.XtraEditors.LabelControl()
        Me.dbLastVisit = New DevExpress.XtraEditors.LabelControl()
        Me.LabelNextAppointment = New DevExpress.XtraEditors.LabelControl()
        Me.dbNextAppointment = New DevExpress.XtraEditors.LabelControl()
        Me.LabelBonus = New DevExpress.XtraEditors.LabelControl()
        Me.dbBonus = New DevExpress.XtraEditors.LabelControl()
        Me.LabelRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.dbRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupCustomer
        '
        Me.GroupCustomer.Controls.Add(Me.LabelName)
        Me.GroupCustomer.Controls.Add(Me.dbName)
        Me.GroupCustomer.Controls.Add(Me.LabelAddress)
        Me.GroupCustomer.Controls.Add(Me.dbAddress)
        Me.GroupCustomer.Controls.Add(Me.LabelPhone)
        Me.GroupCustomer.Controls.Add(Me.dbPhone)
        Me.GroupCustomer.Controls.Add(Me.LabelMobile)
        Me.GroupCustomer.Controls.Add(Me.dbMobile)
        Me.GroupCustomer.Controls.Add(Me.LabelEmail)
        Me.GroupCustomer.Controls.Add(Me.dbEmail)
        Me.GroupCustomer.Controls.Add(Me.LabelBirthday)
        Me.GroupCustomer.Controls.Add(Me.dbBirthday)
        Me.GroupCustomer.Controls.Add(Me.LabelVisits)
        Me.GroupCustomer.Controls.Add(Me.dbVisits)
        Me.GroupCustomer.Controls.Add(Me.LabelFirstVisit)
        Me.GroupCustomer.Controls.Add(Me.dbFirstVisit)
        Me.GroupCustomer.Controls.Add(Me.LabelLastVisit)
        Me.GroupCustomer.Controls.Add(Me.dbLastVisit)
        Me.GroupCustomer.Controls.Add(Me.LabelNextAppointment)
        Me.GroupCustomer.Controls.Add(Me.dbNextAppointment)
        Me.GroupCustomer.Controls.Add(Me.LabelBonus)
        Me.GroupCustomer.Controls.Add(Me.dbBonus)
        Me.GroupCustomer.Controls.Add(Me.LabelRemarks)
        Me.GroupCustomer.Controls.Add(Me.dbRemarks)
        Me.GroupCustomer.Location = New System.Drawing.Point(12, 12)
        Me.GroupCustomer.Name = "GroupCustomer"
        Me.GroupCustomer.Size = New System.Drawing.Size(520, 420)
        Me.GroupCustomer.Text = "Kunde"
        '
        'LabelName
        '
        Me.LabelName.Location = New System.Drawing.Point(12, 36)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(130, 20)
        Me.LabelName.Text = "Name"
        '
        'dbName
        '
        Me.dbName.Location = New System.Drawing.Point(150, 36)
        Me.dbName.Name = "dbName"
        Me.dbName.Size = New System.Drawing.Size(356, 20)
        Me.dbName.Text = ""
        Me.dbName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        '
        'LabelAddress
        '
        Me.LabelAddress.Location = New System.Drawing.Point(12, 62)
        Me.LabelAddress.Name = "LabelAddress"
        Me.LabelAddress.Size = New System.Drawing.Size(130, 20)
        Me.LabelAddress.Text = "Adresse"
        '
        'dbAddress
        '
        Me.dbAddress.Location = New System.Drawing.Point(150, 62)
        Me.dbAddress.Name = "dbAddress"
        Me.dbAddress.Size = New System.Drawing.Size(356, 20)
        Me.dbAddress.Text = ""
        Me.dbAddress.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        '
        'LabelPhone
        '
        Me.LabelPhone.Location = New System.Drawing.Point(12, 88)
        Me.LabelPhone.Name = "LabelPhone"
        Me.LabelPhone.Size = New System.Drawing.Size(130, 20)
        Me.LabelPhone.Text = "Telefon"
        '
        'dbPhone
        '
        Me.dbPhone.Location = New System.Drawing.Point(150, 88)
        Me.dbPhone.Name = "dbPhone"
        Me.dbPhone.Size = New System.Drawing.Size(356, 20)
        Me.dbPhone.Text = ""
        Me.dbPhone.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        '
        'LabelMobile
        '
        Me.LabelMobile.Location = New System.Drawing.Point(12, 114)
        Me.LabelMobile.Name = "LabelMobile"
        Me.LabelMobile.Size = New System.Drawing.Size(130, 20)
        Me.LabelMobile.Text = "Mobil"
        '
        'dbMobile
        '
        Me.dbMobile.Location = New System.Drawing.Point(150, 114)
        Me.dbMobile.Name = "dbMobile"
        Me.dbMobile.Size = New System.Drawing.Size(356, 20)
        Me.dbMobile.Text = ""
        Me.dbMobile.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        '
        'LabelEmail
        '
        Me.LabelEmail.Location = New System.Drawing.Point(12, 140)
        Me.LabelEmail.Name = "LabelEmail"
        Me.LabelEmail.Size = New System.Drawing.Size(130, 20)
        Me.LabelEmail.Text = "E-Mail"
        '
        'dbEmail
        '
        Me.dbEmail.Location = New System.Drawing.Point(150, 140)
        Me.dbEmail.Name = "dbEmail"
        Me.dbEmail.Size = New System.Drawing.Size(356, 20)
        Me.dbEmail.Text = ""
        Me.dbEmail.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        '
        'LabelBirthday
        '
        Me.LabelBirthday.Location = New System.Drawing.Point(12, 166)
        Me.LabelBirthday.Name = "LabelBirthday"
        Me.LabelBirthday.Size = New System.Drawing.Size(130, 20)
        Me.LabelBirthday.Text = "Geburtstag"
        '
        'dbBirthday
        '
        Me.dbBirthday.Location = New System.Drawing.Point(150, 166)
        Me.dbBirthday.Name = "dbBirthday"
        Me.dbBirthday.Size = New System.Drawing.Size(356, 20)
        Me.dbBirthday.Text = ""
        Me.dbBirthday.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        '
        'LabelVisits
        '
        Me.LabelVisits.Location = New System.Drawing.Point(12, 192)
        Me.LabelVisits.Name = "LabelVisits"
        Me.LabelVisits.Size = New System.Drawing.Size(130, 20)
        Me.LabelVisits.Text = "Besuche"
        '
        'dbVisits
        '
        Me.dbVisits.Location = New System.Drawing.Point(150, 192)
        Me.dbVisits.Name = "dbVisits"
        Me.dbVisits.Size = New System.Drawing.Size(356, 20)
        Me.dbVisits.Text = ""
        Me.dbVisits.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        '
        'LabelFirstVisit
        '
        Me.LabelFirstVisit.Location = New System.Drawing.Point(12, 218)
        Me.LabelFirstVisit.Name = "LabelFirstVisit"
        Me.LabelFirstVisit.Size = New System.Drawing.Size(130, 20)
        Me.LabelFirstVisit.Text = "Erster Besuch"
        '
        'dbFirstVisit
        '
        Me.dbFirstVisit.Location = New System.Drawing.Point(150, 218)
        Me.dbFirstVisit.Name = "dbFirstVisit"
        Me.dbFirstVisit.Size = New System.Drawing.Size(356, 20)
        Me.dbFirstVisit.Text = ""
        Me.dbFirstVisit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        '
        'LabelLastVisit
        '
        Me.LabelLastVisit.Location = New System.Drawing.Point(12, 244)
        Me.LabelLastVisit.Name = "LabelLastVisit"
        Me.LabelLastVisit.Size = New System.Drawing.Size(130, 20)
        Me.LabelLastVisit.Text = "Letzter Besuch"
        '
        'dbLastVisit
        '
        Me.dbLastVisit.Location = New System.Drawing.Point(150, 244)
        Me.dbLastVisit.Name = "dbLastVisit"
        Me.dbLastVisit.Size = New System.Drawing.Size(356, 20)
        Me.dbLastVisit.Text = ""
        Me.dbLastVisit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        '
        'LabelNextAppointment
        '
        Me.LabelNextAppointment.Location = New System.Drawing.Point(12, 270)
        Me.LabelNextAppointment.Name = "LabelNextAppointment"
        Me.LabelNextAppointment.Size = New System.Drawing.Size(130, 20)
        Me.LabelNextAppointment.Text = "Nächster Termin"
        '
        'dbNextAppointment
        '
        Me.dbNextAppointment.Location = New System.Drawing.Point(150, 270)
        Me.dbNextAppointment.Name = "dbNextAppointment"
        Me.dbNextAppointment.Size = New System.Drawing.Size(356, 20)
        Me.dbNextAppointment.Text = ""
        Me.dbNextAppointment.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        '
        'LabelBonus
        '
        Me.LabelBonus.Location = New System.Drawing.Point(12, 296)
        Me.LabelBonus.Name = "LabelBonus"
        Me.LabelBonus.Size = New System.Drawing.Size(130, 20)
        Me.LabelBonus.Text = "Bonuspunkte"
        '
        'dbBonus
        '
        Me.dbBonus.Location = New System.Drawing.Point(150, 296)
        Me.dbBonus.Name = "dbBonus"
        Me.dbBonus.Size = New System.Drawing.Size(356, 20)
        Me.dbBonus.Text = ""
        Me.dbBonus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        '
        'LabelRemarks
        '
        Me.LabelRemarks.Location = New System.Drawing.Point(12, 322)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(130, 20)
        Me.LabelRemarks.Text = "Bemerkungen"
        '
        'dbRemarks
        '
        Me.dbRemarks.Location = New System.Drawing.Point(150, 322)
        Me.dbRemarks.Name = "dbRemarks"
        Me.dbRemarks.Size = New System.Drawing.Size(356, 80)
        Me.dbRemarks.Properties.ReadOnly = True
        '
        'Ok_Button
        '
        Me.Ok_Button.Location = New System.Drawing.Point(427, 444)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 40)
        Me.Ok_Button.Text = "Schließen"
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'DlgCustomerCard
        '
        Me.AcceptButton = Me.Ok_Button
        Me.CancelButton = Me.Ok_Button
        Me.ClientSize = New System.Drawing.Size(544, 496)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Kundenkarte"
        Me.Controls.Add(Me.GroupCustomer)
        Me.Controls.Add(Me.Ok_Button)
        Me.Name = "DlgCustomerCard"
        CType(Me.GroupCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupCustomer As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelPhone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbPhone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelMobile As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbMobile As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelBirthday As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbBirthday As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelVisits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbVisits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelFirstVisit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbFirstVisit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelLastVisit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbLastVisit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelNextAppointment As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbNextAppointment As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelBonus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbBonus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
End Class

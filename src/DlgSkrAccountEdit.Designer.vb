<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgSkrAccountEdit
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
        Me.LabelAccount = New DevExpress.XtraEditors.LabelControl()
        Me.dbAccount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelAccountName = New DevExpress.XtraEditors.LabelControl()
        Me.dbAccountName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelDescription = New DevExpress.XtraEditors.LabelControl()
        Me.dbDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelVat = New DevExpress.XtraEditors.LabelControl()
        Me.dbVat = New DevExpress.XtraEditors.SpinEdit()
        Me.dbIncome = New DevExpress.XtraEditors.CheckEdit()
        Me.dbChosen = New DevExpress.XtraEditors.CheckEdit()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dbAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbAccountName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbVat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbChosen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelAccount
        '
        Me.LabelAccount.Location = New System.Drawing.Point(12, 18)
        Me.LabelAccount.Name = "LabelAccount"
        Me.LabelAccount.Size = New System.Drawing.Size(120, 20)
        Me.LabelAccount.Text = "Konto"
        '
        'dbAccount
        '
        Me.dbAccount.Location = New System.Drawing.Point(140, 15)
        Me.dbAccount.Name = "dbAccount"
        Me.dbAccount.Size = New System.Drawing.Size(150, 26)
        '
        'LabelAccountName
        '
        Me.LabelAccountName.Location = New System.Drawing.Point(12, 54)
        Me.LabelAccountName.Name = "LabelAccountName"
        Me.LabelAccountName.Size = New System.Drawing.Size(120, 20)
        Me.LabelAccountName.Text = "Kontobezeichnung"
        '
        'dbAccountName
        '
        Me.dbAccountName.Location = New System.Drawing.Point(140, 51)
        Me.dbAccountName.Name = "dbAccountName"
        Me.dbAccountName.Size = New System.Drawing.Size(300, 26)
        '
        'LabelDescription
        '
        Me.LabelDescription.Location = New System.Drawing.Point(12, 90)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(120, 20)
        Me.LabelDescription.Text = "Beschreibung"
        '
        'dbDescription
        '
        Me.dbDescription.Location = New System.Drawing.Point(140, 87)
        Me.dbDescription.Name = "dbDescription"
        Me.dbDescription.Size = New System.Drawing.Size(300, 60)
        '
        'LabelVat
        '
        Me.LabelVat.Location = New System.Drawing.Point(12, 162)
        Me.LabelVat.Name = "LabelVat"
        Me.LabelVat.Size = New System.Drawing.Size(120, 20)
        Me.LabelVat.Text = "MwSt-Satz"
        '
        'dbVat
        '
        Me.dbVat.Location = New System.Drawing.Point(140, 159)
        Me.dbVat.Name = "dbVat"
        Me.dbVat.Size = New System.Drawing.Size(100, 26)
        Me.dbVat.Properties.MaxValue = 100
        '
        'dbIncome
        '
        Me.dbIncome.Location = New System.Drawing.Point(140, 195)
        Me.dbIncome.Name = "dbIncome"
        Me.dbIncome.Size = New System.Drawing.Size(200, 22)
        Me.dbIncome.Properties.Caption = "Einnahmekonto"
        '
        'dbChosen
        '
        Me.dbChosen.Location = New System.Drawing.Point(140, 223)
        Me.dbChosen.Name = "dbChosen"
        Me.dbChosen.Size = New System.Drawing.Size(200, 22)
        Me.dbChosen.Properties.Caption = "zur Auswahl anbieten"
        '
        'Ok_Button
        '
        Me.Ok_Button.Location = New System.Drawing.Point(220, 262)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 40)
        Me.Ok_Button.Text = "OK"
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(335, 262)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 40)
        Me.Cancel_Button.Text = "Abbruch"
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'DlgSkrAccountEdit
        '
        Me.AcceptButton = Me.Ok_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(452, 314)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Konto bearbeiten"
        Me.Controls.Add(Me.LabelAccount)
        Me.Controls.Add(Me.dbAccount)
        Me.Controls.Add(Me.LabelAccountName)
        Me.Controls.Add(Me.dbAccountName)
        Me.Controls.Add(Me.LabelDescription)
        Me.Controls.Add(Me.dbDescription)
        Me.Controls.Add(Me.LabelVat)
        Me.Controls.Add(Me.dbVat)
        Me.Controls.Add(Me.dbIncome)
        Me.Controls.Add(Me.dbChosen)
        Me.Controls.Add(Me.Ok_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Name = "DlgSkrAccountEdit"
        CType(Me.dbAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbAccountName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbVat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbChosen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelAccount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbAccount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelAccountName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbAccountName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelVat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbVat As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dbIncome As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dbChosen As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
End Class

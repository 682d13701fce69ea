<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgPrice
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
        Me.LabelDescription = New DevExpress.XtraEditors.LabelControl()
        Me.dbBeschreibung = New DevExpress.XtraEditors.TextEdit()
        Me.LabelPrice = New DevExpress.XtraEditors.LabelControl()
        Me.dbBrutto = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelVat = New DevExpress.XtraEditors.LabelControl()
        Me.dbMwst = New DevExpress.XtraEditors.SpinEdit()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dbBeschreibung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbBrutto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbMwst.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelDescription
        '
        Me.LabelDescription.Location = New System.Drawing.Point(12, 18)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(110, 20)
        Me.LabelDescription.Text = "Bezeichnung"
        '
        'dbBeschreibung
        '
        Me.dbBeschreibung.Location = New System.Drawing.Point(130, 15)
        Me.dbBeschreibung.Name = "dbBeschreibung"
        Me.dbBeschreibung.Size = New System.Drawing.Size(300, 26)
        '
        'LabelPrice
        '
        Me.LabelPrice.Location = New System.Drawing.Point(12, 54)
        Me.LabelPrice.Name = "LabelPrice"
        Me.LabelPrice.Size = New System.Drawing.Size(110, 20)
        Me.LabelPrice.Text = "Preis (brutto)"
        '
        'dbBrutto
        '
        Me.dbBrutto.Location = New System.Drawing.Point(130, 51)
        Me.dbBrutto.Name = "dbBrutto"
        Me.dbBrutto.Size = New System.Drawing.Size(150, 26)
        Me.dbBrutto.Properties.DisplayFormat.FormatString = "c2"
        Me.dbBrutto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'LabelVat
        '
        Me.LabelVat.Location = New System.Drawing.Point(12, 90)
        Me.LabelVat.Name = "LabelVat"
        Me.LabelVat.Size = New System.Drawing.Size(110, 20)
        Me.LabelVat.Text = "MwSt"
        '
        'dbMwst
        '
        Me.dbMwst.Location = New System.Drawing.Point(130, 87)
        Me.dbMwst.Name = "dbMwst"
        Me.dbMwst.Size = New System.Drawing.Size(150, 26)
        Me.dbMwst.Properties.Increment = 1
        Me.dbMwst.Properties.MaxValue = 100
        '
        'Ok_Button
        '
        Me.Ok_Button.Location = New System.Drawing.Point(210, 130)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 40)
        Me.Ok_Button.Text = "OK"
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(325, 130)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 40)
        Me.Cancel_Button.Text = "Abbruch"
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'DlgPrice
        '
        Me.AcceptButton = Me.Ok_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(440, 182)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preis eingeben"
        Me.Controls.Add(Me.LabelDescription)
        Me.Controls.Add(Me.dbBeschreibung)
        Me.Controls.Add(Me.LabelPrice)
        Me.Controls.Add(Me.dbBrutto)
        Me.Controls.Add(Me.LabelVat)
        Me.Controls.Add(Me.dbMwst)
        Me.Controls.Add(Me.Ok_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Name = "DlgPrice"
        CType(Me.dbBeschreibung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbBrutto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbMwst.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbBeschreibung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbBrutto As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelVat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbMwst As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
End Class

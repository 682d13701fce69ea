<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgSendStatistics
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
        Me.LabelFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dbDateFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelUntil = New DevExpress.XtraEditors.LabelControl()
        Me.dbDateUntil = New DevExpress.XtraEditors.DateEdit()
        Me.GroupDocuments = New DevExpress.XtraEditors.GroupControl()
        Me.CheckProductNService = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckTurnover = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEmployeeSuccess = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckTopProducts = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckCustomerView = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelSendTo = New DevExpress.XtraEditors.LabelControl()
        Me.dbSendTo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelSubject = New DevExpress.XtraEditors.LabelControl()
        Me.dbSubject = New DevExpress.XtraEditors.TextEdit()
        Me.LabelContent = New DevExpress.XtraEditors.LabelControl()
        Me.dbContent = New DevExpress.XtraEditors.MemoEdit()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Save_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dbDateFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbDateUntil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckProductNService.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckTurnover.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEmployeeSuccess.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckTopProducts.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckCustomerView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbSendTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbContent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelFrom
        '
        Me.LabelFrom.Location = New System.Drawing.Point(12, 18)
        Me.LabelFrom.Name = "LabelFrom"
        Me.LabelFrom.Size = New System.Drawing.Size(100, 20)
        Me.LabelFrom.Text = "Von"
        '
        'dbDateFrom
        '
        Me.dbDateFrom.Location = New System.Drawing.Point(120, 15)
        Me.dbDateFrom.Name = "dbDateFrom"
        Me.dbDateFrom.Size = New System.Drawing.Size(140, 26)
        '
        'LabelUntil
        '
        Me.LabelUntil.Location = New System.Drawing.Point(280, 18)
        Me.LabelUntil.Name = "LabelUntil"
        Me.LabelUntil.Size = New System.Drawing.Size(60, 20)
        Me.LabelUntil.Text = "Bis"
        '
        'dbDateUntil
        '
        Me.dbDateUntil.Location = New System.Drawing.Point(340, 15)
        Me.dbDateUntil.Name = "dbDateUntil"
        Me.dbDateUntil.Size = New System.Drawing.Size(140, 26)
        '
        'GroupDocuments
        '
        Me.GroupDocuments.Controls.Add(Me.CheckProductNService)
        Me.GroupDocuments.Controls.Add(Me.CheckTurnover)
        Me.GroupDocuments.Controls.Add(Me.CheckEmployeeSuccess)
        Me.GroupDocuments.Controls.Add(Me.CheckTopProducts)
        Me.GroupDocuments.Controls.Add(Me.CheckCustomerView)
        Me.GroupDocuments.Location = New System.Drawing.Point(12, 52)
        Me.GroupDocuments.Name = "GroupDocuments"
        Me.GroupDocuments.Size = New System.Drawing.Size(468, 170)
        Me.GroupDocuments.Text = "Statistiken"
        '
        'CheckProductNService
        '
        Me.CheckProductNService.Location = New System.Drawing.Point(12, 30)
        Me.CheckProductNService.Name = "CheckProductNService"
        Me.CheckProductNService.Size = New System.Drawing.Size(440, 22)
        Me.CheckProductNService.Properties.Caption = "Dienstleistungs- und Verkaufsstatistik"
        Me.CheckProductNService.Checked = True
        '
        'CheckTurnover
        '
        Me.CheckTurnover.Location = New System.Drawing.Point(12, 56)
        Me.CheckTurnover.Name = "CheckTurnover"
        Me.CheckTurnover.Size = New System.Drawing.Size(440, 22)
        Me.CheckTurnover.Properties.Caption = "Umsatzübersicht"
        Me.CheckTurnover.Checked = True
        '
        'CheckEmployeeSuccess
        '
        Me.CheckEmployeeSuccess.Location = New System.Drawing.Point(12, 82)
        Me.CheckEmployeeSuccess.Name = "CheckEmployeeSuccess"
        Me.CheckEmployeeSuccess.Size = New System.Drawing.Size(440, 22)
        Me.CheckEmployeeSuccess.Properties.Caption = "Statistik Angestellte"
        Me.CheckEmployeeSuccess.Checked = True
        '
        'CheckTopProducts
        '
        Me.CheckTopProducts.Location = New System.Drawing.Point(12, 108)
        Me.CheckTopProducts.Name = "CheckTopProducts"
        Me.CheckTopProducts.Size = New System.Drawing.Size(440, 22)
        Me.CheckTopProducts.Properties.Caption = "Top Produkte"
        Me.CheckTopProducts.Checked = True
        '
        'CheckCustomerView
        '
        Me.CheckCustomerView.Location = New System.Drawing.Point(12, 134)
        Me.CheckCustomerView.Name = "CheckCustomerView"
        Me.CheckCustomerView.Size = New System.Drawing.Size(440, 22)
        Me.CheckCustomerView.Properties.Caption = "Kunden und Umsätze"
        Me.CheckCustomerView.Checked = True
        '
        'LabelSendTo
        '
        Me.LabelSendTo.Location = New System.Drawing.Point(12, 236)
        Me.LabelSendTo.Name = "LabelSendTo"
        Me.LabelSendTo.Size = New System.Drawing.Size(100, 20)
        Me.LabelSendTo.Text = "Empfänger"
        '
        'dbSendTo
        '
        Me.dbSendTo.Location = New System.Drawing.Point(120, 233)
        Me.dbSendTo.Name = "dbSendTo"
        Me.dbSendTo.Size = New System.Drawing.Size(360, 26)
        '
        'LabelSubject
        '
        Me.LabelSubject.Location = New System.Drawing.Point(12, 270)
        Me.LabelSubject.Name = "LabelSubject"
        Me.LabelSubject.Size = New System.Drawing.Size(100, 20)
        Me.LabelSubject.Text = "Betreff"
        '
        'dbSubject
        '
        Me.dbSubject.Location = New System.Drawing.Point(120, 267)
        Me.dbSubject.Name = "dbSubject"
        Me.dbSubject.Size = New System.Drawing.Size(360, 26)
        '
        'LabelContent
        '
        Me.LabelContent.Location = New System.Drawing.Point(12, 304)
        Me.LabelContent.Name = "LabelContent"
        Me.LabelContent.Size = New System.Drawing.Size(100, 20)
        Me.LabelContent.Text = "Text"
        '
        'dbContent
        '
        Me.dbContent.Location = New System.Drawing.Point(120, 301)
        Me.dbContent.Name = "dbContent"
        Me.dbContent.Size = New System.Drawing.Size(360, 90)
        '
        'Ok_Button
        '
        Me.Ok_Button.Location = New System.Drawing.Point(150, 406)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 40)
        Me.Ok_Button.Text = "Senden"
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'Save_Button
        '
        Me.Save_Button.Location = New System.Drawing.Point(262, 406)
        Me.Save_Button.Name = "Save_Button"
        Me.Save_Button.Size = New System.Drawing.Size(105, 40)
        Me.Save_Button.Text = "Speichern"
        Me.Save_Button.DialogResult = System.Windows.Forms.DialogResult.Yes
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(375, 406)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 40)
        Me.Cancel_Button.Text = "Abbruch"
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'DlgSendStatistics
        '
        Me.AcceptButton = Me.Ok_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(492, 458)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Statistiken versenden"
        Me.Controls.Add(Me.LabelFrom)
        Me.Controls.Add(Me.dbDateFrom)
        Me.Controls.Add(Me.LabelUntil)
        Me.Controls.Add(Me.dbDateUntil)
        Me.Controls.Add(Me.GroupDocuments)
        Me.Controls.Add(Me.LabelSendTo)
        Me.Controls.Add(Me.dbSendTo)
        Me.Controls.Add(Me.LabelSubject)
        Me.Controls.Add(Me.dbSubject)
        Me.Controls.Add(Me.LabelContent)
        Me.Controls.Add(Me.dbContent)
        Me.Controls.Add(Me.Ok_Button)
        Me.Controls.Add(Me.Save_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Name = "DlgSendStatistics"
        CType(Me.dbDateFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbDateUntil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckProductNService.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckTurnover.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEmployeeSuccess.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckTopProducts.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckCustomerView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbSendTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbContent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbDateFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelUntil As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbDateUntil As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupDocuments As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CheckProductNService As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckTurnover As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEmployeeSuccess As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckTopProducts As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckCustomerView As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelSendTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbSendTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelSubject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelContent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbContent As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Save_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgConfigJournalExport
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgConfigJournalExport))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdUp = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDown = New DevExpress.XtraEditors.SimpleButton()
        Me.EdEntityVisible = New DevExpress.XtraEditors.CheckEdit()
        Me.EdCashAccountVisible = New DevExpress.XtraEditors.CheckEdit()
        Me.EdIncomeExpenseSameColumn = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.ColumnFields = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.CouponnamesluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_couponDataSet = New calrodex.sms_pro_couponDataSet()
        Me.Coupon_names_luTableAdapter = New calrodex.sms_pro_couponDataSetTableAdapters.coupon_names_luTableAdapter()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.EdEntityVisible.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EdCashAccountVisible.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EdIncomeExpenseSameColumn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.ColumnFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CouponnamesluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_couponDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Controls.Add(Me.cmdUp)
        Me.PanelControl2.Controls.Add(Me.cmdDown)
        Me.PanelControl2.Controls.Add(Me.EdEntityVisible)
        Me.PanelControl2.Controls.Add(Me.EdCashAccountVisible)
        Me.PanelControl2.Controls.Add(Me.EdIncomeExpenseSameColumn)
        Me.PanelControl2.Controls.Add(Me.GroupControl2)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(598, 478)
        Me.PanelControl2.TabIndex = 0
        '
        'cmdUp
        '
        Me.cmdUp.Image = CType(resources.GetObject("cmdUp.Image"), System.Drawing.Image)
        Me.cmdUp.Location = New System.Drawing.Point(544, 370)
        Me.cmdUp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdUp.Name = "cmdUp"
        Me.cmdUp.Size = New System.Drawing.Size(33, 34)
        Me.cmdUp.TabIndex = 6
        '
        'cmdDown
        '
        Me.cmdDown.Image = CType(resources.GetObject("cmdDown.Image"), System.Drawing.Image)
        Me.cmdDown.Location = New System.Drawing.Point(544, 414)
        Me.cmdDown.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdDown.Name = "cmdDown"
        Me.cmdDown.Size = New System.Drawing.Size(33, 34)
        Me.cmdDown.TabIndex = 6
        '
        'EdEntityVisible
        '
        Me.EdEntityVisible.EditValue = True
        Me.EdEntityVisible.Location = New System.Drawing.Point(50, 96)
        Me.EdEntityVisible.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EdEntityVisible.Name = "EdEntityVisible"
        Me.EdEntityVisible.Properties.Caption = "Währungssymbol anzeigen"
        Me.EdEntityVisible.Size = New System.Drawing.Size(528, 24)
        Me.EdEntityVisible.TabIndex = 3
        '
        'EdCashAccountVisible
        '
        Me.EdCashAccountVisible.EditValue = True
        Me.EdCashAccountVisible.Location = New System.Drawing.Point(51, 57)
        Me.EdCashAccountVisible.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EdCashAccountVisible.Name = "EdCashAccountVisible"
        Me.EdCashAccountVisible.Properties.Caption = "Kassenkonto als Gegenkonto anzeigen"
        Me.EdCashAccountVisible.Size = New System.Drawing.Size(528, 24)
        Me.EdCashAccountVisible.TabIndex = 3
        '
        'EdIncomeExpenseSameColumn
        '
        Me.EdIncomeExpenseSameColumn.EditValue = True
        Me.EdIncomeExpenseSameColumn.Location = New System.Drawing.Point(51, 18)
        Me.EdIncomeExpenseSameColumn.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EdIncomeExpenseSameColumn.Name = "EdIncomeExpenseSameColumn"
        Me.EdIncomeExpenseSameColumn.Properties.Caption = "Nur eine Spalte für Einnahmen und Ausgaben"
        Me.EdIncomeExpenseSameColumn.Size = New System.Drawing.Size(528, 24)
        Me.EdIncomeExpenseSameColumn.TabIndex = 3
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.ColumnFields)
        Me.GroupControl2.Location = New System.Drawing.Point(27, 150)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(508, 302)
        Me.GroupControl2.TabIndex = 5
        Me.GroupControl2.Text = "Zu exportierende Daten"
        '
        'ColumnFields
        '
        Me.ColumnFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ColumnFields.Location = New System.Drawing.Point(2, 28)
        Me.ColumnFields.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ColumnFields.Name = "ColumnFields"
        Me.ColumnFields.Size = New System.Drawing.Size(504, 272)
        Me.ColumnFields.TabIndex = 0
        '
        'CouponnamesluBindingSource
        '
        Me.CouponnamesluBindingSource.DataMember = "coupon_names_lu"
        Me.CouponnamesluBindingSource.DataSource = Me.Sms_pro_couponDataSet
        '
        'Sms_pro_couponDataSet
        '
        Me.Sms_pro_couponDataSet.DataSetName = "sms_pro_couponDataSet"
        Me.Sms_pro_couponDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Coupon_names_luTableAdapter
        '
        Me.Coupon_names_luTableAdapter.ClearBeforeFill = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.Cancel_Button.Location = New System.Drawing.Point(472, 501)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 68)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbruch"
        '
        'Ok_Button
        '
        Me.Ok_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Ok_Button.Image = CType(resources.GetObject("Ok_Button.Image"), System.Drawing.Image)
        Me.Ok_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.Ok_Button.Location = New System.Drawing.Point(254, 501)
        Me.Ok_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(210, 68)
        Me.Ok_Button.TabIndex = 0
        Me.Ok_Button.Text = "Speichern + Übernehmen"
        '
        'DlgConfigJournalExport
        '
        Me.AcceptButton = Me.Ok_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(596, 586)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgConfigJournalExport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Konfiguration des Kassenbuchexports"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.EdEntityVisible.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EdCashAccountVisible.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EdIncomeExpenseSameColumn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.ColumnFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CouponnamesluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_couponDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents EdIncomeExpenseSameColumn As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Sms_pro_couponDataSet As calrodex.sms_pro_couponDataSet
    Friend WithEvents CouponnamesluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Coupon_names_luTableAdapter As calrodex.sms_pro_couponDataSetTableAdapters.coupon_names_luTableAdapter
    Friend WithEvents EdCashAccountVisible As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ColumnFields As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents cmdDown As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EdEntityVisible As DevExpress.XtraEditors.CheckEdit
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgChangeSeller
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgChangeSeller))
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.CashierLookUp = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CreditListGrid = New DevExpress.XtraGrid.GridControl()
        Me.CreditListGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.PanelControl1.SuspendLayout
        CType(Me.CashierLookUp.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CreditListGrid,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CreditListGridView,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GridView2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"),System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(1010, 442)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 68)
        Me.Cancel_Button.TabIndex = 39
        Me.Cancel_Button.Text = "Schließen"
        '
        'Ok_Button
        '
        Me.Ok_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Ok_Button.Image = CType(resources.GetObject("Ok_Button.Image"),System.Drawing.Image)
        Me.Ok_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Ok_Button.Location = New System.Drawing.Point(896, 442)
        Me.Ok_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 68)
        Me.Ok_Button.TabIndex = 38
        Me.Ok_Button.Text = "OK"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.CashierLookUp)
        Me.PanelControl1.Controls.Add(Me.CreditListGrid)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(2, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1131, 426)
        Me.PanelControl1.TabIndex = 40
        '
        'CashierLookUp
        '
        Me.CashierLookUp.Location = New System.Drawing.Point(129, 16)
        Me.CashierLookUp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CashierLookUp.Name = "CashierLookUp"
        Me.CashierLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CashierLookUp.Size = New System.Drawing.Size(298, 26)
        Me.CashierLookUp.TabIndex = 3
        '
        'CreditListGrid
        '
        Me.CreditListGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CreditListGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CreditListGrid.Location = New System.Drawing.Point(2, 57)
        Me.CreditListGrid.MainView = Me.CreditListGridView
        Me.CreditListGrid.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CreditListGrid.Name = "CreditListGrid"
        Me.CreditListGrid.Size = New System.Drawing.Size(1130, 369)
        Me.CreditListGrid.TabIndex = 2
        Me.CreditListGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CreditListGridView, Me.GridView2})
        '
        'CreditListGridView
        '
        Me.CreditListGridView.ActiveFilterEnabled = false
        Me.CreditListGridView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CreditListGridView.GridControl = Me.CreditListGrid
        Me.CreditListGridView.Name = "CreditListGridView"
        Me.CreditListGridView.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.Click
        Me.CreditListGridView.OptionsDetail.ShowDetailTabs = false
        Me.CreditListGridView.OptionsFilter.AllowColumnMRUFilterList = false
        Me.CreditListGridView.OptionsFilter.AllowFilterEditor = false
        Me.CreditListGridView.OptionsFilter.AllowMRUFilterList = false
        Me.CreditListGridView.OptionsSelection.EnableAppearanceFocusedCell = false
        Me.CreditListGridView.OptionsView.ShowDetailButtons = false
        Me.CreditListGridView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.CreditListGridView.OptionsView.ShowGroupPanel = false
        Me.CreditListGridView.OptionsView.ShowIndicator = false
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.CreditListGrid
        Me.GridView2.Name = "GridView2"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(30, 22)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(63, 19)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Kassierer"
        '
        'DlgChangeSeller
        '
        Me.AcceptButton = Me.Ok_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144!, 144!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = true
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(1132, 528)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgChangeSeller"
        Me.Text = "Umsatz auf anderen Verkäufer umbuchen"
        CType(Me.PanelControl1,System.ComponentModel.ISupportInitialize).EndInit
        Me.PanelControl1.ResumeLayout(false)
        Me.PanelControl1.PerformLayout
        CType(Me.CashierLookUp.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CreditListGrid,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CreditListGridView,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GridView2,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CreditListGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents CreditListGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CashierLookUp As DevExpress.XtraEditors.ComboBoxEdit
End Class

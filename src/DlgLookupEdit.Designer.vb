<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgLookupEdit
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgLookupEdit))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ObjectList = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bezeichnung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NeuePreislisteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UmbenennenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.LoeschePreislisteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.NewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RemoveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.QText = New DevExpress.XtraEditors.LabelControl()
        Me.NewObject = New DevExpress.XtraEditors.TextEdit()
        Me.OK = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ObjectList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.NewObject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.PanelControl1.Controls.Add(Me.ObjectList)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.NewButton)
        Me.PanelControl1.Controls.Add(Me.RemoveButton)
        Me.PanelControl1.Controls.Add(Me.QText)
        Me.PanelControl1.Controls.Add(Me.NewObject)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(648, 430)
        Me.PanelControl1.TabIndex = 39
        '
        'ObjectList
        '
        Me.ObjectList.AllowUserToAddRows = False
        Me.ObjectList.AllowUserToDeleteRows = False
        Me.ObjectList.AllowUserToResizeColumns = False
        Me.ObjectList.AllowUserToResizeRows = False
        Me.ObjectList.BackgroundColor = System.Drawing.Color.White
        Me.ObjectList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ObjectList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ObjectList.ColumnHeadersVisible = False
        Me.ObjectList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.bezeichnung})
        Me.ObjectList.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ObjectList.GridColor = System.Drawing.Color.White
        Me.ObjectList.Location = New System.Drawing.Point(192, 99)
        Me.ObjectList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ObjectList.Name = "ObjectList"
        Me.ObjectList.RowHeadersVisible = False
        Me.ObjectList.RowTemplate.Height = 18
        Me.ObjectList.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ObjectList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ObjectList.Size = New System.Drawing.Size(282, 297)
        Me.ObjectList.TabIndex = 40
        '
        'id
        '
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.Visible = False
        '
        'bezeichnung
        '
        Me.bezeichnung.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bezeichnung.DefaultCellStyle = DataGridViewCellStyle1
        Me.bezeichnung.HeaderText = "bezeichnung"
        Me.bezeichnung.Name = "bezeichnung"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuePreislisteToolStripMenuItem, Me.UmbenennenToolStripMenuItem, Me.ToolStripMenuItem1, Me.LoeschePreislisteToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(216, 100)
        '
        'NeuePreislisteToolStripMenuItem
        '
        Me.NeuePreislisteToolStripMenuItem.Name = "NeuePreislisteToolStripMenuItem"
        Me.NeuePreislisteToolStripMenuItem.Size = New System.Drawing.Size(215, 30)
        Me.NeuePreislisteToolStripMenuItem.Text = "Neuer Eintrag"
        '
        'UmbenennenToolStripMenuItem
        '
        Me.UmbenennenToolStripMenuItem.Name = "UmbenennenToolStripMenuItem"
        Me.UmbenennenToolStripMenuItem.Size = New System.Drawing.Size(215, 30)
        Me.UmbenennenToolStripMenuItem.Text = "Umbenennen..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(212, 6)
        '
        'LoeschePreislisteToolStripMenuItem
        '
        Me.LoeschePreislisteToolStripMenuItem.Name = "LoeschePreislisteToolStripMenuItem"
        Me.LoeschePreislisteToolStripMenuItem.Size = New System.Drawing.Size(215, 30)
        Me.LoeschePreislisteToolStripMenuItem.Text = "Lösche Eintrag"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton1.Location = New System.Drawing.Point(483, 312)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(144, 38)
        Me.SimpleButton1.TabIndex = 38
        Me.SimpleButton1.Text = "Umbenennen"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(18, 99)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(148, 19)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "Vorhandene Einträge"
        '
        'NewButton
        '
        Me.NewButton.Enabled = False
        Me.NewButton.Image = CType(resources.GetObject("NewButton.Image"), System.Drawing.Image)
        Me.NewButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.NewButton.Location = New System.Drawing.Point(264, 57)
        Me.NewButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NewButton.Name = "NewButton"
        Me.NewButton.Size = New System.Drawing.Size(153, 33)
        Me.NewButton.TabIndex = 37
        Me.NewButton.Text = "Übernehmen"
        '
        'RemoveButton
        '
        Me.RemoveButton.Image = CType(resources.GetObject("RemoveButton.Image"), System.Drawing.Image)
        Me.RemoveButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.RemoveButton.Location = New System.Drawing.Point(483, 358)
        Me.RemoveButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(144, 38)
        Me.RemoveButton.TabIndex = 37
        Me.RemoveButton.Text = "Löschen"
        '
        'QText
        '
        Me.QText.Location = New System.Drawing.Point(22, 22)
        Me.QText.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.QText.Name = "QText"
        Me.QText.Size = New System.Drawing.Size(97, 19)
        Me.QText.TabIndex = 4
        Me.QText.Text = "Neuer Eintrag"
        '
        'NewObject
        '
        Me.NewObject.Location = New System.Drawing.Point(192, 18)
        Me.NewObject.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NewObject.Name = "NewObject"
        Me.NewObject.Size = New System.Drawing.Size(284, 26)
        Me.NewObject.TabIndex = 3
        '
        'OK
        '
        Me.OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Image = CType(resources.GetObject("OK.Image"), System.Drawing.Image)
        Me.OK.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.OK.Location = New System.Drawing.Point(483, 447)
        Me.OK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(144, 68)
        Me.OK.TabIndex = 37
        Me.OK.Text = "Fertig"
        '
        'DlgLookupEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(645, 532)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgLookupEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Farbtechnik Liste"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ObjectList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.NewObject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents QText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NewObject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RemoveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NeuePreislisteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UmbenennenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LoeschePreislisteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectList As System.Windows.Forms.DataGridView
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bezeichnung As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

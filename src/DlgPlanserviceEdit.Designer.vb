<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgPlanserviceEdit
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
                If list IsNot Nothing Then
                list.Clear()
                End If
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgPlanserviceEdit))
    Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.NeuePreislisteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
    Me.LoeschePreislisteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.AssistentPlanService = New DevExpress.XtraWizard.WizardControl()
    Me.AssistentStart = New DevExpress.XtraWizard.WelcomeWizardPage()
    Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
    Me.TreePage = New DevExpress.XtraWizard.WizardPage()
    Me.PlanServiceTree = New System.Windows.Forms.TreeView()
    Me.TreeContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.cmdNewNode = New System.Windows.Forms.ToolStripMenuItem()
    Me.cmdEditNode = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
    Me.cmdRemoveNode = New System.Windows.Forms.ToolStripMenuItem()
    Me.treeIcons = New System.Windows.Forms.ImageList(Me.components)
    Me.ContextMenuStrip1.SuspendLayout
    CType(Me.AssistentPlanService,System.ComponentModel.ISupportInitialize).BeginInit
    Me.AssistentPlanService.SuspendLayout
    Me.TreePage.SuspendLayout
    Me.TreeContextMenu.SuspendLayout
    Me.SuspendLayout
    '
    'ContextMenuStrip1
    '
    Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuePreislisteToolStripMenuItem, Me.ToolStripMenuItem1, Me.LoeschePreislisteToolStripMenuItem})
    Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
    Me.ContextMenuStrip1.Size = New System.Drawing.Size(152, 54)
    '
    'NeuePreislisteToolStripMenuItem
    '
    Me.NeuePreislisteToolStripMenuItem.Name = "NeuePreislisteToolStripMenuItem"
    Me.NeuePreislisteToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
    Me.NeuePreislisteToolStripMenuItem.Text = "Neuer Eintrag"
    '
    'ToolStripMenuItem1
    '
    Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
    Me.ToolStripMenuItem1.Size = New System.Drawing.Size(148, 6)
    '
    'LoeschePreislisteToolStripMenuItem
    '
    Me.LoeschePreislisteToolStripMenuItem.Name = "LoeschePreislisteToolStripMenuItem"
    Me.LoeschePreislisteToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
    Me.LoeschePreislisteToolStripMenuItem.Text = "Lösche Eintrag"
    '
    'AssistentPlanService
    '
    Me.AssistentPlanService.CancelText = "Abbruch"
    Me.AssistentPlanService.Controls.Add(Me.AssistentStart)
    Me.AssistentPlanService.Controls.Add(Me.CompletionWizardPage1)
    Me.AssistentPlanService.Controls.Add(Me.TreePage)
    Me.AssistentPlanService.Dock = System.Windows.Forms.DockStyle.Fill
    Me.AssistentPlanService.FinishText = "Fertigstellen"
    Me.AssistentPlanService.HeaderImage = CType(resources.GetObject("AssistentPlanService.HeaderImage"),System.Drawing.Image)
    Me.AssistentPlanService.HelpText = "&Hilfe"
    Me.AssistentPlanService.Image = CType(resources.GetObject("AssistentPlanService.Image"),System.Drawing.Image)
    Me.AssistentPlanService.Location = New System.Drawing.Point(0, 0)
    Me.AssistentPlanService.Name = "AssistentPlanService"
    Me.AssistentPlanService.NextText = "&Weiter >"
    Me.AssistentPlanService.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.AssistentStart, Me.TreePage, Me.CompletionWizardPage1})
    Me.AssistentPlanService.PreviousText = "< &Zurück"
    Me.AssistentPlanService.Size = New System.Drawing.Size(709, 521)
    '
    'AssistentStart
    '
    Me.AssistentStart.IntroductionText = resources.GetString("AssistentStart.IntroductionText")
    Me.AssistentStart.Name = "AssistentStart"
    Me.AssistentStart.ProceedText = "Zum Fortfahren klicken Sie bitte auf Weiter"
    Me.AssistentStart.Size = New System.Drawing.Size(492, 388)
    Me.AssistentStart.Text = "Bearbeitung der Plandienstleistungen"
    '
    'CompletionWizardPage1
    '
    Me.CompletionWizardPage1.FinishText = resources.GetString("CompletionWizardPage1.FinishText")
    Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
    Me.CompletionWizardPage1.ProceedText = "Um den Assistenen zu beenden und zu speichern, klicken Sie ""Fertigstellen"""
    Me.CompletionWizardPage1.Size = New System.Drawing.Size(492, 388)
    Me.CompletionWizardPage1.Text = "Änderungen abschließen und speichern"
    '
    'TreePage
    '
    Me.TreePage.Controls.Add(Me.PlanServiceTree)
    Me.TreePage.DescriptionText = "Definieren Sie Planungsdienstleistungen und die Tätigkeiten, aus denen sich eine" & _ 
    " Dienstleistung zusammensetzt."
    Me.TreePage.Name = "TreePage"
    Me.TreePage.Size = New System.Drawing.Size(677, 376)
    Me.TreePage.Text = "Planungsvorgaben für den Terminassistenten"
    '
    'PlanServiceTree
    '
    Me.PlanServiceTree.ContextMenuStrip = Me.TreeContextMenu
    Me.PlanServiceTree.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PlanServiceTree.ImageIndex = 0
    Me.PlanServiceTree.ImageList = Me.treeIcons
    Me.PlanServiceTree.Location = New System.Drawing.Point(0, 0)
    Me.PlanServiceTree.Name = "PlanServiceTree"
    Me.PlanServiceTree.SelectedImageIndex = 0
    Me.PlanServiceTree.Size = New System.Drawing.Size(677, 376)
    Me.PlanServiceTree.TabIndex = 0
    '
    'TreeContextMenu
    '
    Me.TreeContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNewNode, Me.cmdEditNode, Me.ToolStripMenuItem2, Me.cmdRemoveNode})
    Me.TreeContextMenu.Name = "ContextMenuStrip2"
    Me.TreeContextMenu.Size = New System.Drawing.Size(131, 76)
    '
    'cmdNewNode
    '
    Me.cmdNewNode.Name = "cmdNewNode"
    Me.cmdNewNode.Size = New System.Drawing.Size(130, 22)
    Me.cmdNewNode.Text = "Neu ..."
    '
    'cmdEditNode
    '
    Me.cmdEditNode.Name = "cmdEditNode"
    Me.cmdEditNode.Size = New System.Drawing.Size(130, 22)
    Me.cmdEditNode.Text = "Bearbeiten"
    '
    'ToolStripMenuItem2
    '
    Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
    Me.ToolStripMenuItem2.Size = New System.Drawing.Size(127, 6)
    '
    'cmdRemoveNode
    '
    Me.cmdRemoveNode.Name = "cmdRemoveNode"
    Me.cmdRemoveNode.Size = New System.Drawing.Size(130, 22)
    Me.cmdRemoveNode.Text = "Löschen"
    '
    'treeIcons
    '
    Me.treeIcons.ImageStream = CType(resources.GetObject("treeIcons.ImageStream"),System.Windows.Forms.ImageListStreamer)
    Me.treeIcons.TransparentColor = System.Drawing.Color.Transparent
    Me.treeIcons.Images.SetKeyName(0, "editcut.png")
    Me.treeIcons.Images.SetKeyName(1, "yahoo_idle.png")
    Me.treeIcons.Images.SetKeyName(2, "easymoblog.png")
    Me.treeIcons.Images.SetKeyName(3, "folder_blue.png")
    Me.treeIcons.Images.SetKeyName(4, "folder_open.png")
    '
    'DlgPlanserviceEdit
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.ClientSize = New System.Drawing.Size(709, 521)
    Me.Controls.Add(Me.AssistentPlanService)
    Me.MaximizeBox = false
    Me.MinimizeBox = false
    Me.Name = "DlgPlanserviceEdit"
    Me.ShowInTaskbar = false
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Plandienstleistungen bearbeiten"
    Me.ContextMenuStrip1.ResumeLayout(false)
    CType(Me.AssistentPlanService,System.ComponentModel.ISupportInitialize).EndInit
    Me.AssistentPlanService.ResumeLayout(false)
    Me.TreePage.ResumeLayout(false)
    Me.TreeContextMenu.ResumeLayout(false)
    Me.ResumeLayout(false)

End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NeuePreislisteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LoeschePreislisteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AssistentPlanService As DevExpress.XtraWizard.WizardControl
    Friend WithEvents AssistentStart As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents TreePage As DevExpress.XtraWizard.WizardPage
    Friend WithEvents PlanServiceTree As System.Windows.Forms.TreeView
    Friend WithEvents TreeContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmdNewNode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdEditNode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdRemoveNode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents treeIcons As System.Windows.Forms.ImageList
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgSendNewEmail
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim BetreffLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgSendNewEmail))
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.CloseButton = New DevExpress.XtraBars.BarButtonItem()
        Me.Send = New DevExpress.XtraBars.BarButtonItem()
        Me.AddAttachment = New DevExpress.XtraBars.BarButtonItem()
        Me.RemoveAttachment = New DevExpress.XtraBars.BarButtonItem()
        Me.ProgressBar = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.ClientPanel = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.edContent = New DevExpress.XtraEditors.MemoEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.edAttachment = New DevExpress.XtraEditors.ListBoxControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.edTo = New DevExpress.XtraEditors.TextEdit()
        Me.edCC = New DevExpress.XtraEditors.TextEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.emailAdrLabel = New System.Windows.Forms.Label()
        Me.edSubject = New DevExpress.XtraEditors.TextEdit()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        BetreffLabel = New System.Windows.Forms.Label()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.edContent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.edAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.edTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BetreffLabel
        '
        BetreffLabel.AutoSize = True
        BetreffLabel.BackColor = System.Drawing.Color.Transparent
        BetreffLabel.Location = New System.Drawing.Point(15, 74)
        BetreffLabel.Name = "BetreffLabel"
        BetreffLabel.Size = New System.Drawing.Size(41, 13)
        BetreffLabel.TabIndex = 3
        BetreffLabel.Text = "Betreff"
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonText = Nothing
        Me.RibbonControl.ApplicationIcon = CType(resources.GetObject("RibbonControl.ApplicationIcon"), System.Drawing.Bitmap)
        '
        '
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.ExpandCollapseItem.Name = ""
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.CloseButton, Me.Send, Me.AddAttachment, Me.RemoveAttachment, Me.ProgressBar, Me.BarButtonItem1})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 6
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar1})
        Me.RibbonControl.SelectedPage = Me.RibbonPage1
        Me.RibbonControl.Size = New System.Drawing.Size(875, 145)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        '
        'CloseButton
        '
        Me.CloseButton.Caption = "Schließen"
        Me.CloseButton.Id = 0
        Me.CloseButton.LargeGlyph = CType(resources.GetObject("CloseButton.LargeGlyph"), System.Drawing.Image)
        Me.CloseButton.Name = "CloseButton"
        '
        'Send
        '
        Me.Send.Caption = "Senden"
        Me.Send.Id = 1
        Me.Send.LargeGlyph = CType(resources.GetObject("Send.LargeGlyph"), System.Drawing.Image)
        Me.Send.Name = "Send"
        '
        'AddAttachment
        '
        Me.AddAttachment.Caption = "Anhang hinzufügen"
        Me.AddAttachment.Id = 2
        Me.AddAttachment.LargeGlyph = CType(resources.GetObject("AddAttachment.LargeGlyph"), System.Drawing.Image)
        Me.AddAttachment.Name = "AddAttachment"
        '
        'RemoveAttachment
        '
        Me.RemoveAttachment.Caption = "Anhang entfernen"
        Me.RemoveAttachment.Id = 3
        Me.RemoveAttachment.LargeGlyph = CType(resources.GetObject("RemoveAttachment.LargeGlyph"), System.Drawing.Image)
        Me.RemoveAttachment.Name = "RemoveAttachment"
        '
        'ProgressBar
        '
        Me.ProgressBar.Caption = "Fortschritt"
        Me.ProgressBar.Edit = Me.RepositoryItemProgressBar1
        Me.ProgressBar.Id = 4
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.ProgressBar.Width = 200
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Signatur anfügen"
        Me.BarButtonItem1.Id = 5
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Funktionen"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.CloseButton)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.Send)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1, True)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "Allgemein"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.AddAttachment)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.RemoveAttachment)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Text = "Anhang"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.ItemLinks.Add(Me.ProgressBar)
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 586)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(875, 31)
        '
        'ClientPanel
        '
        Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ClientPanel.Controls.Add(Me.GroupControl1)
        Me.ClientPanel.Controls.Add(Me.GroupControl3)
        Me.ClientPanel.Controls.Add(Me.GroupControl2)
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Location = New System.Drawing.Point(0, 145)
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(875, 441)
        Me.ClientPanel.TabIndex = 2
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.edContent)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 100)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(875, 214)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Text = "E-Mail Inhalt"
        '
        'edContent
        '
        Me.edContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.edContent.Location = New System.Drawing.Point(2, 22)
        Me.edContent.Name = "edContent"
        Me.edContent.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edContent.Properties.Appearance.Options.UseFont = True
        Me.edContent.Size = New System.Drawing.Size(871, 190)
        toolTipTitleItem1.Text = "Hinweis"
        toolTipItem1.LeftIndent = 6
        toolTipItem1.Text = "Wenn Sie ein Problem beschreiben, dann schildern Sie uns bitte sehr genau, wie e" & _
    "s zu dem Problem gekommen ist, damit wir es nachvollziehen können."
        superToolTip1.Items.Add(toolTipTitleItem1)
        superToolTip1.Items.Add(toolTipItem1)
        Me.edContent.SuperTip = superToolTip1
        Me.edContent.TabIndex = 3
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.edAttachment)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl3.Location = New System.Drawing.Point(0, 314)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(875, 127)
        Me.GroupControl3.TabIndex = 4
        Me.GroupControl3.Text = "Anhang"
        '
        'edAttachment
        '
        Me.edAttachment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.edAttachment.Location = New System.Drawing.Point(2, 22)
        Me.edAttachment.Name = "edAttachment"
        Me.edAttachment.Size = New System.Drawing.Size(871, 103)
        Me.edAttachment.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.edTo)
        Me.GroupControl2.Controls.Add(Me.edCC)
        Me.GroupControl2.Controls.Add(Me.Label1)
        Me.GroupControl2.Controls.Add(Me.emailAdrLabel)
        Me.GroupControl2.Controls.Add(Me.edSubject)
        Me.GroupControl2.Controls.Add(BetreffLabel)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(875, 100)
        Me.GroupControl2.TabIndex = 2
        Me.GroupControl2.Text = "Adresse"
        '
        'edTo
        '
        Me.edTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edTo.Location = New System.Drawing.Point(102, 27)
        Me.edTo.Name = "edTo"
        Me.edTo.Size = New System.Drawing.Size(745, 20)
        Me.edTo.TabIndex = 0
        '
        'edCC
        '
        Me.edCC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edCC.Location = New System.Drawing.Point(102, 49)
        Me.edCC.Name = "edCC"
        Me.edCC.Size = New System.Drawing.Size(745, 20)
        Me.edCC.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(15, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Kopie an:"
        '
        'emailAdrLabel
        '
        Me.emailAdrLabel.AutoSize = True
        Me.emailAdrLabel.BackColor = System.Drawing.Color.Transparent
        Me.emailAdrLabel.Location = New System.Drawing.Point(15, 30)
        Me.emailAdrLabel.Name = "emailAdrLabel"
        Me.emailAdrLabel.Size = New System.Drawing.Size(24, 13)
        Me.emailAdrLabel.TabIndex = 7
        Me.emailAdrLabel.Text = "An:"
        '
        'edSubject
        '
        Me.edSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edSubject.Location = New System.Drawing.Point(102, 71)
        Me.edSubject.Name = "edSubject"
        Me.edSubject.Size = New System.Drawing.Size(745, 20)
        Me.edSubject.TabIndex = 2
        '
        'DlgSendNewEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(875, 617)
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DlgSendNewEmail"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "E-Mail versenden"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.edContent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.edAttachment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.edTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents ClientPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents edContent As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents edTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents edCC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents emailAdrLabel As System.Windows.Forms.Label
    Friend WithEvents edSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents edAttachment As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents CloseButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Send As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AddAttachment As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RemoveAttachment As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ProgressBar As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MdiStatisticsMainPlugin
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Dim frm As ApplicationFrame
        frm = TryCast(Me.MdiParent, ApplicationFrame)
        If frm IsNot Nothing Then frm.disposeStatisticsPlugin(Me)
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiStatisticsMainPlugin))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.RButClose = New DevExpress.XtraBars.BarButtonItem()
        Me.RButPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.RDateFrom = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RDateUntil = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RButDay = New DevExpress.XtraBars.BarButtonItem()
        Me.RButWeek = New DevExpress.XtraBars.BarButtonItem()
        Me.RButMonth = New DevExpress.XtraBars.BarButtonItem()
        Me.RButQuarter = New DevExpress.XtraBars.BarButtonItem()
        Me.RButYear = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.RDateDay = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RDateMonth = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemMonth1 = New DevExpress.XtraScheduler.UI.RepositoryItemMonth()
        Me.RDateYear = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.RDateQuarter = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RBarLastWeek = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarLastMonth = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSendEMail = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSubSaveAs = New DevExpress.XtraBars.BarSubItem()
        Me.RBarSaveAsPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSaveAsXLS = New DevExpress.XtraBars.BarButtonItem()
        Me.RibPgStatistics = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibPgCommon = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibPgTimespan = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.PrintableComponentLinkSalesStatistics = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.Docker = New DevExpress.XtraEditors.PanelControl()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMonth1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLinkSalesStatistics.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Docker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ApplicationButtonText = Nothing
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.ExpandCollapseItem.Name = ""
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RButClose, Me.RButPrint, Me.RDateFrom, Me.RDateUntil, Me.RButDay, Me.RButWeek, Me.RButMonth, Me.RButQuarter, Me.RButYear, Me.BarStaticItem1, Me.RDateDay, Me.RDateMonth, Me.RDateYear, Me.RDateQuarter, Me.RBarLastWeek, Me.RBarLastMonth, Me.RBarSendEMail, Me.RBarSubSaveAs, Me.RBarSaveAsPDF, Me.RBarSaveAsXLS})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RibbonControl1.MaxItemId = 26
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibPgStatistics})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2, Me.RepositoryItemDateEdit3, Me.RepositoryItemMonth1, Me.RepositoryItemSpinEdit1, Me.RepositoryItemComboBox1, Me.RepositoryItemComboBox2})
        Me.RibbonControl1.SelectedPage = Me.RibPgStatistics
        Me.RibbonControl1.Size = New System.Drawing.Size(1544, 171)
        '
        'RButClose
        '
        Me.RButClose.Caption = "Schließen"
        Me.RButClose.Id = 0
        Me.RButClose.LargeGlyph = CType(resources.GetObject("RButClose.LargeGlyph"), System.Drawing.Image)
        Me.RButClose.Name = "RButClose"
        '
        'RButPrint
        '
        Me.RButPrint.Caption = "Drucken"
        Me.RButPrint.Id = 1
        Me.RButPrint.LargeGlyph = CType(resources.GetObject("RButPrint.LargeGlyph"), System.Drawing.Image)
        Me.RButPrint.Name = "RButPrint"
        '
        'RDateFrom
        '
        Me.RDateFrom.Caption = "von"
        Me.RDateFrom.Edit = Me.RepositoryItemDateEdit1
        Me.RDateFrom.Id = 2
        Me.RDateFrom.Name = "RDateFrom"
        Me.RDateFrom.Width = 100
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.ShowWeekNumbers = True
        Me.RepositoryItemDateEdit1.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'RDateUntil
        '
        Me.RDateUntil.Caption = "  bis"
        Me.RDateUntil.CaptionAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.RDateUntil.Edit = Me.RepositoryItemDateEdit2
        Me.RDateUntil.Id = 3
        Me.RDateUntil.Name = "RDateUntil"
        Me.RDateUntil.Width = 100
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        Me.RepositoryItemDateEdit2.ShowWeekNumbers = True
        Me.RepositoryItemDateEdit2.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'RButDay
        '
        Me.RButDay.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RButDay.Caption = "Tagesstatistik"
        Me.RButDay.Down = True
        Me.RButDay.Glyph = CType(resources.GetObject("RButDay.Glyph"), System.Drawing.Image)
        Me.RButDay.GroupIndex = 1
        Me.RButDay.Id = 4
        Me.RButDay.Name = "RButDay"
        '
        'RButWeek
        '
        Me.RButWeek.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RButWeek.Caption = "Woche"
        Me.RButWeek.Glyph = CType(resources.GetObject("RButWeek.Glyph"), System.Drawing.Image)
        Me.RButWeek.GroupIndex = 1
        Me.RButWeek.Id = 5
        Me.RButWeek.Name = "RButWeek"
        '
        'RButMonth
        '
        Me.RButMonth.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RButMonth.Caption = "Monat"
        Me.RButMonth.Glyph = CType(resources.GetObject("RButMonth.Glyph"), System.Drawing.Image)
        Me.RButMonth.GroupIndex = 1
        Me.RButMonth.Id = 6
        Me.RButMonth.Name = "RButMonth"
        '
        'RButQuarter
        '
        Me.RButQuarter.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RButQuarter.Caption = "Quartal"
        Me.RButQuarter.Glyph = CType(resources.GetObject("RButQuarter.Glyph"), System.Drawing.Image)
        Me.RButQuarter.GroupIndex = 1
        Me.RButQuarter.Id = 7
        Me.RButQuarter.Name = "RButQuarter"
        '
        'RButYear
        '
        Me.RButYear.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RButYear.Caption = "Jahr"
        Me.RButYear.Glyph = CType(resources.GetObject("RButYear.Glyph"), System.Drawing.Image)
        Me.RButYear.GroupIndex = 1
        Me.RButYear.Id = 8
        Me.RButYear.Name = "RButYear"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Id = 9
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RDateDay
        '
        Me.RDateDay.Caption = "Tag"
        Me.RDateDay.Edit = Me.RepositoryItemDateEdit3
        Me.RDateDay.Id = 10
        Me.RDateDay.Name = "RDateDay"
        Me.RDateDay.Width = 100
        '
        'RepositoryItemDateEdit3
        '
        Me.RepositoryItemDateEdit3.AutoHeight = False
        Me.RepositoryItemDateEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit3.Name = "RepositoryItemDateEdit3"
        Me.RepositoryItemDateEdit3.ShowPopupShadow = False
        Me.RepositoryItemDateEdit3.ShowWeekNumbers = True
        Me.RepositoryItemDateEdit3.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'RDateMonth
        '
        Me.RDateMonth.Caption = "Monat  "
        Me.RDateMonth.Edit = Me.RepositoryItemMonth1
        Me.RDateMonth.Id = 12
        Me.RDateMonth.Name = "RDateMonth"
        Me.RDateMonth.Width = 100
        '
        'RepositoryItemMonth1
        '
        Me.RepositoryItemMonth1.AutoHeight = False
        Me.RepositoryItemMonth1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMonth1.Name = "RepositoryItemMonth1"
        '
        'RDateYear
        '
        Me.RDateYear.Caption = "Jahr     "
        Me.RDateYear.Edit = Me.RepositoryItemSpinEdit1
        Me.RDateYear.Id = 13
        Me.RDateYear.Name = "RDateYear"
        Me.RDateYear.Width = 70
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEdit1.MaxValue = New Decimal(New Integer() {2200, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.MinValue = New Decimal(New Integer() {2005, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'RDateQuarter
        '
        Me.RDateQuarter.Caption = "Quartal"
        Me.RDateQuarter.Edit = Me.RepositoryItemComboBox2
        Me.RDateQuarter.Id = 16
        Me.RDateQuarter.Name = "RDateQuarter"
        Me.RDateQuarter.Width = 100
        '
        'RepositoryItemComboBox2
        '
        Me.RepositoryItemComboBox2.AutoHeight = False
        Me.RepositoryItemComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox2.Items.AddRange(New Object() {"Q1 (Jan - März)", "Q2 (Apr - Juni)", "Q3 (Juli - Sept)", "Q4 (Okt - Dez)"})
        Me.RepositoryItemComboBox2.Name = "RepositoryItemComboBox2"
        '
        'RBarLastWeek
        '
        Me.RBarLastWeek.Caption = "Letzte Woche"
        Me.RBarLastWeek.Glyph = CType(resources.GetObject("RBarLastWeek.Glyph"), System.Drawing.Image)
        Me.RBarLastWeek.Id = 18
        Me.RBarLastWeek.Name = "RBarLastWeek"
        '
        'RBarLastMonth
        '
        Me.RBarLastMonth.Caption = "Letzter Monat"
        Me.RBarLastMonth.Glyph = CType(resources.GetObject("RBarLastMonth.Glyph"), System.Drawing.Image)
        Me.RBarLastMonth.Id = 19
        Me.RBarLastMonth.Name = "RBarLastMonth"
        '
        'RBarSendEMail
        '
        Me.RBarSendEMail.Caption = "Report als E-Mail"
        Me.RBarSendEMail.Id = 21
        Me.RBarSendEMail.LargeGlyph = CType(resources.GetObject("RBarSendEMail.LargeGlyph"), System.Drawing.Image)
        Me.RBarSendEMail.Name = "RBarSendEMail"
        '
        'RBarSubSaveAs
        '
        Me.RBarSubSaveAs.Caption = "Speichern als ..."
        Me.RBarSubSaveAs.Id = 23
        Me.RBarSubSaveAs.LargeGlyph = CType(resources.GetObject("RBarSubSaveAs.LargeGlyph"), System.Drawing.Image)
        Me.RBarSubSaveAs.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RBarSaveAsPDF), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarSaveAsXLS)})
        Me.RBarSubSaveAs.Name = "RBarSubSaveAs"
        '
        'RBarSaveAsPDF
        '
        Me.RBarSaveAsPDF.Caption = "PDF Datei"
        Me.RBarSaveAsPDF.Glyph = CType(resources.GetObject("RBarSaveAsPDF.Glyph"), System.Drawing.Image)
        Me.RBarSaveAsPDF.Id = 24
        Me.RBarSaveAsPDF.Name = "RBarSaveAsPDF"
        '
        'RBarSaveAsXLS
        '
        Me.RBarSaveAsXLS.Caption = "Excel Datei"
        Me.RBarSaveAsXLS.Glyph = CType(resources.GetObject("RBarSaveAsXLS.Glyph"), System.Drawing.Image)
        Me.RBarSaveAsXLS.Id = 25
        Me.RBarSaveAsXLS.Name = "RBarSaveAsXLS"
        '
        'RibPgStatistics
        '
        Me.RibPgStatistics.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibPgCommon, Me.RibPgTimespan})
        Me.RibPgStatistics.Name = "RibPgStatistics"
        Me.RibPgStatistics.Text = "Statistiken"
        '
        'RibPgCommon
        '
        Me.RibPgCommon.ItemLinks.Add(Me.RButClose)
        Me.RibPgCommon.ItemLinks.Add(Me.RButPrint, True)
        Me.RibPgCommon.ItemLinks.Add(Me.RBarSubSaveAs, True)
        Me.RibPgCommon.ItemLinks.Add(Me.RBarSendEMail)
        Me.RibPgCommon.Name = "RibPgCommon"
        Me.RibPgCommon.ShowCaptionButton = False
        Me.RibPgCommon.Text = "Allgemein"
        '
        'RibPgTimespan
        '
        Me.RibPgTimespan.ItemLinks.Add(Me.RButDay)
        Me.RibPgTimespan.ItemLinks.Add(Me.RButWeek)
        Me.RibPgTimespan.ItemLinks.Add(Me.RButMonth)
        Me.RibPgTimespan.ItemLinks.Add(Me.RButQuarter)
        Me.RibPgTimespan.ItemLinks.Add(Me.RButYear)
        Me.RibPgTimespan.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibPgTimespan.ItemLinks.Add(Me.RDateFrom, True)
        Me.RibPgTimespan.ItemLinks.Add(Me.RDateUntil)
        Me.RibPgTimespan.ItemLinks.Add(Me.RDateDay, True)
        Me.RibPgTimespan.ItemLinks.Add(Me.RDateYear, True)
        Me.RibPgTimespan.ItemLinks.Add(Me.RDateMonth)
        Me.RibPgTimespan.ItemLinks.Add(Me.RDateQuarter)
        Me.RibPgTimespan.ItemLinks.Add(Me.RBarLastWeek, True)
        Me.RibPgTimespan.ItemLinks.Add(Me.RBarLastMonth)
        Me.RibPgTimespan.Name = "RibPgTimespan"
        Me.RibPgTimespan.ShowCaptionButton = False
        Me.RibPgTimespan.Text = "Zeitraum"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'PrintableComponentLinkSalesStatistics
        '
        Me.PrintableComponentLinkSalesStatistics.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLinkSalesStatistics.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLinkSalesStatistics.PrintingSystem = Me.PrintingSystem1
        Me.PrintableComponentLinkSalesStatistics.PrintingSystemBase = Me.PrintingSystem1
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLinkSalesStatistics})
        '
        'Docker
        '
        Me.Docker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Docker.Location = New System.Drawing.Point(0, 171)
        Me.Docker.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Docker.Name = "Docker"
        Me.Docker.Size = New System.Drawing.Size(1544, 570)
        Me.Docker.TabIndex = 4
        '
        'MdiStatisticsMainPlugin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1544, 741)
        Me.Controls.Add(Me.Docker)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "MdiStatisticsMainPlugin"
        Me.Text = "Statistische Auswertungen + Listen"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMonth1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLinkSalesStatistics.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Docker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RButClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RButPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibPgStatistics As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibPgCommon As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibPgTimespan As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RDateFrom As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RDateUntil As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RButDay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RButWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RButMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RButQuarter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RButYear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RDateDay As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RDateMonth As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemMonth1 As DevExpress.XtraScheduler.UI.RepositoryItemMonth
    Friend WithEvents RDateYear As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents RDateQuarter As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents PrintableComponentLinkSalesStatistics As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents RBarLastWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarLastMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarSendEMail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarSubSaveAs As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RBarSaveAsPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarSaveAsXLS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Docker As DevExpress.XtraEditors.PanelControl
End Class

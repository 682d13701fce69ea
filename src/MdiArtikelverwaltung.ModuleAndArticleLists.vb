' This partial form class handles the article-management module's lifecycle: ribbon activation,
' close validation and construction. It also loads, filters and shows articles and article groups
' in two multi-column grids. The constructor loads the article and group lists before building the
' grids, reads the stock-management profile and sets both filter modes to ALL. FilteredArticleList
' depends on filterModeArticle and, for NAME, on TextMasterFilterName and the cached groups.
' FillArtGrid reads that filtered list, while FillOrderArtGrid reads the unfiltered one.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors

Partial Public Class MdiArtikelverwaltung
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    Public Sub ActivateRibbon() Implements INormModule.ActivateRibbon
        TabChange()
    End Sub
    ''' <summary>
    ''' Each pending-save question is asked in turn, and later prompts still appear after an earlier
    ''' Cancel because closeIt can only change from True to False. The form closes only when no
    ''' prompt was cancelled, and the return value reports whether it closed.
    ''' </summary>
    Friend Function ValidateAndClose() As Boolean Implements INormModule.ValidateAndClose
        Dim closeIt As Boolean = True

        ' The open-inventory question is asked only past step 1. Yes saves the inventory, No
        ' discards it and Cancel keeps the form open.
        If InventoryStep > 1 Then
            If OpenedInventory IsNot Nothing AndAlso Not OpenedInventory.closed Then
                Dim res As DialogResult = CType(MsgBox("Sie haben eine offene Inventur. Sollen die Inventurdaten gespeichert werden?", MsgBoxStyle.YesNoCancel, "Hinweis"), DialogResult)
                If res = DialogResult.Yes Then SaveInventory()
                If res = DialogResult.Cancel Then closeIt = False
            End If
        End If
        ' An order past step 1 that is not saved asks for confirmation, and OK lets the close go
        ' ahead without saving.
        If currentStepno > 1 And Not savedOrder Then
            Dim yesno As MsgBoxResult = MsgBox("Sie haben Ihre Bestellung weder verschickt noch gespeichert. Möchten Sie Schließen OHNE Speichern?", MsgBoxStyle.OkCancel, "Hinweis")
            If yesno = MsgBoxResult.Cancel Then
                closeIt = False
            End If
        End If

        If SpeicherAbfrageOverview() = Windows.Forms.DialogResult.Cancel Then
            closeIt = False
        End If

        ' The article save question is asked only when the application ribbon's selected page has
        ' the same caption as RibbonPageArticle.
        If ApplicationFrame.Create().RibbonApplicationControl.SelectedPage.Text = RibbonPageArticle.Text Then
            If SpeicherAbfrage() = Windows.Forms.DialogResult.Cancel Then
                closeIt = False
            End If
        End If

        If SaveQuestionDistributor() = Windows.Forms.DialogResult.Cancel Then
            closeIt = False
        End If

        If closeIt Then
            Close()
        End If
        Return closeIt
    End Function

    Public Sub New()

        ' Both lists are loaded before InitializeComponent, so ArticleGroupList is filled before
        ' any filter or grid reads it.
        LoadArticleList()
        LoadArticleGroupList()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        initArtGrid()

        ' A missing profile value counts as enabled.
        Dim p As Object = CConfiguration.SysGetProfile("StockManagement", "")
        If p Is Nothing Then p = True
        hasArticleManagementOn = CType(p, Boolean)

        filterModeArticle = FilterMode.ALL
        filterModeStock = FilterMode.ALL

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    ''' <summary>
    ''' Light and dark colour pairs for the three states named OK, less and more.
    ''' </summary>
    Dim colorOK As Color = Color.FromArgb(192, 255, 192)
    Dim colorLess As Color = Color.FromArgb(255, 192, 192)
    Dim colorMore As Color = Color.FromArgb(255, 255, 192)
    Dim colorOKdark As Color = Color.FromArgb(0, 192, 0)
    Dim colorLessdark As Color = Color.FromArgb(192, 0, 0)
    Dim colorMoredark As Color = Color.FromArgb(192, 192, 0)


    Dim prevSelectedWareGroupIndex As Integer = 0
    Dim prevSelectedDistributorIndex As Integer = 0

    Dim MyDelivery As CDeliveryData = New CDeliveryData

    Dim reloadList As Boolean = False
    Dim StrgPressed As Boolean = False
    Dim AltPressed As Boolean = False
    Dim ShiftPressed As Boolean = False
    Dim changedArticleList As New List(Of Integer)
    Dim articleCount As Integer = 0
    Dim prevSelectedOrderArtGroupIndex As Integer = 0

    Private _currentDistributor As CDistributorData = New CDistributorData
    Private _artGroups As List(Of CArticleGroupData) = New List(Of CArticleGroupData)

    ''' <summary>
    ''' The setter also shows or hides changeDS, so the indicator always follows the flag.
    ''' </summary>
    Private Property changedArticle As Boolean
        Get
            Return _changedArticle
        End Get
        Set(ByVal value As Boolean)
            _changedArticle = value
            changeDS.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' The setter also shows or hides changeDeliv in step with the flag.
    ''' </summary>
    Private Property changedDistributor As Boolean
        Get
            Return _changedDistributor
        End Get
        Set(ByVal value As Boolean)
            _changedDistributor = value
            changeDeliv.Visible = value
        End Set
    End Property

    Dim menuSetBez As Boolean = False
    Dim menuSetEditit As Boolean = False

    ''' <summary>
    ''' Both grids get the columns id, bezeichnung and einheit. The id column stays in the data but
    ''' is hidden, and einheit is fixed at 80 pixels.
    ''' </summary>
    Private Sub initArtGrid()
        Dim properties As List(Of String) = New List(Of String)
        properties.Add("id")
        properties.Add("bezeichnung")
        properties.Add("einheit")

        Dim propertyLabels As List(Of String) = New List(Of String)
        propertyLabels.Add("ID")
        propertyLabels.Add("Artikelbez.")
        propertyLabels.Add("Verp.Einh.")

        artGrid = New CMultiColumnDataGrid(ArtSelect, properties, propertyLabels, Nothing, False, Nothing)
        artGrid.VisibilityColumn("id", False)
        artGrid.WidthColumn("einheit", 80)

        Dim properties2 As List(Of String) = New List(Of String)
        properties2.Add("id")
        properties2.Add("bezeichnung")
        properties2.Add("einheit")

        Dim propertyLabels2 As List(Of String) = New List(Of String)
        propertyLabels2.Add("ID")
        propertyLabels2.Add("Artikelbez.")
        propertyLabels2.Add("Verp.Einh.")

        orderArtGrid = New CMultiColumnDataGrid(OrderArtSelect, properties, propertyLabels, Nothing, False, Nothing)
        orderArtGrid.VisibilityColumn("id", False)
        orderArtGrid.WidthColumn("einheit", 80)
    End Sub

    ''' <summary>
    ''' artList is a deferred query over FilteredArticleList. With mode ALL and group 5, it yields
    ''' every article whose groupid is 5.
    ''' </summary>
    Private Sub FillArtGrid(articleGroup As Integer)

        artList = From article As CArticleData In FilteredArticleList
                  Where article.groupid = articleGroup

        artGrid.FillData(artList)

    End Sub

    ''' <summary>
    ''' This uses the unfiltered ArticleList, so the order grid ignores filterModeArticle.
    ''' </summary>
    Private Sub FillOrderArtGrid(articleGroup As Integer)

        StockArticleList = From article As CArticleData In ArticleList
                           Where article.groupid = articleGroup

        orderArtGrid.FillData(StockArticleList.Cast(Of CDbSessionObject)())

    End Sub

    Private Enum FilterMode
        ALL = 1
        NAME = 2
        STOCK = 3
        AMOUNT_ORDERED = 4
    End Enum




    ''' <summary>
    ''' Cast runs lazily on each enumeration, and an element of another type throws
    ''' InvalidCastException at that point.
    ''' </summary>
    Protected ReadOnly Property ArticleTransferList() As IEnumerable(Of CStockArticleProtocol)
        Get
            Return Me.ArticleTransferListInternal.Cast(Of CStockArticleProtocol)()
        End Get

    End Property


    Protected ReadOnly Property ArticleList() As IEnumerable(Of CArticleData)
        Get
            Return Me.ArticleListInternal.Cast(Of CArticleData)()
        End Get
    End Property


    ''' <summary>
    ''' STOCK keeps articles flagged onStock. AMOUNT_ORDERED keeps articles where any of stock,
    ''' ordered or minimum amount is above zero. NAME matches group names, not article names.
    ''' </summary>
    Protected ReadOnly Property FilteredArticleList() As IEnumerable(Of CArticleData)
        Get
            Select Case filterModeArticle
                Case FilterMode.STOCK
                    Return From article As CArticleData In Me.ArticleListInternal
                           Where article.onStock = True
                Case FilterMode.AMOUNT_ORDERED
                    Return From article As CArticleData In Me.ArticleListInternal
                           Where article.stockAmount > 0 Or article.amountOrdered > 0 Or article.minStockAmount > 0

                Case FilterMode.NAME
                    Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    Dim s As String = TextMasterFilterName.Text.ToUpper
                    Dim listGroupId As List(Of Integer)


                    ' The match is a case-insensitive substring test. For example, input "sch"
                    ' becomes "SCH" and matches a group named "Schrauben", so that group's id is
                    ' collected.
                    Dim filteredList = From artGr In ArticleGroupList
                                       Where artGr.name.ToUpper.Contains(s)

                    listGroupId = New List(Of Integer)

                    For Each artGr In filteredList
                        listGroupId.Add(artGr.id)
                    Next

                    ' This query is deferred and runs when the caller enumerates it, after the
                    ' cursor has been reset. Only the group matching above runs under the wait
                    ' cursor.
                    Dim result = From article As CArticleData In Me.ArticleListInternal
                                 Where listGroupId.Contains(article.groupid)

                    Windows.Forms.Cursor.Current = Cursors.Default

                    Return result

            End Select

            ' ALL, and any mode not handled above, returns every article.
            Return Me.ArticleListInternal.Cast(Of CArticleData)()
        End Get

    End Property




    ' ------------------------------------------------------------------------------------------------------------------------------------------------------


    Protected Function LoadArticleList() As IEnumerable(Of CArticleData)

        ' This replaces the internal list, and ArticleList casts its elements to CArticleData
        ' whenever it is read.
        ArticleListInternal = CArticleData.retrieveList("")
        Return ArticleList

    End Function


    Private Function LoadArticleGroupList() As IEnumerable(Of CArticleGroupData)

        ' This replaces the cached groups that ArticleGroupList and the NAME filter read.
        _artGroups = CArticleGroupData.retrieveList("bezeichnung")
        Return _artGroups

    End Function


    Private ReadOnly Property ArticleGroupList() As IEnumerable(Of CArticleGroupData)
        Get
            Return _artGroups
        End Get
    End Property


End Class

' Stand-in for the DevExpress suite (ribbon: ribbon control as a page strip with its buttons, ribbon form, status bar, MDI merging).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars.Ribbon

    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    Public Enum RibbonMdiMergeStyle
        [Default] = 0
        Always = 1
        OnlyWhenMaximized = 2
        Never = 3
    End Enum

    Public Class RibbonMergeEventArgs
        Inherits EventArgs
        Friend Sub New()
        End Sub
    End Class

    Public Delegate Sub RibbonMergeEventHandler(sender As Object, e As RibbonMergeEventArgs)

    Public Class RibbonPageGroupItemLinkCollection
        Inherits BarItemLinkCollection
    End Class

    Public Class RibbonPageGroup
        Inherits Component

        Private _visible As Boolean = True
        Private _text As String = ""
        Friend Changed As Action

        Public Sub New()
            ItemLinks.Changed = Sub() Changed?.Invoke()
        End Sub

        Public Sub New(text As String)
            Me.New()
            Me.Text = text
        End Sub

        Public ReadOnly Property ItemLinks As New RibbonPageGroupItemLinkCollection()
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ShowCaptionButton As Boolean = True
        Public Property Glyph As Image
        Public Property Page As RibbonPage

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Changed?.Invoke()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed?.Invoke()
            End Set
        End Property

        Private _enabled As Boolean = True

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Changed?.Invoke()
            End Set
        End Property
    End Class

    Public Class RibbonPageGroupCollection
        Inherits DXCollection(Of RibbonPageGroup)

        Default Public Overloads ReadOnly Property Item(name As String) As RibbonPageGroup
            Get
                Return Me.FirstOrDefault(Function(g) g.Name = name OrElse g.Text = name)
            End Get
        End Property
    End Class

    Public Class RibbonPage
        Inherits Component

        Private _visible As Boolean = True
        Private _text As String = ""
        Friend Changed As Action

        Public Sub New()
            Groups.ItemAdded = Sub(g)
                                   g.Page = Me
                                   g.Changed = Sub() Changed?.Invoke()
                                   Changed?.Invoke()
                               End Sub
            Groups.ItemRemoved = Sub(g) Changed?.Invoke()
        End Sub

        Public Sub New(text As String)
            Me.New()
            Me.Text = text
        End Sub

        Public ReadOnly Property Groups As New RibbonPageGroupCollection()
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Image As Image
        Public Property Ribbon As RibbonControl

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Changed?.Invoke()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed?.Invoke()
            End Set
        End Property
    End Class

    Public Class RibbonPageCollection
        Inherits DXCollection(Of RibbonPage)

        Default Public Overloads ReadOnly Property Item(name As String) As RibbonPage
            Get
                Return Me.FirstOrDefault(Function(p) p.Name = name OrElse p.Text = name)
            End Get
        End Property
    End Class

    Public Class RibbonBarItems
        Inherits BarItems
    End Class

    Public Class RibbonBarManager
        Inherits BarManager

        Public Sub New(ribbon As RibbonControl)
            Me.Ribbon = ribbon
        End Sub

        Public ReadOnly Property Ribbon As RibbonControl
    End Class

    ''' <summary>
    ''' This stub only stores the item links. Its RibbonControl never draws them, unlike DevExpress,
    ''' which shows the quick access toolbar next to the ribbon.
    ''' </summary>
    Public Class RibbonQuickAccessToolbar
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Public Property ShowCustomizeItem As Boolean = True
    End Class

    ''' <summary>The application button's menu.</summary>
    Public Class ApplicationMenu
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
            LinksPersistInfo.Target = ItemLinks
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Public ReadOnly Property LinksPersistInfo As New LinksInfo()
        Public Property Name As String = ""
        Public Property Ribbon As RibbonControl
        Public Property MenuDrawMode As MenuDrawMode

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The ribbon: a strip of page captions over a strip of the selected page's groups and buttons.
    ''' On an MDI parent with MdiMergeStyle Always, the active child's ribbon pages are merged into it.</summary>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _tabs As New ToolStrip() With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .RenderMode = ToolStripRenderMode.System}
        ' Flow: groups too wide for one row wrap to a second row instead of ending in the overflow arrow
        Private ReadOnly _strip As New ToolStrip() With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .ImageScalingSize = New Size(32, 32), .AutoSize = False, .LayoutStyle = ToolStripLayoutStyle.Flow}
        Private _selectedPage As RibbonPage
        Private _initializing As Boolean
        Private _mergedChild As RibbonControl
        Private _mergedInto As RibbonControl
        Private _mergedForm As Form
        Private _hostForm As Form

        Public Sub New()
            Dock = DockStyle.Top
            Height = 120
            Controls.Add(_strip)
            Controls.Add(_tabs)
            Manager = New RibbonBarManager(Me)
            Items.ItemAdded = Sub(i) If i.Manager Is Nothing Then i.Manager = Manager
            Pages.ItemAdded = Sub(p)
                                  p.Ribbon = Me
                                  p.Changed = AddressOf Rebuild
                                  Rebuild()
                              End Sub
            Pages.ItemRemoved = Sub(p) Rebuild()
            ExpandCollapseItem = New BarButtonItem()
            Toolbar = New RibbonQuickAccessToolbar()
        End Sub

        Public ReadOnly Property Items As New RibbonBarItems()
        Public ReadOnly Property Pages As New RibbonPageCollection()
        Public ReadOnly Property MergedPages As New RibbonPageCollection()
        Public ReadOnly Property RepositoryItems As New DXCollection(Of RepositoryItem)
        Public ReadOnly Property Manager As RibbonBarManager
        Public ReadOnly Property Toolbar As RibbonQuickAccessToolbar
        Public Property ExpandCollapseItem As BarButtonItem
        Public Property ApplicationButtonDropDownControl As Object
        Public Property ApplicationButtonText As String = ""
        Public Property ApplicationIcon As Bitmap
        Public Property MaxItemId As Integer
        Public Property MdiMergeStyle As RibbonMdiMergeStyle
        Public Property ShowToolbarCustomizeItem As Boolean = True
        Public Property StatusBar As RibbonStatusBar
        Public Property Images As Object
        Public Property ToolTipController As ToolTipController

        Public Event Merge As RibbonMergeEventHandler
        Public Event UnMerge As RibbonMergeEventHandler
        Public Event SelectedPageChanged As EventHandler

        Public Property SelectedPage As RibbonPage
            Get
                Return _selectedPage
            End Get
            Set(value As RibbonPage)
                If _selectedPage Is value Then Return
                _selectedPage = value
                Rebuild()
                RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The pages shown: own pages, then the merged ones.</summary>
        Friend ReadOnly Property ShownPages As IEnumerable(Of RibbonPage)
            Get
                Return Pages.Concat(MergedPages).Where(Function(p) p.Visible)
            End Get
        End Property

        ''' <summary>Redraws the page strip and the selected page's groups.</summary>
        Friend Sub Rebuild()
            If _initializing Then Return
            ' a merged page's group shown or hidden by code shows at once in the parent's ribbon
            If _mergedInto IsNot Nothing Then _mergedInto.Rebuild()
            Dim shown = ShownPages.ToList()
            If _selectedPage Is Nothing OrElse Not shown.Contains(_selectedPage) Then
                _selectedPage = shown.FirstOrDefault()
            End If
            _tabs.SuspendLayout()
            _tabs.Items.Clear()
            Dim appMenu = TryCast(ApplicationButtonDropDownControl, ApplicationMenu)
            If appMenu IsNot Nothing Then
                ' ApplicationIcon is never drawn here. The application button is a text drop-down
                ' showing ApplicationButtonText, or a fallback glyph when that text is empty,
                ' unlike DevExpress, which draws ApplicationIcon on the application button.
                Dim ab As New ToolStripDropDownButton(If(ApplicationButtonText <> "", ApplicationButtonText, "≡"))
                ab.DropDownItems.Add(New ToolStripMenuItem(""))
                AddHandler ab.DropDownOpening, Sub(s, e) BarRenderer.Fill(ab.DropDownItems, appMenu.ItemLinks)
                _tabs.Items.Add(ab)
            End If
            For Each p In shown
                Dim page = p
                Dim tb As New ToolStripButton(p.Text) With {.Checked = p Is _selectedPage, .Tag = p}
                AddHandler tb.Click, Sub(s, e)
                                         SelectedPage = page
                                         OnClick(EventArgs.Empty)
                                     End Sub
                _tabs.Items.Add(tb)
            Next
            _tabs.ResumeLayout()
            _strip.SuspendLayout()
            For Each it In _strip.Items.Cast(Of ToolStripItem)().ToList()
                it.Dispose()
            Next
            _strip.Items.Clear()
            If _selectedPage IsNot Nothing Then
                For Each g In _selectedPage.Groups
                    If Not g.Visible Then Continue For
                    ' Groups are set apart only by separators. Their Text, Glyph and caption
                    ' button are never drawn, unlike DevExpress, which shows each group's caption
                    ' beneath its items.
                    If _strip.Items.Count > 0 Then _strip.Items.Add(New ToolStripSeparator())
                    For Each l In g.ItemLinks
                        If l.BeginGroup AndAlso _strip.Items.Count > 0 Then _strip.Items.Add(New ToolStripSeparator())
                        l.Group = g
                        _strip.Items.Add(BarRenderer.CreateItem(l, True))
                    Next
                Next
            End If
            _strip.ResumeLayout()
        End Sub

        ''' <summary>Runs the ItemClick of the item (own or merged) whose shortcut is the key.</summary>
        Friend Function ProcessShortcut(key As Keys) As Boolean
            If BarRenderer.ProcessShortcut(Items, key) Then Return True
            Return _mergedChild IsNot Nothing AndAlso BarRenderer.ProcessShortcut(_mergedChild.Items, key)
        End Function

        Public Sub MergeRibbon(child As RibbonControl)
            If child Is Nothing OrElse child Is _mergedChild Then Return
            UnMergeRibbon()
            _mergedChild = child
            child._mergedInto = Me
            Dim childForm = child.FindForm()
            _mergedForm = childForm
            If childForm IsNot Nothing Then
                RemoveHandler childForm.FormClosed, AddressOf MergedChildForm_FormClosed
                AddHandler childForm.FormClosed, AddressOf MergedChildForm_FormClosed
            End If
            MergedPages.AddRange(child.Pages.ToArray())
            child.Visible = False
            Rebuild()
            RaiseEvent Merge(Me, New RibbonMergeEventArgs())
            Rebuild()
        End Sub

        Public Sub UnMergeRibbon()
            If _mergedChild Is Nothing Then Return
            Dim child = _mergedChild
            _mergedChild = Nothing
            child._mergedInto = Nothing
            MergedPages.Clear()
            If Not child.IsDisposed Then child.Visible = True
            Rebuild()
            RaiseEvent UnMerge(Me, New RibbonMergeEventArgs())
        End Sub

        Private Sub MergedChildForm_FormClosed(sender As Object, e As FormClosedEventArgs)
            RemoveHandler DirectCast(sender, Form).FormClosed, AddressOf MergedChildForm_FormClosed
            If _mergedChild IsNot Nothing AndAlso _mergedForm Is sender Then UnMergeRibbon()
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            Dim f = FindForm()
            If f Is _hostForm Then Return
            If _hostForm IsNot Nothing Then RemoveHandler _hostForm.MdiChildActivate, AddressOf HostForm_MdiChildActivate
            _hostForm = f
            If _hostForm IsNot Nothing Then AddHandler _hostForm.MdiChildActivate, AddressOf HostForm_MdiChildActivate
        End Sub

        Private Sub HostForm_MdiChildActivate(sender As Object, e As EventArgs)
            ' Every style other than Never merges here, so OnlyWhenMaximized also merges a child
            ' that is not maximized. DevExpress merges under that style only while the child is
            ' maximized.
            If MdiMergeStyle = RibbonMdiMergeStyle.Never OrElse Not _hostForm.IsMdiContainer Then Return
            Dim child = TryCast(_hostForm.ActiveMdiChild, RibbonForm)
            Dim childRibbon = If(child Is Nothing OrElse child.IsDisposed OrElse child.Disposing OrElse Not child.Visible, Nothing, child.Ribbon)
            If childRibbon Is Nothing Then
                UnMergeRibbon()
            Else
                MergeRibbon(childRibbon)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Friend ReadOnly Property IsLoading As Boolean
            Get
                Return _initializing
            End Get
        End Property

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            For Each p In Pages
                For Each g In p.Groups
                    For Each l In g.ItemLinks
                        If Not Items.Contains(l.Item) Then Items.Add(l.Item)
                    Next
                Next
            Next
            Rebuild()
        End Sub
    End Class

    ''' <summary>A form with a ribbon; its ribbon merges into an MDI parent's ribbon.</summary>
    Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm

        Private _ribbon As RibbonControl

        Public Property Ribbon As RibbonControl
            Get
                If _ribbon Is Nothing Then _ribbon = Controls.OfType(Of RibbonControl)().FirstOrDefault()
                Return _ribbon
            End Get
            Set(value As RibbonControl)
                _ribbon = value
            End Set
        End Property

        Public Property StatusBar As RibbonStatusBar

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            Dim r = Ribbon
            If r IsNot Nothing AndAlso r.ProcessShortcut(keyData) Then Return True
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class

    ''' <summary>The status bar under a ribbon form: its item links as a status strip.</summary>
    Public Class RibbonStatusBar
        Inherits Control

        Private ReadOnly _strip As New StatusStrip() With {.Dock = DockStyle.Fill, .SizingGrip = False}

        Public Sub New()
            Dock = DockStyle.Bottom
            Height = 24
            Controls.Add(_strip)
            ItemLinks.Changed = Sub() BarRenderer.Fill(_strip.Items, ItemLinks)
        End Sub

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Public Property Ribbon As RibbonControl
    End Class

    Public Class GalleryItem
        Public Sub New()
        End Sub
        Public Sub New(image As Image, caption As String, description As String)
            Me.Image = image
            Me.Caption = caption
            Me.Description = description
        End Sub
        Public Property Caption As String = ""
        Public Property Description As String = ""
        Public Property Image As Image
        Public Property HoverImage As Image
        Public Property Hint As String = ""
        Public Property Tag As Object
        Public Property Value As Object
        Public Property Checked As Boolean
    End Class

    Public Class GalleryItemGroup
        Public Property Caption As String = ""
        Public ReadOnly Property Items As New DXCollection(Of GalleryItem)
    End Class

    Public Class GalleryItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As GalleryItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As GalleryItem
    End Class

End Namespace

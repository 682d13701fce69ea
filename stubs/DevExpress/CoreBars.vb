' Stand-in for the DevExpress suite (bars: bar items, links, bar manager; shown through native ToolStrip items).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    ''' <summary>
    ''' Imitates the DevExpress bar items, links and bar manager, and shows each link as a native
    ''' ToolStrip item built by BarRenderer. An item's setters call OnChanged. OnChanged invokes the
    ''' Changed delegate, which BarRenderer.CreateItem subscribes for each ToolStrip item and
    ''' removes when that item is disposed, so caption, image, enabled state, visibility and check
    ''' state are reapplied through Apply. A click on the native button reaches the item's OnClick,
    ''' which toggles Down or Checked where the type has one and then raises the item's ItemClick
    ''' and the manager's ItemClick. BarSubItem refills its drop-down from its links each time it
    ''' opens. BarEditItem hosts a fresh editor for each link and keeps all of them on the same
    ''' EditValue.
    ''' </summary>
    Public Enum BarItemVisibility
        Always = 0
        Never = 1
        OnlyInCustomizing = 2
        OnlyInRuntime = 3
    End Enum

    Public Enum BarButtonStyle
        [Default] = 0
        Check = 1
        DropDown = 2
        CheckDropDown = 3
    End Enum

    Public Enum BarItemPaintStyle
        Standard = 0
        Caption = 1
        CaptionInMenu = 2
        CaptionGlyph = 3
    End Enum

    Public Enum BarItemLinkAlignment
        [Default] = 0
        Left = 1
        Right = 2
    End Enum

    Public Enum BarItemEventFireMode
        [Default] = 0
        Immediate = 1
        Postponed = 2
    End Enum

    Public Enum MenuDrawMode
        [Default] = 0
        LargeImagesText = 1
        SmallImagesText = 2
        LargeImagesTextDescription = 3
    End Enum

    Public Class BarShortcut
        Public Sub New()
        End Sub
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public Sub New(shortcut As KeyShortcut)
            Me.Key = If(shortcut Is Nothing, Keys.None, shortcut.Key)
        End Sub
        Public ReadOnly Property Key As Keys
        Public Shared ReadOnly Property Empty As New BarShortcut(Keys.None)
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    ''' <summary>A command of a bar or ribbon; its links show it, a click raises ItemClick.</summary>
    Public Class BarItem
        Inherits Component

        Friend Changed As Action(Of BarItem)
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility = BarItemVisibility.Always
        Private _glyph As Image
        Private _largeGlyph As Image

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Tag As Object
        Public Property Description As String = ""
        Public Property Hint As String = ""
        Public Property SuperTip As SuperToolTip
        Public Property ItemShortcut As BarShortcut = BarShortcut.Empty
        Public Property PaintStyle As BarItemPaintStyle
        Public Property RibbonStyle As DevExpress.XtraBars.Ribbon.RibbonItemStyles
        Public Property Alignment As BarItemLinkAlignment
        ''' <summary>
        ''' GlyphDisabled is stored but never drawn in this stub, so a disabled item shows its
        ''' normal glyph, whereas DevExpress paints GlyphDisabled while the item is disabled.
        ''' </summary>
        Public Property GlyphDisabled As Image
        ''' <summary>
        ''' ImageIndex never picks an image from the manager's Images in this stub, where only Glyph
        ''' and LargeGlyph are shown, whereas DevExpress takes the image at that index from the
        ''' manager's Images collection.
        ''' </summary>
        Public Property ImageIndex As Integer = -1
        Public Property Manager As BarManager
        Public Property CausesValidation As Boolean
        Public Property ItemClickFireMode As BarItemEventFireMode

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                OnChanged()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                OnChanged()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return _glyph
            End Get
            Set(value As Image)
                _glyph = value
                OnChanged()
            End Set
        End Property

        Public Property LargeGlyph As Image
            Get
                Return _largeGlyph
            End Get
            Set(value As Image)
                _largeGlyph = value
                OnChanged()
            End Set
        End Property

        Friend ReadOnly Property IsShown As Boolean
            Get
                Return _visibility = BarItemVisibility.Always OrElse _visibility = BarItemVisibility.OnlyInRuntime
            End Get
        End Property

        Public Event ItemClick As ItemClickEventHandler
        Public Event ItemDoubleClick As ItemClickEventHandler

        Protected Sub OnChanged()
            Changed?.Invoke(Me)
        End Sub

        Public Sub Refresh()
            OnChanged()
        End Sub

        Public Sub PerformClick()
            OnClick(Nothing)
        End Sub

        ''' <summary>Raised by a link's native item when clicked.</summary>
        Friend Overridable Sub OnClick(link As BarItemLink)
            If Not _enabled Then Return
            Dim e As New ItemClickEventArgs(Me, link)
            ' the sender is the item's bar manager (the handlers cast it), the item is e.Item
            RaiseEvent ItemClick(If(CObj(Manager), Me), e)
            If Manager IsNot Nothing Then Manager.RaiseItemClick(Me, e)
        End Sub

        Friend Sub OnDoubleClick(link As BarItemLink)
            RaiseEvent ItemDoubleClick(Me, New ItemClickEventArgs(Me, link))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem

        Private _down As Boolean

        Public Sub New()
        End Sub

        Public Sub New(manager As BarManager, caption As String)
            Me.Manager = manager
            Me.Caption = caption
            If manager IsNot Nothing Then manager.Items.Add(Me)
        End Sub

        ''' <summary>
        ''' A DropDown or CheckDropDown button gets no drop-down arrow or menu in this stub, unlike
        ''' DevExpress; only the check part of these styles has an effect here, through OnClick.
        ''' </summary>
        Public Property ButtonStyle As BarButtonStyle
        Public Property GroupIndex As Integer

        Public Property Down As Boolean
            Get
                Return _down
            End Get
            Set(value As Boolean)
                If _down = value Then Return
                _down = value
                If value AndAlso GroupIndex <> 0 AndAlso Manager IsNot Nothing Then
                    ' a ribbon's items are the ribbon's, not its manager's
                    Dim rm = TryCast(Manager, Ribbon.RibbonBarManager)
                    Dim items As IEnumerable(Of BarItem) = If(rm?.Ribbon Is Nothing, Manager.Items, Manager.Items.Concat(rm.Ribbon.Items))
                    For Each other In items.OfType(Of BarButtonItem)()
                        If other IsNot Me AndAlso other.GroupIndex = GroupIndex Then other.Down = False
                    Next
                End If
                OnChanged()
                RaiseEvent DownChanged(Me, New ItemClickEventArgs(Me, Nothing))
            End Set
        End Property

        Public Event DownChanged As ItemClickEventHandler

        Friend Overrides Sub OnClick(link As BarItemLink)
            If Not Enabled Then Return
            If ButtonStyle = BarButtonStyle.Check OrElse ButtonStyle = BarButtonStyle.CheckDropDown Then
                If Down AndAlso GroupIndex <> 0 Then
                    ' stays down within its group
                Else
                    Down = Not Down
                End If
            End If
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class BarCheckItem
        Inherits BarItem

        Private _checked As Boolean

        ''' <summary>
        ''' GroupIndex is stored but unused in this stub: checking one BarCheckItem leaves others
        ''' with the same GroupIndex checked, while DevExpress unchecks them so that the group acts
        ''' as radio items.
        ''' </summary>
        Public Property GroupIndex As Integer

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                OnChanged()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, Nothing))
            End Set
        End Property

        Public Event CheckedChanged As ItemClickEventHandler

        Friend Overrides Sub OnClick(link As BarItemLink)
            If Not Enabled Then Return
            Checked = Not Checked
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class BarStaticItem
        Inherits BarItem

        Public Property TextAlignment As StringAlignment
    End Class

    ''' <summary>A drop-down menu of bar items.</summary>
    Public Class BarSubItem
        Inherits BarItem

        Public Sub New()
            ItemLinks.Owner = Me
            LinksPersistInfo.Target = ItemLinks
        End Sub

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Public ReadOnly Property LinksPersistInfo As New LinksInfo()
        Public Property MenuDrawMode As MenuDrawMode

        Public Function AddItem(item As BarItem) As BarItemLink
            Return ItemLinks.Add(item)
        End Function

        Public Sub ClearLinks()
            ItemLinks.Clear()
        End Sub

        Public Event Popup As EventHandler

        Friend Sub RaisePopup()
            RaiseEvent Popup(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A bar item hosting an editor (its Edit settings); EditValue is the editor's value.</summary>
    Public Class BarEditItem
        Inherits BarItem

        Private _editValue As Object
        Private _edit As RepositoryItem

        Public Property Width As Integer = 100
        Public Property CaptionAlignment As HorzAlignment

        Public Property Edit As RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As RepositoryItem)
                _edit = value
                OnChanged()
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                If BaseEdit.SameValue(_editValue, value) Then Return
                _editValue = value
                For Each ed In Editors
                    ed.EditValue = value
                Next
                ' a value set while its ribbon is being initialised (the designer's) raises no event
                Dim rm = TryCast(Manager, Ribbon.RibbonBarManager)
                If rm IsNot Nothing AndAlso rm.Ribbon.IsLoading Then Return
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Event EditValueChanged As EventHandler
        Public Event HiddenEditor As ItemClickEventHandler

        Friend ReadOnly Editors As New List(Of BaseEdit)

        ''' <summary>A new editor for a link: shows EditValue and passes the user's changes back.</summary>
        Friend Function CreateLinkEditor() As BaseEdit
            Dim ed = If(_edit Is Nothing, New TextEdit(), _edit.CreateEditor())
            ed.Width = Width
            ed.EditValue = _editValue
            ed.Enabled = Enabled
            AddHandler ed.EditValueChanged, Sub(s, e)
                                                 If Not BaseEdit.SameValue(_editValue, ed.EditValue) Then
                                                     _editValue = ed.EditValue
                                                     RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                                                 End If
                                             End Sub
            ' Mono raises no Leave for an editor hosted in the ribbon's strip: its inner control's LostFocus does
            Dim te = TryCast(ed, TextEdit)
            Dim focused As Control = If(te IsNot Nothing, te.Inner, ed)
            ' Enter and Tab close it too (the strip keeps the focus in it); the focus leaving after that closes nothing more
            Dim closedByKey As Boolean
            AddHandler focused.LostFocus, Sub(s, e)
                                              If Not closedByKey Then RaiseEvent HiddenEditor(Me, New ItemClickEventArgs(Me, Nothing))
                                              closedByKey = False
                                          End Sub
            AddHandler focused.PreviewKeyDown, Sub(s, e)
                                                   Dim wasClosed = closedByKey
                                                   closedByKey = e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Tab
                                                   If closedByKey AndAlso Not wasClosed Then RaiseEvent HiddenEditor(Me, New ItemClickEventArgs(Me, Nothing))
                                               End Sub
            If _edit IsNot Nothing Then
                AddHandler ed.EditValueChanged, Sub(s, e) _edit.RaiseEditValueChanged(s, e)
                Dim be = TryCast(_edit, RepositoryItemButtonEdit)
                Dim bed = TryCast(ed, ButtonEdit)
                If be IsNot Nothing AndAlso bed IsNot Nothing Then AddHandler bed.ButtonClick, Sub(s, e) be.RaiseButtonClick(s, e)
            End If
            Editors.Add(ed)
            AddHandler ed.Disposed, Sub(s, e) Editors.Remove(ed)
            Return ed
        End Function
    End Class

    Public Class BarButtonGroup
        Inherits BarItem

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()

        Public Sub AddItem(item As BarItem)
            ItemLinks.Add(item)
        End Sub
    End Class

    ''' <summary>One appearance of a bar item in a bar, page group or menu.</summary>
    Public Class BarItemLink
        Friend Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property Visible As Boolean = True

        ''' <summary>The ribbon page group showing this link (its Enabled applies too).</summary>
        Friend Group As DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public ReadOnly Property Caption As String
            Get
                Return Item.Caption
            End Get
        End Property
    End Class

    Public Class BarItemLinkReadOnlyCollection
        Inherits DXCollection(Of BarItemLink)
    End Class

    Public Class BarItemLinkCollection
        Inherits BarItemLinkReadOnlyCollection

        Friend Owner As Object
        Friend Changed As Action

        Public Sub New()
            ItemAdded = Sub(l) Changed?.Invoke()
            ItemRemoved = Sub(l) Changed?.Invoke()
        End Sub

        Public Overloads Function Add(item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function

        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim l As New BarItemLink(item, beginGroup)
            MyBase.Add(l)
            Return l
        End Function

        Public Overloads Sub Remove(item As BarItem)
            Dim l = Me.FirstOrDefault(Function(x) x.Item Is item)
            If l IsNot Nothing Then MyBase.Remove(l)
        End Sub
    End Class

    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        Public Sub New(linkType As LinkPersistInfo, item As BarItem, beginGroup As Boolean)
            Me.New(item, beginGroup)
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
    End Class

    ''' <summary>The designer's persisted links: adding them adds the links.</summary>
    Public Class LinksInfo
        Inherits DXCollection(Of LinkPersistInfo)

        Friend Target As BarItemLinkCollection

        Public Sub New()
            ItemAdded = Sub(i) If Target IsNot Nothing Then Target.Add(i.Item, i.BeginGroup)
        End Sub
    End Class

    Public Class BarItems
        Inherits DXCollection(Of BarItem)

        Default Public Overloads ReadOnly Property Item(name As String) As BarItem
            Get
                Return Me.FirstOrDefault(Function(i) i.Name = name)
            End Get
        End Property
    End Class

    Public Class BarDockControl
        Inherits Control

        Public Property Manager As BarManager
    End Class

    ''' <summary>Holds the bar items of a form.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
            Items.ItemAdded = Sub(i) If i.Manager Is Nothing Then i.Manager = Me
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Items As New BarItems()
        Public ReadOnly Property DockControls As New DXCollection(Of BarDockControl)
        Public ReadOnly Property RepositoryItems As New DXCollection(Of RepositoryItem)
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Property Images As Object
        Public Property ToolTipController As ToolTipController

        Public Event ItemClick As ItemClickEventHandler

        Friend Sub RaiseItemClick(item As BarItem, e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        ''' <summary>
        ''' BeginUpdate and EndUpdate do nothing in this stub, so each item change reaches its
        ''' ToolStrip items at once, whereas DevExpress holds back the bars' updates until the
        ''' matching EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Turns bar item links into native ToolStrip items and keeps them in step with their items.</summary>
    Friend Class BarRenderer

        Friend Shared Sub Fill(target As ToolStripItemCollection, links As IEnumerable(Of BarItemLink), Optional large As Boolean = False)
            target.Clear()
            For Each l In links
                If l.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                target.Add(CreateItem(l, large))
            Next
        End Sub

        Friend Shared Function CreateItem(link As BarItemLink, large As Boolean) As ToolStripItem
            Dim item = link.Item
            Dim ti As ToolStripItem
            If TypeOf item Is BarSubItem Then
                Dim subItem = DirectCast(item, BarSubItem)
                Dim dd As New ToolStripDropDownButton()
                AddHandler dd.DropDownOpening, Sub(s, e)
                                                   subItem.RaisePopup()
                                                   Fill(dd.DropDownItems, subItem.ItemLinks)
                                               End Sub
                dd.DropDownItems.Add(New ToolStripMenuItem(""))
                ti = dd
            ElseIf TypeOf item Is BarEditItem Then
                Dim ed = DirectCast(item, BarEditItem).CreateLinkEditor()
                Dim pnl As New FlowLayoutPanel() With {.AutoSize = True, .WrapContents = False}
                If item.Caption <> "" Then pnl.Controls.Add(New Label() With {.Text = item.Caption, .AutoSize = True, .Anchor = AnchorStyles.Left, .Padding = New Padding(0, 4, 0, 0)})
                pnl.Controls.Add(ed)
                ' Mono sizes an AutoSize panel only through its parent: panel and editor grow here once they take the strip's font
                Dim te = TryCast(ed, TextEdit)
                AddHandler pnl.Layout, Sub(s, e)
                                           If te IsNot Nothing Then te.Height = Math.Max(te.Height, Math.Max(te.Inner.Height, te.Inner.PreferredSize.Height))
                                           pnl.Size = pnl.PreferredSize
                                       End Sub
                ti = New ToolStripControlHost(pnl) With {.ControlAlign = ContentAlignment.MiddleLeft}
            ElseIf TypeOf item Is BarStaticItem Then
                ti = New ToolStripLabel()
            Else
                ti = New ToolStripButton()
                AddHandler ti.Click, Sub(s, e) item.OnClick(link)
                AddHandler ti.DoubleClick, Sub(s, e) item.OnDoubleClick(link)
            End If
            ti.Tag = link
            Apply(ti, large)
            Dim weak As New WeakReference(ti)
            Dim handler As Action(Of BarItem) = Nothing
            handler = Sub(bItem)
                          Dim t = TryCast(weak.Target, ToolStripItem)
                          If t Is Nothing OrElse t.IsDisposed Then Return
                          ' A change made on a worker thread (a serial job's progress) is shown on the strip's thread:
                          ' under Mono a control first shown from another thread can no longer be used from its own.
                          If t.Owner IsNot Nothing AndAlso t.Owner.IsHandleCreated AndAlso t.Owner.InvokeRequired Then
                              t.Owner.BeginInvoke(New Action(Sub() If Not t.IsDisposed Then Apply(t, large)))
                              Return
                          End If
                          Apply(t, large)
                      End Sub
            item.Changed = DirectCast([Delegate].Combine(item.Changed, handler), Action(Of BarItem))
            AddHandler ti.Disposed, Sub(s, e) item.Changed = DirectCast([Delegate].Remove(item.Changed, handler), Action(Of BarItem))
            Return ti
        End Function

        ''' <summary>Shows the item's caption, image, enabled state, visibility and check state.</summary>
        Friend Shared Sub Apply(ti As ToolStripItem, large As Boolean)
            Dim link = DirectCast(ti.Tag, BarItemLink)
            Dim item = link.Item
            Dim shown = item.IsShown AndAlso link.Visible
            If ti.Available <> shown Then
                ti.Available = shown
                ' Mono leaves a hidden host's control on the strip, and sizes it only while shown.
                If TypeOf ti Is ToolStripControlHost Then
                    Dim c = DirectCast(ti, ToolStripControlHost).Control
                    c.Visible = shown
                    If shown Then c.Size = c.PreferredSize
                End If
                ' Mono neither lays the strip out again nor repaints it by itself.
                If ti.Owner IsNot Nothing Then
                    ti.Owner.PerformLayout()
                    ti.Owner.Invalidate()
                End If
            End If
            ti.Enabled = item.Enabled AndAlso (link.Group Is Nothing OrElse link.Group.Enabled)
            If TypeOf ti Is ToolStripControlHost Then Return
            ti.Text = item.Caption
            Dim img = If(large, If(item.LargeGlyph, item.Glyph), If(item.Glyph, item.LargeGlyph))
            ti.Image = img
            ti.ToolTipText = If(item.SuperTip IsNot Nothing, item.SuperTip.ToText(), item.Hint)
            If img IsNot Nothing Then
                ti.DisplayStyle = If(item.Caption = "", ToolStripItemDisplayStyle.Image, ToolStripItemDisplayStyle.ImageAndText)
                If large Then
                    ti.TextImageRelation = TextImageRelation.ImageAboveText
                    ti.ImageScaling = ToolStripItemImageScaling.None
                End If
            Else
                ti.DisplayStyle = ToolStripItemDisplayStyle.Text
            End If
            Dim btn = TryCast(ti, ToolStripButton)
            If btn IsNot Nothing Then
                If TypeOf item Is BarButtonItem Then btn.Checked = DirectCast(item, BarButtonItem).Down
                If TypeOf item Is BarCheckItem Then btn.Checked = DirectCast(item, BarCheckItem).Checked
            End If
        End Sub

        ''' <summary>Runs the ItemClick of the shown item whose shortcut is the key; True if one ran.</summary>
        Friend Shared Function ProcessShortcut(items As IEnumerable(Of BarItem), key As Keys) As Boolean
            If key = Keys.None Then Return False
            For Each i In items
                If i.ItemShortcut IsNot Nothing AndAlso i.ItemShortcut.Key = key AndAlso i.Enabled AndAlso i.IsShown Then
                    i.OnClick(Nothing)
                    Return True
                End If
            Next
            Return False
        End Function
    End Class

End Namespace

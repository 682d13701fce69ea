' Stand-in for the DevExpress suite (layout control, docking, alert popups, editor localizer, skins, menus, image streams, gallery).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel

Namespace DevExpress.XtraLayout

    ''' <summary>
    ''' BaseLayoutItem's BeginInit and EndInit do nothing in this stub.
    ''' </summary>
    Public Enum SizeConstraintsType
        [Default] = 0
        SupportHorzAlignment = 1
        Custom = 2
    End Enum

    Public MustInherit Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property CustomizationFormText As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property TextVisible As Boolean = True
        Public Property TextLocation As Locations
        Public Property TextSize As Size
        Public Property Visibility As Integer
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Public Property Control As Control
        Public Property MaxSize As Size
        Public Property MinSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property TextToControlDistance As Integer = 5
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public ReadOnly Property Items As New DXCollection(Of BaseLayoutItem)
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Nullable(Of Rectangle)
    End Class

    ''' <summary>Places each item's control where the designer put the item, its caption beside or above it.</summary>
    Public Class LayoutControl
        Inherits Control
        Implements ISupportInitialize

        Public Property Root As LayoutControlGroup
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm()
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()

        Private ReadOnly _labels As New List(Of Label)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If Root Is Nothing Then Return
            For Each l In _labels
                Controls.Remove(l)
                l.Dispose()
            Next
            _labels.Clear()
            ' PlaceGroup never reads MinSize, MaxSize or SizeConstraintsType. It puts each item at
            ' its stored Location and Size, scaled to the control's size only for the root group.
            ' DevExpress instead works out item bounds with its own layout engine, using the
            ' items' size constraints.
            PlaceGroup(Root, Point.Empty, Size)
        End Sub

        Private Sub PlaceGroup(g As LayoutControlGroup, origin As Point, area As Size)
            Dim maxRight = 0, maxBottom = 0
            For Each it In g.Items
                maxRight = Math.Max(maxRight, it.Location.X + it.Size.Width)
                maxBottom = Math.Max(maxBottom, it.Location.Y + it.Size.Height)
            Next
            Dim off As New Point(origin.X + Math.Max(0, (g.Size.Width - maxRight) \ 2), origin.Y + Math.Max(0, (g.Size.Height - maxBottom) \ 2))
            Dim sx = If(g.Size.Width > 0 AndAlso g Is Root, area.Width / CDbl(g.Size.Width), 1.0)
            Dim sy = If(g.Size.Height > 0 AndAlso g Is Root, area.Height / CDbl(g.Size.Height), 1.0)
            For Each it In g.Items
                Dim r As New Rectangle(off.X + CInt(it.Location.X * sx), off.Y + CInt(it.Location.Y * sy), CInt(it.Size.Width * sx), CInt(it.Size.Height * sy))
                Dim sg = TryCast(it, LayoutControlGroup)
                If sg IsNot Nothing Then
                    PlaceGroup(sg, r.Location, r.Size)
                    Continue For
                End If
                Dim li = TryCast(it, LayoutControlItem)
                If li Is Nothing OrElse li.Control Is Nothing Then Continue For
                If li.TextVisible AndAlso li.Text <> "" Then
                    Dim lbl As New Label() With {.Text = li.Text, .AutoSize = False, .Size = New Size(Math.Max(li.TextSize.Width, 1) + 2, Math.Max(li.TextSize.Height, 13) + 2)}
                    lbl.Location = r.Location
                    If li.TextLocation = Locations.Top Then
                        r = New Rectangle(r.X, r.Y + lbl.Height + 2, r.Width, Math.Max(0, r.Height - lbl.Height - 2))
                    Else
                        Dim w = lbl.Width + li.TextToControlDistance
                        r = New Rectangle(r.X + w, r.Y, Math.Max(0, r.Width - w), r.Height)
                    End If
                    _labels.Add(lbl)
                    Controls.Add(lbl)
                End If
                li.Control.Bounds = r
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking

    Public Enum DockVisibility
        Visible = 0
        Hidden = 1
        AutoHide = 2
    End Enum

    Public Enum DockingStyle
        Float = 0
        Top = 1
        Bottom = 2
        Left = 3
        Right = 4
        Fill = 5
    End Enum

    Public Class DockPanelOptions
        Public Property AllowDockBottom As Boolean = True
        Public Property AllowDockFill As Boolean = True
        Public Property AllowDockRight As Boolean = True
        Public Property AllowDockTop As Boolean = True
        Public Property ShowAutoHideButton As Boolean = True
        Public Property ShowMaximizeButton As Boolean = True
    End Class

    Public Class ControlContainer
        Inherits Panel
    End Class

    ''' <summary>The strip of auto-hide panels, one tab each: pointing at a tab slides its panel out until the mouse leaves both.</summary>
    Public Class AutoHideContainer
        Inherits Panel

        Private Const TabWidth As Integer = 160
        Private ReadOnly _panels As New List(Of DockPanel)
        Private WithEvents _closer As New Timer() With {.Interval = 300}

        Public Sub New()
            Width = 0
        End Sub

        Private ReadOnly Property Tabs As List(Of DockPanel)
            Get
                Return _panels.Where(Function(p) p.Visibility = DockVisibility.AutoHide).ToList()
            End Get
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim p = TryCast(e.Control, DockPanel)
            If p Is Nothing Then Return
            _panels.Add(p)
            p.ParentAutoHideContainer = Me
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim tabPanels = Tabs
            For i = 0 To tabPanels.Count - 1
                Dim r As New Rectangle(i * TabWidth, 0, TabWidth - 2, Height - 1)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
                TextRenderer.DrawText(e.Graphics, tabPanels(i).Text, Font, r, ForeColor)
            Next
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim i = e.X \ TabWidth
            Dim tabPanels = Tabs
            If i >= tabPanels.Count OrElse tabPanels(i).Visible Then Return
            _panels.FirstOrDefault(Function(p) p.Visible)?.SlideBack()
            tabPanels(i).SlideOut()
            _closer.Start()
        End Sub

        Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles _closer.Tick
            Dim shown = _panels.FirstOrDefault(Function(p) p.Visible)
            If shown IsNot Nothing AndAlso (ClientRectangle.Contains(PointToClient(Cursor.Position)) OrElse shown.ClientRectangle.Contains(shown.PointToClient(Cursor.Position))) Then Return
            _closer.Stop()
            shown?.SlideBack()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            _closer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A docked panel with a caption; Visibility Hidden hides it, AutoHide leaves a tab in its container's strip.</summary>
    Public Class DockPanel
        Inherits Panel

        Private _dock As DockingStyle = DockingStyle.Left
        Private _visibility As DockVisibility
        Private ReadOnly _caption As New Label() With {.Dock = System.Windows.Forms.DockStyle.Top, .Height = 20, .BackColor = SystemColors.ActiveCaption, .ForeColor = SystemColors.ActiveCaptionText, .TextAlign = ContentAlignment.MiddleLeft}

        Public Sub New()
            Controls.Add(_caption)
        End Sub

        Public ReadOnly Property Options As New DockPanelOptions()
        Public Property ID As Guid
        Public Property FloatLocation As Point
        Public Property FloatSize As Size
        Public Property FloatVertical As Boolean
        Public Property DockVertical As DefaultBoolean
        Public Property ImageIndex As Integer = -1
        Public Property OriginalSize As Size
        Public Property SavedDock As DockingStyle
        Public Property SavedIndex As Integer
        Public Property ParentAutoHideContainer As AutoHideContainer
        Friend Manager As DockManager

        Public ReadOnly Property ControlContainer As ControlContainer
            Get
                Return Controls.OfType(Of ControlContainer)().FirstOrDefault()
            End Get
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is ControlContainer Then
                e.Control.Dock = System.Windows.Forms.DockStyle.Fill
                e.Control.BringToFront()
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            _caption.Text = Text
        End Sub

        Public Shadows Property Dock As DockingStyle
            Get
                Return _dock
            End Get
            Set(value As DockingStyle)
                _dock = value
                Select Case value
                    Case DockingStyle.Top : MyBase.Dock = System.Windows.Forms.DockStyle.Top
                    Case DockingStyle.Bottom : MyBase.Dock = System.Windows.Forms.DockStyle.Bottom
                    Case DockingStyle.Right : MyBase.Dock = System.Windows.Forms.DockStyle.Right
                    Case DockingStyle.Fill : MyBase.Dock = System.Windows.Forms.DockStyle.Fill
                    Case DockingStyle.Float : MyBase.Dock = System.Windows.Forms.DockStyle.None
                    Case Else : MyBase.Dock = System.Windows.Forms.DockStyle.Left
                End Select
            End Set
        End Property

        Public Property Visibility As DockVisibility
            Get
                Return _visibility
            End Get
            Set(value As DockVisibility)
                _visibility = value
                ' A floating panel kept among the manager's hidden panels has no parent yet: it floats over the manager's form.
                If value <> DockVisibility.Hidden AndAlso _dock = DockingStyle.Float AndAlso Parent Is Nothing AndAlso Manager IsNot Nothing AndAlso Manager.Form IsNot Nothing Then
                    Bounds = New Rectangle(FloatLocation, FloatSize)
                    Manager.Form.Controls.Add(Me)
                    BringToFront()
                End If
                ' An auto-hide panel shows as a tab of its container until pointed at.
                Visible = value = DockVisibility.Visible OrElse (value = DockVisibility.AutoHide AndAlso ParentAutoHideContainer Is Nothing)
                ParentAutoHideContainer?.Invalidate()
            End Set
        End Property

        ''' <summary>Shows an auto-hide panel over its form above its container's strip; MouseEnter fires as it slides out, MouseLeave as it slides back.</summary>
        Friend Sub SlideOut()
            Dim strip = ParentAutoHideContainer
            MyBase.Dock = System.Windows.Forms.DockStyle.None
            Parent = strip.Parent
            Bounds = New Rectangle(strip.Left, strip.Top - Height, strip.Width, Height)
            Visible = True
            BringToFront()
            OnMouseEnter(EventArgs.Empty)
        End Sub

        Friend Sub SlideBack()
            Visible = False
            OnMouseLeave(EventArgs.Empty)
        End Sub

    End Class

    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Form As Control
        Public Property Images As Object
        Public ReadOnly Property TopZIndexControls As New List(Of String)
        Public ReadOnly Property HiddenPanels As New DXCollection(Of DockPanel)
        Public ReadOnly Property AutoHideContainers As New DXCollection(Of AutoHideContainer)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each p In HiddenPanels
                p.Manager = Me
                p.Visibility = DockVisibility.Hidden
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Alerter

    Public Class AlertInfo
        Public Sub New(caption As String, text As String)
            Me.Caption = caption
            Me.Text = text
        End Sub
        Public Sub New(caption As String, text As String, image As Image)
            Me.New(caption, text)
            Me.Image = image
        End Sub
        Public Property Caption As String
        Public Property Text As String
        Public Property Image As Image
        Public Property Tag As Object
    End Class

    Public Class AlertButton
        Public Sub New()
        End Sub
        Public Sub New(image As Image)
            Me.Image = image
        End Sub
        Public Property Image As Image
        Public Property Hint As String = ""
        Public Property Name As String = ""
    End Class

    ''' <summary>The small popup window an AlertControl shows at the bottom right of the screen.</summary>
    Public Class AlertForm
        Inherits Form

        Friend ReadOnly Info As AlertInfo
        Friend ReadOnly Owner2 As AlertControl

        Friend Sub New(owner As AlertControl, info As AlertInfo)
            Me.Info = info
            Owner2 = owner
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            ShowInTaskbar = False
            TopMost = True
            StartPosition = FormStartPosition.Manual
            Text = info.Caption
            Size = New Size(300, 110)
            Dim pic As New PictureBox() With {.Image = info.Image, .Dock = DockStyle.Left, .Width = If(info.Image Is Nothing, 0, info.Image.Width + 8), .SizeMode = PictureBoxSizeMode.CenterImage}
            Dim lbl As New Label() With {.Text = info.Text, .Dock = DockStyle.Fill, .Padding = New Padding(4)}
            Dim buttons As New FlowLayoutPanel() With {.Dock = DockStyle.Bottom, .Height = 30, .FlowDirection = FlowDirection.RightToLeft}
            For Each b In owner.Buttons
                Dim ab = b
                Dim btn As New Button() With {.Image = b.Image, .Size = New Size(28, 24), .Text = If(b.Image Is Nothing, b.Name, "")}
                Dim tt As New ToolTip()
                tt.SetToolTip(btn, b.Hint)
                AddHandler btn.Click, Sub(s, e) owner.RaiseButtonClick(Me, ab)
                buttons.Controls.Add(btn)
            Next
            Controls.Add(lbl)
            Controls.Add(pic)
            Controls.Add(buttons)
            AddHandler lbl.MouseMove, Sub(s, e) OnMouseMove(e)
        End Sub
    End Class

    Public Class AlertFormEventArgs
        Inherits EventArgs
        Public Sub New(form As AlertForm)
            AlertForm = form
        End Sub
        Public ReadOnly Property AlertForm As AlertForm
    End Class

    Public Delegate Sub AlertFormEventHandler(sender As Object, e As AlertFormEventArgs)

    Public Class AlertFormClosingEventArgs
        Inherits AlertFormEventArgs
        Public Sub New(form As AlertForm)
            MyBase.New(form)
        End Sub
        Public Property Cancel As Boolean
    End Class

    Public Delegate Sub AlertFormClosingEventHandler(sender As Object, e As AlertFormClosingEventArgs)

    Public Class AlertButtonClickEventArgs
        Inherits EventArgs
        Public Sub New(button As AlertButton, info As AlertInfo, form As AlertForm)
            Me.Button = button
            Me.Info = info
            AlertForm = form
        End Sub
        Public ReadOnly Property Button As AlertButton
        Public ReadOnly Property Info As AlertInfo
        Public ReadOnly Property AlertForm As AlertForm
        Public ReadOnly Property ButtonName As String
            Get
                Return Button.Name
            End Get
        End Property
    End Class

    Public Delegate Sub AlertButtonClickEventHandler(sender As Object, e As AlertButtonClickEventArgs)

    ''' <summary>Shows alerts as small popup windows that close by themselves after AutoFormDelay.</summary>
    Public Class AlertControl
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Buttons As New List(Of AlertButton)
        Public ReadOnly Property AlertFormList As New List(Of AlertForm)
        Public ReadOnly Property AppearanceCaption As New AppearanceObject()
        Public ReadOnly Property AppearanceText As New AppearanceObject()
        Public ReadOnly Property AppearanceHotTrackedText As New AppearanceObject()
        Public Property AutoFormDelay As Integer = 7000
        ''' <summary>
        ''' This stub never reads ShowPinButton or the three Appearance objects, so they do not
        ''' change the popup. In DevExpress they add a pin button and style the alert's caption and
        ''' text.
        ''' </summary>
        Public Property ShowPinButton As Boolean = True

        Public Event BeforeFormShow As AlertFormEventHandler
        Public Event FormClosing As AlertFormClosingEventHandler
        Public Event ButtonClick As AlertButtonClickEventHandler

        Friend Sub RaiseButtonClick(form As AlertForm, b As AlertButton)
            RaiseEvent ButtonClick(Me, New AlertButtonClickEventArgs(b, form.Info, form))
        End Sub

        Public Sub Show(owner As Form, caption As String, text As String)
            Show(owner, New AlertInfo(caption, text))
        End Sub

        Public Sub Show(owner As Form, caption As String, text As String, image As Image)
            Show(owner, New AlertInfo(caption, text, image))
        End Sub

        Public Sub Show(owner As Form, info As AlertInfo)
            Dim f As New AlertForm(Me, info)
            RaiseEvent BeforeFormShow(Me, New AlertFormEventArgs(f))
            Dim wa = Screen.PrimaryScreen.WorkingArea
            f.Location = New Point(wa.Right - f.Width - 8, wa.Bottom - f.Height - 8 - AlertFormList.Count * (f.Height + 4))
            AddHandler f.FormClosing, Sub(s, e)
                                          Dim ce As New AlertFormClosingEventArgs(f)
                                          RaiseEvent FormClosing(Me, ce)
                                          If ce.Cancel Then e.Cancel = True
                                      End Sub
            AddHandler f.FormClosed, Sub(s, e) AlertFormList.Remove(f)
            AlertFormList.Add(f)
            If AutoFormDelay > 0 Then
                Dim t As New Timer() With {.Interval = AutoFormDelay}
                AddHandler t.Tick, Sub(s, e)
                                       t.Dispose()
                                       If Not f.IsDisposed Then f.Close()
                                   End Sub
                t.Start()
            End If
            f.Show(owner)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum StringId
        TextEditMenuUndo = 0
        TextEditMenuCut = 1
        TextEditMenuCopy = 2
        TextEditMenuPaste = 3
        TextEditMenuDelete = 4
        TextEditMenuSelectAll = 5
        PictureEditMenuCut = 6
        PictureEditMenuCopy = 7
        PictureEditMenuPaste = 8
        PictureEditMenuDelete = 9
        PictureEditMenuLoad = 10
        PictureEditMenuSave = 11
    End Enum

    ''' <summary>The editors' localizer; a subclass may replace the texts.</summary>
    Public Class Localizer
        Inherits DevExpress.Utils.Localization.XtraLocalizer(Of StringId)
    End Class

End Namespace

Namespace DevExpress.Skins

    Public Class SkinContainer
        Public Sub New(name As String)
            SkinName = name
        End Sub
        Public ReadOnly Property SkinName As String
    End Class

    ''' <summary>The registered skins: names only; skins have no look of their own here.</summary>
    Public Class SkinManager
        Public Shared ReadOnly Property [Default] As New SkinManager()
        Public ReadOnly Property Skins As New List(Of SkinContainer) From {New SkinContainer("DevExpress Style")}

        Friend Sub Register(ParamArray names As String())
            For Each n In names
                If Not Skins.Any(Function(s) s.SkinName = n) Then Skins.Add(New SkinContainer(n))
            Next
        End Sub
    End Class

    Public Class SkinColor
        Public Function GetBackColor() As Color
            Return SystemColors.Control
        End Function
    End Class

    Public Class SkinElement
        Public ReadOnly Property Color As New SkinColor()
    End Class

    Public Class Skin
        Default Public ReadOnly Property Item(name As String) As SkinElement
            Get
                Return New SkinElement()
            End Get
        End Property
    End Class

    Public Class CommonSkins
        Public Const SkinForm As String = "Form"

        ''' <summary>
        ''' In this stub GetSkin ignores its argument, the indexer ignores the element name, and
        ''' every back color is SystemColors.Control. DevExpress returns the elements and colors of
        ''' the skin in use.
        ''' </summary>
        Public Shared Function GetSkin(lookAndFeel As UserLookAndFeel) As Skin
            Return New Skin()
        End Function
    End Class

End Namespace

Namespace DevExpress.UserSkins

    Public Class BonusSkins
        ''' <summary>
        ''' In this stub, Register only adds skin names to SkinManager.Default.Skins, and none of
        ''' them changes how anything is painted. In DevExpress, registering makes these skins
        ''' available to paint controls.
        ''' </summary>
        Public Shared Sub Register()
            DevExpress.Skins.SkinManager.Default.Register("Caramel", "Money Twins", "Lilian", "iMaginary", "Black", "Blue", "Coffee", "Liquid Sky", "London Liquid Sky", "Glass Oceans", "Stardust")
        End Sub
    End Class

    Public Class OfficeSkins
        Public Shared Sub Register()
            DevExpress.Skins.SkinManager.Default.Register("Office 2007 Blue", "Office 2007 Black", "Office 2007 Silver", "Office 2007 Green", "Office 2007 Pink")
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils.Menu

    Public Class DXMenuItem
        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub
        Public Sub New(caption As String, click As EventHandler)
            Me.Caption = caption
            If click IsNot Nothing Then AddHandler Me.Click, click
        End Sub
        Public Sub New(caption As String, click As EventHandler, image As Image)
            Me.New(caption, click)
            Me.Image = image
        End Sub
        Public Property Caption As String = ""
        Public Property Image As Image
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property BeginGroup As Boolean
        Public Property Tag As Object
        Public Event Click As EventHandler

        Public Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class DXMenuItemCollection
        Inherits DXCollection(Of DXMenuItem)
    End Class

    Public Class DXSubMenuItem
        Inherits DXMenuItem
        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            MyBase.New(caption)
        End Sub
        Public ReadOnly Property Items As New DXMenuItemCollection()

        ''' <summary>The items as a native context menu.</summary>
        Friend Function ToContextMenu() As ContextMenuStrip
            Dim m As New ContextMenuStrip()
            For Each it In Items
                If Not it.Visible Then Continue For
                If it.BeginGroup AndAlso m.Items.Count > 0 Then m.Items.Add(New ToolStripSeparator())
                Dim i = it
                Dim mi As New ToolStripMenuItem(it.Caption, it.Image) With {.Enabled = it.Enabled}
                AddHandler mi.Click, Sub(s, e) i.PerformClick()
                m.Items.Add(mi)
            Next
            Return m
        End Function
    End Class

End Namespace

Namespace DevExpress.Utils

    ''' <summary>An image list's stream as stored in resources.</summary>
    <Serializable>
    Public Class ImageCollectionStreamer
        Public Property Images As New List(Of Image)
    End Class

End Namespace

Namespace DevExpress.XtraBars

    ''' <summary>
    ''' This stub never reads AllowHoverImages, HoverImageSize, ImageSize or ColumnCount.
    ''' </summary>
    Public Class Gallery
        Public ReadOnly Property Groups As New DXCollection(Of DevExpress.XtraBars.Ribbon.GalleryItemGroup)
        Public Property AllowHoverImages As Boolean
        Public Property HoverImageSize As Size
        Public Property ImageSize As Size
        Public Property ColumnCount As Integer
    End Class

    Public Delegate Sub GalleryItemClickEventHandler(sender As Object, e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs)

    ''' <summary>A gallery in the ribbon: its items drop down as a menu; a pick raises GalleryItemClick.</summary>
    Public Class RibbonGalleryBarItem
        Inherits BarSubItem

        Public ReadOnly Property Gallery As New Gallery()

        Public Event GalleryItemClick As GalleryItemClickEventHandler

        Public Sub New()
            AddHandler Popup, AddressOf FillLinks
        End Sub

        ''' <summary>
        ''' Here the gallery appears as a drop-down list of bar buttons, rebuilt on every Popup.
        ''' DevExpress draws the items as an image gallery inside the ribbon.
        ''' </summary>
        Private Sub FillLinks(sender As Object, e As EventArgs)
            ItemLinks.Clear()
            For Each g In Gallery.Groups
                Dim first = True
                For Each gi In g.Items
                    Dim item = gi
                    Dim b As New BarButtonItem() With {.Caption = gi.Caption, .Glyph = gi.Image}
                    AddHandler b.ItemClick, Sub(s, a) RaiseEvent GalleryItemClick(Me, New DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs(item))
                    ItemLinks.Add(b, first AndAlso ItemLinks.Count > 0)
                    first = False
                Next
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Commands.Ribbon

    Public Enum ShowCaptionButtonMode
        [Default] = 0
        Always = 1
        Never = 2
    End Enum

End Namespace

' Stand-in for the DevExpress suite (tab control, wizard control, tabbed MDI).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraTab

    Public Enum TabHeaderLocation
        Top = 0
        Bottom = 1
        Left = 2
        Right = 3
    End Enum

    Public Enum TabOrientation
        [Default] = 0
        Horizontal = 1
        Vertical = 2
    End Enum

    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject()
        Public ReadOnly Property PageClient As New AppearanceObject()
    End Class

    ''' <summary>A tab page; PageVisible hides its tab.</summary>
    Public Class XtraTabPage
        Inherits TabPage

        Private _pageVisible As Boolean = True
        Friend Owner As XtraTabControl

        Public Sub New()
            UseVisualStyleBackColor = True
        End Sub

        Public Shadows ReadOnly Property Appearance As New PageAppearance()
        ''' <summary>
        ''' In this stub the image is only stored and is never drawn on the tab. A DevExpress tab
        ''' page shows its image in its header.
        ''' </summary>
        Public Property Image As Image

        Public Property PageVisible As Boolean
            Get
                Return _pageVisible
            End Get
            Set(value As Boolean)
                If _pageVisible = value Then Return
                _pageVisible = value
                If Owner IsNot Nothing Then Owner.SyncPages()
            End Set
        End Property

    End Class

    Public Class XtraTabPageCollection
        Inherits DXCollection(Of XtraTabPage)

        Default Public Overloads ReadOnly Property Item(name As String) As XtraTabPage
            Get
                Return Me.FirstOrDefault(Function(p) p.Name = name)
            End Get
        End Property
    End Class

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            Me.PrevPage = prevPage
            Me.Page = page
        End Sub
        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
    End Class

    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)

    Public Class TabPageChangingEventArgs
        Inherits TabPageChangedEventArgs
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            MyBase.New(prevPage, page)
        End Sub
        Public Property Cancel As Boolean
    End Class

    Public Delegate Sub TabPageChangingEventHandler(sender As Object, e As TabPageChangingEventArgs)

    ''' <summary>Tabs over a native TabControl; pages with PageVisible False are left out.</summary>
    Public Class XtraTabControl
        Inherits BaseControl

        Private ReadOnly _tabs As New TabControl() With {.Dock = DockStyle.Fill}
        Private _syncing As Boolean
        Private _selected As XtraTabPage

        Public Sub New()
            Controls.Add(_tabs)
            TabPages.ItemAdded = Sub(p)
                                     p.Owner = Me
                                     SyncPages()
                                 End Sub
            TabPages.ItemRemoved = Sub(p)
                                       p.Owner = Nothing
                                       SyncPages()
                                   End Sub
            AddHandler _tabs.Selecting, AddressOf Tabs_Selecting
            AddHandler _tabs.SelectedIndexChanged, AddressOf Tabs_SelectedIndexChanged
            Size = New Size(300, 300)
        End Sub

        Public ReadOnly Property TabPages As New XtraTabPageCollection()
        ''' <summary>
        ''' Appearance, AppearancePage, the two border styles, PaintStyleName and ShowHeaderFocus
        ''' are only stored in this stub and change nothing on screen. DevExpress uses them to paint
        ''' the tab control and its headers.
        ''' </summary>
        Public Shadows ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property AppearancePage As New PageAppearance()
        Public Property BorderStyle As BorderStyles
        Public Property BorderStylePage As BorderStyles
        Public Property PaintStyleName As String = ""
        Public Property ShowHeaderFocus As DefaultBoolean

        Private _headerLocation As TabHeaderLocation

        Public Property HeaderLocation As TabHeaderLocation
            Get
                Return _headerLocation
            End Get
            Set(value As TabHeaderLocation)
                _headerLocation = value
                Select Case value
                    Case TabHeaderLocation.Bottom : _tabs.Alignment = TabAlignment.Bottom
                    Case TabHeaderLocation.Left : _tabs.Alignment = TabAlignment.Left
                    Case TabHeaderLocation.Right : _tabs.Alignment = TabAlignment.Right
                    Case Else : _tabs.Alignment = TabAlignment.Top
                End Select
            End Set
        End Property

        ''' <summary>
        ''' In this stub HeaderOrientation is stored but never passed to the native tabs, so the
        ''' headers always keep the native layout. In DevExpress a vertical orientation turns the
        ''' header text on its side.
        ''' </summary>
        Public Property HeaderOrientation As TabOrientation

        Public Event SelectedPageChanged As TabPageChangedEventHandler
        Public Event SelectedPageChanging As TabPageChangingEventHandler

        ''' <summary>Shows the visible pages as the native control's tabs, in order.</summary>
        Friend Sub SyncPages()
            _syncing = True
            Try
                Dim wanted As List(Of TabPage) = TabPages.Where(Function(p) p IsNot Nothing AndAlso p.PageVisible).Cast(Of TabPage)().ToList()
                Dim current As List(Of TabPage) = _tabs.TabPages.Cast(Of TabPage)().ToList()
                If Not wanted.SequenceEqual(current) Then
                    _tabs.SuspendLayout()
                    For Each p In current
                        If Not wanted.Contains(p) Then _tabs.TabPages.Remove(p)
                    Next
                    For i = 0 To wanted.Count - 1
                        Dim p = wanted(i)
                        Dim idx = _tabs.TabPages.IndexOf(p)
                        If idx <> i Then
                            If idx >= 0 Then _tabs.TabPages.Remove(p)
                            _tabs.TabPages.Insert(i, p)
                        End If
                    Next
                    _tabs.ResumeLayout()
                End If
                If _selected IsNot Nothing AndAlso _selected.PageVisible AndAlso _tabs.SelectedTab IsNot _selected Then _tabs.SelectedTab = _selected
            Finally
                _syncing = False
            End Try
            CheckSelectionChanged()
        End Sub

        Private Sub CheckSelectionChanged()
            Dim now = TryCast(_tabs.SelectedTab, XtraTabPage)
            If now Is _selected Then Return
            Dim prev = _selected
            _selected = now
            If Not Initializing Then RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(prev, now))
        End Sub

        Private Sub Tabs_Selecting(sender As Object, e As TabControlCancelEventArgs)
            If _syncing OrElse Initializing Then Return
            Dim args As New TabPageChangingEventArgs(_selected, TryCast(e.TabPage, XtraTabPage))
            RaiseEvent SelectedPageChanging(Me, args)
            If args.Cancel Then e.Cancel = True
        End Sub

        Private Sub Tabs_SelectedIndexChanged(sender As Object, e As EventArgs)
            If _syncing Then Return
            CheckSelectionChanged()
        End Sub

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return _selected
            End Get
            Set(value As XtraTabPage)
                If value Is Nothing OrElse value Is _selected Then Return
                If value.PageVisible AndAlso _tabs.TabPages.Contains(value) Then
                    _tabs.SelectedTab = value
                    CheckSelectionChanged()
                End If
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return TabPages.IndexOf(_selected)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = TabPages(value)
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraWizard

    Public Enum Direction
        Forward = 0
        Backward = 1
    End Enum

    ''' <summary>A page of a wizard.</summary>
    Public Class BaseWizardPage
        Inherits Panel

        Friend Changed As Action
        Private _allowNext As Boolean = True
        Private _allowBack As Boolean = True

        Public Property AllowNext As Boolean
            Get
                Return _allowNext
            End Get
            Set(value As Boolean)
                _allowNext = value
                Changed?.Invoke()
            End Set
        End Property

        Public Property AllowBack As Boolean
            Get
                Return _allowBack
            End Get
            Set(value As Boolean)
                _allowBack = value
                Changed?.Invoke()
            End Set
        End Property

        ''' <summary>
        ''' Unlike AllowNext and AllowBack, these two do not call Changed. In this stub a new value
        ''' reaches the Cancel and Finish buttons only at the next page change or text change, while
        ''' DevExpress updates the buttons at once.
        ''' </summary>
        Public Property AllowCancel As Boolean = True
        Public Property AllowFinish As Boolean = True

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Changed?.Invoke()
        End Sub

        ''' <summary>The text under the page title in the header.</summary>
        Friend Overridable ReadOnly Property HeaderText As String
            Get
                Return ""
            End Get
        End Property
    End Class

    Public Class WizardPage
        Inherits BaseWizardPage

        Private _description As String = ""

        Public Property DescriptionText As String
            Get
                Return _description
            End Get
            Set(value As String)
                _description = If(value, "")
                Changed?.Invoke()
            End Set
        End Property

        Friend Overrides ReadOnly Property HeaderText As String
            Get
                Return _description
            End Get
        End Property
    End Class

    Public Class WelcomeWizardPage
        Inherits BaseWizardPage

        Public Property IntroductionText As String = ""
        Public Property ProceedText As String = ""

        Friend Overrides ReadOnly Property HeaderText As String
            Get
                Return IntroductionText & If(ProceedText <> "", Environment.NewLine & ProceedText, "")
            End Get
        End Property
    End Class

    Public Class CompletionWizardPage
        Inherits BaseWizardPage

        Public Property FinishText As String = ""
        Public Property ProceedText As String = ""

        Friend Overrides ReadOnly Property HeaderText As String
            Get
                Return FinishText & If(ProceedText <> "", Environment.NewLine & ProceedText, "")
            End Get
        End Property
    End Class

    Public Class WizardPageCollection
        Inherits DXCollection(Of BaseWizardPage)
    End Class

    Public Class WizardPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As BaseWizardPage, page As BaseWizardPage, direction As Direction)
            Me.PrevPage = prevPage
            _page = page
            Me.Direction = direction
        End Sub
        Protected _page As BaseWizardPage
        Public ReadOnly Property PrevPage As BaseWizardPage
        Public ReadOnly Property Direction As Direction
        Public ReadOnly Property Page As BaseWizardPage
            Get
                Return _page
            End Get
        End Property
    End Class

    Public Delegate Sub WizardPageChangedEventHandler(sender As Object, e As WizardPageChangedEventArgs)

    Public Class WizardPageChangingEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As BaseWizardPage, page As BaseWizardPage, direction As Direction)
            Me.PrevPage = prevPage
            Me.Page = page
            Me.Direction = direction
        End Sub
        Public ReadOnly Property PrevPage As BaseWizardPage
        Public Property Page As BaseWizardPage
        Public ReadOnly Property Direction As Direction
        Public Property Cancel As Boolean
    End Class

    Public Delegate Sub WizardPageChangingEventHandler(sender As Object, e As WizardPageChangingEventArgs)

    Public Class WizardCommandButtonClickEventArgs
        Inherits EventArgs
        Public Sub New(page As BaseWizardPage)
            Me.Page = page
        End Sub
        Public ReadOnly Property Page As BaseWizardPage
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub WizardCommandButtonClickEventHandler(sender As Object, e As WizardCommandButtonClickEventArgs)

    ''' <summary>A wizard: header with the page's title and text, the page, and Back / Next (Finish) / Cancel buttons.
    ''' Finish and Cancel close the form (OK / Cancel) unless a handler cancels.</summary>
    Public Class WizardControl
        Inherits BaseControl

        Private ReadOnly _header As New Panel() With {.Dock = DockStyle.Top, .Height = 64, .BackColor = SystemColors.Window}
        Private ReadOnly _title As New Label() With {.Dock = DockStyle.Top, .Height = 24, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold), .Padding = New Padding(8, 6, 0, 0)}
        Private ReadOnly _desc As New Label() With {.Dock = DockStyle.Fill, .Padding = New Padding(16, 2, 8, 0)}
        Private ReadOnly _footer As New FlowLayoutPanel() With {.Dock = DockStyle.Bottom, .Height = 40, .FlowDirection = FlowDirection.RightToLeft, .Padding = New Padding(6)}
        Private ReadOnly _cancel As New Button() With {.Width = 85}
        Private ReadOnly _next As New Button() With {.Width = 85}
        Private ReadOnly _back As New Button() With {.Width = 85}
        Private _selected As BaseWizardPage

        Public Sub New()
            _header.Controls.Add(_desc)
            _header.Controls.Add(_title)
            _footer.Controls.AddRange(New Control() {_cancel, _next, _back})
            Controls.Add(_header)
            Controls.Add(_footer)
            AddHandler _next.Click, Sub(s, e) NextOrFinish()
            AddHandler _back.Click, Sub(s, e) GoBack()
            AddHandler _cancel.Click, Sub(s, e) DoCancel()
            Pages.ItemAdded = Sub(p)
                                  p.Changed = AddressOf UpdateChrome
                                  If Not Controls.Contains(p) Then Controls.Add(p)
                                  If _selected Is Nothing Then ShowPage(p) Else p.Visible = False
                                  UpdateChrome()
                              End Sub
            Dock = DockStyle.Fill
        End Sub

        Public ReadOnly Property Pages As New WizardPageCollection()
        Public Property NextText As String = "&Next >"
        Public Property PreviousText As String = "< &Back"
        Public Property FinishText As String = "&Finish"
        Public Property CancelText As String = "Cancel"
        ''' <summary>
        ''' In this stub HelpText, HeaderImage, Image, ImageLayout, ImageWidth and AllowPagePadding
        ''' are only stored: it builds no Help button and draws no images. The DevExpress wizard
        ''' shows the header image, and it shows the side image on welcome and completion pages.
        ''' </summary>
        Public Property HelpText As String = "&Help"
        Public Property HeaderImage As Image
        Public Property Image As Image
        Public Property ImageLayout As ImageLayout
        Public Property ImageWidth As Integer
        Public Property AllowPagePadding As Boolean = True

        Public Event SelectedPageChanging As WizardPageChangingEventHandler
        Public Event SelectedPageChanged As WizardPageChangedEventHandler
        Public Event NextClick As WizardCommandButtonClickEventHandler
        Public Event FinishClick As CancelEventHandler
        Public Event CancelClick As CancelEventHandler

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim p = TryCast(e.Control, BaseWizardPage)
            If p Is Nothing Then Return
            p.Dock = DockStyle.Fill
            p.BringToFront()
            p.Visible = p Is _selected
        End Sub

        Public Property SelectedPage As BaseWizardPage
            Get
                Return _selected
            End Get
            Set(value As BaseWizardPage)
                If value Is Nothing OrElse value Is _selected Then Return
                Dim prev = _selected
                Dim dir = If(prev Is Nothing OrElse Pages.IndexOf(value) >= Pages.IndexOf(prev), Direction.Forward, Direction.Backward)
                ShowPage(value)
                RaiseEvent SelectedPageChanged(Me, New WizardPageChangedEventArgs(prev, value, dir))
            End Set
        End Property

        Private Sub ShowPage(page As BaseWizardPage)
            _selected = page
            For Each p In Pages
                p.Visible = p Is page
            Next
            UpdateChrome()
        End Sub

        Private Sub UpdateChrome()
            Dim p = _selected
            _title.Text = If(p Is Nothing, "", p.Text)
            _desc.Text = If(p Is Nothing, "", p.HeaderText)
            Dim idx = Pages.IndexOf(p)
            Dim isLast = TypeOf p Is CompletionWizardPage OrElse idx = Pages.Count - 1
            _back.Text = PreviousText
            _cancel.Text = CancelText
            _next.Text = If(isLast, FinishText, NextText)
            _back.Enabled = idx > 0 AndAlso (p Is Nothing OrElse p.AllowBack)
            _next.Enabled = p Is Nothing OrElse (If(isLast, p.AllowFinish, p.AllowNext))
            _cancel.Enabled = p Is Nothing OrElse p.AllowCancel
        End Sub

        ''' <summary>Moves to another page, raising SelectedPageChanging (whose handler may redirect or cancel) and SelectedPageChanged.</summary>
        Private Sub MoveTo(target As BaseWizardPage, dir As Direction)
            If target Is Nothing Then Return
            Dim prev = _selected
            Dim args As New WizardPageChangingEventArgs(prev, target, dir)
            RaiseEvent SelectedPageChanging(Me, args)
            If args.Cancel OrElse args.Page Is Nothing Then Return
            ShowPage(args.Page)
            RaiseEvent SelectedPageChanged(Me, New WizardPageChangedEventArgs(prev, args.Page, dir))
        End Sub

        Private Sub NextOrFinish()
            Dim idx = Pages.IndexOf(_selected)
            If TypeOf _selected Is CompletionWizardPage OrElse idx = Pages.Count - 1 Then
                Dim ce As New CancelEventArgs()
                RaiseEvent FinishClick(Me, ce)
                If ce.Cancel Then Return
                CloseForm(DialogResult.OK)
                Return
            End If
            Dim ne As New WizardCommandButtonClickEventArgs(_selected)
            RaiseEvent NextClick(Me, ne)
            If ne.Handled Then Return
            If idx + 1 < Pages.Count Then MoveTo(Pages(idx + 1), Direction.Forward)
        End Sub

        Private Sub GoBack()
            Dim idx = Pages.IndexOf(_selected)
            If idx > 0 Then MoveTo(Pages(idx - 1), Direction.Backward)
        End Sub

        Private Sub DoCancel()
            Dim ce As New CancelEventArgs()
            RaiseEvent CancelClick(Me, ce)
            If ce.Cancel Then Return
            CloseForm(DialogResult.Cancel)
        End Sub

        Private Sub CloseForm(result As DialogResult)
            Dim f = FindForm()
            If f Is Nothing Then Return
            If f.Modal Then
                f.DialogResult = result
            Else
                f.Close()
            End If
        End Sub

        Public Overrides Sub EndInit()
            MyBase.EndInit()
            If _selected Is Nothing AndAlso Pages.Count > 0 Then ShowPage(Pages(0))
            UpdateChrome()
        End Sub

        ''' <summary>A designer that resumes its layout without performing it leaves the pages unplaced until now.</summary>
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            PerformLayout()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTabbedMdi

    Public Enum SetNextMdiChildMode
        [Default] = 0
        TabControl = 1
        Windows = 2
    End Enum

    ''' <summary>Shows the MDI children of its parent maximised, with a tab strip to switch between them.</summary>
    Public Class XtraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize

        Private _mdiParent As Form
        Private ReadOnly _strip As New ToolStrip() With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' In this stub SetNextMdiChildMode, LookAndFeel and Appearance are only stored, and the
        ''' strip is a plain ToolStrip drawn by WinForms. DevExpress draws skinned tab headers.
        ''' </summary>
        Public Property SetNextMdiChildMode As SetNextMdiChildMode
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()
        Public ReadOnly Property Appearance As New AppearanceObject()

        Public Property MdiParent As Form
            Get
                Return _mdiParent
            End Get
            Set(value As Form)
                If _mdiParent IsNot Nothing Then
                    RemoveHandler _mdiParent.MdiChildActivate, AddressOf Parent_MdiChildActivate
                    _mdiParent.Controls.Remove(_strip)
                End If
                _mdiParent = value
                If _mdiParent IsNot Nothing Then
                    AddHandler _mdiParent.MdiChildActivate, AddressOf Parent_MdiChildActivate
                End If
            End Set
        End Property

        Private Sub Parent_MdiChildActivate(sender As Object, e As EventArgs)
            If _mdiParent Is Nothing Then Return
            Dim active = _mdiParent.ActiveMdiChild
            If active IsNot Nothing AndAlso active.WindowState <> FormWindowState.Maximized Then active.WindowState = FormWindowState.Maximized
            If Not _mdiParent.Controls.Contains(_strip) Then
                ' Docked below the ribbon: just in front of it in z-order.
                _mdiParent.Controls.Add(_strip)
                Dim ribbon = _mdiParent.Controls.OfType(Of DevExpress.XtraBars.Ribbon.RibbonControl)().FirstOrDefault()
                If ribbon IsNot Nothing Then _mdiParent.Controls.SetChildIndex(_strip, _mdiParent.Controls.GetChildIndex(ribbon))
            End If
            _strip.Items.Clear()
            For Each child In _mdiParent.MdiChildren
                ' a child's page goes when it closes (Mono raises no activation for the last one)
                RemoveHandler child.FormClosed, AddressOf Child_FormClosed
                AddHandler child.FormClosed, AddressOf Child_FormClosed
                If child.IsDisposed OrElse child.Disposing OrElse child Is _closing Then Continue For
                Dim f = child
                ' Each button takes the child's Text when the children are walked on activation or
                ' close, and it does not follow a later caption change. In DevExpress tabbed MDI a
                ' page header follows its form's text.
                Dim b As New ToolStripButton(f.Text) With {.Checked = f Is active}
                AddHandler b.Click, Sub(s, a) f.Activate()
                _strip.Items.Add(b)
            Next
            _strip.Visible = _strip.Items.Count > 0
        End Sub

        Private _closing As Form

        Private Sub Child_FormClosed(sender As Object, e As FormClosedEventArgs)
            _closing = DirectCast(sender, Form)
            Parent_MdiChildActivate(sender, e)
            _closing = Nothing
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

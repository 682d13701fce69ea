' Stand-in for the DevExpress suite (plain controls: labels, buttons, panels, group boxes, split containers, scrollable panels).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' Imitates the suite's plain controls by wrapping native Windows Forms controls. Labels
    ''' measure and paint their own text. Buttons host a native button and forward its mouse, key
    ''' and focus events. The split container drives an inner SplitContainer, and reapplies its
    ''' layout on resize, at the end of initialisation and when its handle is created.
    ''' </summary>
    Public Enum LabelAutoSizeMode
        [Default] = 0
        None = 1
        Horizontal = 2
        Vertical = 3
    End Enum

    Public Enum ImageAlignToText
        None = 0
        LeftTop = 1
        LeftCenter = 2
        LeftBottom = 3
        RightTop = 4
        RightCenter = 5
        RightBottom = 6
        TopLeft = 7
        TopCenter = 8
        TopRight = 9
        BottomLeft = 10
        BottomCenter = 11
        BottomRight = 12
    End Enum

    ''' <summary>A label drawing its text with its Appearance (font, colours, alignment).</summary>
    Public Class LabelControl
        Inherits BaseStyleControl

        Private _autoSizeMode As LabelAutoSizeMode = LabelAutoSizeMode.Default

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            SetStyle(ControlStyles.Selectable, False)
            BackColor = Color.Transparent
            TabStop = False
            Appearance.Changed = Sub()
                                     AdjustSize()
                                     Invalidate()
                                 End Sub
            MyBase.AutoSize = True
        End Sub

        ''' <summary>
        ''' ImageAlignToText and ImageAlign are only stored here: OnPaint always draws the image at
        ''' the left with the text after it, whereas the suite's label places the image by these
        ''' settings.
        ''' </summary>
        Public Property ImageAlignToText As ImageAlignToText
        Public Property ImageAlign As ContentAlignment = ContentAlignment.MiddleLeft
        Public Property UseMnemonic As Boolean = True
        ''' <summary>
        ''' LineVisible is only stored; this stub never draws the line that the suite's LabelControl
        ''' draws beside its text when the property is true.
        ''' </summary>
        Public Property LineVisible As Boolean

        Public Property Image As Image
            Get
                Return Appearance.Image
            End Get
            Set(value As Image)
                Appearance.Image = value
                Invalidate()
            End Set
        End Property

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Overrides Property AutoSize As Boolean
            Get
                Return MyBase.AutoSize
            End Get
            Set(value As Boolean)
                MyBase.AutoSize = value
                AdjustSize()
            End Set
        End Property

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _autoSizeMode = value
                AdjustSize()
            End Set
        End Property

        Private ReadOnly Property TextFont As Font
            Get
                Return If(Appearance.HasFont, Appearance.Font, Font)
            End Get
        End Property

        Private Function Flags() As TextFormatFlags
            Dim f = TextFormatFlags.Default
            If Not UseMnemonic Then f = f Or TextFormatFlags.NoPrefix
            Select Case Appearance.TextOptions.HAlignment
                Case HorzAlignment.Center : f = f Or TextFormatFlags.HorizontalCenter
                Case HorzAlignment.Far : f = f Or TextFormatFlags.Right
            End Select
            If _autoSizeMode = LabelAutoSizeMode.Vertical OrElse _autoSizeMode = LabelAutoSizeMode.None OrElse Appearance.TextOptions.WordWrap = WordWrap.Wrap Then f = f Or TextFormatFlags.WordBreak
            Return f
        End Function

        Private Sub AdjustSize()
            If Not AutoSize OrElse _autoSizeMode = LabelAutoSizeMode.None Then Return
            If _autoSizeMode = LabelAutoSizeMode.Vertical Then
                Dim s = TextRenderer.MeasureText(If(Text = "", " ", Text), TextFont, New Size(Math.Max(Width, 1), Integer.MaxValue), Flags())
                Height = s.Height + Padding.Vertical
            Else
                Dim s = TextRenderer.MeasureText(If(Text = "", " ", Text), TextFont, Size.Empty, Flags())
                Size = New Size(s.Width + Padding.Horizontal + If(Image Is Nothing, 0, Image.Width + 4), Math.Max(s.Height, If(Image Is Nothing, 0, Image.Height)) + Padding.Vertical)
            End If
        End Sub

        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            If _autoSizeMode = LabelAutoSizeMode.None OrElse _autoSizeMode = LabelAutoSizeMode.Vertical Then Return Size
            Dim s = TextRenderer.MeasureText(If(Text = "", " ", Text), TextFont, Size.Empty, Flags())
            Return New Size(s.Width + Padding.Horizontal, s.Height + Padding.Vertical)
        End Function

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            AdjustSize()
            Invalidate()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            AdjustSize()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim back = Appearance.BackColor
            If Not back.IsEmpty AndAlso back <> Color.Transparent Then
                Using b As New SolidBrush(back)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            End If
            Dim r = New Rectangle(Padding.Left, Padding.Top, Width - Padding.Horizontal, Height - Padding.Vertical)
            If Image IsNot Nothing Then
                e.Graphics.DrawImage(Image, r.Left, r.Top + (r.Height - Image.Height) \ 2, Image.Width, Image.Height)
                r = New Rectangle(r.Left + Image.Width + 4, r.Top, Math.Max(0, r.Width - Image.Width - 4), r.Height)
            End If
            Dim fore = If(Appearance.ForeColor.IsEmpty, ForeColor, Appearance.ForeColor)
            If Not Enabled Then fore = SystemColors.GrayText
            TextRenderer.DrawText(e.Graphics, Text, TextFont, r, fore, Flags())
        End Sub
    End Class

    ''' <summary>Base of the buttons: hosts a native button, raises Click, serves as a form's Accept/Cancel button.</summary>
    Public Class BaseButton
        Inherits BaseStyleControl
        Implements IButtonControl

        Protected ReadOnly NativeButton As ButtonBase
        Private _imageLocation As ImageLocation

        Public Sub New()
            NativeButton = CreateNativeButton()
            NativeButton.Dock = DockStyle.Fill
            NativeButton.UseVisualStyleBackColor = True
            Controls.Add(NativeButton)
            AddHandler NativeButton.Click, Sub(s, e) OnNativeClick()
            AddHandler NativeButton.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler NativeButton.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler NativeButton.MouseMove, Sub(s, e) OnMouseMove(e)
            AddHandler NativeButton.MouseEnter, Sub(s, e) OnMouseEnter(e)
            AddHandler NativeButton.MouseLeave, Sub(s, e) OnMouseLeave(e)
            AddHandler NativeButton.MouseHover, Sub(s, e) OnMouseHover(e)
            AddHandler NativeButton.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler NativeButton.Enter, Sub(s, e) OnEnter(e)
            AddHandler NativeButton.Leave, Sub(s, e) OnLeave(e)
            Appearance.Changed = Sub() Appearance.ApplyTo(NativeButton)
            Size = New Size(75, 23)
        End Sub

        Protected Overridable Function CreateNativeButton() As ButtonBase
            Return New Button()
        End Function

        Protected Overridable Sub OnNativeClick()
            OnClick(EventArgs.Empty)
        End Sub

        ''' <summary>Runs the Click handlers, then gives the form the button's DialogResult unless a handler set one, None
        ''' too (Mono closes a modal form as soon as its DialogResult is set, so it can't be set before them).</summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            Dim f = FindForm()
            Dim xf = TryCast(f, XtraForm)
            Dim assigned = If(xf Is Nothing, 0, xf.DialogResultAssignments)
            MyBase.OnClick(e)
            If DialogResult <> DialogResult.None Then
                If f IsNot Nothing AndAlso f.DialogResult = DialogResult.None AndAlso (xf Is Nothing OrElse xf.DialogResultAssignments = assigned) Then f.DialogResult = DialogResult
            End If
        End Sub

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                NativeButton.Text = value
            End Set
        End Property

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            NativeButton.Focus()
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            NativeButton.Enabled = Enabled
        End Sub

        Public Property Image As Image
            Get
                Return NativeButton.Image
            End Get
            Set(value As Image)
                NativeButton.Image = value
                ApplyImageLocation()
            End Set
        End Property

        ''' <summary>
        ''' ImageList and ImageIndex are only stored; the suite's SimpleButton shows the list's
        ''' image at that index, but no image is taken from them here.
        ''' </summary>
        Public Property ImageList As Object
        Public Property ImageIndex As Integer = -1
        ''' <summary>
        ''' ButtonStyle is ignored; the native button keeps its standard look, whereas the suite
        ''' paints the button with the chosen border style.
        ''' </summary>
        Public Property ButtonStyle As BorderStyles

        Public Property ImageLocation As ImageLocation
            Get
                Return _imageLocation
            End Get
            Set(value As ImageLocation)
                _imageLocation = value
                ApplyImageLocation()
            End Set
        End Property

        Private Sub ApplyImageLocation()
            Select Case _imageLocation
                Case ImageLocation.TopCenter, ImageLocation.TopLeft, ImageLocation.TopRight
                    NativeButton.TextImageRelation = TextImageRelation.ImageAboveText
                    NativeButton.ImageAlign = ContentAlignment.TopCenter
                Case ImageLocation.MiddleRight, ImageLocation.TopRight, ImageLocation.BottomRight
                    NativeButton.TextImageRelation = TextImageRelation.TextBeforeImage
                Case ImageLocation.MiddleCenter
                    NativeButton.TextImageRelation = TextImageRelation.Overlay
                    NativeButton.ImageAlign = ContentAlignment.MiddleCenter
                Case ImageLocation.BottomCenter, ImageLocation.BottomLeft
                    NativeButton.TextImageRelation = TextImageRelation.TextAboveImage
                Case Else
                    NativeButton.TextImageRelation = TextImageRelation.ImageBeforeText
            End Select
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            Dim tip = If(SuperTip IsNot Nothing, SuperTip.ToText(), ToolTip)
            If Not String.IsNullOrEmpty(tip) Then
                Dim tt As New System.Windows.Forms.ToolTip()
                tt.SetToolTip(NativeButton, tip)
            End If
        End Sub

        Public Property DialogResult As DialogResult Implements IButtonControl.DialogResult

        Public Sub NotifyDefault(value As Boolean) Implements IButtonControl.NotifyDefault
            Dim b = TryCast(NativeButton, Button)
            If b IsNot Nothing Then b.NotifyDefault(value)
        End Sub

        Public Sub PerformClick() Implements IButtonControl.PerformClick
            If Enabled AndAlso Visible Then OnNativeClick()
        End Sub
    End Class

    Public Class SimpleButton
        Inherits BaseButton
    End Class

    ''' <summary>A toggle button; buttons of the same GroupIndex in one parent act as radio buttons.</summary>
    Public Class CheckButton
        Inherits BaseButton

        Public Sub New()
            AddHandler Box.CheckedChanged, AddressOf Box_CheckedChanged
        End Sub

        Protected Overrides Function CreateNativeButton() As ButtonBase
            Return New CheckBox() With {.Appearance = System.Windows.Forms.Appearance.Button, .TextAlign = ContentAlignment.MiddleCenter, .AutoCheck = False}
        End Function

        Private ReadOnly Property Box As CheckBox
            Get
                Return DirectCast(NativeButton, CheckBox)
            End Get
        End Property

        Public Property GroupIndex As Integer = -1
        Public Property AllowAllUnchecked As Boolean

        Public Event CheckedChanged As EventHandler

        Public Property Checked As Boolean
            Get
                Return Box.Checked
            End Get
            Set(value As Boolean)
                Box.Checked = value
            End Set
        End Property

        Protected Overrides Sub OnNativeClick()
            If GroupIndex >= 0 AndAlso Checked AndAlso Not AllowAllUnchecked Then
                ' stays down within its group
            Else
                Checked = Not Checked
            End If
            MyBase.OnNativeClick()
        End Sub

        Private Sub Box_CheckedChanged(sender As Object, e As EventArgs)
            If Box.Checked AndAlso GroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                For Each other In Parent.Controls.OfType(Of CheckButton)()
                    If other IsNot Me AndAlso other.GroupIndex = GroupIndex Then other.Checked = False
                Next
            End If
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A panel (native Panel) with the suite's border and appearance settings.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            Appearance.Changed = Sub()
                                     If Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
                                     Invalidate()
                                 End Sub
        End Sub

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()
        Public ReadOnly Property Appearance As New AppearanceObject()

        Private _borderStyle As BorderStyles

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            If Not Appearance.BackColor2.IsEmpty AndAlso Not Appearance.BackColor.IsEmpty AndAlso Width > 0 AndAlso Height > 0 Then
                Using b As New Drawing2D.LinearGradientBrush(ClientRectangle, Appearance.BackColor, Appearance.BackColor2, Appearance.GradientMode)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            Else
                MyBase.OnPaintBackground(e)
            End If
        End Sub
    End Class

    ''' <summary>A panel with a caption bar.</summary>
    Public Class GroupControl
        Inherits PanelControl

        Private _showCaption As Boolean = True
        Private Const CaptionHeight As Integer = 20

        Public Sub New()
            AppearanceCaption.Changed = Sub() Invalidate()
            MyBase.BorderStyle = BorderStyles.Default
            UpdatePadding()
        End Sub

        Public ReadOnly Property AppearanceCaption As New AppearanceObject()
        ''' <summary>
        ''' CaptionLocation is ignored: OnPaint always draws the caption bar across the top, whereas
        ''' the suite draws it on the chosen side.
        ''' </summary>
        Public Property CaptionLocation As Locations
        Public Property UseDisabledStatePainter As Boolean = True

        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(value As Boolean)
                _showCaption = value
                UpdatePadding()
                Invalidate()
            End Set
        End Property

        Private Sub UpdatePadding()
            Padding = New Padding(2, If(_showCaption, CaptionHeight + 2, 2), 2, 2)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not _showCaption Then Return
            Dim r As New Rectangle(0, 0, Width, CaptionHeight)
            Dim back = If(AppearanceCaption.BackColor.IsEmpty, SystemColors.ControlLight, AppearanceCaption.BackColor)
            Using b As New SolidBrush(back)
                e.Graphics.FillRectangle(b, r)
            End Using
            Dim fore = If(AppearanceCaption.ForeColor.IsEmpty, ForeColor, AppearanceCaption.ForeColor)
            TextRenderer.DrawText(e.Graphics, Text, If(AppearanceCaption.HasFont, AppearanceCaption.Font, Font), New Rectangle(4, 0, Width - 8, CaptionHeight), fore, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub
    End Class

    ''' <summary>A panel that scrolls its contents.</summary>
    Public Class XtraScrollableControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            AutoScroll = True
        End Sub

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()
        Public ReadOnly Property Appearance As New AppearanceObject()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Enum SplitPanelVisibility
        Both = 0
        Panel1 = 1
        Panel2 = 2
        AllVisible = 0
    End Enum

    Public Enum SplitFixedPanel
        None = 0
        Panel1 = 1
        Panel2 = 2
    End Enum

    Public Enum SplitCollapsePanel
        None = 0
        Panel1 = 1
        Panel2 = 2
    End Enum

    Public Class SplitGroupPanel
        Inherits GroupControl

        Public Sub New()
            ShowCaption = False
            BorderStyle = BorderStyles.NoBorder
            Dock = DockStyle.Fill
        End Sub

        ''' <summary>
        ''' MinSize is only stored and never reaches the inner SplitContainer, so a panel can be
        ''' dragged below it, unlike the suite, which keeps each panel at least this size.
        ''' </summary>
        Public Property MinSize As Integer
    End Class

    Public Class SplitGroupPanelCollapsedEventArgs
        Inherits EventArgs
        Public Sub New(panel As SplitGroupPanel, collapsed As Boolean)
            Me.Panel = panel
            Me.Collapsed = collapsed
        End Sub
        Public ReadOnly Property Panel As SplitGroupPanel
        Public ReadOnly Property Collapsed As Boolean
    End Class

    Public Delegate Sub SplitGroupPanelCollapsedEventHandler(sender As Object, e As SplitGroupPanelCollapsedEventArgs)

    ''' <summary>Two panels with a splitter, over a native SplitContainer. SplitterPosition counts from the fixed panel.</summary>
    Public Class SplitContainerControl
        Inherits BaseControl

        Private ReadOnly _split As New SplitContainer() With {.Dock = DockStyle.Fill}
        Private _horizontal As Boolean = True
        Private _splitterPosition As Integer = 100
        Private _fixedPanel As SplitFixedPanel = SplitFixedPanel.Panel1
        Private _visibility As SplitPanelVisibility = SplitPanelVisibility.Both
        Private _collapsed As Boolean

        Public Sub New()
            Controls.Add(_split)
            _split.Panel1.Controls.Add(Panel1)
            _split.Panel2.Controls.Add(Panel2)
            AddHandler _split.SplitterMoved, Sub(s, e) If Not Initializing AndAlso Control.MouseButtons <> MouseButtons.None Then ReadPosition()
            Size = New Size(400, 300)
        End Sub

        Public ReadOnly Property Panel1 As New SplitGroupPanel()
        Public ReadOnly Property Panel2 As New SplitGroupPanel()
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property BorderStyle As BorderStyles
        Public Property CaptionLocation As Locations
        Public Property CollapsePanel As SplitCollapsePanel

        Public Event SplitGroupPanelCollapsed As SplitGroupPanelCollapsedEventHandler

        Public Property Horizontal As Boolean
            Get
                Return _horizontal
            End Get
            Set(value As Boolean)
                _horizontal = value
                ApplyLayout()
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return _splitterPosition
            End Get
            Set(value As Integer)
                _splitterPosition = value
                ApplyLayout()
            End Set
        End Property

        Public Property FixedPanel As SplitFixedPanel
            Get
                Return _fixedPanel
            End Get
            Set(value As SplitFixedPanel)
                _fixedPanel = value
                ApplyLayout()
            End Set
        End Property

        Public Property PanelVisibility As SplitPanelVisibility
            Get
                Return _visibility
            End Get
            Set(value As SplitPanelVisibility)
                _visibility = value
                ApplyLayout()
            End Set
        End Property

        Public Property Collapsed As Boolean
            Get
                Return _collapsed
            End Get
            Set(value As Boolean)
                If _collapsed = value Then Return
                _collapsed = value
                ApplyLayout()
                Dim p = If(CollapsePanel = SplitCollapsePanel.Panel2, Panel2, Panel1)
                RaiseEvent SplitGroupPanelCollapsed(Me, New SplitGroupPanelCollapsedEventArgs(p, value))
            End Set
        End Property

        Private Sub ReadPosition()
            Dim total = If(_horizontal, _split.Width, _split.Height)
            _splitterPosition = If(_fixedPanel = SplitFixedPanel.Panel2, total - _split.SplitterDistance - _split.SplitterWidth, _split.SplitterDistance)
        End Sub

        Private Sub ApplyLayout()
            If Initializing Then Return
            _split.Orientation = If(_horizontal, Orientation.Vertical, Orientation.Horizontal)
            _split.FixedPanel = If(_fixedPanel = SplitFixedPanel.Panel2, System.Windows.Forms.FixedPanel.Panel2, If(_fixedPanel = SplitFixedPanel.Panel1, System.Windows.Forms.FixedPanel.Panel1, System.Windows.Forms.FixedPanel.None))
            Dim hide1 = _visibility = SplitPanelVisibility.Panel2 OrElse (_collapsed AndAlso CollapsePanel = SplitCollapsePanel.Panel1)
            Dim hide2 = _visibility = SplitPanelVisibility.Panel1 OrElse (_collapsed AndAlso CollapsePanel = SplitCollapsePanel.Panel2)
            _split.Panel1Collapsed = hide1
            _split.Panel2Collapsed = hide2 AndAlso Not hide1
            Dim total = If(_horizontal, _split.Width, _split.Height)
            Dim d = If(_fixedPanel = SplitFixedPanel.Panel2, total - _splitterPosition - _split.SplitterWidth, _splitterPosition)
            If total > _split.SplitterWidth Then
                d = Math.Max(0, Math.Min(d, total - _split.SplitterWidth))
                Try
                    _split.SplitterDistance = d
                Catch ex As Exception
                End Try
            End If
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            ApplyLayout()
        End Sub

        ''' <summary>The panels keep their children as placed until the split has its designer size (anchors count from that size).</summary>
        Public Overrides Sub BeginInit()
            MyBase.BeginInit()
            Panel1.SuspendLayout()
            Panel2.SuspendLayout()
        End Sub

        Public Overrides Sub EndInit()
            MyBase.EndInit()
            _split.Bounds = DisplayRectangle
            ApplyLayout()
            For Each p In {Panel1, Panel2}
                p.ResumeLayout(False)
                p.PerformLayout()
            Next
        End Sub

        ''' <summary>Under Mono a designer's ResumeLayout(False) leaves the inner split at its first size: laid out once created.</summary>
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            PerformLayout()
            ApplyLayout()
        End Sub
    End Class

End Namespace

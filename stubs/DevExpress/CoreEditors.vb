' Stand-in for the DevExpress suite (editor bases: BaseControl, BaseEdit, TextEdit, XtraForm, XtraUserControl, editor controls' helper types).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' Imitates the DevExpress editor base classes on native Windows Forms controls. BaseEdit keeps
    ''' EditValue and routes every change through SetEditValue. SetEditValue raises
    ''' EditValueChanging and EditValueChanged on both the editor and its RepositoryItem, except
    ''' while the item is loading or the control is between BeginInit and EndInit; EndInit then
    ''' applies the properties and refreshes the display once. TextEdit wraps a native TextBox:
    ''' UpdateDisplay writes FormatValue's text into it under the _updating flag, and typed text
    ''' returns through ParseText into SetEditValue without refreshing the display. XtraForm and
    ''' XtraUserControl are a plain form and user control that carry look-and-feel and appearance
    ''' objects.
    ''' </summary>
    Public Enum ImageLocation
        [Default] = 0
        TopCenter = 1
        TopLeft = 2
        TopRight = 3
        MiddleCenter = 4
        MiddleLeft = 5
        MiddleRight = 6
        BottomCenter = 7
        BottomLeft = 8
        BottomRight = 9
    End Enum

    ''' <summary>Base of the stand-in's controls: a plain Control that accepts designer initialisation.</summary>
    Public Class BaseControl
        Inherits Control
        Implements ISupportInitialize

        Private _lookAndFeel As UserLookAndFeel

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                If _lookAndFeel Is Nothing Then _lookAndFeel = New UserLookAndFeel()
                Return _lookAndFeel
            End Get
        End Property

        Public Property SuperTip As SuperToolTip
        ''' <summary>
        ''' ToolTip, SuperTip, ToolTipController and ShowToolTips are only stored in this stub, so
        ''' no hint appears on hover, whereas DevExpress shows the ToolTip or SuperTip when the
        ''' pointer rests on the control.
        ''' </summary>
        Public Property ToolTip As String = ""
        Public Property ToolTipController As ToolTipController
        ''' <summary>
        ''' StyleController is ignored here, whereas in DevExpress a style controller passes its
        ''' appearance and border settings to the controls that name it.
        ''' </summary>
        Public Property StyleController As Object
        Public Property MenuManager As Object
        Public Property ShowToolTips As Boolean = True

        Protected Friend Initializing As Boolean

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
        End Sub
    End Class

    Public Class BaseStyleControl
        Inherits BaseControl
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property BorderStyle As BorderStyles
    End Class

    ''' <summary>Base of every editor: holds EditValue and raises its events; a subclass shows it in a native control.</summary>
    Public Class BaseEdit
        Inherits BaseControl

        Private _editValue As Object
        Private ReadOnly _properties As RepositoryItem

        Public Sub New()
            _properties = CreateRepositoryItem()
            _properties.OwnerEdit = Me
        End Sub

        Protected Overridable Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItem()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _properties
            End Get
        End Property

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler

        Public Property OldEditValue As Object
        Public Property IsModified As Boolean

        Public ReadOnly Property IsEditorActive As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _properties.ReadOnly
            End Get
            Set(value As Boolean)
                _properties.ReadOnly = value
            End Set
        End Property

        Public Overridable Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                SetEditValue(value, True)
            End Set
        End Property

        ''' <summary>Sets the value, raising EditValueChanging (cancellable) and EditValueChanged; refreshes the display if asked.</summary>
        Protected Friend Function SetEditValue(value As Object, refreshDisplay As Boolean) As Boolean
            ' A number of another type (Byte 1 for Integer 1) counts as a change.
            If SameValue(_editValue, value) AndAlso (_editValue Is Nothing OrElse value Is Nothing OrElse _editValue.GetType() Is value.GetType()) Then
                If refreshDisplay Then UpdateDisplay()
                Return True
            End If
            Dim loading = _properties.IsLoading OrElse Initializing
            Dim args As New ChangingEventArgs(_editValue, value)
            If Not loading Then
                RaiseEvent EditValueChanging(Me, args)
                _properties.RaiseEditValueChanging(Me, args)
            End If
            If args.Cancel Then
                UpdateDisplay()
                Return False
            End If
            OldEditValue = _editValue
            _editValue = args.NewValue
            If Not refreshDisplay Then IsModified = True
            If refreshDisplay OrElse Not SameValue(value, args.NewValue) Then UpdateDisplay()
            If Not loading Then OnEditValueChanged()
            Return True
        End Function

        Protected Overridable Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            _properties.RaiseEditValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Equal values; numbers of different types (Short, Integer, Decimal...) compare by value.</summary>
        Friend Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse TypeOf a Is DBNull Then Return b Is Nothing OrElse TypeOf b Is DBNull
            If b Is Nothing OrElse TypeOf b Is DBNull Then Return False
            If a.Equals(b) Then Return True
            If IsNumber(a) AndAlso IsNumber(b) Then Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
            Return False
        End Function

        Private Shared Function IsNumber(v As Object) As Boolean
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64, TypeCode.UInt64, TypeCode.Decimal
                    Return True
                Case TypeCode.Single, TypeCode.Double
                    Dim d = Convert.ToDouble(v)
                    Return Not Double.IsNaN(d) AndAlso Not Double.IsInfinity(d) AndAlso Math.Abs(d) < 7.9E+28
                Case Else
                    Return False
            End Select
        End Function

        ''' <summary>Shows the current EditValue in the native control.</summary>
        Protected Friend Overridable Sub UpdateDisplay()
        End Sub

        ''' <summary>Applies the Properties (read-only, appearance...) to the native control.</summary>
        Protected Friend Overridable Sub ApplyProperties()
        End Sub

        Public Overridable ReadOnly Property DisplayText As String
            Get
                Return _properties.GetDisplayText(_editValue)
            End Get
        End Property

        Public Overrides Sub EndInit()
            MyBase.EndInit()
            ApplyProperties()
            UpdateDisplay()
        End Sub

        Public Overridable Sub SelectAll()
        End Sub

    End Class

    ''' <summary>A one-line text editor over a native TextBox; masks and formats applied plainly.</summary>
    Public Class TextEdit
        Inherits BaseEdit

        Protected Friend ReadOnly Inner As Control
        Private _updating As Boolean

        Public Sub New()
            Inner = CreateInner()
            Inner.Dock = DockStyle.Fill
            Controls.Add(Inner)
            AddHandler Inner.TextChanged, AddressOf Inner_TextChanged
            AddHandler Inner.Enter, AddressOf Inner_Enter
            AddHandler Inner.Leave, AddressOf Inner_Leave
            AddHandler Inner.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler Inner.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler Inner.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler Inner.Click, Sub(s, e) OnClick(e)
            AddHandler Inner.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Inner.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler Inner.MouseUp, Sub(s, e) OnMouseUp(e)
            Size = New Size(100, 20)
        End Sub

        Protected Overridable Function CreateInner() As Control
            Return New TextBox() With {.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle}
        End Function

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTextEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        Protected ReadOnly Property TextBox As TextBox
            Get
                Return TryCast(Inner, TextBox)
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                If Inner Is Nothing Then Return MyBase.Text
                Return Inner.Text
            End Get
            Set(value As String)
                If Inner Is Nothing Then MyBase.Text = value : Return
                Inner.Text = value
            End Set
        End Property

        Public Property SelectionStart As Integer
            Get
                Return If(TextBox Is Nothing, 0, TextBox.SelectionStart)
            End Get
            Set(value As Integer)
                If TextBox IsNot Nothing Then TextBox.SelectionStart = value
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                Return If(TextBox Is Nothing, 0, TextBox.SelectionLength)
            End Get
            Set(value As Integer)
                If TextBox IsNot Nothing Then TextBox.SelectionLength = value
            End Set
        End Property

        Public Property SelectedText As String
            Get
                Return If(TextBox Is Nothing, "", TextBox.SelectedText)
            End Get
            Set(value As String)
                If TextBox IsNot Nothing Then TextBox.SelectedText = value
            End Set
        End Property

        Public Overrides Sub SelectAll()
            If TextBox IsNot Nothing Then TextBox.SelectAll()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Inner.Focus()
        End Sub

        ''' <summary>The text shown for a value: the mask or display format applied, the edit format while focused.</summary>
        Protected Overridable Function FormatValue(value As Object, editing As Boolean) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Dim p = Properties
            If editing Then
                If p.EditFormat.FormatType <> FormatType.None AndAlso p.EditFormat.FormatString <> "" Then Return p.EditFormat.GetDisplayText(value)
                If p.Mask.MaskType = Mask.MaskType.Numeric OrElse p.Mask.MaskType = Mask.MaskType.DateTime Then
                    If p.Mask.EditMask <> "" AndAlso TypeOf value Is IFormattable Then
                        Try
                            Return DirectCast(value, IFormattable).ToString(p.Mask.EditMask, CultureInfo.CurrentCulture)
                        Catch ex As FormatException
                        End Try
                    End If
                End If
                Return Convert.ToString(value)
            End If
            Return p.GetDisplayText(value)
        End Function

        ''' <summary>The value for the typed text: a number or date where the mask or format asks for one.</summary>
        Protected Overridable Function ParseText(text As String) As Object
            ' Unlike a DevExpress masked editor, which only accepts keystrokes that fit the mask,
            ' this stub lets any text be typed. Text that does not parse stays a String EditValue,
            ' and RegEx, Simple and Regular masks are never checked.
            Dim p = Properties
            Dim kind = p.Mask.MaskType
            If kind = Mask.MaskType.Numeric OrElse (kind = Mask.MaskType.None AndAlso p.EditFormat.FormatType = FormatType.Numeric) Then
                If text.Trim() = "" Then Return Nothing
                Dim d As Decimal
                If Decimal.TryParse(text, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d
                Dim t = text.Replace(CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol, "").Replace("%", "").Trim()
                If Decimal.TryParse(t, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d
                Return text
            End If
            If kind = Mask.MaskType.DateTime OrElse (kind = Mask.MaskType.None AndAlso p.EditFormat.FormatType = FormatType.DateTime) Then
                If text.Trim() = "" Then Return Nothing
                Dim dt As Date
                If Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, dt) Then Return dt
                Return text
            End If
            Return text
        End Function

        Protected Friend Overrides Sub UpdateDisplay()
            Dim before = Inner.Text
            _updating = True
            Try
                Inner.Text = FormatValue(EditValue, Inner.Focused)
            Finally
                _updating = False
            End Try
            ' A new value shows a new text: TextChanged as when typed.
            If Inner.Text <> before Then OnTextChanged(EventArgs.Empty)
        End Sub

        Protected Friend Overrides Sub ApplyProperties()
            Dim p = Properties
            If TextBox IsNot Nothing Then
                TextBox.ReadOnly = p.ReadOnly
                If p.PasswordChar <> ControlChars.NullChar Then TextBox.PasswordChar = p.PasswordChar
                If p.MaxLength > 0 Then TextBox.MaxLength = p.MaxLength
                TextBox.CharacterCasing = p.CharacterCasing
                Select Case p.Appearance.TextOptions.HAlignment
                    Case HorzAlignment.Center : TextBox.TextAlign = HorizontalAlignment.Center
                    Case HorzAlignment.Far : TextBox.TextAlign = HorizontalAlignment.Right
                End Select
            End If
            p.Appearance.ApplyTo(Inner)
        End Sub

        Private Sub Inner_TextChanged(sender As Object, e As EventArgs)
            If _updating Then Return
            Dim v = ParseText(Inner.Text)
            If EditValue Is Nothing AndAlso v IsNot Nothing AndAlso TypeOf v Is String AndAlso CStr(v) = "" Then Return
            SetEditValue(v, False)
            OnTextChanged(EventArgs.Empty)
        End Sub

        Private Sub Inner_Enter(sender As Object, e As EventArgs)
            Dim p = Properties
            If p.Mask.UseMaskAsDisplayFormat OrElse p.DisplayFormat.FormatType <> FormatType.None Then UpdateDisplay()
        End Sub

        Private Sub Inner_Leave(sender As Object, e As EventArgs)
            UpdateDisplay()
        End Sub
    End Class

    ''' <summary>A form of the suite: a plain Form that keeps its look-and-feel settings.</summary>
    Public Class XtraForm
        Inherits Form

        ''' <summary>
        ''' The look-and-feel settings are kept but never painted in this stub, so the form keeps
        ''' its native look, whereas DevExpress skins an XtraForm from them.
        ''' </summary>
        Private ReadOnly _lookAndFeel As New UserLookAndFeel()

        ''' <summary>Counts the assignments of DialogResult, so a button can tell whether its Click handlers set one.</summary>
        Friend DialogResultAssignments As Integer

        Public Shadows Property DialogResult As DialogResult
            Get
                Return MyBase.DialogResult
            End Get
            Set(value As DialogResult)
                DialogResultAssignments += 1
                MyBase.DialogResult = value
            End Set
        End Property

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return _lookAndFeel
            End Get
        End Property

        Public ReadOnly Property Appearance As New AppearanceObject()
    End Class

    Public Class XtraUserControl
        Inherits UserControl

        Private ReadOnly _lookAndFeel As New UserLookAndFeel()

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return _lookAndFeel
            End Get
        End Property

        Public ReadOnly Property Appearance As New AppearanceObject()
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default] = 0
        NoBorder = 1
        Simple = 2
        Flat = 3
        HotFlat = 4
        UltraFlat = 5
        Style3D = 6
        Office2003 = 7
        Office = 8
    End Enum

    Public Enum ButtonPredefines
        Glyph = 0
        Close = 1
        Right = 2
        Left = 3
        Up = 4
        Down = 5
        OK = 6
        Plus = 7
        Minus = 8
        Undo = 9
        Redo = 10
        Delete = 11
        Ellipsis = 12
        Combo = 13
        DropDown = 14
        SpinUp = 15
        SpinDown = 16
        SpinRight = 17
        SpinLeft = 18
        Search = 19
        Clear = 20
    End Enum

    Public Class ChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(oldValue As Object, newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class

    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)

    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageLocation As ImageLocation, image As Image, shortcut As KeyShortcut, appearance As AppearanceObject,
                       toolTip As String, tag As Object, superTip As SuperToolTip, enableImageTransparency As Boolean)
            ' isLeft, shortcut, appearance and enableImageTransparency are dropped in this stub,
            ' whereas DevExpress keeps them on the button, with isLeft placing it at the editor's
            ' left edge.
            Me.Kind = kind
            Me.Caption = caption
            Me.Width = width
            Me.Enabled = enabled
            Me.Visible = visible
            Me.ImageLocation = imageLocation
            Me.Image = image
            Me.ToolTip = toolTip
            Me.Tag = tag
            Me.SuperTip = superTip
        End Sub

        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property ImageLocation As ImageLocation
        Public Property Image As Image
        Public Property ToolTip As String = ""
        Public Property Tag As Object
        Public Property SuperTip As SuperToolTip
        Public Property Name As String = ""
        Public ReadOnly Property Appearance As New AppearanceObject()
        Friend Collection As EditorButtonCollection

        Public ReadOnly Property Index As Integer
            Get
                Return If(Collection Is Nothing, -1, Collection.IndexOf(Me))
            End Get
        End Property
    End Class

    Public Class EditorButtonCollection
        Inherits DXCollection(Of EditorButton)
        Friend Changed As Action

        ''' <summary>True while the collection holds only the editor's default buttons; a designer's AddRange replaces them.</summary>
        Friend DefaultsOnly As Boolean

        Public Shadows Sub AddRange(items As EditorButton())
            If DefaultsOnly Then Clear()
            DefaultsOnly = False
            MyBase.AddRange(items)
        End Sub

        Public Sub New()
            ItemAdded = Sub(b)
                            b.Collection = Me
                            Changed?.Invoke()
                        End Sub
            ItemRemoved = Sub(b) Changed?.Invoke()
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

End Namespace

Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None = 0
        DateTime = 1
        DateTimeAdvancingCaret = 2
        Numeric = 3
        RegEx = 4
        Regular = 5
        Simple = 6
        Custom = 7
    End Enum

    Public Class MaskProperties
        Public Property MaskType As MaskType = MaskType.None
        Public Property EditMask As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class

End Namespace

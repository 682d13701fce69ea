' Stand-in for the DevExpress suite (utilities: appearance, formats, tooltips, localizers, look and feel, skins).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum WordWrap
        [Default] = 0
        Wrap = 1
        NoWrap = 2
    End Enum

    Public Enum Trimming
        [Default] = 0
        None = 1
        Character = 2
        Word = 3
        EllipsisCharacter = 4
        EllipsisWord = 5
        EllipsisPath = 6
    End Enum

    Public Enum FormatType
        None = 0
        Numeric = 1
        DateTime = 2
        Custom = 3
    End Enum

    ''' <summary>A collection with AddRange and change notification, the base of the stand-in's collections.</summary>
    Public Class DXCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Friend ItemAdded As Action(Of T)
        Friend ItemRemoved As Action(Of T)

        Public Sub AddRange(items As IEnumerable(Of T))
            If items Is Nothing Then Return
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If ItemAdded IsNot Nothing Then ItemAdded(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            MyBase.RemoveItem(index)
            If ItemRemoved IsNot Nothing Then ItemRemoved(item)
        End Sub

        Protected Overrides Sub ClearItems()
            Dim old = Me.ToArray()
            MyBase.ClearItems()
            If ItemRemoved IsNot Nothing Then
                For Each i In old
                    ItemRemoved(i)
                Next
            End If
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            Dim old = Me(index)
            MyBase.SetItem(index, item)
            If ItemRemoved IsNot Nothing Then ItemRemoved(old)
            If ItemAdded IsNot Nothing Then ItemAdded(item)
        End Sub
    End Class

    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""
        Public Property Format As IFormatProvider

        Public Function GetFormatString() As String
            If String.IsNullOrEmpty(FormatString) Then Return "{0}"
            If FormatString.Contains("{0") Then Return FormatString
            Return "{0:" & FormatString & "}"
        End Function

        Public Function GetDisplayText(val As Object) As String
            If val Is Nothing OrElse TypeOf val Is DBNull Then Return ""
            Dim fs = FormatString
            If FormatType = FormatType.None OrElse String.IsNullOrEmpty(fs) Then Return Convert.ToString(val)
            Try
                If FormatType = FormatType.Numeric AndAlso TypeOf val Is String Then
                    Dim d As Decimal
                    If Decimal.TryParse(CStr(val), d) Then val = d
                End If
                If fs.Contains("{0") Then Return String.Format(Format, fs, val)
                If TypeOf val Is IFormattable Then Return DirectCast(val, IFormattable).ToString(fs, Format)
            Catch ex As FormatException
            End Try
            Return Convert.ToString(val)
        End Function
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseImage As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property WordWrap As WordWrap
        Public Property Trimming As Trimming

        Public Shared ReadOnly Property DefaultOptionsMultiLine As New TextOptions() With {.WordWrap = WordWrap.Wrap}

        ''' <summary>
        ''' Only HAlignment and WordWrap shape the StringFormat: vertical alignment is always
        ''' centred and Trimming is never read. DevExpress's TextOptions also carries its VAlignment
        ''' and Trimming settings into the format.
        ''' </summary>
        Public Function GetStringFormat(defaultOptions As TextOptions) As StringFormat
            Dim sf = GetStringFormat()
            If WordWrap = WordWrap.Default AndAlso defaultOptions IsNot Nothing AndAlso defaultOptions.WordWrap = WordWrap.Wrap Then sf.FormatFlags = sf.FormatFlags And Not StringFormatFlags.NoWrap
            Return sf
        End Function

        Public Function GetStringFormat() As StringFormat
            Dim sf As New StringFormat()
            Select Case HAlignment
                Case HorzAlignment.Center : sf.Alignment = StringAlignment.Center
                Case HorzAlignment.Far : sf.Alignment = StringAlignment.Far
                Case Else : sf.Alignment = StringAlignment.Near
            End Select
            sf.LineAlignment = StringAlignment.Center
            If WordWrap = WordWrap.NoWrap Then sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap
            Return sf
        End Function
    End Class

    ''' <summary>Colours and font of a control part; the stand-in applies BackColor, ForeColor and Font where it can.</summary>
    Public Class AppearanceObject
        Friend Changed As Action

        Private _backColor As Color = Color.Empty
        Private _foreColor As Color = Color.Empty
        Private _font As Font

        Public ReadOnly Property Options As New AppearanceOptions()
        Public ReadOnly Property TextOptions As New TextOptions()
        Public Property BackColor2 As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Public Property Image As Image

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                Options.UseBackColor = True
                Changed?.Invoke()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                Options.UseForeColor = True
                Changed?.Invoke()
            End Set
        End Property

        Public Property Font As Font
            Get
                Return If(_font, Control.DefaultFont)
            End Get
            Set(value As Font)
                _font = value
                Options.UseFont = True
                Changed?.Invoke()
            End Set
        End Property

        Friend ReadOnly Property HasFont As Boolean
            Get
                Return _font IsNot Nothing
            End Get
        End Property

        ''' <summary>Applies the colours and font set here to a native control.</summary>
        Friend Sub ApplyTo(c As Control)
            If c Is Nothing Then Return
            If Not _backColor.IsEmpty AndAlso _backColor <> Color.Transparent Then c.BackColor = _backColor
            If Not _foreColor.IsEmpty Then c.ForeColor = _foreColor
            If _font IsNot Nothing Then c.Font = _font
        End Sub
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class PointFloat
        Public Property X As Single
        Public Property Y As Single
        Public Sub New()
        End Sub
        Public Sub New(x As Single, y As Single)
            Me.X = x
            Me.Y = y
        End Sub
    End Class

    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public Shared ReadOnly Property Empty As New KeyShortcut(Keys.None)
    End Class

    Public Enum Locations
        [Default] = 0
        Top = 1
        Bottom = 2
        Left = 3
        Right = 4
    End Enum

    Public Enum ToolTipIconType
        None = 0
        Application = 1
        Asterisk = 2
        [Error] = 3
        Exclamation = 4
        Hand = 5
        Information = 6
        Question = 7
        Warning = 8
        WindLogo = 9
    End Enum

    Public Enum EditorShowMode
        [Default] = 0
        MouseDown = 1
        MouseUp = 2
        Click = 3
        MouseDownFocused = 4
    End Enum

    Public MustInherit Class BaseToolTipItem
        Public ReadOnly Property Appearance As New AppearanceObject()
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
        Public Property Text As String = ""
        Public Property Image As Image
        Public Property LeftIndent As Integer
    End Class

    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class

    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipItemCollection
        Inherits DXCollection(Of BaseToolTipItem)
        Public Overloads Function Add(text As String) As ToolTipItem
            Dim i As New ToolTipItem() With {.Text = text}
            Add(i)
            Return i
        End Function
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New ToolTipItemCollection()

        ''' <summary>The tooltip's plain text, lines joined.</summary>
        Friend Function ToText() As String
            Dim parts As New List(Of String)
            For Each i In Items
                Dim t = TryCast(i, ToolTipItem)
                If t IsNot Nothing AndAlso Not String.IsNullOrEmpty(t.Text) Then parts.Add(t.Text)
            Next
            Return String.Join(Environment.NewLine, parts)
        End Function
    End Class

    Public Class ToolTipControllerShowEventArgs
        Inherits EventArgs
        Public Property ToolTip As String = ""
        Public Property Title As String = ""
        Public Property SuperTip As SuperToolTip
        Public Property Show As Boolean = True
        Public Property IconType As ToolTipIconType
    End Class

    Public Class ToolTipController
        Inherits Component

        Private ReadOnly _tip As New ToolTip()

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' Active, AutoPopDelay, Rounded, ShowBeak, IconType and CloseOnClick are only stored, and
        ''' the inner ToolTip never reads them. Unlike DevExpress's controller, turning Active off
        ''' here does not stop SetSuperTip from showing hints.
        ''' </summary>
        Public Property Active As Boolean = True
        Public Property AutoPopDelay As Integer = 5000
        Public Property Rounded As Boolean
        Public Property ShowBeak As Boolean
        Public Property IconType As ToolTipIconType
        Public Property CloseOnClick As DefaultBoolean
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property AppearanceTitle As New AppearanceObject()

        ''' <summary>The object the shown hint is about (set by the control asking for the hint).</summary>
        Public Property ActiveObject As Object

        ''' <summary>
        ''' BeforeShow is declared but never raised in this stub. DevExpress's controller raises it
        ''' before each hint so that handlers can change or cancel it.
        ''' </summary>
        Public Event BeforeShow As EventHandler(Of ToolTipControllerShowEventArgs)

        ''' <summary>Shows the super tip's text as the control's tooltip.</summary>
        Public Sub SetSuperTip(c As Control, tip As SuperToolTip)
            If c Is Nothing Then Return
            ' The items are flattened to plain text lines in a WinForms ToolTip. Titles look like
            ' ordinary lines, and images, separators and appearances are dropped, whereas
            ' DevExpress draws a super tip with each item's own look.
            _tip.SetToolTip(c, If(tip Is Nothing, Nothing, tip.ToText()))
        End Sub

    End Class

End Namespace

Namespace DevExpress.Utils.Localization

    ''' <summary>Base of the localizers: gives the text for an id; a subclass set as Active replaces the defaults.</summary>
    Public MustInherit Class XtraLocalizer(Of T)
        Private Shared _active As XtraLocalizer(Of T)

        Public Shared Property Active As XtraLocalizer(Of T)
            Get
                Return _active
            End Get
            Set(value As XtraLocalizer(Of T))
                _active = value
            End Set
        End Property

        Public Overridable ReadOnly Property Language As String
            Get
                Return "English"
            End Get
        End Property

        ''' <summary>Default text: the id's name with underscores as spaces.</summary>
        Public Overridable Function GetLocalizedString(id As T) As String
            Return Convert.ToString(id).Replace("_", " ")
        End Function
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        Flat = 0
        UltraFlat = 1
        Style3D = 2
        Office2003 = 3
        Skin = 4
    End Enum

    ''' <summary>Look and feel settings: accepted and kept, with no look of their own.</summary>
    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel()

        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin
        Public Property SkinName As String = "DevExpress Style"
        Public Property ParentLookAndFeel As UserLookAndFeel

        Public ReadOnly Property ActiveSkinName As String
            Get
                Return SkinName
            End Get
        End Property

        Public Sub SetSkinStyle(skinName As String)
            Me.SkinName = skinName
            Style = LookAndFeelStyle.Skin
        End Sub
    End Class

    Public Class DefaultLookAndFeel
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return UserLookAndFeel.Default
            End Get
        End Property
    End Class

End Namespace

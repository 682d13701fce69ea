' Stand-in for the DevExpress suite (reports: XtraReport, bands, report controls, bindings, parameters).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.Parameters

    Public Enum ParameterType
        [String] = 0
        DateTime = 1
        Int32 = 3
    End Enum

    Public Class Parameter
        Inherits Component

        Public Property Name As String = ""
        Public Property Description As String = ""
        Public Property ParameterType As ParameterType
        Public Property Type As Type = GetType(String)
        Public Property Value As Object
        Public Property ValueInfo As String
        Public Property Visible As Boolean = True
    End Class

    Public Class ParameterCollection
        Inherits DevExpress.XtraReports.UI.XRCollectionBase(Of Parameter)

        Default Public Overloads ReadOnly Property Item(name As String) As Parameter
            Get
                For Each p In Me
                    If String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase) Then Return p
                Next
                Return Nothing
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraReports.UI

    Public Enum ReportUnit
        HundredthsOfAnInch = 0
        TenthsOfAMillimeter = 1
    End Enum

    <Flags>
    Public Enum VerticalAnchorStyles
        None = 0
        Top = 1
        Bottom = 2
        Both = 3
    End Enum

    Public Enum XRColumnSortOrder
        None = 0
        Ascending = 1
        Descending = 2
    End Enum

    Public Enum GroupUnion
        None = 0
        WholePage = 1
        WithFirstDetail = 2
    End Enum

    Public Enum MultiColumnMode
        None = 0
        UseColumnCount = 1
        UseColumnWidth = 2
    End Enum

    ''' <summary>A report collection: adding an element it already holds changes nothing, as a designer may add it twice.</summary>
    Public Class XRCollectionBase(Of T)
        Inherits DXCollection(Of T)

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            If Contains(item) Then Return
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    ''' <summary>Binds a control property (Text) to a data field, "table.field" or "field".</summary>
    Public Class XRBinding
        Friend ReadOnly PropertyName As String
        Friend ReadOnly DataSource As Object
        Friend ReadOnly DataMember As String
        Friend ReadOnly FormatString As String

        Public Sub New(propertyName As String, dataSource As Object, dataMember As String)
            Me.New(propertyName, dataSource, dataMember, "")
        End Sub

        Public Sub New(propertyName As String, dataSource As Object, dataMember As String, formatString As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = dataMember
            Me.FormatString = formatString
        End Sub
    End Class

    Public Class XRBindingCollection
        Inherits DXCollection(Of XRBinding)
    End Class

    Public Class StylePriority
        Public Property UseFont As Boolean = True
        Public Property UseForeColor As Boolean = True
        Public Property UseBackColor As Boolean = True
        Public Property UseBorders As Boolean = True
        Public Property UseTextAlignment As Boolean = True
        Public Property UsePadding As Boolean = True
    End Class

    Public Class XRControlStyle
        Inherits Component

        Public Property Name As String = ""
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Empty
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Single = 1
        Public Property Borders As BorderSide
    End Class

    Public Class XRControlStyleSheet
        Inherits XRCollectionBase(Of XRControlStyle)
    End Class

    Public Class XRControlCollection
        Inherits XRCollectionBase(Of XRControl)
    End Class

    ''' <summary>Base of every report element; sizes are in the report's units (see <see cref="XtraReport.Dpi"/>).</summary>
    Public Class XRControl
        Inherits Component
        Implements ISupportInitialize

        Friend X As Single
        Friend Y As Single
        Friend W As Single = 100
        Friend H As Single = 23
        Friend FontSet As Font
        Friend ForeSet As Color = Color.Empty
        Friend BackSet As Color = Color.Empty
        Friend BordersSet As Boolean
        Friend AlignSet As Boolean
        Private _borders As BorderSide
        Private _align As TextAlignment = TextAlignment.TopLeft
        Friend Parent As XRControl

        Public Event BeforePrint As PrintEventHandler

        Public Property Name As String = ""
        Public Overridable Property Text As String = ""
        Public Property Dpi As Single
        Public Property Visible As Boolean = True
        Public Property Multiline As Boolean
        Public Property CanGrow As Boolean = True
        Public Property KeepTogether As Boolean
        Public Property StyleName As String = ""
        Friend BorderColor As Color = Color.Black
        Friend BorderWidth As Single = 1
        Public Property Padding As PaddingInfo
        Public Property SnapLinePadding As PaddingInfo
        Public Property AnchorVertical As VerticalAnchorStyles
        Public ReadOnly Property StylePriority As New StylePriority()
        Public ReadOnly Property DataBindings As New XRBindingCollection()
        Public ReadOnly Property Controls As New XRControlCollection()

        Public Sub New()
            Controls.ItemAdded = Sub(c) c.Parent = Me
        End Sub

        Public Property Font As Font
            Get
                If FontSet IsNot Nothing Then Return FontSet
                If Parent IsNot Nothing Then Return Parent.Font
                Return New Font("Times New Roman", 9.75F)
            End Get
            Set(value As Font)
                FontSet = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                If Not ForeSet.IsEmpty Then Return ForeSet
                If Parent IsNot Nothing Then Return Parent.ForeColor
                Return Color.Black
            End Get
            Set(value As Color)
                ForeSet = value
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return If(BackSet.IsEmpty, Color.Transparent, BackSet)
            End Get
            Set(value As Color)
                BackSet = value
            End Set
        End Property

        Public Property Borders As BorderSide
            Get
                Return _borders
            End Get
            Set(value As BorderSide)
                _borders = value
                BordersSet = True
            End Set
        End Property

        Public Property TextAlignment As TextAlignment
            Get
                Return _align
            End Get
            Set(value As TextAlignment)
                _align = value
                AlignSet = True
            End Set
        End Property

        Public Property LocationFloat As PointFloat
            Get
                Return New PointFloat(X, Y)
            End Get
            Set(value As PointFloat)
                X = value.X
                Y = value.Y
            End Set
        End Property

        Public Property Location As Point
            Get
                Return New Point(CInt(X), CInt(Y))
            End Get
            Set(value As Point)
                X = value.X
                Y = value.Y
            End Set
        End Property

        Public Property SizeF As SizeF
            Get
                Return New SizeF(W, H)
            End Get
            Set(value As SizeF)
                W = value.Width
                H = value.Height
            End Set
        End Property

        Public Property Size As Size
            Get
                Return New Size(CInt(W), CInt(H))
            End Get
            Set(value As Size)
                W = value.Width
                H = value.Height
            End Set
        End Property

        Public Property HeightF As Single
            Get
                Return H
            End Get
            Set(value As Single)
                H = value
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return CInt(H)
            End Get
            Set(value As Integer)
                H = value
            End Set
        End Property

        ''' <summary>The report this control belongs to.</summary>
        Friend ReadOnly Property Report As XtraReportBase
            Get
                Dim c As XRControl = Me
                While c IsNot Nothing
                    If TypeOf c Is XtraReportBase Then Return DirectCast(c, XtraReportBase)
                    c = c.Parent
                End While
                Return Nothing
            End Get
        End Property

        ''' <summary>Draws content of its own (a pivot grid); returns the height used, or -1 to be drawn as text.</summary>
        Friend Overridable Function RenderContent(r As RectangleF, k As Single, items As List(Of DocItem)) As Single
            Return -1
        End Function

        ''' <summary>Raises BeforePrint; returns False when a handler cancelled printing.</summary>
        Friend Function OnBeforePrint() As Boolean
            Dim e As New PrintEventArgs()
            RaiseEvent BeforePrint(Me, e)
            Return Not e.Cancel
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XRLabel
        Inherits XRControl
    End Class

    Public Class XRTableCell
        Inherits XRLabel

        Public Property Weight As Double = 1
    End Class

    Public Class XRTableCellCollection
        Inherits XRCollectionBase(Of XRTableCell)
    End Class

    Public Class XRTableRow
        Inherits XRControl

        Public Property Weight As Double = 1
        Public ReadOnly Property Cells As New XRTableCellCollection()

        Public Sub New()
            Cells.ItemAdded = Sub(c) c.Parent = Me
        End Sub
    End Class

    Public Class XRTableRowCollection
        Inherits XRCollectionBase(Of XRTableRow)
    End Class

    Public Class XRTable
        Inherits XRControl

        Public ReadOnly Property Rows As New XRTableRowCollection()

        Public Sub New()
            Rows.ItemAdded = Sub(r) r.Parent = Me
        End Sub
    End Class

    Public Class XRLine
        Inherits XRControl

    End Class

    Public Class XRPanel
        Inherits XRControl
    End Class

    Public Class XRPageBreak
        Inherits XRControl
    End Class

    Public Class XRPageInfo
        Inherits XRControl

        Public Property PageInfo As PageInfo = PageInfo.NumberOfTotal
        Public Property Format As String = ""
    End Class

    ''' <summary>
    ''' Unlike DevExpress's XRSubreport, this stub has no ReportSource property, so it cannot hold
    ''' the report it would embed.
    ''' </summary>
    Public Class XRSubreport
        Inherits XRControl
    End Class

    Public Class CalculatedField
        Inherits Component

        Public Property Name As String = ""
        Public Property Expression As String = ""
        Public Property DataSource As Object
        Public Property DataMember As String = ""
    End Class

    Public Class CalculatedFieldCollection
        Inherits XRCollectionBase(Of CalculatedField)
    End Class

    Public Class GroupField
        Friend ReadOnly FieldName As String
        Friend ReadOnly SortOrder As XRColumnSortOrder

        Public Sub New(fieldName As String, sortOrder As XRColumnSortOrder)
            Me.FieldName = fieldName
            Me.SortOrder = sortOrder
        End Sub
    End Class

    Public Class GroupFieldCollection
        Inherits DXCollection(Of GroupField)
    End Class

    Public Class MultiColumn
        Public Property ColumnCount As Integer = 1
        Public Property Mode As MultiColumnMode
    End Class

    Public Class Band
        Inherits XRControl

        Public Sub New()
            H = 100
        End Sub
    End Class

    Public Class BandCollection
        Inherits XRCollectionBase(Of Band)
    End Class

    Public Class DetailBand
        Inherits Band

        Public Property PrintOnEmptyDataSource As Boolean = True
        Public ReadOnly Property MultiColumn As New MultiColumn()
        Public ReadOnly Property SortFields As New GroupFieldCollection()
    End Class

    Public Class GroupHeaderBand
        Inherits Band

        Public Property GroupUnion As GroupUnion
        Public ReadOnly Property GroupFields As New GroupFieldCollection()
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    Public Class ReportHeaderBand
        Inherits Band
    End Class

    Public Class TopMarginBand
        Inherits Band
    End Class

    Public Class BottomMarginBand
        Inherits Band
    End Class

    ''' <summary>A band (report or detail report) with its own data and bands.</summary>
    Public Class XtraReportBase
        Inherits Band

        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Public Property DataAdapter As Object
        Public Property FilterString As String = ""
        Public ReadOnly Property Bands As New BandCollection()

        ''' <summary>The rows being printed and the position in them while the document is created.</summary>
        Friend Rows As New List(Of DataRowView)
        Friend RowIndex As Integer = -1

        Public Sub New()
            Bands.ItemAdded = Sub(b) b.Parent = Me
        End Sub

        ''' <summary>The data row being printed (a DataRowView), or Nothing.</summary>
        Public Function GetCurrentRow() As Object
            If RowIndex < 0 OrElse RowIndex >= Rows.Count Then Return Nothing
            Return Rows(RowIndex)
        End Function

        Public Function GetCurrentColumnValue(columnName As String) As Object
            Dim r = TryCast(GetCurrentRow(), DataRowView)
            If r Is Nothing OrElse Not r.Row.Table.Columns.Contains(columnName) Then Return Nothing
            Return r(columnName)
        End Function
    End Class

    Public Class DetailReportBand
        Inherits XtraReportBase

        Public Property Level As Integer
    End Class

    Public Class XtraReport
        Inherits XtraReportBase

        Private ReadOnly _ps As New PrintingSystem()
        Private _pageW As Integer
        Private _pageH As Integer

        Public Property Margins As New Margins(100, 100, 100, 100)
        Public Property PaperKind As PaperKind = PaperKind.Letter
        Public Property ReportUnit As ReportUnit
        Public Property RequestParameters As Boolean = True
        Public Property Version As String = ""
        Public ReadOnly Property Parameters As New DevExpress.XtraReports.Parameters.ParameterCollection()
        Public ReadOnly Property CalculatedFields As New CalculatedFieldCollection()
        Public ReadOnly Property StyleSheet As New XRControlStyleSheet()

        Public Sub New()
            Dpi = 100
        End Sub

        Public Property PageWidth As Integer
            Get
                If _pageW > 0 Then Return _pageW
                Dim s = PageSizes.SizeOf(PaperKind)
                Return CInt(s.Width * Dpi / 100)
            End Get
            Set(value As Integer)
                _pageW = value
            End Set
        End Property

        Public Property PageHeight As Integer
            Get
                If _pageH > 0 Then Return _pageH
                Dim s = PageSizes.SizeOf(PaperKind)
                Return CInt(s.Height * Dpi / 100)
            End Get
            Set(value As Integer)
                _pageH = value
            End Set
        End Property

        Public ReadOnly Property PrintingSystem As PrintingSystem
            Get
                Return _ps
            End Get
        End Property

        ''' <summary>Renders the pages from the data source.</summary>
        Public Sub CreateDocument()
            _ps.Document = New ReportRenderer(Me).Render()
        End Sub

        Private Sub EnsureDocument()
            If _ps.Document.Pages.Count = 0 Then CreateDocument()
        End Sub

        Public Sub ShowPreview()
            EnsureDocument()
            DocPreview.Show(_ps.Document, False)
        End Sub

        Public Sub ExportToPdf(path As String)
            EnsureDocument()
            _ps.ExportToPdf(path)
        End Sub
    End Class

End Namespace

' Stand-in for the DevExpress suite (editor settings: the RepositoryItem family behind every editor's Properties).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask

Namespace DevExpress.XtraEditors.Repository

    Public Enum ExportMode
        [Default] = 0
        Value = 1
        DisplayText = 2
    End Enum

    ''' <summary>An editor's settings; shared by the editor (Properties) and by grid columns and bar edit items.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Friend OwnerEdit As BaseEdit
        Private _readOnly As Boolean

        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject()
        Public ReadOnly Property AppearanceFocused As New AppearanceObject()
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject()
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property EditFormat As New FormatInfo()

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As BorderStyles
        Public Property ExportMode As ExportMode
        Public Property AllowFocused As Boolean = True
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public Property NullText As String = ""
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler

        Friend Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub

        Friend Sub RaiseEditValueChanging(sender As Object, e As ChangingEventArgs)
            RaiseEvent EditValueChanging(sender, e)
        End Sub

        ''' <summary>Tells the owning editor that a setting changed.</summary>
        Protected Friend Sub OnPropertiesChanged()
            If OwnerEdit IsNot Nothing AndAlso Not OwnerEdit.Initializing Then OwnerEdit.ApplyProperties()
        End Sub

        ''' <summary>The text shown for a value (display format applied).</summary>
        Public Overridable Function GetDisplayText(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            If DisplayFormat.FormatType <> FormatType.None AndAlso DisplayFormat.FormatString <> "" Then Return DisplayFormat.GetDisplayText(editValue)
            Return Convert.ToString(editValue)
        End Function

        ''' <summary>A new editor using these settings (grid cells, bar edit items).</summary>
        Friend Function CreateEditor() As BaseEdit
            Dim e = NewEditor()
            e.Properties.CopyFrom(Me)
            e.ApplyProperties()
            e.UpdateDisplay()
            Return e
        End Function

        ''' <summary>A new editor of the kind these settings belong to.</summary>
        Friend Overridable Function NewEditor() As BaseEdit
            Return New TextEdit()
        End Function

        ''' <summary>Takes over the plain settings of another item of the same kind.</summary>
        Friend Overridable Sub CopyFrom(source As RepositoryItem)
            NullText = source.NullText
            _readOnly = source.ReadOnly
            AllowNullInput = source.AllowNullInput
            DisplayFormat.FormatType = source.DisplayFormat.FormatType
            DisplayFormat.FormatString = source.DisplayFormat.FormatString
            EditFormat.FormatType = source.EditFormat.FormatType
            EditFormat.FormatString = source.EditFormat.FormatString
        End Sub

        ''' <summary>True between BeginInit and EndInit: the editor raises no value events meanwhile.</summary>
        Friend IsLoading As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            IsLoading = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            IsLoading = False
            OnPropertiesChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Public ReadOnly Property Mask As New MaskProperties()
        Public Property MaxLength As Integer
        Public Property PasswordChar As Char = ControlChars.NullChar
        Public Property CharacterCasing As CharacterCasing = CharacterCasing.Normal
        Public Property ValidateOnEnterKey As Boolean
        Public Property HideSelection As Boolean = True

        Friend Overrides Sub CopyFrom(source As RepositoryItem)
            MyBase.CopyFrom(source)
            Dim t = TryCast(source, RepositoryItemTextEdit)
            If t Is Nothing Then Return
            Mask.MaskType = t.Mask.MaskType
            Mask.EditMask = t.Mask.EditMask
            Mask.UseMaskAsDisplayFormat = t.Mask.UseMaskAsDisplayFormat
            MaxLength = t.MaxLength
            PasswordChar = t.PasswordChar
        End Sub

        Public Overrides Function GetDisplayText(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            If Mask.UseMaskAsDisplayFormat AndAlso Mask.EditMask <> "" AndAlso (Mask.MaskType = MaskType.Numeric OrElse Mask.MaskType = MaskType.DateTime) Then
                Dim v = editValue
                If Mask.MaskType = MaskType.Numeric AndAlso TypeOf v Is String Then
                    Dim d As Decimal
                    If Decimal.TryParse(CStr(v), d) Then v = d
                End If
                If TypeOf v Is IFormattable Then
                    Try
                        Return DirectCast(v, IFormattable).ToString(Mask.EditMask, Globalization.CultureInfo.CurrentCulture)
                    Catch ex As FormatException
                    End Try
                End If
            End If
            Return MyBase.GetDisplayText(editValue)
        End Function

        Friend Overrides Function NewEditor() As BaseEdit
            Return New TextEdit()
        End Function
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Public Sub New()
            Buttons.Add(New EditorButton())
            Buttons.DefaultsOnly = True
        End Sub

        Public ReadOnly Property Buttons As New EditorButtonCollection()

        ''' <summary>An editor made from these settings (a bar's editor) shows the designer's buttons too.</summary>
        Friend Overrides Sub CopyFrom(source As RepositoryItem)
            MyBase.CopyFrom(source)
            Dim b = TryCast(source, RepositoryItemButtonEdit)
            If b IsNot Nothing AndAlso Not b.Buttons.DefaultsOnly Then Buttons.AddRange(b.Buttons.ToArray())
        End Sub

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        ''' <summary>
        ''' Both events fire together on each call in this stub, ButtonPressed first. In DevExpress,
        ''' ButtonPressed fires when the mouse button goes down on an editor button, and ButtonClick
        ''' fires only once the button is released over it.
        ''' </summary>
        Friend Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(sender, e)
            RaiseEvent ButtonClick(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit

        Public Sub New()
            Buttons.Clear()
            Buttons.Add(New EditorButton(ButtonPredefines.Combo))
            Buttons.DefaultsOnly = True
        End Sub

        Public Property PopupSizeable As Boolean = True
        Public Property ShowPopupShadow As Boolean = True
        Public Property ImmediatePopup As Boolean
    End Class

    ''' <summary>
    ''' The DataMember of a BindingSource given to a control as its DataSource. Mono's BindingSource forgets it when
    ''' its DataSource is set after it (the designer's order) or, over another BindingSource, at EndInit: the name is
    ''' kept here, and Restore sets it again before the rows are read.
    ''' </summary>
    Friend NotInheritable Class KeptDataMember
        Private ReadOnly _bs As BindingSource
        Private _member As String

        Private Sub New(bs As BindingSource)
            _bs = bs
            _member = bs.DataMember
            AddHandler bs.DataMemberChanged, Sub(s, e) If bs.DataMember <> "" Then _member = bs.DataMember
        End Sub

        ''' <summary>The kept member of a BindingSource, or Nothing for any other data source.</summary>
        Friend Shared Function [Of](dataSource As Object) As KeptDataMember
            Dim bs = TryCast(dataSource, BindingSource)
            Return If(bs Is Nothing, Nothing, New KeptDataMember(bs))
        End Function

        Friend Sub Restore()
            If _bs.DataMember = "" AndAlso _member <> "" AndAlso _bs.DataSource IsNot Nothing AndAlso
               ListBindingHelper.GetListItemProperties(_bs.DataSource).Find(_member, False) IsNot Nothing Then _bs.DataMember = _member
        End Sub
    End Class

    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase

        Private _dataSource As Object
        Private _valueMember As String = ""
        Private _displayMember As String = ""
        Private _member As KeptDataMember

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                _member = KeptDataMember.Of(value)
                OnDataChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = If(value, "")
                OnDataChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = If(value, "")
                OnDataChanged()
            End Set
        End Property

        Public Property PopupWidth As Integer

        Friend DataChanged As Action

        Protected Sub OnDataChanged()
            DataChanged?.Invoke()
        End Sub

        ''' <summary>The rows of the data source.</summary>
        Friend Function GetRows() As IList
            If _dataSource Is Nothing Then Return New ArrayList()
            _member?.Restore()
            Dim l = TryCast(ListBindingHelper.GetList(_dataSource, ""), IList)
            Return If(l, New ArrayList())
        End Function

        Friend Function GetField(row As Object, field As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(field) Then Return row
            Dim pd = TypeDescriptor.GetProperties(row).Find(field, True)
            If pd Is Nothing Then Return Nothing
            Return pd.GetValue(row)
        End Function

        ''' <summary>The row whose ValueMember equals the value, or Nothing.</summary>
        Friend Function FindRow(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            ' An enum value (a field typed with the program's enum) finds the row of its number.
            If value.GetType().IsEnum Then value = Convert.ToInt64(value)
            For Each r In GetRows()
                Dim v = GetField(r, ValueMember)
                If v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso (v.Equals(value) OrElse Convert.ToString(v) = Convert.ToString(value)) Then Return r
            Next
            Return Nothing
        End Function

        Public Overrides Function GetDisplayText(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            Dim r = FindRow(editValue)
            If r Is Nothing Then Return If(_dataSource Is Nothing, Convert.ToString(editValue), NullText)
            Return Convert.ToString(GetField(r, If(DisplayMember <> "", DisplayMember, ValueMember)))
        End Function

    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public ReadOnly Property Columns As New LookUpColumnInfoCollection()
        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property ShowLines As Boolean = True
        Public Property DropDownRows As Integer = 7
        Public Property AutoSearchColumnIndex As Integer
        Public Property SortColumnIndex As Integer

        Friend Overrides Function NewEditor() As BaseEdit
            Dim e As New LookUpEdit()
            e.Properties.Assign(Me)
            Return e
        End Function

        Friend Sub Assign(source As RepositoryItemLookUpEdit)
            Columns.Clear()
            Columns.AddRange(source.Columns.ToArray())
            NullText = source.NullText
            ValueMember = source.ValueMember
            DisplayMember = source.DisplayMember
            DataSource = source.DataSource
        End Sub
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Public Property Caption As String = ""
        ''' <summary>
        ''' ValueChecked, ValueUnchecked, ValueGrayed and AllowGrayed are Friend in this stub, so
        ''' code outside this assembly cannot set them. DevExpress exposes them as public properties
        ''' of RepositoryItemCheckEdit.
        ''' </summary>
        Friend Property ValueChecked As Object = True
        Friend Property ValueUnchecked As Object = False
        Friend Property ValueGrayed As Object
        Friend Property AllowGrayed As Boolean
        Public Property GlyphAlignment As HorzAlignment
        Public Property NullStyle As StyleIndeterminate

        Friend Overrides Sub CopyFrom(source As RepositoryItem)
            MyBase.CopyFrom(source)
            Dim c = TryCast(source, RepositoryItemCheckEdit)
            If c Is Nothing Then Return
            Caption = c.Caption
            ValueChecked = c.ValueChecked
            ValueUnchecked = c.ValueUnchecked
            ValueGrayed = c.ValueGrayed
            AllowGrayed = c.AllowGrayed
        End Sub

        Friend Overrides Function NewEditor() As BaseEdit
            Return New CheckEdit()
        End Function
    End Class

    Public Class RepositoryItemBaseSpinEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemBaseSpinEdit

        Public Property Increment As Decimal = 1D
        Public Property IsFloatValue As Boolean = True
        Public Property MaxValue As Decimal
        Public Property MinValue As Decimal
        Public Property SpinStyle As SpinStyles

        Friend Overrides Sub CopyFrom(source As RepositoryItem)
            MyBase.CopyFrom(source)
            Dim s = TryCast(source, RepositoryItemSpinEdit)
            If s Is Nothing Then Return
            Increment = s.Increment
            IsFloatValue = s.IsFloatValue
            MaxValue = s.MaxValue
            MinValue = s.MinValue
        End Sub

        Friend Overrides Function NewEditor() As BaseEdit
            Return New SpinEdit()
        End Function
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase

        Public Property ShowWeekNumbers As Boolean
        Public Property WeekNumberRule As WeekNumberRule
        Public Property VistaDisplayMode As DefaultBoolean
        Public Property VistaEditTime As DefaultBoolean
        Public Property MinValue As Date
        Public Property MaxValue As Date
        Public ReadOnly Property VistaTimeProperties As New RepositoryItemTimeEdit()

        Public Overrides Function GetDisplayText(editValue As Object) As String
            If TypeOf editValue Is Date AndAlso (DisplayFormat.FormatType = FormatType.None OrElse DisplayFormat.FormatString = "") AndAlso Not Mask.UseMaskAsDisplayFormat Then
                Return CDate(editValue).ToShortDateString()
            End If
            Return MyBase.GetDisplayText(editValue)
        End Function

        Friend Overrides Function NewEditor() As BaseEdit
            Return New DateEdit()
        End Function
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase

        Public ReadOnly Property Items As New ComboBoxItemCollection()
        Public Property DropDownRows As Integer = 7
        Public Property Sorted As Boolean

        Friend Overrides Function NewEditor() As BaseEdit
            Dim e As New ComboBoxEdit()
            e.Properties.Items.AddRange(Items.ToArray())
            Return e
        End Function
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox

        Public Shadows ReadOnly Property Items As New ImageComboBoxItemCollection()
        Public Property SmallImages As Object
        Public Property GlyphAlignment As HorzAlignment

        Public Overrides Function GetDisplayText(editValue As Object) As String
            For Each it In Items
                If BaseEdit.SameValue(it.Value, editValue) Then Return it.Description
            Next
            Return MyBase.GetDisplayText(editValue)
        End Function

        Friend Overrides Function NewEditor() As BaseEdit
            Dim e As New ImageComboBoxEdit()
            e.Properties.Items.AddRange(Items.ToArray())
            Return e
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum WeekNumberRule
        [Default] = 0
        FirstDay = 1
        FirstFullWeek = 2
        FirstFourDayWeek = 3
    End Enum

    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub

        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub

        Public Sub New(fieldName As String, width As Integer, caption As String)
            Me.New(fieldName, caption)
            Me.Width = width
        End Sub

        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean, alignment As HorzAlignment)
            Me.New(fieldName, width, caption)
            Me.FormatType = formatType
            Me.FormatString = formatString
            Me.Visible = visible
            Me.Alignment = alignment
        End Sub

        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean, alignment As HorzAlignment, sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.New(fieldName, caption, width, formatType, formatString, visible, alignment)
            Me.SortOrder = sortOrder
        End Sub

        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 20
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        Public Property Visible As Boolean = True
        Public Property Alignment As HorzAlignment
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder

        ''' <summary>The column's text for a value, its format applied.</summary>
        Friend Function Format(value As Object) As String
            Dim fi As New FormatInfo() With {.FormatType = FormatType, .FormatString = FormatString}
            Return fi.GetDisplayText(value)
        End Function
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits DXCollection(Of LookUpColumnInfo)

        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class ComboBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Overrides Function ToString() As String
            Return Convert.ToString(Value)
        End Function
    End Class

    Public Class ComboBoxItemCollection
        Inherits DXCollection(Of Object)

        Friend Changed As Action

        Public Sub New()
            ItemAdded = Sub(o) Changed?.Invoke()
            ItemRemoved = Sub(o) Changed?.Invoke()
        End Sub

        ''' <summary>
        ''' BeginUpdate and EndUpdate do nothing in this stub, so Changed still fires once for each
        ''' item added or removed between them. In DevExpress, BeginUpdate holds back change
        ''' notifications until the matching EndUpdate, which then raises a single update.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
        End Sub
    End Class

    Public Class ImageComboBoxItem
        Inherits ComboBoxItem

        Public Sub New()
        End Sub
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub
        Public Sub New(description As String, value As Object)
            Me.New(description, value, -1)
        End Sub
        Public Property Description As String = ""
        Public Property ImageIndex As Integer = -1
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class ImageComboBoxItemCollection
        Inherits DXCollection(Of ImageComboBoxItem)

        Friend Changed As Action

        Public Sub New()
            ItemAdded = Sub(o) Changed?.Invoke()
            ItemRemoved = Sub(o) Changed?.Invoke()
        End Sub

        ''' <summary>
        ''' As in ComboBoxItemCollection, these are empty here, so every add or remove raises
        ''' Changed at once. DevExpress batches the changes between BeginUpdate and EndUpdate into a
        ''' single notification.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
        End Sub

    End Class

End Namespace

Namespace DevExpress.Data

    Public Enum ColumnSortOrder
        None = 0
        Ascending = 1
        Descending = 2
    End Enum

End Namespace

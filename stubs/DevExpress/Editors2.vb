' Stand-in for the DevExpress suite (more editors: radio group, list boxes, picture, progress, time, colour, checked combo, calc, track bar).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>Radio buttons for Properties.Items; EditValue is the picked item's Value.</summary>
    Public Class RadioGroup
        Inherits BaseEdit

        Private ReadOnly _panel As New TableLayoutPanel() With {.Dock = DockStyle.Fill}
        Private _updating As Boolean

        Public Sub New()
            Controls.Add(_panel)
            Properties.Items.Changed = AddressOf Rebuild
            Size = New Size(100, 96)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemRadioGroup()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property

        Public Event SelectedIndexChanged As EventHandler

        ''' <summary>The given Columns, else as many as it takes to show every item in the rows that fit the height.</summary>
        Private Function LayoutColumns() As Integer
            If Properties.Columns > 0 Then Return Properties.Columns
            Dim rowsFit = Math.Max(1, Height \ (Font.Height + 2))
            Return Math.Max(1, CInt(Math.Ceiling(Properties.Items.Count / rowsFit)))
        End Function

        ' The designers set the size after the items: the rows and columns follow it.
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If _panel.ColumnCount <> LayoutColumns() Then Rebuild()
        End Sub

        Private Sub Rebuild()
            _panel.SuspendLayout()
            _panel.Controls.Clear()
            _panel.ColumnStyles.Clear()
            _panel.RowStyles.Clear()
            Dim n = Properties.Items.Count
            Dim cols = LayoutColumns()
            Dim rows = Math.Max(1, CInt(Math.Ceiling(n / cols)))
            _panel.ColumnCount = cols
            _panel.RowCount = rows
            For i = 0 To cols - 1
                _panel.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
            Next
            For i = 0 To rows - 1
                _panel.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0F / rows))
            Next
            For i = 0 To n - 1
                Dim idx = i
                Dim it = Properties.Items(i)
                ' no margin above and below: a caption taller than what is left of its row is not drawn at all under Mono
                Dim rb As New RadioButton() With {.Text = it.Description, .AutoSize = True, .Enabled = it.Enabled, .Anchor = AnchorStyles.Left, .Margin = New Padding(0, 0, 6, 0)}
                AddHandler rb.CheckedChanged, Sub(s, e)
                                                  If _updating OrElse Not rb.Checked Then Return
                                                  SetEditValue(Properties.Items(idx).Value, False)
                                                  RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                                              End Sub
                _panel.Controls.Add(rb, i Mod cols, i \ cols)
            Next
            _panel.ResumeLayout()
            UpdateDisplay()
        End Sub

        Protected Friend Overrides Sub UpdateDisplay()
            _updating = True
            Try
                Dim sel = SelectedIndex
                For i = 0 To _panel.Controls.Count - 1
                    DirectCast(_panel.Controls(i), RadioButton).Checked = (i = sel)
                Next
            Finally
                _updating = False
            End Try
        End Sub

        Protected Friend Overrides Sub ApplyProperties()
            _panel.Enabled = Not Properties.ReadOnly
            Properties.Appearance.ApplyTo(_panel)
        End Sub

        Public Property SelectedIndex As Integer
            Get
                For i = 0 To Properties.Items.Count - 1
                    If SameValue(Properties.Items(i).Value, EditValue) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                Dim old = SelectedIndex
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value).Value, Nothing)
                If old <> SelectedIndex Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ''' <summary>Base of the list boxes, over a native ListBox.</summary>
    Public Class BaseListBoxControl
        Inherits BaseStyleControl

        Protected ReadOnly List As ListBox

        Public Sub New()
            List = CreateList()
            List.Dock = DockStyle.Fill
            List.IntegralHeight = False
            Controls.Add(List)
            AddHandler List.SelectedIndexChanged, Sub(s, e) RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            AddHandler List.SelectedValueChanged, Sub(s, e) RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
            AddHandler List.Click, Sub(s, e) OnClick(e)
            AddHandler List.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler List.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler List.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler List.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler List.MouseMove, Sub(s, e) OnMouseMove(e)
            AddHandler List.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler List.Enter, Sub(s, e) OnEnter(e)
            AddHandler List.Leave, Sub(s, e) OnLeave(e)
            AddHandler List.BindingContextChanged, Sub(s, e) HookCurrency()
            Size = New Size(120, 95)
        End Sub

        Private _cm As CurrencyManager

        ' A bound list selects the current row of its source once rows come in (the native list stays at -1 under Mono).
        Private Sub HookCurrency()
            If _cm IsNot Nothing Then RemoveHandler _cm.ListChanged, AddressOf OnSourceListChanged
            _cm = Nothing
            If List.DataSource Is Nothing OrElse List.BindingContext Is Nothing Then Return
            _cm = TryCast(List.BindingContext(List.DataSource), CurrencyManager)
            If _cm IsNot Nothing Then AddHandler _cm.ListChanged, AddressOf OnSourceListChanged
        End Sub

        Private Sub OnSourceListChanged(sender As Object, e As ListChangedEventArgs)
            If List.SelectedIndex < 0 AndAlso _cm.Position >= 0 AndAlso _cm.Position < List.Items.Count Then List.SelectedIndex = _cm.Position
        End Sub

        Protected Overridable Function CreateList() As ListBox
            Return New ListBox()
        End Function

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Private _items As ListBoxItemCollection

        Public ReadOnly Property Items As ListBoxItemCollection
            Get
                If _items Is Nothing Then _items = CreateItems()
                Return _items
            End Get
        End Property

        Protected Overridable Function CreateItems() As ListBoxItemCollection
            Return New ListBoxItemCollection(List)
        End Function

        Public Property DataSource As Object
            Get
                Return List.DataSource
            End Get
            Set(value As Object)
                List.DataSource = value
                HookCurrency()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return List.DisplayMember
            End Get
            Set(value As String)
                List.DisplayMember = value
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return List.ValueMember
            End Get
            Set(value As String)
                List.ValueMember = value
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return List.SelectedIndex
            End Get
            Set(value As Integer)
                List.SelectedIndex = value
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return List.SelectedItem
            End Get
            Set(value As Object)
                List.SelectedItem = value
            End Set
        End Property

        ''' <summary>The text of the selected item (DlgEmployeeIdentification.SelectedEmployee reads it).</summary>
        Public Overrides Property Text As String
            Get
                Return If(List Is Nothing OrElse List.SelectedItem Is Nothing, "", List.GetItemText(List.SelectedItem))
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        Public Property SelectedValue As Object
            Get
                If List.DataSource Is Nothing Then
                    Dim it = List.SelectedItem
                    Dim lbi = TryCast(it, ListBoxItem)
                    If lbi IsNot Nothing Then Return lbi.Value
                    Return it
                End If
                Return List.SelectedValue
            End Get
            Set(value As Object)
                If List.DataSource Is Nothing Then
                    List.SelectedItem = value
                Else
                    List.SelectedValue = value
                End If
            End Set
        End Property

        Public Property SelectionMode As SelectionMode
            Get
                Return List.SelectionMode
            End Get
            Set(value As SelectionMode)
                List.SelectionMode = value
            End Set
        End Property

        Public Property HorizontalScrollbar As Boolean
            Get
                Return List.HorizontalScrollbar
            End Get
            Set(value As Boolean)
                List.HorizontalScrollbar = value
            End Set
        End Property

        Public Property ItemHeight As Integer
            Get
                Return List.ItemHeight
            End Get
            Set(value As Integer)
                If value > 0 Then List.ItemHeight = value
            End Set
        End Property

        Public Property TopIndex As Integer
            Get
                Return List.TopIndex
            End Get
            Set(value As Integer)
                List.TopIndex = value
            End Set
        End Property

        Public ReadOnly Property ItemCount As Integer
            Get
                Return List.Items.Count
            End Get
        End Property


        Public Function FindStringExact(s As String) As Integer
            Return List.FindStringExact(s)
        End Function

        Public Function FindStringExact(s As String, startIndex As Integer) As Integer
            Return List.FindStringExact(s, startIndex - 1)
        End Function

        Public Sub SetSelected(index As Integer, value As Boolean)
            List.SetSelected(index, value)
        End Sub

        Public Overrides Property AllowDrop As Boolean
            Get
                Return List.AllowDrop
            End Get
            Set(value As Boolean)
                List.AllowDrop = value
            End Set
        End Property

    End Class

    Public Class ListBoxControl
        Inherits BaseListBoxControl
    End Class

    Public Class BaseImageListBoxControl
        Inherits BaseListBoxControl

        ''' <summary>
        ''' The image list is only stored and never drawn in this stub, unlike DevExpress, whose
        ''' image list box shows the image at each item's ImageIndex beside its text.
        ''' </summary>
        Public Property ImageList As Object
    End Class

    Public Class ImageListBoxControl
        Inherits BaseImageListBoxControl

        Protected Overrides Function CreateItems() As ListBoxItemCollection
            Return New ImageListBoxItemCollection(List)
        End Function

        Public Shadows ReadOnly Property Items As ImageListBoxItemCollection
            Get
                Return DirectCast(MyBase.Items, ImageListBoxItemCollection)
            End Get
        End Property

        Public Shadows Property SelectedItem As ImageListBoxItem
            Get
                Return TryCast(List.SelectedItem, ImageListBoxItem)
            End Get
            Set(value As ImageListBoxItem)
                List.SelectedItem = value
            End Set
        End Property
    End Class

    Public Class BaseCheckedListBoxControl
        Inherits BaseListBoxControl

        Protected Overrides Function CreateItems() As ListBoxItemCollection
            Return New CheckedListBoxItemCollection(List)
        End Function

        Public Shadows ReadOnly Property Items As CheckedListBoxItemCollection
            Get
                Return DirectCast(MyBase.Items, CheckedListBoxItemCollection)
            End Get
        End Property

        Protected Overrides Function CreateList() As ListBox
            Dim l As New CheckedListBox()
            AddHandler l.ItemCheck, AddressOf List_ItemCheck
            Return l
        End Function

        Private ReadOnly Property CheckedList As CheckedListBox
            Get
                Return DirectCast(List, CheckedListBox)
            End Get
        End Property

        Public Event ItemCheck As DevExpress.XtraEditors.Controls.ItemCheckEventHandler
        Public Event ItemChecking As ItemCheckingEventHandler

        Private Sub List_ItemCheck(sender As Object, e As System.Windows.Forms.ItemCheckEventArgs)
            If Items.Syncing Then Return
            Dim ce As New ItemCheckingEventArgs(e.Index, e.NewValue, e.CurrentValue)
            RaiseEvent ItemChecking(Me, ce)
            If ce.Cancel Then
                e.NewValue = e.CurrentValue
                Return
            End If
            Dim item = TryCast(List.Items(e.Index), CheckedListBoxItem)
            If item IsNot Nothing Then item.SetStateQuietly(e.NewValue)
            BeginInvoke(New Action(Sub() RaiseEvent ItemCheck(Me, New DevExpress.XtraEditors.Controls.ItemCheckEventArgs(e.Index, e.NewValue))))
        End Sub

        Public Property CheckOnClick As Boolean
            Get
                Return CheckedList.CheckOnClick
            End Get
            Set(value As Boolean)
                CheckedList.CheckOnClick = value
            End Set
        End Property


    End Class

    Public Class CheckedListBoxControl
        Inherits BaseCheckedListBoxControl
    End Class

    ''' <summary>An image editor: EditValue an Image or its bytes.</summary>
    Public Class PictureEdit
        Inherits BaseEdit

        Private ReadOnly _box As New PictureBox() With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}

        Public Sub New()
            Controls.Add(_box)
            AddHandler _box.Click, Sub(s, e) OnClick(e)
            AddHandler _box.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler _box.MouseDown, Sub(s, e) OnMouseDown(e)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPictureEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property

        Public Property Image As Image
            Get
                Return _box.Image
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property

        Protected Friend Overrides Sub UpdateDisplay()
            Dim v = EditValue
            If TypeOf v Is Image Then
                _box.Image = DirectCast(v, Image)
            ElseIf TypeOf v Is Byte() AndAlso DirectCast(v, Byte()).Length > 0 Then
                Try
                    _box.Image = Image.FromStream(New IO.MemoryStream(DirectCast(v, Byte())))
                Catch ex As ArgumentException
                    _box.Image = Nothing
                End Try
            Else
                _box.Image = Nothing
            End If
        End Sub

        Protected Friend Overrides Sub ApplyProperties()
            ' StretchHorizontal, StretchVertical and Squeeze all fall to Zoom in this stub, unlike
            ' DevExpress, which stretches along one axis for the first two and shows a small image
            ' at its own size under Squeeze. ShowMenu is never read either, so no context menu
            ' appears, unlike DevExpress, which by default offers a menu for cut, copy, paste,
            ' load and save.
            Select Case Properties.SizeMode
                Case PictureSizeMode.Clip : _box.SizeMode = PictureBoxSizeMode.Normal
                Case PictureSizeMode.Stretch : _box.SizeMode = PictureBoxSizeMode.StretchImage
                Case Else : _box.SizeMode = PictureBoxSizeMode.Zoom
            End Select
            If Not Properties.Appearance.BackColor.IsEmpty Then _box.BackColor = Properties.Appearance.BackColor
        End Sub
    End Class

    ''' <summary>A progress bar: EditValue is the position.</summary>
    Public Class ProgressBarControl
        Inherits BaseEdit

        Protected ReadOnly Bar As New ProgressBar() With {.Dock = DockStyle.Fill}

        Public Sub New()
            Controls.Add(Bar)
            Size = New Size(100, 18)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemProgressBar()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemProgressBar)
            End Get
        End Property

        Public Property Position As Integer
            Get
                Return Bar.Value
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property

        Protected Friend Overrides Sub UpdateDisplay()
            Dim v = 0
            Try
                If EditValue IsNot Nothing AndAlso Not TypeOf EditValue Is DBNull Then v = Convert.ToInt32(EditValue)
            Catch ex As Exception
            End Try
            Bar.Value = Math.Max(Bar.Minimum, Math.Min(Bar.Maximum, v))
        End Sub

        ''' <summary>
        ''' ShowTitle is never read, so no percentage text is drawn on the bar in this stub, unlike
        ''' DevExpress, which shows the position as text over the bar when ShowTitle is True.
        ''' </summary>
        Protected Friend Overrides Sub ApplyProperties()
            Bar.Minimum = Properties.Minimum
            Bar.Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
            Bar.Step = Math.Max(1, Properties.Step)
        End Sub

    End Class

    Public Class MarqueeProgressBarControl
        Inherits ProgressBarControl

        Public Sub New()
            Bar.Style = ProgressBarStyle.Marquee
        End Sub
    End Class

    ''' <summary>A time editor: EditValue a Date whose time of day is edited.</summary>
    Public Class TimeEdit
        Inherits BaseSpinEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTimeEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTimeEdit)
            End Get
        End Property

        Public Property Time As Date
            Get
                If TypeOf EditValue Is Date Then Return CDate(EditValue)
                If TypeOf EditValue Is TimeSpan Then Return Date.MinValue.Add(DirectCast(EditValue, TimeSpan))
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function FormatValue(value As Object, editing As Boolean) As String
            If TypeOf value Is Date Then Return Properties.GetDisplayText(value)
            Return MyBase.FormatValue(value, editing)
        End Function

        Protected Overrides Function ParseText(text As String) As Object
            Return Properties.ParseTime(text, EditValue)
        End Function
    End Class

    ''' <summary>A colour editor: EditValue a Color; the button opens a colour dialog.</summary>
    Public Class ColorEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemColorEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemColorEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemColorEdit)
            End Get
        End Property

        Public Property Color As Color
            Get
                Dim v = EditValue
                If TypeOf v Is Color Then Return DirectCast(v, Color)
                If TypeOf v Is Integer Then Return Color.FromArgb(CInt(v))
                Return Color.Empty
            End Get
            Set(value As Color)
                EditValue = If(Properties.StoreColorAsInteger, CObj(value.ToArgb()), CObj(value))
            End Set
        End Property

        Protected Overrides Function FormatValue(value As Object, editing As Boolean) As String
            Dim c = Color
            If c.IsEmpty Then Return ""
            Return If(c.IsNamedColor, c.Name, String.Format("{0}, {1}, {2}", c.R, c.G, c.B))
        End Function

        Protected Overrides Function ParseText(text As String) As Object
            Return EditValue
        End Function

        Protected Friend Overrides Sub UpdateDisplay()
            MyBase.UpdateDisplay()
            Dim c = Color
            Inner.BackColor = If(c.IsEmpty OrElse c.A = 0, SystemColors.Window, Color.FromArgb(255, c))
        End Sub

        ''' <summary>
        ''' A standard Windows colour dialog stands in for the drop-down palette that DevExpress
        ''' shows under the edit, with its Custom, Web and System tabs.
        ''' </summary>
        Public Overrides Sub ShowPopup()
            If Properties.ReadOnly OrElse Not OnQueryPopUp() Then Return
            Using dlg As New ColorDialog() With {.Color = Color, .FullOpen = True}
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then Color = dlg.Color
            End Using
            OnPopupClosed()
        End Sub
    End Class

    ''' <summary>A drop-down of check boxes: EditValue the checked items' values joined by the separator.</summary>
    Public Class CheckedComboBoxEdit
        Inherits PopupBaseEdit

        Private _dropDown As ToolStripDropDown

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckedComboBoxEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckedComboBoxEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckedComboBoxEdit)
            End Get
        End Property

        Protected Overrides Function ParseText(text As String) As Object
            Return EditValue
        End Function

        Public Overrides Property Text As String
            Get
                Return Convert.ToString(EditValue)
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function FormatValue(value As Object, editing As Boolean) As String
            Return String.Join(Properties.SeparatorChar & " ", Properties.Items.Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) i.ToString()))
        End Function

        Public Overrides ReadOnly Property IsPopupOpen As Boolean
            Get
                Return _dropDown IsNot Nothing AndAlso _dropDown.Visible
            End Get
        End Property

        Private Sub TakeChecks()
            Dim vals = Properties.Items.Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) Convert.ToString(i.Value))
            SetEditValue(String.Join(Properties.SeparatorChar & " ", vals), True)
        End Sub

        Protected Friend Overrides Sub UpdateDisplay()
            Dim vals = Convert.ToString(EditValue).Split(Properties.SeparatorChar).Select(Function(s) s.Trim()).ToList()
            For Each it In Properties.Items
                it.CheckState = If(vals.Contains(Convert.ToString(it.Value)), CheckState.Checked, CheckState.Unchecked)
            Next
            MyBase.UpdateDisplay()
        End Sub

        Public Overrides Sub ShowPopup()
            If Properties.ReadOnly OrElse Not OnQueryPopUp() Then Return
            Dim list As New CheckedListBox() With {.CheckOnClick = True, .Width = Math.Max(Width, 150), .Height = Math.Min(300, 20 + 18 * Math.Max(1, Properties.Items.Count + 1)), .IntegralHeight = False}
            If Properties.SelectAllItemVisible Then list.Items.Add(If(Properties.SelectAllItemCaption <> "", Properties.SelectAllItemCaption, "(Select All)"))
            Dim offset = list.Items.Count
            For Each it In Properties.Items
                list.Items.Add(it, it.CheckState = CheckState.Checked)
            Next
            AddHandler list.ItemCheck, Sub(s, e)
                                           If e.Index < offset Then
                                               For i = offset To list.Items.Count - 1
                                                   DirectCast(list.Items(i), CheckedListBoxItem).CheckState = e.NewValue
                                               Next
                                               list.BeginInvoke(New Action(Sub()
                                                                               For i = offset To list.Items.Count - 1
                                                                                   list.SetItemCheckState(i, e.NewValue)
                                                                               Next
                                                                           End Sub))
                                           Else
                                               DirectCast(list.Items(e.Index), CheckedListBoxItem).CheckState = e.NewValue
                                           End If
                                       End Sub
            _dropDown = New ToolStripDropDown() With {.Padding = Padding.Empty}
            _dropDown.Items.Add(New ToolStripControlHost(list) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = list.Size})
            AddHandler _dropDown.Closed, Sub(s, e)
                                             TakeChecks()
                                             OnPopupClosed()
                                         End Sub
            _dropDown.Show(Me, New Point(0, Height))
        End Sub

        Public Overrides Sub ClosePopup()
            If _dropDown IsNot Nothing Then _dropDown.Close()
        End Sub

    End Class

    ''' <summary>A number editor with a calculator button (a plain number editor here).</summary>
    Public Class CalcEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCalcEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemCalcEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCalcEdit)
            End Get
        End Property

        Protected Overrides Function ParseText(text As String) As Object
            If text.Trim() = "" Then Return 0D
            Dim d As Decimal
            Dim t = text.Replace(CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol, "").Trim()
            If Decimal.TryParse(t, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d
            Return EditValue
        End Function

        Public Property Value As Decimal
            Get
                Try
                    Return If(EditValue Is Nothing OrElse TypeOf EditValue Is DBNull, 0D, Convert.ToDecimal(EditValue))
                Catch ex As Exception
                    Return 0D
                End Try
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property
    End Class

    ''' <summary>A track bar: EditValue the integer position.</summary>
    Public Class TrackBarControl
        Inherits BaseEdit

        Private ReadOnly _bar As New TrackBar() With {.Dock = DockStyle.Fill}
        Private _updating As Boolean

        Public Sub New()
            Controls.Add(_bar)
            AddHandler _bar.ValueChanged, Sub(s, e) If Not _updating Then SetEditValue(_bar.Value, False)
            EditValue = 0
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTrackBar()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemTrackBar
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTrackBar)
            End Get
        End Property

        Public Property Value As Integer
            Get
                Return _bar.Value
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property

        Protected Friend Overrides Sub UpdateDisplay()
            _updating = True
            Try
                Dim v = 0
                If EditValue IsNot Nothing AndAlso Not TypeOf EditValue Is DBNull Then v = Convert.ToInt32(EditValue)
                _bar.Value = Math.Max(_bar.Minimum, Math.Min(_bar.Maximum, v))
            Finally
                _updating = False
            End Try
        End Sub

        Protected Friend Overrides Sub ApplyProperties()
            _bar.Minimum = Properties.Minimum
            _bar.Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
            _bar.TickFrequency = Math.Max(1, Properties.TickFrequency)
            _bar.LargeChange = Math.Max(1, Properties.LargeChange)
            _bar.Enabled = Not Properties.ReadOnly
        End Sub
    End Class

    Public Class VScrollBar
        Inherits System.Windows.Forms.VScrollBar
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum PictureSizeMode
        Clip = 0
        Stretch = 1
        Zoom = 2
        StretchHorizontal = 3
        StretchVertical = 4
        Squeeze = 5
    End Enum

    Public Enum PictureStoreMode
        [Default] = 0
        [Object] = 1
        ByteArray = 2
        Image = 3
    End Enum

    Public Enum ProgressViewStyle
        [Default] = 0
        Solid = 1
        Broken = 2
    End Enum

    Public Enum SpinStyles
        Vertical = 0
        Horizontal = 1
    End Enum

    Public Enum StyleIndeterminate
        Inactive = 0
        Grayed = 1
        Unchecked = 2
    End Enum

    Public Enum EditValueChangedFiringMode
        [Default] = 0
        Buffered = 1
    End Enum

    Public Class RadioGroupItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Sub New(value As Object, description As String, enabled As Boolean)
            Me.New(value, description)
            Me.Enabled = enabled
        End Sub
        Public Property Value As Object
        Public Property Description As String = ""
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
    End Class

    Public Class RadioGroupItemCollection
        Inherits DXCollection(Of RadioGroupItem)

        Friend Changed As Action

        Public Sub New()
            ItemAdded = Sub(i) Changed?.Invoke()
            ItemRemoved = Sub(i) Changed?.Invoke()
        End Sub

    End Class

    Public Class ListBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Property Tag As Object
        Public Overrides Function ToString() As String
            Return Convert.ToString(Value)
        End Function
    End Class

    Public Class ImageListBoxItem
        Inherits ListBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            MyBase.New(value)
        End Sub
        Public Sub New(value As Object, imageIndex As Integer)
            MyBase.New(value)
            Me.ImageIndex = imageIndex
        End Sub
        Public Sub New(value As Object, description As String, imageIndex As Integer)
            MyBase.New(value)
            Me.Description = description
            Me.ImageIndex = imageIndex
        End Sub
        Public Property ImageIndex As Integer = -1
        Public Property Description As String
        Public Overrides Function ToString() As String
            Return If(String.IsNullOrEmpty(Description), MyBase.ToString(), Description)
        End Function
    End Class

    Public Class CheckedListBoxItem
        Inherits ListBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            MyBase.New(value)
        End Sub
        Public Sub New(value As Object, isChecked As Boolean)
            MyBase.New(value)
            CheckState = If(isChecked, CheckState.Checked, CheckState.Unchecked)
        End Sub
        Public Sub New(value As Object, description As String)
            MyBase.New(value)
            Me.Description = description
        End Sub
        Public Sub New(value As Object, description As String, checkState As CheckState)
            MyBase.New(value)
            Me.Description = description
            Me.CheckState = checkState
        End Sub
        Public Property Description As String
        ''' <summary>
        ''' Enabled is only stored and never passed to the native list, so a user can still tick an
        ''' item set to False in this stub, unlike DevExpress, which greys such an item and keeps it
        ''' from being toggled.
        ''' </summary>
        Public Property Enabled As Boolean = True
        Friend StateChanged As Action(Of CheckedListBoxItem, CheckState)
        Private _checkState As CheckState

        ''' <summary>Set in code on an item of a list, the list takes it and raises ItemChecking and ItemCheck.</summary>
        Public Property CheckState As CheckState
            Get
                Return _checkState
            End Get
            Set(value As CheckState)
                If StateChanged Is Nothing Then _checkState = value Else StateChanged(Me, value)
            End Set
        End Property

        Friend Sub SetStateQuietly(value As CheckState)
            _checkState = value
        End Sub

        Public Overrides Function ToString() As String
            Return If(String.IsNullOrEmpty(Description), MyBase.ToString(), Description)
        End Function
    End Class

    Public Class ItemCheckEventArgs
        Inherits EventArgs
        Public Sub New(index As Integer, state As CheckState)
            Me.Index = index
            Me.State = state
        End Sub
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property State As CheckState
    End Class

    Public Delegate Sub ItemCheckEventHandler(sender As Object, e As ItemCheckEventArgs)

    Public Class ItemCheckingEventArgs
        Inherits CancelEventArgs
        Public Sub New(index As Integer, newValue As CheckState, oldValue As CheckState)
            Me.Index = index
            Me.NewValue = newValue
            Me.OldValue = oldValue
        End Sub
        Public ReadOnly Property Index As Integer
        Public Property NewValue As CheckState
        Public ReadOnly Property OldValue As CheckState
    End Class

    Public Delegate Sub ItemCheckingEventHandler(sender As Object, e As ItemCheckingEventArgs)

    ''' <summary>A list box's items, kept in its native list.</summary>
    Public Class ListBoxItemCollection
        Implements IEnumerable

        Protected ReadOnly Native As ListBox
        Friend Syncing As Boolean

        Friend Sub New(native As ListBox)
            Me.Native = native
        End Sub

        Default Public Property Item(index As Integer) As Object
            Get
                Return Native.Items(index)
            End Get
            Set(value As Object)
                Native.Items(index) = value
                OnItemPlaced(index)
            End Set
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Native.Items.Count
            End Get
        End Property

        Public Function Add(item As Object) As Integer
            Dim i = Native.Items.Add(item)
            OnItemPlaced(i)
            Return i
        End Function

        Public Sub AddRange(items As Object())
            For Each it In items
                Add(it)
            Next
        End Sub

        Public Sub Insert(index As Integer, item As Object)
            Native.Items.Insert(index, item)
            OnItemPlaced(index)
        End Sub

        Public Sub Remove(item As Object)
            Native.Items.Remove(item)
        End Sub

        Public Sub RemoveAt(index As Integer)
            Native.Items.RemoveAt(index)
        End Sub

        Public Sub Clear()
            Native.Items.Clear()
        End Sub

        Public Function IndexOf(item As Object) As Integer
            Return Native.Items.IndexOf(item)
        End Function

        Public Function Contains(item As Object) As Boolean
            Return Native.Items.Contains(item)
        End Function

        Public Sub BeginUpdate()
            Native.BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            Native.EndUpdate()
        End Sub

        Protected Overridable Sub OnItemPlaced(index As Integer)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Native.Items.GetEnumerator()
        End Function
    End Class

    Public Class ImageListBoxItemCollection
        Inherits ListBoxItemCollection

        Friend Sub New(native As ListBox)
            MyBase.New(native)
        End Sub

        Public Overloads Function Add(value As Object, imageIndex As Integer) As Integer
            Return Add(New ImageListBoxItem(value, imageIndex))
        End Function
    End Class

    ''' <summary>A checked list's items: CheckedListBoxItems whose CheckState shows in the list.</summary>
    Public Class CheckedListBoxItemCollection
        Inherits ListBoxItemCollection

        Friend Sub New(native As ListBox)
            MyBase.New(native)
        End Sub

        Default Public Shadows Property Item(index As Integer) As CheckedListBoxItem
            Get
                Return TryCast(Native.Items(index), CheckedListBoxItem)
            End Get
            Set(value As CheckedListBoxItem)
                MyBase.Item(index) = value
            End Set
        End Property

        Public Overloads Function Add(value As Object, isChecked As Boolean) As Integer
            Return Add(New CheckedListBoxItem(value, isChecked))
        End Function

        Public Overloads Function Add(value As Object, description As String) As Integer
            Return Add(New CheckedListBoxItem(value, description))
        End Function

        Public Overloads Function Add(value As Object, description As String, checkState As CheckState, enabled As Boolean) As Integer
            Return Add(New CheckedListBoxItem(value, description, checkState) With {.Enabled = enabled})
        End Function

        Public Overloads Sub AddRange(items As CheckedListBoxItem())
            For Each it In items
                Add(it)
            Next
        End Sub

        Protected Overrides Sub OnItemPlaced(index As Integer)
            Dim it = TryCast(Native.Items(index), CheckedListBoxItem)
            If it Is Nothing Then Return
            it.StateChanged = AddressOf SetState
            Syncing = True
            Try
                DirectCast(Native, CheckedListBox).SetItemCheckState(index, it.CheckState)
            Finally
                Syncing = False
            End Try
        End Sub

        Private Sub SetState(it As CheckedListBoxItem, value As CheckState)
            Dim idx = Native.Items.IndexOf(it)
            If idx < 0 Then it.SetStateQuietly(value) Else DirectCast(Native, CheckedListBox).SetItemCheckState(idx, value)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Public ReadOnly Property Items As New RadioGroupItemCollection()
        Public Property Columns As Integer
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Public Property SizeMode As PictureSizeMode = PictureSizeMode.Clip
        Public Property PictureAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property PictureStoreMode As PictureStoreMode
        Public Property ShowMenu As Boolean = True
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem

        Public Property Minimum As Integer
        Public Property Maximum As Integer = 100
        Public Property [Step] As Integer = 10
        Public Property ShowTitle As Boolean
        Public Property ProgressViewStyle As ProgressViewStyle

        Friend Overrides Function NewEditor() As BaseEdit
            Dim e As New ProgressBarControl()
            e.Properties.Minimum = Minimum
            e.Properties.Maximum = Maximum
            e.ApplyProperties()
            Return e
        End Function
    End Class

    ''' <summary>A time editor's settings, its own and a grid column's: the time of day in the edit mask, else the display format, else the short time.</summary>
    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemBaseSpinEdit

        Friend Overrides Function NewEditor() As BaseEdit
            Return New TimeEdit()
        End Function

        Private Function TimeFormat() As String
            If Not String.IsNullOrEmpty(Mask.EditMask) Then Return Mask.EditMask
            If Not String.IsNullOrEmpty(DisplayFormat.FormatString) Then Return DisplayFormat.FormatString
            Return "t"
        End Function

        Public Overrides Function GetDisplayText(editValue As Object) As String
            If Not TypeOf editValue Is Date Then Return MyBase.GetDisplayText(editValue)
            Try
                Return CDate(editValue).ToString(TimeFormat(), CultureInfo.CurrentCulture)
            Catch ex As FormatException
                Return CDate(editValue).ToShortTimeString()
            End Try
        End Function

        ''' <summary>The typed time of day on the date of the edited value (today when it has none).</summary>
        Friend Function ParseTime(text As String, editValue As Object) As Object
            If text.Trim() = "" Then Return Nothing
            Dim d As Date
            If Date.TryParseExact(text, TimeFormat(), CultureInfo.CurrentCulture, DateTimeStyles.NoCurrentDateDefault, d) OrElse
               Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.NoCurrentDateDefault, d) Then
                Dim baseDate = If(TypeOf editValue Is Date, CDate(editValue).Date, Date.Today)
                Return baseDate.Add(d.TimeOfDay)
            End If
            Return editValue
        End Function
    End Class

    Public Class RepositoryItemColorEdit
        Inherits RepositoryItemPopupBase

        Public Property StoreColorAsInteger As Boolean

        Friend Overrides Function NewEditor() As BaseEdit
            Return New ColorEdit()
        End Function
    End Class

    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemPopupBase

        Public ReadOnly Property Items As New CheckedComboBoxItemCollection()
        Public Property SeparatorChar As Char = ","c
        Public Property SelectAllItemCaption As String = ""
        Public Property SelectAllItemVisible As Boolean = True
        Public Property ShowPopupCloseButton As Boolean = True
        Public Property PopupFormMinSize As Size
    End Class

    Public Class CheckedComboBoxItemCollection
        Inherits DXCollection(Of CheckedListBoxItem)

        Public Overloads Sub Add(value As Object)
            Dim it = TryCast(value, CheckedListBoxItem)
            MyBase.Add(If(it, New CheckedListBoxItem(value)))
        End Sub

        Public Overloads Sub Add(value As Object, description As String)
            MyBase.Add(New CheckedListBoxItem(value, description))
        End Sub
    End Class

    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemPopupBase
    End Class

    Public Class RepositoryItemTrackBar
        Inherits RepositoryItem

        Public Property Minimum As Integer
        Public Property Maximum As Integer = 10
        Public Property TickFrequency As Integer = 1
        Public Property LargeChange As Integer = 5
    End Class

    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public Property View As DevExpress.XtraGrid.Views.Grid.GridView
    End Class

    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemComboBox
    End Class

    Public Class RepositoryItemRichTextEdit
        Inherits RepositoryItem
    End Class

End Namespace

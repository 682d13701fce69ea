' Stand-in for the DevExpress suite (editors: button, popup, lookup, combo, date, time, spin, memo, check editors over native controls).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>A text editor with its editor buttons on the side, raising ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit

        Private ReadOnly _buttonPanel As New FlowLayoutPanel() With {.Dock = DockStyle.Right, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .WrapContents = False, .Margin = Padding.Empty, .Padding = Padding.Empty}

        Public Sub New()
            Controls.Add(_buttonPanel)
            _buttonPanel.SendToBack()
            Properties.Buttons.Changed = AddressOf RebuildButtons
            RebuildButtons()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemButtonEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Public Event ButtonClick As ButtonPressedEventHandler

        ''' <summary>True for the button that opens the popup (a native drop-down arrow serves it where there is one).</summary>
        Protected Overridable Function IsNativeButton(b As EditorButton) As Boolean
            Return False
        End Function

        Friend Sub RebuildButtons()
            _buttonPanel.Controls.Clear()
            For Each b In Properties.Buttons
                If Not b.Visible OrElse IsNativeButton(b) Then Continue For
                Dim eb = b
                ' Each editor button is a plain WinForms Button showing its caption, its image or
                ' a one-character text glyph, rather than a skinned DevExpress button. A button
                ' whose Width is 0 falls back to 20 pixels.
                Dim btn As New Button() With {.Width = If(b.Width > 0, b.Width, 20), .Height = Math.Max(18, Height - 2), .Margin = Padding.Empty, .Padding = Padding.Empty, .Enabled = b.Enabled, .TabStop = False, .Font = New Font(SystemFonts.DefaultFont.FontFamily, 7.0F)}
                btn.Text = If(b.Caption <> "", b.Caption, ButtonGlyph(b.Kind))
                If b.Image IsNot Nothing Then btn.Image = b.Image : btn.Text = ""
                If b.Caption <> "" Then btn.AutoSize = True
                AddHandler btn.Click, Sub(s, e) PerformButtonClick(eb)
                _buttonPanel.Controls.Add(btn)
            Next
        End Sub

        Private Shared Function ButtonGlyph(kind As ButtonPredefines) As String
            Select Case kind
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down : Return "v"
                Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear : Return "x"
                Case ButtonPredefines.Plus, ButtonPredefines.SpinUp, ButtonPredefines.Up : Return "+"
                Case ButtonPredefines.Minus, ButtonPredefines.SpinDown : Return "-"
                Case ButtonPredefines.Search : Return "?"
                Case ButtonPredefines.OK : Return "OK"
                Case ButtonPredefines.Left, ButtonPredefines.SpinLeft : Return "<"
                Case ButtonPredefines.Right, ButtonPredefines.SpinRight : Return ">"
                Case Else : Return "..."
            End Select
        End Function

        Friend Overridable Sub PerformButtonClick(b As EditorButton)
            Dim args As New ButtonPressedEventArgs(b)
            RaiseEvent ButtonClick(Me, args)
            Properties.RaiseButtonClick(Me, args)
        End Sub

    End Class

    ''' <summary>A button editor with a popup (opened by the Combo button).</summary>
    Public Class PopupBaseEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPopupBase()
        End Function

        Public Event QueryPopUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event Closed As EventHandler

        Public Overridable ReadOnly Property IsPopupOpen As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Asks the handlers whether the popup may open.</summary>
        Protected Function OnQueryPopUp() As Boolean
            Dim e As New CancelEventArgs()
            RaiseEvent QueryPopUp(Me, e)
            ' Popup is raised here, before anything is on screen: the native list opens after this
            ' returns, and DateEdit shows its calendar after this call. DevExpress raises Popup
            ' after the popup window has opened.
            If Not e.Cancel Then RaiseEvent Popup(Me, EventArgs.Empty)
            Return Not e.Cancel
        End Function

        Protected Sub OnPopupClosed()
            RaiseEvent Closed(Me, EventArgs.Empty)
        End Sub

        Friend Overrides Sub PerformButtonClick(b As EditorButton)
            If b.Kind = ButtonPredefines.Combo OrElse b.Kind = ButtonPredefines.DropDown Then
                MyBase.PerformButtonClick(b)
                ShowPopup()
            Else
                MyBase.PerformButtonClick(b)
            End If
        End Sub

        ''' <summary>
        ''' This and ClosePopup below are empty, and IsPopupOpen is fixed at False. A plain
        ''' PopupBaseEdit therefore never opens anything, unlike DevExpress's editor, which opens
        ''' its popup window; only the subclasses that override these show a drop-down.
        ''' </summary>
        Public Overridable Sub ShowPopup()
        End Sub

        Public Overridable Sub ClosePopup()
        End Sub
    End Class

    ''' <summary>A drop-down over a native ComboBox: the base of the lookup and combo editors.</summary>
    Public Class ComboHostEdit
        Inherits PopupBaseEdit

        Protected _updatingCombo As Boolean

        Protected Overrides Function CreateInner() As Control
            ' The popup is the native ComboBox list, not a DevExpress popup form. IsNativeButton
            ' keeps the Combo and DropDown editor buttons off the side panel, because the ComboBox
            ' draws its own arrow for them.
            Dim cb As New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList, .IntegralHeight = False}
            AddHandler cb.SelectedIndexChanged, Sub(s, e) If Not _updatingCombo Then OnComboSelected()
            AddHandler cb.DropDown, Sub(s, e) OnComboDropDown()
            AddHandler cb.DropDownClosed, Sub(s, e) OnPopupClosed()
            Return cb
        End Function

        Protected ReadOnly Property Combo As ComboBox
            Get
                Return DirectCast(Inner, ComboBox)
            End Get
        End Property

        Protected Overrides Function IsNativeButton(b As EditorButton) As Boolean
            Return b.Kind = ButtonPredefines.Combo OrElse b.Kind = ButtonPredefines.DropDown
        End Function

        Protected Overridable Sub OnComboSelected()
        End Sub

        Protected Overridable Sub OnComboDropDown()
            ' A cancelled QueryPopUp cannot stop the native list from starting to open. It is
            ' closed again on the next message loop pass, so the list may flash briefly, whereas
            ' in DevExpress a cancel keeps the popup from opening at all.
            If Not OnQueryPopUp() Then BeginInvoke(New Action(Sub() Combo.DroppedDown = False))
        End Sub

        Public Overrides ReadOnly Property IsPopupOpen As Boolean
            Get
                Return Combo.DroppedDown
            End Get
        End Property

        Public Overrides Sub ShowPopup()
            If Combo.IsHandleCreated Then Combo.DroppedDown = True
        End Sub

        Public Overrides Sub ClosePopup()
            If Combo.IsHandleCreated Then Combo.DroppedDown = False
        End Sub

        Protected Friend Overrides Sub ApplyProperties()
            Combo.Enabled = Not Properties.ReadOnly
            Properties.Appearance.ApplyTo(Combo)
        End Sub
    End Class

    ''' <summary>One row of a lookup's list: its value, its display text and the row itself.</summary>
    Friend Class LookUpListRow
        Public Row As Object
        Public Value As Object
        Public Display As String
        Public Overrides Function ToString() As String
            Return Display
        End Function
    End Class

    Public Class LookUpEditBase
        Inherits ComboHostEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEditBase()
        End Function
    End Class

    ''' <summary>A lookup: shows the DisplayMember of the row whose ValueMember equals EditValue; the list shows the rows' columns.</summary>
    Public Class LookUpEdit
        Inherits LookUpEditBase

        Private _boundList As IBindingList
        Private _reloadPending As Boolean

        Public Sub New()
            Properties.DataChanged = Sub() ReloadRows()
            Combo.DrawMode = DrawMode.OwnerDrawFixed
            AddHandler Combo.DrawItem, AddressOf Combo_DrawItem
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property

        ''' <summary>Refills the list from the data source and shows the current value.</summary>
        Friend Sub ReloadRows()
            _reloadPending = False
            _updatingCombo = True
            Try
                Combo.Items.Clear()
                Dim p = Properties
                Dim bl = TryCast(ListBindingHelper.GetList(p.DataSource, ""), IBindingList)
                If bl IsNot _boundList Then
                    If _boundList IsNot Nothing Then RemoveHandler _boundList.ListChanged, AddressOf BoundList_ListChanged
                    _boundList = bl
                    If _boundList IsNot Nothing Then AddHandler _boundList.ListChanged, AddressOf BoundList_ListChanged
                End If
                Dim dm = If(p.DisplayMember <> "", p.DisplayMember, p.ValueMember)
                For Each r In p.GetRows()
                    Combo.Items.Add(New LookUpListRow() With {.Row = r, .Value = p.GetField(r, p.ValueMember), .Display = Convert.ToString(p.GetField(r, dm))})
                Next
                Dim w = 0
                For Each c In p.Columns
                    If c.Visible Then w += c.Width
                Next
                If p.PopupWidth > w Then w = p.PopupWidth
                Combo.DropDownWidth = Math.Max(Combo.Width, w)
                Combo.MaxDropDownItems = Math.Max(1, p.DropDownRows)
            Finally
                _updatingCombo = False
            End Try
            UpdateDisplay()
        End Sub

        ''' <summary>The rows changed: reloaded once the current change is over.</summary>
        Private Sub BoundList_ListChanged(sender As Object, e As ListChangedEventArgs)
            If _reloadPending Then Return
            _reloadPending = True
            If IsHandleCreated Then
                BeginInvoke(New Action(Sub() If _reloadPending Then ReloadRows()))
            End If
        End Sub

        Protected Friend Overrides Sub UpdateDisplay()
            If _reloadPending Then
                ReloadRows()
                Return
            End If
            _updatingCombo = True
            Try
                Dim idx = -1
                For i = 0 To Combo.Items.Count - 1
                    Dim lr = DirectCast(Combo.Items(i), LookUpListRow)
                    If lr.Value IsNot Nothing AndAlso Not TypeOf lr.Value Is DBNull AndAlso EditValue IsNot Nothing AndAlso
                       (lr.Value.Equals(EditValue) OrElse Convert.ToString(lr.Value) = Convert.ToString(EditValue)) Then
                        idx = i
                        Exit For
                    End If
                Next
                Combo.SelectedIndex = idx
                Combo.Invalidate()
            Finally
                _updatingCombo = False
            End Try
        End Sub

        Protected Overrides Sub OnComboSelected()
            If Combo.SelectedIndex < 0 Then Return
            SetEditValue(DirectCast(Combo.SelectedItem, LookUpListRow).Value, False)
        End Sub

        Protected Overrides Sub OnComboDropDown()
            ReloadRows()
            MyBase.OnComboDropDown()
        End Sub

        Private Sub Combo_DrawItem(sender As Object, e As DrawItemEventArgs)
            e.DrawBackground()
            Dim fore = If((e.State And DrawItemState.Selected) = DrawItemState.Selected, SystemColors.HighlightText, Combo.ForeColor)
            If e.Index < 0 Then
                If Properties.NullText <> "" Then TextRenderer.DrawText(e.Graphics, Properties.NullText, Combo.Font, e.Bounds, SystemColors.GrayText, TextFormatFlags.VerticalCenter)
                Return
            End If
            Dim lr = DirectCast(Combo.Items(e.Index), LookUpListRow)
            Dim cols = Properties.Columns.Where(Function(c) c.Visible).ToList()
            If (e.State And DrawItemState.ComboBoxEdit) = DrawItemState.ComboBoxEdit OrElse cols.Count = 0 Then
                TextRenderer.DrawText(e.Graphics, lr.Display, Combo.Font, e.Bounds, fore, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Else
                Dim x = e.Bounds.Left
                Dim total = cols.Sum(Function(c) Math.Max(c.Width, 1))
                For Each c In cols
                    ' The columns share the row's width in proportion to their Width, with a zero
                    ' width counted as 1. For example, widths 100 and 50 on a 300-pixel row get
                    ' 200 and 100 pixels. No header row is drawn, unlike DevExpress's lookup
                    ' popup, which shows column headers by default.
                    Dim w = CInt(e.Bounds.Width * Math.Max(c.Width, 1) / total)
                    Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis
                    If c.Alignment = HorzAlignment.Far Then flags = flags Or TextFormatFlags.Right
                    If c.Alignment = HorzAlignment.Center Then flags = flags Or TextFormatFlags.HorizontalCenter
                    TextRenderer.DrawText(e.Graphics, c.Format(Properties.GetField(lr.Row, c.FieldName)), Combo.Font, New Rectangle(x, e.Bounds.Top, w, e.Bounds.Height), fore, flags)
                    x += w
                Next
            End If
        End Sub

        Public Overrides Property Text As String
            Get
                If Properties Is Nothing Then Return MyBase.Text
                Return Properties.GetDisplayText(EditValue)
            End Get
            Set(value As String)
                For Each lr As LookUpListRow In Combo.Items
                    If lr.Display = value Then
                        EditValue = lr.Value
                        Return
                    End If
                Next
            End Set
        End Property

        Public Property ItemIndex As Integer
            Get
                Return Combo.SelectedIndex
            End Get
            Set(value As Integer)
                If Combo.Items.Count = 0 OrElse _reloadPending Then ReloadRows()
                If value >= 0 AndAlso value < Combo.Items.Count Then
                    EditValue = DirectCast(Combo.Items(value), LookUpListRow).Value
                Else
                    EditValue = Nothing
                End If
            End Set
        End Property

        Public Function GetSelectedDataRow() As Object
            Return Properties.FindRow(EditValue)
        End Function

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ReloadRows()
        End Sub
    End Class

    ''' <summary>A combo box editor: EditValue is the picked item or the typed text.</summary>
    Public Class ComboBoxEdit
        Inherits ComboHostEdit

        Public Sub New()
            Properties.Items.Changed = Sub() ReloadItems()
            AddHandler Combo.TextUpdate, Sub(s, e) If Not _updatingCombo Then SetEditValue(Combo.Text, False)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemComboBox()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Protected Overridable Sub ReloadItems()
            _updatingCombo = True
            Try
                Combo.Items.Clear()
                For Each it In Properties.Items
                    Combo.Items.Add(it)
                Next
            Finally
                _updatingCombo = False
            End Try
            UpdateDisplay()
        End Sub

        Protected Friend Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Combo.DropDownStyle = ComboBoxStyle.DropDown
            Combo.Sorted = Properties.Sorted
            Combo.MaxDropDownItems = Math.Max(1, Properties.DropDownRows)
            ReloadItems()
        End Sub

        Protected Friend Overrides Sub UpdateDisplay()
            _updatingCombo = True
            Try
                Dim idx = IndexOfValue(EditValue)
                Combo.SelectedIndex = idx
                If idx < 0 AndAlso Combo.DropDownStyle = ComboBoxStyle.DropDown Then Combo.Text = Properties.GetDisplayText(EditValue)
            Finally
                _updatingCombo = False
            End Try
        End Sub

        Protected Overridable Function IndexOfValue(v As Object) As Integer
            For i = 0 To Combo.Items.Count - 1
                If SameValue(Combo.Items(i), v) OrElse (v IsNot Nothing AndAlso Convert.ToString(Combo.Items(i)) = Convert.ToString(v) AndAlso TypeOf v Is String) Then Return i
            Next
            Return -1
        End Function

        Protected Overridable Function ValueOfItem(item As Object) As Object
            Return item
        End Function

        Private _selecting As Boolean

        Protected Overrides Sub OnComboSelected()
            _selecting = True
            Try
                If Combo.SelectedIndex >= 0 Then SetEditValue(ValueOfItem(Combo.SelectedItem), False)
            Finally
                _selecting = False
            End Try
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>An EditValue set in code that selects an item raises SelectedIndexChanged too.</summary>
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            If Not _selecting AndAlso Combo.SelectedIndex >= 0 Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Public Property SelectedIndex As Integer
            Get
                Return Combo.SelectedIndex
            End Get
            Set(value As Integer)
                _selecting = True
                Try
                    If value >= 0 AndAlso value < Combo.Items.Count Then
                        EditValue = ValueOfItem(Combo.Items(value))
                    Else
                        EditValue = Nothing
                    End If
                Finally
                    _selecting = False
                End Try
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return If(Combo.SelectedIndex >= 0, Combo.SelectedItem, EditValue)
            End Get
            Set(value As Object)
                Dim i = Combo.Items.IndexOf(value)
                SelectedIndex = i
                If i < 0 Then EditValue = value
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                If Combo Is Nothing Then Return MyBase.Text
                Return Combo.Text
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Public Shadows Property SelectionStart As Integer
            Get
                Return Combo.SelectionStart
            End Get
            Set(value As Integer)
                Combo.SelectionStart = value
            End Set
        End Property

        Public Shadows Property SelectionLength As Integer
            Get
                Return Combo.SelectionLength
            End Get
            Set(value As Integer)
                Combo.SelectionLength = value
            End Set
        End Property

        Public Shadows Property SelectedText As String
            Get
                Return Combo.SelectedText
            End Get
            Set(value As String)
                Combo.SelectedText = value
            End Set
        End Property
    End Class

    ''' <summary>A combo whose items carry a description and a value; EditValue is the value.</summary>
    Public Class ImageComboBoxEdit
        Inherits ComboBoxEdit

        Public Sub New()
            Properties.Items.Changed = Sub() ReloadItems()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemImageComboBox()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemImageComboBox)
            End Get
        End Property

        Protected Overrides Sub ReloadItems()
            _updatingCombo = True
            Try
                Combo.Items.Clear()
                For Each it In Properties.Items
                    Combo.Items.Add(it)
                Next
            Finally
                _updatingCombo = False
            End Try
            UpdateDisplay()
        End Sub

        Protected Friend Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            ' Items are drawn by the native combo, which shows only their text, so no item image
            ' appears. DevExpress's image combo draws each item's image next to its description.
            Combo.DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        Protected Overrides Function IndexOfValue(v As Object) As Integer
            For i = 0 To Combo.Items.Count - 1
                If SameValue(DirectCast(Combo.Items(i), ImageComboBoxItem).Value, v) Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Function ValueOfItem(item As Object) As Object
            Return DirectCast(item, ImageComboBoxItem).Value
        End Function

        Public Shadows Property SelectedItem As ImageComboBoxItem
            Get
                Return TryCast(Combo.SelectedItem, ImageComboBoxItem)
            End Get
            Set(value As ImageComboBoxItem)
                If value Is Nothing Then EditValue = Nothing Else EditValue = value.Value
            End Set
        End Property
    End Class

    ''' <summary>A date editor: typed dates parsed, the button drops a calendar.</summary>
    Public Class DateEdit
        Inherits PopupBaseEdit

        Private _dropDown As ToolStripDropDown

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemDateEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Public Property DateTime As Date
            Get
                If TypeOf EditValue Is Date Then Return CDate(EditValue)
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ParseText(text As String) As Object
            If text.Trim() = "" Then Return Nothing
            Dim d As Date
            If Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
            Return EditValue
        End Function

        Public Overrides ReadOnly Property IsPopupOpen As Boolean
            Get
                Return _dropDown IsNot Nothing AndAlso _dropDown.Visible
            End Get
        End Property

        Public Overrides Sub ShowPopup()
            If Properties.ReadOnly OrElse Not OnQueryPopUp() Then Return
            ' The calendar is a WinForms MonthCalendar hosted in a ToolStripDropDown, not
            ' DevExpress's own calendar. A new one is built on every opening, and picking a date
            ' stores only its date part, so any time of day in the old EditValue is lost.
            Dim cal As New MonthCalendar() With {.MaxSelectionCount = 1, .ShowWeekNumbers = Properties.ShowWeekNumbers}
            If TypeOf EditValue Is Date Then cal.SetDate(CDate(EditValue))
            Dim host As New ToolStripControlHost(cal) With {.Margin = Padding.Empty, .Padding = Padding.Empty}
            _dropDown = New ToolStripDropDown() With {.Padding = Padding.Empty}
            _dropDown.Items.Add(host)
            AddHandler cal.DateSelected, Sub(s, e)
                                             EditValue = e.Start.Date
                                             _dropDown.Close()
                                         End Sub
            AddHandler _dropDown.Closed, Sub(s, e) OnPopupClosed()
            _dropDown.Show(Me, New Point(0, Height))
        End Sub

        Public Overrides Sub ClosePopup()
            If _dropDown IsNot Nothing Then _dropDown.Close()
        End Sub
    End Class

    Public Class BaseSpinEdit
        Inherits ButtonEdit

        Public Sub New()
            ' The designer's buttons are cleared here, and SpinEdit then adds SpinUp and SpinDown.
            ' ButtonGlyph shows these as separate plain "+" and "-" buttons beside the text, not
            ' the stacked up/down arrows of DevExpress's spin editor.
            Properties.Buttons.Clear()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemBaseSpinEdit()
        End Function

        ''' <summary>The designer's plain buttons of a spin editor stand for its spin buttons: not shown again.</summary>
        Protected Overrides Function IsNativeButton(b As EditorButton) As Boolean
            Return b.Kind = ButtonPredefines.Combo OrElse b.Kind = ButtonPredefines.Ellipsis
        End Function
    End Class

    ''' <summary>A number editor: EditValue a Decimal; up/down keys and buttons step by Increment.</summary>
    Public Class SpinEdit
        Inherits BaseSpinEdit

        Public Sub New()
            Properties.Buttons.Add(New EditorButton(ButtonPredefines.SpinUp))
            Properties.Buttons.Add(New EditorButton(ButtonPredefines.SpinDown))
            EditValue = 0D
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSpinEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        Public Event ValueChanged As EventHandler

        Public Property Value As Decimal
            Get
                Dim v = EditValue
                If v Is Nothing OrElse TypeOf v Is DBNull Then Return 0D
                Dim d As Decimal
                If Decimal.TryParse(Convert.ToString(v, CultureInfo.CurrentCulture), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d
                Return 0D
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                If value IsNot Nothing AndAlso Not TypeOf value Is DBNull AndAlso Not TypeOf value Is Decimal Then
                    Try
                        value = Convert.ToDecimal(value, CultureInfo.CurrentCulture)
                    Catch ex As Exception
                    End Try
                End If
                MyBase.EditValue = value
            End Set
        End Property

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Function ParseText(text As String) As Object
            If text.Trim() = "" Then Return 0D
            Dim d As Decimal
            Dim t = text.Replace(CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol, "").Replace("%", "").Trim()
            If Decimal.TryParse(t, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then
                If Not Properties.IsFloatValue Then d = Math.Truncate(d)
                Return d
            End If
            Return EditValue
        End Function

        Private Sub StepBy(delta As Decimal)
            If Properties.ReadOnly Then Return
            Dim v = Value + delta
            If Properties.MaxValue <> 0 OrElse Properties.MinValue <> 0 Then v = Math.Min(Math.Max(v, Properties.MinValue), Properties.MaxValue)
            Value = v
        End Sub

        Friend Overrides Sub PerformButtonClick(b As EditorButton)
            If b.Kind = ButtonPredefines.SpinUp Then
                StepBy(Properties.Increment)
            ElseIf b.Kind = ButtonPredefines.SpinDown Then
                StepBy(-Properties.Increment)
            Else
                MyBase.PerformButtonClick(b)
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Up Then StepBy(Properties.Increment) : e.Handled = True
            If e.KeyCode = Keys.Down Then StepBy(-Properties.Increment) : e.Handled = True
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    ''' <summary>A multi-line text editor.</summary>
    Public Class MemoEdit
        Inherits TextEdit

        Protected Overrides Function CreateInner() As Control
            Return New TextBox() With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .AcceptsReturn = True, .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle}
        End Function

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMemoEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property

        Protected Friend Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            TextBox.WordWrap = Properties.WordWrap
            TextBox.ScrollBars = Properties.ScrollBars
            TextBox.AcceptsTab = Properties.AcceptsTab
        End Sub
    End Class

    ''' <summary>A check box editor: EditValue is ValueChecked / ValueUnchecked.</summary>
    Public Class CheckEdit
        Inherits BaseEdit

        Private ReadOnly _box As New CheckBox() With {.Dock = DockStyle.Fill, .AutoEllipsis = True}
        Private _updating As Boolean

        Public Sub New()
            Controls.Add(_box)
            AddHandler _box.CheckStateChanged, AddressOf Box_Changed
            AddHandler _box.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler _box.Click, Sub(s, e) OnClick(e)
            Size = New Size(75, 19)
            EditValue = False
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Public Event CheckedChanged As EventHandler

        Private Sub Box_Changed(sender As Object, e As EventArgs)
            If _updating Then Return
            Dim p = Properties
            Dim v As Object
            Select Case _box.CheckState
                Case CheckState.Checked : v = p.ValueChecked
                Case CheckState.Unchecked : v = p.ValueUnchecked
                Case Else : v = p.ValueGrayed
            End Select
            SetEditValue(v, False)
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
        End Sub

        Public Property Checked As Boolean
            Get
                Return CheckState = CheckState.Checked
            End Get
            Set(value As Boolean)
                EditValue = If(value, Properties.ValueChecked, Properties.ValueUnchecked)
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Dim v = EditValue
                If SameValue(v, Properties.ValueChecked) OrElse (TypeOf v Is Boolean AndAlso CBool(v) AndAlso TypeOf Properties.ValueChecked Is Boolean) Then Return CheckState.Checked
                If SameValue(v, Properties.ValueUnchecked) OrElse (TypeOf v Is Boolean AndAlso Not CBool(v)) Then Return CheckState.Unchecked
                If v Is Nothing OrElse TypeOf v Is DBNull Then Return If(Properties.AllowGrayed, CheckState.Indeterminate, CheckState.Unchecked)
                Try
                    Return If(Convert.ToBoolean(v), CheckState.Checked, CheckState.Unchecked)
                Catch ex As Exception
                    Return CheckState.Indeterminate
                End Try
            End Get
            Set(value As CheckState)
                Select Case value
                    Case CheckState.Checked : EditValue = Properties.ValueChecked
                    Case CheckState.Unchecked : EditValue = Properties.ValueUnchecked
                    Case Else : EditValue = Properties.ValueGrayed
                End Select
            End Set
        End Property

        Protected Friend Overrides Sub UpdateDisplay()
            _updating = True
            Try
                _box.ThreeState = Properties.AllowGrayed
                _box.CheckState = CheckState
            Finally
                _updating = False
            End Try
        End Sub

        Protected Friend Overrides Sub ApplyProperties()
            _box.Text = Properties.Caption
            _box.AutoCheck = Not Properties.ReadOnly
            Properties.Appearance.ApplyTo(_box)
        End Sub

        Public Overrides Property Text As String
            Get
                If Properties Is Nothing Then Return MyBase.Text
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
                _box.Text = value
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit

        Public Property WordWrap As Boolean = True
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
        Public Property AcceptsTab As Boolean
        Public Property LinesCount As Integer

        Friend Overrides Function NewEditor() As BaseEdit
            Return New MemoEdit()
        End Function
    End Class

End Namespace

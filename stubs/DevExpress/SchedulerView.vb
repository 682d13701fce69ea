' Stand-in for the DevExpress suite (XtraScheduler: painting and mouse handling of the plain day view, the fallback
' appointment form, the DateNavigator).
Imports System.ComponentModel
Imports DevExpress.XtraScheduler.Drawing

Namespace DevExpress.XtraScheduler

    Partial Public Class SchedulerControl
        Private Const HeaderHeight As Integer = 22
        Private Const RulerWidth As Integer = 48
        Private _rowHeight As Integer = 20
        Private _scrollRow As Integer
        Private ReadOnly _vscroll As New VScrollBar()
        Private ReadOnly _boxes As New List(Of AppointmentViewInfo)
        Private _dragApt As Appointment
        Private _dragFrom As Point
        Private _dragging As Boolean

        Private Sub InitPainter()
            _vscroll.Dock = DockStyle.Right
            Controls.Add(_vscroll)
            AddHandler _vscroll.Scroll, Sub(s, e)
                                            _scrollRow = _vscroll.Value
                                            Invalidate()
                                        End Sub
        End Sub

        Private ReadOnly Property Scale As TimeSpan
            Get
                Dim dv = TryCast(ActiveView, DayView)
                Dim s = If(dv Is Nothing, Views.DayView.TimeScale, dv.TimeScale)
                Return If(s.TotalMinutes < 5, TimeSpan.FromMinutes(30), s)
            End Get
        End Property

        Private ReadOnly Property RowsPerDay As Integer
            Get
                Return CInt(Math.Ceiling(TimeSpan.FromDays(1).TotalMinutes / Scale.TotalMinutes))
            End Get
        End Property

        ''' <summary>The visible resources (the storage's filtered resources; one column each when grouped by resource).</summary>
        Friend Function VisibleResources() As List(Of Resource)
            Dim res As New List(Of Resource)
            If Storage IsNot Nothing Then res.AddRange(Storage.Resources.FilteredItems.Where(Function(r) r.Visible))
            If res.Count = 0 OrElse GroupType = SchedulerGroupType.None Then
                res.Clear()
                res.Add(ResourceEmpty.Resource)
            End If
            Return res
        End Function

        ''' <summary>The columns: (day, resource) pairs in the order of GroupType.</summary>
        Private Function Columns() As List(Of Tuple(Of DateTime, Resource))
            Dim days = VisibleDays()
            Dim ress = VisibleResources()
            Dim cols As New List(Of Tuple(Of DateTime, Resource))
            If GroupType = SchedulerGroupType.Date Then
                For Each d In days
                    For Each r In ress
                        cols.Add(Tuple.Create(d, r))
                    Next
                Next
            Else
                For Each r In ress
                    For Each d In days
                        cols.Add(Tuple.Create(d, r))
                    Next
                Next
            End If
            Return cols
        End Function

        Private Function ColumnRect(i As Integer, count As Integer) As Rectangle
            Dim w = Math.Max(1, (ClientSize.Width - _vscroll.Width - RulerWidth) \ Math.Max(1, count))
            Return New Rectangle(RulerWidth + i * w, HeaderHeight, w, ClientSize.Height - HeaderHeight)
        End Function

        Private Function YOf(t As TimeSpan) As Integer
            Return HeaderHeight + CInt((t.TotalMinutes / Scale.TotalMinutes - _scrollRow) * _rowHeight)
        End Function

        Private Shared Function SameResource(a As Appointment, r As Resource) As Boolean
            If r Is ResourceEmpty.Resource Then Return True
            Return a.ResourceId IsNot Nothing AndAlso r.Id IsNot Nothing AndAlso Convert.ToString(a.ResourceId) = Convert.ToString(r.Id)
        End Function

        Private Sub UpdateScroll()
            Dim visibleRows = Math.Max(1, (ClientSize.Height - HeaderHeight) \ _rowHeight)
            _vscroll.Minimum = 0
            _vscroll.Maximum = Math.Max(0, RowsPerDay - 1)
            _vscroll.LargeChange = Math.Max(1, visibleRows)
            If _scrollRow = 0 Then
                Dim dv = TryCast(ActiveView, DayView)
                If dv IsNot Nothing Then _scrollRow = CInt(dv.VisibleTime.Start.TotalMinutes / Scale.TotalMinutes)
            End If
            _scrollRow = Math.Max(0, Math.Min(_scrollRow, Math.Max(0, RowsPerDay - visibleRows)))
            If _vscroll.Value <> _scrollRow Then _vscroll.Value = Math.Min(_scrollRow, _vscroll.Maximum)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            _boxes.Clear()
            UpdateScroll()
            Dim cols = Columns()
            Dim font = Me.Font
            Dim sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
            ' time ruler
            For r = _scrollRow To RowsPerDay - 1
                Dim y = YOf(TimeSpan.FromMinutes(r * Scale.TotalMinutes))
                If y > ClientSize.Height Then Exit For
                Dim t = TimeSpan.FromMinutes(r * Scale.TotalMinutes)
                If t.Minutes = 0 OrElse Scale.TotalMinutes >= 60 Then g.DrawString(t.ToString("hh\:mm"), font, Brushes.Black, 2, y + 2)
                g.DrawLine(Pens.Gainsboro, 0, y, ClientSize.Width, y)
            Next
            ' columns: cells, headers, appointments
            For i = 0 To cols.Count - 1
                Dim rect = ColumnRect(i, cols.Count)
                Dim day = cols(i).Item1
                Dim res = cols(i).Item2
                Dim work = QueryWork(day, res)
                For r = _scrollRow To RowsPerDay - 1
                    Dim t = TimeSpan.FromMinutes(r * Scale.TotalMinutes)
                    Dim y = YOf(t)
                    If y > ClientSize.Height Then Exit For
                    Dim cellRect As New Rectangle(rect.X, y, rect.Width, _rowHeight)
                    Dim cell As New SelectableIntervalViewInfo With {.Interval = New TimeInterval(day + t, Scale), .Resource = res, .Bounds = cellRect}
                    If Not RaiseCustomDraw(3, cell, cellRect, g) Then
                        Dim isWork = WorkDays.IsWorkDay(day) AndAlso work IsNot Nothing AndAlso t >= work.Start AndAlso t < work.End
                        Using b As New SolidBrush(If(isWork, Color.FromArgb(255, 255, 230), Color.FromArgb(255, 244, 188)))
                            g.FillRectangle(b, cellRect)
                        End Using
                        If SelectedAppointments.Count = 0 AndAlso SelectedInterval.Contains(day + t) AndAlso (res Is ResourceEmpty.Resource OrElse res Is SelectedResource) Then
                            g.FillRectangle(SystemBrushes.Highlight, cellRect)
                        End If
                        g.DrawLine(Pens.Gainsboro, cellRect.Left, cellRect.Top, cellRect.Right, cellRect.Top)
                    End If
                Next
                g.DrawLine(Pens.Gray, rect.X, HeaderHeight, rect.X, ClientSize.Height)
                DrawAppointments(g, day, res, rect)
                Dim head As New Rectangle(rect.X, 0, rect.Width, HeaderHeight)
                Dim caption = If(res Is ResourceEmpty.Resource, day.ToString("ddd dd.MM.yyyy"),
                                 If(VisibleDays().Count > 1, res.Caption & " " & day.ToString("ddd dd.MM."), res.Caption))
                Dim hinfo As New SchedulerHeader With {.Interval = New TimeInterval(day, TimeSpan.FromDays(1)), .Resource = res, .Bounds = head, .Caption = caption}
                If Not RaiseCustomDraw(2, hinfo, head, g) Then
                    g.FillRectangle(SystemBrushes.Control, head)
                    If Not res.Color.IsEmpty AndAlso res.Color.A > 0 Then
                        Using b As New SolidBrush(res.Color)
                            g.FillRectangle(b, head.X, head.Bottom - 4, head.Width, 4)
                        End Using
                    End If
                    g.DrawRectangle(Pens.Gray, head)
                    g.DrawString(caption, font, Brushes.Black, head, sf)
                End If
            Next
            g.FillRectangle(SystemBrushes.Control, 0, 0, RulerWidth, HeaderHeight)
            g.DrawString(Start.ToString("d"), font, Brushes.Black, New Rectangle(0, 0, RulerWidth, HeaderHeight), sf)
        End Sub

        Private Sub DrawAppointments(g As Graphics, day As DateTime, res As Resource, rect As Rectangle)
            If Storage Is Nothing Then Return
            Dim apts = Storage.GetAppointments(day, day.AddDays(1)).Where(Function(a) SameResource(a, res)).OrderBy(Function(a) a.Start).ToList()
            ' side by side when they overlap
            Dim lanes As New List(Of DateTime)
            Dim laneOf As New Dictionary(Of Appointment, Integer)
            For Each a In apts
                Dim l = lanes.FindIndex(Function(x) x <= a.Start)
                If l < 0 Then
                    lanes.Add(a.End)
                    l = lanes.Count - 1
                Else
                    lanes(l) = a.End
                End If
                laneOf(a) = l
            Next
            Dim n = Math.Max(1, lanes.Count)
            For Each a In apts
                Dim s = If(a.Start < day, TimeSpan.Zero, a.Start - day)
                Dim en = If(a.End > day.AddDays(1), TimeSpan.FromDays(1), a.End - day)
                ' All-day appointments are drawn into the first time row of each column here,
                ' while the DevExpress day view shows them in a separate all-day area above the
                ' time cells.
                If a.AllDay Then s = TimeSpan.Zero : en = Scale
                Dim y1 = YOf(s), y2 = Math.Max(YOf(en), y1 + _rowHeight \ 2)
                Dim w = (rect.Width - 8) \ n
                Dim box As New Rectangle(rect.X + 2 + laneOf(a) * w, y1 + 1, Math.Max(8, w - 2), y2 - y1 - 2)
                If box.Bottom < HeaderHeight OrElse box.Top > ClientSize.Height Then Continue For
                Dim info As New AppointmentViewInfo With {.Appointment = a, .Bounds = box, .Resource = res, .DisplayText = a.Subject, .Interval = New TimeInterval(a.Start, a.Duration), .Selected = SelectedAppointments.Contains(a)}
                info.Appearance.Font = Font
                Dim lbl = Storage.Appointments.Labels.GetById(a.LabelId)
                info.Appearance.BackColor = If(lbl Is Nothing OrElse lbl.Color.IsEmpty, Color.White, lbl.Color)
                _boxes.Add(info)
                Dim clip = g.Clip
                g.SetClip(New Rectangle(rect.X, HeaderHeight, rect.Width, ClientSize.Height - HeaderHeight))
                If Not RaiseCustomDraw(1, info, box, g) Then
                    Using b As New SolidBrush(info.Appearance.BackColor)
                        g.FillRectangle(b, box)
                    End Using
                End If
                If Not RaiseCustomDraw(0, info, box, g) Then
                    Dim inner = Rectangle.Inflate(box, -3, -2)
                    g.DrawString(info.DisplayText & If(String.IsNullOrEmpty(a.Description), "", vbCrLf & a.Description), Font, Brushes.Black, inner)
                End If
                g.DrawRectangle(If(SelectedAppointments.Contains(a), New Pen(Color.Black, 2), Pens.Gray), box)
                g.Clip = clip
            Next
        End Sub

        Private Function HitBox(p As Point) As AppointmentViewInfo
            For i = _boxes.Count - 1 To 0 Step -1
                If _boxes(i).Bounds.Contains(p) Then Return _boxes(i)
            Next
            Return Nothing
        End Function

        Friend Function HitCellAt(p As Point, ByRef start As DateTime, ByRef res As Resource) As Boolean
            Return HitCell(p, start, res)
        End Function

        ''' <summary>The cell under a point: its start time and resource.</summary>
        Private Function HitCell(p As Point, ByRef start As DateTime, ByRef res As Resource) As Boolean
            Dim cols = Columns()
            For i = 0 To cols.Count - 1
                Dim r = ColumnRect(i, cols.Count)
                If p.X >= r.Left AndAlso p.X < r.Right AndAlso p.Y >= HeaderHeight Then
                    Dim row = (p.Y - HeaderHeight) \ _rowHeight + _scrollRow
                    start = cols(i).Item1.AddMinutes(row * Scale.TotalMinutes)
                    res = cols(i).Item2
                    Return True
                End If
            Next
            Return False
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Focus()
            Dim box = HitBox(e.Location)
            If box IsNot Nothing Then
                If Not SelectedAppointments.Contains(box.Appointment) OrElse e.Button = MouseButtons.Left Then SelectAppointment(box.Appointment, (ModifierKeys And Keys.Control) = Keys.Control)
                If e.Button = MouseButtons.Left Then
                    _dragApt = box.Appointment
                    _dragFrom = e.Location
                End If
            Else
                Dim st As DateTime, res As Resource = Nothing
                If HitCell(e.Location, st, res) Then
                    If e.Button = MouseButtons.Left AndAlso (ModifierKeys And Keys.Shift) = Keys.Shift AndAlso st > SelectedInterval.Start Then
                        SelectCell(SelectedInterval.Start, st + Scale - SelectedInterval.Start, res)
                    ElseIf e.Button = MouseButtons.Left OrElse Not SelectedInterval.Contains(st) Then
                        SelectCell(st, Scale, res)
                    End If
                End If
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            ' Dragging here can only move an appointment to another time or resource. DevExpress
            ' also lets the user resize an appointment by dragging its top or bottom edge.
            If _dragApt IsNot Nothing AndAlso e.Button = MouseButtons.Left AndAlso (Math.Abs(e.Y - _dragFrom.Y) > 4 OrElse Math.Abs(e.X - _dragFrom.X) > 4) Then
                _dragging = True
                Cursor = Cursors.SizeAll
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            If _dragging AndAlso _dragApt IsNot Nothing Then
                Dim st As DateTime, res As Resource = Nothing
                Dim startCell As DateTime, startRes As Resource = Nothing
                If HitCell(e.Location, st, res) AndAlso HitCell(_dragFrom, startCell, startRes) Then
                    Dim newStart = _dragApt.Start + (st - startCell)
                    If newStart <> _dragApt.Start OrElse res IsNot startRes Then DropAppointment(_dragApt, newStart, If(res Is startRes, Nothing, res))
                End If
            End If
            _dragging = False
            _dragApt = Nothing
            Cursor = Cursors.Default
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Right Then ShowPopupMenu(e.Location, HitBox(e.Location) IsNot Nothing)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            If e.Button <> MouseButtons.Left Then Return
            Dim box = HitBox(e.Location)
            If box IsNot Nothing Then
                If CanDo(AllowAppointmentEditEvent, OptionsCustomization.AllowAppointmentEdit, box.Appointment) Then ShowEditAppointmentForm(box.Appointment)
            Else
                CreateNewAppointment()
            End If
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            _scrollRow = Math.Max(0, _scrollRow - Math.Sign(e.Delta) * 2)
            Invalidate()
            MyBase.OnMouseWheel(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            If e.KeyCode = Keys.Delete AndAlso SelectedAppointments.Count > 0 Then DeleteSelectedAppointments()
            If e.KeyCode = Keys.Enter AndAlso SelectedAppointments.Count > 0 Then ShowEditAppointmentForm(SelectedAppointments(0))
            If e.KeyCode = Keys.F2 AndAlso SelectedAppointments.Count = 1 Then
                Dim box = _boxes.FirstOrDefault(Function(b) b.Appointment Is SelectedAppointments(0))
                If box IsNot Nothing Then ShowInplaceEditor(box.Appointment, box)
            End If
        End Sub
    End Class

    ''' <summary>The plain edit form used when the program does not handle EditAppointmentFormShowing.</summary>
    Friend Class AppointmentSimpleForm
        Inherits Form

        ''' <summary>
        ''' This fallback form edits only the subject, start, end and description. The DevExpress
        ''' appointment form also offers fields such as location, label, status, resource and
        ''' reminder.
        ''' </summary>
        Public Sub New(control As SchedulerControl, apt As Appointment)
            Text = apt.Subject
            Width = 360 : Height = 220
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            Dim subj As New TextBox With {.Text = apt.Subject, .Left = 10, .Top = 10, .Width = 320}
            Dim st As New DateTimePicker With {.Value = apt.Start, .Format = DateTimePickerFormat.Custom, .CustomFormat = "dd.MM.yyyy HH:mm", .Left = 10, .Top = 40, .Width = 160}
            Dim en As New DateTimePicker With {.Value = apt.End, .Format = DateTimePickerFormat.Custom, .CustomFormat = "dd.MM.yyyy HH:mm", .Left = 170, .Top = 40, .Width = 160}
            Dim desc As New TextBox With {.Text = apt.Description, .Left = 10, .Top = 70, .Width = 320, .Height = 60, .Multiline = True}
            Dim ok As New Button With {.Text = "OK", .Left = 170, .Top = 140, .DialogResult = DialogResult.OK}
            Dim cancel As New Button With {.Text = "Abbrechen", .Left = 255, .Top = 140, .DialogResult = DialogResult.Cancel}
            Controls.AddRange({subj, st, en, desc, ok, cancel})
            AcceptButton = ok : CancelButton = cancel
            AddHandler ok.Click, Sub()
                                     apt.BeginUpdate()
                                     apt.Subject = subj.Text
                                     apt.Start = st.Value
                                     apt.End = If(en.Value > st.Value, en.Value, st.Value.AddMinutes(30))
                                     apt.Description = desc.Text
                                     apt.EndUpdate()
                                     If control.Storage IsNot Nothing AndAlso control.Storage.Appointments.IsNewAppointment(apt) Then control.Storage.Appointments.Add(apt)
                                 End Sub
        End Sub
    End Class

    ''' <summary>A month calendar that moves its scheduler to the picked day.</summary>
    Public Class DateNavigator
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _cal As New MonthCalendar()
        Private _scheduler As SchedulerControl

        Public Property HotDate As Object
        ''' <summary>
        ''' The value is stored but never passed to the month calendar, so the Today button is not
        ''' shown or hidden by it, unlike the DevExpress DateNavigator.
        ''' </summary>
        Public Property ShowTodayButton As Boolean = True


        Public Sub New()
            _cal.Dock = DockStyle.Fill
            ' Only one day can be picked here. The DevExpress DateNavigator lets the user select
            ' several days and shows them all in the scheduler.
            _cal.MaxSelectionCount = 1
            Controls.Add(_cal)
            AddHandler _cal.DateSelected, Sub(s, e)
                                              If _scheduler IsNot Nothing Then _scheduler.GoToDate(e.Start)
                                          End Sub
            AddHandler _cal.DateChanged, Sub(s, e) OnDateChanged()
        End Sub

        Private Sub OnDateChanged()
        End Sub

        Public Property SchedulerControl As SchedulerControl
            Get
                Return _scheduler
            End Get
            Set(value As SchedulerControl)
                If _scheduler IsNot Nothing Then RemoveHandler _scheduler.VisibleIntervalChanged, AddressOf OnSchedulerMoved
                _scheduler = value
                If _scheduler IsNot Nothing Then AddHandler _scheduler.VisibleIntervalChanged, AddressOf OnSchedulerMoved
            End Set
        End Property

        Private Sub OnSchedulerMoved(sender As Object, e As EventArgs)
            If _scheduler.Start <> _cal.SelectionStart Then _cal.SetDate(_scheduler.Start)
        End Sub

        Public Property SelectionStart As DateTime
            Get
                Return _cal.SelectionStart
            End Get
            Set(value As DateTime)
                _cal.SelectionStart = value
            End Set
        End Property

        Public Property SelectionEnd As DateTime
            Get
                Return _cal.SelectionEnd
            End Get
            Set(value As DateTime)
                _cal.SelectionEnd = value
            End Set
        End Property


        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

' Draws and drives the planner form's task grid, scheduler cells and appointments, and prints an
' appointment slip. Task grid handlers load a CTaskData by the row's id, change or delete it, then
' either patch the grid cell or rebuild the grid with FillTaskGrid. In Day and WorkWeek views,
' CustomDrawTimeCell keeps per-resource, per-day state in prevResource, filled from workTimes
' (which reads myResources, and vacationDict through hasHoliday) and from isLocalHoliday.
' Appointment drawing takes its colours from the label found through the form's default indexer.
' Printing gathers the same customer's appointments of the day, sorted by start, through
' FillSubAppointments and GetFirstAppointmentOfSubappointments.
Imports Microsoft
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports System.Runtime.CompilerServices
Imports SalonPilot.Utility

Partial Public Class MdiTerminplaner
    Inherits DevExpress.XtraEditors.XtraForm
    Implements INormModule


#Region "Task Grid"
    ''' <summary>
    ''' Only a click in the "colok" column has an effect, and only on the first selected row. The
    ''' task is reloaded by id, its ok flag is inverted and stored, and the new value is written
    ''' back into the cell so the grid matches the store without a reload.
    ''' </summary>
    Private Sub TaskGridView_Click(sender As Object, e As EventArgs) Handles TaskGridView.Click
        Dim selected_rows() As Integer = TaskGridView.GetSelectedRows()
        Dim rownumber As Integer = 0

        If selected_rows.Length > 0 Then
            rownumber = selected_rows(0)
            Dim cid As Integer

            Dim focused_column As DevExpress.XtraGrid.Columns.GridColumn = TaskGridView.FocusedColumn
            If Not focused_column Is Nothing Then
                Select Case focused_column.Name
                    Case "colok"
                        cid = TaskGridView.GetRowCellValue(rownumber, "id")

                        Dim task As New CTaskData(cid)
                        task.ok = Not task.ok
                        task.update()

                        TaskGridView.SetRowCellValue(rownumber, focused_column, task.ok)

                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the grid click, which toggles, this always sets ok to True, so using it twice leaves
    ''' the task completed. Only the first selected row and its "ok" cell are changed; the grid is
    ''' not refilled.
    ''' </summary>
    Private Sub ErledigtToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TaskCompletedToolStripMenuItem.Click
        Dim selected_rows() As Integer = TaskGridView.GetSelectedRows()
        Dim rownumber As Integer = 0

        If selected_rows.Length > 0 Then
            rownumber = selected_rows(0)
            Dim cid As Integer = TaskGridView.GetRowCellValue(rownumber, "id")

            Dim task As New CTaskData(cid)
            task.ok = True
            task.update()

            TaskGridView.SetRowCellValue(rownumber, "ok", True)
        End If
    End Sub

    ''' <summary>
    ''' Sets the unbound column to 2 for a task whose start time has passed and which is not done,
    ''' otherwise to 0. For example, at 10:30 a task starting at 09:00 with ok False gets 2, and one
    ''' starting at 11:00 gets 0. When the navigator's selection end is not currentDay, e.Value is
    ''' left untouched.
    ''' </summary>
    Private Sub TaskGridView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles TaskGridView.CustomUnboundColumnData
        Dim mysel As DateTime = DateNavigator1.SelectionEnd.Date

        If mysel = currentDay Then
            Dim currTime As DateTime = GlobalCache.Now()


            If TaskGridView.GetRowCellValue(e.RowHandle, "startzeit") < currTime And TaskGridView.GetRowCellValue(e.RowHandle, "ok") = False Then
                e.Value = 2
            Else
                e.Value = 0
            End If
        End If
    End Sub

    Private Sub TasksDeleteAllCompletedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TasksDeleteAllCompletedToolStripMenuItem.Click
        ' After confirmation, completed tasks are removed in the store and the grid is rebuilt so
        ' their rows disappear.
        If MsgBox("Möchten Sie alle abgeschlossenen Aufgaben entfernen?", MsgBoxStyle.YesNo, "Hinweis") = MsgBoxResult.Yes Then
            CTaskData.removeCompletedTasks()
            FillTaskGrid()
        End If
    End Sub

    Private Sub TaskRemoveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TaskRemoveToolStripMenuItem.Click

        ' The id is taken before the question is asked; after deletion the whole grid is refilled
        ' rather than a single row being removed.
        Dim taskid As Integer = GetSelectedTaskID()

        If MsgBox("Soll die Aufgabe gelöscht werden?", MsgBoxStyle.YesNo, "Hinweis") = MsgBoxResult.Yes Then


            Dim task As New CTaskData(taskid)
            task.delete()

            FillTaskGrid()
        End If
    End Sub

#End Region


#Region "SchedulerControl"

    ''' <summary>
    ''' Returns two intervals: index 0 is the working time and index 1 the pause. A resourceIndex of
    ''' 0 or more selects an entry of MySchedulerStorage.Resources; a negative index uses resourceID
    ''' instead. The id is matched against OrigID in myResources, and the first match ends the loop.
    ''' With no match, or on any exception, both entries stay the fresh intervals created at the
    ''' start.
    ''' </summary>
    Private Function workTimes(resourceIndex As Integer, day As Date, Optional resourceID As Integer = -1) As TimeOfDayInterval()
        Dim timeRanges(1) As TimeOfDayInterval
        Dim resID As Integer = 0

        Try
            timeRanges(0) = New TimeOfDayInterval
            timeRanges(1) = New TimeOfDayInterval

            If resourceIndex >= 0 Then
                resID = MySchedulerStorage.Resources(resourceIndex).Id
            Else
                resID = resourceID
            End If

            For Each emp As CRes In myResources
                If resID = emp.OrigID Then
                    ' Weeks start on Monday, and week 1 is the first week with at least four days.
                    ' The parity of the week number picks one of two alternating weekly plans:
                    ' week 14 gives 0 and week 15 gives 1.
                    Dim myWeek = DateAndTime.DatePart(DateInterval.WeekOfYear, day, Microsoft.VisualBasic.FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays)
                    Dim mySubWeekday As Byte = myWeek Mod 2

                    ' DayOfWeek minus one maps Monday to 0 through Saturday to 5; Sunday yields
                    ' -1.
                    Dim mywd As CEmployee.CWorkday = emp.GetWorkday(day.DayOfWeek - 1, mySubWeekday)

                    ' A day the plan marks as free, or a vacation day, gets two empty intervals,
                    ' so the resource has no working time at all that day.
                    If Not mywd.isWorkday OrElse hasHoliday(resID, day) Then
                        timeRanges(0) = TimeOfDayInterval.Empty
                        timeRanges(1) = TimeOfDayInterval.Empty
                    Else
                        ' Only the hour and minute of the stored times count, so seconds are
                        ' dropped. For example, from 08:30 and upto 17:00 give a working interval
                        ' of 08:30–17:00.
                        Dim span As New TimeSpan(0, mywd.from.Hour, mywd.from.Minute, 0)
                        Dim span2 As New TimeSpan(0, mywd.upto.Hour, mywd.upto.Minute, 0)

                        timeRanges(0) = New TimeOfDayInterval(span, span2)

                        span = New TimeSpan(0, mywd.pauseFrom.Hour, mywd.pauseFrom.Minute, 0)
                        span2 = New TimeSpan(0, mywd.pauseUpto.Hour, mywd.pauseUpto.Minute, 0)

                        timeRanges(1) = New TimeOfDayInterval(span, span2)
                    End If
                    Exit For
                End If
            Next
        Catch ex As Exception
            Dim myint As Integer = 0
        End Try

        Return timeRanges
    End Function

    ''' <summary>
    ''' Returns True as soon as any vacation entry of the employee contains the day. When the lookup
    ''' in vacationDict fails or returns Nothing, the result stays False, because the exception is
    ''' swallowed.
    ''' </summary>
    Private Function hasHoliday(employeeid As Integer, day As Date) As Boolean
        Dim processed As Boolean = False

        Try
            ' alle Urlaubstage auslesen

            Dim vacations As List(Of CDbSessionObject) = vacationDict.Item(employeeid)

            If Not vacations Is Nothing Then
                ' check, ob datum zwischen von und bis liegt!

                For Each myvac As CVacationData In vacations
                    If myvac.isDayInVacation(day) Then
                        processed = True
                        Exit For
                    End If
                Next
            End If

        Catch ex As Exception

        End Try

        Return processed
    End Function

    ''' <summary>
    ''' An empty string means no holiday. Callers compare the result with "" to decide, and an
    ''' unloaded holiday table is treated the same as an ordinary day.
    ''' </summary>
    Private Function isLocalHoliday(day As Date) As String

        If holidayoftheyear Is Nothing Then Return ""

        Return holidayoftheyear.getHolidayName(day)
    End Function

    ''' <summary>
    ''' Paints the rounded background itself and sets e.Handled, so the default background is not
    ''' drawn. Blocked appointments get a white or antique-white fill and a diagonal cross line; all
    ''' others are filled from their label colour.
    ''' </summary>
    Private Sub dbTerminplaner_CustomDrawAppointmentBackground(sender As Object, e As DevExpress.XtraScheduler.CustomDrawObjectEventArgs) Handles dbTerminplaner.CustomDrawAppointmentBackground
        Try
            Dim apv As DevExpress.XtraScheduler.Drawing.AppointmentViewInfo = TryCast(e.ObjectInfo, DevExpress.XtraScheduler.Drawing.AppointmentViewInfo)
            Dim rect As Rectangle = e.Bounds

            If apv Is Nothing Then Return

            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

            ' Moves the shape in by one pixel on each side and shortens it by two, so the 8-pixel
            ' rounded outline stays inside the cell bounds.
            rect.X += 1
            rect.Width -= 2
            rect.Height -= 2

            Dim rr As New CRoundedRectangle(rect, New CornersProperty(8S))

            If Not apv.Appointment.CustomFields Is Nothing AndAlso apv.Appointment.CustomFields.Item("blockiert") = True Then
                If apv.Selected Then
                    rr.FillGradient(e.Graphics, Color.AntiqueWhite)

                    rr.DrawPath(e.Graphics, Color.Black, 1.75F)
                Else
                    rr.FillGradient(e.Graphics, Color.White)

                    ' The radius is reduced by one before the thin grey outline is drawn on
                    ' unselected blocked slots.
                    rr.DecRadius(1)
                    rr.DrawPath(e.Graphics, Color.Gray, 0.5F)
                End If
                ' The line runs from the top-left to the bottom-right of the original bounds,
                ' inset by 3 pixels, and marks the slot as blocked.
                e.Graphics.DrawLine(Pens.Black, e.Bounds.X + 3, e.Bounds.Y + 3,
                                    e.Bounds.X + e.Bounds.Width - 3,
                                    e.Bounds.Y + e.Bounds.Height - 3)
            Else
                ' The label number from the appointment's "label" field selects the label through
                ' the form's default indexer, and that label supplies the base colour.
                Dim lab = GetCustomFieldInt(apv.Appointment, "label")
                Dim label As CSchedule.CScheduleLabel = Me(lab)

                Dim bc As New CColor(label.labelColor)

                If apv.Selected Then
                    ' A selected appointment under 24 pixels tall gets one fill darkened by 40. A
                    ' taller one gets a body darkened by 20 plus a 20-pixel band darkened by 40,
                    ' drawn with the corner set 0, 0, 8, 8.
                    If rect.Height < 24 Then
                        rr.FillGradient(e.Graphics, bc.DimTheColor(-40))
                    Else
                        rr.FillGradient(e.Graphics, bc.DimTheColor(-20))

                        Dim roundedRect As New CRoundedRectangle(New RectangleF(rect.X, rect.Y, rect.Width, 20), New CornersProperty(0S, 0S, 8S, 8S))
                        roundedRect.FillGradient(e.Graphics, bc.DimTheColor(-40))
                    End If
                    rr.DrawPath(e.Graphics, Color.Black, 1.75F)
                Else
                    ' An unselected appointment uses the plain label colour, with an outline
                    ' darkened by 40.
                    rr.FillGradient(e.Graphics, bc.ToColor)
                    rr.DrawPath(e.Graphics, bc.DimTheColor(-40), 0.5F)
                End If

            End If

            ' e.Handled is only reached when drawing finishes; after an exception the scheduler
            ' draws its default background.
            e.Handled = True
        Catch ex As Exception
            Dim utils As Integer = 0
        End Try
    End Sub

    ''' <summary>
    ''' Collects the icons in a fixed order: star, vip, status, flower. DBNull fields are skipped,
    ''' and an exception returns the icons collected up to that point.
    ''' </summary>
    Private Function GetAppointmentImages(apt As Appointment) As List(Of Image)
        Dim imgl As New List(Of Image)

        Try
            '
            ' Kunden Daten anzeigen (no = Dauerhaft reserviert, NULL = frei verfügbar
            '
            If Not IsDBNull(apt.CustomFields("KundenID")) Then
                ' KundenID is compared with the string "999999"; only that value adds the star.
                If apt.CustomFields("KundenID") = "999999" Then
                    imgl.Add(ScheduleAppointmentImages.Images.Item("star"))
                End If
            End If
            '
            ' VIP anzeigen (wenn vorhanden)
            '
            If Not IsDBNull(apt.CustomFields("VIP")) Then
                If apt.CustomFields("VIP") = True Then
                    imgl.Add(ScheduleAppointmentImages.Images.Item("vip"))
                End If
            End If
            '
            ' Status anzeigen (falls vorhanden)
            '
            If Not IsDBNull(apt.CustomFields("status")) Then
                ' Status 1, 2 and 255 each map to one icon; any other value adds none.
                If apt.CustomFields("status") = 1 Then
                    imgl.Add(ScheduleAppointmentImages.Images.Item("flag_bigred"))
                ElseIf apt.CustomFields("status") = 2 Then
                    imgl.Add(ScheduleAppointmentImages.Images.Item("ok"))
                ElseIf apt.CustomFields("status") = 255 Then
                    imgl.Add(ScheduleAppointmentImages.Images.Item("fault"))
                End If
            Else
                Dim n As Integer = 0
            End If
            '
            ' Geburtstag anzeigen (wenn vorhanden und innerhalb 2 Wochen für Ausgabe)
            '
            If Not IsDBNull(apt.CustomFields("Geburtstag")) Then
                ' The flower is added when the birthday is in the same month as the appointment
                ' and the day numbers differ by less than 7; the year is ignored. A birthday on
                ' the 3rd and an appointment on the 9th differ by 6 and get the flower. A birthday
                ' near a month end and an appointment early in the next month get none, because
                ' the months differ.
                If apt.CustomFields("Geburtstag") <> Nothing Then
                    Dim cal As Date = apt.CustomFields("Geburtstag")
                    Dim apd As Date = apt.Start

                    If cal.Month = apd.Month Then
                        If System.Math.Abs(apd.Day - cal.Day) < 7 Then
                            imgl.Add(ScheduleAppointmentImages.Images.Item("flower"))
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Dim myint As Integer = 0
        End Try

        Return imgl
    End Function

    ''' <summary>
    ''' Draws the icons in a column at the left edge, then the display text to their right, and,
    ''' when there is a description, a separator and the description below it. The text colour
    ''' depends on how bright the label colour is.
    ''' </summary>
    Private Sub dbTerminplaner_CustomDrawAppointment(sender As Object, e As DevExpress.XtraScheduler.CustomDrawObjectEventArgs) Handles dbTerminplaner.CustomDrawAppointment
        Try

            Dim apv As DevExpress.XtraScheduler.Drawing.AppointmentViewInfo = TryCast(e.ObjectInfo, DevExpress.XtraScheduler.Drawing.AppointmentViewInfo)
            Dim block As Boolean = True

            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias


            Dim apt As Appointment = apv.Appointment

            ' Without custom fields the method returns before e.Handled is set, so the default
            ' content drawing is used.
            If apv Is Nothing OrElse apt.CustomFields Is Nothing Then
                Return
            End If

            block = apt.CustomFields("blockiert")

            Dim imagewidth As Integer = 0
            Dim imgloc As PointF
            Dim imgl As List(Of Image) = GetAppointmentImages(apv.Appointment)

            ' Icons start 2 pixels in from the top-left corner and are stacked downward by their
            ' heights; the widest icon sets how far the text is shifted.
            If imgl.Count > 0 Then
                imgloc = New PointF(e.Bounds.X + 2, e.Bounds.Y + 2)

                For Each img As Image In imgl
                    imagewidth = Math.Max(img.Width, imagewidth)
                    e.Graphics.DrawImage(img, imgloc)
                    imgloc.Y += img.Height
                Next
            End If
            imgl.Clear()

            ' The text area is the bounds inset by 8 pixels horizontally and 3 vertically, then
            ' shifted right by the icon column. For example, bounds 120 wide with a 16-pixel icon
            ' become 104, then 88 wide, starting 24 pixels from the left edge.
            Dim rect As Rectangle = Rectangle.Inflate(e.Bounds, -8, -3)
            rect.Width -= imagewidth
            rect.X += imagewidth

            Dim sizeRect As New SizeF(rect.Width, rect.Height)

            Dim lab = GetCustomFieldInt(apv.Appointment, "label")
            Dim label As CSchedule.CScheduleLabel = Me(lab)
            Dim lc As Color = label.labelColor
            ' Weighted brightness 0.4·R + 0.5·G + 0.1·B. Dark blue (0,0,139) gives about 14, so
            ' the text is white; yellow (255,255,0) gives about 230, so the text stays black.
            Dim labc As Integer = ((lc.R * 4) + (lc.G * 5) + lc.B) / 10

            Dim aBrush = Brushes.Black
            Dim aPen = New Pen(Color.Black, 0.5F)

            ' Blocked appointments always keep black text, because their background is white
            ' whatever the label.
            If labc <= 98 And block = False Then
                aBrush = Brushes.White
                aPen.Color = Color.White
            End If

            e.Graphics.DrawString(apv.DisplayText, apv.Appearance.Font, aBrush, rect, apv.Appearance.TextOptions.GetStringFormat(TextOptions.DefaultOptionsMultiLine))

            ' The measured height of the display text places the separator 2 pixels below it, and
            ' the description starts 4 pixels below it in the remaining height.
            Dim measuredSize As SizeF = e.Graphics.MeasureString(apv.DisplayText, apv.Appearance.Font, sizeRect, apv.Appearance.TextOptions.GetStringFormat(TextOptions.DefaultOptionsMultiLine))

            If apt.Description <> "" Then
                ' Selected appointments skip the separator and show only the description under the
                ' title.
                If Not apv.Selected Then
                    e.Graphics.DrawLine(aPen, rect.X, rect.Y + measuredSize.Height + 2, rect.X + rect.Width, rect.Y + measuredSize.Height + 2)
                End If

                Dim actRect As New Rectangle(rect.X,
                    rect.Y + measuredSize.Height + 4, rect.Width,
                    rect.Height - measuredSize.Height - 6)

                e.Graphics.DrawString(apt.Description, apv.Appearance.Font, aBrush, actRect, apv.Appearance.TextOptions.GetStringFormat(TextOptions.DefaultOptionsMultiLine))
            End If

            aPen.Dispose()
            apt = Nothing
            e.Handled = True
        Catch ex As Exception
            Dim myint As Integer = 0
        End Try

    End Sub


    ''' <summary>
    ''' In Day and WorkWeek views, a cell gets the desaturated colour when it lies outside working
    ''' time, inside the pause, or on a holiday; otherwise it gets the resource colour. prevResource
    ''' carries the resource index, day, colours and working times from one cell to the next, so
    ''' workTimes runs only when the resource or the day changes.
    ''' </summary>
    Private Sub dbTerminplaner_CustomDrawTimeCell(sender As Object, e As DevExpress.XtraScheduler.CustomDrawObjectEventArgs) Handles dbTerminplaner.CustomDrawTimeCell
        Dim cellbase As DevExpress.XtraScheduler.Drawing.SchedulerViewCellBase = TryCast(e.ObjectInfo, DevExpress.XtraScheduler.Drawing.SchedulerViewCellBase)
        Dim cell As DevExpress.XtraScheduler.Drawing.SelectableIntervalViewInfo = TryCast(e.ObjectInfo, DevExpress.XtraScheduler.Drawing.SelectableIntervalViewInfo)

        If dbTerminplaner.ActiveView.Type = DevExpress.XtraScheduler.SchedulerViewType.Day OrElse dbTerminplaner.ActiveView.Type = DevExpress.XtraScheduler.SchedulerViewType.WorkWeek Then
            Dim startAt As Date = cellbase.Interval.Start
            Dim day As Date = startAt.Date

            Dim timeRanges As TimeOfDayInterval() = Nothing
            Dim timeRange As TimeOfDayInterval = Nothing
            Dim blockOverride As Boolean = False
            Dim resIDX As Integer
            Dim mycalcolor As CColor
            Dim os As CSchedEmployee

            os = prevResource
            resIDX = MySchedulerStorage.Resources.Items.IndexOf(cell.Resource)
            If resIDX >= 0 Then
                ' A new resource or a new day rebuilds the cached state; the holiday name is
                ' looked up again only when the day changes.
                If os.id <> resIDX OrElse os.day <> day Then
                    currentYear = day.Year

                    If os.day <> day Then
                        currentHolidayName = isLocalHoliday(day)
                    End If

                    os.clear()
                    os.id = resIDX
                    os.day = day
                    os.colorIn = cell.Resource.Color

                    mycalcolor = New CColor(cell.Resource.Color)

                    os.colorOut = mycalcolor.Saturation(worktimeBrightness, worktimeSaturation)

                    ' Slot 0 of the cache's indexer holds colorOut. The border colour is later
                    ' read with the minute of the cell's end time as index, so a cell ending on
                    ' the full hour, such as 10:00, reads slot 0.
                    os(0) = os.colorOut

                    ' Working times are assigned only on the scheduler's work days.
                    If dbTerminplaner.WorkDays.IsWorkDay(day) Then
                        timeRanges = workTimes(resIDX, day)
                        os.worktime = timeRanges
                    End If
                End If

                ' With no working times assigned, with the slot not free, or on a holiday, the
                ' cell takes colorOut; otherwise it takes the resource's own colour.
                If os.worktime Is Nothing OrElse Not os.isFree(cell.Interval.Start, cell.Interval.End) OrElse (currentHolidayName <> "") Then
                    cell.Appearance.BackColor = prevResource.colorOut
                    cell.Appearance.BorderColor = prevResource(cell.Interval.End.TimeOfDay.Minutes)
                Else
                    cell.Appearance.BackColor = prevResource.colorIn
                End If

            End If

            ' Only the local alias is released; prevResource keeps the cache for the next cell.
            os = Nothing

        Else
            ' Other views only track the year of the cell.
            currentYear = cellbase.Interval.Start.Date.Year
        End If
    End Sub
#End Region

#Region "printing appointments"

    ''' <summary>
    ''' Prints a slip for the first selected appointment: the customer name, the date and time of
    ''' that customer's earliest appointment on the same day in bold, then one line per appointment
    ''' of that day. If the printer cannot be initialized, a message with pd.errorMsg is shown.
    ''' Without a selection, nothing happens.
    ''' </summary>
    Private Sub printAppointment()
        Dim str1 As String = ""
        Dim str2 As String = ""

        If dbTerminplaner.SelectedAppointments.Count > 0 Then
            Using pd As New CPrintRTFText
                If pd.Initialize Then
                    pd.PrintTheFooter = False

                    Dim fnt = New System.Drawing.Font("Arial", 3, FontStyle.Regular, System.Drawing.GraphicsUnit.Millimeter)
                    Dim fnt2 = New System.Drawing.Font("Arial", 4, FontStyle.Bold, System.Drawing.GraphicsUnit.Millimeter)

                    Dim apt = dbTerminplaner.SelectedAppointments.Item(0)
                    Dim cname As String = apt.CustomFields.Item("Kundenname")
                    Dim cid As Integer = apt.CustomFields.Item("KundenID")
                    Dim eid As Integer = apt.ResourceId

                    Dim empKuerzel As String = MySchedulerStorage.Resources.Items.GetResourceById(eid).Caption
                    Dim empID As Integer = CEmployee.Create.GetEmployeeIdByKuerzel(empKuerzel)

                    Dim strInt As List(Of String) = FillSubAppointments(dbTerminplaner.SelectedAppointments.Item(0), cid, cname)
                    Dim earliestApt As Appointment = GetFirstAppointmentOfSubappointments(dbTerminplaner.SelectedAppointments.Item(0), cid, cname)
                    Dim earliestDate As Date = earliestApt.Start

                    Dim kunde As CCustomerData

                    ' Ids below 999990 are loaded as customer records and printed as salutation,
                    ' first name and last name; other ids print the name stored on the
                    ' appointment.
                    If cid < 999990 Then
                        kunde = CCustomer.Create.GetCustomerById(cid)

                        ' A customer whose record cannot be loaded is printed with the stored name.
                        If kunde Is Nothing Then
                            str1 &= String.Format("{0} ", cname)
                        Else
                            With kunde
                                str1 &= String.Format("{0} {1} {2} ", .anrede, .vorname, .nachname)
                            End With
                        End If
                    Else
                        str1 &= String.Format("{0} ", cname)
                    End If

                    str1 &= vbNewLine
                    str1 &= "Ihr nächster Termin ist am" & vbNewLine & vbNewLine

                    ' {0:D} is the long date in the current culture, followed by a line break,
                    ' "um" and the short time of the earliest appointment.
                    str2 &= String.Format("{0:D} {1}um {2}", earliestDate.Date, vbNewLine, earliestDate.ToShortTimeString)

                    Dim str3 As String = vbNewLine
                    str3 &= "Ihre Planung ist wie folgt: " & vbNewLine


                    For Each substr In strInt
                        str3 &= substr & vbNewLine
                    Next
                    str3 &= vbNewLine

                    apt = Nothing

                    ' Three blocks are added in order, with the regular font, the bold font and
                    ' the regular font again; both fonts are disposed only after printing.
                    pd.addLine(str1, fnt)
                    pd.addLine(str2, fnt2)
                    pd.addLine(str3, fnt)

                    pd.DocumentName = "Termin"

                    pd.Print("")

                    fnt.Dispose()
                    fnt2.Dispose()
                Else
                    Dim errStr As String = String.Format("Der Drucker konnte nicht initialisiert werden. Grund: {0} " & vbNewLine & "Bitte kontrollieren Sie die Werte im Menü 'Salon' > 'Einstellungen' für den 'Belegdrucker'.", pd.errorMsg)

                    MsgBox(errStr, vbOKOnly, "Information")

                End If
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Returns one line per appointment of the customer on the appointment's day, in start order,
    ''' formatted as "label name (time) - resource caption". A missing label prints as "Allgemein".
    ''' </summary>
    Private Function FillSubAppointments(apt As Appointment, cid As Integer, cname As String) As List(Of String)
        Dim strList As List(Of String) = Nothing

        ' hole die appointments ab dem tagesanfang

        Dim appointmentInterval As New TimeInterval(apt.Start.Date, TimeSpan.FromDays(1))
        Dim subapps As AppointmentBaseCollection = GetSubAppointmentsOfTheDay(apt.Start.Date, cid, cname)

        ' GetAppointmentsFromSortedCollection filters by the day interval and expects input
        ' already sorted by start, so the sort must come first.
        subapps.Sort(New AppointmentStartDateComparer)

        If Not subapps Is Nothing Then
            strList = New List(Of String)

            For Each sapt In AppointmentBaseCollection.GetAppointmentsFromSortedCollection(subapps, appointmentInterval)
                Dim str As String = ""
                Dim label As CSchedule.CScheduleLabel = Me(GetCustomFieldInt(sapt, "label"))
                str = If(Not label Is Nothing, label.name, "Allgemein")
                str &= " (" & sapt.Start.ToShortTimeString & ")"
                str &= " - " & getResName(sapt.ResourceId)

                strList.Add(str)
            Next
        End If

        Return strList
    End Function


    ''' <summary>
    ''' Uses the same appointments of the day as FillSubAppointments and returns the first one after
    ''' sorting, which is the earliest. It returns Nothing when the customer has none that day.
    ''' </summary>
    Private Function GetFirstAppointmentOfSubappointments(apt As Appointment, cid As Integer, cname As String) As Appointment
        Dim appointmentInterval As New TimeInterval(apt.Start.Date, TimeSpan.FromDays(1))
        Dim subApps As AppointmentBaseCollection = GetSubAppointmentsOfTheDay(apt.Start.Date, cid, cname)

        subApps.Sort(New AppointmentStartDateComparer)

        If Not subApps Is Nothing AndAlso subApps.Count > 0 Then

            Return AppointmentBaseCollection.GetAppointmentsFromSortedCollection(subApps, appointmentInterval).Item(0)
        Else
            Return Nothing
        End If
    End Function
#End Region


    ''' <summary>
    ''' Searches the resources one by one for a matching Id and returns its caption, or an empty
    ''' string if none matches.
    ''' </summary>
    Private Function getResName(id As Integer) As String
        Dim rc As ResourceStorage = MySchedulerStorage.Resources

        For i = 0 To MySchedulerStorage.Resources.Count - 1
            If rc.Items.Item(i).Id = id Then
                Return rc.Items.Item(i).Caption
            End If
        Next

        rc = Nothing
        Return ""
    End Function


    ''' <summary>
    ''' Appends the holiday name in parentheses to the day header. The ")" check stops the name from
    ''' being added again when the header is redrawn, and it also skips any caption that already
    ''' contains a parenthesis.
    ''' </summary>
    Private Sub dbTerminplaner_CustomDrawDayHeader(sender As Object, e As DevExpress.XtraScheduler.CustomDrawObjectEventArgs) Handles dbTerminplaner.CustomDrawDayHeader
        Dim os As DevExpress.XtraScheduler.Drawing.SchedulerHeader = TryCast(e.ObjectInfo, DevExpress.XtraScheduler.Drawing.SchedulerHeader)
        Dim holidayName As String

        holidayName = isLocalHoliday(os.Interval.Start)

        If holidayName <> "" Then
            If Not os.Caption.Contains(")") Then
                os.Caption &= " (" & holidayName & ")"
            End If
        End If
    End Sub

End Class

' Shows a separate popup form as the DevExpress scheduler's in-place editor for one appointment.
' The constructor captures the appointment and scheduler, passes the label list to the form, and
' places the form beside the appointment in screen coordinates. Activate fills the form, wires its
' events and shows it owned by the scheduler's form. Deactivate unwires the events and closes the
' form. The form closing, losing activation, or raising its own commit or rollback events becomes
' this object's CommitChanges or RollbackChanges event, which the scheduler handles.
Imports DevExpress.XtraScheduler
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraScheduler.Drawing
Imports System.Drawing
Imports System.Windows.Forms

Imports DevExpress.XtraScheduler.Native

''' <summary>
''' Contains the logic of the custom inplace editor. 
''' EditAppointmentInplaceEditorControl should implement methods and events defined in the 
''' DevExpress.XtraScheduler.ISchedulerInplaceEditorEx interface. 
''' </summary>
Public Class EditAppointmentInplaceEditorControl
    Implements ISchedulerInplaceEditorEx

    Private fEditor As EditAppointmentInplaceEditor
    Private fAppointment As Appointment
    Private fControl As SchedulerControl
    Private _labels As List(Of CSchedule.CScheduleLabel)


    Public Sub New(ByVal inplaceEditorArgs As SchedulerInplaceEditorEventArgs, labels As List(Of CSchedule.CScheduleLabel))
        fAppointment = inplaceEditorArgs.ViewInfo.Appointment
        fControl = inplaceEditorArgs.Control
        ' The labels must be stored before CreateEditor, because CreateEditor copies _labels onto
        ' the new form.
        Me._labels = labels
        CreateEditor(inplaceEditorArgs)
    End Sub

#Region "Properties"
    Private ReadOnly Property Editor() As EditAppointmentInplaceEditor
        Get
            Return fEditor
        End Get
    End Property
    Private ReadOnly Property Appointment() As Appointment
        Get
            Return fAppointment
        End Get
    End Property
    Private ReadOnly Property Control() As SchedulerControl
        Get
            Return fControl
        End Get
    End Property
#End Region

#Region "ISchedulerInplaceEditor events"
    Public Event CommitChanges As EventHandler Implements ISchedulerInplaceEditor.CommitChanges
    Public Event RollbackChanges As EventHandler Implements ISchedulerInplaceEditor.RollbackChanges
#End Region


    Private Sub CreateEditor(ByVal inplaceEditorArgs As SchedulerInplaceEditorEventArgs)
        fEditor = New EditAppointmentInplaceEditor
        fEditor.Labels = _labels
        ' fEditor is assigned before this call because AdjustEditorBounds reads the form's size
        ' through the Editor property.
        fEditor.Bounds = AdjustEditorBounds(inplaceEditorArgs.Control, inplaceEditorArgs.Bounds)


    End Sub

    ''' <summary>
    ''' Takes the appointment bounds in scheduler coordinates and returns a screen rectangle. For
    ''' example, if the scheduler starts at screen (0,0) and spans 0..400 both ways, bounds
    ''' (100,50,80,20) and a 300x200 form give (186,47,300,200). Its right edge of 486 passes 400,
    ''' so it moves to left 100-300-8 = -208, or -212 in DayView.
    ''' </summary>
    Private Function AdjustEditorBounds(ByVal control As SchedulerControl, ByVal editorBounds As Rectangle) As Rectangle

        ' control.Bounds is in parent coordinates, so the conversion goes through the parent. This
        ' gives the scheduler's own rectangle on screen.
        Dim controlBounds As Rectangle = control.Parent.RectangleToScreen(control.Bounds)
        editorBounds.Offset( _
        0, _
        -3 _
        )
        Dim editorScreenBounds As Rectangle = control.RectangleToScreen(editorBounds)
        Dim formSize As Size = Me.Editor.Size
        ' The editor is never shorter than the appointment, but its width is always the form's own
        ' width.
        Dim editorHeight As Integer = Math.Max(formSize.Height, editorBounds.Height)
        Dim editorWidth As Integer = formSize.Width
        Dim r As Rectangle = editorScreenBounds
        r.Offset( _
            editorBounds.Width + 6, _
            0 _
            )
        ' Clamps the bottom to the scheduler's bottom edge and derives the top from it. The height
        ' is kept, and the editor slides up instead of shrinking.
        Dim editorBottom As Integer = Math.Min(controlBounds.Bottom, r.Top + editorHeight)
        Dim editorTop As Integer = editorBottom - editorHeight
        Dim result As New Rectangle(r.Left, editorTop, editorWidth, editorHeight)
        ' If the editor would pass the scheduler's right edge, it is placed to the left of the
        ' appointment. The gap is wider in DayView.
        If controlBounds.Right < result.Right Then
            Dim offsetValue As Integer = 8
            If TypeOf control.ActiveView Is DayView Then
                offsetValue = 12
            End If
            result = New Rectangle( _
                editorScreenBounds.Left - editorWidth - offsetValue, _
                editorTop, _
                editorWidth, _
                editorHeight _
                )
        End If
        Return result
    End Function

#Region "IDisposable implementation"
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Only the managed path (disposing = True) releases anything. The scheduler reference is left
    ''' in place.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Editor IsNot Nothing Then
                Editor.Dispose()
                fEditor = Nothing
            End If
            fAppointment = Nothing
        End If
    End Sub
#End Region


#Region "ISchedulerInplaceEditorEx implementation"
    Public Overridable Sub Activate() Implements ISchedulerInplaceEditorEx.Activate
        ' The form is filled before it is shown. Show is given the scheduler's form as owner.
        Editor.FillForm(fControl, fAppointment)
        SubscribeEditorEvents()
        Editor.Show(fControl.FindForm())
    End Sub

    Public Overridable Sub Deactivate() Implements ISchedulerInplaceEditorEx.Deactivate
        ' Handlers are removed before Close. Otherwise the FormClosed raised by Close would raise
        ' a second CommitChanges.
        UnsibscribeEditorEvents()
        Editor.Close()
    End Sub

    Public Overridable Sub ApplyChanges() Implements ISchedulerInplaceEditorEx.ApplyChanges
        Editor.ApplyChanges()
    End Sub
#End Region

#Region "Event handlers"

    Protected Friend Overridable Sub SubscribeEditorEvents()
        AddHandler Editor.FormClosed, AddressOf Editor_FormClosed
        AddHandler Editor.Deactivate, AddressOf Editor_Deactivate
        AddHandler Editor.CommitChanges, AddressOf Editor_CommitChanges
        AddHandler Editor.RollbackChanges, AddressOf Editor_RollbackChanges
    End Sub

    Protected Friend Overridable Sub UnsibscribeEditorEvents()
        RemoveHandler Editor.FormClosed, AddressOf Editor_FormClosed
        RemoveHandler Editor.Deactivate, AddressOf Editor_Deactivate
        RemoveHandler Editor.CommitChanges, AddressOf Editor_CommitChanges
        RemoveHandler Editor.RollbackChanges, AddressOf Editor_RollbackChanges
    End Sub
    Private Sub Editor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        OnCommitChanges()
    End Sub

    Private Sub Editor_Deactivate(ByVal sender As Object, ByVal e As EventArgs)
        ' Deactivation is ignored while this editor's dropdown popup is open. Using that popup
        ' therefore does not commit and end editing.
        If Not Editor.MyEdtPlannedDL.IsPopupOpen Then
            OnCommitChanges()
        End If
    End Sub
    Private Sub Editor_RollbackChanges(ByVal sender As Object, ByVal e As EventArgs)
        OnRollbackChanges()
    End Sub

    Private Sub Editor_CommitChanges(ByVal sender As Object, ByVal e As EventArgs)
        OnCommitChanges()
    End Sub

    Protected Friend Overridable Sub TextBox_LostFocus(ByVal sender As Object, ByVal e As EventArgs)
        ' The form is closed before the commit is raised.
        Editor.Close()
        OnCommitChanges()
    End Sub

#End Region

#Region "Raise editor events"
    Protected Friend Overridable Overloads Sub OnRollbackChanges()
        RaiseEvent RollbackChanges(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The commit goes through RaiseCommitChanges. A subclass can override either step.
    ''' </summary>
    Protected Friend Overridable Overloads Sub OnCommitChanges()
        RaiseCommitChanges()
    End Sub

    Protected Friend Overridable Overloads Sub RaiseCommitChanges()
        RaiseEvent CommitChanges(Me, EventArgs.Empty)
    End Sub


#End Region
End Class

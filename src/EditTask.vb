' A DevExpress form for one scheduler appointment. The constructor builds an
' EditAppointmentController, fills a resource combo box from the scheduler's resource storage and
' selects the resource matching the controller's ResourceId. A nestable suspend counter brackets
' setup, and UpdateIntervalControls returns early while that counter is above zero. The OK and
' Delete buttons only close the form.
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraScheduler

Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Design
Imports DevExpress.XtraScheduler.UI

Public Class EditTask
   Inherits DevExpress.XtraEditors.XtraForm
    Private control As SchedulerControl
    Private apt As Appointment
    Dim openRecurrenceForm As Boolean = False
    Private suspendUpdateCount As Integer
    Private controller As EditAppointmentController
    Public Sub New(ByVal control As SchedulerControl, ByVal apt As Appointment)
        Me.openRecurrenceForm = openRecurrenceForm
        Me.controller = New EditAppointmentController(control, apt)
        Me.apt = apt
        Me.control = control
        SuspendUpdate()
        InitializeComponent()
        Initialize()
        ResumeUpdate()
        ' UpdateForm runs after ResumeUpdate has brought the count back to zero; run earlier,
        ' UpdateIntervalControls would see updates suspended and return.
        UpdateForm()
    End Sub
    ''' <summary>
    ''' Scans the combo items in order and returns the Description of the first one whose Value
    ''' equals id, or an empty string when none matches.
    ''' </summary>
    Private Function getResName(id As Integer) As String
        For i As Integer = 0 To edResources.Properties.Items.Count - 1
            If edResources.Properties.Items(i).Value = id Then
                Return edResources.Properties.Items(i).Description
            End If
        Next
        Return ""
    End Function
    Private Sub Initialize()
        Dim dummy As String
        Dim dummy_id As Integer
        Dim item As DevExpress.XtraEditors.Controls.ImageComboBoxItem = Nothing
        Dim item2 As DevExpress.XtraEditors.Controls.CheckedListBoxItem = Nothing
        Dim resItem As DevExpress.XtraEditors.Controls.ImageComboBoxItem = Nothing


        Dim resArrCount As Integer = control.Storage.Resources.Items.Count

        For i As Integer = 0 To resArrCount - 1
            dummy = control.Storage.Resources.Items(i).Caption
            ' CInt throws if a resource Id cannot be converted to Integer.
            dummy_id = CInt(control.Storage.Resources.Items(i).Id)
            ' The Id becomes the item's Value, so a resource with Id 3 is selected when
            ' controller.ResourceId is 3; -1 means no image.
            item = New DevExpress.XtraEditors.Controls.ImageComboBoxItem(dummy, dummy_id, -1)
            Me.edResources.Properties.Items.Add(item)
            If dummy_id = controller.ResourceId Then
                resItem = item
            End If
        Next
        ' With no matching resource, the combo box keeps its default selection.
        If resItem IsNot Nothing Then
            edResources.SelectedItem = resItem
        End If
    End Sub

    Protected ReadOnly Property Appointments() As AppointmentStorage
        Get
            Return control.Storage.Appointments
        End Get
    End Property
    Protected ReadOnly Property IsUpdateSuspended() As Boolean
        Get
            Return suspendUpdateCount > 0
        End Get
    End Property
    Protected Sub SuspendUpdate()
        suspendUpdateCount += 1
    End Sub
    Protected Sub ResumeUpdate()
        ' The guard keeps the count at zero or above when calls are unbalanced.
        If suspendUpdateCount > 0 Then
            suspendUpdateCount -= 1
        End If
    End Sub
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
    Private Sub Delete_Button_Click(sender As Object, e As EventArgs) Handles Delete_Button.Click
        Me.Close()
    End Sub
    Private Sub UpdateForm()

        SuspendUpdate()
        Try
        Finally
            ResumeUpdate()
        End Try

        UpdateIntervalControls()
    End Sub
    Protected Overridable Sub UpdateIntervalControls()
        If IsUpdateSuspended Then
            Return
        End If
        SuspendUpdate()
        Try

        Finally
            ResumeUpdate()
        End Try
    End Sub

End Class

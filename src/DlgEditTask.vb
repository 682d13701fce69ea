''' <summary>
''' Edits one task record in a dialog. The Task property copies a CTaskData into the editor controls
''' on set and reads the controls back into that same object on get. Both constructors load the tag
''' list before assigning Task. On OK, ValidateTask checks the date, time and tags, then the task is
''' inserted when the ID field is zero and updated otherwise, and the dialog closes with OK. The
''' tags button opens a lookup editor and reloads the tag list afterwards.
''' </summary>
Public Class DlgEditTask

    ''' <summary>
    ''' Holds the object last given to the setter; the getter writes the control values into it and
    ''' returns it, so the caller's instance is changed on every read.
    ''' </summary>
    Protected taskValue As CTaskData

    Public Property Task() As CTaskData
        Get
            taskValue.subject = edSubject.Text
            taskValue.remark = edDescription.Text
            taskValue.employee = edResource.EditValue
            taskValue.tags = edTags.Text
            taskValue.employee = edResource.EditValue

            taskValue.day = edStart.EditValue
            Dim t As System.TimeSpan = CDate(edTimeStart.EditValue).TimeOfDay
            ' Takes the date from edStart and only the hour and minute from edTimeStart, so a time
            ' field of 14:37:52 gives the chosen day at 14:37:00.
            taskValue.time = New Date(taskValue.day.Year, taskValue.day.Month, taskValue.day.Day, t.Hours, t.Minutes, 0)
            ' The reminder is stored as whole minutes, so 1:30 becomes 90; it is 0 when the
            ' checkbox is off.
            taskValue.reminder = IIf(edReminderOn.Checked, CType(edReminder.EditValue, TimeSpan).TotalMinutes, 0)
            taskValue.priority = 0
            taskValue.project_id = edProject.EditValue

            taskValue.ok = edState.Checked
            taskValue.id = edID.EditValue

            Return taskValue

        End Get

        Set(ByVal Value As CTaskData)
            taskValue = Value
            edSubject.Text = taskValue.subject
            edDescription.Text = taskValue.remark
            edTags.Text = taskValue.tags
            edResource.EditValue = taskValue.employee
            edStart.EditValue = taskValue.day
            edTimeStart.EditValue = taskValue.time

            edReminderOn.Checked = Not taskValue.reminder.Equals(0)
            ' The arguments are days, hours, minutes and seconds, so a stored 90 shows as 1:30.
            edReminder.EditValue = New TimeSpan(0, 0, taskValue.reminder, 0)
            If taskValue.reminder = 0 Then
                edReminderOn.Checked = False
            Else
                edReminderOn.Checked = True
            End If
            edProject.EditValue = taskValue.project_id
            edState.Checked = taskValue.ok
            edID.EditValue = taskValue.id

            ' Visibility is set here as well, because CheckedChanged does not fire when the
            ' checkbox already had this value.
            edReminder.Visible = edReminderOn.Checked
            edReminderLabel.Visible = edReminderOn.Checked

        End Set
    End Property


    Public Sub New(ByVal day As Date, ByVal time As Date)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen hinzu.
        InitializeTags()
        ' Date.MinValue stands for no value given and is replaced by the values from GlobalCache.
        If time.Equals(Date.MinValue) Then
            time = GlobalCache.Now
        End If
        If day.Equals(Date.MinValue) Then
            day = GlobalCache.Today
        End If

        taskValue = New CTaskData
        taskValue.day = day
        taskValue.time = time
        ' Assigning through the property fills the controls from the new object.
        Task = taskValue

    End Sub

    Public Sub New(ByVal value As CTaskData)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        InitializeTags()

        ' Fügen Sie Initialisierungen hinzu.
        If Not value Is Nothing Then
            Task = value
        Else
            taskValue = New CTaskData
        End If
    End Sub

    Private Sub DlgEditTask_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.ResourceTableAdapter.Fill(Me.Sms_pro_terminDataSet.resource)

    End Sub


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If ValidateTask() Then
            ' An ID of zero marks a task that has no record yet.
            If edID.EditValue = 0 Then
                ' Reading Task runs the getter, so the current control values are copied in before
                ' the insert or update.
                Task.insert()
            Else
                Task.update()
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub InitializeTags()
        Me.edTags.Properties.Items.Clear()
        Dim s As String
        Dim item As DevExpress.XtraEditors.Controls.CheckedListBoxItem
        Dim taglist As List(Of CLookup) = CTask.Create().GetTags
        If Not taglist Is Nothing Then
            For i As Integer = 0 To taglist.Count - 1
                s = CType(taglist.Item(i), CLookup).description
                item = New DevExpress.XtraEditors.Controls.CheckedListBoxItem(s, False)
                Me.edTags.Properties.Items.Add(item)
            Next
        End If
    End Sub

    Private Sub edTags_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles edTags.ButtonClick
        ' Only the button at index 1 opens the tag editor.
        If e.Button.Index = 1 Then
            Using f = New DlgLookupEdit("Stichworte eingeben", "aufgaben_tag_lu", CTask.Create, "bezeichnung")
                f.ShowDialog()
            End Using
            ' Rebuilds the list so tags added or removed in the lookup editor appear; every
            ' rebuilt item starts unchecked.
            InitializeTags()
        End If
    End Sub

    Private Sub edReminderOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edReminderOn.CheckedChanged
        edReminder.Visible = edReminderOn.Checked
        edReminderLabel.Visible = edReminderOn.Checked
    End Sub


    Private Function ValidateTask() As Boolean
        ValidateTask = False
        ' Any day before today is rejected, while today itself passes.
        If edStart.EditValue < Date.Today Then
            MsgBox("Aufgaben können nicht in der Vergangenheit liegen. Bitte korrigieren Sie das Datum.", , "Hinweis")
            Exit Function
        End If

        ' Only a time of exactly 0:00 is rejected; any later time passes.
        If CDate(edTimeStart.EditValue).TimeOfDay.Equals(New TimeSpan(0, 0, 0, 0)) Then
            MsgBox("Bitte geben Sie eine Zeit nach 0:00 Uhr ein")
            Exit Function
        End If

        ' An empty tag value means no tag is checked, and the task is rejected.
        If String.IsNullOrEmpty(edTags.EditValue) Then
            MsgBox("Sie müssen mindestens ein Stichwort angeben")
            Exit Function
        End If


        ValidateTask = True
    End Function

End Class

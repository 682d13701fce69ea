' A reminder dialog that shows one task's employee, due time and text, refilling its controls
' whenever a task is assigned. When it closes, it removes itself from the parent form's remList
' and disposes itself.
Imports DevExpress.XtraEditors


Public Class DlgTaskReminder

    Private _task As CTaskData
    Private _parentForm_ As MdiTerminplaner


    Public ReadOnly Property TaskID() As Integer
        Get
            ' Reads the id through Task, so a dialog whose task is Nothing throws here.
            Return Task.id
        End Get
    End Property

    Public Property Task() As CTaskData
        Get
            Return _task
        End Get

        Set(ByVal value As CTaskData)
            _task = value
            ' Every assignment refreshes the title, employee, time and text controls.
            InitValues()
        End Set

    End Property

    Public Sub New(ByVal argTask As CTaskData, ByRef argParent As MdiTerminplaner)

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Task = argTask
        ' Kept so FormClosed can remove this dialog from the parent's remList; it may be Nothing.
        _parentForm_ = argParent

        InitValues()

    End Sub

    Private Sub InitValues()
        Dim empId As Integer = Task.employee
        ' The employee is looked up by the task's employee id, and its nickname feeds both the
        ' title and the employee field.
        Dim emp As CEmployeeData = New CEmployeeData(empId)

        Dim time As String = Task.time.ToShortTimeString

        Text = String.Format(LocalizationManager.GetLocalizedString("scheduler.txt", 344), emp.nickname)
        EdEmployee.Text = emp.nickname

        EdToComplete.Text = String.Format(LocalizationManager.GetLocalizedString("scheduler.txt", 343), time)

        ' The text reads as the tags, then the subject, a blank line, and the remark.
        EdText.Text = Task.tags & ControlChars.NewLine &
                Task.subject &
                ControlChars.NewLine & ControlChars.NewLine &
                Task.remark

    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        Close()
    End Sub

    Private Sub DlgTaskReminder_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        If _parentForm_ IsNot Nothing Then
            _parentForm_.remList.Remove(Me)
        End If

        ' Dispose is called only when the form is not already disposing.
        If Disposing = False Then Dispose()

    End Sub

End Class

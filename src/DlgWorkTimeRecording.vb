''' <summary>
''' Records an employee's arrival or departure time for one day, and in departure mode computes
''' break, work time and overtime. The constructors set the day, the time and the mode, then init
''' prepares the controls and, when recording a departure, loads that day's record and the employee
''' data. On Load, departure mode picks a default break and runs updateOvertime. Any later change to
''' the time or break editor runs updateOvertime again. The OK button inserts a new record for an
''' arrival, or updates the loaded record for a departure.
''' </summary>
Public Class DlgWorkTimeRecording

    Private todaysWorkTime As CWorkTimeRecording
    Private ed As CEmployeeData
    Private emplId As Integer
    Private comeFlag As Boolean
    Private _day As DateTime
    Private otChanged As Boolean = False
    ''' <summary>
    ''' Setting the day also shows it as a short date in edDayLabel, so the label always matches the
    ''' stored day.
    ''' </summary>
    Public Property day() As DateTime
        Get
            Return _day
        End Get
        Set(ByVal Value As DateTime)
            Me.edDayLabel.Text = String.Format("{0:d}", Value)
            _day = Value
        End Set
    End Property
    ''' <summary>
    ''' No backing field is used; edTime holds the value.
    ''' </summary>
    Public Property time() As DateTime
        Get
            Return edTime.EditValue
        End Get
        Set(ByVal Value As DateTime)
            edTime.EditValue = Value
        End Set
    End Property

    Public Sub New(ByVal _emplId As Integer, Optional ByVal _comeFlag As Boolean = True)
        InitializeComponent()
        ' Setting time fires edTime's change handler before init has loaded a record, so
        ' updateOvertime does nothing at that point.
        Me.day = GlobalCache.Today()
        Me.time = GlobalCache.Now()
        emplId = _emplId
        comeFlag = _comeFlag
        init()
    End Sub

    Public Sub New(ByVal _day As DateTime, ByVal _time As DateTime, ByVal _emplId As Integer, Optional ByVal _comeFlag As Boolean = True)
        InitializeComponent()
        Me.day = _day
        Me.time = _time
        emplId = _emplId
        comeFlag = _comeFlag
        init()
    End Sub

    Private Sub DlgWorkTimeRecording_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not comeFlag Then
            Dim defBreak As Integer
            ' If the setting is empty, defBreak stays 0; a non-numeric value makes CInt throw.
            Dim breakSetting As String = CConfiguration.SysGetProfile("WorkTimeRecordingLunchBreak", "")
            If breakSetting <> "" Then defBreak = CInt(breakSetting)

            todaysWorkTime = CWorkTimeRecording.retrieveByEmployeeAndDay(emplId, day)
            If Not todaysWorkTime Is Nothing Then
                With todaysWorkTime
                    ' A stored break replaces the configured default only while leave is still
                    ' zero and that break is positive.
                    If CWorkTimeRecording.timeIsZero(.leave) Then
                        If .break_time > 0 Then
                            defBreak = .break_time
                        End If
                    End If
                End With
            End If

            edBreak.EditValue = defBreak

            If Not comeFlag Then
                updateOvertime()
            End If
            edBreak.Focus()
        End If
    End Sub
    Private Sub init()
        If comeFlag Then
            QText.Text = "Gekommen"
            edPanelPause.Visible = False
            edDayLabel.Enabled = True

        Else
            QText.Text = "Gegangen"
            edPanelPause.Visible = True
            edDayLabel.Enabled = False
            ' If no record exists for this employee and day, OK later closes with OK without
            ' saving anything.
            todaysWorkTime = CWorkTimeRecording.retrieveByEmployeeAndDay(emplId, day)
            ed = New CEmployeeData(emplId)
            If todaysWorkTime IsNot Nothing Then
                edComeLabel.Text = String.Format("{0:t}", todaysWorkTime.enter)
            End If
        End If
    End Sub

    Private Sub Ok_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Ok_Button.Click
        Dim zeit As TimeSpan = New TimeSpan(0, 0, 0, 0)
        If comeFlag Then
            todaysWorkTime = New CWorkTimeRecording
            With todaysWorkTime
                .employeeId = emplId
                .day = day
                ' Seconds are dropped, so 08:03:45 is stored as 8:03.
                .enter = New TimeSpan(0, time.TimeOfDay.Hours, time.TimeOfDay.Minutes, 0)
                .insert()
            End With
        Else
            If todaysWorkTime IsNot Nothing Then
                With todaysWorkTime
                    .break_time = edBreak.EditValue
                    .leave = New TimeSpan(0, time.TimeOfDay.Hours, time.TimeOfDay.Minutes, 0)
                    ' Work time is leave minus enter minus break minutes; for example 17:00 - 8:00
                    ' - 30 gives 8:30.
                    .work_time = .leave.Subtract(.enter)
                    .work_time = .work_time.Subtract(New TimeSpan(0, .break_time, 0))
                    ' If enter is 9:00, leave is 8:30 and the break is 0, the result is negative,
                    ' so the message shows and the dialog stays open.
                    If .work_time < zeit Then
                        MsgBox("Sie können nicht früher gehen als Sie gekommen sind")
                        Exit Sub
                    End If

                    ' The stored overtime comes from the editor, which the user may have changed,
                    ' so it is not recomputed here.
                    .over_time = edOvertime.EditValue
                    .update()
                End With
            End If
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub updateOvertime()
        If todaysWorkTime IsNot Nothing Then
            With todaysWorkTime
                .break_time = edBreak.EditValue
                ' Unlike Ok_Button_Click, the leave time here keeps its seconds.
                .leave = time.TimeOfDay
                .work_time = .leave.Subtract(.enter)
                .work_time = .work_time.Subtract(New TimeSpan(0, .break_time, 0))
                ' GetDayTime is scaled to minutes. With 8 it gives 480, and 510 minutes of work
                ' then give 30 minutes overtime.
                Dim dayTime As Decimal = ed.GetDayTime(.day) * 60D
                If dayTime = 0 AndAlso ed.workTime = 0 Then
                    .over_time = 0
                Else
                    .over_time = .work_time.TotalMinutes - CDbl(dayTime)
                End If
                edOvertime.EditValue = .over_time
            End With
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DlgWorkTimeRecording_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If edTime.IsEditorActive Then
            ' In arrival mode, Enter in the time editor submits; in departure mode it moves focus
            ' to the break editor.
            If e.KeyValue = Keys.Enter Then
                'von Zeiteingabe nach Pauseingabe
                If comeFlag Then
                    'Eingabe beenden und noch Bestätigung
                    Ok_Button_Click(Ok_Button, New System.EventArgs)

                Else
                    edBreak.Focus()
                End If
            End If

        Else
            If e.KeyValue = Keys.Enter Then
                Ok_Button_Click(Ok_Button, New System.EventArgs)
            End If
        End If
    End Sub

    Private Sub edOvertime_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles edOvertime.EditValueChanged
        otChanged = True
    End Sub

    ''' <summary>
    ''' Time and break share this handler, so editing either one recalculates the overtime.
    ''' </summary>
    Private Sub edTime_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles edTime.EditValueChanged, edBreak.EditValueChanged
        updateOvertime()
    End Sub
End Class

''' <summary>
''' A modal dialog where the user picks an employee from a list box or identifies by scanning a
''' card. The constructor's mode is stored and read at Load, where FillEmployeeList fills the list
''' with active employees, all employees, or the employees returned by CUser as logged. Each list
''' item carries the employee id in its ImageIndex; SelectedEmployeeId reads it back, and the key
''' handler matches scanned cards against it. Each key press goes through CScan: a 15-character code
''' selects the matching item and confirms as OK, and Enter without a code confirms directly. The
''' mouse handlers share the balloon field to show and hide a usage hint.
''' </summary>
Public Class DlgEmployeeIdentification
    ''' <summary>
    ''' The mode is only read by FillEmployeeList during Load, so it must be given here, before the
    ''' dialog is shown.
    ''' </summary>
    Sub New(Optional ByVal _mode As EMode = EMode.ActiveEmployees)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        usage = _mode
    End Sub
    Public Enum EMode As Byte
        AllEmployees
        ActiveEmployees
        LoggedEmployees
    End Enum

    Public ReadOnly Property SelectedEmployee As String
        Get
            Return EmployeeList.Text
        End Get
    End Property

    ''' <summary>
    ''' Returns 0 when nothing is selected, so callers must treat 0 as no employee.
    ''' </summary>
    Public ReadOnly Property SelectedEmployeeId As Integer
        Get
            Dim sel As DevExpress.XtraEditors.Controls.ImageListBoxItem = EmployeeList.SelectedItem
            If sel IsNot Nothing Then
                Return sel.ImageIndex
            End If
            Return 0
        End Get
    End Property

#Region "Locals"

    ''' <summary>
    ''' Stays Nothing until the first MouseEnter, which is why the hide handlers check it first.
    ''' </summary>
    Dim balloon As CMsgBallon
    Dim usage As EMode
#End Region

#Region "Methods"
#End Region

#Region "Buttons"
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
#End Region

#Region "Events"
    Private Sub DlgEmployee_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        FillEmployeeList()
    End Sub

    Private Sub FillEmployeeList()
        ' Clearing first keeps a repeated fill from adding duplicate entries.
        EmployeeList.Items.Clear()

        Select Case usage
            Case EMode.ActiveEmployees
                Dim empList = CEmployeeData.retrieveByEmployeeStatus(CEmployee.EmployeeState.Active, "kuerzel")
                Dim record As CEmployeeData
                For Each dbo As CDbSessionObject In empList
                    ' Relies on an implicit cast, so an element that is not a CEmployeeData throws
                    ' here.
                    record = dbo
                    EmployeeList.Items.Add(New DevExpress.XtraEditors.Controls.ImageListBoxItem(record.nickname, record.id))
                Next
            Case EMode.AllEmployees
                Dim empList = CEmployeeData.retrieveList("kuerzel")
                Dim record As CEmployeeData
                For Each dbo As CDbSessionObject In empList
                    record = dbo
                    EmployeeList.Items.Add(New DevExpress.XtraEditors.Controls.ImageListBoxItem(record.nickname, record.id))
                Next
            Case EMode.LoggedEmployees
                Dim empList = CUser.Create.GetLogged
                Dim empRecord As New CEmployeeData
                For Each dbo As String In empList
                    ' One record is reused for every entry, so it is cleared before each lookup to
                    ' stop values from the previous employee carrying over.
                    empRecord.clear()
                    empRecord.internalPassport = dbo
                    empRecord.retrieveBy("ausweisnummer", DbType.AnsiString, Nothing)
                    EmployeeList.Items.Add(New DevExpress.XtraEditors.Controls.ImageListBoxItem(empRecord.nickname, empRecord.id))
                Next
        End Select
    End Sub
    Private Sub MA_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        Dim txt As String = "Wählen Sie hier Ihren Namen aus oder scannen " + Chr(13) + _
            "Sie Ihre Mitarbeiterkarte." + Chr(13) + _
            "Drücken Sie 'OK' oder 'Enter' Taste zum Anmelden/Identifizieren."
        Dim caller As Control = CType(sender, Control)
        Dim p As New Point(caller.PointToClient(Control.MousePosition))
        balloon = CMsgBallon.Create(caller, txt, ToolTipIcon.None, "")
        balloon.Hide()
        ' Places the balloon 40 pixels right of and 20 pixels below the cursor, in the caller's
        ' coordinates, and shows it for 4000 ms.
        balloon.Position(p.X + 40, p.Y + 20)
        balloon.Show(4000, False)
    End Sub

    Private Sub MA_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        If balloon IsNot Nothing Then
            balloon.Hide()
        End If
    End Sub
    Private Sub MA_Click(ByVal sender As Object, ByVal e As EventArgs)
        If balloon IsNot Nothing Then
            balloon.Hide()
        End If
    End Sub

    Private Sub DlgUserLogin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim [lib] As CScan = CScan.Create()
        Dim res As String = [lib].GetCode(e.KeyValue)
        Debug.Print(e.KeyValue)
        ' Both sides are evaluated because of And. A Nothing result compares equal to "" in VB, so
        ' it falls through to the Enter check.
        If res IsNot Nothing And res <> "" Then
            ' Only 15-character codes are treated as card numbers. Other codes are ignored and do
            ' not confirm the dialog.
            If res.Length() = 15 Then
                Dim result As CEmployeeData = CEmployee.Create().GetEmployeeByPassport(res)
                Dim idx As Object = result.id
                If idx > 0 Then
                    For Each item As DevExpress.XtraEditors.Controls.ImageListBoxItem In EmployeeList.Items
                        ' Only an employee already in the list can be matched. A valid card for
                        ' someone outside the current mode does nothing.
                        If item.ImageIndex = CInt(idx) Then
                            EmployeeList.SelectedItem = item
                            e.Handled = True
                            OK_Button_Click(OK_Button, New EventArgs)
                            Exit For
                        End If
                    Next
                End If
            End If
        Else
            If e.KeyValue = Keys.Enter Then
                ' Confirms whatever is selected, even with no selection, in which case
                ' SelectedEmployeeId is 0.
                OK_Button_Click(OK_Button, New EventArgs)
            End If
        End If
    End Sub
#End Region
End Class

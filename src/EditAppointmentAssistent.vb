' A two-page wizard that first settles on a customer, then on planned services and their tasks,
' and hands the result to the main planner window. On the first page, the filter fields drive a
' customer search into the grid, and picking a row marks the customer as found. Leaving that page
' calls SetCustomer, which fills currentCustomer, and only then loads the service list. Checking
' services rebuilds listPlannedDetails. Finish copies currentCustomer, the joined service names
' and those tasks into MdiTerminplaner.this.
Imports DevExpress.XtraWizard
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls


Public Class EditAppointmentAssistent

#Region "Attribute"
    ''' <summary>
    ''' Stays Nothing until the constructor has built it, which is why EditCustomerFilterData
    ''' returns early while it is missing.
    ''' </summary>
    Dim myGrid As CMultiColumnDataGrid
    Dim customerList As List(Of CDbSessionObject)
    Dim listPlannedServices As List(Of CDbSessionObject)
    ''' <summary>
    ''' Tasks of the currently checked services, rebuilt by FillDetailList and read on Finish.
    ''' </summary>
    Dim listPlannedDetails As New List(Of CDbSessionObject)
    Dim selectedCustomerID As Integer = 0
    ''' <summary>
    ''' Result of the first page; while it is Nothing the wizard refuses to move past WizardPage1.
    ''' </summary>
    Dim currentCustomer As CCustomerData = Nothing

#End Region

#Region "Constructors"

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Dim l0 As New List(Of String)
        Dim l1 As New List(Of String)
        l0.Add("id")
        l0.Add("anrede")
        l0.Add("nachname")
        l0.Add("vorname")
        l0.Add("plz")
        l0.Add("ort")

        l1.Add("ID")
        l1.Add(GetLocalizedString(360))
        l1.Add(GetLocalizedString(362))
        l1.Add(GetLocalizedString(361))
        l1.Add(GetLocalizedString(363))
        l1.Add(GetLocalizedString(364))
        ' Field names in l0 and headers in l1 pair up by position. The "id" column is hidden but
        ' kept, so SetCustomer can still read the key of the selected row.
        myGrid = New CMultiColumnDataGrid(edCustomerGrid, l0, l1, Nothing, False, Nothing)
        myGrid.VisibilityColumn("id", False)
    End Sub

#End Region

#Region "Subs&Functions"

    ''' <summary>
    ''' Runs on Load and on every filter edit. It clears the found state first, so a customer
    ''' checked in an older result list is not carried over to the new one.
    ''' </summary>
    Private Sub EditCustomerFilterData(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gender.EditValueChanged, ChristianName.EditValueChanged, Familyname.EditValueChanged, Me.Load
        If myGrid Is Nothing Then Exit Sub
        selectedCustomerID = 0
        CustomerFound.Checked = False
        customerList = CCustomerDataS.retrieveList(wildcard(Familyname.Text), wildcard(ChristianName.Text), CInt(Gender.EditValue))
        If customerList IsNot Nothing Then
            myGrid.FillData(customerList)
        End If
        ' Must follow the reset above, because AllowNext reads CustomerFound.
        WizardPage1.AllowNext = AllowNext()
    End Sub

    Private Function GetLocalizedString(ByVal code As Integer) As String
        Return LocalizationManager.GetLocalizedString("scheduler.txt", code)
    End Function


    ''' <summary>
    ''' Turns user "*" into "%" and makes sure the pattern ends in "%". For example, "Mei*er"
    ''' becomes "Mei%er%", "Mü" becomes "Mü%" and an empty field becomes "%", which makes that field
    ''' match broadly.
    ''' </summary>
    Private Function wildcard(ByVal s As String) As String
        Dim out As String = ""
        If s.Contains("*") Then
            out = s.Replace("*", "%")
            Try
                If Mid(out, out.Length, 1) <> "%" Then out = out & "%"
            Catch ex As Exception
            End Try
        Else
            out = s & "%"
        End If
        Return out
    End Function

    ''' <summary>
    ''' Clicking any row counts as choosing an existing customer; the row itself is read later in
    ''' SetCustomer.
    ''' </summary>
    Private Sub edCustomerGridView_RowClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles edCustomerGridView.RowClick
        Try
            CustomerFound.Checked = True
            WizardPage1.AllowNext = AllowNext()
        Catch ex As Exception
            Dim f As Object = 0
        End Try
    End Sub

    ''' <summary>
    ''' With a grid customer, it loads that record by id. Otherwise, with at least one name entered,
    ''' it either creates and inserts a customer through the dialog, leaving Nothing on cancel, or
    ''' builds an unsaved customer with the fixed id 999999. With neither, currentCustomer keeps its
    ''' previous value.
    ''' </summary>
    Private Sub SetCustomer()
        If Not CustomerFound.Checked Then
            If Familyname.Text <> "" Or _
                ChristianName.Text <> "" Then
                If NewCustomer.Visible AndAlso NewCustomer.Checked Then
                    ' The dialog is prefilled with "Familyname,ChristianName" and the chosen
                    ' gender.
                    Using dlg As New DlgNewCustomer(Familyname.Text + "," + ChristianName.Text)
                        dlg.dlgSex.EditValue = Gender.EditValue
                        If dlg.ShowDialog() = DialogResult.OK Then
                            currentCustomer = dlg.getCustomerData
                            If currentCustomer IsNot Nothing Then currentCustomer.insert()
                        Else
                            currentCustomer = Nothing
                        End If
                    End Using
                Else
                    currentCustomer = New CCustomerData
                    With currentCustomer
                        .id = 999999
                        .nachname = Familyname.Text
                        .vorname = ChristianName.Text
                        .vip = VIP.Checked
                    End With
                End If
            End If
        Else
            selectedCustomerID = myGrid.GetRowColumnValue(myGrid.GetSelectedRow, "id")
            currentCustomer = New CCustomerData(selectedCustomerID)
        End If
    End Sub

    ''' <summary>
    ''' With showAll, every service is listed. Otherwise gender values up to 2 match exactly, and
    ''' values from 3 up share the "&gt;= 3" filter; for example, 4 loads services for 3 and higher.
    ''' </summary>
    Private Sub FillPlannedServices(Optional ByVal showAll As Boolean = False)
        If showAll Then
            listPlannedServices = CPlanServiceData.retrieveList("bezeichnung, zielgruppe")
        Else
            If Gender.EditValue <= 2 Then
                listPlannedServices = CPlanServiceData.retrieveList(CInt(Gender.EditValue), "=", True, "bezeichnung")
            Else
                listPlannedServices = CPlanServiceData.retrieveList(3, ">=", True, "bezeichnung")
            End If
        End If
        PlannedServices.Items.Clear()
        ' retrieveList gives Nothing when no plan service is defined yet.
        If listPlannedServices IsNot Nothing AndAlso Not listPlannedServices.Count = 0 Then
            Dim plannedService As CPlanServiceData
            For Each plannedService In listPlannedServices
                ' The item value is the service id, which FindPlannedService later resolves back
                ' to the object.
                PlannedServices.Items.Add(plannedService.id, plannedService.ToString)
            Next

        End If
        ' The list was just cleared, so the task list is rebuilt to match the now unchecked items.
        FillDetailList()
    End Sub

    ''' <summary>
    ''' True once a grid customer is chosen, or when at least one name field holds text; empty names
    ''' with nothing found give False.
    ''' </summary>
    Private Function AllowNext() As Boolean
        Return (Not CustomerFound.Checked AndAlso (Familyname.Text <> String.Empty Or ChristianName.Text <> String.Empty)) OrElse _
                    CustomerFound.Checked
    End Function

    ''' <summary>
    ''' Linear search over the last loaded list; it returns Nothing if no service has that id.
    ''' </summary>
    Private Function FindPlannedService(ByVal id As Integer) As CPlanServiceData
        For Each ps As CPlanServiceData In listPlannedServices
            If ps.id = id Then Return ps
        Next
        Return Nothing
    End Function

#End Region

    Private Sub AppointmentAssistent_NextClick(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles AppointmentAssistent.NextClick
        If e.Page.Name = AppointmentAssistentPage1.Name Then

        ElseIf e.Page.Name = WizardPage1.Name Then
            SetCustomer()
            If currentCustomer Is Nothing Then
                ' Handled keeps the wizard on the customer page, for example after the
                ' new-customer dialog was cancelled.
                e.Handled = True
                Exit Sub
            End If
            FillPlannedServices(False)
            WizardPage2.DescriptionText = String.Format("Wählen Sie die durchzuführenden Dienstleistungen für {0} aus. Die Tätigkeiten werden automatisch ermittelt.", currentCustomer.ToString)

        ElseIf e.Page.Name = WizardPage1.Name Then

        End If
    End Sub

    ''' <summary>
    ''' Appends the tasks of each checked service in list order; a task shared by two services
    ''' appears twice.
    ''' </summary>
    Private Sub FillDetailList()
        listPlannedDetails.Clear()
        Tasks.Items.Clear()
        Dim index As Integer
        Dim entry As CheckedListBoxItem
        For index = 0 To PlannedServices.Items.Count - 1
            entry = PlannedServices.Items(index)
            If entry.CheckState = CheckState.Checked Then
                Dim ps As CPlanServiceData = FindPlannedService(entry.Value)
                If ps.plannedTasks IsNot Nothing Then
                    Dim td As CTaskPlanningData
                    For Each td In ps.plannedTasks
                        listPlannedDetails.Add(td)
                        Tasks.Items.Add(td.ToString)
                    Next
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Comma-joined names of the checked services, such as "A,B", or an empty string when none is
    ''' checked.
    ''' </summary>
    Private Function GetServicesAsString()
        Dim out As String = ""
        If PlannedServices.Items.Count > 0 Then

            For i = 0 To PlannedServices.Items.Count - 1
                Dim entry As CheckedListBoxItem = PlannedServices.Items(i)
                If entry.CheckState = CheckState.Checked Then
                    Dim l1 As CPlanServiceData = FindPlannedService(entry.Value)
                    If out = "" Then
                        out = l1.name
                    Else
                        out = out & "," & l1.name
                    End If
                End If
            Next
        End If
        Return out
    End Function

    Private Sub ShowAllCheckEdit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowAllCheckEdit.CheckedChanged
        FillPlannedServices(ShowAllCheckEdit.Checked)
    End Sub

    ''' <summary>
    ''' Rebuilds the task list from the current check states of all items.
    ''' </summary>
    Private Sub PlannedServices_ItemCheck(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles PlannedServices.ItemCheck
        FillDetailList()
    End Sub

    Private Sub AppointmentAssistent_FinishClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles AppointmentAssistent.FinishClick
        With MdiTerminplaner.this
            ' Cleared first, so a repeated run of the wizard does not add to the tasks from the
            ' previous one.
            .PlannedDetailList.Items.Clear()
            .planWinCustomerPanel.Tag = currentCustomer
            .planWinCustomerName.Text = currentCustomer.nachname
            .planWinCustomerCName.Text = currentCustomer.vorname
            .planWinCustomerDL.Text = GetServicesAsString()
            .AppointmentPlanner.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
            Dim item As CTaskPlanningData

            For Each item In listPlannedDetails
                ' Each entry shows the short text and carries the task id as its value.
                .PlannedDetailList.Items.Add(item.toStringShort, item.id)
            Next
        End With

    End Sub

    Private Sub AppointmentAssistent_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageChangedEventArgs) Handles AppointmentAssistent.SelectedPageChanged
        If e.Page.Name = WizardPage1.Name Then
            Familyname.Focus()
        End If
    End Sub

    Private Sub GotoGrid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ChristianName.KeyUp, Familyname.KeyUp
        ' The Down arrow jumps into the grid; if a row is already selected, it is taken as the
        ' chosen customer.
        If e.KeyData = Keys.Down Then
            edCustomerGrid.Focus()
            If Not myGrid.GetSelectedRow < 0 Then
                CustomerFound.Checked = True
            End If
        End If
    End Sub

    Private Sub CustomerFound_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerFound.CheckedChanged
        ' While a grid customer is chosen, the new-customer option is hidden, so SetCustomer
        ' cannot open the dialog on that path.
        NewCustomer.Visible = Not CustomerFound.Checked
    End Sub
End Class

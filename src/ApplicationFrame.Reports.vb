' Ribbon handlers for the report area of the main MDI form: each statistics button hands a factory
' delegate, two rights delegates and its own caption to one shared opener. The opener reuses an
' open window whose ID equals that caption and otherwise checks the user's right, resolves an
' employee, then builds, registers and shows a new maximized child. Plugin reports are added as
' buttons at run time, with the plugin kept in each button's Tag, and their windows call back into
' the fill-data functions here. The file also holds card-terminal test buttons, an Excel export
' that runs without showing a window, and ribbon-merge page selection.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports salonpilot.ModStatisticsTicketlistNew
Imports System.reflection


Partial Public Class ApplicationFrame
    Inherits RibbonForm


#Region "Reports"
    'Reports
    'Tageseinnahmeliste
    Private Sub RBarDailyIncome_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarDailyIncome.ItemClick
        ' Every report button follows this pattern: Create, NeedsUser and UserGroup of one
        ' statistics module are wrapped as delegates, and the button caption becomes the window
        ' ID, so a second click on the same button brings the existing window forward instead of
        ' opening another.
        OpenStaticticModule(New CreateStatModule(AddressOf ModStatisticsTicketlistNew.Create), New NeedsUser(AddressOf ModStatisticsTicketlistNew.NeedsUser), New UserGroup(AddressOf ModStatisticsTicketlistNew.UserGroup), e.Item.Caption)
    End Sub
    'Tagesausgabeliste
    Private Sub RBarDailyExpenses_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarDailyExpenses.ItemClick
        OpenStaticticModule(New CreateStatModule(AddressOf ModStatisticsExpenseList.Create), New NeedsUser(AddressOf ModStatisticsExpenseList.NeedsUser), New UserGroup(AddressOf ModStatisticsExpenseList.UserGroup), e.Item.Caption)
    End Sub
    ' Tageskassenliste
    Private Sub RBarDailyIncomeList_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarDailyIncomeList.ItemClick
        OpenStaticticModule(New CreateStatModule(AddressOf ModStatisticsDailyIncomeList.Create), New NeedsUser(AddressOf ModStatisticsDailyIncomeList.NeedsUser), New UserGroup(AddressOf ModStatisticsDailyIncomeList.UserGroup), e.Item.Caption)
    End Sub
    ' Protokolliste
    Private Sub RBarProtocolList_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarProtocolList.ItemClick
        OpenStaticticModule(New CreateStatModule(AddressOf ModStatProtocols.Create), New NeedsUser(AddressOf ModStatProtocols.NeedsUser), New UserGroup(AddressOf ModStatProtocols.UserGroup), e.Item.Caption)
    End Sub
    ''' <summary>
    ''' Attendance list; same open pattern as the handlers above.
    ''' </summary>
    Private Sub RBarAttendence_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarAttendence.ItemClick
        OpenStaticticModule(New CreateStatModule(AddressOf ModStatAttendence.Create), New NeedsUser(AddressOf ModStatAttendence.NeedsUser), New UserGroup(AddressOf ModStatAttendence.UserGroup), e.Item.Caption)
    End Sub
    ''' <summary>
    ''' Employee turnover; same open pattern, keyed by the caption.
    ''' </summary>
    Private Sub RBarEmployeeTurnover_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarEmployeeTurnover.ItemClick
        OpenStaticticModule(New CreateStatModule(AddressOf ModStatisticsEmployeeZone.Create), New NeedsUser(AddressOf ModStatisticsEmployeeZone.NeedsUser), New UserGroup(AddressOf ModStatisticsEmployeeZone.UserGroup), e.Item.Caption)
    End Sub
#End Region
    'Statistik Produkt & Service
    Private Sub RButStatistix_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RButStatistix.ItemClick
        OpenStaticticModule(New CreateStatModule(AddressOf ModStatisticsProductNService.Create), New NeedsUser(AddressOf ModStatisticsProductNService.NeedsUser), New UserGroup(AddressOf ModStatisticsProductNService.UserGroup), e.Item.Caption)
    End Sub

    'Statistik Überblick
    Private Sub RButOverview_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RButOverview.ItemClick
        OpenStaticticModule(New CreateStatModule(AddressOf ModStatisticsTurnover.Create), New NeedsUser(AddressOf ModStatisticsTurnover.NeedsUser), New UserGroup(AddressOf ModStatisticsTurnover.UserGroup), e.Item.Caption)
    End Sub

    'Statistik Angestellte
    Private Sub RButStylists_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RButStylists.ItemClick
        OpenStaticticModule(New CreateStatModule(AddressOf ModStatisticsEmployeeSuccess.Create), New NeedsUser(AddressOf ModStatisticsEmployeeSuccess.NeedsUser), New UserGroup(AddressOf ModStatisticsEmployeeSuccess.UserGroup), e.Item.Caption)
    End Sub

    'Kunden
    Private Sub RBarCustomerView_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarCustomerView.ItemClick
        OpenStaticticModule(New CreateStatModule(AddressOf ModStatisticsCustomerView.Create), New NeedsUser(AddressOf ModStatisticsCustomerView.NeedsUser), New UserGroup(AddressOf ModStatisticsCustomerView.UserGroup), e.Item.Caption)
    End Sub


    'Top Produkte
    Private Sub RBarTopProducts_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarTopProducts.ItemClick
        OpenStaticticModule(New CreateStatModule(AddressOf ModStatisticsTopProducts.Create), New NeedsUser(AddressOf ModStatisticsTopProducts.NeedsUser), New UserGroup(AddressOf ModStatisticsTopProducts.UserGroup), e.Item.Caption)
    End Sub

    'Diagramm Umsatz
    Private Sub RButDiagramTurnoverChart_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RButDiagramTurnoverChart.ItemClick
        OpenStaticticModule(New CreateStatModule(AddressOf ModStatDiagramTurnover.Create), New NeedsUser(AddressOf ModStatDiagramTurnover.NeedsUser), New UserGroup(AddressOf ModStatDiagramTurnover.UserGroup), e.Item.Caption)
    End Sub

    ''' <summary>
    ''' Checks the right for a numeric user group and maps the result to employee data. Positive
    ''' results are read as a user ID, -111 leads to a choice among active employees, and any other
    ''' value returns Nothing. Nothing also comes back when the dialog is not confirmed or the user
    ''' has no username.
    ''' </summary>
    Private Function CheckUserRightsAndGetUser(usergroup As Integer) As CEmployeeData
        Dim result As Integer = -99
        Dim returnValue As CEmployeeData = Nothing
        ' Result codes: greater than 0 is a user ID, -111 is the ambiguous case described below,
        ' and every other value counts as refused.
        result = CUser.Create().CheckUserRight(usergroup)
        If result > 0 Or result = -111 Then
            Dim userID As Integer = 0
            If result = -111 Then
                'Mehrere Mitarbeiter haben gleiches Recht bzw. der aktuelle Mitarbeiter kienes hat
                'Leider können zur Zeit nur Mitarbeiter zugeordnet werden, d.h. es wird nach mehreren Mitarbeitern gefragt.
                Using selek As New DlgEmployeeIdentification(DlgEmployeeIdentification.EMode.ActiveEmployees)
                    If selek.ShowDialog() = DialogResult.OK Then
                        userID = selek.SelectedEmployeeId
                        ' Employee data is loaded from the ID chosen in the dialog, not from the
                        ' logged-in user.
                        returnValue = New CEmployeeData(userID)
                    End If
                End Using
            Else
                'Statistik Modul öffnen obwohl für Users, der Mitarbeiter wird weiterver
                Dim username As String = CUser.Create().GetUsernameById(result)
                ' An empty username means no matching login, so returnValue stays Nothing.
                If username <> "" Then
                    ' The username is used as the key to find the matching employee record.
                    returnValue = CEmployee.Create().GetEmployeeByPassport(username)

                End If
            End If
        End If


        Return returnValue
    End Function

    ''' <summary>
    ''' Same mapping as the group-number overload, but the right is checked by module access name
    ''' through CheckModulAccess, so the codes -111 and greater than 0 carry the same meaning.
    ''' </summary>
    Private Function CheckUserRightsAndGetUser(moduleAcessName As String) As CEmployeeData
        Dim result As Integer = -99
        Dim returnValue As CEmployeeData = Nothing
        result = CUser.Create().CheckModulAccess(moduleAcessName)
        If result > 0 Or result = -111 Then
            Dim userID As Integer = 0
            If result = -111 Then
                'Mehrere Mitarbeiter haben gleiches Recht bzw. der aktuelle Mitarbeiter kienes hat
                'Leider können zur Zeit nur Mitarbeiter zugeordnet werden, d.h. es wird nach mehreren Mitarbeitern gefragt.
                Using selek As New DlgEmployeeIdentification(DlgEmployeeIdentification.EMode.ActiveEmployees)
                    If selek.ShowDialog() = DialogResult.OK Then
                        userID = selek.SelectedEmployeeId
                        returnValue = New CEmployeeData(userID)
                    End If
                End Using
            Else
                'Statistik Modul öffnen obwohl für Users, der Mitarbeiter wird weiterver
                Dim username As String = CUser.Create().GetUsernameById(result)
                If username <> "" Then
                    returnValue = CEmployee.Create().GetEmployeeByPassport(username)

                End If
            End If
        End If


        ' Nothing when the right was refused, the dialog was cancelled or no username was found.
        Return returnValue
    End Function

    ''' <summary>
    ''' Opens or reuses a statistics child window keyed by id, which is the button caption. Flow:
    ''' reset the cash account, search statisticList, and on a miss check rights only when nu says a
    ''' user is needed. For -111 an employee is chosen in a dialog; for a positive result the
    ''' logged-in user's employee nickname is used. The window is then built for the current cash
    ''' account, registered and shown. Errors are shown as a message box and not passed to the
    ''' caller.
    ''' </summary>
    Private Function OpenStaticticModule(create As CreateStatModule, nu As NeedsUser, ug As UserGroup, id As String) As MdiStatisticsMain
        Dim mod_ As MdiStatisticsMain = Nothing
        Dim found As Boolean
        Try
            ' Runs before the search and before the window is built, so the cash account ID read
            ' at construction comes from this call.
            SetStandardCashAccount(False)
            ' For Each reuses mod_ as its control variable. After a full pass with no match it
            ' still refers to the last window in the list.
            For Each mod_ In statisticList
                If mod_.ID = id Then
                    found = True
                    Exit For
                End If
            Next

            If Not found Then
                ' Clears the leftover loop value. Without it, a refused right would still reach
                ' Show at the end and bring forward an unrelated window from statisticList.
                mod_ = Nothing
                Dim usrIDresult As Integer = -99
                Dim empNickname As String = ""

                ' The delegates are called only on a miss, so reusing an open window never checks
                ' rights again.
                Dim _needsUser As Boolean = nu.Invoke()
                ' When no user is needed, usrIDresult keeps -99. The Not _needsUser term in the
                ' next condition then lets the window open anyway.
                If _needsUser Then usrIDresult = CUser.Create().CheckUserRight(ug.Invoke())
                ' Or does not short-circuit in VB, but all three parts are plain comparisons, so
                ' evaluating each has no side effects.
                If usrIDresult > 0 Or usrIDresult = -111 Or Not _needsUser Then
                    Dim userID As Integer = 0
                    If _needsUser And usrIDresult = -111 Then
                        'Mehrere Mitarbeiter haben gleiches Recht bzw. der aktuelle Mitarbeiter kienes hat
                        'Leider können zur Zeit nur Mitarbeiter zugeordnet werden, d.h. es wird nach mehreren Mitarbeitern gefragt.
                        Using selek As New DlgEmployeeIdentification(DlgEmployeeIdentification.EMode.ActiveEmployees)
                            If selek.ShowDialog() = DialogResult.OK Then
                                empNickname = selek.SelectedEmployee
                            Else
                                ' Cancelling the employee choice leaves before any window is
                                ' built; the Using block still disposes the dialog, and the caller
                                ' gets Nothing.
                                Return Nothing
                            End If
                        End Using
                    Else
                        'Statistik Modul öffnen obwohl für Users, der Mitarbeiter wird weiterver
                        Dim username As String = CUser.Create().GetUsernameById(usrIDresult)
                        If username <> "" Then
                            Dim employeeData As CEmployeeData = CEmployee.Create().GetEmployeeByPassport(username)
                            ' Reading .id assumes GetEmployeeByPassport returned an object; a null
                            ' here is caught by the outer Catch and shown as an error.
                            userID = employeeData.id
                            ' Only a positive employee ID supplies a nickname; otherwise the
                            ' window opens without an employee preset.
                            If userID > 0 Then

                                empNickname = employeeData.nickname
                            End If
                        End If
                    End If
                    ' The factory gets the same cash account ID as the window, so the module and
                    ' its host work on one account.
                    mod_ = New MdiStatisticsMain(CCashAccount.CurrentCashAccount.id, create.Invoke(CCashAccount.CurrentCashAccount.id), id)
                    If empNickname <> "" Then
                        ' Presets the employee so the module opens with the identified or chosen
                        ' person.
                        mod_.statisticModule.Employee = empNickname
                    End If
                    mod_.MdiParent = Me
                    mod_.WindowState = FormWindowState.Maximized
                    ' Registering here makes later clicks with the same caption find this instance
                    ' in the loop above.
                    statisticList.Add(mod_)
                    registerMdi()
                Else
                    ' Only -1 produces the no-rights message. Other refused codes end silently
                    ' with mod_ Nothing, so nothing is shown.
                    If usrIDresult = -1 Then
                        MsgBox("Sie haben nicht die erforderlichen Rechte zum Öffnen dieses Fensters", MsgBoxStyle.OkOnly, "Hinweis")
                    End If
                End If
            End If
            ' Reached both for a found window and a new one, so an existing window is also
            ' re-shown and raised above other children.
            If mod_ IsNot Nothing Then
                mod_.Show()
                mod_.BringToFront()
            End If

        Catch ex As Exception
            ' The error text is shown directly; the function still returns whatever mod_ held at
            ' the moment of failure.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
        ' Returns the shown window; Nothing when the right is refused or the employee dialog was
        ' cancelled.
        Return mod_
    End Function

    ''' <summary>
    ''' Builds a statistics module and its host window for the current cash account without showing
    ''' them, sets the date range and writes an Excel file. The window is not added to statisticList
    ''' and is disposed after the export. There is no Catch, so exceptions reach the caller.
    ''' </summary>
    Private Sub ExportStaticticModule(create As CreateStatModule, username As String, datefrom As DateTime, dateUntil As DateTime, pathToSaveFiles As String)
        SetStandardCashAccount(False)
        Dim statModule As IStatisticModule = create.Invoke(CCashAccount.CurrentCashAccount.id)
        ' The fixed ID keeps this throwaway window apart from the caption-keyed IDs of the
        ' interactive windows.
        Dim mod_ As New MdiStatisticsMain(CCashAccount.CurrentCashAccount.id, statModule, "CompanyAdvisorTool")
        ' An empty username leaves the module without an employee filter.
        If username <> "" Then
            mod_.statisticModule.Employee = username
        End If
        mod_.MdiParent = Me
        mod_.WindowState = FormWindowState.Maximized
        statModule.DateFrom = datefrom
        statModule.DateUntil = dateUntil
        ' Called after both dates are set, so the module recalculates for the new range before
        ' exporting.
        statModule.TimespanChanged()
        Try
            ' The file name is the folder, a backslash, the module's ExportFileName and .xlsx. For
            ' example, folder reports and name Turnover give reports\Turnover.xlsx.
            statModule.ExportExcel(String.Format("{0}\{1}.xlsx", pathToSaveFiles, statModule.ExportFileName))
        Finally
            ' Finally disposes the host window even when the export throws, so no hidden MDI child
            ' is left behind.
            mod_.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same steps and result codes as OpenStaticticModule, sharing statisticList. A window opened
    ''' by either method with the same id is therefore reused by both.
    ''' </summary>
    Private Function OpenModule(create As CreateStatModule, nu As NeedsUser, ug As UserGroup, id As String) As MdiStatisticsMain
        Dim mod_ As MdiStatisticsMain = Nothing
        Dim found As Boolean
        'Check Login of Employee
        Try
            SetStandardCashAccount(False)
            'zuerst testen ob Klasse schon vorhanden 
            For Each mod_ In statisticList
                If mod_.ID = id Then
                    found = True
                    Exit For
                End If
            Next

            'Wenn schon offen, diese Instanz nehmen
            If Not found Then
                ' Needed for the same reason as in OpenStaticticModule: after an unmatched For
                ' Each, mod_ still holds the last list entry.
                mod_ = Nothing
                Dim usrIDresult As Integer = -99
                Dim username As String = ""
                Dim empNickname As String = ""

                Dim _needsUser As Boolean = nu.Invoke()
                If _needsUser Then usrIDresult = CUser.Create().CheckUserRight(ug.Invoke())
                If usrIDresult > 0 Or usrIDresult = -111 Or Not _needsUser Then
                    Dim userID As Integer = 0
                    If _needsUser And usrIDresult = -111 Then
                        'Mehrere Mitarbeiter haben gleiches Recht bzw. der aktuelle Mitarbeiter kienes hat
                        'Leider können zur Zeit nur Mitarbeiter zugeordnet werden, d.h. es wird nach mehreren Mitarbeitern gefragt.
                        Using selek As New DlgEmployeeIdentification(DlgEmployeeIdentification.EMode.ActiveEmployees)
                            If selek.ShowDialog() = DialogResult.OK Then
                                empNickname = selek.SelectedEmployee
                            Else
                                ' A cancelled employee choice returns Nothing and opens no window.
                                Return Nothing
                            End If
                        End Using
                    Else
                        'Statistik Modul öffnen obwohl für Users, der Mitarbeiter wird weiterver
                        username = CUser.Create().GetUsernameById(usrIDresult)
                        If username <> "" Then
                            Dim employeeData As CEmployeeData = CEmployee.Create().GetEmployeeByPassport(username)
                            userID = employeeData.id
                            If userID > 0 Then

                                empNickname = employeeData.nickname
                            End If
                        End If
                    End If

                    'Der User hat das Recht und/oder es wurde der Benutzer auf Grund eines Login lokalisiert
                    mod_ = New MdiStatisticsMain(CCashAccount.CurrentCashAccount.id, create.Invoke(CCashAccount.CurrentCashAccount.id), id)
                    ' The nickname comes from the dialog for -111 or from the login lookup for a
                    ' positive ID.
                    If empNickname <> "" Then
                        mod_.statisticModule.Employee = empNickname
                    End If
                    mod_.MdiParent = Me
                    mod_.WindowState = FormWindowState.Maximized
                    statisticList.Add(mod_)
                    registerMdi()
                Else
                    ' Only -1 is reported to the user; other refusal codes return Nothing
                    ' silently.
                    If usrIDresult = -1 Then
                        MsgBox("Sie haben nicht die erforderlichen Rechte zum Öffnen dieses Fensters", MsgBoxStyle.OkOnly, "Hinweis")
                    End If
                End If
            End If
            If mod_ IsNot Nothing Then
                mod_.Show()
                mod_.BringToFront()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
        ' Nothing when the right is refused or the employee dialog was cancelled.
        Return mod_
    End Function

    ''' <summary>
    ''' Plugin version of the opener: windows are kept in statisticPluginList and keyed by id. The
    ''' plugin's module is hosted and filldata is handed over so the window can ask this form for
    ''' data.
    ''' </summary>
    Private Function OpenStatisticPluginModule(ByRef theModule As SalonpilotPluginInterface.IStatisticModule, filldata As MdiStatisticsMainPlugin._fillData, id As String) As MdiStatisticsMainPlugin
        Dim mod_ As MdiStatisticsMainPlugin = Nothing
        Dim found As Boolean
        Try
            SetStandardCashAccount(False)
            ' As in the other openers, the loop variable mod_ keeps the last entry after an
            ' unmatched pass, so it is reset below.
            For Each mod_ In statisticPluginList
                If mod_.ID = id Then
                    found = True
                    Exit For
                End If
            Next

            ' On a match, the theModule the caller just built is not used; the existing window is
            ' shown instead.
            If Not found Then
                mod_ = Nothing
                Dim usrIDresult As Integer = -99
                Dim empNickname As String = ""
                ' Plugin reports always need a user, so the Not _needsUser branch below never
                ' applies here.
                Dim _needsUser As Boolean = True
                ' Plugin windows use the fixed right group 2 instead of a delegate.
                If _needsUser Then usrIDresult = CUser.Create().CheckUserRight(2)
                If usrIDresult > 0 Or usrIDresult = -111 Or Not _needsUser Then
                    Dim userID As Integer = 0
                    If _needsUser And usrIDresult = -111 Then
                        'Mehrere Mitarbeiter haben gleiches Recht bzw. der aktuelle Mitarbeiter kienes hat
                        'Leider können zur Zeit nur Mitarbeiter zugeordnet werden, d.h. es wird nach mehreren Mitarbeitern gefragt.
                        Using selek As New DlgEmployeeIdentification(DlgEmployeeIdentification.EMode.ActiveEmployees)
                            If selek.ShowDialog() = DialogResult.OK Then
                                empNickname = selek.SelectedEmployee
                            Else
                                ' Cancelling the employee choice returns Nothing before any plugin
                                ' window is created.
                                Return Nothing
                            End If
                        End Using
                    Else
                        'Statistik Modul öffnen obwohl für Users, der Mitarbeiter wird weiterver
                        Dim username As String = CUser.Create().GetUsernameById(usrIDresult)
                        If username <> "" Then
                            Dim employeeData As CEmployeeData = CEmployee.Create().GetEmployeeByPassport(username)
                            userID = employeeData.id
                            If userID > 0 Then

                                empNickname = employeeData.nickname
                            End If
                        End If
                    End If
                    mod_ = New MdiStatisticsMainPlugin(CCashAccount.CurrentCashAccount.id, theModule, id)
                    ' Set before Show, so the window has its data callback before it first
                    ' displays.
                    mod_.fillData = filldata
                    If empNickname <> "" Then
                        mod_.statisticModule.Employee = empNickname
                    End If
                    mod_.MdiParent = Me
                    mod_.WindowState = FormWindowState.Maximized
                    ' Stored separately from statisticList, so a plugin window and a built-in
                    ' window with the same caption do not find each other.
                    statisticPluginList.Add(mod_)
                    registerMdi()
                Else
                    If usrIDresult = -1 Then
                        ' Same rule as the built-in openers: only -1 shows the message.
                        MsgBox("Sie haben nicht die erforderlichen Rechte zum Öffnen dieses Fensters", MsgBoxStyle.OkOnly, "Hinweis")
                    End If
                End If
            End If
            If mod_ IsNot Nothing Then
                mod_.Show()
                mod_.BringToFront()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try
        Return mod_
    End Function

    ''' <summary>
    ''' Adds one submenu button per plugin that supports the function name. A plugin whose menuName
    ''' returns an empty string gets no button. The button Tag holds the plugin so the shared
    ''' handler can find which plugin was clicked. Returns True whenever the plugin list exists,
    ''' even if no button was added.
    ''' </summary>
    Private Function RegisterPluginReport(name As String, handler As DevExpress.XtraBars.ItemClickEventHandler) As Boolean
        Dim manufacturers As List(Of SalonpilotPluginInterface.IPluginInterface) = CPlugInConnector.GetPluginsForFunction(name)
        Dim newText As String = ""

        If manufacturers IsNot Nothing Then
            For Each manu As SalonpilotPluginInterface.IPluginInterface In manufacturers
                newText = manu.menuName(name)
                If newText <> "" Then
                    Dim newButton As New BarButtonItem(RBarSubPMPluginReports.Manager, newText)
                    RBarSubPMPluginReports.AddItem(newButton)
                    newButton.Tag = manu
                    ' All buttons for one function share this handler; they differ only by Tag and
                    ' caption.
                    AddHandler newButton.ItemClick, handler

                End If
            Next
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Older registration for the employee-averages function. It clears the submenu, adds a button
    ''' for every returned plugin without checking for an empty caption, and hides the submenu only
    ''' when the plugin list is Nothing.
    ''' </summary>
    Private Sub InitManufacturerReportsOLD()
        Dim manufacturers As List(Of SalonpilotPluginInterface.IPluginInterface) = CPlugInConnector.GetPluginsForFunction("OpenReportEmployeeAverages")


        If manufacturers IsNot Nothing Then
            RBarSubPMPluginReports.ClearLinks()
            For Each manu As SalonpilotPluginInterface.IPluginInterface In manufacturers
                Dim newButton As New BarButtonItem(RBarSubPMPluginReports.Manager, manu.menuName("OpenReportEmployeeAverages"))
                RBarSubPMPluginReports.AddItem(newButton)
                newButton.Tag = manu
                AddHandler newButton.ItemClick, AddressOf RBarPluginReportsReportEmployeeAverages_ItemClick
            Next
        Else
            RBarSubPMPluginReports.Visibility = BarItemVisibility.Never

        End If
    End Sub

    ''' <summary>
    ''' Clears the submenu links first, so calling this again rebuilds the plugin buttons rather
    ''' than adding duplicates.
    ''' </summary>
    Private Sub InitManufacturerReports()
        Dim registeredAtLeastOne As Boolean = False
        RBarSubPMPluginReports.ClearLinks()

        ' The result is Or-ed in, so the submenu stays visible if any registration returns True.
        ' Here there is one call, so visibility follows the ranking lookup alone.
        registeredAtLeastOne = registeredAtLeastOne Or RegisterPluginReport("ReportEmployeeRanking", AddressOf RBarPluginReportsReportEmployeeRanking_ItemClick)
        ' The submenu is hidden only when the plugin list came back Nothing, not when it exists
        ' but added no buttons.
        If Not registeredAtLeastOne Then
            RBarSubPMPluginReports.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Gets the plugin back from the clicked button's Tag and asks it for its averages module. The
    ''' caption is the window ID, so two plugins with the same menu text share one window.
    ''' </summary>
    Private Sub RBarPluginReportsReportEmployeeAverages_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim currentDLLmanu As SalonpilotPluginInterface.IPluginInterface = e.Item.Tag
        Dim theModule As SalonpilotPluginInterface.IStatisticModule = currentDLLmanu.ReportEmployeeAverages()
        Dim mod1 As MdiStatisticsMainPlugin = OpenStatisticPluginModule(theModule, AddressOf ReportEmployee_FillData, e.Item.Caption)
    End Sub

    ''' <summary>
    ''' Same as the averages handler, but asks the plugin for its ranking module and gives the
    ''' ranking fill callback.
    ''' </summary>
    Private Sub RBarPluginReportsReportEmployeeRanking_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim currentDLLmanu As SalonpilotPluginInterface.IPluginInterface = e.Item.Tag
        Dim theModule As SalonpilotPluginInterface.IStatisticModule = currentDLLmanu.ReportEmployeeRanking()
        Dim mod1 As MdiStatisticsMainPlugin = OpenStatisticPluginModule(theModule, AddressOf ReportEmployeeRanking_FillData, e.Item.Caption)
    End Sub

    ''' <summary>
    ''' Data callback for plugin windows: builds one daily-turnover record per employee valid in the
    ''' date range. The Static counter is shared by every call of this function, so a call that
    ''' arrives while one is running returns Nothing at once. Finally lowers the counter, so an
    ''' exception does not block later calls.
    ''' </summary>
    Public Function ReportEmployee_FillData(dateFrom As DateTime, dateUntil As DateTime) As List(Of SalonpilotPluginInterface.CGenericReportData)
        Static entrances As Integer = 0
        If entrances <> 0 Then Return Nothing
        entrances += 1
        Try
            ' Employees valid between the two dates, ordered by the Nachname column.
            Dim employees As List(Of CDbSessionObject) = CEmployeeData.retrieveValidOnDate(dateFrom, dateUntil, "Nachname")
            Dim returnValue As List(Of SalonpilotPluginInterface.CGenericReportData) = Nothing
            If employees IsNot Nothing Then
                ' One progress step per employee; for 12 employees the bar runs from 0 to 12.
                CGlobalProgressBar.Init(employees.Count, "")
                CGlobalProgressBar.comment("Datenermittlung...")
                ' One transaction covers the data retrieval for all employees and is committed
                ' after the loop.
                CEmployeeTurnover.StartTransaction()
                returnValue = New List(Of SalonpilotPluginInterface.CGenericReportData)
                For Each empl As CEmployeeData In employees
                    Dim empTo As CEmployeeDailyTurnover = New CEmployeeDailyTurnover
                    CGlobalProgressBar.IncreaseProgress()
                    With empTo
                        .employeeID = empl.id
                        .employeeName = empl.christianName + " " + empl.familyName
                        .dateFrom = dateFrom
                        .dateUntil = dateUntil
                        ' Runs after ID, name and both dates are set, since the object reads its
                        ' data for those values.
                        .RetrieveData()
                    End With
                    ' Converts the host-side object into the plugin interface type that the plugin
                    ' window can consume.
                    Dim empToReportData As SalonpilotPluginInterface.CEmployeeDailyTurnoverReportData = empTo.CloneAsReportData()
                    returnValue.Add(empToReportData)
                Next
                CEmployeeTurnover.CommitTransaction()
                CGlobalProgressBar.HideProgress()
                CGlobalProgressBar.comment("")
            End If
            ' Nothing when the employee lookup returned Nothing; an empty list when it returned no
            ' employees.
            Return returnValue
        Finally
            entrances -= 1
        End Try
    End Function

    ''' <summary>
    ''' Same guard, progress and transaction handling as ReportEmployee_FillData. The difference is
    ''' that each employee gets a CEmployeeTurnover created with their ID, and the result is a list
    ''' of CEmployeeReportData.
    ''' </summary>
    Public Function ReportEmployeeRanking_FillData(dateFrom As DateTime, dateUntil As DateTime) As List(Of SalonpilotPluginInterface.CGenericReportData)
        Static entrances As Integer = 0
        If entrances <> 0 Then Return Nothing
        entrances += 1
        Try
            Dim employees As List(Of CDbSessionObject) = CEmployeeData.retrieveValidOnDate(dateFrom, dateUntil, "Nachname")
            Dim returnValue As List(Of SalonpilotPluginInterface.CGenericReportData) = Nothing
            If employees IsNot Nothing Then
                CGlobalProgressBar.Init(employees.Count, "")
                CGlobalProgressBar.comment("Datenermittlung...")
                CEmployeeTurnover.StartTransaction()
                returnValue = New List(Of SalonpilotPluginInterface.CGenericReportData)
                For Each empl As CEmployeeData In employees
                    ' The employee ID is passed through the constructor, so only the date range is
                    ' set below.
                    Dim empTo As CEmployeeTurnover = New CEmployeeTurnover(empl.id)
                    CGlobalProgressBar.IncreaseProgress()
                    With empTo
                        .dateFrom = dateFrom
                        .dateUntil = dateUntil
                        .RetrieveData()
                    End With
                    Dim empToReportData As SalonpilotPluginInterface.CEmployeeReportData = empTo.CloneAsReportData()
                    returnValue.Add(empToReportData)
                Next
                CEmployeeTurnover.CommitTransaction()
                CGlobalProgressBar.HideProgress()
                CGlobalProgressBar.comment("")
            End If
            Return returnValue
        Finally
            entrances -= 1
        End Try
    End Function

    ''' <summary>
    ''' Requests cancellation of the operation held in ThreadAnchor. Nothing here waits for it to
    ''' stop, and with no operation running the click does nothing.
    ''' </summary>
    Private Sub RBarCancelPrint_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarCancelPrint.ItemClick
        If ThreadAnchor IsNot Nothing Then
            ThreadAnchor.CancelAsync()
        End If
    End Sub

    ''' <summary>
    ''' Test button that logs on to the card terminal. retcode is filled by the call and shown with
    ''' the error code on failure.
    ''' </summary>
    Private Sub Connect_ItemClick(sender As Object, e As ItemClickEventArgs) Handles Connect.ItemClick
        Dim retcode As Short
        Dim errCode As CCardTerm.TCS_ERR = CCardTerm.tcs_anmeld_wkz(retcode)
        If errCode = CCardTerm.TCS_ERR.TCS_OK Then
            MsgBox("Ini OK", MsgBoxStyle.OkOnly, "Hinweis")
        Else
            Dim msg As String = String.Format("Initialisierung des Terminals hat nicht funktioniert. {0}Fehlercode:{1}{2}ReturnCode:{3}", vbNewLine, errCode, vbNewLine, retcode)
            MsgBox(msg)
        End If
    End Sub

    ''' <summary>
    ''' Test button that logs off the card terminal and reports the error and return codes on
    ''' failure.
    ''' </summary>
    Private Sub Disonnect_ItemClick(sender As Object, e As ItemClickEventArgs) Handles Disconnect.ItemClick
        Dim retcode As Short
        Dim errCode As CCardTerm.TCS_ERR = CCardTerm.tcs_abmeld(retcode)
        If errCode = CCardTerm.TCS_ERR.TCS_OK Then
            MsgBox("Abmelden OK", MsgBoxStyle.OkOnly, "Hinweis")
        Else
            Dim msg As String = String.Format("Das Abmelden des Terminals hat nicht funktioniert. {0}Fehlercode:{1}{2}ReturnCode:{3}", vbNewLine, errCode, vbNewLine, retcode)
            MsgBox(msg)
        End If
    End Sub

    ''' <summary>
    ''' Test booking: logs on, books with fixed argument values, and then always logs off.
    ''' </summary>
    Private Sub SetPayment_ItemClick(sender As Object, e As ItemClickEventArgs) Handles Book.ItemClick
        Dim retcode As Short
        Dim errCode As CCardTerm.TCS_ERR = CCardTerm.tcs_anmeld_wkz(retcode)
        If errCode = CCardTerm.TCS_ERR.TCS_OK Then
            ' The same retcode variable is reused, so after this call it holds the booking's
            ' return code instead of the logon's.
            errCode = CCardTerm.tcs_buch_wkz("1", "0978", CCardTerm.CC_BITMAP.CC_LIMIT, retcode)
            If errCode <> CCardTerm.TCS_ERR.TCS_OK Then
                Dim msg As String = String.Format("Das Buchen am Terminal hat nicht funktioniert. {0}Fehlercode:{1}{2}ReturnCode:{3}", vbNewLine, errCode, vbNewLine, retcode)
                MsgBox(msg)

            End If
        Else
            Dim msg As String = String.Format("Das Abmelden des Terminals hat nicht funktioniert. {0}Fehlercode:{1}{2}ReturnCode:{3}", vbNewLine, errCode, vbNewLine, retcode)
            MsgBox(msg)

        End If
        ' Runs whether logon or booking succeeded, and its result is not shown to the user.
        errCode = CCardTerm.tcs_abmeld(retcode)

    End Sub

    ''' <summary>
    ''' When a child window's ribbon is merged, the first merged page decides what happens. For the
    ''' article page, the article manager's ribbon is reactivated. Any other page is selected. If
    ''' reading MergedPages(0) fails, for example when there is no merged page, the Catch falls back
    ''' to the last default page.
    ''' </summary>
    Private Sub RibbonApplicationControl_Merge(sender As Object, e As RibbonMergeEventArgs) Handles RibbonApplicationControl.Merge
        Try
            If RibbonApplicationControl.MergedPages(0).Name = "RibbonPageArticle" Then
                'Hack, da sonst artikelverw disposed wird
                If artikelVerw IsNot Nothing Then artikelVerw.ActivateRibbon()
            Else
                RibbonApplicationControl.SelectedPage = RibbonApplicationControl.MergedPages(0)
            End If
        Catch ex As Exception
            SetLastDefaultRibbon()
        End Try

    End Sub

    ''' <summary>
    ''' Selects the first page whose Name equals lastRibbon. With no match the selected page stays
    ''' unchanged, and any exception is ignored, so this never fails for the caller.
    ''' </summary>
    Friend Sub SetLastDefaultRibbon()
        Try
            Dim pgCount As Integer = RibbonApplicationControl.Pages.Count
            For i As Integer = 0 To pgCount - 1
                If RibbonApplicationControl.Pages(i).Name = lastRibbon Then
                    RibbonApplicationControl.SelectedPage = RibbonApplicationControl.Pages(i)
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

End Class

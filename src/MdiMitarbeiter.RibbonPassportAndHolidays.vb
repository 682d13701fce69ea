' Handles the employee form's ribbon and context-menu commands: creating, saving, deactivating and
' deleting employees, building and printing the employee ID card, and entering, editing and
' closing vacation entries. Most handlers first check that an employee is loaded (dbID or
' _currentEmployee.id), then call shared helpers such as Save, FillEmployeeList, FillVacationTable
' and CalculateHoliday so the list, detail fields and vacation grid are reloaded after each
' change. The handlers share state in _currentEmployee, YearOfHoliday, changedEmployee and
' whileChangingData; the last one suppresses table reloads while fields are being written.
' TabChanged decides which ribbon groups are usable from the selected tab page and whether an
' employee is loaded. CalculatePassport derives the ID card number from the ID, initials, birth
' date and serial fields, and the number is shown as a Code 128 barcode.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler
Imports SalonpilotPluginInterface

Partial Public Class MdiMitarbeiter
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

#Region "Ribbon Actions"

    ''' <summary>
    ''' Neuen Mitarbeiter anlegen
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RBarNewEmployee_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarEmployeeNew.ItemClick
        ' In single-user (Light) mode only one employee may exist, so creation is refused once the
        ' list holds any entry. And does not short-circuit, but both operands are plain values
        ' here.
        If (_emplList.Count > 0 And MultiUserMode = False) Then
            MsgBox("In der Light Version kann nur 1 Mitarbeiter angelegt werden")
            Exit Sub
        End If
        ' The Using block disposes the dialog on every path, including when the user cancels.
        Using dlg As New DlgNewEmployee
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                'super lange Ladezeiten unterdrücken
                whileChangingData = True               'unterdrückt bei Änderung der Tabellenfelder den Laden der Tabelle

                ' The dialog's oldVacation is kept here and then zeroed on the employee, so the
                ' days are stored in a vacation-year row for the entry year instead of on the
                ' employee record.
                Dim vacation As Single
                'alle Daten eintragen
                Dim empl As CEmployeeData = dlg.value


                ' Urlaub in Tabelle speichern


                vacation = empl.oldVacation
                ' Zeroing must happen before insert, otherwise the same days would be saved twice,
                ' once on the employee and once in the vacation year.
                empl.oldVacation = 0
                'neues Passwort erstellen
                empl.internalPassport = Mid(System.Guid.NewGuid().ToString(), 1, 15)
                ' Mid is 1-based, so the internal password is the first 15 characters of a new
                ' GUID string; in the standard hyphenated format these are 8 hex digits, a hyphen,
                ' 4 hex digits, a hyphen and 1 hex digit.
                empl.CalculatePassport(1)

                ' insert is expected to set empl.id; an id of 0 or less is treated as failure, and
                ' then none of the follow-up rows are created.
                empl.insert()

                If empl.id > 0 Then
                    ' Standard working times are created first, then the list is refilled and the
                    ' new employee is selected. This order ensures that setCurrentEmployee finds
                    ' the employee in the refreshed list before _currentEmployee.id is used below.
                    CEmployee.Create.AddNewWorkingTime_Standalone(empl.id)
                    FillEmployeeList(FilterEmployees.EditValue)
                    changedEmployee = False
                    setCurrentEmployee(empl.id)

                    ArbeitstagTableAdapter.FillByEmployee(Me.sms_pro_employeeDataSet.arbeitstag, _currentEmployee.id)


                    ' The vacation year is keyed to the entry year, and annual, available and
                    ' complete vacation all start at the value taken from the dialog. For example,
                    ' 24 days entered gives 24/24/24 for that year.
                    Dim Urlaubsjahr As New CVacationYearData()
                    Urlaubsjahr.anualVacation = vacation
                    Urlaubsjahr.availableVacation = vacation
                    Urlaubsjahr.completeVacation = vacation
                    Urlaubsjahr.employeeID = empl.id
                    Urlaubsjahr.year = empl.entryDate.Year
                    Urlaubsjahr.insert()
                    ' An id of 0 after insert means the row was not written; the message adds the
                    ' data object's errMessage.
                    If (Urlaubsjahr.id = 0) Then
                        MsgBox("Urlaub konnte nicht angelegt werden. Grund: " & Urlaubsjahr.errMessage)
                    End If

                    FillEmployeeDetailWithData(empl.id)

                End If

            End If
            ' Both flags are reset whether or not the dialog returned OK, so a cancelled dialog
            ' also leaves reloads enabled again.
            whileChangingData = False
            changedEmployee = False
        End Using
    End Sub

    ''' <summary>
    ''' Daten des Nutzers speichern
    ''' </summary>
    Private Sub RBarSave_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSave.ItemClick
        ' Save writes the form fields, and ActualizeCurrentData(False) then reloads from the
        ' stored data. The dirty flag is cleared last, so the reload is not reported as a user
        ' change.
        Save()
        ActualizeCurrentData(False)
        changedEmployee = False

    End Sub

    Private Sub RBarClose_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarClose.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Setzt den aktuellen Mitarbeiter inaktiv.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RBarEmployeeSetInactive_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarEmployeeSetInactive.ItemClick

        ' The same Light-version limit as for creating applies: with at least one employee and no
        ' multi-user mode, deactivation is blocked.
        If (_emplList.Count > 0 And MultiUserMode = False) Then
            MsgBox("In der Light Version kann es nur 1 Mitarbeiter geben.")
            Exit Sub
        End If

        ' An empty dbID means no employee is loaded, so there is nothing to deactivate.
        If dbID.Text <> "" Then


            Using Dlg As New DlgInactivateStaff
            Dim ActualPage As Object

            ' The page that is shown now is remembered so it can be selected again after the state
            ' field on MATabInternal has been written.
            ActualPage = MATab.SelectedTabPage

            If Dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Save stores the whole personnel record, so any other unsaved edits are committed
                ' together with the new state; Cancel leaves via Exit Sub, and the Using block
                ' still disposes the dialog.
                If MsgBox("Achtung: Es werden alle Änderungen in der Personalakte mit abgespeichert.", _
                          MsgBoxStyle.OkCancel, "Hinweis") = MsgBoxResult.Ok Then
                    ' The state editor is written while its own tab page is selected and the tab
                    ' control is focused; after that the previous page is restored before Save.
                    MATab.SelectedTabPage = Me.MATabInternal
                    dbMitarbeiterState.Text = Dlg.EditText
                    MATab.Focus()
                    MATab.SelectedTabPage = ActualPage

                    Save()
                Else
                    Exit Sub
                End If
            End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Löschen Sie vermeiden. Es ist besser den Mitarbeiter zu deaktivieren, damit man noch nachvollziehen kann,
    ''' wer bestimmte Arbeiten durchgeführt hat
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RBarEmployeeDelete_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarEmployeeDelete.ItemClick


        ' Unlike creating and deactivating, deleting is only confirmed, not blocked, in Light
        ' mode; No ends the handler.
        If (_emplList.Count > 0 And MultiUserMode = False) Then
            If MsgBox("Bitte ändern Sie in der Light Version bitte nur den Mitarbeiter ab. Ohne Mitarbeiter können Sie keine Termine anlegen und nicht kassieren. " & vbNewLine & vbNewLine & _
                   "Möchten Sie trotzdem löschen?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        If dbID.Text <> "" Then
            ' A second confirmation is always asked for, recommending deactivation because the
            ' employee name may be referenced by other data.
            If MsgBox("ACHTUNG: Es ist besser, den Mitarbeiter inaktiv zu setzen, da der Mitarbeitername evtl. in vielen Daten verwendet wird. " & vbNewLine & vbNewLine & _
                   "Möchten Sie den aktuellen Mitarbeiter trotzdem löschen?", _
                   MsgBoxStyle.YesNo, "Achtung") = MsgBoxResult.Yes Then
                Dim pos As Integer
                ' The list position is captured before FillEmployeeList rebuilds the list, so a
                ' neighbouring entry can be selected afterwards.
                pos = EmployeeList.SelectedIndex


                'entsprechende Resource ebenfalls löschen
                CEmployee.Create.RemoveEmployee(dbID.EditValue)
                ' _currentEmployee still refers to the deleted employee at this point, so its id
                ' is used to remove the matching scheduler resource, if one exists.
                If CResource.ExistResource(_currentEmployee.id) = True Then
                    CResource.RemoveResource(_currentEmployee.id)
                End If

                FillEmployeeList(FilterEmployees.EditValue)

                'Selected index einen runtersetzen, ausser wenn 0
                EmployeeList.SelectedIndex = IIf(pos <= 0, 0, pos - 1)

                ' Selecting the previous index moves to the entry above the deleted one: position
                ' 3 becomes 2, and positions 0 or -1 (nothing selected) become 0.
                ' ActualizeCurrentData(True) then loads that entry.
                ActualizeCurrentData(True)
                changedEmployee = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' Neue Neue Arbeitswoche anlegen und eintragen
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        'neue Woche anlegen und eintragen
        If (dbID.Text <> "") Then
            ' A new work week is inserted for the loaded employee, and then the employee list is
            ' refilled.
            _currentEmployee.insertWorkWeek()
            FillEmployeeList(FilterEmployees.EditValue)
        End If
    End Sub


    ''' <summary>
    ''' sorgt für die richtige Anpassung des Menüs bei Tabwechsel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MATab_SelectedPageChanged(sender As System.Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles MATab.SelectedPageChanged
        TabChanged()
    End Sub

    ''' <summary>
    ''' Every ribbon state is derived from two inputs only: whether an employee with id &gt; 0 is
    ''' loaded, and which tab page is selected. The salary group is disabled first and turned on
    ''' only for the monthly page.
    ''' </summary>
    Private Sub TabChanged()
        If _currentEmployee.id > 0 Then
            RBarPrintSubmenu.Enabled = True
            RBarEmployeeDelete.Enabled = True
            RBarEmployeeSetInactive.Enabled = True
            RBarSave.Enabled = True
            RBarPrintSubmenu.Enabled = True
            RibbonGroupEnable(RibGrpSalery, False)

            ' Opening the holiday or absence page also recalculates its figures, so the data shown
            ' matches the employee and year at that moment.
            If (MATab.SelectedTabPage.Equals(MATabHoliday)) Then
                RibbonGroupEnable(RibPGrpHoliday, True)
                RibbonGroupEnable(RibGrpAbsence, False)
                RibbonGroupEnable(RibGrpProvision, False)


                CalculateHoliday()


            ElseIf (MATab.SelectedTabPage.Equals(MATabAbsense)) Then
                RibbonGroupEnable(RibPGrpHoliday, False)
                RibbonGroupEnable(RibGrpAbsence, True)
                RibbonGroupEnable(RibGrpProvision, False)

                CalculateAbsense()


            ElseIf (MATab.SelectedTabPage.Equals(MATabProvision)) Then
                RibbonGroupEnable(RibPGrpHoliday, False)
                RibbonGroupEnable(RibGrpAbsence, False)
                ' On the provision page the provision group is not set here;
                ' displayProvisionGroups decides its state.
                displayProvisionGroups()
            ElseIf (MATab.SelectedTabPage.Equals(MATabMonthly)) Then
                RibbonGroupEnable(RibPGrpHoliday, False)
                RibbonGroupEnable(RibGrpAbsence, False)
                RibbonGroupEnable(RibGrpProvision, False)
                RibbonGroupEnable(RibGrpSalery, True)
                FillMonthlyTable(Convert.ToInt32(UmsatzJahr.Value))



                'Farben
                ComboPalette.EditValue = CConfiguration.SysGetProfile("Employee Chart Palette", "")
                ' A missing or empty stored palette falls back to palette 0.
                If ComboPalette.EditValue Is Nothing OrElse ComboPalette.EditValue.ToString() = "" Then
                    ComboPalette.EditValue = 0
                End If


                Dim visibility As Integer
                ' If the stored value is missing or not an integer, TryParse leaves visibility at
                ' 0, and 0 is replaced by the default 2. A stored "0" therefore also becomes 2.
                Integer.TryParse(Convert.ToString(CConfiguration.SysGetProfile("Employee Chart Visibility", "")), visibility)
                If visibility = 0 Then
                    visibility = 2
                End If
                setChartVisiblility(visibility)

            Else
                RibbonGroupEnable(RibPGrpHoliday, False)
                RibbonGroupEnable(RibGrpAbsence, False)
                RibbonGroupEnable(RibGrpProvision, False)
            End If
        Else
            ' With no employee loaded, all employee actions and all four ribbon groups are
            ' disabled, whatever tab page is selected.
            RBarPrintSubmenu.Enabled = False
            RBarEmployeeDelete.Enabled = False
            RBarEmployeeSetInactive.Enabled = False
            RBarSave.Enabled = False
            RBarPrintSubmenu.Enabled = False
            RibbonGroupEnable(RibPGrpHoliday, False)
            RibbonGroupEnable(RibGrpAbsence, False)
            RibbonGroupEnable(RibGrpProvision, False)
            RibbonGroupEnable(RibGrpSalery, False)
        End If
    End Sub

    ''' <summary>
    ''' Enabled is set on the BarItem behind each link, not on the link itself, so the same item
    ''' shown elsewhere in the ribbon or in a menu changes as well.
    ''' </summary>
    Private Sub RibbonGroupEnable(ByVal rp As DevExpress.XtraBars.Ribbon.RibbonPageGroup, ByVal enable As Boolean)
        Dim ri As DevExpress.XtraBars.Ribbon.RibbonPageGroupItemLinkCollection = rp.ItemLinks
        For index As Integer = 0 To ri.Count - 1
            DirectCast(ri(index), DevExpress.XtraBars.BarItemLink).Item.Enabled = enable
        Next
        ri = Nothing
    End Sub

    ''' <summary>
    ''' The ID number field can only be unlocked by double-clicking while Ctrl is held.
    ''' </summary>
    Private Sub dbAusweisnummer_DoubleClick(sender As System.Object, e As System.EventArgs) Handles dbAusweisnummer.DoubleClick
        If (ausweisShiftPressed) Then
            dbAusweisnummer.Properties.ReadOnly = False
        End If

    End Sub

    ''' <summary>
    ''' The flag is set by the Ctrl key despite its name; Enter locks the field again.
    ''' </summary>
    Private Sub dbAusweisnummer_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles dbAusweisnummer.KeyDown
        If e.Control = True Then
            ausweisShiftPressed = True
        End If

        If (e.KeyCode = Keys.Enter) Then
            dbAusweisnummer.Properties.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Releasing any key clears the flag, so the double-click must happen while Ctrl is still held
    ''' down.
    ''' </summary>
    Private Sub dbAusweisnummer_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles dbAusweisnummer.KeyUp
        ausweisShiftPressed = False
    End Sub

    Private Sub RBarSubPrintPass_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSubPrintPass.ItemClick
        If dbID.Text <> "" Then
            PrintPassport()
        End If
    End Sub


    ''' <summary>
    ''' The barcode combines the ID number with the serial text. When the number is empty the label
    ''' is not updated and keeps its previous barcode.
    ''' </summary>
    Private Sub dbAusweisnummer_TextChanged(sender As System.Object, e As System.EventArgs) Handles dbAusweisnummer.TextChanged
        Dim barC As CBarCode
        Dim code As String
        code = dbAusweisnummer.Text & dbPassportSerial.Text
        barC = New CBarCode(code)
        If dbAusweisnummer.Text <> "" Then
            labelBarCode.Text = barC.GetCode128()
        End If


    End Sub

    ''' <summary>
    ''' Berechnet und Druckt den Ausweis
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PrintPassport()
        'Berechnen Sie Passport und Fragen Sie nach, ob die Ausweisnummer verwendet oder neu anzulegen ist.

        Dim result As DialogResult
        Dim dlg As DlgPrintPassport
        Dim calcAusweis As String
        Dim ausweisnummer As String

        ' calcAusweis already contains the current serial, so it differs from the stored number
        ' only when the ID, initials or birth date no longer match the saved card.
        calcAusweis = CalculatePassport()
        ausweisnummer = dbAusweisnummer.Text & dbPassportSerial.Text

        If (ausweisnummer <> calcAusweis) Then
            result = MsgBox("Soll die vorhandene Ausweisnummer verwendet werden?" & vbNewLine & _
                            "Wenn <nein>, dann wird eine neue generiert und der alte Ausweis ungültig.", _
                            MsgBoxStyle.YesNoCancel, "Frage")
            ' Yes keeps the stored number, No keeps the freshly calculated one (which invalidates
            ' the old card), and Cancel stops printing.
            Select Case result
                Case DialogResult.Yes
                    'Neuen Ausweis entfernen und alten eintragen
                    calcAusweis = ausweisnummer
                Case DialogResult.Cancel
                    Exit Sub
            End Select

        End If

        ' CalculatePassport returns an empty string when any required field is empty, and then
        ' nothing is printed.
        If calcAusweis = "" Then
            MsgBox("Der Ausweis kann nicht berechnet werden. Bitte ID, Vorname, Nachname, Geburtsdatum und Seriennummer ausfüllen.", MsgBoxStyle.OkOnly, "Hinweis")
            Exit Sub
        End If

        ' The last character is treated as the serial and the rest as the number. For example,
        ' "0007MK050319901" becomes number "0007MK05031990" and serial 1. Setting the number text
        ' also refreshes labelBarCode through its TextChanged handler.
        dbAusweisnummer.Text = calcAusweis.Substring(0, calcAusweis.Length - 1)
        dbPassportSerial.EditValue = CInt(calcAusweis.Substring(calcAusweis.Length - 1))

        dlg = New DlgPrintPassport
        ' The dialog receives the barcode text from labelBarCode rather than the plain number.
        dlg.dbAusweisnummer = labelBarCode.Text
        dlg.dbNachname = dbNachname.Text
        dlg.dbVorname = dbVorname.Text
        dlg.MAFoto = MAFoto.Image


        ' Only a confirmed print dialog saves the new number; otherwise the number and serial that
        ' were shown before are written back to the fields.
        If dlg.ShowDialog = DialogResult.OK Then
            Save()
        Else
            dbAusweisnummer.Text = ausweisnummer.Substring(0, ausweisnummer.Length - 1)
            dbPassportSerial.EditValue = CInt(ausweisnummer.Substring(ausweisnummer.Length - 1))
        End If
        dlg.Dispose()

    End Sub

    ''' <summary>
    ''' Berechnet den Ausweis
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CalculatePassport() As String
        ' Successful starts as True and is cleared by any missing input. The string is still built
        ' to the end, but it is discarded if any part was missing.
        Dim Geb As Date
        Dim number, ausweisnummer, addstring As String
        Dim Successful As Object
        ausweisnummer = ""
        number = "0000"
        addstring = "*"

        Successful = True

        If (dbID.Text <> "") Then
            ' The ID is left-padded by prefixing "000" and keeping the last four characters. For
            ' example, ID "7" becomes "0007" and ID "12345" becomes "2345". With no ID, the
            ' default "0000" is used, but the result is discarded anyway.
            number = "000" & dbID.Text
        Else
            Successful = False
        End If
        ausweisnummer = Mid(number, number.Length - 3, 4)
        ' The initials are the first letters of the first and last names. If a name is missing,
        ' "*" remains in its place until the whole result is discarded.
        If (dbVorname.Text <> "") Then
            addstring = Mid(dbVorname.Text, 1, 1)
        Else
            Successful = False
        End If

        If (dbNachname.Text <> "") Then
            addstring = addstring & Mid(dbNachname.Text, 1, 1)
        Else
            Successful = False
        End If
        ausweisnummer = ausweisnummer & addstring

        If (dbGeburtsdatum.Text <> "") Then
            ' Day and month are zero-padded to two digits in the same way as the ID, for example
            ' day 5 and month 3 become "0503", followed by the four-digit year.
            Geb = dbGeburtsdatum.EditValue
            number = "0" & Geb.Day.ToString
            ausweisnummer = ausweisnummer & Mid(number, number.Length - 1, 2)
            number = "0" & Geb.Month.ToString
            ausweisnummer = ausweisnummer & Mid(number, number.Length - 1, 2)
            ausweisnummer = ausweisnummer & Geb.Year.ToString

        Else
            Successful = False
        End If
        If (dbPassportSerial.Text <> "") Then
            ' The serial text is appended last, which is why PrintPassport splits off the final
            ' character as the serial.
            ausweisnummer = ausweisnummer & dbPassportSerial.Text
        Else
            Successful = False
        End If

        If Successful = False Then
            ausweisnummer = ""
        End If

        Return ausweisnummer

    End Function

#End Region

#Region "Urlaub"


#Region "Buttons"
    ''' <summary>
    ''' Drucken der Urlaubstage
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RBarPrintHolidays_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarPrintHolidays.ItemClick
        printHolidays()
    End Sub

    ''' <summary>
    ''' The ribbon button and the grid context-menu item share printHolidays, and the same pattern
    ''' is used for the other vacation actions below.
    ''' </summary>
    Private Sub UrlaubslisteDruckenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UrlaubslisteDruckenToolStripMenuItem.Click
        printHolidays()
    End Sub
    ''' <summary>
    ''' Neuen Urlaub eintragen
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RBarNewHoliday_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarNewHoliday.ItemClick
        NewHoliday()
    End Sub
    Private Sub UrlaubEintragenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UrlaubEintragenToolStripMenuItem.Click
        NewHoliday()
    End Sub


    ''' <summary>
    ''' The new entry is added for the year currently selected in YearOfHoliday, which may lie in
    ''' the past.
    ''' </summary>
    Private Sub NewHoliday()
        Dim NachtragenActivated As Boolean
        Dim DlgNewHoliday As DlgNewVacation
        Dim SetAnualVacationActivated As Boolean

        Dim year As Integer
        'NeuerUrlaub als Dialog erstellen

        year = YearOfHoliday


        NachtragenActivated = True
        ' For a past year the user must confirm adding leave afterwards; No and Cancel both abort.
        If year < _today.Year Then
            If MsgBox("Möchten Sie Urlaub aus dem vergangenen Jahr nachtragen?", MsgBoxStyle.YesNoCancel, "Frage") <> MsgBoxResult.Yes Then
                NachtragenActivated = False
            End If
        End If
        If NachtragenActivated = True Then
            If _currentEmployee.id > 0 Then
                Dim company As CCompanyData
                Dim daysPerWeekToIgnore As Integer = 0
                company = New CCompanyData(_currentEmployee.companyID)

                Dim empID As Integer
                Dim workTime As Decimal
                empID = _currentEmployee.id
                workTime = _currentEmployee.workTime

                ' A mismatch between the planned weekly time and the stored work time only
                ' triggers a warning; the entry can still be made.
                If (CEmployee.Create.GetWeekTime(empID, True) <> _currentEmployee.workTime) Then
                    MsgBox("Die Sollarbeitszeit des Mitarbeiters und die eingetragene Arbeitszeit stimmen nicht überein. " & _
                        "Die Urlaubstage werden daher nicht korrekt berechnet.", MsgBoxStyle.OkOnly, "Achtung")
                End If
                ' Only employees with an annual vacation above 0 get the annual-vacation mode in
                ' the dialog and the UpdateHoliday call afterwards.
                SetAnualVacationActivated = _currentEmployee.anualVacation > 0



                DlgNewHoliday = New DlgNewVacation(_currentEmployee, year, SetAnualVacationActivated)

                If DlgNewHoliday.ShowDialog(Me) = DialogResult.OK Then
                    With DlgNewHoliday


                        ' A non-negative daysToSylvester means the leave crosses the year end and
                        ' is stored as two entries. For example, days 5 and daysToSylvester 2 give
                        ' one entry from start to 31 December with 2 days and one from 1 January
                        ' of the until year to until with 3 days.
                        If (DlgNewHoliday.daysToSylvester >= 0) Then
                            'Sonderkonstellation
                            AddNewUrlaubToTable(empID, .start, New Date(.start.Year, 12, 31), DlgNewHoliday.daysToSylvester, .specialLeave, False)
                            AddNewUrlaubToTable(empID, New Date(DlgNewHoliday.until.Year, 1, 1), .until, .days - DlgNewHoliday.daysToSylvester, .specialLeave, False)
                        Else
                            AddNewUrlaubToTable(empID, .start, .until, .days, .specialLeave, False)
                        End If

                    End With
                    ' The grid is refreshed for the selected year before carry-over adjustments
                    ' are made.
                    FillVacationTable(empID, year)
                    'Anpassung der Urlaubstage in den vergangenen Jahren
                    'User fragen ob Urlaubstage in den vergangenen Jahren angerechnet werden sollten.

                    If year < _today.Year Then
                        If (MsgBox("Bei Nachtrag von Urlaub in vorhergegangenen Jahren, muss eine Anpassung der übrigen Urlaubstage durchgeführt werden." & vbNewLine & vbNewLine & _
                                   "Soll salonpilot das automatisch durchführen?", MsgBoxStyle.YesNo, "Hinweis") = MsgBoxResult.Yes) Then

                            ' The dialog's total days are used for the correction, even when the
                            ' entry was split across the year end.
                            ChangeHolidayInYearsBefore(empID, year, DlgNewHoliday.days)
                        End If
                    End If

                    If SetAnualVacationActivated = True Then
                        UpdateHoliday(empID, year)
                    End If
                End If
                ' The dialog was created without Using, so it is disposed here after both the OK
                ' path and the cancel path.
                DlgNewHoliday.Dispose()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Every year after the changed one, up to the current year, has its carry-over reduced by the
    ''' added days. For example, when two years back is changed, the previous year and the current
    ''' year are each reduced by the same amount.
    ''' </summary>
    Private Sub ChangeHolidayInYearsBefore(employee As Integer, yearChanged As Integer, vacationDaysToCorrect As Decimal)
        Dim actYear As Integer
        Dim vacationYear As CVacationYearData

        For actYear = yearChanged + 1 To _today.Year
            vacationYear = CEmployee.Create.updateVacationYear(employee, actYear)
            ' The subtraction happens only for a record with id > 0, but update is called for each
            ' year either way.
            If (vacationYear.id > 0) Then
                vacationYear.oldVacation -= vacationDaysToCorrect
            End If
            vacationYear.update()
        Next
    End Sub

    ''' <summary>
    ''' All callers in this file pass False for taken, so new entries start as not taken and stay
    ''' editable.
    ''' </summary>
    Private Sub AddNewUrlaubToTable(employeeID As Integer, vacFrom As Date, vacTo As Date, days As Single, specialLeave As Boolean, taken As Boolean)
        Dim vacation As New CVacation

        With vacation
            .employeeID = employeeID
            .vacationFrom = vacFrom
            .vacationTo = vacTo
            .days = days
            .vacationSepcial = specialLeave
            .vacationTaken = taken
            .insert()

        End With
    End Sub


    Private Sub RBarChangeHoliday_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarChangeHoliday.ItemClick
        ChangeHoliday()
    End Sub

    Private Sub UrlaubGridView_DoubleClick(sender As Object, e As EventArgs) Handles UrlaubGridView.DoubleClick
        ChangeHoliday()
    End Sub

    Private Sub UrlaubAendernToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UrlaubAendernToolStripMenuItem.Click
        ChangeHoliday()
    End Sub

    Private Sub RBarRemoveHoliday_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarRemoveHoliday.ItemClick
        DeleteHoliday()
    End Sub

    Private Sub UrlaubStreichenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UrlaubStreichenToolStripMenuItem.Click
        DeleteHoliday()
    End Sub

    ''' <summary>
    ''' All six vacation actions are disabled first and enabled again only when the focused row's
    ''' "angetreten" column is False. Rows already taken therefore cannot be changed, deleted or
    ''' marked again.
    ''' </summary>
    Private Sub UrlaubGridView_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles UrlaubGridView.FocusedRowChanged
        Dim why As System.Data.DataRowView

        ' Return the currently selected DataRowView
        ' that is bound to the Form.
        why = DirectCast(UrlaubBindingSource.Current, DataRowView)
        If Not (UrlaubBindingSource.Current Is Nothing) Then
            RBarRemoveHoliday.Enabled = False
            UrlaubStreichenToolStripMenuItem.Enabled = False
            RBarChangeHoliday.Enabled = False
            UrlaubAendernToolStripMenuItem.Enabled = False
            RBarHolidayTaken.Enabled = False
            UrlaubGenommenToolStripMenuItem.Enabled = False

            If Not (why Is Nothing) Then
                If why.Item("angetreten") = False Then
                    RBarRemoveHoliday.Enabled = True
                    UrlaubStreichenToolStripMenuItem.Enabled = True
                    RBarChangeHoliday.Enabled = True
                    UrlaubAendernToolStripMenuItem.Enabled = True
                    RBarHolidayTaken.Enabled = True
                    UrlaubGenommenToolStripMenuItem.Enabled = True

                End If


            End If
        Else
            RBarRemoveHoliday.Enabled = False
            UrlaubStreichenToolStripMenuItem.Enabled = False
            RBarChangeHoliday.Enabled = False
            UrlaubAendernToolStripMenuItem.Enabled = False
            RBarHolidayTaken.Enabled = False
            UrlaubGenommenToolStripMenuItem.Enabled = False
        End If

    End Sub

    ''' <summary>
    '''Urlaubstage neu berechnen für das gewählte Jahr
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Urlaubsjahr_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Urlaubsjahr.ValueChanged

        Try
            ' A YearOfHoliday of 0 makes the handler do nothing, so value changes before a year
            ' has been set do not trigger a calculation.
            If (YearOfHoliday > 0) Then
                YearOfHoliday = Urlaubsjahr.EditValue
                ' A year before the entry year is raised to the entry year. On that branch no
                ' recalculation is done and the label is not changed.
                If YearOfHoliday < _currentEmployee.entryDate.Year Then
                    YearOfHoliday = _currentEmployee.entryDate.Year
                Else
                    Dim AktuellesJahr As Integer
                    AktuellesJahr = YearOfHoliday
                    Me.CalculateHoliday()
                    LabelYear.Text = AktuellesJahr.ToString
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub dbOldVacation_DoubleClick(sender As System.Object, e As System.EventArgs) Handles dbOldVacation.DoubleClick
        dbOldVacation.Properties.ReadOnly = False
        dbOldVacation.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LightCyan
    End Sub

    Private Sub dbOldVacation_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles dbOldVacation.KeyUp
        ' Key code 13 (Enter) commits the carry-over to the vacation-year record of YearOfHoliday,
        ' recalculates the remaining vacation and stores it. CalculateHoliday then refreshes the
        ' view, and the field is locked again.
        If (e.KeyCode = 13) Then
            'Neuen wert in Urlaubstage eintragen, Berechnung durchführen und Ansicht aktualisieren
            Dim vac As CVacationYearData
            vac = CEmployee.Create.getVacationOfYear(_currentEmployee.id, YearOfHoliday)
            If Not (vac Is Nothing) Then
                vac.oldVacation = dbOldVacation.EditValue
                vac.calcRemainingVacation()
                vac.update()
            End If
            Me.CalculateHoliday()
            dbOldVacation.Properties.AppearanceFocused.BackColor = Nothing
            dbOldVacation.Properties.ReadOnly = True
        ElseIf (e.KeyCode = 27) Then
            'Alter Wert wiederherstellen
            dbOldVacation.EditValue = dbOldVacation.OldEditValue
            dbOldVacation.Properties.AppearanceFocused.BackColor = Nothing
            dbOldVacation.Properties.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving the field while it is still unlocked discards the edit like Escape, so only Enter
    ''' saves a new carry-over.
    ''' </summary>
    Private Sub dbOldVacation_Leave(sender As System.Object, e As System.EventArgs) Handles dbOldVacation.Leave
        If (dbOldVacation.Properties.ReadOnly = False) Then
            dbOldVacation.EditValue = dbOldVacation.OldEditValue
            dbOldVacation.Properties.AppearanceFocused.BackColor = Nothing
            dbOldVacation.Properties.ReadOnly = True
        End If
    End Sub

    Private Sub RBarHolidayTaken_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarHolidayTaken.ItemClick
        MarkHolidayAsTaken()
    End Sub

    Private Sub UrlaubGenommenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UrlaubGenommenToolStripMenuItem.Click
        MarkHolidayAsTaken()
    End Sub

    Private Sub MarkHolidayAsTaken()
        Try
            ' Only the first selected row is used, even when several rows are selected.
            If UrlaubGridView.SelectedRowsCount > 0 Then

                Dim rows() As Integer
                Dim row As Integer
                Dim vac As CVacation

                rows = UrlaubGridView.GetSelectedRows()
                row = 0
                vac = Nothing
                If rows.Length > 0 Then
                    row = rows(0)
                    vac = New CVacation(UrlaubGridView.GetRowCellValue(row, "id"))
                End If


                ' Only Yes marks the entry; No and Cancel leave it unchanged.
                If MsgBox("Wenn ein Urlaub genommen wurde, dann ist dieser Eintrag nicht mehr veränderbar." & _
                          " Soll der Urlaub als genommen markiert werden?", MsgBoxStyle.YesNoCancel, "Urlaub abschließen") = MsgBoxResult.Yes Then
                    ' ReasonAbs keeps the enum's default value unless the vacation is special
                    ' leave, in which case it becomes specialLeave.
                    Dim ReasonAbs As CAbsence.AbsenceReason

                    With vac

                        .vacationTaken = True
                        .update()
                        'Urlaub daten entsprechend übertragen

                        If .vacationSepcial = True Then
                            ReasonAbs = CAbsence.AbsenceReason.specialLeave
                        End If

                        FillVacationTable(.employeeID, YearOfHoliday) 'einfälteln da urlaub ja noch oben stehen bleibt und dann auch den taken gleichen Urlaub enthalten muss.

                        ' The taken vacation is copied into the absence records with the same
                        ' period and days, using the reason chosen above.
                        NewAbsenceWithParams(.employeeID, ReasonAbs, .vacationFrom, .vacationTo, .days)

                    End With
                    ' The focus is set back to the same row index after the grid was refilled.
                    UrlaubGridView.FocusedRowHandle = row
                End If
            End If
        Catch ex As Exception
            ' Any exception during marking, updating or creating the absence ends in this message.
            ' Steps that finished before the error are not undone here.
            MsgBox("Urlaub konnte nicht als genommen markiert werden. Bitte erneut versuchen.", MsgBoxStyle.OkOnly, "Hinweis")
        End Try

    End Sub

#End Region


#End Region

End Class

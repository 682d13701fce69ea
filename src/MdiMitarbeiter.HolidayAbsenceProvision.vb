' Backs the vacation, absence and commission tabs of the employee form, plus a yearly overview
' report and the enabling of absence commands. Vacation entries are edited through DlgNewVacation,
' and a range that runs past 31 December is split into two records. After every vacation change
' the grid is refilled for the year, and for employees with an annual entitlement the year totals
' are recalculated and pushed to the controls through SetVacationYear, which raises _noevent so
' the edit handlers do not react to its own writes. Absences follow the same pattern with
' DlgFehlzeitEintragen, but entries whose reason is vacationPayed or specialLeave cannot be
' changed or deleted. Commission tiers are added singly or through an assistant, and the provision
' model combo is locked while tiers exist.
#Region "Imports"

Imports System.Drawing.Printing
Imports System.IO
Imports Gma.QrCodeNet.Encoding
Imports Gma.QrCodeNet.Encoding.Windows.Forms
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

#End Region

Partial Public Class MdiMitarbeiter
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule



#Region "Kundenurlaub"

    ''' <summary>
    ''' Edits the first selected vacation row of the grid. Nothing happens when no employee is
    ''' loaded (id 0 or less) or no row is selected.
    ''' </summary>
    Private Sub ChangeHoliday()

        If _currentEmployee.id <= 0 Then
            Exit Sub
        End If


        ' Annual mode applies when the employee has a positive annual entitlement, and only then
        ' are the year totals recalculated after saving.
        Dim HoildayCalculationTypeIsAnual = _currentEmployee.anualVacation > 0
        Dim dlgYear As Integer = YearOfHoliday

        ' The dialog is created before the selection check, so End Using also disposes it on the
        ' early exit below.
        Using dlgNewHoliday = New DlgNewVacation(_currentEmployee, dlgYear, HoildayCalculationTypeIsAnual)


        If UrlaubGridView.SelectedRowsCount <= 0 Then
            Exit Sub
        End If

        Dim test = UrlaubGridView.GetSelectedRows()
        Dim pos As Integer = 0


        Dim v As CVacation = Nothing


        ' Only the first selected row handle is used, even when several rows are selected.
        pos = test(0)
        ' The vacation object is built from the id column of the selected grid row.
        v = New CVacation(UrlaubGridView.GetRowCellValue(pos, "id"))

        ' wenn der Urlaub als genommen gekennzeichnet ist, kann er
        ' auf keinen Fall geändert/gelöscht werden! 
        If v.vacationTaken Then
            MsgBox("Dieser Urlaub ist als genommen gekennzeichnet und kann nachträglich nicht mehr geändert werden!",, "Achtung!")
        Else

            Dim emp As CEmployee = CEmployee.Create()
            emp = Nothing

            ' The entry's own days go back into the pool while it is being edited, e.g. an entry
            ' of 5 days with 10 days shown as available gives a pool of 15.
            dlgNewHoliday.poolOfAvailableDays = v.days + dbAvailableVacation.EditValue

            dlgNewHoliday.vacation = v
            ' remainingDays is the shown available value without this entry's days, parsed as
            ' Decimal from the control's edit value.
            dlgNewHoliday.remainingDays = CDec(dbAvailableVacation.EditValue)

            If dlgNewHoliday.ShowDialog(Me) = DialogResult.OK Then

                With v

                    ' A negative daysToSylvester keeps the entry in one year. Otherwise it is
                    ' split, e.g. 28.12. to 03.01. with 7 days and daysToSylvester 3 keeps
                    ' 28.12.–31.12. with 3 days here and adds 01.01.–03.01. with 4 days.
                    If dlgNewHoliday.daysToSylvester < 0 Then

                        .vacationFrom = dlgNewHoliday.start
                        .vacationTo = dlgNewHoliday.until
                        .days = dlgNewHoliday.days
                        .vacationSepcial = dlgNewHoliday.Sonderurlaub.Checked

                        .update()


                    Else

                        .vacationFrom = dlgNewHoliday.start
                        ' The existing record is cut off at 31 December of the start year, and the
                        ' remainder becomes a new record.
                        .vacationTo = New Date(dlgNewHoliday.start.Year, 12, 31)    ' bis 31.12.
                        .days = dlgNewHoliday.daysToSylvester
                        .vacationSepcial = dlgNewHoliday.Sonderurlaub.Checked

                        ' After the shortened record is saved, the part from 1 January of the end
                        ' year is added as a separate entry carrying days minus daysToSylvester.
                        .update()

                        '  Folgeurlaub
                        AddNewUrlaubToTable(v.employeeID, New Date(dlgNewHoliday.until.Year, 1, 1), dlgNewHoliday.until, dlgNewHoliday.days - CDbl(dlgNewHoliday.daysToSylvester), dlgNewHoliday.Sonderurlaub.Checked, False)

                    End If

                    ' jetzt gegebenfalls Pool-Urlaub updaten 

                    FillVacationTable(.employeeID, dlgYear)

                    ' The grid is refilled first, then the year totals are recomputed, and only
                    ' for the annual model.
                    If HoildayCalculationTypeIsAnual Then
                        UpdateHoliday(.employeeID, dlgYear)
                    End If


                End With


            End If
            ' Focus is put back on the row handle that was edited, so the selection stays at the
            ' same position after the refill.
            UrlaubGridView.FocusedRowHandle = pos

        End If
        End Using


    End Sub

    ''' <summary>
    '''   löscht ausgewählten Urlaub aus der Datenbank 
    ''' </summary>
    Private Sub DeleteHoliday()

        ' Deletes the first selected vacation row after a Yes/No confirmation. Entries marked as
        ' taken are refused with the same message used when changing.
        If (_currentEmployee.id <= 0) OrElse (UrlaubGridView.SelectedRowsCount <= 0) Then
            Exit Sub
        End If

        Dim HoildayCalculationTypeIsAnual = _currentEmployee.anualVacation > 0

        Dim test = UrlaubGridView.GetSelectedRows()
        Dim pos As Integer = 0

        Dim v As CVacation = Nothing


        pos = test(0)
        v = New CVacation(UrlaubGridView.GetRowCellValue(pos, "id"))

        If v.vacationTaken Then
            MsgBox("Dieser Urlaub ist als genommen gekennzeichnet und kann nachträglich nicht mehr geändert werden!",, "Achtung!")
        Else


            If MsgBox("Soll der ausgewählte Urlaubseintrag gelöscht werden?", MsgBoxStyle.YesNo, "Löschen") = MsgBoxResult.Yes Then

                ' The employee id and start year are read before delete(), and the grid is
                ' refilled for the year the deleted entry started in.
                Dim empId As Integer = v.employeeID
                Dim year As Integer = v.vacationFrom.Year

                v.delete()


                FillVacationTable(empId, year)

                If HoildayCalculationTypeIsAnual Then
                    UpdateHoliday(empId, year)
                End If

            End If


        End If


        ' Focus stays on the same handle unless it now lies past the end, e.g. with 4 rows and
        ' handle 3 deleted, RowCount becomes 3 and focus moves to handle 2. When nothing was
        ' deleted, RowCount differs from pos and the handle is kept.
        If pos > 0 Then
            If UrlaubGridView.RowCount > 1 Then
                If UrlaubGridView.RowCount = pos Then
                    pos -= 1
                End If
            End If
        End If

        UrlaubGridView.FocusedRowHandle = pos


    End Sub


    ''' <summary>
    ''' füllt die Tabelle mit Urlaubseinträgen gefiltert nach MA und Jahr
    ''' </summary>
    ''' <param name="employeeID">Mitarbeiter</param>
    ''' <param name="year">Jahr</param>
    Private Sub FillVacationTable(ByVal employeeID As Integer, ByVal year As Integer)


        ' Füllen der Urlaubstabelle
        Dim s As New DateTime(year, 1, 1)
        ' The range covers the whole calendar year, from 1 January to 31 December.
        Dim e As New DateTime(year, 12, 31)

        ' Reloads the dataset's urlaub table through the adapter with the year range and employee
        ' id, which is the data the vacation grid shows.
        UrlaubTableAdapter.FillBy(sms_pro_employeeDataSet.urlaub, s, e, employeeID)

    End Sub


    ''' <summary>
    '''    berechnet Zahl der Urlaubstage 
    ''' </summary>
    Private Sub CalculateHoliday()

        ' Runs only while the holiday tab is the selected page, and recomputes the figures shown
        ' for YearOfHoliday.
        If MATab.SelectedTabPage.Name = MATabHoliday.Name Then

            Dim s As New DateTime(YearOfHoliday, 1, 1)
            Dim e As New DateTime(YearOfHoliday, 12, 31)

            Dim HoildayCalculationTypeIsAnual = _currentEmployee.anualVacation > 0


            If HoildayCalculationTypeIsAnual Then

                ' Years up to the current one use the stored year record. A missing record is
                ' created with the employee's annual entitlement.
                If YearOfHoliday <= _today.Year Then
                    ' vorhandendes Jahr anzeigen 
                    currentVacationYearData = CEmployee.Create().getVacationOfYear(_currentEmployee.id, Me.YearOfHoliday)
                    If currentVacationYearData.isEmpty Then
                        currentVacationYearData = CEmployee.Create().createVacationYear(_currentEmployee.id, Me.YearOfHoliday, _currentEmployee.anualVacation)
                    End If
                    With currentVacationYearData

                        .anualVacation = CDec(dbCurrentAnualVacation.EditValue)
                        ' The annual value is taken from dbCurrentAnualVacation, and available is
                        ' complete minus planned, e.g. 30 complete and 12 planned gives 18.
                        .availableVacation = .completeVacation - .plannedVacation
                    End With
                    ' The result is also kept in currentVacationYearData, which
                    ' dbAnualVacation_EditValueChanged later modifies.
                    SetVacationYear(currentVacationYearData)
                Else
                    ' hier Kopie des evtl. zuvor angezeigten Jahres mit geplantem Urlaub
                    Dim days = CEmployee.Create().calcRegisteredHolidays(_currentEmployee.id, Me.YearOfHoliday)
                    Dim vyd As CVacationYearData

                    ' Future years are only projected and not stored, e.g. an entitlement of 28
                    ' with 5 registered days gives 23 available. Carried-over days are not
                    ' included here.
                    vyd = New CVacationYearData With {
                        .anualVacation = _currentEmployee.anualVacation,
                        .plannedVacation = days,
                        .availableVacation = _currentEmployee.anualVacation - days
                    }

                    SetVacationYear(vyd)
                End If

            Else

                ' Without an annual entitlement, only the registered (planned) days are filled in.
                Dim days = CEmployee.Create().calcRegisteredHolidays(_currentEmployee.id, Me.YearOfHoliday)
                Dim vyd As CVacationYearData

                vyd = New CVacationYearData With {
                    .plannedVacation = days
                }

                SetVacationYear(vyd)

            End If

            ' Füllen der Urlaubstabelle
            UrlaubTableAdapter.FillBy(sms_pro_employeeDataSet.urlaub, s, e, _currentEmployee.id)

        End If

    End Sub


    ''' <summary>
    ''' Writes year data into the vacation controls. Null or empty data clears them: zero in the
    ''' numeric fields and empty text elsewhere.
    ''' </summary>
    Private Sub SetVacationYear(ByVal currentVacationYearData As CVacationYearData)

        ' The flag blocks both EditValueChanged handlers while the controls are written, so this
        ' method's own writes do not re-enter them. It is reset at the end.
        _noevent = True

        If currentVacationYearData IsNot Nothing AndAlso (Not currentVacationYearData.isEmpty) Then

            dbAnualVacation.Value = currentVacationYearData.anualVacation
            dbOldVacation.Value = currentVacationYearData.oldVacation
            ' The n1 format gives one decimal place in the current culture, e.g. 12.5 is shown as
            ' "12,5" under a German culture.
            dbCompleteVacation.Text = String.Format("{0:n1}", currentVacationYearData.completeVacation)
            dbPlannedVacation.Text = String.Format("{0:n1}", currentVacationYearData.plannedVacation)
            dbAvailableVacation.Text = String.Format("{0:n1}", currentVacationYearData.availableVacation)
        Else
            dbAnualVacation.Value = 0
            dbOldVacation.Value = 0
            dbCompleteVacation.Text = ""
            dbPlannedVacation.Text = ""
            dbAvailableVacation.Text = ""
        End If

        _noevent = False

    End Sub

    ''' <summary>
    ''' Recomputes the totals when the user changes the annual entitlement, e.g. annual 30, old 4
    ''' and planned 10 give complete 34 and available 24. It relies on currentVacationYearData
    ''' having been set by CalculateHoliday.
    ''' </summary>
    Private Sub dbAnualVacation_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbAnualVacation.EditValueChanged

        If _noevent Then
            Exit Sub
        End If

        With currentVacationYearData

            .anualVacation = CDec(dbAnualVacation.EditValue)

            .completeVacation = .anualVacation + .oldVacation
            .availableVacation = .completeVacation - .plannedVacation
        End With
        ' The recomputed values are written back through SetVacationYear, whose _noevent flag
        ' stops this handler from firing again.
        SetVacationYear(currentVacationYearData)
    End Sub

    Private Sub dbCompleteVacation_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbCompleteVacation.EditValueChanged
        If _noevent Then
            Exit Sub
        End If

        ' Available is complete minus planned, computed late-bound from the two controls' edit
        ' values.
        dbAvailableVacation.EditValue = dbCompleteVacation.EditValue - dbPlannedVacation.EditValue
    End Sub

    ''' <summary>
    ''' liest die Werte für Urlaub, Resturlaub und freie Tage aus der Datenbank 
    '''   und speichert sie im Datenfeld des Kontrols
    ''' 
    ''' </summary>
    Private Sub UpdateHoliday(ByVal ma As Integer, ByVal year As Integer)

        ' updateVacationYear returns the recalculated year data for the employee and year, which
        ' is then shown directly.
        Dim vacationYearData As CVacationYearData = CEmployee.Create().updateVacationYear(ma, year)
        SetVacationYear(vacationYearData)


    End Sub


#End Region

#Region "Kundenfehlzeit"     ' ist einfachheitshalber  ähnlich zum Urlaub - allerdings mit gewissen Unterscheidungen 

    ''' <summary>
    ''' The ribbon buttons, the context menu items and a double-click on the absence grid all lead
    ''' to the same NewAbsence, DeleteAbsence, ChangeAbsence and printAbsence methods.
    ''' </summary>
    Private Sub RBarAbsenseNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarAbsenseNew.ItemClick
        NewAbsence()
    End Sub

    Private Sub RBarAbsenseRemove_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarAbsenseRemove.ItemClick
        DeleteAbsence()
    End Sub

    Private Sub RBarAbsenseChange_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarAbsenseChange.ItemClick
        ChangeAbsence()
    End Sub

    Private Sub RBarAbsensePrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarAbsensePrint.ItemClick
        printAbsence()
    End Sub

    Private Sub Fehlzeit_mitarbeiterGridControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fehlzeit_mitarbeiterGridControl.DoubleClick
        ChangeAbsence()
    End Sub

    Private Sub FehlzeitEintragenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FehlzeitEintragenToolStripMenuItem.Click
        NewAbsence()
    End Sub

    Private Sub FehlzeitStreichenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FehlzeitStreichenToolStripMenuItem.Click
        DeleteAbsence()
    End Sub

    Private Sub FehlzeitAendernToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FehlzeitAendernToolStripMenuItem.Click
        ChangeAbsence()
    End Sub

    Private Sub FehlzeitlisteDruckenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FehlzeitlisteDruckenToolStripMenuItem.Click
        printAbsence()
    End Sub

    ''' <summary>
    ''' liest die Fehlzeit des  aktuellen Mitarbeiters ein 
    ''' 
    ''' </summary>
    Private Sub CalculateAbsense()

        ' holt die Fehlzeit-Summen und schreibt sie ins Control
        Fehlzeit_mitarbeiterTableAdapter.FehlzeitenJahr(YearOfHoliday, _currentEmployee.id)

        ' FehlzeitenJahr is called first and its result is not used here. The grid table is then
        ' filled for the year and the current employee.
        Fehlzeit_mitarbeiterTableAdapter.FillBy(sms_pro_employeeDataSet.fehlzeit_mitarbeiter, YearOfHoliday, _currentEmployee.id)


    End Sub


    ''' <summary>
    ''' Creates a new absence, defaulting to one day of excused illness starting today. It is saved
    ''' only when the dialog returns OK.
    ''' </summary>
    Private Sub NewAbsence()

        Using dlgFehlzeit As New DlgFehlzeitEintragen(_currentEmployee)

        Dim row As DataRowView = CompanyBindingSource.Current
        ' Eintrag für JAHR 
        Dim year As Integer = YearOfHoliday
        Dim firstDay As New DateTime(year, 1, 1)
        Dim lastDay As New DateTime(year, 12, 31)
        Dim pos As Integer = 0

        Dim employeeID As Integer = _currentEmployee.id

        Dim e As CEmployee = CEmployee.Create()
        ' For day indexes 1 to 7, row 0 of the dialog's t array receives the forenoon work time
        ' and row 1 the afternoon work time of the employee.
        For i As Integer = 1 To 7

            dlgFehlzeit.t(0, i) = e.GetDayTime(employeeID, i, CEmployee.EWorktimeType.forenoon)
            dlgFehlzeit.t(1, i) = e.GetDayTime(employeeID, i, CEmployee.EWorktimeType.afternoon)

        Next

        ' endlich can die Klasse geliefert werden:
        e = Nothing

        With dlgFehlzeit

            .from = _today
            .until = .from
            .Text = "Fehlzeit eintragen"
            .days = 1
            .startReason = CAbsence.AbsenceReason.illExcused

            If dlgFehlzeit.ShowDialog(Me) = DialogResult.OK Then

                ' wenn das Von-Datum und das Bis-Datum nicht im selben Jahr liegen, dann 
                '   zwei Fehlzeiten eintragen 
                If .from.Year <> .until.Year Then

                    ' A range across the year end is stored as two absences, e.g. 30.12. to 02.01.
                    ' with 4 days and daysToSylvester 2 gives 2 days in the old year and 2 in the
                    ' new one.
                    Dim dlgLastDateOfYear = New Date(.from.Year, 12, 31)

                    ' Fehlzeit vor dem Übergang 
                    NewAbsenceWithParams(employeeID, .reason, .from, dlgLastDateOfYear, .daysToSylvester)

                    ' Fehlzeit nach dem Jahreswechsel 
                    NewAbsenceWithParams(employeeID, .reason, New Date(.until.Year, 1, 1), .until, .days - .daysToSylvester)

                Else

                    ' Fehlzeit 
                    NewAbsenceWithParams(employeeID, .reason, .from, .until, .days)

                End If


                ' Only redraws the form, because NewAbsenceWithParams has already refilled the
                ' absence table.
                Me.Refresh()

            End If

        End With
        End Using


    End Sub

    ''' <summary>
    '''   erzeugt einen neuen Fehlzeiteintrag und sorgt dafür, dass die Fehlzeittabelle 
    '''   und der Urlaubsplatzhalter (falls nötig) upgedatet werden. 
    ''' </summary>
    ''' <param name="employeeID">Mitarbeiter</param>
    Private Sub NewAbsenceWithParams(ByVal employeeID As Integer,
                                     ByVal reason As Integer,
                                     ByVal absFrom As DateTime,
                                     ByVal absTo As DateTime,
                                     ByVal days As Single)

        ' Inserts one absence, then refills the absence table for absFrom.Year. After a
        ' year-crossing entry, the last refill therefore shows the later year.
        Dim _absence = New CAbsence()

        With _absence
            .employeeID = employeeID
            .reason = reason
            .absenceFrom = absFrom
            .absenceTo = absTo
            .days = days

            ' The vacation year record for the absence's year is then recalculated through
            ' updateVacationYear. Its result is not written to the vacation controls here.
            .insert()

        End With

        ' schreibt Fehlzeiteneintrag in die Datenbank und aktualisiert die Fehlzeittabelle

        ' Fehlzeittabelle aktualisieren 
        Fehlzeit_mitarbeiterTableAdapter.FillBy(sms_pro_employeeDataSet.fehlzeit_mitarbeiter, absFrom.Year, employeeID)

        ' stellt sicher, dass das Jahr und die Urlaubestage in der Urlaubstabelle enthalten sind 
        CEmployee.Create.updateVacationYear(employeeID, absFrom.Year)

    End Sub

    ''' <summary>
    ''' Deletes the absence behind the binding source's current row after confirmation, and does
    ''' nothing when there is no current row.
    ''' </summary>
    Private Sub DeleteAbsence()

        Dim row As DataRowView = FehlzeitmitarbeiterBindingSource.Current
        ' Eintrag für JAHR 
        Dim year As Integer = YearOfHoliday

        If row Is Nothing Then
            Exit Sub

        End If

        Dim _absence = New CAbsence()
        _absence.id = row("id")

        ' The full record is retrieved by id so its reason can be checked before deleting.
        _absence.retrieve()

        ' Absences with reason vacationPayed or specialLeave are refused with a message and are
        ' never deleted here.
        If _absence.reason = CAbsence.AbsenceReason.vacationPayed _
        OrElse _absence.reason = CAbsence.AbsenceReason.specialLeave Then
            MsgBox("Diese Fehlzeit ist ein automatisch generierter Urlaubseintrag und kann nicht gelöscht werden!",, "Achtung!")
            Exit Sub
        End If


        If MsgBox("Soll der ausgewählte Fehlzeiteintrag gelöscht werden?", MsgBoxStyle.YesNo, "Löschen") = MsgBoxResult.Yes Then


            Dim empId As Integer = _absence.employeeID


            _absence.delete()


            ' The refill and the vacation-year update use YearOfHoliday, the year being shown,
            ' rather than the deleted absence's own year.
            Fehlzeit_mitarbeiterTableAdapter.FillBy(sms_pro_employeeDataSet.fehlzeit_mitarbeiter, year, empId)

            ' sorgt dafür dass Fehlzeittabelle und Urlaubstabelle geupdatet werden 
            CEmployee.Create().updateVacationYear(empId, year)

        End If

    End Sub

    ''' <summary>
    ''' Changes the current absence through the dialog. Nothing happens when there is no current
    ''' row, the record fails to load or comes back empty, or it is an automatically generated
    ''' vacation absence.
    ''' </summary>
    Private Sub ChangeAbsence()

        Using dlgFehlzeit = New DlgFehlzeitEintragen(_currentEmployee)

            Dim totalrow As DataRowView = CompanyBindingSource.Current
            Dim row As DataRowView = FehlzeitmitarbeiterBindingSource.Current

            Dim btest = Fehlzeit_mitarbeiterGridView.GetSelectedRows()
            Dim pos As Integer = 0

            ' pos keeps the first selected row handle, or 0 when none is selected, so the same row
            ' can be selected again after the refill.
            If btest.Length > 0 Then
                pos = btest(0)
            End If


            ' Eintrag für JAHR 
            Dim year As Integer = YearOfHoliday

            ' f_update decides whether the changed absence is saved. It is cleared only when the
            ' new reason is a vacation type.
            Dim f_update As Boolean = True
            Dim urlaubChanged As Boolean = False
            Dim employeeID As Integer = _currentEmployee.id


            If row Is Nothing Then
                Exit Sub

            End If


            Dim _absence = New CAbsence()
            _absence.id = row("id")

            _absence.retrieve()

            ' wenn die Fehlzeiten nichts beinhalten, dann Rücksprung
            If _absence.hasError OrElse _absence.isEmpty Then
                Exit Sub
            End If


            If _absence.reason = CAbsence.AbsenceReason.vacationPayed _
            OrElse _absence.reason = CAbsence.AbsenceReason.specialLeave Then


                MsgBox("Diese Fehlzeit ist ein automatisch generierter Urlaubseintrag und kann nicht geändert werden!",, "Achtung!")

                Exit Sub
            End If

            ' hier kommt die Dialogbox ins Spiel 

            Dim e As CEmployee = CEmployee.Create()
            For i As Integer = 1 To 7

                dlgFehlzeit.t(0, i) = e.GetDayTime(employeeID, i, CEmployee.EWorktimeType.forenoon)
                dlgFehlzeit.t(1, i) = e.GetDayTime(employeeID, i, CEmployee.EWorktimeType.afternoon)

            Next

            ' endlich can die Klasse geliefert werden:
            e = Nothing

            With dlgFehlzeit

                .Text = "Fehlzeit ändern"

                ' hier komplexe Datenstrukturen abfüllen 
                .from = _absence.absenceFrom
                .until = _absence.absenceTo
                .days = _absence.days
                .startReason = _absence.reason

                ' jetzt den Dialog öffnen und auf positive Rückmeldung warten
                If dlgFehlzeit.ShowDialog(Me) = DialogResult.OK Then

                    ' jetzt die komplexen Datenstrukturen abkemmen

                    _absence.absenceFrom = .from
                    _absence.absenceTo = .until
                    _absence.days = .days
                    _absence.reason = .reason


                    ' Choosing a vacation reason in the dialog turns the change into a question.
                    ' Only Yes adds a vacation entry and saves the absence; No or Cancel leaves
                    ' the stored absence as it was.
                    If _absence.reason = CAbsence.AbsenceReason.vacationPayed _
                    OrElse _absence.reason = CAbsence.AbsenceReason.specialLeave Then

                        f_update = False

                        ' Vorsichtsmaßnahme: 
                        If MsgBox("Urlaub als Fehlzeit wird automatisch verwaltet. Soll dieser Eintrag als Urlaub umgewandelt werden?", MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then

                            Dim isSpecialLeave As Boolean = _absence.reason = CAbsence.AbsenceReason.specialLeave
                            Dim dlgTillToday As Boolean = False

                            ' The vacation counts as taken up to today when it starts on or before
                            ' _today, e.g. start 08.05. with today 10.05. gives True.
                            If _today >= _absence.absenceFrom Then
                                dlgTillToday = True
                            End If

                            Me.AddNewUrlaubToTable(employeeID, _absence.absenceFrom, _absence.absenceTo, _absence.days, isSpecialLeave, dlgTillToday)
                            f_update = True                 ' jetzt darf gespeichert werden 
                        End If

                    End If

                    If f_update Then

                        _absence.update()


                        'Fehlzeit-Tabelle updaten
                        Fehlzeit_mitarbeiterTableAdapter.FillBy(sms_pro_employeeDataSet.fehlzeit_mitarbeiter, year, employeeID)

                        ' The absence table is refilled for the shown year before the form is
                        ' redrawn and the previous row is selected again.
                        Me.Refresh()

                        ' focus auf aktuellen Eintrag setzen 
                        Fehlzeit_mitarbeiterGridView.SelectRow(pos)
                    End If

                    ' updaten 
                    CEmployee.Create().updateVacationYear(employeeID, year)

                End If
            End With
        End Using

    End Sub


#End Region

#Region "Provision"

    ''' <summary>
    '''    erzeugt neuen Provisionseintrag 
    ''' </summary>
    Private Sub RBarProvisionNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarProvisionNewT.ItemClick, RBarProvisionNewS.ItemClick, RBarProvisionNewP.ItemClick


        ' A provision model must be chosen first; an edit value of 0 means none is set.
        If dbProvisionsmodell.EditValue = 0 Then
            MsgBox("Bitte wählen Sie zuvor ein Provisionsmodell aus, bevor Sie eine Provisionsstufe hinzufügen.",, "Fehlende Eingabe")
            Exit Sub
        End If

        Dim provKind As Integer
        Dim provision As New CProvisionData
        Dim provDialog As New DlgProvision

        'Umsatzbeteiligung
        If DirectCast(e.Item, DevExpress.XtraBars.BarButtonItem).Name = RBarProvisionNewT.Name Then
            ' The button that was clicked sets the tier kind: the T button gives turnover, the S
            ' button gives service, and any other button gives takehome.
            provKind = CProvisionData.EProvKind.turnover
        ElseIf DirectCast(e.Item, DevExpress.XtraBars.BarButtonItem).Name = RBarProvisionNewS.Name Then
            provKind = CProvisionData.EProvKind.service
        Else
            provKind = CProvisionData.EProvKind.takehome
        End If


        ' Finally disposes the dialog even when an exception is raised inside the block.
        Try
            provDialog.provKind.EditValue = provKind
            provDialog.provSalery.EditValue = _currentEmployee.salery
            ' The dialog is prefilled with the kind, the employee's salary and the selected model.
            provDialog.provModell.EditValue = dbProvisionsmodell.EditValue

            If provDialog.ShowDialog() = DialogResult.OK Then
                provision.employeeID = _currentEmployee.id
                provision.factorFrom = provDialog.provFactor.EditValue
                provision.absoluteFrom = provDialog.provAbs.EditValue
                provision.provisionPercent = provDialog.provPercent.EditValue
                provision.provisionKind = provKind
                provision.insert()
                ' After the first tier is stored, the model combo is locked. The remove methods
                ' unlock it again once no tiers are left.
                dbProvisionsmodell.Properties.ReadOnly = True
            End If

            ' The provision table is reloaded whether or not the dialog was confirmed.
            ProvisionTableAdapter.Fill(sms_pro_employeeDataSet.provision)

        Finally
            If provDialog IsNot Nothing Then
                provDialog.Dispose()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' erstellt neue Provisionsstufen aus einem Assistenten heraus 
    '''   löscht ursprungliche Provisionsstufen 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub RBarProvisionAssistent_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarProvisionAssistent.ItemClick

        ' Replaces all tiers of the employee with those built in the assistant, which starts with
        ' a factor of 3.5.
        Using dlgProvision = New DlgProvisionAssist()
            Dim ac As New CProvisionData()
            Dim salery = _currentEmployee.salery
            Dim nextDialog As DialogResult = DialogResult.OK

            dlgProvision.baseSalery = salery
            dlgProvision.provDLFactor.Value = 3.5


            ' With any other model, the user must confirm with OK that existing settings will be
            ' removed; Cancel stops before the assistant opens.
            If _currentEmployee.provisionModel <> CEmployeeData.ProvisionModelValue.BaseSaleryPlusProvision Then
                nextDialog = MsgBox("Das aktuell eingestellte Provisionsmodell muss 'Grundgehalt + Provision' sein. Wenn Sie fortfahren, dann werden die vorhandenen Provisionseinstellungen entfernt.", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "Hinweis")
            End If

            If nextDialog = DialogResult.OK Then
                If dlgProvision.ShowDialog() = DialogResult.OK Then

                    _currentEmployee.provisionModel = CEmployeeData.ProvisionModelValue.BaseSaleryPlusProvision
                    ' Both the employee object and the combo are switched to model 1, the value
                    ' that dbProvisionGridView_CellValueChanged treats as salary times factor.
                    dbProvisionsmodell.EditValue = 1        ' Grundgehalt + Provision


                    '' assistent speichern
                    CProvisionData.RemoveAllProvisionsOfEmployee(_currentEmployee.id)

                    ' All existing tiers are removed before this branch. Turnover mode stores the
                    ' service steps as turnover tiers; otherwise service steps become service
                    ' tiers and product steps become takehome tiers.
                    If dlgProvision.isTurnoverProvision Then


                        With dlgProvision.service

                            ' A single CProvisionData object is reused, and its fields are
                            ' overwritten before each insert.
                            For index = 0 To .count - 1
                                ac.employeeID = _currentEmployee.id
                                ac.factorFrom = .getFactorStep(index)                ' from factor
                                ac.absoluteFrom = .getEuroStep(index)
                                ac.provisionPercent = .getPercentStep(index)
                                ac.provisionKind = CProvisionData.EProvKind.turnover
                                ac.insert()

                            Next
                        End With

                        ProvisionTableAdapter.Fill(sms_pro_employeeDataSet.provision)



                    Else

                        If dlgProvision.service IsNot Nothing Then
                            With dlgProvision.service

                                For index = 0 To .count - 1
                                    ac.employeeID = _currentEmployee.id
                                    ac.factorFrom = .getFactorStep(index)                ' from factor
                                    ac.absoluteFrom = .getEuroStep(index)
                                    ac.provisionPercent = .getPercentStep(index)
                                    ac.provisionKind = CProvisionData.EProvKind.service
                                    ac.insert()

                                Next
                            End With
                        End If

                        If dlgProvision.product IsNot Nothing Then
                            With dlgProvision.product

                                For index = 0 To .count - 1
                                    ac.employeeID = _currentEmployee.id
                                    ' Product tiers carry no salary factor, so factorFrom is
                                    ' stored as 0.
                                    ac.factorFrom = 0                ' from factor
                                    ac.absoluteFrom = .getEuroStep(index)
                                    ac.provisionPercent = .getPercentStep(index)
                                    ac.provisionKind = CProvisionData.EProvKind.takehome
                                    ac.insert()

                                Next

                            End With
                        End If


                    End If

                    ProvisionTableAdapter.Fill(sms_pro_employeeDataSet.provision)

                End If
            End If
        End Using

    End Sub

    ''' <summary>
    ''' löschen von Provisionsstufen 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub RBarProvisionRemove_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarProvisionRemove.ItemClick

        If MsgBox("Sollen die ausgewählten Provisionsstufen entfernt werden?", MsgBoxStyle.YesNo, "Löschen") <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' Each selected row's id is removed in turn. After every removal, the combo is unlocked if
        ' the employee has no tiers left.
        Dim _test As Integer() = dbProvisionGridView.GetSelectedRows()

        For i As Integer = 0 To _test.Length - 1
            Dim pos As Integer = _test(i)
            CProvisionData.remove(CType(dbProvisionGridView.GetRowCellValue(pos, "id"), Integer))
            If Not CProvisionData.HasProvision(_currentEmployee.id) Then
                ' wenn entfernter Provision der letzte Provisionseintrag war, dann Freischalten 
                dbProvisionsmodell.Properties.ReadOnly = False

            End If
        Next

        ProvisionTableAdapter.Fill(sms_pro_employeeDataSet.provision)


    End Sub

    Private Sub RBarProvisionsRemoveAll_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarProvisionsRemoveAll.ItemClick
        If MsgBox("Sollen alle Provisionsstufen entfernt werden?", MsgBoxStyle.YesNo, "Löschen") <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' Removing all tiers always leaves the model combo editable again.
        CProvisionData.RemoveAllProvisionsOfEmployee(_currentEmployee.id)
        dbProvisionsmodell.Properties.ReadOnly = False
        ProvisionTableAdapter.Fill(sms_pro_employeeDataSet.provision)


    End Sub


    ''' <summary>
    '''    behandelt Änderungen der Provisionswerte 
    '''    reagiert auf gültige Änderungen 
    ''' </summary>
    Private Sub dbProvisionGridView_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles dbProvisionGridView.CellValueChanged

        ' wenn sich geändert hat 
        If e.Column.FieldName = "faktor_ab" Then

            ' Under model 1, editing faktor_ab recomputes absolut_ab as salary times factor, e.g.
            ' salary 2500 and factor 3.5 give 8750. Under models 2 and 3, any nonzero factor is
            ' reset to 0.
            Dim salery As Decimal = _currentEmployee.salery
            Dim provModel As Object = dbProvisionsmodell.EditValue

            ' provModel is an Object, so this comparison and the factor multiplication are
            ' evaluated late-bound.
            If provModel = 1 Then

                Dim newAbs = salery * dbProvisionGridView.GetRowCellValue(e.RowHandle, "faktor_ab")
                dbProvisionGridView.SetRowCellValue(e.RowHandle, "absolut_ab", newAbs)

            ElseIf provModel = 2 OrElse provModel = 3 Then
                ' members other than base salery cannot keep a factor value 
                ' neither can they manually set an absolute value 

                If dbProvisionGridView.GetRowCellValue(e.RowHandle, "faktor_ab") <> 0 Then
                    ' so the factor value is missing, because we are not in base salery plus modell
                    ' there for it must be set to 0 

                    dbProvisionGridView.SetRowCellValue(e.RowHandle, "faktor_ab", 0)
                End If

            End If

        End If

        ' bei der Prozentspalte muss nichts passieren, da hinter der Zelle "prozent_ab" im GridControlDesigner zuweisung ausgestellt wurde


    End Sub


    ''' <summary>
    '''    berechnet und setzt Provisionsdaten 
    ''' 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub dbID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbID.EditValueChanged
        ' The binding source shows only the tiers of the employee whose id is in dbID. This filter
        ' is reapplied whenever the id changes, and then the minimum provision is set.
        ProvisionBindingSource.Filter = "mitarbeiter_id=" & dbID.Text

        ' hier den Mindestcomboprovision ergänzen 
        Me.SetMinProvision()
    End Sub

#End Region

#Region "Retoure Mail"
    Private Sub RBarPrintTurnaround_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarPrintTurnaround.ItemClick
        printEmployeeTurnaround()
    End Sub
    ''' <summary>
    ''' Shows the yearly overview report for the employee, using the year from UmsatzJahr and the
    ''' chosen palette. CreateDocument builds the pages before the preview opens.
    ''' </summary>
    Private Sub printEmployeeTurnaround()

        Dim rep As New RepEmplOverview()
        rep.Parameters("employeeID").Value = Me.Employee
        rep.Parameters("Year").Value = UmsatzJahr.EditValue
        rep.Parameters("palette").Value = ComboPalette.Text

        rep.CreateDocument()
        rep.ShowPreview()

    End Sub
#End Region

#Region "Fahrtenbuch"
    ''' <summary>
    ''' Enables Change and Remove for the focused absence unless its grund value is 0. With no
    ''' current row, both commands are disabled in the ribbon and in the context menu.
    ''' </summary>
    Private Sub Fehlzeit_mitarbeiterGridView_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles Fehlzeit_mitarbeiterGridView.FocusedRowChanged

        Dim row As DataRowView = FehlzeitmitarbeiterBindingSource.Current

        If row IsNot Nothing Then

            RBarAbsenseRemove.Enabled = True
            FehlzeitStreichenToolStripMenuItem.Enabled = True

            RBarAbsenseChange.Enabled = True
            FehlzeitAendernToolStripMenuItem.Enabled = True

            If row("grund") = 0 Then
                RBarAbsenseRemove.Enabled = False
                FehlzeitStreichenToolStripMenuItem.Enabled = False

                RBarAbsenseChange.Enabled = False
                FehlzeitAendernToolStripMenuItem.Enabled = False
            End If

        Else
            RBarAbsenseRemove.Enabled = False
            FehlzeitStreichenToolStripMenuItem.Enabled = False

            RBarAbsenseChange.Enabled = False
            FehlzeitAendernToolStripMenuItem.Enabled = False
        End If


    End Sub


    ''' <summary>
    ''' The chosen year becomes YearOfHoliday, which the vacation methods share, and the absence
    ''' table is refilled for it. Any exception is shown in a message box instead of being raised
    ''' further.
    ''' </summary>
    Private Sub FZJahr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FZJahr.ValueChanged
        Try


            YearOfHoliday = FZJahr.EditValue

            Dim p = Fehlzeit_mitarbeiterTableAdapter.FillBy(sms_pro_employeeDataSet.fehlzeit_mitarbeiter, YearOfHoliday, _currentEmployee.id)
            Fehlzeit_mitarbeiterGridControl.Refresh()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try


    End Sub

#End Region

End Class

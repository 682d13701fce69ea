' Edits one employee record at a time on a ribbon form, with an employee list and a tabbed detail
' area whose editors are tied to fields of _currentEmployee through their Tag strings. Loading
' starts from a list selection and runs through FillEmployeeDetailWithData, which retrieves the
' record and pushes its values into the editors via FillControl, and then ActualizeCurrentData,
' which adds the photo, workdays, absences, holiday figures and tab-specific data. Edits flow back
' through Field_EditValueChanged, which writes each value into the record and sets
' changedEmployee. Switching employees or closing the form goes through SaveWithQuestion, and Save
' writes the record, provisions and workdays, then keeps the linked resource, the user account and
' the current vacation year in step before rebuilding the list. The flags openingForm,
' whileChangingData and changedEmployee are shared by these handlers and decide whether a
' programmatic change counts as a user edit.
Imports DravaNia.CTI
Imports DevExpress.XtraEditors.Controls


Partial Public Class MdiMitarbeiter : Inherits DevExpress.XtraBars.Ribbon.RibbonForm : Implements INormModule

#Region "Declararation"

    ''' <summary>
    ''' Set by FillEmployeeList while it rebuilds EmployeeList, so that
    ''' MitarbeiterListBox_SelectedIndexChanged ignores the selection events the rebuild raises.
    ''' </summary>
    Private whileChangingData As Boolean = False
    ''' <summary>
    ''' The one record being edited; it is reused for every employee, and each load clears it, sets
    ''' its id and retrieves it again rather than creating a new object.
    ''' </summary>
    Private _currentEmployee As New CEmployeeData
    ''' <summary>
    ''' Replaced on each FillEmployeeList; its items are read as CEmployeeData to build the list box
    ''' entries.
    ''' </summary>
    Private _emplList As New List(Of CDbSessionObject)
    Private _noevent As Boolean = False
    Private minprov(3) As CProvisionData

#End Region

#Region "Init"

    Public Sub New()
        InitializeComponent()
        ' The date is taken once when the form is built, so every "current year" used below
        ' (absences, vacation year, holiday year) stays fixed while the form is open.
        _today = GlobalCache.Today()
    End Sub

    Public Sub ActivateRibbon() Implements INormModule.ActivateRibbon

    End Sub

    ''' <summary>
    ''' Only Cancel keeps the window open. Yes (after a successful Save) and No both let it close, and so
    ''' does the empty result returned when nothing changed.
    ''' </summary>
    Public Function ValidateAndClose() As Boolean Implements INormModule.ValidateAndClose

        ' 1st case: Data were changed => ask user if he wants to save
        ' 2nd case: Data weren't changed => simply close this window

        If SaveWithQuestion() = System.Windows.Forms.DialogResult.Cancel Then
            Return False
        Else
            Return True
        End If

    End Function

    Private Sub MdiMitarbeiter_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing is cancelled exactly when ValidateAndClose returns False, so a user closing the
        ' window always passes through SaveWithQuestion. Because SaveWithQuestion clears
        ' changedEmployee on Yes (after a successful Save) and on No, a second call here does not
        ' ask again.
        If Me.ValidateAndClose Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Setting this property rather than the field also shows or hides changeDS, so that indicator
    ''' always mirrors the unsaved-changes state.
    ''' </summary>
    Private Property changedEmployee() As Boolean
        Get
            Return _changedEmployee
        End Get
        Set(ByVal value As Boolean)
            _changedEmployee = value
            changeDS.Visible = value
        End Set
    End Property


    Private Sub Field_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
dbEinstellungsdatum.EditValueChanged, _
dbAusscheidungsdatum.EditValueChanged, _
dbGeburtsdatum.EditValueChanged, _
dbVorname.EditValueChanged, _
dbFamilienstand.EditValueChanged, _
dbMobil.EditValueChanged, _
dbTelefon.EditValueChanged, _
dbOrt.EditValueChanged, _
dbPlz.EditValueChanged, _
dbStrasse.EditValueChanged, _
dbKuerzel.EditValueChanged, _
dbNachname.EditValueChanged, _
dbKinder.EditValueChanged, _
BemerkungenMemoEdit.EditValueChanged, _
dbPassportSerial.EditValueChanged, _
dbFiliale.EditValueChanged, _
PositionLookUpEdit.EditValueChanged, _
KrankenkasseTextEdit.EditValueChanged, _
SozialversicherungsnummerTextEdit.EditValueChanged, _
Kdnr_krankenkasseTextEdit.EditValueChanged, _
SollarbeitszeitID.EditValueChanged, _
GehaltsmodellLookUpEdit.EditValueChanged, _
SteuerklasseSpinEdit.EditValueChanged, _
dbGehalt.EditValueChanged, _
BankverbindungTextEdit.EditValueChanged, _
KontoTextEdit.EditValueChanged, _
BlzTextEdit.EditValueChanged, _
dbProvisionsmodell.EditValueChanged, _
dbAusweisnummer.EditValueChanged, _
LookUpEdit1.EditValueChanged, _
CpickPanel.EditValueChanged, _
dbCurrentAnualVacation.EditValueChanged, _
dbKonfessionHelper.EditValueChanged

        ' A change in any editor sets changedEmployee, and editing a field back to its old
        ' value does not clear it while other fields may still differ. openingForm
        ' keeps the values loaded by FillControl from counting as changes.
        If Not openingForm AndAlso CType(sender, DevExpress.XtraEditors.BaseEdit).EditValue <> CType(sender, DevExpress.XtraEditors.BaseEdit).OldEditValue Then
            changedEmployee = True
        ElseIf openingForm Then
            changedEmployee = False
        End If

        ' The editor's Tag is the field key, the same key FillControl uses to read the value, so
        ' every edit, including those made while the form is opening, is written straight into
        ' _currentEmployee.
        _currentEmployee.SetValue(CType(sender, DevExpress.XtraEditors.BaseEdit).Tag, CType(sender, DevExpress.XtraEditors.BaseEdit).EditValue, False)
        ' A new provision model only needs the provision tab rebuilt when that tab is the one on
        ' display.
        If sender Is dbProvisionsmodell AndAlso MATab.SelectedTabPage Is MATabProvision Then TabChanged()

    End Sub

#End Region

#Region "Page Init"

    ''' <summary>
    ''' Assigning the year it already holds does nothing. Otherwise changesYear is True while the
    ''' year is copied into the vacation, absence and revenue year editors, so their own change
    ''' handlers can tell this push from a user change.
    ''' </summary>
    Private Property YearOfHoliday() As Integer
        Get
            Return _yearOfHoliday
        End Get
        Set(ByVal value As Integer)
            If _yearOfHoliday <> value Then
                changesYear = True
                _yearOfHoliday = value
                Urlaubsjahr.EditValue = value
                FZJahr.EditValue = value
                UmsatzJahr.Value = value

                changesYear = False
            End If
        End Set
    End Property

    Private ReadOnly Property Salery() As Decimal
        Get
            Return _currentEmployee.salery
        End Get
    End Property

    ''' <summary>
    ''' Id of the loaded record; ValidateData passes it so the nickname check can leave this
    ''' employee out.
    ''' </summary>
    Private ReadOnly Property Employee() As Integer
        Get
            Return _currentEmployee.id
        End Get
    End Property

    ''' <summary>
    ''' The lookup tables are filled before the employee is loaded so the lookup editors can show
    ''' the values FillControl assigns.
    ''' </summary>
    Private Sub mitarbeiter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Confession_luTableAdapter.Fill(Me.sms_pro_employeeDataSet.confession_lu)

        ' From here until openingForm is reset, Field_EditValueChanged treats every editor change
        ' as loading and keeps changedEmployee False.
        openingForm = True

        Me.UrlaubsjahrTableAdapter.Fill(Me.sms_pro_employeeDataSet.urlaubsjahr)
        Me.Provisionsart_luTableAdapter.Fill(Sms_pro_systemDataSet.provisionsart_lu)
        Me.Fehlzeitgrund_luTableAdapter.Fill(Sms_pro_systemDataSet.fehlzeitgrund_lu)

        Me.Wochentag_luTableAdapter.Fill(Sms_pro_systemDataSet.wochentag_lu)
        Me.Evenodd_luTableAdapter.Fill(Sms_pro_systemDataSet.evenodd_lu)

        Me.Provisionsmodell_luTableAdapter.Fill(Sms_pro_systemDataSet.provisionsmodell_lu)
        Me.Position_luTableAdapter.Fill(Sms_pro_systemDataSet.position_lu)
        Me.Gehaltsmodell_luTableAdapter.Fill(Sms_pro_systemDataSet.gehaltsmodell_lu)
        Me.Familienstand_luTableAdapter1.Fill(Sms_pro_systemDataSet.familienstand_lu)
        Me.Mitarbeiterstatus_luTableAdapter1.Fill(Sms_pro_systemDataSet.mitarbeiterstatus_lu)
        Me.Preisliste_luTableAdapter.Fill(Sms_pro_serviceDataSet.preisliste_lu)

        Me.CompanyTableAdapter.Fill(Sms_pro_pabDataSet.company)

        FilterEmployees.EditValue = 0
        ' GetSelectedEmployeeID returns 0 when nothing is selected; loading id 0 leaves MATab
        ' disabled.
        Dim empId As Integer = GetSelectedEmployeeID()
        FillEmployeeDetailWithData(empId)

        YearOfHoliday = _today.Year
        FZJahr.Value = _today.Year

        ' With a loaded employee, only that employee's absences for the chosen year are shown;
        ' with id 0, the whole absence table is filled.
        If _currentEmployee.id > 0 Then
            Me.Fehlzeit_mitarbeiterTableAdapter.FillBy(Me.sms_pro_employeeDataSet.fehlzeit_mitarbeiter, CInt(FZJahr.EditValue), _currentEmployee.id)
        Else
            Me.Fehlzeit_mitarbeiterTableAdapter.Fill(Me.sms_pro_employeeDataSet.fehlzeit_mitarbeiter)
        End If

        ActualizeCurrentData()
        TabChanged()

        totalDataChartSPLIT.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1

        ' Without the multi-user licence, the provision ribbon group and the provision tab are
        ' hidden and the employee state cannot be changed.
        Dim muState = MultiUserMode
        RibGrpProvision.Visible = muState
        dbMitarbeiterState.Enabled = muState

        MATabProvision.PageVisible = muState

        ' Only after every load step above do editor changes count as user edits.
        openingForm = False

        LocalizationManager.translateComponents(Me, "employee.cfg")

    End Sub

    ''' <summary>
    ''' Walks the control tree below cont recursively and copies the record's value into each editor
    ''' whose Tag is a string. Label controls are skipped together with their children. Non-label
    ''' controls are descended into whether or not they have a tag, so editors nested in panels and
    ''' tab pages are reached too.
    ''' </summary>
    Private Sub FillControl(ByVal cont As System.Windows.Forms.Control)
        Dim value As Object = Nothing
        Dim type As String = ""
        Dim tag As String = ""
        For Each item In cont.Controls

            type = item.GetType.Name
            If type.Contains("LabelControl") Then

            Else
                ' Tags that are not strings are ignored, so a control is bound only by giving it
                ' the field name as a string Tag.
                If (Not item.Tag Is Nothing AndAlso item.Tag.GetType().Name = "String") Then
                    tag = item.Tag
                    If Not tag Is Nothing OrElse tag <> "" Then
                        value = _currentEmployee.GetValue(tag)

                        If TypeOf item Is DevExpress.XtraEditors.BaseEdit Then
                            CType(item, DevExpress.XtraEditors.BaseEdit).EditValue = value
                        End If

                    End If
                End If
                ' Recursion continues into child controls even when the parent had no string tag.
                If item.Controls.Count > 0 Then FillControl(item)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Clears and reloads _currentEmployee for the given id, fills all editors under MATab and
    ''' refreshes the active tab. Because the editors raise EditValueChanged while being filled,
    ''' callers that run after the form has opened reset changedEmployee themselves.
    ''' </summary>
    Private Sub FillEmployeeDetailWithData(ByVal id As Integer)

        _currentEmployee.clear()
        _currentEmployee.id = id
        _currentEmployee.retrieve()

        ' Fülle die persönlichen Daten
        strNachnameGross.Text = _currentEmployee.familyName
        strVornameGross.Text = _currentEmployee.christianName
        dbProvisionsmodell.Properties.ReadOnly = False

        FillControl(MATab)

        ' Id 0 means no employee, for example an empty list, and the whole detail area is locked;
        ' any positive id unlocks it.
        If id > 0 Then
            MATab.Enabled = True
        Else
            MATab.Enabled = False
        End If

        TabChanged()

    End Sub

#End Region

#Region "Filter"


    ''' <summary>
    ''' Rebuilds EmployeeList from the database, ordered by kuerzel. The default -1 loads every
    ''' employee, and any other value switches to the status-based retrieval.
    ''' </summary>
    Private Sub FillEmployeeList(Optional ByVal emplStatus As Integer = -1)

        ' Clearing and refilling the items would otherwise fire the selection handler, which could
        ' ask to save or load an employee halfway through the rebuild.
        whileChangingData = True

        If _emplList IsNot Nothing Then
            _emplList.Clear()
        End If

        If emplStatus = -1 Then
            _emplList = CEmployeeData.retrieveList("kuerzel")
        Else
            _emplList = CEmployeeData.retrieveByEmployeeStatus(0, "kuerzel")
        End If

        EmployeeList.Items.Clear()
        For Each empl As CEmployeeData In _emplList
            ' The item's value is the nickname and its ImageIndex holds the employee id;
            ' GetSelectedEmployeeID and setCurrentEmployee depend on this.
            Dim MitarbeiterItem As New DevExpress.XtraEditors.Controls.ImageListBoxItem(empl.nickname, empl.id)
            EmployeeList.Items.Add(MitarbeiterItem)
        Next

        whileChangingData = False

    End Sub

    ''' <summary>
    ''' Declared without a type, so it returns Object; the result of the licence check decides what
    ''' the Load handler shows.
    ''' </summary>
    Private ReadOnly Property MultiUserMode()
        Get
            Return DravaNia.SalonPilot.MyApplication.CheckFunctionalLicense(DravaNia.SalonPilot.MyApplication.Functions.multiuser)
        End Get
    End Property

    ''' <summary>
    ''' Reads the employee id from the selected item's ImageIndex, where FillEmployeeList stored it;
    ''' returns 0 when nothing is selected.
    ''' </summary>
    Private Function GetSelectedEmployeeID() As Integer
        Dim empId As DevExpress.XtraEditors.Controls.ImageListBoxItem = CType(EmployeeList.SelectedItem, DevExpress.XtraEditors.Controls.ImageListBoxItem)
        If empId IsNot Nothing Then
            Return empId.ImageIndex
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Returns the nickname held as the item's value, or an empty string when nothing is selected.
    ''' </summary>
    Private Function GetSelectedEmployeeName() As String
        Dim empName As DevExpress.XtraEditors.Controls.ImageListBoxItem = CType(EmployeeList.SelectedItem, DevExpress.XtraEditors.Controls.ImageListBoxItem)
        If empName IsNot Nothing Then
            Return empName.Value
        Else
            Return ""
        End If
    End Function

    Private Sub FilterEmployees_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterEmployees.SelectedIndexChanged
        ' The filter's EditValue is passed on as the status argument, so changing the filter
        ' rebuilds the list.
        FillEmployeeList(FilterEmployees.EditValue)
    End Sub

#End Region

#Region "Toolbar"

    ''' <summary>
    ''' The image is disposed before it is cleared so the file it was loaded from is released.
    ''' </summary>
    Private Sub CmdDeleteFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteFoto.Click
        FotoPath = ""
        ' foto is changed directly and not through an editor, so the change flag has to be set
        ' here by hand.
        If MAFoto.Image IsNot Nothing Then MAFoto.Image.Dispose()
        MAFoto.Image = Nothing
        _currentEmployee.foto = ""
        Me.changedEmployee = True
    End Sub


    ''' <summary>
    ''' Lets the user choose a picture. One already inside the MA image folder is stored as a path
    ''' relative to that folder; any other picture is first copied into it under a unique name. Only
    ''' the relative name is kept in the record, and ActualizeCurrentData puts the folder back in
    ''' front when it displays the photo.
    ''' </summary>
    Private Sub CmdLoadFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdLoadFoto.Click
        With OpenFileDialog
            .DefaultExt = "jpg"
            .InitialDirectory = CApplicationManager.ImageDirectory + "MA\"
            .Filter = "Bild Dateien (*.bmp;*.jpg;*.gif;*.png)|*.bmp;*.jpg;*.gif;*.png"
            .FilterIndex = 1
            .RestoreDirectory = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim sName As String = .FileName()
                ' For example, a picture chosen from ImageDirectory + "MA\sub\x.jpg" is stored as
                ' "sub\x.jpg".
                If sName.StartsWith(.InitialDirectory) Then
                    FotoPath = sName.Substring(.InitialDirectory.Length)
                Else
                    Dim fontFile As New System.IO.FileInfo(sName)
                    Dim fName As String = fontFile.Name
                    Dim fName2 As String
                    Dim i As Integer = 1
                    sName = CApplicationManager.ImageDirectory _
                    + "MA\" + fName
                    ' When the name is taken, a counter is placed before the extension until a
                    ' free name is found: if "anna.jpg" exists, "anna1.jpg" is tried, then
                    ' "anna2.jpg", and so on.
                    If System.IO.File.Exists(sName) Then
                        Do
                            fName2 = fName.Remove(fName.IndexOf(fontFile.Extension)) & i.ToString & fontFile.Extension
                            sName = CApplicationManager.ImageDirectory _
                                + "MA\" + fName2
                            i += 1
                        Loop Until System.IO.File.Exists(sName) = False
                        fName = fName2
                    End If
                    ' The copy is made before the image is loaded, so the picture shown is the
                    ' copy in the MA folder.
                    fontFile.CopyTo(sName)
                    FotoPath = fName
                End If
                If MAFoto.Image IsNot Nothing Then MAFoto.Image.Dispose()
                MAFoto.Image = Image.FromFile(sName)
                _currentEmployee.foto = FotoPath
                Me.changedEmployee = True
            End If
        End With

    End Sub

#End Region

#Region "Employee Selection"


    ''' <summary>
    ''' Remembers the selection at the moment the list gets focus, so that a switch cancelled in
    ''' SaveWithQuestion can return to it.
    ''' </summary>
    Private Sub EmployeeList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeList.Enter
        PreviousIndex = EmployeeList.SelectedIndex
    End Sub

    Private Sub MitarbeiterListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeList.SelectedIndexChanged
        ' Skips the selection events raised while FillEmployeeList rebuilds the items.
        If whileChangingData Then
            Return
        End If

        If EmployeeList.Items.Count > 0 AndAlso EmployeeList.SelectedIndex >= 0 Then

            If EmployeeList.SelectedIndex <> PreviousIndex Then
                ' Putting the old index back raises this handler again, but the index then equals
                ' PreviousIndex and nothing more happens.
                If SaveWithQuestion() = System.Windows.Forms.DialogResult.Cancel Then
                    EmployeeList.SelectedIndex = PreviousIndex
                Else
                    _currentEmployee.id = GetSelectedEmployeeID()
                    _currentEmployee.retrieve()
                    ActualizeCurrentData()
                    ' Loading fills the editors and raises EditValueChanged after openingForm has
                    ' been reset, which sets the flag; clearing it here keeps a plain switch from
                    ' counting as an edit.
                    Me.changedEmployee = False
                    PreviousIndex = EmployeeList.SelectedIndex
                End If
            End If

        ElseIf EmployeeList.Items.Count = 0 Then
            ' An empty list, for example after filtering, loads id 0, which clears the record and
            ' disables the detail tabs.
            FillEmployeeDetailWithData(0)
        End If

    End Sub

#End Region

#Region "Calculation"

    ''' <summary>
    ''' Reloads everything shown for _currentEmployee; with retrieveCurrent it first takes the id
    ''' from the list selection. Tab-specific data is rebuilt only for the monthly and provision
    ''' tabs when they are on display.
    ''' </summary>
    Private Sub ActualizeCurrentData(Optional ByVal retrieveCurrent As Boolean = False)

        If retrieveCurrent Then
            _currentEmployee.id = GetSelectedEmployeeID()
            _currentEmployee.retrieve()
        End If
        FillEmployeeDetailWithData(_currentEmployee.id)

        CalculateHoliday()

        Dim fotoname As String = _currentEmployee.foto
        If MAFoto.Image IsNot Nothing Then MAFoto.Image.Dispose()
        MAFoto.Image = Nothing
        If fotoname <> "" Then
            ' A stored name without a drive part is taken as relative to the MA image folder,
            ' which matches the relative names CmdLoadFoto stores.
            If Not fotoname.Contains(":\") Then fotoname = CApplicationManager.ImageDirectory + "MA\" + fotoname
            ' When the file is missing, the picture box is hidden and the expected path is shown
            ' in Fotodatei instead. An empty foto leaves the picture box visible as it was.
            If fotoname <> "" And System.IO.File.Exists(fotoname) Then
                MAFoto.Visible = True
                MAFoto.Image = Image.FromFile(fotoname)
            Else
                MAFoto.Visible = False
                Fotodatei.Text = fotoname
            End If
        End If

        ArbeitstagTableAdapter.FillByEmployee(Me.sms_pro_employeeDataSet.arbeitstag, _currentEmployee.id)
        ' Holiday is calculated again now that this employee's workday rows are in the arbeitstag
        ' table.
        CalculateHoliday()

        Fehlzeit_mitarbeiterTableAdapter.FehlzeitenJahr(_today.Year, _currentEmployee.id)
        Fehlzeit_mitarbeiterTableAdapter.FillBy(Me.sms_pro_employeeDataSet.fehlzeit_mitarbeiter, _today.Year, _currentEmployee.id)

        ' Forces a repaint, and CpickPanel_Paint applies the employee's appointment colour there.
        CpickPanel.Invalidate()
        ' Snapshot of ID number plus passport serial as loaded; Save uses it as the value from
        ' before the edit.
        anr = dbAusweisnummer.Text & dbPassportSerial.Text

        If MATab.SelectedTabPage.Equals(MATabMonthly) Then

            FillMonthlyTable(UmsatzJahr.Value)
            InitChart()

        End If

        ' The provision rows are loaded whatever tab is shown, because Save writes this table back
        ' every time.
        Me.ProvisionTableAdapter.FillByEmployee(Me.sms_pro_employeeDataSet.provision, _currentEmployee.id)

        If MATab.SelectedTabPage.Equals(MATabProvision) Then
            displayProvisionGroups()
        End If
    End Sub

    ''' <summary>
    ''' Same refresh driven by the current row of MitarbeiterBindingSource instead of
    ''' _currentEmployee. A DBNull foto counts as no photo, and it does not load the workday table.
    ''' </summary>
    Private Sub ActualizeCurrentDataOLD()
        Dim row As DataRowView = CType(Me.MitarbeiterBindingSource.Current, DataRowView)
        If Not row Is Nothing Then
            ' Fill Personal Details

            FillEmployeeDetailWithData(row.Item("id"))

            Dim fotoname As Object = row.Item("foto")

            MAFoto.Image = Nothing
            If fotoname IsNot DBNull.Value Then
                If fotoname.contains(":\") = False Then _
                    fotoname = CApplicationManager.ImageDirectory + "MA\" + fotoname

                If fotoname <> "" And System.IO.File.Exists(fotoname) Then
                    MAFoto.Visible = True
                    MAFoto.Image = Image.FromFile(fotoname)
                Else
                    MAFoto.Visible = False
                    Fotodatei.Text = fotoname
                End If
            End If

            CalculateHoliday()


            If Not row Is Nothing Then
                Dim EmplID As Integer = row.Item("id")
                Fehlzeit_mitarbeiterTableAdapter.FehlzeitenJahr(_today.Year, EmplID)
                Fehlzeit_mitarbeiterTableAdapter.FillBy(Me.sms_pro_employeeDataSet.fehlzeit_mitarbeiter, _today.Year, EmplID)
            End If

            CpickPanel.Invalidate()

            anr = dbAusweisnummer.Text & dbPassportSerial.Text

            If MATab.SelectedTabPage.Equals(MATabMonthly) Then

                FillMonthlyTable(UmsatzJahr.Value)
                InitChart()

            End If

            If MATab.SelectedTabPage.Equals(MATabProvision) Then
                displayProvisionGroups()
            End If

        End If

    End Sub


    Private Sub dbTag_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim soll As Double = 0
        Dim ist As Double = 0

        soll = CEmployee.Create.GetWeekTime(Val(dbID.Text), True)
        ist = CEmployee.Create.GetWeekTime(Val(dbID.Text), False)

    End Sub

    ''' <summary>
    ''' Copies Sollarbeitszeit into SollarbeitszeitID when Sollarbeitszeit is non-empty and the two
    ''' differ.
    ''' </summary>
    Private Sub SollarbeitszeitID_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Sollarbeitszeit.Text Is Nothing Then
            If Sollarbeitszeit.Text <> "" And SollarbeitszeitID.Text <> Sollarbeitszeit.Text Then
                SollarbeitszeitID.Text = Sollarbeitszeit.Text
            End If
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Handles EditValueChanged despite its name. The leaving date is shown only for states other
    ''' than Active.
    ''' </summary>
    Private Sub dbMitarbeiterState_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbMitarbeiterState.EditValueChanged
        If dbMitarbeiterState.EditValue = CEmployee.EmployeeState.Active Then
            dbAusscheidungsdatum.Visible = False
            AusscheidungsdatumLabel.Visible = False
            ' Clearing the leaving date raises that editor's own change event, so the record loses
            ' its leaving date too.
            dbAusscheidungsdatum.EditValue = Nothing
        Else

            dbAusscheidungsdatum.Visible = True
            AusscheidungsdatumLabel.Visible = True
        End If
        ' Forwarded so that a state change is written into the record under the editor's Tag and
        ' counts as an edit, like any other field.
        Field_EditValueChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Runs on every repaint; with id 0 the panel keeps whatever colour it last had.
    ''' </summary>
    Private Sub CpickPanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles CpickPanel.Paint
        If _currentEmployee.id > 0 Then
            CpickPanel.Color = _currentEmployee.appointmentColor
        End If
    End Sub

    ''' <summary>
    ''' Fills an empty nickname with the first name; assigning Text raises EditValueChanged, so the
    ''' default also reaches the record.
    ''' </summary>
    Private Sub VornameTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbVorname.Leave
        If dbKuerzel.Text = String.Empty Then
            dbKuerzel.Text = dbVorname.Text
        End If
    End Sub

    ''' <summary>
    ''' Requires birth date, first name, last name and nickname, and rejects a nickname already used
    ''' by another employee. showMessage only silences the missing-fields message.
    ''' </summary>
    Private Function ValidateData(Optional ByVal showMessage As Boolean = True) As Boolean
        Dim valid As Boolean = True

        If dbGeburtsdatum.Text = "" Or _
        dbKuerzel.Text = "" Or _
        dbNachname.Text = "" Or _
        dbVorname.Text = "" Then
            valid = False
            If showMessage Then
                MsgBox("Bitte geben Sie 'Geburtsdatum', 'Vorname', 'Nachname' und 'Kürzel' an.", , "Hinweis")
            End If

        End If


        ' The current id is passed so that the employee's own nickname is not counted as a
        ' duplicate. This message is shown even when showMessage is False.
        If CEmployeeData.doesAliasAlreadyExists(dbKuerzel.Text, Me.Employee) Then
            MsgBox(String.Format("Ein Mitarbeiter mit demselben Kürzel {0} existiert bereits. Bitte ändern Sie das Kürzel", _currentEmployee.nickname))
            valid = False
        End If


        Return valid
    End Function

    ''' <summary>
    ''' Asks about saving only when changedEmployee is set; otherwise it returns the default
    ''' DialogResult without a prompt, which callers treat as "go on".
    ''' </summary>
    Private Function SaveWithQuestion() As System.Windows.Forms.DialogResult
        Dim response As System.Windows.Forms.DialogResult
        If Me.changedEmployee Then

            response = MsgBox("Die Mitarbeiterdaten wurden von Ihnen verändert. Möchten Sie die Daten vorher speichern?", MsgBoxStyle.YesNoCancel, "Speichern")

            If response = System.Windows.Forms.DialogResult.Yes Then
                Me.Save()
                ' Save leaves the flag set when it did not finish (invalid data, id 0 or an
                ' exception), and reporting Cancel then keeps the caller on this employee.
                If Me.changedEmployee Then response = System.Windows.Forms.DialogResult.Cancel
            ElseIf response = System.Windows.Forms.DialogResult.No Then
                ' No only drops the flag; the in-memory edits stay until the next load retrieves
                ' the record again.
                Me.changedEmployee = False
            Else
            End If

        End If
        Return response

    End Function


    ''' <summary>
    ''' Runs only for a stored employee (id &gt; 0) with valid data. It writes the record,
    ''' provisions and workdays, then updates the resource, user account and vacation year. Any
    ''' exception is shown to the user and changedEmployee stays True.
    ''' </summary>
    Private Sub Save()
        Try

            If _currentEmployee.id > 0 AndAlso ValidateData() Then

                ' store current internalPassport
                Dim internalPassportBefore As String = anr
                ' Kept as an Object so a DBNull from the record can be told apart from an empty
                ' string.
                Dim internalPassport As Object = _currentEmployee.internalPassport

                ' calculate new internal passport
                If Convert.IsDBNull(internalPassport) OrElse internalPassport = "" Then

                    ' A record with no internal passport gets a calculated one; an existing one
                    ' differing from the loaded number and serial only triggers the restart
                    ' warning.
                    Dim y = CalculatePassport()
                    _currentEmployee.internalPassport = y

                Else
                    If anr <> _currentEmployee.internalPassport Then
                        MsgBox("Achtung, Sie haben die Ausweisnummer geändert. SalonPilot muss im Anschluss beendet und wieder gestartet werden.", , "ACHTUNG")
                    End If

                End If

                ' The employee row is written first, before the dependent tables and accounts
                ' below.
                _currentEmployee.update()

                ProvisionTableAdapter.Update(Me.sms_pro_employeeDataSet.provision)

                ' Workdays update

                If dbArbeitszeitView.ActiveEditor IsNot Nothing Then

                    ' Write changes to database.
                    dbArbeitszeitView.CloseEditor()
                    ' Commits a cell still being edited in the workday grid, so the adapter update
                    ' below includes it.
                    dbArbeitszeitView.UpdateCurrentRow()
                End If

                ArbeitstagTableAdapter.Update(Me.sms_pro_employeeDataSet.arbeitstag)

                Dim previouslySelected As Integer = EmployeeList.SelectedIndex
                Dim listPositon As CResourceData = CResourceData.newByRID(_currentEmployee.id)
                ' A state below 1 keeps or assigns the employee's resource entry. A higher state
                ' marks an existing resource as no longer valid from the cancel date on.
                If _currentEmployee.employeeState < 1 Then
                    listPositon.AssignResource(_currentEmployee)
                    dbAusscheidungsdatum.Visible = False
                    AusscheidungsdatumLabel.Visible = False

                Else
                    'mitarbeiter soll ausgeschleust werden. Er geht aus listposition.datenbereichbis
                    If _currentEmployee.id > 0 AndAlso listPositon.id > 0 Then
                        listPositon.valid = False
                        listPositon.validUntil = _currentEmployee.cancelDate
                        listPositon.update()
                    End If
                    dbAusscheidungsdatum.Visible = True
                    AusscheidungsdatumLabel.Visible = True

                End If

                If _currentEmployee.employeeState >= 0 Then
                    ' When the internal passport differs from the snapshot taken at load, the user
                    ' account is renamed from the old value to the new one.
                    If _currentEmployee.internalPassport <> internalPassportBefore Then
                        CUser.Create.ChangeUN(_currentEmployee.internalPassport, internalPassportBefore)
                        dbAusweisnummer.IsModified = False
                    End If
                    ' The nickname is compared with the editor's value from before the edit, and
                    ' the user's display name follows it.
                    If dbKuerzel.Text <> dbKuerzel.OldEditValue Then
                        CUser.Create.ChangeName(_currentEmployee.internalPassport, dbKuerzel.Text)
                        dbKuerzel.IsModified = False
                    End If

                    Dim currentYearVacation = CVacationYearData.retrieveLocal(_currentEmployee.id, _today.Year)
                    If currentYearVacation.id <> 0 Then
                        ' For the current year's vacation record (not the entry year), a changed
                        ' annual entitlement moves the available days by the same amount: stored
                        ' 25, new 28, available 10 gives diff 3 and available 13.
                        If currentYearVacation.year <> _currentEmployee.entryDate.Year AndAlso currentYearVacation.year = _today.Year _
                            AndAlso Convert.ToSingle(currentYearVacation.anualVacation) <> _currentEmployee.anualVacation Then

                            ' diff between AnualVacationDB and AnualVacationemployee
                            Dim diff As Decimal = _currentEmployee.anualVacation - Convert.ToSingle(currentYearVacation.anualVacation)
                            currentYearVacation.anualVacation = _currentEmployee.anualVacation
                            currentYearVacation.availableVacation += diff

                            currentYearVacation.update()

                        ElseIf currentYearVacation.year = _today.Year _
                                And currentYearVacation.anualVacation <> dbAnualVacation.EditValue Then

                            ' diff between annual vacation in db requests and in employee NOT IN DB
                            Dim diff As Decimal = dbAnualVacation.EditValue - currentYearVacation.anualVacation
                            ' Same adjustment, taking the annual value from the dbAnualVacation
                            ' editor instead of the record.
                            currentYearVacation.anualVacation = dbAnualVacation.EditValue
                            currentYearVacation.availableVacation += diff

                            currentYearVacation.update()


                        End If
                    End If

                End If

                ' Cleared before the list is rebuilt, so the reselection below does not prompt for
                ' a save.
                changedEmployee = False

                FillEmployeeList(FilterEmployees.EditValue)
                ' Puts the selection back on the saved employee after the rebuild.
                setCurrentEmployee(_currentEmployee.id)
            End If

        Catch exp As Exception
            MsgBox("Datensatz wurde nicht gespeichert." & vbNewLine & exp.Message, , "Speichern")
        End Try

    End Sub

    ''' <summary>
    ''' Selects the list item whose ImageIndex equals id and reloads the record; if no item matches,
    ''' neither the selection nor the record changes.
    ''' </summary>
    Private Sub setCurrentEmployee(ByVal id As Integer)
        For i As Integer = 0 To EmployeeList.Items.Count - 1
            ' Setting SelectedIndex raises the list's selection handler, which loads this employee
            ' unless the index equals PreviousIndex.
            If EmployeeList.Items.Item(i).ImageIndex = id Then
                EmployeeList.SelectedIndex = i
                _currentEmployee.id = id
                _currentEmployee.retrieve()
                Exit For
            End If
        Next

    End Sub


End Class

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Partial Public Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Customer list"
    ''' <summary>
    ''' Row handle of the customer focused in the list (negative when the list is empty).
    ''' </summary>
    Private ReadOnly Property currentCustomerIndex As Integer
        Get
            Return customerListGridView.FocusedRowHandle
        End Get
    End Property

    ''' <summary>
    ''' Id of the customer focused in the list, 0 when there is none.
    ''' </summary>
    Private ReadOnly Property currentCustomerID As Integer
        Get
            ' A negative handle or an empty grid both mean "no customer", and a row whose id is
            ' null or DBNull also gives 0. Callers treat 0 as none: DeleteCustomer stops and
            ' FillCustomerDetailWithData shows an empty record.
            Dim h As Integer = customerListGridView.FocusedRowHandle
            If h < 0 OrElse customerListGridView.RowCount = 0 Then Return 0
            Dim v As Object = customerListGridView.GetRowCellValue(h, "id")
            If v Is Nothing OrElse IsDBNull(v) Then Return 0
            Return CInt(v)
        End Get
    End Property

    Private Sub FillCustomerListWithAll()
        Dim list As List(Of CCustomerDataXS) = MyCustomerList.retrieveAllCustomers()
        ' The message box does not stop the fill. Whatever retrieveAllCustomers returned still
        ' goes to the list view, and the button states are then recomputed from the new row count.
        If MyCustomerList.hasError Then MsgBox(MyCustomerList.errMessage, MsgBoxStyle.OkOnly, "Kundenkartei")
        MyCustomerListView.FillData(list)
        RibbonButtonVisibility()
    End Sub

    ''' <summary>
    ''' Reads the list again (filtered while the filter is on) and shows the same customer.
    ''' </summary>
    Friend Sub ActualizeData()
        ' The id is read before the list is refilled, because refilling changes the focused row
        ' and currentCustomerID would then read a different customer.
        Dim id As Integer = currentCustomerID
        If RBarFilterOn.Down Then
            ' SetFilterOn returns without touching the list when no filter kind or value is
            ' chosen, so the old rows stay in that case.
            SetFilterOn()
        Else
            FillCustomerListWithAll()
        End If
        ' With reload False, a customer who is no longer listed (filtered out or deleted) is not
        ' found. The detail then shows whichever row the grid focuses after the refill.
        SetCurrentCustomer(id, False)
    End Sub

    ''' <summary>
    ''' Linear scan over the visible row handles from 0 to RowCount - 1. It returns the first handle
    ''' whose id matches, or -1, and skips rows with a null id.
    ''' </summary>
    Private Function FindCustomerRow(ByVal id As Integer) As Integer
        For h As Integer = 0 To customerListGridView.RowCount - 1
            Dim v As Object = customerListGridView.GetRowCellValue(h, "id")
            If v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso CInt(v) = id Then Return h
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Focuses the customer in the list and shows its data. reload reads the list again first when
    ''' the customer is not in it (a customer just created).
    ''' </summary>
    Friend Sub SetCurrentCustomer(ByVal id As Integer, ByVal reload As Boolean)
        Dim h As Integer = FindCustomerRow(id)
        ' The second search runs against the full, unfiltered list. FillCustomerListWithAll does
        ' not switch RBarFilterOn off.
        If h < 0 AndAlso reload Then
            FillCustomerListWithAll()
            h = FindCustomerRow(id)
        End If
        If h >= 0 Then customerListGridView.FocusedRowHandle = h
        ' When the id is not found, the detail follows the grid's own focused row instead. If no
        ' row is focused, that is 0, which gives an empty record.
        FillCustomerDetailWithData(If(h >= 0, id, currentCustomerID))
    End Sub

    ''' <summary>
    ''' Focuses the first customer whose last name starts with the typed letters.
    ''' </summary>
    Private Sub SetCurrentCustomer(ByVal name As String, ByVal reload As Boolean)
        ' An empty prefix is ignored, so focus and detail stay unchanged.
        If String.IsNullOrEmpty(name) Then Return
        If reload Then FillCustomerListWithAll()
        For h As Integer = 0 To customerListGridView.RowCount - 1
            ' Convert.ToString turns Nothing or DBNull into "", which never starts with a
            ' non-empty prefix. "mü" matches "Müller" case-insensitively under the current
            ' culture; the first row in grid order wins, and no match leaves focus unchanged.
            Dim v As String = Convert.ToString(customerListGridView.GetRowCellValue(h, "Nachname"))
            If v.StartsWith(name, StringComparison.CurrentCultureIgnoreCase) Then
                customerListGridView.FocusedRowHandle = h
                FillCustomerDetailWithData(currentCustomerID)
                Return
            End If
        Next
    End Sub

    Private Sub DeleteCustomer()
        Dim id As Integer = currentCustomerID
        If id <= 0 Then Return
        ' The names come from MyCurrentCustomer while the id comes from the focused row. These
        ' agree as long as the detail follows the list focus.
        If MsgBox(String.Format("Möchten Sie den Kunden {0} {1} wirklich unwiederbringlich löschen?", MyCurrentCustomer.vorname, MyCurrentCustomer.nachname),
                  MsgBoxStyle.YesNo, "Löschen") <> MsgBoxResult.Yes Then Return
        ' Deletion uses a new object that carries only the id, not the loaded MyCurrentCustomer.
        Dim customer As New CCustomerData()
        customer.id = id
        customer.delete()
        If customer.hasError Then
            MsgBox("Der Kunde konnte nicht gelöscht werden. " & customer.errMessage, MsgBoxStyle.OkOnly, "Löschen")
        End If
        ' The flags are cleared even when the delete failed, so SaveWithQuestion will not offer to
        ' save edits of the removed record.
        changedCustomer = False
        namesChanged = False
        ' ActualizeData looks for the deleted id, does not find it, and so shows whatever row the
        ' grid focuses.
        ActualizeData()
    End Sub
#End Region

#Region "Filter"
    ''' <summary>
    ''' Fills the lookup lists of the filter values and the filter kinds offered in RBarFilterTyp.
    ''' The kind numbers are those RBarFilterTyp_EditValueChanged and SetFilterOn tell apart.
    ''' </summary>
    Private Sub InitFilters()
        ' The ids, not the list order, carry meaning. filterTyp ids are the case labels in
        ' SetFilterOn, filterAge ids drive the decade arithmetic there, filterTime ids are months
        ' passed to AddMonths, and filterYesNo is compared with 1.
        filterYesNo.Clear()
        filterYesNo.Add(New CLookup(1, "ja"))
        filterYesNo.Add(New CLookup(0, "nein"))

        filterSex.Clear()
        ' When the lookup returns Nothing, the sex list simply stays empty.
        Dim sexes As List(Of CLookup) = New CDbSession("system").GetLookupList("geschlecht_lu", "id", "beschreibung", "")
        If sexes IsNot Nothing Then filterSex.AddRange(sexes)

        filterStylist.Clear()
        Dim stylists As List(Of CLookup) = CEmployee.Create().GetAllEmployeesLU()
        If stylists IsNot Nothing Then filterStylist.AddRange(stylists)

        filterAge.Clear()
        filterAge.Add(New CLookup(1, "unter 20 Jahre"))
        filterAge.Add(New CLookup(2, "20 bis 29 Jahre"))
        filterAge.Add(New CLookup(3, "30 bis 39 Jahre"))
        filterAge.Add(New CLookup(4, "40 bis 49 Jahre"))
        filterAge.Add(New CLookup(5, "50 bis 59 Jahre"))
        filterAge.Add(New CLookup(6, "60 Jahre und älter"))

        filterTime.Clear()
        filterTime.Add(New CLookup(1, "1 Monat"))
        filterTime.Add(New CLookup(3, "3 Monate"))
        filterTime.Add(New CLookup(6, "6 Monate"))
        filterTime.Add(New CLookup(12, "1 Jahr"))
        filterTime.Add(New CLookup(24, "2 Jahre"))

        ' Entries are added in display order, not numeric order, and FillCombo keeps that order
        ' because sorted is False.
        filterTyp.Clear()
        filterTyp.Add(New CLookup(1, "Nachname"))
        filterTyp.Add(New CLookup(2, "Vorname"))
        filterTyp.Add(New CLookup(3, "Ort"))
        filterTyp.Add(New CLookup(15, "PLZ"))
        filterTyp.Add(New CLookup(16, "Straße"))
        filterTyp.Add(New CLookup(17, "Telefon"))
        filterTyp.Add(New CLookup(18, "E-Mail"))
        filterTyp.Add(New CLookup(20, "Bemerkungen"))
        filterTyp.Add(New CLookup(4, "Geschlecht"))
        filterTyp.Add(New CLookup(5, "Geburtstag im Monat"))
        filterTyp.Add(New CLookup(6, "Alter"))
        filterTyp.Add(New CLookup(8, "Stylist"))
        filterTyp.Add(New CLookup(10, "Stammkunde"))
        filterTyp.Add(New CLookup(11, "Markiert"))
        filterTyp.Add(New CLookup(12, "Mailingliste"))
        filterTyp.Add(New CLookup(13, "Letzter Besuch innerhalb"))
        filterTyp.Add(New CLookup(14, "Letzter Besuch vor mehr als"))
        filterTyp.Add(New CLookup(19, "Freie Filter"))
        ' Empty nullText and caption keep the combo's existing texts.
        FillCombo(filterTyp, RBarFilterTyp, "", "", False)
    End Sub

    ''' <summary>
    ''' Puts the entries of list into the image combo box of the bar item; nullText and caption
    ''' replace the item's texts when given.
    ''' </summary>
    Private Sub FillCombo(ByVal list As List(Of CLookup), ByVal barItem As BarEditItem, ByVal nullText As String, ByVal caption As String, ByVal sorted As Boolean)
        ' Bar items whose editor is not an image combo box are left untouched.
        Dim rep As RepositoryItemImageComboBox = TryCast(barItem.Edit, RepositoryItemImageComboBox)
        If rep Is Nothing Then Return
        rep.Items.Clear()
        Dim entries As IEnumerable(Of CLookup) = list
        If sorted Then entries = list.OrderBy(Function(l) l.description)
        For Each l As CLookup In entries
            ' The item value is the lookup id, so the bar item's EditValue later yields that id
            ' for CInt in SetFilterOn.
            rep.Items.Add(New ImageComboBoxItem(l.description, l.id, -1))
        Next
        If nullText <> "" Then rep.NullText = nullText
        If caption <> "" Then barItem.Caption = caption
        ' The old selection is cleared, so SetFilterOn sees Nothing and does not filter until the
        ' user picks a value.
        barItem.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' Shows only the customers that match the chosen filter kind and value.
    ''' </summary>
    Private Sub SetFilterOn()
        If RBarFilterTyp.EditValue Is Nothing Then Return
        Dim dl As New CCustomerDataList()
        Dim result As List(Of CCustomerData) = Nothing
        Dim value As Object = RBarFlexCombo.EditValue
        ' Convert.ToString(Nothing) gives "", so an empty text field yields the bare pattern "%"
        ' or "%%".
        Dim text As String = Convert.ToString(RBarFilterText.EditValue)
        ' This compares the display text of the sort combo. The strings must match the items the
        ' filter-kind handler puts into RepositorySort.
        Dim byDate As Boolean = Convert.ToString(RBarSortierung.EditValue) = "nach Geburtstag"

        Select Case CInt(RBarFilterTyp.EditValue)
            ' Last name, first name, town and postcode are matched as prefixes ("Mü" becomes
            ' "Mü%"). Street, phone, e-mail and remarks use "%text%" to match anywhere.
            Case 1 : result = dl.retrieveByAttribute("nachname", text & "%")
            Case 2 : result = dl.retrieveByAttribute("vorname", text & "%")
            Case 3 : result = dl.retrieveByAttribute("ort", text & "%")
            Case 15 : result = dl.retrieveByAttribute("plz", text & "%")
            Case 16 : result = dl.retrieveByAttribute("strasse", "%" & text & "%")
            Case 17 : result = dl.retrieveByAttribute("telefon", "%" & text & "%")
            Case 18 : result = dl.retrieveByAttribute("email", "%" & text & "%")
            Case 20 : result = dl.retrieveByAttribute("bemerkungen", "%" & text & "%")
            Case 4
                If value IsNot Nothing Then result = dl.retrieveByAttribute("geschlecht", CInt(value))
            Case 5
                If RBarFilterMonth.EditValue IsNot Nothing Then result = dl.retrieveByBirthday(CInt(RBarFilterMonth.EditValue), byDate)
            Case 6
                If value IsNot Nothing Then
                    Dim y As Integer = GlobalCache.Today.Year
                    Select Case CInt(value)
                        ' With y as the current year, the arguments are year bounds. Value 1 gives
                        ' y-19 to y, value 6 gives 1 to y-60, and any other value n gives y-10n-9
                        ' to y-10n; for example, 3 (30 to 39) gives y-39 to y-30.
                        Case 1 : result = dl.retrieveByAge(y - 19, y, byDate)
                        Case 6 : result = dl.retrieveByAge(1, y - 60, byDate)
                        Case Else : result = dl.retrieveByAge(y - 10 * CInt(value) - 9, y - 10 * CInt(value), byDate)
                    End Select
                End If
            Case 8
                If value IsNot Nothing Then result = dl.retrieveByAttribute("mitarbeiter", CInt(value))
            Case 10, 11, 12
                If value IsNot Nothing Then
                    ' Kinds 10, 11 and 12 select stammkunde, markiert or mailinglist. The yes/no
                    ' lookup id 1 becomes True and 0 becomes False.
                    Dim field As String = If(CInt(RBarFilterTyp.EditValue) = 10, "stammkunde", If(CInt(RBarFilterTyp.EditValue) = 11, "markiert", "mailinglist"))
                    result = dl.retrieveByAttribute(field, CInt(value) = 1)
                End If
            Case 13
                ' For example, value 3 means a last visit between three months ago and today,
                ' while kind 14 asks for visits before that same date.
                If value IsNot Nothing Then result = dl.retrieveByTimespan("letzter_besuch", GlobalCache.Today.AddMonths(-CInt(value)), GlobalCache.Today)
            Case 14
                If value IsNot Nothing Then result = dl.retrieveByTimeBefore("letzter_besuch", GlobalCache.Today.AddMonths(-CInt(value)))
            Case 19
                If RBarFreeFilterCombo.EditValue IsNot Nothing Then result = dl.retrieveByFreeFilter(CInt(RBarFreeFilterCombo.EditValue))
        End Select
        ' Nothing (no value chosen, or an unknown kind) leaves the list and the filter button as
        ' they were. An empty result still replaces the list.
        If result Is Nothing Then Return

        Dim list As New List(Of CCustomerDataXS)
        For Each c As CCustomerData In result
            ' Full records are reduced to id and names, the same shape FillCustomerListWithAll
            ' passes to the list view.
            list.Add(New CCustomerDataXS With {.id = c.id, .nachname = c.nachname, .vorname = c.vorname})
        Next
        ' The button is pressed only after a query ran. ActualizeData and SaveCustomer read it to
        ' choose between refiltering and showing all customers.
        RBarFilterOn.Down = True
        MyCustomerListView.FillData(list)
        RibbonButtonVisibility()
    End Sub

    ''' <summary>
    ''' Shows all customers again; selectFirst shows the first customer of the list.
    ''' </summary>
    Friend Sub SetFilterOff(ByVal selectFirst As Boolean)
        RBarFilterOn.Down = False
        FillCustomerListWithAll()
        ' With selectFirst False, the caller must set the detail itself, as the new-customer
        ' handler does through SetCurrentCustomer.
        If selectFirst Then FillCustomerDetailWithData(currentCustomerID)
    End Sub
#End Region

#Region "Customer detail"
    ''' <summary>
    ''' Every editor whose Tag names a field of CCustomerData, in all containers of the form.
    ''' </summary>
    Private Function TaggedFields(ByVal parent As Control) As List(Of Control)
        Dim result As New List(Of Control)
        For Each c As Control In parent.Controls
            ' Depth-first walk over every nested control, rebuilt on each call. A matching editor
            ' is still searched for tagged children.
            If TypeOf c.Tag Is String AndAlso CStr(c.Tag) <> "" AndAlso (TypeOf c Is BaseEdit OrElse TypeOf c Is LabelControl) Then result.Add(c)
            result.AddRange(TaggedFields(c))
        Next
        Return result
    End Function

    ''' <summary>
    ''' Reads the customer and shows it in the tagged editors and the lists of its tab pages.
    ''' </summary>
    Private Sub FillCustomerDetailWithData(ByVal id As Integer)
        ' field_FocusLeft returns early while loading is set, so values put into editors here are
        ' not written back as user edits. Finally clears the flag even if a read throws.
        loading = True
        Try
            ' An id of 0 or less shows an empty CCustomerData.
            MyCurrentCustomer = If(id > 0, New CCustomerData(id), New CCustomerData())
            For Each c As Control In TaggedFields(Me)
                Dim v As Object = MyCurrentCustomer.GetValue(CStr(c.Tag))
                If TypeOf c Is LabelControl Then
                    c.Text = Convert.ToString(v)
                Else
                    ' Date.MinValue is treated as no date, so the editor shows empty.
                    If TypeOf v Is Date AndAlso CDate(v) = Date.MinValue Then v = Nothing
                    CType(c, BaseEdit).EditValue = v
                End If
            Next
            IdKunde.EditValue = MyCurrentCustomer.id
            strNachnameGross.Text = MyCurrentCustomer.nachname
            strVornameGross.Text = MyCurrentCustomer.vorname
            ' This passes the loaded record's id, not the argument.
            FillSubLists(MyCurrentCustomer.id)
        Finally
            loading = False
        End Try
        ' A freshly shown record counts as unchanged.
        changedCustomer = False
        namesChanged = False
    End Sub

    ''' <summary>
    ''' Treatments, formulas, questionnaire, next appointments, contacts and photos of the customer.
    ''' </summary>
    Private Sub FillSubLists(ByVal id As Integer)
        ' Tab changes during InitializeComponent come before the lists exist.
        If contactGrid Is Nothing Then Return
        ' The treatment table is loaded once, for all customers, and then narrowed by the
        ' binding-source filter, e.g. "kunden_id = 42". The recipe and cosmetics tables are
        ' refilled per customer.
        If Sms_pro_customerDataSet.behandlung.Rows.Count = 0 Then BehandlungTableAdapter.FillSorted(Sms_pro_customerDataSet.behandlung)
        BehandlungBindingSource.Filter = "kunden_id = " & id.ToString()
        Rezeptur_farbeTableAdapter.FillByIdSorted(Sms_pro_customerDataSet.rezeptur_farbe, id)
        Rezeptur_welleTableAdapter.FillByIdSorted(Sms_pro_customerDataSet.rezeptur_welle, id)
        Kosmetik_behandlungTableAdapter.FillByIdSorted(Sms_pro_customerDataSet.kosmetik_behandlung, id)
        Neukunden_fragebogenBindingSource.Filter = "id = " & id.ToString()
        ' Only appointments from today on are listed.
        CAppointmentDataBindingSource.DataSource = CAppointmentData.retrieveNextCustomerAppointments(GlobalCache.Today(), id)
        FillContactList()
        FillFotos()
    End Sub

    Private Sub FillContactList()
        ' The list is read for the focused row's id, not MyCurrentCustomer.id; the two agree when
        ' the detail follows the focus. Nothing becomes an empty list, so the grid is cleared.
        contactList = CContactData.retrieveList(currentCustomerID, "versanddatum DESC")
        If contactList Is Nothing Then contactList = New List(Of CDbSessionObject)
        contactGrid.FillData(contactList)
    End Sub

    ''' <summary>
    ''' Name, street and town of the current customer, one per line, for letters.
    ''' </summary>
    Private Function ConcatAdresse() As String
        With MyCurrentCustomer
            ' {3} is the line break. With vorname "A", nachname "B", strasse "S 1", plz "12345"
            ' and ort "O", the result is "A B", "S 1", "12345 O" on three lines. Trim drops the
            ' leading space that an empty first name leaves.
            Return String.Format("{0} {1}{3}{2}{3}{4} {5}", .vorname, .nachname, .strasse, ControlChars.NewLine, .plz, .ort).Trim()
        End With
    End Function

    Private ReadOnly Property guiLanguage As String
        Get
            Return CConfiguration.SysGetProfile(Of String)("Language", "049", "")
        End Get
    End Property

    ''' <summary>
    ''' Remembers the value of the field being entered.
    ''' </summary>
    Private Sub field_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim edit As BaseEdit = TryCast(sender, BaseEdit)
        If edit Is Nothing Then Return
        ' field_FocusLeft compares the editor's value on leaving against this stored value.
        previousField = edit
        previousValue = edit.EditValue
    End Sub

    ''' <summary>
    ''' Writes a changed field into the current customer and marks the record changed.
    ''' </summary>
    Private Sub field_FocusLeft(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim edit As BaseEdit = TryCast(sender, BaseEdit)
        If edit Is Nothing OrElse loading OrElse Not TypeOf edit.Tag Is String Then Return
        Dim field As String = CStr(edit.Tag)
        ' Object.Equals handles Nothing on either side and compares boxed values by value. An
        ' unchanged field neither writes nor marks the record.
        If field = "" OrElse Object.Equals(previousValue, edit.EditValue) Then Return
        Dim v As Object = edit.EditValue
        ' A cleared editor stores "" for a field whose current value is a String, and Nothing for
        ' any other field.
        If v Is Nothing OrElse IsDBNull(v) Then v = If(TypeOf MyCurrentCustomer.GetValue(field) Is String, "", Nothing)
        MyCurrentCustomer.SetValue(field, v)
        ' Updating the stored value means a second focus loss without a new Enter does not count
        ' the same edit again.
        previousValue = edit.EditValue
        changedCustomer = True
        ' Name edits are tracked separately from other changes.
        If field = "nachname" OrElse field = "vorname" Then namesChanged = True
    End Sub
#End Region

End Class

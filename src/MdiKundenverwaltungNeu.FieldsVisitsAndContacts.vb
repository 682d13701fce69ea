Imports DevExpress.XtraGrid.Views.Base

Partial Public Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Field tracking"

    Private Sub dbField_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            dbActive.Enter, dbAnrede.Enter, dbAnzahlBesuche.Enter, dbBemerkung.Enter, _
            dbBonusCredits.Enter, dbBonusSystem.Enter, dbCredit.Enter, dbDiscount.Enter, _
            dbDiscountProd.Enter, dbDsgvo.Enter, dbEmail.Enter, dbErsterBesuch.Enter, _
            dbGeburtstag.Enter, dbGeschlecht.Enter, dbIban.Enter, dbLadengeschaeft.Enter, _
            dbLetzterTermin.Enter, dbMailinglist.Enter, dbMarkiert.Enter, dbMitarbeiter.Enter, _
            dbMobil.Enter, dbNachname.Enter, dbOrt.Enter, dbPlannedAction1.Enter, _
            dbPlannedAction2.Enter, dbPlannedAction3.Enter, dbPlz.Enter, dbStammkunde.Enter, _
            dbStrasse.Enter, dbTelefon.Enter, dbTelefon_office.Enter, dbVorname.Enter
        field_Enter(sender, e)
    End Sub

    Private Sub dbField_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            dbActive.Leave, dbAnrede.Leave, dbAnzahlBesuche.Leave, dbBemerkung.Leave, _
            dbBonusSystem.Leave, dbBriefanrede.Leave, dbCredit.Leave, dbDiscount.Leave, _
            dbDiscountProd.Leave, dbDsgvo.Leave, dbEmail.Leave, dbErsterBesuch.Leave, _
            dbGeburtstag.Leave, dbGeschlecht.Leave, dbIban.Leave, dbLadengeschaeft.Leave, _
            dbLetzterTermin.Leave, dbMailinglist.Leave, dbMarkiert.Leave, dbMitarbeiter.Leave, _
            dbMobil.Leave, dbNachname.Leave, dbOrt.Leave, dbPlannedAction1.Leave, _
            dbPlannedAction2.Leave, dbPlannedAction3.Leave, dbPlz.Leave, dbStammkunde.Leave, _
            dbStrasse.Leave, dbTelefon.Leave, dbTelefon_office.Leave, dbVorname.Leave
        field_FocusLeft(sender, e)
    End Sub

    ''' <summary>
    ''' An edit marks the customer as changed; leaving the field writes the value (field_FocusLeft).
    ''' </summary>
    Private Sub dbField_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            dbActive.EditValueChanged, dbAnrede.EditValueChanged, dbAnzahlBesuche.EditValueChanged, dbBemerkung.EditValueChanged, _
            dbBonusCredits.EditValueChanged, dbBonusSystem.EditValueChanged, dbBriefanrede.EditValueChanged, dbDiscount.EditValueChanged, _
            dbDiscountProd.EditValueChanged, dbDsgvo.EditValueChanged, dbEmail.EditValueChanged, dbErsterBesuch.EditValueChanged, _
            dbGeburtstag.EditValueChanged, dbGeschlecht.EditValueChanged, dbIban.EditValueChanged, dbLadengeschaeft.EditValueChanged, _
            dbLetzterTermin.EditValueChanged, dbMailinglist.EditValueChanged, dbMarkiert.EditValueChanged, dbMitarbeiter.EditValueChanged, _
            dbMobil.EditValueChanged, dbNachname.EditValueChanged, dbOrt.EditValueChanged, dbPlannedAction1.EditValueChanged, _
            dbPlannedAction2.EditValueChanged, dbPlannedAction3.EditValueChanged, dbPlz.EditValueChanged, dbStammkunde.EditValueChanged, _
            dbStrasse.EditValueChanged, dbTelefon.EditValueChanged, dbTelefon_office.EditValueChanged, dbVorname.EditValueChanged
        ' While loading is set, the form is filling the editors from data, so those value changes
        ' are not counted as user edits and do not mark the customer as changed.
        If loading Then Exit Sub
        changedCustomer = True
    End Sub

#End Region

#Region "Customer list"

    ''' <summary>
    ''' The detail is filled first, and then ShowQuestionnaire reads the questionnaire binding
    ''' source to choose between the panel and the hint.
    ''' </summary>
    Private Sub customerListGridView_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles customerListGridView.FocusedRowChanged
        ' Row changes raised while the list is being loaded do not reload the detail.
        If loading Then Exit Sub
        FillCustomerDetailWithData(currentCustomerID)
        ShowQuestionnaire()
    End Sub

    ''' <summary>
    ''' Leaving a changed customer asks whether to save it; Cancel stays on the customer.
    ''' </summary>
    Private Sub customerListGridView_BeforeLeaveRow(ByVal sender As Object, ByVal e As RowAllowEventArgs) Handles customerListGridView.BeforeLeaveRow
        ' Reloading the list must not prompt to save, so the question is asked only for row
        ' changes made outside loading.
        If loading Then Exit Sub
        ' Only Cancel keeps the focus on the current row. Any other answer from SaveWithQuestion
        ' lets the grid move on.
        If SaveWithQuestion() = DialogResult.Cancel Then e.Allow = False
    End Sub

    Private Sub RBarFilterOn_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarFilterOn.ItemClick
        ' A filter change replaces the list, so pending edits are offered for saving first. Cancel
        ' leaves the filter as it is.
        If SaveWithQuestion() = DialogResult.Cancel Then Exit Sub
        SetFilterOn()
    End Sub

    Private Sub RBarFilterOff_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarFilterOff.ItemClick
        If SaveWithQuestion() = DialogResult.Cancel Then Exit Sub
        SetFilterOff(True)
    End Sub

    ''' <summary>
    ''' The register letter follows the first letter of the last name shown.
    ''' </summary>
    Private Sub strNachnameGross_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles strNachnameGross.TextChanged
        ' Left returns at most one character, so an empty name gives an empty letter rather than
        ' an error. For "müller", ToUpper gives "M".
        Dim letter As String = Microsoft.VisualBasic.Left(strNachnameGross.Text, 1).ToUpper()
        ' The label is rewritten only when the first letter changes. Moving from "Maier" to
        ' "Müller" keeps "M" and does not set the text again.
        If letter <> prevStrRegisterLetter Then
            prevStrRegisterLetter = letter
            strRegisterbuchstabe.Text = letter
        End If
    End Sub

    ''' <summary>
    ''' A click on the register letter opens the search field: typed letters and Enter go to the
    ''' first customer whose last name starts with them.
    ''' </summary>
    Private Sub strRegisterbuchstabe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles strRegisterbuchstabe.Click
        ' The box opens holding the current letter. strRegister_Enter then selects it, so the
        ' first keystroke replaces it.
        strRegister.Text = strRegisterbuchstabe.Text
        strRegister.Visible = True
        strRegister.Focus()
    End Sub

    Private Sub strRegister_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles strRegister.Enter
        ' Selecting everything lets a new search overwrite the old text instead of adding to it.
        strRegister.SelectAll()
    End Sub

    Private Sub strRegister_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles strRegister.KeyPress
        ' Enter searches and Escape only closes. Both set Handled, so the key is not passed on as
        ' input to the box.
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            searchname = strRegister.Text.Trim()
            ' Moving the focus to the grid fires strRegister_Leave, which hides the box before the
            ' customer is looked up.
            customerListGrid.Focus()
            SetCurrentCustomer(searchname, False)
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
            customerListGrid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Every way out of the box hides it: Enter, Escape, or a click elsewhere.
    ''' </summary>
    Private Sub strRegister_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles strRegister.Leave
        strRegister.Visible = False
    End Sub

#End Region

#Region "Questionnaire"

    ''' <summary>
    ''' Shows the questionnaire of the customer, or the hint to create one by a click.
    ''' </summary>
    Private Sub ShowQuestionnaire()
        ' With no questionnaire row, the panel is hidden. The hint shows only for a customer with
        ' an id above 0, so with no customer both stay hidden.
        Dim has As Boolean = Neukunden_fragebogenBindingSource.Count > 0
        FragebogenPanel.Visible = has
        HinweisFragebogen.Visible = Not has AndAlso currentCustomerID > 0
    End Sub

    ''' <summary>
    ''' A click into the empty questionnaire page creates the customer's questionnaire.
    ''' </summary>
    Private Sub Fragebogen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XtraScrollableControl5.Click, FragebogenPanel.Click, HinweisFragebogen.Click
        Dim id As Integer = currentCustomerID
        ' A click without a customer, or when a questionnaire already exists, does nothing, so
        ' repeated clicks cannot insert a second one.
        If id <= 0 OrElse Neukunden_fragebogenBindingSource.Count > 0 Then Exit Sub
        Dim quest As New CCustomerQuest(id)
        quest.id = id
        quest.insert()
        ' On a failed insert only the message is shown. The table is not refilled and the page
        ' keeps showing the hint.
        If quest.hasError Then
            MsgBox(quest.errMessage, MsgBoxStyle.OkOnly, "Fragebogen")
            Exit Sub
        End If
        ' The table is refilled so the binding source holds the new row before ShowQuestionnaire
        ' counts it, and the hint gives way to the panel.
        Neukunden_fragebogenTableAdapter.Fill(Sms_pro_customerDataSet.neukunden_fragebogen)
        ShowQuestionnaire()
    End Sub

#End Region

#Region "Visits"

    Private Function GetTreatmentID() As Integer
        ' With no focused row or a null id the result is 0. Every caller treats only ids above 0
        ' as a selected visit.
        Dim v As Object = TreatmentListView.GetFocusedRowCellValue("id")
        If v Is Nothing OrElse IsDBNull(v) Then Return 0
        Return CInt(v)
    End Function

    ''' <summary>
    ''' Stylist, positions and remark of the focused visit.
    ''' </summary>
    Private Sub TreatmentListView_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles TreatmentListView.FocusedRowChanged
        ' The fields are cleared first, so losing the focus leaves them empty instead of showing
        ' the previous visit.
        currentStylist.Text = ""
        currentTreatmentPositions.Text = ""
        currentRemark.Text = ""
        Dim id As Integer = GetTreatmentID()
        If id <= 0 Then Exit Sub
        Dim treatment As New CTreatmentData(id)
        currentStylist.Text = CEmployee.Create.GetEmployeeNameById(treatment.EmployeeId)
        currentRemark.Text = treatment.Remark
        ' The list is typed as CDbSessionObject. The For Each converts each item to
        ' CTreatmentPosition. Nothing leaves the positions field empty.
        Dim positions As List(Of CDbSessionObject) = CTreatmentPosition.retrieveList(id)
        If positions IsNot Nothing Then
            Dim text As New System.Text.StringBuilder
            For Each p As CTreatmentPosition In positions
                ' {2:c} formats the price as currency of the current culture. Amount 2, article
                ' Tönung and price 12.5 give a line like "2 x Tönung 12,50 €" on a German system.
                text.AppendLine(String.Format("{0} x {1} {2:c}", p.Amount, p.Article, p.Price))
            Next
            currentTreatmentPositions.Text = text.ToString()
        End If
    End Sub

    ''' <summary>
    ''' Opens the visit in DlgTreatmentEdit; the bonus points it changes are added to the customer.
    ''' </summary>
    Private Sub EditTreatment(ByVal treatment As CTreatmentData)
        ' Using disposes the dialog after its result and its properties have been read.
        Using dlg As New DlgTreatmentEdit(treatment)
            dlg.customerID = MyCurrentCustomer.id
            ' The bonus credits and the lists change only when the dialog returned OK and reported
            ' no error.
            If dlg.ShowDialog() = DialogResult.OK AndAlso Not dlg.hasError Then
                ' The difference can be negative: 20 credits and a difference of -5 give 15. The
                ' customer is written only when the difference is not 0.
                If dlg.BonusCreditsDifference <> 0 Then
                    MyCurrentCustomer.bonus_credits += dlg.BonusCreditsDifference
                    MyCurrentCustomer.update()
                End If
                BehandlungTableAdapter.FillSorted(Sms_pro_customerDataSet.behandlung)
                ActualizeData()
            End If
        End Using
    End Sub

    Private Sub cmdNewTreatment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNewTreatment.Click, NeuToolStripMenuItem1.Click
        ' A new visit needs a saved customer with an id above 0.
        If MyCurrentCustomer.id <= 0 Then Exit Sub
        Dim treatment As New CTreatmentData()
        treatment.CustomerID = MyCurrentCustomer.id
        ' The new visit starts dated with GlobalCache.Today and belongs to the customer on screen.
        treatment.TreatmentDate = GlobalCache.Today
        EditTreatment(treatment)
    End Sub

    ''' <summary>
    ''' Buttons, the menu and double clicks on the list and its detail panels all edit the focused
    ''' visit through this one handler.
    ''' </summary>
    Private Sub cmdEditTreatment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEditTreatment.Click, BearbeitenToolStripMenuItem.Click, TreatmentList.DoubleClick, LayoutControl1.DoubleClick, XtraScrollableControl9.DoubleClick, XtraScrollableControl10.DoubleClick
        Dim id As Integer = GetTreatmentID()
        If id <= 0 Then Exit Sub
        EditTreatment(New CTreatmentData(id))
    End Sub

    Private Sub cmdDelTreatment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelTreatment.Click, LöschenToolStripMenuItem1.Click
        Dim id As Integer = GetTreatmentID()
        If id <= 0 Then Exit Sub
        ' Only Yes deletes. No, or closing the box, leaves the visit in place.
        If MsgBox("Möchten Sie diesen Besuch wirklich löschen?", MsgBoxStyle.YesNo, "Löschen") <> MsgBoxResult.Yes Then Exit Sub
        CTreatmentData.remove(id)
        ' The visit list is refilled after the delete so the removed row disappears, then
        ' ActualizeData runs as after an edit.
        BehandlungTableAdapter.FillSorted(Sms_pro_customerDataSet.behandlung)
        ActualizeData()
    End Sub

#End Region

#Region "Contacts"

    Private Function GetContactID() As Integer
        Dim v As Object = contactGrid.GetSelectedRowColumnValue("id")
        ' Besides no selection and null, a value that is not numeric also gives 0, and 0 disables
        ' the contact buttons.
        If v Is Nothing OrElse IsDBNull(v) OrElse Not IsNumeric(v) Then Return 0
        Return CInt(v)
    End Function

    Private Sub contactListGridView_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles contactListGridView.FocusedRowChanged
        ' The three buttons follow the selection. The resend button is enabled for any contact,
        ' and the kind is checked only on click.
        Dim has As Boolean = GetContactID() > 0
        cmdEditContact.Enabled = has
        cmdDelContact.Enabled = has
        cmdSendReplay.Enabled = has
        ' Convert.ToString turns Nothing or DBNull into an empty string, so an empty selection
        ' clears the text box.
        KontaktTextBox.Text = Convert.ToString(contactGrid.GetSelectedRowColumnValue("inhalt"))
    End Sub

    Private Sub cmdEditContact_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEditContact.Click, contactListGrid.DoubleClick
        Dim id As Integer = GetContactID()
        If id <= 0 Then Exit Sub
        Using dlg As New DlgContactEdit()
            ' The contact is loaded fresh by id rather than taken from the grid row, and it is
            ' written only after OK.
            dlg.contact = New CContactData(id)
            If dlg.ShowDialog() = DialogResult.OK Then
                dlg.contact.update()
                FillContactList()
            End If
        End Using
    End Sub

    Private Sub cmdDelContact_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelContact.Click
        Dim id As Integer = GetContactID()
        If id <= 0 Then Exit Sub
        If MsgBox("Möchten Sie diesen Kontakt wirklich löschen?", MsgBoxStyle.YesNo, "Löschen") <> MsgBoxResult.Yes Then Exit Sub
        ' The contact is loaded by id so that delete acts on the stored record. The list is then
        ' refilled.
        Dim contact As New CContactData(id)
        contact.delete()
        FillContactList()
    End Sub

    ''' <summary>
    ''' Sends an e-mail contact to the customer once more.
    ''' </summary>
    Private Sub cmdSendReplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSendReplay.Click
        Dim id As Integer = GetContactID()
        If id <= 0 Then Exit Sub
        Dim contact As New CContactData(id)
        ' Letters and other kinds are refused with a message, and no dialog opens.
        If contact.kind <> enumOfContactType.contact.email Then
            MsgBox("Nur E-Mail-Kontakte können erneut gesendet werden.", MsgBoxStyle.OkOnly, "Kontakt")
            Exit Sub
        End If
        Using dlg As New DlgSendNewEmail()
            ' The recipient is the customer's current e-mail address. The subject and body come
            ' from the stored contact.
            dlg.AdrTO = MyCurrentCustomer.email
            dlg.MailSubject = contact.description
            dlg.MailContent = contact.content
            ' The dialog's result is not used, and the contact list is not refilled here.
            dlg.ShowDialog()
        End Using
    End Sub

#End Region

End Class

' Partial form class holding the ribbon and context-menu command handlers of the customer window:
' filter-type switching, saving, creating and deleting customers, single and serial letters and
' e-mails, bulk marking and action naming, import, printing and quick keyboard search in the
' customer grid. Most bulk commands walk every row currently shown in customerListGridView, so the
' active filter decides which customers they touch. Saving goes through SaveCustomer, which
' commits pending edits, refreshes the list in the current filter mode and re-selects the saved
' customer by ID. Serial letters share the PrinterThread worker and serial e-mails use
' EmailThread, so each kind runs at most one job at a time, and each handler disposes the previous
' job object before building a new CSThread.
Partial Public Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'sonstiges-----------------------------------------------------------------------------------------------------
    Private Sub ContextMenuKunde_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuKunde.Opening
        ' Removing a customer from the list only makes sense while a filter list is active, so the
        ' menu item follows the pressed state of the filter toggle each time the menu opens.
        If RBarFilterOn.Down Then
            ContextItemRemoveFromFilterlist.Enabled = True
        Else
            ContextItemRemoveFromFilterlist.Enabled = False
        End If
    End Sub
    Private Sub ContextItemRemoveFromFilterlist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextItemRemoveFromFilterlist.Click
        ' The row is taken from currentCustomerIndex, i.e. the customer currently selected, not
        ' the row under the mouse.
        Dim R As Integer
        R = currentCustomerIndex
        Me.MyCustomerListView.removeDataRow(R)
    End Sub
    Private Sub RBarFilterTyp_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBarFilterTyp.EditValueChanged

        'alle ganzrechten Items, die Volltext, Flexblatt, des Datums, der freien Filter, des Alters und der Zeiten werden kontrollieren--------------
        'alle unsichtbarmachen
        Me.RBarFilterText.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        ' Every filter-type change starts from the same base state: all value editors hidden,
        ' sorting shown with the PLZ/Nachname choices; the branches below then reveal only the
        ' editor the chosen type needs.
        Me.RBarFlexCombo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.RBarFilterMonth.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.RBarFreeFilterCombo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.RBarSortierung.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        RepositorySort.Items.Clear()
        With RepositorySort.Items
            .Add("PLZ")
            .Add("Nachname")
        End With

        ' EditValue is compared as a number: 10, 11 and 12 share the yes/no list, 13 and 14 share
        ' the time list, 21 and 22 show no value editor at all, and any value not listed falls to
        ' the final Else and gets the full-text box.
        If RBarFilterTyp.EditValue = 10 Or RBarFilterTyp.EditValue = 11 Or RBarFilterTyp.EditValue = 12 Then
            'ja/nein asd.
            FillCombo(filterYesNo, RBarFlexCombo, LocalizationManager.GetLocalizedString("system.cfg", 10), LocalizationManager.GetLocalizedString("system.cfg", 16), False)
            RBarFlexCombo.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        ElseIf RBarFilterTyp.EditValue = 9 Then 'Datum
            'die TextBoxen
        ElseIf RBarFilterTyp.EditValue = 8 Then 'Stylist
            ' Unlike the other FillCombo calls in this handler, the stylist list passes True as
            ' the last argument.
            FillCombo(filterStylist, RBarFlexCombo, LocalizationManager.GetLocalizedString("system.cfg", 10), LocalizationManager.GetLocalizedString("system.cfg", 13), True)
            RBarFlexCombo.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        ElseIf RBarFilterTyp.EditValue = 4 Then         'männlich/weiblich
            FillCombo(filterSex, RBarFlexCombo, LocalizationManager.GetLocalizedString("system.cfg", 10), LocalizationManager.GetLocalizedString("system.cfg", 12), False)
            RBarFlexCombo.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        ElseIf RBarFilterTyp.EditValue = 5 Then 'Geburtstag
            ' The birthday filter uses the month selector and replaces the default sort choices
            ' with name/birthday ordering.
            RBarFilterMonth.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Me.RBarSortierung.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            RepositorySort.Items.Clear()
            With RepositorySort.Items
                .Add("nach Name")
                .Add("nach Geburtstag")
            End With
        ElseIf RBarFilterTyp.EditValue = 6 Then 'Alter
            'alle Kunden mit einem bestimmten Alter
            FillCombo(filterAge, RBarFlexCombo, LocalizationManager.GetLocalizedString("system.cfg", 10), LocalizationManager.GetLocalizedString("system.cfg", 22), False)
            RBarFlexCombo.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        ElseIf RBarFilterTyp.EditValue = 13 Or RBarFilterTyp.EditValue = 14 Then 'Zeiten
            FillCombo(filterTime, RBarFlexCombo, LocalizationManager.GetLocalizedString("system.cfg", 10), LocalizationManager.GetLocalizedString("system.cfg", 11), False)
            RBarFlexCombo.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        ElseIf RBarFilterTyp.EditValue = 7 Then 'Filter wechseln
            ' Choosing "change filter" clears the selection instead of showing an editor, so the
            ' editors stay hidden after the base reset above.
            RBarFilterTyp.EditValue = Nothing

        ElseIf RBarFilterTyp.EditValue = 19 Then 'freie Filter
            'Liste mit freien Filtern füllen
            Me.RBarFreeFilterCombo.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            ' Free filters carry their own definition, so the sort selector is hidden for this
            ' type only.
            Me.RBarSortierung.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        ElseIf RBarFilterTyp.EditValue = 21 Or RBarFilterTyp.EditValue = 22 Then 'Textanrede und Anrede des Mannes & der Frau
            'mache gar nichts
        Else
            ' Fallback for every other filter type: a plain text value entered in the full-text
            ' box.
            Me.RBarFilterText.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If

    End Sub
    Private Sub RBarButtonListOn_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarButtonListOn.ItemClick
        ' Only sets the flag; whatever reads listVisibility decides what changes on screen.
        listVisibility = True
    End Sub
    Private Sub RBarButtonListOff_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarButtonListOff.ItemClick
        listVisibility = False
    End Sub
    'Speichern
    Private Sub RBarButtonSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSave.ItemClick
        SaveCustomer()
    End Sub

    ''' <summary>
    ''' Asks before discarding unsaved edits. Returns Abort when nothing has changed (no dialog),
    ''' Yes after calling SaveCustomer, No after discarding, and Cancel untouched so the caller can
    ''' stop its own action.
    ''' </summary>
    Private Function SaveWithQuestion() As DialogResult
        Dim returnValue As DialogResult
        ' Abort is the marker for "no question was needed", distinct from every answer the
        ' YesNoCancel box can return.
        returnValue = DialogResult.Abort
        If changedCustomer Then
            returnValue = MsgBox("Die veränderten Daten sind noch nicht gespeichert. Möchten Sie speichern?", MsgBoxStyle.YesNoCancel, "Daten speichern?")
            If returnValue = DialogResult.Yes Then
                SaveCustomer()
            ElseIf returnValue = DialogResult.No Then
                ' Discarding clears both change flags and reloads the questionnaire table, which
                ' throws away unsaved edits held in the dataset's questionnaire rows.
                changedCustomer = False
                namesChanged = False
                Me.Neukunden_fragebogenTableAdapter.Fill(Me.Sms_pro_customerDataSet.neukunden_fragebogen)
            Else
            End If
        End If
        Return returnValue

    End Function

    ''' <summary>
    ''' Writes the current customer and its questionnaire row, then rebuilds the list and re-selects
    ''' the same customer. Returns True on success; any exception is shown to the user and yields
    ''' False, leaving the change flags as they were.
    ''' </summary>
    Private Function SaveCustomer() As Boolean
        Dim returnValue As Boolean = False
        Dim CustomerID As Integer

        ' The ID is captured before anything else because the list is refilled below, after which
        ' the current index may point at another customer.
        CustomerID = currentCustomerID
        Try
            saveCurrentPhoto()
            Dim focusControl As Control
            ' The focused control is remembered so the user can continue editing where they were
            ' once the list refresh is done.
            focusControl = ActiveControl
            ' Moving focus to the grid takes it off the edited control, which lets that control's
            ' data binding push its pending value before update() runs.
            Me.customerListGrid.Focus()
            Dim customerIndex As Integer
            customerIndex = currentCustomerIndex
            MyCurrentCustomer.update()

            Dim viewX As DataRowView = Neukunden_fragebogenBindingSource.Current
            ' No current questionnaire row means the customer has no questionnaire data to store,
            ' so that step is skipped.
            If Not viewX Is Nothing Then
                CCustomer.Create().UpdateFragebogen(viewX, MyCurrentCustomer.id)
            End If

            ' ActiveControl is now the grid (focus was moved above), so previousValue takes the
            ' grid's text as the new baseline.
            previousValue = CType(ActiveControl, Control).Text
            changedCustomer = False
            namesChanged = False
            ' The list is rebuilt in the same mode it was shown in: re-filtered while the filter
            ' toggle is down, otherwise with all customers.
            If RBarFilterOn.Down Then
                SetFilterOn()
            Else
                FillCustomerListWithAll()
            End If
            ' Re-selects by the saved ID rather than by index, so the customer stays selected even
            ' if the refresh changed its position.
            Me.SetCurrentCustomer(CustomerID, False)
            ' Cleared again after SetCurrentCustomer, since loading a customer into the bound
            ' controls may raise change events that set the flag.
            changedCustomer = False
            Me.dbBonusCredits.Enabled = False
            focusControl.Focus()
            returnValue = True
        Catch ex As Exception
            MsgBox("Das Speichern ist fehlgeschlagen. Grund:" & ControlChars.Lf & ex.Message & ControlChars.Lf & "Bitte versuchen Sie es noch einmal.")
        End Try
        Return returnValue
    End Function
    Private Sub RBarButtonClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarClose.ItemClick
        Me.Close()
    End Sub
    Private Sub RBarButtonNewCustomer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarNewCustomer.ItemClick
        ' The dialog is created with an empty string and disposed by Using when the block ends,
        ' whether or not OK was pressed.
        Using dlgNewCust As New DlgNewCustomer("")
            dlgNewCust.explanationText = "Geben Sie mindestend diese Daten ein, " & ControlChars.Cr & ControlChars.Lf & "um den Kunden anzulegen."
            If dlgNewCust.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim newCustomerData As CCustomerData
                newCustomerData = dlgNewCust.getCustomerData
                ' The new record is inserted first so it has an id; turning the filter off
                ' afterwards makes sure the new customer is part of the list it is then selected
                ' in.
                newCustomerData.insert()
                SetFilterOff(False)
                SetCurrentCustomer(newCustomerData.id, True) 'ist hier zur sicherheit nur für den Fall, dass ein neuer Kunde angelegt
            End If 'möchte ich den Zeitstempel überprüfen.
        End Using
    End Sub
    Private Sub RBarButtonRemoveCustomer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarRemoveCustomer.ItemClick
        DeleteCustomer()
    End Sub
    Private Sub RBarLetterRTF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarLetterRTF.ItemClick

        Dim RTFdlg As New DlgRTFLetter
        ' The dialog gets its own CCustomerData loaded from currentCustomerID rather than the
        ' edited MyCurrentCustomer, so unsaved edits on screen are not part of it.
        RTFdlg.customer = New CCustomerData(currentCustomerID)
        If RTFdlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only an OK result is logged as a contact; subject, text and last field are single
            ' spaces, so the contact records just the date and the rtfLetter type.
            CCustomer.Create().AddNewContact(IdKunde.Text, " ", enumOfContactType.contact.rtfLetter, " ", GlobalCache.Now(), " ")
            FillContactList()
        End If
        RTFdlg.Dispose()
    End Sub
    Private Sub RBarButtonLetterWord_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarLetterWord.ItemClick
        Dim DlgBW As New DlgWordLetter
        ' The salutation comes from the customer object, which creates one when the stored field
        ' is empty; the address block is built from the current customer fields.
        DlgBW.Briefanrede.Text = MyCurrentCustomer.letterPhraseWithCreationIfDatafieldIsEmpty
        DlgBW.Adresse.Text = ConcatAdresse()
        If DlgBW.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The %adresse% token in the message is replaced by the address text of the dialog
            ' before the letter is logged as a contact.
            DlgBW.message = DlgBW.message.Replace("%adresse%", DlgBW.Adresse.Text)
            ' The contact is logged with the subject and the address-substituted message, and the
            ' contact list is refilled so it appears at once.
            CCustomer.Create().AddNewContact(IdKunde.Text, DlgBW.subject, enumOfContactType.contact.letter, DlgBW.message, GlobalCache.Now(), " ")
            FillContactList()
        End If
        DlgBW.Dispose()
    End Sub
    ''' <summary>
    ''' Sends one e-mail to the current customer. Every failure path, whether a missing address,
    ''' missing sender settings, an invalid address or a send error, throws inside the Try, so the
    ''' user sees one message and no contact is logged.
    ''' </summary>
    Private Sub RBarButtonEmail_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarEmail.ItemClick
        ' Sender name and address come from this connection object; both must be non-empty before
        ' a mail is built.
        Dim CDSC As New CEmailSendConnectionData
        Try
            ' Only an empty address is rejected here; the format is checked later through
            ' isValidEmail.
            If dbEmail.Text <> "" Then
                Using DlgS As New DlgSerialEmailSend(False)
                Dim sbject As String
                DlgS.anrede = MyCurrentCustomer.letterPhraseWithCreationIfDatafieldIsEmpty
                DlgS.nname = dbNachname.Text
                ' The recipient is prefilled from the form but taken back from DlgS.EmailTO, so an
                ' address edited in the dialog is the one used.
                DlgS.customer = MyCurrentCustomer
                DlgS.EmailTO = dbEmail.Text
                If DlgS.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim msg As New CEmailMessage
                    With msg
                        ' The recipient is assigned first because isValidEmail below checks the
                        ' message's recipient.
                        .recipient = DlgS.EmailTO
                        If CDSC.SenderName = "" OrElse CDSC.SenderEmailAdr = "" Then
                            Throw New System.Exception("Zum Versand der E-Mail muss salonpilot den Namen und die E-Mailadresse des Absenders kennen. Bitte tragen Sie diese für Ihren Salon in den Einstellungen ein.")
                        ElseIf .isValidEmail Then
                            .Subject = DlgS.subject
                            .text = DlgS.content
                            .Attachment = DlgS.Attachments
                            .From = CDSC.SenderEmailAdr
                            .FromName = CDSC.SenderName
                            Using mailSender As New CEmailSender(CDSC)
                                mailSender.SendMail(msg)
                                ' CEmailSender reports problems through hasErrors/errMessage
                                ' instead of throwing, so they are turned into an exception to
                                ' reach the common handler.
                                If mailSender.hasErrors Then
                                    Throw New System.Exception(mailSender.errMessage)
                                End If
                            End Using
                        Else ' If .isValidEmail
                            Throw New System.Exception("Es liegt keine gültige E-Mail Adresse vor (z.B. name@server.de)")
                        End If
                    End With
                    ' The logged subject is capped at 50 characters: a 60-character subject
                    ' becomes its first 47 characters plus "..." = 50; a subject of exactly 50 is
                    ' kept whole.
                    If DlgS.subject.Length <= 50 Then
                        sbject = DlgS.subject
                    Else
                        sbject = Mid(DlgS.subject, 1, 47) & "..."
                    End If
                    CCustomer.Create().AddNewContact(IdKunde.Text, sbject, enumOfContactType.contact.email, DlgS.content, GlobalCache.Now(), " ")
                    FillContactList()
                End If
                End Using
            Else 'Kontrolle ob e-mail adresse vorhanden ist
                Throw New Exception("Es liegt keine E-Mail Adresse vor (z.B. name@server.de)")
            End If

        Catch ex As Exception
            MsgBox(String.Format("Die Nachricht konnte nicht versandt werden. Grund: {0}{1}", ControlChars.NewLine, ex.Message))
        End Try

    End Sub
    Private Sub RBarFilterText_HiddenEditor(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarFilterText.HiddenEditor

    End Sub

    ''' <summary>
    ''' Builds an RTF serial letter for every customer in the grid and hands it to the PrinterThread
    ''' worker. Customers whose address fails IsValidAdress are left out, and if any were found the
    ''' user can cancel before printing starts.
    ''' </summary>
    Private Sub RBarSerialRTF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSerialRTF.ItemClick

        Dim row As Integer
        Dim mycustomerID As Integer
        Dim customerdatasource As New CCustomerDataS
        Dim illegalAddress As New List(Of Integer)
        Dim result As DialogResult
        Dim resultString As String

        ' PrinterThread is shared with the Word serial letter, so while either job runs neither
        ' can start.
        If PrinterThread.IsBusy <> True Then
            If Not AsyncPrintThreadRTF Is Nothing Then
                ' The job object from the previous run is disposed here, only when the worker is
                ' idle, so a running job is never disposed under it.
                AsyncPrintThreadRTF.Dispose()
            End If
            AsyncPrintThreadRTF = Nothing

            Dim DlgRTF As New DlgRTFLetter
            ' The open button and Panel1 are hidden because the dialog is only used here to pick a
            ' template, not for a single letter.
            DlgRTF.openButtonVisibility = False
            DlgRTF.Panel1.Visible = False
            If DlgRTF.ShowDialog = DialogResult.OK Then
                AsyncPrintThreadRTF = New CSThread
                Dim selectedRTFTemplateID As Integer
                ' The template is taken from the first selected row of the template grid, so an OK
                ' result needs at least one selected row or indexing SelectedRows(0) throws.
                selectedRTFTemplateID = DlgRTF.RTFTemplates.SelectedRows(0).Cells("id").Value
                Dim aRTFTemplate As New CRTFTemplate(selectedRTFTemplateID)

                AsyncPrintThreadRTF.Message = aRTFTemplate.content
                AsyncPrintThreadRTF.subject = aRTFTemplate.subject
                AsyncPrintThreadRTF.program = CSThread.wordProcessor.rtf
                ' This shared flag turns off WinForms' cross-thread access check for all controls,
                ' before the worker is started.
                Control.CheckForIllegalCrossThreadCalls = False
                AsyncPrintThreadRTF.aFrame = ApplicationFrame.Create
                With customerListGridView

                    If .RowCount > 0 Then
                        ' All customer lookups run between Begin and Finish of the shared session,
                        ' and the single CCustomerDataS object is cleared and reused for each row.
                        CCustomerDataS._session.Begin()
                        For row = 0 To .RowCount - 1
                            ' Rows are read by their visible grid position, so the serial letter
                            ' follows the current filter and sort order.
                            mycustomerID = CType(.GetRowCellValue(row, "id"), Integer)
                            customerdatasource.clear()
                            customerdatasource.id = mycustomerID
                            customerdatasource.retrieve()
                            If Not customerdatasource.IsValidAdress Then
                                illegalAddress.Add(mycustomerID)
                            Else
                                AsyncPrintThreadRTF.serialletter.Add(mycustomerID)
                            End If
                        Next
                        CCustomerDataS._session.Finish()
                    End If

                End With
                ' OK is preset so that with no incomplete addresses printing starts without a
                ' question; with an empty grid the job starts with an empty recipient list.
                result = DialogResult.OK
                If illegalAddress.Count > 0 Then
                    resultString = String.Format("In der Kundenliste für den Serienbrief befinden sich {0} unvollständige Kundenadressen. Diese werden nicht gedruckt. Soll mit dem Druck der Serienbriefe fortgefahren werden?", illegalAddress.Count)
                    result = MsgBox(resultString, MsgBoxStyle.OkCancel, "Hinweis")
                End If
                If result = DialogResult.OK Then
                    PrinterThread.RunWorkerAsync(AsyncPrintThreadRTF)
                Else
                    ' On Cancel the job object is disposed at once; the next run also sets the
                    ' field to Nothing before creating a new one.
                    AsyncPrintThreadRTF.Dispose()
                End If

            End If

            DlgRTF.Dispose()
        Else
            MsgBox("Es wird bereits ein Serienbrief generiert. Bitte warten Sie bis dieser Vorgang abgeschlossen ist.", MsgBoxStyle.OkOnly, "Hinweis")
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the RTF serial letter, but the job is built from the selected Word template row
    ''' and runs with the word program setting on the shared PrinterThread.
    ''' </summary>
    Private Sub RBarSerialWord_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSerialWord.ItemClick

        Dim row As Integer
        Dim mycustomerID As Integer
        Dim customerdatasource As New CCustomerDataS
        Dim illegalAddress As New List(Of Integer)
        Dim result As DialogResult
        Dim resultString As String
        'Erst Serienbrief generieren, dann Warnung
        If PrinterThread.IsBusy <> True Then
            If Not AsyncPrintThread Is Nothing Then
                AsyncPrintThread.Dispose()
            End If
            AsyncPrintThread = Nothing

            Dim DlgBW As New DlgWordLetter
            DlgBW.Panel1.Visible = False
            DlgBW.cmdNewLetter.Visible = False
            If DlgBW.ShowDialog = Windows.Forms.DialogResult.OK Then
                AsyncPrintThread = New CSThread
                ' Template file, letter text and subject are all read from the first selected row
                ' of WordTemplates, so that row must exist when the dialog returns OK.
                AsyncPrintThread.dotFileName = DlgBW.WordTemplates.SelectedRows(0).Cells("BriefWordtemplate").Value
                AsyncPrintThread.Message = DlgBW.WordTemplates.SelectedRows(0).Cells("BriefText").Value
                AsyncPrintThread.subject = DlgBW.WordTemplates.SelectedRows(0).Cells("betreff").Value
                AsyncPrintThread.program = CSThread.wordProcessor.word
                Control.CheckForIllegalCrossThreadCalls = False
                AsyncPrintThread.aFrame = ApplicationFrame.Create
                With customerListGridView

                    If .RowCount > 0 Then
                        ' As in the RTF variant, each address is checked inside one session;
                        ' invalid ones are only counted and reported, not printed.
                        CCustomerDataS._session.Begin()
                        For row = 0 To .RowCount - 1
                            mycustomerID = CType(.GetRowCellValue(row, "id"), Integer)
                            customerdatasource.clear()
                            customerdatasource.id = mycustomerID
                            customerdatasource.retrieve()
                            If Not customerdatasource.IsValidAdress Then
                                illegalAddress.Add(mycustomerID)
                            Else
                                AsyncPrintThread.serialletter.Add(mycustomerID)
                            End If

                        Next
                        CCustomerDataS._session.Finish()
                    End If

                End With
                result = DialogResult.OK
                If illegalAddress.Count > 0 Then
                    resultString = String.Format("In der Kundenliste für den Serienbrief befinden sich {0} unvollständige Kundenadressen. Diese werden nicht gedruckt. Soll mit dem Druck der Serienbriefe fortgefahren werden?", illegalAddress.Count)
                    result = MsgBox(resultString, MsgBoxStyle.OkCancel, "Hinweis")
                End If
                If result = DialogResult.OK Then
                    ' The worker receives the job object as its argument; the user's OK/Cancel
                    ' above decides whether it runs or is disposed.
                    PrinterThread.RunWorkerAsync(AsyncPrintThread)
                Else
                    AsyncPrintThread.Dispose()
                End If

            End If

            DlgBW.Dispose()
        Else
            MsgBox("Es wird bereits ein Serienbrief generiert. Bitte warten Sie bis dieser Vorgang abgeschlossen ist.", MsgBoxStyle.OkOnly, "Hinweis")
        End If
    End Sub
    ''' <summary>
    ''' Queues one e-mail job for every customer in the grid on the EmailThread worker, which is
    ''' separate from PrinterThread, so a serial e-mail can run alongside a serial letter.
    ''' </summary>
    Private Sub RBarSerialEmail_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSerialEmail.ItemClick
        ' Serien-Email
        If EmailThread.IsBusy <> True Then
            If Not AsyncEmailThread Is Nothing Then
                AsyncEmailThread.Dispose()
            End If
            AsyncEmailThread = Nothing


            ' Sender name and address are read from the stored profile, with "" as default; if
            ' either is empty no dialog is shown at all.
            Dim sendername As String = CConfiguration.SysGetProfile("EmailSenderName", "")
            Dim senderEMailadresse As String = CConfiguration.SysGetProfile("EmailSenderEmailAdr", "")
            If sendername <> "" AndAlso senderEMailadresse <> "" Then
                Using DlgS As New DlgSerialEmailSend(True)
                    ' The salutation is passed as the literal token %anrede% instead of one
                    ' customer's phrase, since the same text goes to every recipient.
                    DlgS.anrede = "%anrede%"
                    DlgS.nname = dbNachname.Text
                    If DlgS.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' The job is only created on OK, so after a Cancel AsyncEmailThread stays
                        ' Nothing and the check below keeps the worker from starting.
                        AsyncEmailThread = New CSThread
                        AsyncEmailThread.Message = DlgS.offlineInhalt
                        AsyncEmailThread.subject = DlgS.offlineBetreff
                        Control.CheckForIllegalCrossThreadCalls = False
                        AsyncEmailThread.aFrame = ApplicationFrame.Create
                        AsyncEmailThread.attachments = DlgS.Attachments

                        Dim row As Integer
                        Dim myCustomerID As Integer
                        With customerListGridView

                            If .RowCount > 0 Then
                                ' Unlike the serial letters, no address check is done here; every
                                ' visible row's id is queued.
                                For row = 0 To .RowCount - 1
                                    myCustomerID = CType(.GetRowCellValue(row, "id"), Integer)
                                    AsyncEmailThread.serialletter.Add(myCustomerID)
                                Next
                            End If

                        End With

                    End If
                End Using
                If Not AsyncEmailThread Is Nothing Then
                    EmailThread.RunWorkerAsync(AsyncEmailThread)
                End If
            Else
                MsgBox("Zum Versand der E-Mail muss salonpilot den Namen und die E-Mailadresse des Absenders kennen. Bitte tragen Sie diese für Ihren Salon in den Einstellungen ein.")
            End If

        Else
            MsgBox("Es wird bereits eine Serien-Email generiert. Bitte warten Sie bis dieser Vorgang abgeschlossen ist.", MsgBoxStyle.OkOnly, "Hinweis")
        End If

    End Sub

    Private Sub RBarSet_Marked_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSet_Marked.ItemClick
        SetMarked(True)
    End Sub
    Private Sub RBarUnsetMarked_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarUnsetMarked.ItemClick
        Me.SetMarked(False)
    End Sub
    ''' <summary>
    ''' Sets or clears the markiert flag on every customer in the grid, saving each one inside a
    ''' single session, then refreshes the displayed data once at the end.
    ''' </summary>
    Private Sub SetMarked(ByVal flag As Boolean)
        Dim row As Integer
        Dim mycustomerID As Integer
        Dim customerdatasource As New CCustomerData
        Dim Idx As DevExpress.XtraGrid.Views.Grid.GridView
        Idx = customerListGridView
        ' With an empty grid no session is opened, but ActualizeData still runs.
        If Idx.RowCount > 0 Then
            CCustomerData._session.Begin()
            For row = 0 To Idx.RowCount - 1
                mycustomerID = CType(Idx.GetRowCellValue(row, "id"), Integer)
                ' One CCustomerData is reused; clear() before loading keeps values of the previous
                ' customer from carrying over.
                customerdatasource.clear()
                customerdatasource.id = mycustomerID
                customerdatasource.retrieve()
                customerdatasource.markiert = flag
                customerdatasource.update()
            Next
            CCustomerData._session.Finish()
        End If
        ActualizeData()
    End Sub

    ''' <summary>
    ''' Asks for a name and writes it into aktion_1, aktion_2 or aktion_3 of every customer in the
    ''' grid, chosen by actionno; the data is refreshed afterwards even if the dialog was cancelled.
    ''' </summary>
    Private Sub SetAction(ByVal actionno As Integer)
        Dim row As Integer
        Dim mycustomerID As Integer
        Dim customerdatasource As New CCustomerData
        Dim Idx As DevExpress.XtraGrid.Views.Grid.GridView


        Using dlgShowText As New DlgEingabetext("Aktionsname setzen", String.Format("Geben Sie einen Namen für die Aktion {0} an", actionno), 15, True, True)
            If dlgShowText.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Idx = customerListGridView
                If Idx.RowCount > 0 Then
                    CCustomerData._session.Begin()
                    For row = 0 To Idx.RowCount - 1
                        mycustomerID = CType(Idx.GetRowCellValue(row, "id"), Integer)
                        customerdatasource.clear()
                        customerdatasource.id = mycustomerID
                        customerdatasource.retrieve()
                        ' An actionno other than 1 to 3 sets no field, but each record is still
                        ' written back by update().
                        Select Case actionno
                            Case 1
                                customerdatasource.aktion_1 = dlgShowText.Value
                            Case 2
                                customerdatasource.aktion_2 = dlgShowText.Value
                            Case 3
                                customerdatasource.aktion_3 = dlgShowText.Value
                        End Select
                        customerdatasource.update()
                    Next
                    CCustomerData._session.Finish()
                End If

            End If
        End Using

        ActualizeData()
    End Sub
    Private Sub RBarAction1Set_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarAction1Set.ItemClick
        SetAction(1)
    End Sub
    Private Sub RBarAction2Set_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarAction2Set.ItemClick
        SetAction(2)
    End Sub
    Private Sub RBarAction3Set_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarAction3Set.ItemClick
        SetAction(3)
    End Sub
    Private Sub RBarImport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarImport.ItemClick
        Dim importResult As List(Of String)
        ' The list returned by the import is not used; afterwards the list is reloaded without a
        ' filter and the ribbon buttons are re-enabled to match the new row count.
        importResult = CImporter.Create().ImportCustomer()
        FillCustomerListWithAll()
        RibbonButtonVisibility()
    End Sub

    ''' <summary>
    ''' Turns a loosely typed value into a Boolean. Known yes-words give True, known no-words give
    ''' False, any other non-empty text gives True and an empty text gives False; a Nothing value
    ''' throws at ToString.
    ''' </summary>
    Public Function GetBool(ByVal _value As Object) As Boolean
        Dim returnValue As Boolean = False
        ' Each word is prefixed with % so a lookup can be anchored at the start of a word: "ja" is
        ' found as "%ja".
        Dim possibleTrueValues As String = "%x %j %y %ja %yes %t %true %w %wahr %1 %-1"
        Dim possibleFalseValues As String = "%n %nein %no %f %false %falsch %0"

        Dim kriterium As String
        kriterium = _value.ToString()
        ' Contains matches substrings, so a leading part of a listed word also counts: "tr" finds
        ' "%tr" inside "%true" and gives True, "fa" finds "%fa" inside "%false" and gives False.
        ' The check is case-sensitive, so "JA" matches no list and falls to the non-empty rule.
        If kriterium <> "" And possibleTrueValues.Contains("%" & kriterium) = True Then
            returnValue = True
        ElseIf kriterium <> "" And possibleFalseValues.Contains("%" & kriterium) = True Then
            returnValue = False
        Else
            returnValue = IIf(kriterium <> "", True, False)
        End If
        Return returnValue
    End Function

    ''' <summary>
    ''' Quick search by typing in the grid: keystrokes within one second of the first key of a
    ''' sequence build up a name prefix, and each key selects the matching customer.
    ''' </summary>
    Private Sub customerListGridView_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles customerListGrid.KeyPress

        Dim now As DateTime = GlobalCache.Now()
        'setze die Zeit des letzten Tastendrucks nach einer Sekunde zurück
        If now - lastklick > New TimeSpan(0, 0, 0, 1) Then
            searchname = ""
            lastklick = now
        End If

        ' lastklick is not updated when a key is appended, so the one-second window runs from the
        ' first key: "M" at 0 s, "e" at 0.4 s and "i" at 0.8 s search "Mei"; a key at 1.2 s starts
        ' over.
        If searchname <> "" AndAlso now - lastklick <= New TimeSpan(0, 0, 0, 1) Then

            searchname &= e.KeyChar
            SetCurrentCustomer(searchname, False)
        Else
            ' A new search starts from the single key just pressed.
            searchname = e.KeyChar
            SetCurrentCustomer(searchname, False)
            lastklick = now
        End If


    End Sub

    Private Sub RBarPrintCustomer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarPrintCustomer.ItemClick
        ' The report gets the current customer's ID as its parameter and is shown as a preview,
        ' not printed directly.
        Dim frmBarberPrintForm As New RepCustomerData
        frmBarberPrintForm.customerID.Value = currentCustomerID
        frmBarberPrintForm.ShowPreview()
    End Sub

    ''' <summary>
    ''' Commands that act on the selected customer are enabled only while the grid has at least one
    ''' row.
    ''' </summary>
    Private Sub RibbonButtonVisibility()
        Dim haveVisitors As Boolean = False
        If customerListGridView.RowCount > 0 Then
            haveVisitors = True
        End If
        RBarRemoveCustomer.Enabled = haveVisitors
        RBarLetterWord.Enabled = haveVisitors
        RBarLetterRTF.Enabled = haveVisitors
        RBarEmail.Enabled = haveVisitors
        RBarExport.Enabled = haveVisitors
        RBarPrintCustomer.Enabled = haveVisitors
    End Sub
#Region "contextmenu"

    ''' <summary>
    ''' The context-menu items reuse the ribbon handlers; those handlers do not read their event
    ''' argument, so passing Nothing for it is enough.
    ''' </summary>
    Private Sub LöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem.Click
        DeleteCustomer()
    End Sub

    Private Sub NeuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuToolStripMenuItem.Click
        RBarButtonNewCustomer_ItemClick(sender, Nothing)
    End Sub

    Private Sub BriefInWordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BriefInWordToolStripMenuItem.Click
        RBarButtonLetterWord_ItemClick(sender, Nothing)
    End Sub

    Private Sub EMailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EMailToolStripMenuItem.Click
        RBarButtonEmail_ItemClick(sender, Nothing)
    End Sub
#End Region
End Class

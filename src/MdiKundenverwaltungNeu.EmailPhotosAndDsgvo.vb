' Supports the customer form with several features: writing a serial email for a list of customer
' IDs on a BackgroundWorker, running the free-filter dialog, exporting the customers in the grid
' to a text file, showing and editing the customer's photos, and attaching a DSGVO document to the
' customer. The email worker gets a CSThread through e.Argument, saves one message per customer,
' and writes its errors into that thread's protList. Status-bar and dialog work goes through
' OnFrame so it runs on the UI thread. The photo code shares the fields currentSelectedPhoto,
' selectedImg, currentPhotoChanged and onFillPhoto. onFillPhoto stays True while code fills the
' editors, so photo_evc only marks a photo as changed when the user edits it.
Imports salonpilot.Localization
Imports salonpilot.GlobalSqlCache

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraLayout

Partial Public Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule



    ''' <summary>
    ''' Holds the photo control that FillFotos created most recently. Its Click and SizeChanged
    ''' handlers are attached with AddHandler, not through Handles.
    ''' </summary>
    Private WithEvents img As DevExpress.XtraEditors.PictureEdit



    'Verschicken der Serienemail
    Private Sub EmailThread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles EmailThread.DoWork


        'Instanz des BackgroundWorker holen um die ReportProgress Methode zu verwenden
        Dim myBackgroundWorker As System.ComponentModel.BackgroundWorker
        myBackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)

        Dim sletter As New CSerialEmail
        Dim customer As CCustomer = CCustomer.CreateInstance
        Dim mymessage As CEmailMessage
        ' The Server and User of this connection data are checked below. If either is empty, no
        ' message is produced, but the Finally block still runs and shows the log.
        Dim emailSendingData As New CEmailSendConnectionData
        Dim mythread As CSThread
        Dim newMessage As String
        Dim mycustomer As CCustomerData
        Dim msgFilePath As String
        Dim RetWert As Integer
        Dim i As Integer = 0
        Dim r As New Random
        ' Counts customers from 1, which makes it the numerator of the progress percentage. After
        ' the loop, aktMail - 1 is the number of customers processed, including those that ended
        ' in an error.
        Dim aktMail As Long = 1

        Dim fehlermeldung As String = ""
        ' Collects the file paths of the messages saved so far, so they can be deleted if the user
        ' cancels.
        Dim protliste As New List(Of String)
        Dim attachment As String = ""
        Dim emailSender As CEmailSender


        ' The argument must be a CSThread. It carries the customer IDs, subject, template text,
        ' attachments, protList and errCount. If it is Nothing, no message is produced and the
        ' Finally block does nothing.
        mythread = CType(e.Argument, CSThread)


        If Not myBackgroundWorker.CancellationPending Then
            Try
                If Not mythread Is Nothing Then

                    ' Lets the frame reach this worker while it runs. The Finally block clears it
                    ' again.
                    mythread.aFrame.ThreadAnchor = myBackgroundWorker
                    ' The status bar belongs to the UI thread, so it is set up there.
                    OnFrame(Sub(t)
                                ' Resets the bar from any earlier run before progress is reported.
                                t.aFrame.StatusbarProgress.EditValue = 0

                                t.aFrame.StatusbarProgress.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

                                'Abbruchbutton anzeigen und aktivieren
                                t.aFrame.RBarCancelPrint.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

                                t.aFrame.EditProgressBar.Minimum = 0
                                t.aFrame.EditProgressBar.Maximum = 100
                                t.aFrame.RBarCancelPrint.Caption = "Versand abbrechen"

                                t.aFrame.ApplicationStatusBar.Refresh()
                            End Sub, mythread)

                    'Serienbrief erzeugen
                    If emailSendingData.Server <> "" And emailSendingData.User <> "" Then

                        emailSender = New CEmailSender(emailSendingData)
                        ' One CCustomerData object is reused for every ID. clear() runs before
                        ' each retrieve so that no field from the previous customer is carried
                        ' over.
                        mycustomer = New CCustomerData

                        Dim anz As Integer
                        Dim customerId As Integer
                        Dim newString As String = ""

                        With mythread
                            ' With no IDs the loop body never runs, so the progress division by
                            ' anz is never reached.
                            anz = .serialletter.Count
                            ' The attachments are set once on the sender and apply to every
                            ' message.
                            emailSender.setAttachments(.attachments)

                            For Each customerId In .serialletter

                                ' Cancellation is checked once per customer, so a cancel request
                                ' takes effect between two messages, not in the middle of one.
                                If Not myBackgroundWorker.CancellationPending Then

                                    Try
                                        mycustomer.clear()
                                        mycustomer.id = customerId
                                        mycustomer.retrieve()

                                        ' A customer without an address is not skipped silently.
                                        ' The exception below is caught per customer, logged in
                                        ' protList and counted in errCount, and the loop
                                        ' continues.
                                        If Not mycustomer.email Is Nothing AndAlso mycustomer.email <> "" Then
                                            mymessage = New CEmailMessage
                                            mymessage.recipient = mycustomer.email
                                            If mymessage.isValidEmail Then
                                                mymessage.cc = ""
                                                mymessage.Subject = .subject
                                                mymessage.From = emailSendingData.SenderEmailAdr
                                                mymessage.FromName = emailSendingData.SenderName
                                                mymessage.Attachment = .attachments

                                                ' Replace returns a new string, so the template in
                                                ' .message stays unchanged for the next customer.
                                                ' For example, "Hallo %vorname%," with vorname
                                                ' "Anna" becomes "Hallo Anna,".
                                                newString = .message.Replace("%anrede%", mycustomer.letterPhraseWithCreationIfDatafieldIsEmpty)
                                                newString = newString.Replace("%datum%", GlobalCache.Today())
                                                newString = newString.Replace("%vorname%", mycustomer.vorname)
                                                newString = newString.Replace("%nachname%", mycustomer.nachname)
                                                newString = newString.Replace("%betreff%", .subject)
                                                mymessage.text = newString

                                                ' Save writes the message and returns its file path.
                                                ' An empty result means nothing is recorded for
                                                ' deletion on cancel.
                                                msgFilePath = emailSender.Save(mymessage, "")
                                                If msgFilePath <> "" Then
                                                    protliste.Add(msgFilePath)
                                                End If

                                            Else
                                                Dim fm As String = String.Format("Die E-Mail Adresse {0} ist ungültig.", mymessage.recipient)
                                                ' The message is disposed before the throw, because
                                                ' the Dispose call after the If is skipped on this
                                                ' path.
                                                mymessage.Dispose()
                                                Throw New Exception(fm)
                                            End If
                                            mymessage.Dispose()
                                        Else
                                            Throw New Exception("Keine E-Mail Adresse.")
                                        End If

                                    Catch ex As Exception
                                        ' Uses whatever names retrieve loaded. If retrieve itself
                                        ' failed, the names may be empty or left over from
                                        ' clear().
                                        fehlermeldung = String.Format("Fehler bei {0}, {1}: ", mycustomer.nachname, mycustomer.vorname)
                                        fehlermeldung += ex.Message
                                        .protList.Add(fehlermeldung)
                                        .errCount += 1
                                    End Try

                                    ' Runs for failed customers as well, so the bar always moves.
                                    ' With anz = 3, the values reported are 33, 67 and 100,
                                    ' because 100/3*1 = 33.3 and 100/3*2 = 66.7 are rounded by
                                    ' CType.
                                    myBackgroundWorker.ReportProgress(CType(100 / anz * aktMail, Integer))
                                    aktMail += 1
                                Else
                                    'Abbruch durch den User
                                    e.Cancel = True
                                    If myBackgroundWorker.CancellationPending Then
                                        mythread.protList.Add(">>> Abbruch durch Benutzer <<<")
                                    End If
                                    ' Leaves the remaining IDs unprocessed. The summary lines
                                    ' below are still written.
                                    Exit For
                                End If ' Abbruch
                            Next

                            mythread.protList.Add("----------------------------------------------")
                            ' Subtracts 1 because aktMail was incremented after the last processed
                            ' customer.
                            mythread.protList.Add(String.Format("Es wurden {0} E-Mails verschickt.", aktMail - 1))
                            mythread.protList.Add(String.Format("Es sind dabei {0} Fehler aufgetreten.", .errCount))
                        End With
                    End If
                End If
            Catch ex As Exception
                ' An error outside the per-customer Try ends the run without adding a log line.
                ' Only e.Cancel records it.
                e.Cancel = True
            Finally

                ' Runs after success, cancellation and failure alike, so the UI is always restored
                ' and the thread object disposed.
                If Not mythread Is Nothing Then

                    ' The question and the log dialog belong to the UI thread, so they are shown there.
                    OnFrame(Sub(t)
                                Dim b As Boolean = True

                                ' Asks the user only on a cancelled run. On a normal run b stays
                                ' True and the log is shown.
                                If myBackgroundWorker.CancellationPending Then
                                    If MsgBox("Sie haben das Versenden der Serienmails abgebrochen. Möchten Sie die noch nicht verschickten Nachrichten löschen?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                                        ' Deletes the already saved messages only when the user
                                        ' agrees and some exist. Only in that case is b set to
                                        ' False, which suppresses the log dialog. Answering No, or
                                        ' having nothing to delete, still shows the log.
                                        If protliste.Count > 0 Then
                                            For Each newMessage In protliste
                                                If System.IO.File.Exists(newMessage) Then
                                                    System.IO.File.Delete(newMessage)
                                                End If
                                            Next
                                            b = False
                                        End If
                                    Else
                                        b = True
                                    End If
                                End If

                                If b Then
                                    Using dlg As New DlgErrlist()

                                        ' Reuses the fehlermeldung variable as the loop variable.
                                        ' Each log line becomes one list entry.
                                        For Each fehlermeldung In mythread.protList
                                            dlg.ErrorList.Items.Add(fehlermeldung)
                                        Next

                                        dlg.ShowDialog(t.aFrame)
                                    End Using
                                End If
                            End Sub, mythread)
                    ' Hides the progress and cancel items and clears ThreadAnchor, which undoes
                    ' the setup done at the start of DoWork.
                    OnFrame(Sub(t)
                                t.aFrame.StatusbarProgress.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

                                t.aFrame.RBarCancelPrint.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                                t.aFrame.ThreadAnchor = Nothing
                                t.aFrame.Refresh()
                            End Sub, mythread)
                    ' Disposed last, after both UI callbacks have been handed the thread.
                    mythread.Dispose()
                End If

            End Try
        End If

    End Sub

    Private Sub EmailThread_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles EmailThread.ProgressChanged
        ' BackgroundWorker raises ProgressChanged on the thread that started it, so here the
        ' status bar is set directly, unlike in DoWork.
        ApplicationFrame.Create.StatusbarProgress.EditValue = e.ProgressPercentage
        ApplicationFrame.Create.StatusbarProgress.Refresh()


    End Sub

    ''' <summary>
    ''' Both branches are empty. All cleanup after the run happens in the Finally block of DoWork.
    ''' </summary>
    Private Sub EmailThread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles EmailThread.RunWorkerCompleted
        If e.Cancelled = True Then

        Else

        End If

    End Sub

    ''' <summary>
    ''' Button index 1 edits the filter selected in RBarFreeFilterCombo, and index 2 opens the
    ''' dialog with ID 0. Other buttons do nothing here. Afterwards the filter table is refilled so
    ''' the combo shows the changes made in the dialog.
    ''' </summary>
    Private Sub RepositoryItemFreeFilter_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemFreeFilter.ButtonClick

        'direkter Aufruf

        If e.Button.Index = 1 Then
            Using ffilter As New DlgFreeFilter(CType(Me.RBarFreeFilterCombo.EditValue, Integer))
                ffilter.ShowDialog()
                Me.FilterTableAdapter.Fill(Me.Sms_pro_customerDataSet.filter)
            End Using
        ElseIf e.Button.Index = 2 Then
            Using ffilter As New DlgFreeFilter(0)
                ffilter.ShowDialog()
                Me.FilterTableAdapter.Fill(Me.Sms_pro_customerDataSet.filter)
            End Using
        End If
    End Sub

    Private Sub dbCredit_EditValueChanged(sender As Object, e As System.EventArgs) Handles dbCredit.EditValueChanged
        ' Negative credit turns the panel red; zero and positive values show the green background.
        If dbCredit.EditValue < 0 Then
            CreditPanel.BackColor = Color.Tomato
        Else
            CreditPanel.BackColor = Color.FromArgb(182, 238, 187)
        End If

    End Sub

    ''' <summary>
    ''' Shared by both date fields. Only the button with index 1 clears the field, by setting its
    ''' EditValue to Nothing.
    ''' </summary>
    Private Sub date_DeleteButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dbLetzterTermin.ButtonClick, dbErsterBesuch.ButtonClick
        If e.Button.Index = 1 Then
            CType(sender, DevExpress.XtraEditors.DateEdit).EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Reacts while the value is changing, so the panel layout follows the new choice at once.
    ''' Value 0 hides the values panel, 1 shows Panel1 of the split, and 2 shows Panel2. Any other
    ''' value leaves the layout as it is.
    ''' </summary>
    Private Sub dbBonusSystem_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles dbBonusSystem.EditValueChanging


        Select Case e.NewValue
            Case 0

                PanelRabattValues.Visible = False

            Case 1

                PanelRabattValues.Visible = True
                SplitRabattPanel.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1

            Case 2

                PanelRabattValues.Visible = True
                SplitRabattPanel.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel2

            Case Else

        End Select


    End Sub


    Private Sub TabControlKunde_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles TabControlKunde.SelectedPageChanged


        'sublisten aktualisieren
        FillSubLists(currentCustomerID)
        ' Reloads the sub-lists for the current customer on every tab switch and then clears the
        ' changed flag.
        changedCustomer = False


    End Sub


    ''' <summary>
    ''' The export runs only after LoginStorno succeeds and a reason is given. The reason goes into
    ''' the protocol, and each exported customer is protocolled again in the loop.
    ''' </summary>
    Private Sub RBarExport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarExport.ItemClick


        ' Login ggf. erforderlich...
        Dim b As Boolean = CUser.Create.LoginStorno("")

        ' komplett-Export machen und Export durchführen
        If b Then

            ' Stays empty if the dialog is cancelled or the text is blank. Either case stops the
            ' export below.
            Dim purpose As String = ""

            'Zweck des Exports ermitteln
            Using dlg As New DlgEingabetext("Kundendaten exportieren", "Bitte Grund für den Export angeben", 0, True, True)
                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    purpose = dlg.Value
                End If
            End Using

            If purpose = "" Then
                MsgBox("Ohne Angabe eines Grundes ist kein Export von Kundenadressen möglich")
                Exit Sub
            End If

            'Protokolleinträge
            If CProtocol.enabled Then CProtocol.write(CProtocol.Modul.customer, CProtocol.Action.exported, 0, String.Format("Export von {0} Kundenadressen, Grund: {1}", customerListGridView.RowCount, purpose), Nothing)

            ' ChooseFile returns "" on cancel, and in that case no file is touched.
            Dim path As String = ChooseFile()

            Dim ob As New CCustomerData

            ' The same list drives the header and every line, which keeps the columns aligned. The
            ' order here is the column order in the file.
            Dim felder As New List(Of String) From {
                    "anrede", "vorname", "nachname", "strasse", "plz", "ort", "telefon", "mobil",
                    "geburtstag", "letzter_besuch", "email"
                }

            Try
                If path <> "" Then

                    If System.IO.File.Exists(path) Then
                        System.IO.File.Delete(path)
                    End If

                    ' Encoding.Unicode writes UTF-16 text with a byte order mark.
                    Dim sw As New System.IO.StreamWriter(path, False, System.Text.Encoding.Unicode)

                    If Not sw Is Nothing Then
                        Try
                            ' Called before the header is written.
                            CCustomerData.initexport()

                            'globaler Header mit Feldnamen
                            CCustomerData.exportHeader(sw, felder)

                            With customerListGridView

                                If .RowCount > 0 Then

                                    ' anz is the last row index, because the loop below is
                                    ' inclusive.
                                    Dim anz As Integer = .RowCount - 1
                                    Dim cid As Integer

                                    CGlobalProgressBar.Init(.RowCount, "")

                                    'Kunden in Transaction
                                    CCustomerData._session.Begin()
                                    If CProtocol.enabled Then CEmployeeData._session.Begin()
                                    Try
                                        For i As Integer = 0 To anz
                                            ' Reads the ID by row index from the grid view, so the
                                            ' export covers only the rows currently in the view.
                                            cid = CType(.GetRowCellValue(i, "id"), Integer)
                                            ' One data object is reused for all rows. clear() runs
                                            ' before each retrieve so that no field from the
                                            ' previous row is carried over.
                                            ob.clear()
                                            ob.id = cid
                                            ob.retrieve()
                                            ob.exportLine(sw, felder)
                                            'Protokollieren....
                                            If CProtocol.enabled Then CProtocol.write(ob, CProtocol.Action.exported, Nothing)

                                            CGlobalProgressBar.IncreaseProgress()
                                        Next
                                    Finally
                                        ' Also after an error in a row, so the sessions are not left open
                                        ' and the progress bar does not stay on.
                                        If CProtocol.enabled Then CEmployeeData._session.Finish()
                                        CCustomerData._session.Finish()

                                        CGlobalProgressBar.hideProgress()
                                    End Try
                                End If
                            End With
                        Finally
                            ' Closed also after an error, so the file is not left open and locked.
                            sw.Close()
                        End Try
                    Else
                        MsgBox("Die Datei konnte nicht zum Schreiben geöffnet werden.")
                    End If

                End If

            Catch exc As Exception
                ' Also catches failures from deleting the old file or creating the writer. Those
                ' failures reach the user only as this message.
                MsgBox(String.Format("Der Export konnte nicht durchgeführt werden. Grund: {0}", exc.Message))
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Returns the chosen full path, or "" if the dialog is cancelled. The dialog starts in the
    ''' user data directory, and its filter offers .txt and .csv.
    ''' </summary>
    Private Function ChooseFile() As String
        Dim savedhFile As New SaveFileDialog()

        Dim path As String = ""

        With savedhFile
            .DefaultExt = "csv"
            .InitialDirectory = CApplicationManager.UserDataDirectory

            .Filter = "Textdateien (*.txt;*.csv)|*.txt;*.csv"
            .FilterIndex = 1
            .RestoreDirectory = True
            .FileName = ""
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                path = .FileName
            End If
        End With

        Return path
    End Function

    ''' <summary>
    ''' Locks the bonus credit field again when the focus leaves it, so each edit needs a new login
    ''' through cmdEditBonusPoints. The shared focus-left handling then runs.
    ''' </summary>
    Private Sub dbBonusCredit_FocusLeft(sender As System.Object, e As System.EventArgs) Handles dbBonusCredits.Leave
        dbBonusCredits.Enabled = False
        field_FocusLeft(sender, e)
    End Sub

    ''' <summary>
    ''' Unlocks the bonus credit field only after LoginStorno returns True.
    ''' </summary>
    Private Sub cmdEditBonusPoints_Click(sender As Object, e As System.EventArgs) Handles cmdEditBonusPoints.Click
        Dim b As Boolean = CUser.Create.LoginStorno("")

        If b Then
            dbBonusCredits.Enabled = True
            dbBonusCredits.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the salutation choices from the patterns in lulist every time the field is entered,
    ''' so they match the current customer. {g} becomes "r" only when guiLanguage is "049" and
    ''' geschlecht is 1; otherwise it becomes "". For example, "Sehr geehrte{g} {familyName}" then
    ''' yields "Sehr geehrter" followed by the family name. If lulist is Nothing, the existing items
    ''' stay.
    ''' </summary>
    Private Sub dbBriefanrede_Enter(sender As Object, e As System.EventArgs) Handles dbBriefanrede.Enter
        field_Enter(sender, e)
        Dim phrase As String = ""
        Dim pat As String = ""
        If guiLanguage = "049" Then
            If MyCurrentCustomer.geschlecht = 1 Then phrase = "r"
        End If


        If lulist IsNot Nothing Then
            Dim cc As ComboBoxItemCollection = dbBriefanrede.Properties.Items
            cc.Clear()

            For Each lu As CLookup In lulist
                pat = lu.description

                pat = pat.Replace("{g}", phrase)
                pat = pat.Replace("{christianName}", MyCurrentCustomer.vorname)
                pat = pat.Replace("{familyName}", MyCurrentCustomer.nachname)
                pat = pat.Replace("{title}", MyCurrentCustomer.anrede)
                cc.Add(pat)
            Next
        End If
    End Sub

#Region "Fotos"
    ''' <summary>
    ''' Rebuilds the photo strip for currentCustomerID from the database. Any unsaved edit to the
    ''' selected photo is dropped, and the edit panel is reset.
    ''' </summary>
    Private Sub FillFotos()

        Dim dblist As List(Of CDbSessionObject) = CCustomerPhoto.retrieveListByCustomer(currentCustomerID, "")

        currentPhotoChanged = False

        ' Stays True while the controls are rebuilt, so photo_evc does not mark a change.
        onFillPhoto = True

        ResetFotoPanel()

        'clear the panel
        Dim cc As Control.ControlCollection = PhotoControl.Controls

        ' Detaches the handlers from every old control before the collection is cleared. The loop
        ' variable hides the img field.
        For Each img As DevExpress.XtraEditors.PictureEdit In PhotoControl.Controls
            RemoveHandler img.Click, AddressOf Me.Photo_Click
            RemoveHandler img.SizeChanged, AddressOf Photo_SizeChanged
        Next

        cc.Clear()
        cc = Nothing

        If dblist IsNot Nothing Then

            For Each dbitem As CDbSessionObject In dblist
                'Die Fotos
                Dim photo As CCustomerPhoto = CType(dbitem, CCustomerPhoto)

                'Die Kontrolle mit dem Bild
                img = New DevExpress.XtraEditors.PictureEdit

                img.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom

                ' The strip height is fixed, and the width keeps the aspect ratio. For example, a
                ' strip 120 high and an image of 800 by 600 give a width of 120 / 600 * 800 = 160.
                img.Height = PhotoControl.Height

                ' The file is read fully into memory before the image is made. A missing file
                ' throws out of this method before onFillPhoto is reset.
                img.Image = System.Drawing.Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(String.Format("{0}\Customer\{1}", CApplicationManager.ImageDirectory, photo.photoPath))))
                img.Width = img.Height / img.Image.Height * img.Image.Width
                img.Dock = System.Windows.Forms.DockStyle.Left
                ' Photo_Click reads this photo ID to load the record.
                img.Tag = photo.id

                'Info zum Bild als Tooltip
                img.ToolTip = String.Format("Datum des Fotos: {0:d}{1}{2}", photo.photoDate, vbNewLine, photo.remark)

                PhotoControl.Controls.Add(img)

                AddHandler img.Click, AddressOf Me.Photo_Click
                AddHandler img.SizeChanged, AddressOf Me.Photo_SizeChanged
            Next

        End If
        ' Re-enables change tracking once all controls exist.
        onFillPhoto = False

    End Sub


    ''' <summary>
    ''' Clears and hides the edit panel and disables deletion, because no photo is selected
    ''' afterwards.
    ''' </summary>
    Private Sub ResetFotoPanel()
        dbPhotoDate.Text = ""
        dbPhotoRemark.Text = ""
        PanelPhotoData.Visible = False
        cmdDelPhoto.Enabled = False
    End Sub

    Private Sub Photo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer


        ' The save applies to the photo selected before this click, because currentSelectedPhoto
        ' and selectedImg are replaced only further down. The flag is cleared whether or not the
        ' user saves.
        If currentPhotoChanged Then

            If MsgBox("Die Daten zum Photo wurden verändert. Möchten Sie diese zuvor speichern?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                saveCurrentPhoto()
            End If
            currentPhotoChanged = False

        End If

        ' Filling the date and remark below would otherwise set currentPhotoChanged through
        ' photo_evc.
        onFillPhoto = True
        selectedImg = CType(sender, DevExpress.XtraEditors.PictureEdit)
        ' Loads the photo record by the ID stored in the control's Tag.
        currentSelectedPhoto = New CCustomerPhoto(CType(CType(sender, DevExpress.XtraEditors.PictureEdit).Tag, Integer))

        If Not currentSelectedPhoto Is Nothing Then

            PanelPhotoData.Visible = True
            dbPhotoDate.EditValue = currentSelectedPhoto.photoDate
            dbPhotoRemark.Text = currentSelectedPhoto.remark

            cmdDelPhoto.Enabled = True
        Else
            ResetFotoPanel()
        End If
        onFillPhoto = False
    End Sub

    ''' <summary>
    ''' Clicking the strip outside a photo ends the selection. selectedImg keeps the last clicked
    ''' control.
    ''' </summary>
    Private Sub PhotoControl_Click(sender As Object, e As System.EventArgs) Handles PhotoControl.Click
        PanelPhotoData.Visible = False
        currentSelectedPhoto = Nothing
        cmdDelPhoto.Enabled = False
        PhotoControl.Focus()
    End Sub

    Private Sub Photo_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim p As DevExpress.XtraEditors.PictureEdit

        If Not sender Is Nothing Then
            p = CType(sender, DevExpress.XtraEditors.PictureEdit)
            With p
                .Height = PhotoControl.Height
                ' Uses the same aspect-ratio formula as FillFotos.
                .Width = .Height / .Image.Height * .Image.Width
            End With
        End If
    End Sub

    ''' <summary>
    ''' Adds a photo file for the current customer. A file already inside the Customer image folder
    ''' is stored by its relative path. Any other file is copied into that folder under a free name.
    ''' The list is then rebuilt.
    ''' </summary>
    Private Sub cmdNewPhoto_Click(sender As Object, e As System.EventArgs) Handles cmdNewPhoto.Click
        Dim longpath As String
        Dim tmpPhoto As CCustomerPhoto


        Dim p As String = ""
        With OpenFile
            .DefaultExt = "jpg"

            .InitialDirectory = CApplicationManager.ImageDirectory + "Customer\"

            If Not System.IO.Directory.Exists(.InitialDirectory) Then
                System.IO.Directory.CreateDirectory(.InitialDirectory)
            End If
            .Filter = "Bild Dateien (*.bmp;*.jpg;*.gif;*.png)|*.bmp;*.jpg;*.gif;*.png"
            .FilterIndex = 1
            .RestoreDirectory = True

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                longpath = .FileName
                Dim fi As New System.IO.FileInfo(longpath)
                Dim BaseFile As String

                'Pfad zur Datei im Setting-Verzeichnis soll relativ sein

                If longpath.StartsWith(.InitialDirectory) Then
                    ' The StartsWith check is case-sensitive, and the stored path is relative to
                    ' the Customer folder.
                    p = longpath.Substring(.InitialDirectory.Length)
                Else

                    BaseFile = fi.Name

                    Dim newBaseFile As String
                    Dim counter As Integer = 1

                    longpath = String.Format("{0}Customer\{1}", CApplicationManager.ImageDirectory, BaseFile)

                    If System.IO.File.Exists(longpath) Then
                        Do
                            ' Inserts the counter before the extension until the name is free. For
                            ' example, "a.jpg" becomes "a1.jpg", then "a2.jpg" if that exists too.
                            newBaseFile = BaseFile.Remove(BaseFile.IndexOf(fi.Extension)) + counter.ToString + fi.Extension
                            longpath = String.Format("{0}Customer\{1}", CApplicationManager.ImageDirectory, newBaseFile)
                            counter = counter + 1
                        Loop While System.IO.File.Exists(longpath)

                        BaseFile = newBaseFile
                    End If

                    'ansonsten kopieren
                    fi.CopyTo(longpath)

                    p = BaseFile
                End If

                tmpPhoto = New CCustomerPhoto
                With tmpPhoto
                    .customerID = currentCustomerID
                    .photoPath = p
                    ' The date comes from the creation time of the chosen source file, not of the
                    ' copy.
                    .photoDate = fi.CreationTime
                    .remark = " "

                    'Bild in DB aufnehmen
                    .insert()
                End With


                ' Rebuilds the strip so the new photo appears.
                FillFotos()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes the panel values back into the selected photo record and updates its tooltip to
    ''' match. It then ends the selection by calling PhotoControl_Click. If nothing is selected, it
    ''' does nothing.
    ''' </summary>
    Private Sub saveCurrentPhoto()

        If Not currentSelectedPhoto Is Nothing Then

            With currentSelectedPhoto
                .remark = CType(dbPhotoRemark.EditValue, String)
                .photoDate = CType(dbPhotoDate.EditValue, Date)
                .update()

                selectedImg.ToolTip = String.Format("Datum des Fotos: {0:d}{1}{2}", .photoDate, vbNewLine, .remark)
                currentPhotoChanged = False
                PhotoControl_Click(selectedImg, Nothing)
            End With

        End If
    End Sub

    ''' <summary>
    ''' Button1 removes only the record and the control. Button2 also deletes the file. Cancel
    ''' leaves everything unchanged.
    ''' </summary>
    Private Sub cmdDelPhoto_Click(sender As Object, e As System.EventArgs) Handles cmdDelPhoto.Click
        Dim msg As CMsgBox
        Dim p As String

        If Not currentSelectedPhoto Is Nothing Then

            msg = New CMsgBox("Möchten Sie nur den Verweis auf das Foto oder auch das Foto auf der Festplatte löschen?",
                                "Nur Verweis", "Verweis+Foto", "Abbruch", "Foto löschen", CMsgBox.DialogButtonType.YesNoCancel)

            Select Case msg.ShowMsg()

                Case CMsgBox.DialogResultType.Button1
                    RemoveCurrentPhotoFromControl()

                Case CMsgBox.DialogResultType.Button2
                    ' The full path is built before the record's delete() runs inside
                    ' RemoveCurrentPhotoFromControl.
                    p = String.Format("{0}Customer\{1}", CApplicationManager.ImageDirectory, currentSelectedPhoto.photoPath)
                    RemoveCurrentPhotoFromControl()
                    'geladenes Bild freigeben, damit die Datei nicht mehr gesperrt ist
                    ' The control taken away may still get a pending paint, so it lets go of the image first.
                    Dim shown As System.Drawing.Image = If(selectedImg Is Nothing, Nothing, selectedImg.Image)
                    ' The image is detached and disposed before the file is deleted.
                    If shown IsNot Nothing Then selectedImg.Image = Nothing : shown.Dispose()
                    If System.IO.File.Exists(p) Then System.IO.File.Delete(p)

                Case CMsgBox.DialogResultType.Cancel
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Detaches the handlers, removes the control, deletes the database record and resets the
    ''' panel. If selectedImg is Nothing, none of this happens, including the record delete.
    ''' </summary>
    Private Sub RemoveCurrentPhotoFromControl()
        If Not selectedImg Is Nothing Then
            RemoveHandler selectedImg.Click, AddressOf Me.Photo_Click
            RemoveHandler selectedImg.SizeChanged, AddressOf Photo_SizeChanged
            PhotoControl.Controls.Remove(selectedImg)

            currentSelectedPhoto.delete()

            ResetFotoPanel()

        End If
    End Sub

    ''' <summary>
    ''' Shared by the date and remark editors. Changes made while onFillPhoto is True are ignored,
    ''' so only user edits mark the photo as changed.
    ''' </summary>
    Private Sub photo_evc(sender As Object, e As System.EventArgs) Handles dbPhotoRemark.EditValueChanged, dbPhotoDate.EditValueChanged
        If Not onFillPhoto Then
            currentPhotoChanged = True
        End If
    End Sub

#End Region

#Region "DSGVO"
    ''' <summary>
    ''' Attaches a document to the customer by the same steps as cmdNewPhoto, but uses the
    ''' CustomerDsgvo folder. Only the in-memory customer and the form controls are updated, and
    ''' changedCustomer flags the customer for saving.
    ''' </summary>
    Private Sub cmdAttachDsgvoDoc_Click(sender As Object, e As System.EventArgs) Handles cmdAttachDsgvoDoc.Click
        Dim longpath As String


        Dim p As String = ""
        With OpenFile
            .DefaultExt = "pdf"

            .InitialDirectory = CApplicationManager.ImageDirectory + "CustomerDsgvo\"

            If Not System.IO.Directory.Exists(.InitialDirectory) Then
                System.IO.Directory.CreateDirectory(.InitialDirectory)
            End If

            .Filter = "PDF und Bild Dateien (*.pdf;*.bmp;*.jpg;*.gif;*.png)|*.pdf;*.bmp;*.jpg;*.gif;*.png"
            .FilterIndex = 1
            .RestoreDirectory = True

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                longpath = .FileName
                Dim fi As New System.IO.FileInfo(longpath)
                Dim BaseFile As String

                'Pfad zur Datei im Setting-Verzeichnis soll relativ sein

                If longpath.ToLower.Contains(.InitialDirectory.ToLower) Then
                    p = longpath.Substring(.InitialDirectory.Length)
                Else


                    BaseFile = fi.Name

                    Dim newBaseFile As String
                    Dim counter As Integer = 1

                    longpath = String.Format("{0}CustomerDsgvo\{1}", CApplicationManager.ImageDirectory, BaseFile)

                    If System.IO.File.Exists(longpath) Then
                        Do
                            newBaseFile = BaseFile.Remove(BaseFile.IndexOf(fi.Extension)) + counter.ToString + fi.Extension
                            longpath = String.Format("{0}CustomerDsgvo\{1}", CApplicationManager.ImageDirectory, newBaseFile)
                            counter = counter + 1
                        Loop While System.IO.File.Exists(longpath)

                        BaseFile = newBaseFile
                    End If

                    'ansonsten kopieren
                    fi.CopyTo(longpath)

                    p = BaseFile
                End If


                ' Stores the relative name and marks the customer as having a DSGVO document.
                MyCurrentCustomer.dsgvoDoc = p
                MyCurrentCustomer.dsgvo = True
                dbDsgvo.Checked = True
                dbLabelDsgvoDoc.Text = p

                changedCustomer = True


            End If
        End With
    End Sub

    ''' <summary>
    ''' Opens the document with the program Windows associates with its type. A missing file is
    ''' ignored without a message.
    ''' </summary>
    Private Sub cmdOpenDsgvoDoc_Click(sender As Object, e As System.EventArgs) Handles cmdOpenDsgvoDoc.Click
        If Not String.IsNullOrEmpty(MyCurrentCustomer.dsgvoDoc) Then
            Dim longpath As String
            longpath = String.Format("{0}CustomerDsgvo\{1}", CApplicationManager.ImageDirectory, MyCurrentCustomer.dsgvoDoc)
            If System.IO.File.Exists(longpath) Then
                Dim myProcess As New Process()
                myProcess.StartInfo.FileName = longpath
                myProcess.Start()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Button1 clears only the reference. Button2 also deletes the file. Both paths reset the flag,
    ''' the checkbox and the label, and mark the customer as changed.
    ''' </summary>
    Private Sub cmdDeleteDsgvoDoc_Click(sender As Object, e As System.EventArgs) Handles cmdDeleteDsgvoDoc.Click
        If Not String.IsNullOrEmpty(MyCurrentCustomer.dsgvoDoc) Then
            Dim longpath As String
            ' The path is built before the dialog, from the stored relative name.
            longpath = String.Format("{0}CustomerDsgvo\{1}", CApplicationManager.ImageDirectory, MyCurrentCustomer.dsgvoDoc)

            Dim msg As CMsgBox = New CMsgBox("Möchten Sie nur den Verweis auf das Dokument oder auch das Dokument auf der Festplatte löschen?",
                                "Nur Verweis", "Verweis+Doc", "Abbruch", "Dokument löschen", CMsgBox.DialogButtonType.YesNoCancel)

            Select Case msg.ShowMsg()

                Case CMsgBox.DialogResultType.Button1
                    MyCurrentCustomer.dsgvoDoc = ""
                    MyCurrentCustomer.dsgvo = False
                    dbDsgvo.Checked = False
                    dbLabelDsgvoDoc.Text = ""

                    changedCustomer = True

                Case CMsgBox.DialogResultType.Button2
                    If System.IO.File.Exists(longpath) Then
                        System.IO.File.Delete(longpath)
                    End If

                    MyCurrentCustomer.dsgvoDoc = ""
                    MyCurrentCustomer.dsgvo = False
                    dbDsgvo.Checked = False
                    dbLabelDsgvoDoc.Text = ""

                    changedCustomer = True

                Case CMsgBox.DialogResultType.Cancel
                    Exit Sub
            End Select
        End If
    End Sub

#End Region

End Class

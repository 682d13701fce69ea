' Lets the user browse, create, edit, save and delete services sorted into service groups, and
' add, rename or delete the groups themselves. Choosing a group reloads the service list through
' SucheDienstleistungstyp. Choosing a service loads a CServiceData into currentService, and
' FillService copies it into the editors. Editor events set changedArticle, and save copies the
' editors back through GetServiceFromForm, checks the barcode and calls update. SaveWithQuestion
' runs before every selection change, new record, close and deactivation, and a Cancel answer puts
' the previous selection back; openingForm, saving and editingNewArticle control when changes are
' tracked or prompted for.
Imports System.IO
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Public Class MdiDienstleistungen
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule


    Public Sub ActivateRibbon() Implements INormModule.ActivateRibbon

    End Sub

    ''' <summary>
    ''' Returns False only when the user cancels the save prompt. Yes, No, or None (returned when
    ''' nothing needed asking) all let the caller close the form.
    ''' </summary>
    Friend Function ValidateAndClose() As Boolean Implements INormModule.ValidateAndClose
        If Me.SaveWithQuestion() = System.Windows.Forms.DialogResult.Cancel Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Set True during load and on a group click, and cleared on Shown and whenever an editor is
    ''' entered; value_EditValueChanged marks a change only while it is False.
    ''' </summary>
    Private Property datasetChange() As Boolean
        Get
            Return _datasetChange
        End Get
        Set(ByVal value As Boolean)
            _datasetChange = value
        End Set
    End Property

    ''' <summary>
    ''' The dirty flag is mirrored onto the visibility of changeDS. The Nothing check is needed
    ''' because the constructor sets this property before InitializeComponent has created that
    ''' control.
    ''' </summary>
    Private Property changedArticle() As Boolean
        Get
            Return _changedArticle
        End Get
        Set(ByVal value As Boolean)
            _changedArticle = value
            If changeDS IsNot Nothing Then
                changeDS.Visible = value
            End If


        End Set
    End Property
    ''' <summary>
    ''' The record shown in the editors. The same instance is reused: it is cleared and re-read on
    ''' each list selection, and GetServiceFromForm overwrites its fields before update.
    ''' </summary>
    Dim currentService As New CServiceData()

    ''' <summary>
    ''' Both flags are set before InitializeComponent, so the changedArticle setter meets a changeDS
    ''' that is still Nothing and skips it.
    ''' </summary>
    Public Sub New()
        datasetChange = True

        changedArticle = False
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

    End Sub


    ''' <summary>
    ''' openingForm stays True throughout so that field_EditValueChanged never marks a change while
    ''' the adapters fill and the bindings push values into the editors. ClearService(False) keeps
    ''' the edit panel disabled until a service is chosen. The group lookup is filled before the
    ''' service list, because the service query uses the group selected in ServiceGroupList.
    ''' </summary>
    Private Sub MdiDienstleistungen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LocalizationManager.translateComponents(Me, "service.cfg")

        openingForm = True
        changedArticle = False
        ClearService(False)
        Me.Preisliste_luTableAdapter.Fill(Me.Sms_pro_serviceDataSet.preisliste_lu)
        datasetChange = True
        changedArticle = False
        Me.Mwst_satzTableAdapter.FillByAccountFrame(Me.Sms_pro_systemDataSet.mwst_satz, CCashAccount.CurrentCashAccount.accountFrame)
        Me.Dienstleistung_typ_luTableAdapter.FillSorted(Me.Sms_pro_serviceDataSet.dienstleistung_typ_lu)
        Me.DienstleistungTableAdapter.SucheDienstleistungstyp(Me.Sms_pro_serviceDataSet.dienstleistung, Me.ServiceGroupList.SelectedValue)

        ' The plan-service lookup is filled unfiltered first and then refilled filtered by the
        ' target group that ClearService has just set to 0.
        Me.Planservice_luTableAdapter.Fill(Me.Sms_pro_terminDataSet.planservice_lu)
        Me.Service_task_perform_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.service_task_perform_lu)
        Me.Zielgruppe_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.zielgruppe_lu)
        Me.Planservice_luTableAdapter.FillByTargetGroup(Me.Sms_pro_terminDataSet.planservice_lu, dbZielgruppe.EditValue)

        RibbonButtonVisibility()
        openingForm = False
        ' Reset once more because the fills above can raise editor events.
        changedArticle = False
    End Sub

    ''' <summary>
    ''' Shown fires after Load, so change tracking in value_EditValueChanged starts only once the
    ''' form is fully built.
    ''' </summary>
    Private Sub MdiDienstleistungen_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        datasetChange = False
    End Sub

    Private Sub RibBarSave_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RibBarSave.ItemClick
        SaveDienstleistung()
    End Sub

    Private Sub RibBarClose_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RibBarClose.ItemClick
        If ValidateAndClose() Then
            Me.Close()
        End If
    End Sub

    Private Sub RibBarNewService_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RibBarNewService.ItemClick
        NewDienstleistung()

    End Sub

    Private Sub RibBarDeleteService_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RibBarDeleteService.ItemClick
        DeleteDienstleistung()
    End Sub

    ''' <summary>
    ''' Acts only when the clicked group differs from the remembered one. On Cancel the old group is
    ''' selected again, and the unsaved edits stay in the editors.
    ''' </summary>
    Private Sub DienstleistungsartAuswahl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ServiceGroupList.Click
        If _currentSelectedServiceGroupValue <> ServiceGroupList.SelectedValue Then
            datasetChange = True

            If Me.SaveWithQuestion() = System.Windows.Forms.DialogResult.Cancel Then
                ServiceGroupList.SelectedValue = _currentSelectedServiceGroupValue

            End If
        End If
    End Sub

    ''' <summary>
    ''' The main group-switch path. SelectedValue is Nothing while the list has no selection. After
    ''' a Cancel the old value is set back, and the event this raises finds equal values and does
    ''' nothing. Only a completed switch updates _currentSelectedServiceGroupValue. Any exception is
    ''' swallowed, so a failed reload leaves the list unchanged and shows no message.
    ''' </summary>
    Private Sub DienstleistungsartAuswahl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServiceGroupList.SelectedIndexChanged

        Try

            If ServiceGroupList.SelectedValue IsNot Nothing AndAlso _currentSelectedServiceGroupValue <> ServiceGroupList.SelectedValue Then
                If Me.SaveWithQuestion() = System.Windows.Forms.DialogResult.Cancel Then
                    ServiceGroupList.SelectedValue = _currentSelectedServiceGroupValue
                    Return
                End If
                Me.DienstleistungTableAdapter.SucheDienstleistungstyp(Me.Sms_pro_serviceDataSet.dienstleistung, ServiceGroupList.SelectedValue)
                DLtyp.Text = ServiceGroupList.Text

                ' If the reloaded list has no selection, for example an empty group, the editors
                ' are reset and the panel is disabled.
                If Dienstleistungen.SelectedIndex < 0 Then
                    ClearService(False)
                End If
                _currentSelectedServiceGroupValue = ServiceGroupList.SelectedValue

            End If

            RibbonButtonVisibility()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Id of the service that is loaded into the editors, or 0 for none. Comparing it with
    ''' SelectedValue skips the events that fire when the list is refilled or a selection is
    ''' reverted without the service really changing.
    ''' </summary>
    Dim _currentSelectedServiceValue As Integer = 0


    ''' <summary>
    ''' Prompts for pending edits and on Cancel restores the previous entry. It then re-selects the
    ''' chosen entry by text, loads that record into currentService by id, and fills the editors.
    ''' changedArticle is reset last because filling the editors raises change events.
    ''' </summary>
    Private Sub Dienstleistungen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dienstleistungen.SelectedIndexChanged
        If _currentSelectedServiceValue <> Dienstleistungen.SelectedValue Then
            Dim curtext As String = Dienstleistungen.Text
            If Me.SaveWithQuestion() = System.Windows.Forms.DialogResult.Cancel Then
                Dienstleistungen.SelectedValue = _currentSelectedServiceValue
                Return
            End If
            ' Saving reloads the list, so the chosen entry is found again by its text.
            Dim index As Integer = Dienstleistungen.FindStringExact(curtext, 0)
            If (index >= 0) Then
                Dienstleistungen.SelectedIndex = index
            End If
            _currentSelectedServiceValue = Dienstleistungen.SelectedValue
            ' workaround : silentupdate
            currentService.clear()
            ' The id is set after the clear so that retrieve loads the newly selected entry.
            currentService.id = Dienstleistungen.SelectedValue
            currentService.retrieve()
            FillService()
            changedArticle = False
        End If
    End Sub

    ''' <summary>
    ''' Only asks the save question and re-selects by text. Loading the record is left to the
    ''' SelectedIndexChanged handler.
    ''' </summary>
    Private Sub Dienstleistungen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dienstleistungen.Click

        If _currentSelectedServiceValue <> Dienstleistungen.SelectedValue Then
            Dim curtext As String = Dienstleistungen.Text
            If Me.SaveWithQuestion() = System.Windows.Forms.DialogResult.Cancel Then
                Dienstleistungen.SelectedValue = _currentSelectedServiceValue
            Else
                Dim index As Integer = Dienstleistungen.FindStringExact(curtext, 0)
                If (index >= 0) Then
                    Dienstleistungen.SelectedIndex = index
                End If
            End If
        End If
    End Sub

    Private Sub Dienstleistungen_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        datasetChange = False
    End Sub

    ''' <summary>
    ''' Builds a 12-digit proposal: "40", "99", the group id padded to 3 digits, then the service id
    ''' padded to 5 digits. Group 7 and service 123 give "409900700123". The result of generateEAN13
    ''' then becomes the field text. NewDienstleistung also calls this with Nothing arguments once
    ''' the new record is selected.
    ''' </summary>
    Private Sub Barcode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCNProposal.Click
        Dim _bcn_alt As String = dbBnc_nummer.Text
        Dim _bcnPrefix As String = "40"
        Dim _bcnGroup As String = Format(ServiceGroupList.SelectedValue, "000")
        Dim _bcnSerial As String = Format(Dienstleistungen.SelectedValue, "00000")
        dbBnc_nummer.Text = String.Format("{0}99{1}{2}", _bcnPrefix, _bcnGroup, _bcnSerial)
        Dim cb As New CBarCode(String.Format("{0}99{1}{2}", _bcnPrefix, _bcnGroup, _bcnSerial))
        dbBnc_nummer.Text = cb.generateEAN13()
        ' Only a real change to the text marks the record dirty.
        If _bcn_alt <> dbBnc_nummer.Text Then
            changedArticle = True
        End If
    End Sub

    ''' <summary>
    ''' On each repaint, internal article-number entry is disabled while ArtEQBar is checked,
    ''' because in that mode the field is filled from the barcode.
    ''' </summary>
    Private Sub ArtEQBar_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles ArtEQBar.Paint

        If ArtEQBar.Checked Then
            Me.dbInterneArtikelNr.Enabled = False

        Else
            Me.dbInterneArtikelNr.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Used by both the scan button and the failure indicator. The form's fields change only when
    ''' the dialog returns OK. The internal number follows the barcode when ArtEQBar is checked.
    ''' </summary>
    Private Sub Scan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles barcodeFails.Click, Scan.Click
        Dim whatShould As New barcodeErfassen(False)
        Dim _barcode = ""
        If whatShould.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            _barcode = whatShould.barcodenummer.Text
            Me.dbBnc_nummer.Text = _barcode
            If ArtEQBar.Checked Then
                Me.dbInterneArtikelNr.Text = Me.dbBnc_nummer.Text
            End If
            Me.Code.Text = whatShould.Code.Text
        End If
    End Sub

    Private Sub Bnc_nummerTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbBnc_nummer.TextChanged
        ' Text of 8 characters, or 12 or more, is handed to CBarCode to check, and the OK and
        ' failure indicators always show opposite states. Shorter non-empty text, such as 10
        ' digits, shows the failure indicator. Empty text leaves both indicators as they were.
        If dbBnc_nummer.Text.Length >= 12 Or dbBnc_nummer.Text.Length = 8 Then
            Dim cb As New CBarCode(dbBnc_nummer.Text)
            Me.Code.Text = cb.Code
            Me.barcodeOK.Visible = cb.IsBarcode()
            Me.barcodeFails.Visible = Not Me.barcodeOK.Visible
            If ArtEQBar.Checked Then
                Me.dbInterneArtikelNr.Text = Me.dbBnc_nummer.Text
            End If
        Else
            Me.Code.Text = ""
            If dbBnc_nummer.Text <> "" Then
                Me.barcodeOK.Visible = False
                Me.barcodeFails.Visible = True
            End If
        End If
    End Sub

    Private Sub value_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        If Not datasetChange And Not saving Then
            changedArticle = True
        End If
    End Sub

    ''' <summary>
    ''' An editor whose OldEditValue is DBNull is still receiving its first value, so that event is
    ''' not a change. Otherwise each event sets changedArticle outright from this one editor,
    ''' marking a change only after loading and only when the old and new values differ. The
    ''' comparison is late-bound on Object values.
    ''' </summary>
    Private Sub field_EditValueChanged(sender As Object, e As EventArgs) Handles _
                               dbInterneArtikelNr.EditValueChanged, _
                               dbBnc_nummer.EditValueChanged, _
                               dbId.EditValueChanged, _
                               dbBezeichnung.EditValueChanged, dbServiceGroup.EditValueChanged, _
                               dbPreis.EditValueChanged, _
                               dbPreisliste.EditValueChanged, dbMwst.EditValueChanged, _
                               dbCheckPreis.EditValueChanged, dbParallelplanung.EditValueChanged, dbZielgruppe.EditValueChanged, _
                               dbServiceType.EditValueChanged

        If Convert.IsDBNull(DirectCast(sender, BaseEdit).OldEditValue) Then
            changedArticle = False
        Else

            If openingForm = False AndAlso DirectCast(sender, BaseEdit).EditValue <> DirectCast(sender, BaseEdit).OldEditValue Then

                changedArticle = True

            Else
                changedArticle = False
            End If
        End If
    End Sub


    Private Sub NeuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NeuToolStripMenuItem.Click
        NewDienstleistung()
    End Sub

    Private Sub SpeichernToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpeichernToolStripMenuItem.Click
        SaveDienstleistung()
    End Sub

    Private Sub LoeschenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoeschenToolStripMenuItem.Click
        DeleteDienstleistung()
    End Sub

    ''' <summary>
    ''' Creates the group from the entered text and uses the returned id. The sorted lookup is
    ''' refilled before the id is selected, so the new row exists to select, and selecting it loads
    ''' its (empty) service list. Dispose is called because a form shown with ShowDialog is not
    ''' disposed when it closes.
    ''' </summary>
    Private Sub NeueDienstleistungsartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NeueDienstleistungsartToolStripMenuItem.Click
        Dim dlgInputText As New DlgEingabetext("", "", 0, True, True)


        If dlgInputText.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim _id As Integer = CService.Create().AddNewServiceGroup(dlgInputText.Value)
            Me.Dienstleistung_typ_luTableAdapter.FillSorted(Me.Sms_pro_serviceDataSet.dienstleistung_typ_lu)
            Me.ServiceGroupList.SelectedValue = _id
        End If

        dlgInputText.Dispose()
    End Sub

    Private Sub LoescheDienstleistungsartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoescheDienstleistungsartToolStripMenuItem.Click

        Try
            ' A group can be deleted only when the bound service list for the current group is
            ' empty.
            If Me.DienstleistungBindingSource.Count = 0 Then

                Dim result As Object = MsgBox("Möchten Sie die aktuelle Dienstleistungsart wirklich löschen?", MsgBoxStyle.YesNo, "Löschen")
                If result = MsgBoxResult.Yes Then
                    ' RemoveCurrent marks the current group row deleted, and the adapter's Update
                    ' then writes that deletion to the database.
                    Me.DienstleistungtypluBindingSource.RemoveCurrent()
                    Me.Dienstleistung_typ_luTableAdapter.Update(Me.Sms_pro_serviceDataSet.dienstleistung_typ_lu)

                End If
            Else
                MsgBox("Die Dienstleistungsart enthält Dienstleistungen und kann daher nicht gelöscht werden")
            End If
        Catch
            MsgBox("Die Dienstleistungsart konnte nicht gelöscht werden. Bitte schließen Sie das Fenster und versuchen es dann noch einmal.")
        End Try

    End Sub

    ''' <summary>
    ''' Places the EditIt box over the selected row. Its top is ItemHeight times the row's offset
    ''' from the first visible row, so a height of 20 with selected index 5 and top index 2 gives y
    ''' = 60. The original text is kept in edittext for the change check and for Escape.
    ''' </summary>
    Private Sub UmbenennenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UmbenennenToolStripMenuItem.Click
        Dim x As Integer = ServiceGroupList.Location.X
        Dim y As Integer = ServiceGroupList.ItemHeight * (ServiceGroupList.SelectedIndex - ServiceGroupList.TopIndex)
        Dim w As Integer = ServiceGroupList.Width
        EditIt.Visible = True
        EditIt.Location = New Point(x, y)
        EditIt.Size = New Point(w, 16)
        EditIt.Text = ServiceGroupList.Text
        edittext = EditIt.Text
        EditIt.Focus()
        EditIt.SelectAll()
    End Sub

    ''' <summary>
    ''' Commits the rename when the box loses focus, and only if the text differs from edittext. The
    ''' new name is written into the current group row, EndEdit closes the row edit, and Update
    ''' saves it.
    ''' </summary>
    Private Sub EditIt_Leave(sender As Object, e As EventArgs) Handles EditIt.Leave
        Try
            If edittext <> EditIt.Text Then

                Dim currentrow As DataRowView = CType(DienstleistungtypluBindingSource.Current, DataRowView)
                currentrow("bezeichnung") = EditIt.Text
                currentrow.EndEdit()
                Me.Dienstleistung_typ_luTableAdapter.Update(Me.Sms_pro_serviceDataSet.dienstleistung_typ_lu)
                EditIt.Text = ""
                EditIt.Visible = False
            Else
                EditIt.Visible = False
            End If
        Catch ex As Exception
            ' RejectChanges reverts every pending change in the group table, not just the renamed
            ' row.
            Me.Sms_pro_serviceDataSet.dienstleistung_typ_lu.RejectChanges()
            EditIt.Visible = False
            MsgBox(String.Format("Die Dienstleistungsart konnte nicht umbenannt werden. Grund:{0}{1}", Microsoft.VisualBasic.vbLf, ex.Message))
        End Try

    End Sub

    ''' <summary>
    ''' Both keys only hide the box. Hiding it moves focus, and the Leave handler then saves the
    ''' rename. After Escape the original text is back, so Leave finds nothing changed.
    ''' </summary>
    Private Sub EditIt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles EditIt.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            EditIt.Visible = False
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            EditIt.Text = edittext
            EditIt.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Resets every editor to defaults: id 0, price 0.0, service factor 1.0. Load passes False so
    ''' the panel stays disabled. The default True is used when FillService has no record to show.
    ''' </summary>
    Private Sub ClearService(Optional _enabled As Boolean = True)
        dbId.EditValue = 0
        Me.dbInterneArtikelNr.Text = ""
        Me.dbBnc_nummer.Text = ""
        dbServiceGroup.EditValue = 0
        Me.dbBezeichnung.Text = ""
        Me.DLname.Text = ""
        Me.dbParallelplanung.EditValue = False
        Me.dbPreis.EditValue = 0.0
        Me.dbPreisliste.EditValue = 0
        Me.dbMwst.EditValue = 0
        Me.dbCheckPreis.EditValue = False
        Me.DLtyp.Text = ServiceGroupList.Text
        PanelControlService.Enabled = _enabled
        changedArticle = False
        dbPlanService.EditValue = 0
        dbZielgruppe.EditValue = 0
        dbTaskPlanning.Items.Clear()
        dbBonusCredits.EditValue = 0
        Me.dbServiceFactor.EditValue = 1.0
        checkBonusCredits()

    End Sub

    ''' <summary>
    ''' Shows currentService only when its id is positive, and clears the editors otherwise. The
    ''' plan-service lookup is refilled for the record's target group, so the dropdown offers only
    ''' that group's entries.
    ''' </summary>
    Private Sub FillService()

        If currentService.id > 0 Then
            With currentService
                dbId.EditValue = .id
                dbInterneArtikelNr.Text = .ean
                dbBnc_nummer.Text = .bnc
                dbServiceGroup.EditValue = .groupid
                dbBezeichnung.Text = .name
                DLname.Text = .name
                dbParallelplanung.EditValue = .parallelPlanning
                dbPreis.EditValue = .price
                dbPreisliste.EditValue = .pricelist
                dbMwst.EditValue = .vat
                dbCheckPreis.EditValue = .askForPrice
                PanelControlService.Enabled = True
                changedArticle = False
                dbPlanService.EditValue = .planserviceID
                dbZielgruppe.EditValue = .targetGroup
                dbBonusCredits.EditValue = .bonusCredits
                dbServiceType.EditValue = .serviceType
                dbServiceFactor.EditValue = .serviceFactor
                Planservice_luTableAdapter.FillByTargetGroup(Sms_pro_terminDataSet.planservice_lu, dbZielgruppe.EditValue)
                checkBonusCredits()
                FillTaskPlanningList()

            End With
        Else
            ClearService()
        End If
    End Sub

    ''' <summary>
    ''' The inverse of FillService. Editor values are assigned with implicit conversion, apart from
    ''' bonusCredits, which goes through CInt. DLname is display-only and is not read back.
    ''' </summary>
    Private Sub GetServiceFromForm()
        With currentService
            .id = dbId.EditValue
            .ean = dbInterneArtikelNr.Text
            .bnc = dbBnc_nummer.Text
            .groupid = dbServiceGroup.EditValue
            .name = dbBezeichnung.Text
            .parallelPlanning = dbParallelplanung.EditValue
            .price = dbPreis.EditValue
            .pricelist = dbPreisliste.EditValue
            .vat = dbMwst.EditValue
            .askForPrice = dbCheckPreis.EditValue
            .planserviceID = dbPlanService.EditValue
            .targetGroup = dbZielgruppe.EditValue
            .bonusCredits = CInt(dbBonusCredits.EditValue)
            .serviceType = dbServiceType.EditValue
            .serviceFactor = dbServiceFactor.EditValue
        End With
    End Sub

    ''' <summary>
    ''' Looks up the row position by id in the service binding source. Setting SelectedIndex raises
    ''' the list's selection handler, which prompts and loads the record, and TopIndex scrolls the
    ''' entry into view. An id that is not found changes nothing.
    ''' </summary>
    Public Sub SetCurrentService(ByVal id As Integer)
        Dim idx As Integer = DienstleistungBindingSource.Find("id", id)
        If idx >= 0 Then
            Dienstleistungen.SelectedIndex = idx
            Dienstleistungen.TopIndex = idx
        End If
    End Sub
    ''' <summary>
    ''' The group is selected first so that the service list reloads and contains the record, and
    ''' only then is the record selected by id. A barcode with no match only shows a message.
    ''' </summary>
    Public Sub SetCurrentService(ByVal _barcode As String)
        Dim _service As New CServiceData
        _service.retrieveByBarcode(_barcode)
        If _service.id > 0 Then
            ' Dienstleistungsart auswählen
            SetServiceGroup(_service.groupid)
            ' daraufhin Liste neu laden
            SetCurrentService(_service.id)
        Else
            MsgBox("Dienstleistung konnte nicht gefunden werden: " & _barcode, MsgBoxStyle.OkOnly, "Hinweis")

        End If
    End Sub
    ''' <summary>
    ''' Find returns -1 for an unknown id, and that value is assigned unchanged.
    ''' </summary>
    Friend Sub SetServiceGroup(ByVal id As Integer)
        Dim idx As Integer = DienstleistungtypluBindingSource.Find("id", id)
        ServiceGroupList.SelectedIndex = idx
    End Sub
    ''' <summary>
    ''' Returns True when saving may go on. The local flag starts True and becomes False only on a
    ''' conflict, for example a barcode found on record 12 while record 15 is open, which also shows
    ''' a balloon for 2 seconds.
    ''' </summary>
    Private Function CheckBarcode() As Boolean
        Dim fehler As Boolean = True
        Dim _value As Object = dbBnc_nummer.Text
        Dim _vglService As New CServiceData
        _vglService.retrieveByBarcode(_value)
        ' Saving is blocked only when a non-empty barcode belongs to a record other than the
        ' current one; a match with the current record is accepted.
        If _vglService.id > 0 Then
            ' Dienstleistung mit diesem BCode gefunden...
            ' Datensätze vergleichen, sofern es nicht der aktuelle Datensatz ist, Fehlermeldung
            If _value <> "" AndAlso _vglService.id <> dbId.EditValue Then
                dbBnc_nummer.Focus()
                CMsgBallon.Create(dbBnc_nummer, "Dieser Barcode ist bereits bei einer " &
                                  "Dienstleistung oder einem Artikel in Verwendung",
                                  ToolTipIcon.Info, "Warnung").Show(2000, True)
                fehler = False
            End If
        End If

        Return fehler
    End Function

    ''' <summary>
    ''' Returns None when there is nothing to ask about. Choosing No only clears the dirty flag, so
    ''' the editors keep their values until the next reload.
    ''' </summary>
    Private Function SaveWithQuestion() As DialogResult
        Dim _dlgResult As DialogResult = System.Windows.Forms.DialogResult.None

        ' A freshly inserted record always gets the question once, even if untouched. The flag is
        ' cleared before the question is asked, so after a Cancel, changedArticle stays True and
        ' the next call asks again through the branch below.
        If editingNewArticle Then
            editingNewArticle = False
            _dlgResult = CType(MsgBox("Die veränderten Daten sind noch nicht gespeichert. Möchten Sie speichern?", MsgBoxStyle.YesNoCancel, "Daten speichern?"), System.Windows.Forms.DialogResult)

            If _dlgResult = System.Windows.Forms.DialogResult.Yes Then
                save()
                ' A refused or failed save keeps the changes and is treated like Cancel.
                If changedArticle Then
                    _dlgResult = System.Windows.Forms.DialogResult.Cancel
                End If
            End If
            If _dlgResult <> System.Windows.Forms.DialogResult.Cancel Then
                changedArticle = False
            End If


        Else

            If changedArticle Then
                _dlgResult = CType(MsgBox("Die veränderten Daten sind noch nicht gespeichert. Möchten Sie speichern?", MsgBoxStyle.YesNoCancel, "Daten speichern?"), System.Windows.Forms.DialogResult)
                If _dlgResult = System.Windows.Forms.DialogResult.Yes Then
                    save()
                    ' A refused or failed save keeps the changes and is treated like Cancel.
                    If changedArticle Then
                        _dlgResult = System.Windows.Forms.DialogResult.Cancel
                    End If
                End If
                If _dlgResult <> System.Windows.Forms.DialogResult.Cancel Then
                    changedArticle = False
                End If
            End If
        End If

        Return _dlgResult
    End Function
    ''' <summary>
    ''' Acts only when dbId shows text. The flags are cleared before the list reloads, so the
    ''' selection events from the reload do not ask to save the deleted record. The button state is
    ''' refreshed even when the user answers No.
    ''' </summary>
    Private Sub DeleteDienstleistung()
        If dbId.Text <> "" Then

            Dim result As Object = MsgBox("Möchten Sie die Dienstleistung wirklich löschen?", MsgBoxStyle.YesNo, "Löschen")
            If result = MsgBoxResult.Yes Then
                changedArticle = False
                editingNewArticle = False
                dbId.Visible = True
                CServiceData.remove(dbId.EditValue)
                dbId.Visible = False
                Me.DienstleistungTableAdapter.SucheDienstleistungstyp(Me.Sms_pro_serviceDataSet.dienstleistung, Me.ServiceGroupList.SelectedValue)


            End If
            RibbonButtonVisibility()
        End If
    End Sub

    ''' <summary>
    ''' The name is captured before saving because save reloads the list. After another reload, the
    ''' entry is found again by its exact text, and the first match is selected.
    ''' </summary>
    Private Sub SaveDienstleistung()
        Dim _saveName As String = dbBezeichnung.Text
        save()
        Me.DienstleistungTableAdapter.SucheDienstleistungstyp(Me.Sms_pro_serviceDataSet.dienstleistung, Me.ServiceGroupList.SelectedValue)
        Dim index As Integer = Dienstleistungen.FindStringExact(_saveName, 0)
        If (index >= 0) Then
            Dienstleistungen.SelectedIndex = index
        End If

    End Sub
    ''' <summary>
    ''' saving is True for the duration of the save. When CheckBarcode refuses, nothing is written
    ''' and changedArticle stays True, which SaveWithQuestion treats as a Cancel. An update error is
    ''' re-thrown so that the Catch below reports it.
    ''' </summary>
    Private Sub save()
        Dim result As String = ""
        Try
            saving = True
            If CheckBarcode() Then

                GetServiceFromForm()
                currentService.update(False)
                If currentService.hasError Then
                    Throw New System.Exception(currentService.errMessage)
                End If
                changedArticle = False
                editingNewArticle = False
                Me.DienstleistungTableAdapter.SucheDienstleistungstyp(Me.Sms_pro_serviceDataSet.dienstleistung, Me.ServiceGroupList.SelectedValue)

            End If
            saving = False
        Catch ex As System.Exception

            MsgBox(String.Format("Das Speichern ist fehlgeschlagen. Grund:{0}{1}", Microsoft.VisualBasic.vbLf, ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' After the save question, inserts a record with a unique name in the current group, reloads
    ''' the list and selects the record by that name, which loads it. Barcode_Click then proposes a
    ''' barcode from the new id, and defaults are set. Both flags are then set, so leaving the
    ''' record always asks about saving, even if nothing was typed.
    ''' </summary>
    Private Sub NewDienstleistung()
        If Me.SaveWithQuestion() = System.Windows.Forms.DialogResult.Cancel Then
            Return
        End If
        Dim _group As Integer = ServiceGroupList.SelectedValue
        Dim _service As New CServiceData
        _service.name = CServiceData.getUniqueName("Neue Dienstleistung")
        _service.groupid = _group
        _service.insert()
        If Not _service.hasError Then

            Me.DienstleistungTableAdapter.SucheDienstleistungstyp(Me.Sms_pro_serviceDataSet.dienstleistung, _group)
            Dim index As Integer = Dienstleistungen.FindStringExact(_service.name, 0)

            RibBarDeleteService.Enabled = True

            RibBarSave.Enabled = True
            Dienstleistungen.SelectedIndex = index

            Barcode_Click(Nothing, Nothing)
            dbParallelplanung.Checked = False
            dbCheckPreis.Checked = False
            dbMwst.EditValue = 2

            changedArticle = True
            editingNewArticle = True
            dbBezeichnung.Focus()
            dbBezeichnung.SelectAll()
            dbTaskPlanning.Items.Clear()

        Else
            Dim errMsg As String = String.Format("Dienstleistung konnte nicht angelegt werden. Grund {0}", _service.errMessage)
            MsgBox(errMsg, MsgBoxStyle.OkOnly, "Achtung")
        End If

    End Sub


    ''' <summary>
    ''' Entering any editor clears datasetChange, so user edits from here on can be marked.
    ''' </summary>
    Private Sub value_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles dbId.Enter,
        dbBezeichnung.Enter, dbServiceGroup.Enter, dbPreis.Enter, dbMwst.Enter, dbInterneArtikelNr.Enter, dbPreisliste.Enter, dbCheckPreis.Enter, dbBnc_nummer.Enter, dbServiceType.Enter, dbPlanService.Enter, dbZielgruppe.Enter, dbParallelplanung.Enter

        datasetChange = False
    End Sub

    ''' <summary>
    ''' Button index 1 opens the price-list dialog. The lookup is refilled afterwards so that
    ''' changes made there appear in the dropdown.
    ''' </summary>
    Private Sub dbPreisliste_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dbPreisliste.ButtonClick
        If e.Button.Index = 1 Then
            Dim preisl As New DlgPriceList
            preisl.ShowDialog()
            preisl.Dispose()

            Me.Preisliste_luTableAdapter.Fill(Me.Sms_pro_serviceDataSet.preisliste_lu)

        End If
    End Sub

    ''' <summary>
    ''' Save and delete are enabled only when dbId shows text, which is the case once a record has
    ''' been loaded.
    ''' </summary>
    Private Sub RibbonButtonVisibility()
        Dim istEintrag As Boolean = False

        dbId.Visible = True
        If dbId.Text <> "" Then
            istEintrag = True
        End If
        dbId.Visible = False

        RibBarDeleteService.Enabled = istEintrag

        RibBarSave.Enabled = istEintrag

    End Sub

    Private Sub MdiDienstleistungen_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

    End Sub

    ''' <summary>
    ''' Asks about unsaved edits whenever the form loses activation. The answer is ignored, so
    ''' Cancel does not keep the form active.
    ''' </summary>
    Private Sub MdiDienstleistungen_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate

        Me.SaveWithQuestion()
    End Sub

    ''' <summary>
    ''' Opens a print preview of the RepServiceList report.
    ''' </summary>
    Private Sub RBarServicePrintList_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarServicePrintList.ItemClick
        Dim rep As New RepServiceList
        rep.ShowPreview()
    End Sub

End Class

' Handles part of a service-editing form. It fills the planning task list for the chosen plan
' service, keeps the bonus checkbox and credits editor in step, and filters plan services by
' target group. It also copies the current service under a new name and price, deletes the whole
' price list, and exports the service table. Both plan-service dialogs reload the planservice_lu
' lookup and then refill the task list, because that list depends on the selected plan service.
' Deleting everything and exporting both run only after CUser.Create.LoginStorno returns True.
Imports sp_tool
Partial Public Class MdiDienstleistungen
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    ''' <summary>
    ''' Clears first, so an empty selection or a Nothing result leaves an empty list rather than
    ''' stale entries. Each item shows the task's ToString text and carries its id as the value.
    ''' </summary>
    Private Sub FillTaskPlanningList()
        dbTaskPlanning.Items.Clear()

        If dbPlanService.EditValue Is Nothing Then Exit Sub

        Dim taskplanninglist As List(Of CTaskPlanningData) = CTaskPlanningData.retrieveList(CInt(dbPlanService.EditValue), "")
        If taskplanninglist Is Nothing Then Exit Sub
        Dim boxItem As DevExpress.XtraEditors.Controls.ImageListBoxItem

        For Each taskplanning As CTaskPlanningData In taskplanninglist
            boxItem = New DevExpress.XtraEditors.Controls.ImageListBoxItem(taskplanning.ToString(), taskplanning.id)
            dbTaskPlanning.Items.Add(boxItem)
        Next
    End Sub
    ''' <summary>
    ''' The lookup and the task list are reloaded whatever the dialog result, since the dialog may
    ''' have changed plan services.
    ''' </summary>
    Private Sub RButPlanning_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarPlanning.ItemClick
        Using dlg As New DlgPlanserviceEdit
            dlg.ShowDialog()

            Planservice_luTableAdapter.Fill(Sms_pro_terminDataSet.planservice_lu)
            FillTaskPlanningList()
        End Using
    End Sub

    ''' <summary>
    ''' Only button index 1 opens the editor; other buttons fall through and do nothing here.
    ''' </summary>
    Private Sub dbPlanService_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dbPlanService.ButtonClick
        If e.Button.Index = 1 Then
            Using dlg As New DlgPlanserviceEdit
                dlg.ShowDialog()

                Planservice_luTableAdapter.Fill(Sms_pro_terminDataSet.planservice_lu)
                FillTaskPlanningList()
            End Using
        End If
    End Sub


    ''' <summary>
    ''' The task list is refreshed first, then the shared field-change handler is notified.
    ''' </summary>
    Private Sub dbPlanService_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbPlanService.EditValueChanged
        FillTaskPlanningList()
        field_EditValueChanged(sender, e)
    End Sub
    Private Sub bonusOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bonusOn.CheckedChanged
        ' Trace: checking with 0 credits sets 1, and checkBonusCredits sees 1 and keeps the box
        ' checked. Unchecking sets 0, and checkBonusCredits sees 0 and keeps it unchecked.
        dbBonusCredits.Visible = bonusOn.Checked
        ' 1 and 0 follow the rule in checkBonusCredits, so the EditValueChanged round trip
        ' leaves the check state as it is. Credits already set (a loaded service) are kept.
        If bonusOn.Checked Then
            If dbBonusCredits.EditValue = 0 Then dbBonusCredits.EditValue = 1
        Else
            dbBonusCredits.EditValue = 0
        End If
    End Sub

    Private Sub dbBonusCredits_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbBonusCredits.EditValueChanged
        field_EditValueChanged(sender, e)
        checkBonusCredits()
    End Sub
    ''' <summary>
    ''' Zero means no bonus, and any other value turns the bonus on and shows the editor. Setting
    ''' bonusOn.Checked can raise CheckedChanged, whose handler keeps nonzero credits and writes 0
    ''' only when unchecked.
    ''' </summary>
    Private Sub checkBonusCredits()
        If dbBonusCredits.EditValue = 0 Then
            bonusOn.Checked = False
            dbBonusCredits.Visible = False
        Else
            bonusOn.Checked = True
            dbBonusCredits.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Uses the value that is about to be set, before it is committed. Nothing during form opening
    ''' triggers a reload. A Nothing value reloads all plan services without filtering.
    ''' </summary>
    Private Sub dbZielgruppe_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles dbZielgruppe.EditValueChanging
        If Not openingForm Then
            If e.NewValue IsNot Nothing Then
                Planservice_luTableAdapter.FillByTargetGroup(Sms_pro_terminDataSet.planservice_lu, e.NewValue)
            Else
                Planservice_luTableAdapter.Fill(Sms_pro_terminDataSet.planservice_lu)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The clone keeps every other field of the current service. bnc and ean are blanked so the
    ''' copy does not carry the source's codes.
    ''' </summary>
    Private Sub RButCopyService_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RButCopyService.ItemClick
        Dim currentService As CServiceData = Me.currentService
        Using dlg As New DlgCopyService(currentService.name, currentService.price, currentService.pricelist)
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim servicegroupid As Integer = CInt(ServiceGroupList.SelectedValue)
                Dim newService As CServiceData = currentService.clone()
                newService.name = dlg.serviceName
                newService.price = dlg.servicePrice
                newService.pricelist = dlg.servicePriceList
                newService.bnc = ""
                newService.ean = ""
                ' The barcode is generated only after the insert, then copied into ean and saved
                ' by a second update.
                newService.insert()
                newService.generateBarcode()
                newService.ean = newService.bnc
                newService.update(False)
                ' Both edit flags are reset before the grid is requeried and the new service is
                ' selected.
                changedArticle = False
                editingNewArticle = False

                DienstleistungTableAdapter.SucheDienstleistungstyp(Sms_pro_serviceDataSet.dienstleistung, ServiceGroupList.SelectedValue)
                SetCurrentService(newService.id)

                dbBezeichnung.Focus()
                dbBezeichnung.SelectAll()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Only Yes proceeds, so No and Cancel both exit. A successful LoginStorno is also required.
    ''' </summary>
    Private Sub RBarDeleteAll_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarDeleteAll.ItemClick
        Dim result As MsgBoxResult
        result = MsgBox("Möchten Sie wirklich die gesamte Preisliste löschen?", MsgBoxStyle.YesNoCancel)
        If result <> MsgBoxResult.Yes Then Exit Sub


        Dim l As Boolean = CUser.Create.LoginStorno("")
        If Not l Then Exit Sub

        ' Services are removed before their groups. The group adapter then pushes pending table
        ' changes and reloads sorted.
        CServiceData.removeAll()
        CServiceGroupData.removeAll()
        Dienstleistung_typ_luTableAdapter.Update(Sms_pro_serviceDataSet.dienstleistung_typ_lu)
        Dienstleistung_typ_luTableAdapter.FillSorted(Sms_pro_serviceDataSet.dienstleistung_typ_lu)

        ' Group 0 is used to requery the grid, and SetCurrentService(0) resets the editor.
        DienstleistungTableAdapter.SucheDienstleistungstyp(Sms_pro_serviceDataSet.dienstleistung, 0)
        SetCurrentService(0)
    End Sub

    Private Sub RBarExportServiceList_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarExportServiceList.ItemClick
        Dim exportManger As New TableExportManager

        Dim directoryStr As String = CApplicationManager.UserDataDirectory

        Dim success As Boolean
        success = CUser.Create.LoginStorno("")
        If Not success Then Exit Sub

        ' Exports the dienstleistung table under the name "service" with the caption
        ' "Dienstleistungsliste", passing the listed column names to the export manager.
        exportManger.AddExportTable(Of CServiceData)("service", "dienstleistung", "Dienstleistungsliste", New List(Of String)(New String() {"service_factor", "service_typ", "bonus_credits", "limit_jn", "limit_datum", "zielgruppe", "planservice_id", "haarvariante", "mwst_satz", "preis_erfragen", "parallelplanung_jn", "id"}))
        ' Files go to the user data directory with no file dialog.
        exportManger.ExportTables(directoryStr)
    End Sub

    ''' <summary>
    ''' Returns an empty string when the user cancels. Otherwise it returns the full path chosen in
    ''' the text or CSV filter.
    ''' </summary>
    Private Function ChooseFile() As String
        Dim dlg As New System.Windows.Forms.SaveFileDialog
        Dim fileName As String

        fileName = ""

        With dlg
            .DefaultExt = "csv"
            .InitialDirectory = CApplicationManager.UserDataDirectory
            .Filter = "Textdateien (*.txt;*.csv)|*.txt;*.csv"
            .FilterIndex = 1

            .RestoreDirectory = True
            .FileName = ""

            If .ShowDialog() = DialogResult.OK Then
                fileName = .FileName
            End If
        End With

        Return fileName

    End Function

End Class

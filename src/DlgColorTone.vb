''' <summary>
''' Maintains a list of colour tones through one dialog. On load it fills three typed dataset tables
''' (tones, tone groups and manufacturers) through their table adapters, and the grid and lookup
''' editors read from those tables. New tones are built from the input fields and passed to
''' CColorTreatment.Create.AddColorTone, and removals go through RemoveColorTone; after either, the
''' tone table is refilled from the database. Edits made in the grid are written back through
''' SaveColorTones on every cell change.
''' </summary>
Public Class DlgColorTone

    Private Sub dlgColorTone_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        'Lade alle Farbtöne, Farbtongruppen und Hersteller
        Me.Collection_farbtongruppe_luTableAdapter.Fill(Me.Sms_pro_customerDataSet.collection_farbtongruppe_lu)
        Me.Collection_farbtonTableAdapter.Fill(Me.Sms_pro_customerDataSet.collection_farbton)
        Me.HerstellerTableAdapter.Fill(Me.Sms_pro_artikelDataSet.hersteller)

    End Sub

    Private Sub cmdNew_Click(sender As System.Object, e As System.EventArgs) Handles cmdNew.Click
        'Erzeuge ein neues Colortone Objekt
        Dim aNewColortone As calrodex.CColorTreatment.CColorTone
        ' The return value of MsgBox is stored but never read.
        Dim dlgAnswer As MsgBoxResult
        'Fülle das Colortoneobjekt
        aNewColortone = New calrodex.CColorTreatment.CColorTone
        With aNewColortone
            .description = dlgDescription.Text
            .colortone = dlgToneFormula.Text
            .manufacturer = dlgManufacuturer.Text
            .oxy = dlgDeveloper.Text
            .colortoneGroup = dlgColortoneGroup.EditValue
            .startColorvolume = dlgStartColorVolume.Text
        End With
        'Lege das Colortone Objekt an
        aNewColortone.id = CColorTreatment.Create.AddColorTone(aNewColortone)
        'Wenn die id = 0 ist, dann konnte der Farbton nicht angelegt werden
        If aNewColortone.id = 0 Then
            ' An id of 0 from AddColorTone is the only failure signal checked here, so a failed
            ' create leaves the list unchanged.
            dlgAnswer = MsgBox("Der Farbton konnte nicht angelegt werden. Bitte versuchen Sie es erneut.", ,
                               "Achtung")
        Else
            'Lade die Farbtonliste neu
            Me.Collection_farbtonTableAdapter.Fill(Me.Sms_pro_customerDataSet.collection_farbton)
        End If
        ' The fields are cleared even after a failure, so a rejected tone must be retyped. The
        ' group and start colour volume editors are not cleared and carry over to the next tone.
        dlgDescription.Text = ""
        dlgDeveloper.Text = ""
        dlgManufacuturer.Text = ""
        dlgToneFormula.Text = ""
        ' The button stays off until the EditValueChanged handler sees all required fields filled
        ' again.
        Me.cmdNew.Enabled = False

    End Sub

    Private Sub RemoveButton_Click(sender As System.Object, e As System.EventArgs) Handles RemoveButton.Click

        Dim newId As Integer
        Dim newIndex As Integer
        'Wenn eine Zeile ausgewählt ist
        If dlgColorToneListView.SelectedRowsCount > 0 Then
            ' Only the first selected row is used, even when several are selected. A negative
            ' handle is not a data row and is skipped below.
            newIndex = dlgColorToneListView.GetSelectedRows(0)
            If newIndex >= 0 Then
                ' Only positive ids are sent to RemoveColorTone. A non-positive id does nothing.
                newId = dlgColorToneListView.GetRowCellValue(newIndex, "id")
                'Wenn die ID größer 0 ist
                If newId > 0 Then
                    'Lösche den Farbton
                    CColorTreatment.Create.RemoveColorTone(newId)
                    ' Refilling makes the grid drop the removed row.
                    Me.Collection_farbtonTableAdapter.Fill(Me.Sms_pro_customerDataSet.collection_farbton)
                End If
            End If
        End If

    End Sub

    Private Sub dlgNewFields_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles dlgManufacuturer.EditValueChanged, _
        dlgDescription.EditValueChanged, dlgDeveloper.EditValueChanged, dlgColortoneGroup.EditValueChanged, dlgToneFormula.EditValueChanged
        ' Enables the button only while the required fields are filled; cmdNew_Click also disables it after each create.
        If dlgDescription.Text <> "" And _
            dlgDeveloper.Text <> "" And _
            dlgManufacuturer.EditValue IsNot Nothing And _
            dlgToneFormula.Text <> "" Then
            ' Colour tone group and start colour volume are not checked, so a tone can be created
            ' with them empty. The group editor still raises this handler.
            Me.cmdNew.Enabled = True
        Else
            Me.cmdNew.Enabled = False
        End If
    End Sub

    Private Sub dlgColortoneGroup_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dlgColortoneGroup.ButtonClick
        'Bearbeiten
        If e.Button.Index = 1 Then
            'Zeige Lookup Dialog
            Dim aDialog As New DlgLookupEdit("Farbtongruppe",
            "collection_farbtongruppe_lu",
            CColorTreatment.Create,
            "bezeichnung")
            ' ShowDialog blocks, so the refill below picks up whatever groups were changed in the
            ' lookup dialog.
            aDialog.ShowDialog()
            'Aktualisiere die Lookup edits
            Me.Collection_farbtongruppe_luTableAdapter.Fill(Me.Sms_pro_customerDataSet.collection_farbtongruppe_lu)
        End If
    End Sub

    Private Sub dlgManufacuturer_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dlgManufacuturer.ButtonClick
        'Bearbeiten
        If e.Button.Index = 1 Then
            'Zeige Lookup Dialog
            Dim aDialog As New DlgLookupEdit("Hersteller",
            "hersteller",
            CManufacturer.Create,
            "herstellername")
            ' Refilling the manufacturer table makes new or renamed manufacturers available in the
            ' dropdown.
            aDialog.ShowDialog()
            'Aktualisiere die Lookup edits
            Me.HerstellerTableAdapter.Fill(Me.Sms_pro_artikelDataSet.hersteller)
        End If

    End Sub

    ''' <summary>
    ''' This runs on every change of the checked state. The dialog closes only when saving succeeds;
    ''' otherwise it stays open with the changes still pending.
    ''' </summary>
    Private Sub cmdOK_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.CheckedChanged
        If SaveColorTones() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same save as cmdOK but without closing.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        SaveColorTones()
    End Sub

    ''' <summary>
    ''' Writes the colour tones to the database; a failure is shown and leaves the changes pending.
    ''' </summary>
    Private Function SaveColorTones() As Boolean
        Try
            Me.Collection_farbtonTableAdapter.Update(Me.Sms_pro_customerDataSet.collection_farbton)
            ' Marking the rows unchanged after Update keeps the next save from sending the same
            ' rows again.
            Me.Sms_pro_customerDataSet.collection_farbton.AcceptChanges()
            Return True
        Catch ex As Exception
            MsgBox("Ihre Änderungen konnten nicht gespeichert werden. Grund: " & ex.Message)
        End Try
        ' This is reached only after an exception, when rows keep their pending state so a later
        ' save retries them.
        Return False
    End Function

    Private Sub dlgColorToneListView_CellValueChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles dlgColorToneListView.CellValueChanged
        ' Committing the grid's current row first puts the edited value into the DataRow;
        ' otherwise Update could miss it. Each cell edit costs one database write.
        dlgColorToneListView.UpdateCurrentRow()
        SaveColorTones()

    End Sub

End Class

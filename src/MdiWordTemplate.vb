' Edits Word letter templates: a grid bound to the Word table lists the templates, and the focused
' row's id is loaded into one shared CWordTemplate whose fields fill the detail editors. Edits
' raise a changed flag, and SaveWithQuestion asks whether to save before the focus moves, the form
' closes or the module is validated. Save, new and copy write through CWordTemplate, refill the
' table adapter, then call setCurrentTemplate to refocus the row by id and reload the details.
' Load, new and save set openingForm around their refills so that events raised by the reload
' neither prompt nor mark the data changed.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base

Public Class MdiWordTemplate
    Implements INormModule

    ''' <summary>
    ''' Backing field for changedData; set it through the property so that changeFlag stays in step.
    ''' </summary>
    Private _changedData As Boolean

    ''' <summary>
    ''' While True, FocusedRowChanged returns at once and Field_EditValueChanged clears changedData
    ''' instead of setting it.
    ''' </summary>
    Private openingForm As Boolean

    ''' <summary>
    ''' One instance serves every selected row; FillDetailWithData overwrites its id and fields, so
    ''' it always holds the template loaded last.
    ''' </summary>
    Private currentTemplate As New CWordTemplate
    ''' <summary>
    ''' Kept apart from the editors because no editor shows it; save writes it back unchanged.
    ''' </summary>
    Private creationDate As Date

    Public Sub ActivateRibbon() Implements INormModule.ActivateRibbon

    End Sub

    ''' <summary>
    ''' Returns False only when the user cancels the save prompt; Yes, No, or no pending change all
    ''' let the module close.
    ''' </summary>
    Public Function ValidateAndClose() As Boolean Implements INormModule.ValidateAndClose
        If SaveWithQuestion() = vbCancel Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' The setter also shows or hides changeFlag, so the indicator mirrors the flag.
    ''' </summary>
    Private Property changedData As Boolean
        Get
            Return _changedData
        End Get
        Set(value As Boolean)
            _changedData = value
            changeFlag.Visible = value
        End Set
    End Property

    Private Sub MdiWordTemplate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        openingForm = True
        Me.WordTableAdapter.Fill(Me.Sms_pro_templatesDataSet.Word)
        openingForm = False
    End Sub

    Private Sub EmailTemplateGridView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles EmailTemplateGridView.FocusedRowChanged
        If openingForm Then Exit Sub
        ' The id is read before SaveWithQuestion, whose refill can move the focus and the rows.
        Dim rHandle As Integer = e.FocusedRowHandle
        Dim id As Integer = EmailTemplateGridView.GetRowCellValue(rHandle, "id")
        Dim rc As DialogResult = SaveWithQuestion()
        If rc <> Windows.Forms.DialogResult.Cancel Then
            setCurrentTemplate(id)
        End If
    End Sub

    Private Sub RBarDelete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarDelete.ItemClick
        If EmailTemplateGridView.SelectedRowsCount > 0 Then
            ' Deletes the template last loaded into currentTemplate, then its grid row.
            currentTemplate.delete()
            ' The binding-source index from Find is passed on as the grid row handle.
            Dim row As Integer = WordBindingSource.Find("id", currentTemplate.id)
            EmailTemplateGridView.DeleteRow(row)
        End If
    End Sub

    ''' <summary>
    ''' The id is set to 0 before insert, and setCurrentTemplate then looks the row up by
    ''' currentTemplate.id as it stands after insert.
    ''' </summary>
    Private Sub RBarNew_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarNew.ItemClick
        creationDate = GlobalCache.Today()
        currentTemplate.clear()
        currentTemplate.id = 0
        currentTemplate.description = "Neue Vorlage"
        currentTemplate.creationDate = creationDate
        currentTemplate.insert()

        openingForm = True
        Me.WordTableAdapter.Fill(Me.Sms_pro_templatesDataSet.Word)
        openingForm = False

        setCurrentTemplate(currentTemplate.id)
    End Sub

    Private Sub Field_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles Description.EditValueChanged, Subject.EditValueChanged, Content.EditValueChanged, TemplateFile.EditValueChanged
        ' While openingForm is set, the flag is cleared instead of set. An edit back to the old
        ' value leaves it as it is.
        If Not openingForm AndAlso CType(sender, DevExpress.XtraEditors.BaseEdit).EditValue <> CType(sender, DevExpress.XtraEditors.BaseEdit).OldEditValue Then
            changedData = True
        ElseIf openingForm Then
            changedData = False
        End If
    End Sub

    ''' <summary>
    ''' Works only while the Content editor is active for editing, and puts the caret after the
    ''' placeholder: with pos 5 and "%anrede%" (8 characters), the caret lands at 13.
    ''' </summary>
    Private Sub RBarInsertAdress_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarInsertAdress.ItemClick
        Dim insertText As String = "%anrede%"
        If Content.IsEditorActive Then
            Dim pos As Integer = Content.SelectionStart
            Content.Text = insertString(Content.Text, pos, insertText)
            Content.SelectionStart = pos + insertText.Length
        End If
    End Sub

    Private Sub RBarInsertDate_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarInsertDate.ItemClick
        Dim insertText As String = "%datum%"
        If Content.IsEditorActive Then
            Dim pos As Integer = Content.SelectionStart
            Content.Text = insertString(Content.Text, pos, insertText)
            Content.SelectionStart = pos + insertText.Length
        End If
    End Sub

    Private Sub RBarInsertName_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarInsertName.ItemClick
        Dim insertText As String = "%vorname% %nachname%"
        If Content.IsEditorActive Then
            Dim pos As Integer = Content.SelectionStart
            Content.Text = insertString(Content.Text, pos, insertText)
            Content.SelectionStart = pos + insertText.Length
        End If
    End Sub


    ''' <summary>
    ''' Mid is 1-based, so part1 holds the first insertpos characters and part2 the rest. For
    ''' example, "Hallo" with pos 2 and "X" gives "Ha" &amp; "X" &amp; "llo" = "HaXllo". Pos 0 puts
    ''' inserts in front, and an empty s returns inserts whatever pos is.
    ''' </summary>
    Private Function insertString(s As String, insertpos As Integer, inserts As String) As String
        If s.Length = 0 Then
            Return inserts
        Else
            Dim part1 As String = Mid(s, 1, insertpos)
            Dim part2 As String
            If insertpos = s.Length Then
                part2 = ""
            Else
                part2 = Mid(s, insertpos + 1)
            End If
            Return part1 & inserts & part2
        End If
    End Function


    Private Sub RBarClose_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarClose.ItemClick
        Dim rc As DialogResult = SaveWithQuestion()
        If rc <> vbCancel Then Me.Close()
    End Sub

    Private Sub RBarSave_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSave.ItemClick
        save()
    End Sub


    ''' <summary>
    ''' Returns Yes when nothing changed, so callers go on. On Yes it saves and reloads. On No only
    ''' the flag is cleared, and the editors keep their text until the next load. On Cancel nothing
    ''' is touched.
    ''' </summary>
    Private Function SaveWithQuestion() As DialogResult
        Dim response As DialogResult = DialogResult.Yes

        If changedData Then
            response = MsgBox("Die Daten wurden verändert. Möchten Sie die Änderungen speichern?", MsgBoxStyle.YesNoCancel, "Hinweis")
            If response = DialogResult.Yes Then
                save()
                Me.WordTableAdapter.Fill(Me.Sms_pro_templatesDataSet.Word)
                setCurrentTemplate(currentTemplate.id)
            ElseIf response = DialogResult.No Then
                changedData = False
            End If
        End If

        Return response

    End Function

    ''' <summary>
    ''' Copies all four editors into currentTemplate without writing to storage, so a later copy or
    ''' clone sees the edited values.
    ''' </summary>
    Private Sub Description_Leave(sender As System.Object, e As System.EventArgs) Handles Description.Leave
        currentTemplate.description = Description.Text
        currentTemplate.subject = Subject.Text
        currentTemplate.content = Content.Text
        currentTemplate.wordTemplate = TemplateFile.Text

        DescriptionHeader.Text = currentTemplate.description
    End Sub

    Private Sub RBarCopy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCopy.ItemClick
        ' Clones the in-memory template, which holds retrieved data plus whatever
        ' Description_Leave copied in, not necessarily the current editor text.
        Dim copy As CWordTemplate = currentTemplate.clone()
        copy.description = "Kopie von " & copy.description
        copy.insert()
        Me.WordTableAdapter.Fill(Me.Sms_pro_templatesDataSet.Word)
        setCurrentTemplate(copy.id)
    End Sub

    ''' <summary>
    ''' Setting each editor's Text raises EditValueChanged, which can set changedData, so the flag
    ''' is reset only after all fields are filled.
    ''' </summary>
    Private Sub FillDetailWithData(id As Integer)
        currentTemplate.id = id
        currentTemplate.retrieve()

        DescriptionHeader.Text = currentTemplate.description
        Description.Text = currentTemplate.description
        Subject.Text = currentTemplate.subject
        Content.Text = currentTemplate.content
        TemplateFile.Text = currentTemplate.wordTemplate
        creationDate = currentTemplate.creationDate

        changedData = False
    End Sub

    ''' <summary>
    ''' Does nothing when the grid has no rows. Otherwise it writes the editors into
    ''' currentTemplate, updates it, refills quietly and refocuses the same id.
    ''' </summary>
    Private Sub save()
        If EmailTemplateGridView.RowCount > 0 Then
            currentTemplate.description = Description.Text
            currentTemplate.subject = Subject.Text
            currentTemplate.content = Content.Text
            currentTemplate.wordTemplate = TemplateFile.Text
            currentTemplate.creationDate = creationDate
            currentTemplate.update()

            changedData = False

            openingForm = True
            Me.WordTableAdapter.Fill(Me.Sms_pro_templatesDataSet.Word)
            openingForm = False

            setCurrentTemplate(currentTemplate.id)
        End If
    End Sub


    ''' <summary>
    ''' When Find returns -1 for an id that is not in the table, neither the focus nor the details
    ''' change. Moving the focused row raises FocusedRowChanged, which the handler ignores only
    ''' while openingForm is set.
    ''' </summary>
    Private Sub setCurrentTemplate(id As Integer)
        Dim index As Integer
        index = WordBindingSource.Find("id", id)
        If index >= 0 Then
            EmailTemplateGridView.FocusedRowHandle = index
            EmailTemplateGridView.TopRowIndex = index
            FillDetailWithData(id)
        End If
    End Sub

    Private Sub TemplateFile_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles TemplateFile.ButtonClick
        ' Button 1 picks a file through a dialog, and an empty result keeps the old path. Any
        ' other button opens the named file in Word through CWord, but only if the file exists.
        If e.Button.Index = 1 Then
            Dim file As String = CSerialWordLetter.Create().selectTemplateFile()
            If file <> "" Then
                TemplateFile.Text = file
            End If
        Else
            If System.IO.File.Exists(TemplateFile.Text) Then
                Dim cw As New CWord
                cw.OpenWord(True)
                cw.OpenDocument(TemplateFile.Text)
            End If
        End If
    End Sub
End Class

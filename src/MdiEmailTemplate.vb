' Lets the user edit email templates that are listed in a grid and shown in detail editors for
' description, subject and content. A single template object is loaded from the focused grid row,
' and the editors are written back into it when the user saves. An unsaved-changes flag is set by
' edits. Every action that would leave the current template first asks through SaveWithQuestion
' whether to save. The openingForm flag is raised around grid refills and refocusing so that the
' change handlers ignore the events these cause.
Imports DevExpress.XtraBars

Public Class MdiEmailTemplate
    Implements INormModule

    Public Sub ActivateRibbon() Implements INormModule.ActivateRibbon
    End Sub

    ''' <summary>
    ''' Only Cancel in the save prompt blocks closing; Yes saves first, and No discards the changes.
    ''' </summary>
    Public Function ValidateAndClose() As Boolean Implements INormModule.ValidateAndClose
        If SaveWithQuestion() = Windows.Forms.DialogResult.Cancel Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Backing field for changedData, which is true once an editor value differs from its previous
    ''' value.
    ''' </summary>
    Private _changedData As Boolean

    ''' <summary>
    ''' While true, the focus-change and edit handlers treat events as programmatic and do not
    ''' prompt or mark data as changed.
    ''' </summary>
    Dim openingForm As Boolean

    Dim currentTemplate As New CEmailTemplate

    ''' <summary>
    ''' Setting this also shows or hides the changeFlag control, so the indicator always matches the
    ''' flag.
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
    Private Sub MdiEmailTemplate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fill moves the grid focus, which would otherwise run the row-change handler and prompt
        ' the user.
        openingForm = True
        EmailTableAdapter.Fill(Sms_pro_templatesDataSet.Email)
        openingForm = False
    End Sub

    Private Sub EmailTemplateGridView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles EmailTemplateGridView.FocusedRowChanged
        If openingForm Then Exit Sub
        Dim rowhandle As Integer = e.FocusedRowHandle
        ' The id is read before any save, because saving refills the grid and can shift row
        ' handles.
        Dim id As Integer = EmailTemplateGridView.GetRowCellValue(rowhandle, "id")
        If SaveWithQuestion() = Windows.Forms.DialogResult.Cancel Then
            openingForm = True
            ' Refocusing the previous row is done with the flag raised so that this handler does
            ' not run again for it.
            EmailTemplateGridView.FocusedRowHandle = e.PrevFocusedRowHandle
            openingForm = False
            Exit Sub
        End If
        ' A save during the prompt refocuses the saved template, so focus is restored to the
        ' clicked row by its id.
        If EmailTemplateGridView.FocusedRowHandle = rowhandle Then
            FillDetailWithData(id)
        Else
            setCurrentTemplate(id)
        End If


    End Sub

    Private Sub RBarDelete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarDelete.ItemClick
        ' The loaded template is deleted, and then the focused grid row is removed.
        If EmailTemplateGridView.SelectedRowsCount > 0 Then
            currentTemplate.delete()
            Dim rowHandle As Integer = EmailTemplateGridView.FocusedRowHandle
            EmailTemplateGridView.DeleteRow(rowHandle)
        End If
    End Sub

    Private Sub RBarNew_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarNew.ItemClick
        If SaveWithQuestion() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim storeTemplate As New CEmailTemplate
        Try
            ' A snapshot of the current template allows it to be restored if the insert or refill
            ' throws.
            storeTemplate.assign(currentTemplate)
            currentTemplate.clear()
            currentTemplate.description = "Neue Vorlage"
            currentTemplate.insert()
            openingForm = True
            EmailTableAdapter.Fill(Sms_pro_templatesDataSet.Email)
            openingForm = False
            ' The new row is found by the id that insert gave the template.
            setCurrentTemplate(currentTemplate.id)

        Catch ex As Exception
            openingForm = False
            currentTemplate.assign(storeTemplate)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub


    Private Sub Field_EditValueChanged(sender As Object, e As EventArgs) Handles Subject.EditValueChanged, Description.EditValueChanged, Content.EditValueChanged
        ' A value edited back to its OldEditValue leaves the flag as it is, since other fields may still be changed.
        If Not openingForm AndAlso CType(sender, DevExpress.XtraEditors.BaseEdit).EditValue <> CType(sender, DevExpress.XtraEditors.BaseEdit).OldEditValue Then
            changedData = True
        ElseIf openingForm Then
            ' During loading, editor changes caused by code reset the flag.
            changedData = False
        End If
    End Sub

    Private Sub RBarInsertAdress_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarInsertAdress.ItemClick
        Dim insert As String = "%anrede%"
        If Content.IsEditorActive Then
            Dim pos As Integer = Content.SelectionStart
            Content.Text = insertString(Content.Text, pos, insert)
            Content.SelectionStart = pos + insert.Length
        End If

    End Sub

    Private Sub RBarInsertDate_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarInsertDate.ItemClick
        Dim insert As String = "%datum%"
        If Content.IsEditorActive Then
            Dim pos As Integer = Content.SelectionStart
            Content.Text = insertString(Content.Text, pos, insert)
            Content.SelectionStart = pos + insert.Length
        End If

    End Sub

    Private Sub RBarInsertName_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarInsertName.ItemClick
        Dim insert As String = "%vorname% %nachname%"
        If Content.IsEditorActive Then
            Dim pos As Integer = Content.SelectionStart
            Content.Text = insertString(Content.Text, pos, insert)
            Content.SelectionStart = pos + insert.Length
        End If

    End Sub

    ''' <summary>
    ''' Mid is 1-based, so Mid(s, 1, pos) takes the first pos characters. For example, with s =
    ''' "abcd", pos = 2 and inserts = "X", s1 is "ab", s2 is "cd", and the result is "abXcd". A pos
    ''' of 0 puts the text at the front.
    ''' </summary>
    Private Function insertString(s As String, insertpos As Integer, inserts As String) As String
        If s.Length = 0 Then Return inserts
        Dim s1 As String = Mid(s, 1, insertpos)
        Dim s2 As String
        If insertpos = s.Length Then
            s2 = ""
        Else
            s2 = Mid(s, insertpos + 1)
        End If

        Return s1 + inserts + s2
    End Function

    Private Sub RBarClose_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarClose.ItemClick
        If SaveWithQuestion() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            Close()
        End If
    End Sub

    Private Sub RBarSave_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSave.ItemClick
        save()
    End Sub

    Private Function SaveWithQuestion() As Windows.Forms.DialogResult
        ' Defaults to Yes, so callers go on as if saved when nothing changed.
        Dim answer As Windows.Forms.DialogResult = Windows.Forms.DialogResult.Yes
        If changedData Then
            ' The MsgBox result is compared with DialogResult values, which have the same numbers
            ' for Yes, No and Cancel.
            answer = MsgBox("Die Daten wurden verändert. Möchten Sie die Änderungen speichern?", MsgBoxStyle.YesNoCancel, "Hinweis")
            If answer = Windows.Forms.DialogResult.Yes Then
                save()
                EmailTableAdapter.Fill(Sms_pro_templatesDataSet.Email)
                setCurrentTemplate(currentTemplate.id)
            ElseIf answer = Windows.Forms.DialogResult.No Then
                changedData = False
            End If

        End If

        Return answer

    End Function
    Private Sub save()
        ' Nothing is saved when the grid is empty, since then no template is loaded.
        If EmailTemplateGridView.RowCount > 0 Then
            currentTemplate.description = Description.Text
            currentTemplate.subject = Subject.Text
            currentTemplate.content = Content.Text
            currentTemplate.update()
            changedData = False
            openingForm = True
            ' The refill resets focus, so the template is refocused by id afterwards.
            EmailTableAdapter.Fill(Sms_pro_templatesDataSet.Email)
            openingForm = False
            setCurrentTemplate(currentTemplate.id)
        End If
    End Sub


    Private Sub Description_Leave(sender As Object, e As EventArgs) Handles Description.Leave
        ' Copies all three editors into the template without saving, keeping the header in step
        ' with the edited description.
        currentTemplate.description = Description.Text
        currentTemplate.subject = Subject.Text
        currentTemplate.content = Content.Text
        DescriptionHeader.Text = currentTemplate.description
    End Sub

    Private Sub RBarCopy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCopy.ItemClick
        ' The copy is inserted as a new record and then focused by its new id.
        Dim copy As CEmailTemplate = currentTemplate.clone
        copy.description = "Kopie von " + copy.description
        copy.insert()
        EmailTableAdapter.Fill(Sms_pro_templatesDataSet.Email)
        setCurrentTemplate(copy.id)

    End Sub
    Private Sub FillDetailWithData(id As Integer)
        ' Loads the record by id into the shared template and fills the editors from it.
        currentTemplate.id = id
        currentTemplate.retrieve()
        DescriptionHeader.Text = currentTemplate.description
        Description.Text = currentTemplate.description
        Subject.Text = currentTemplate.subject
        Content.Text = currentTemplate.content

        ' Setting the editor texts fires the edit handler, which can set the flag, so the flag is
        ' cleared afterwards.
        changedData = False
    End Sub

    Private Sub setCurrentTemplate(id As Integer)
        Dim col As DevExpress.XtraGrid.Columns.GridColumn = EmailTemplateGridView.Columns.Item("id")
        ' Searches from row 0 for the id, giving a negative result when it is not found. In that
        ' case the focus and editors stay as they were.
        Dim curRow As Integer = EmailTemplateGridView.LocateByValue(0, col, id)
        If curRow >= 0 Then
            EmailTemplateGridView.FocusedRowHandle = curRow

            EmailTemplateGridView.TopRowIndex = curRow
            FillDetailWithData(id)

        End If
    End Sub

End Class

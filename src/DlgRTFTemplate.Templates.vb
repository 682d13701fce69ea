' A list-and-editor form for RTF letter templates: a grid bound through RTFBindingSource to the
' RTF table, and detail fields plus a rich-text editor for the focused template held in
' currentTemplate. Grid focus changes go through SaveWithQuestion before FillDetailWithData loads
' the chosen record and its file. The openingForm flag is raised around table refills and detail
' loads so focus and edit events they cause neither prompt nor mark the data as changed. Saving
' writes the document file first, then stores the file path with the record, refills the list and
' refocuses the saved row.
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.IO
Imports System.Drawing.Printing
Imports DevExpress.XtraRichEdit

Partial Public Class DlgRTFTemplate
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    Public Sub ActivateRibbon() Implements INormModule.ActivateRibbon

    End Sub

    ''' <summary>
    ''' The module may close unless the user cancels the save prompt; both Yes and No allow closing.
    ''' </summary>
    Public Function ValidateAndClose() As Boolean Implements INormModule.ValidateAndClose
        If SaveWithQuestion() = System.Windows.Forms.DialogResult.Cancel Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Holds the record shown in the detail fields; delete, update and copy all act on it, not on
    ''' the grid selection.
    ''' </summary>
    Dim currentTemplate As New CRTFTemplate

    ''' <summary>
    ''' The setter also shows or hides changeFlag, so the on-screen marker always matches the flag.
    ''' </summary>
    Private Property changedData As Boolean
        Get
            Return _changedData
        End Get
        Set(ByVal value As Boolean)
            _changedData = value
            changeFlag.Visible = value
        End Set
    End Property

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        LocalizationManager.translateComponents(Me, "wordproc.cfg")
    End Sub


    ''' <summary>
    ''' The refill runs with openingForm set, so the focus change it causes does not prompt or load;
    ''' with no rows, id 0 disables the editors.
    ''' </summary>
    Private Sub MdiEmailTemplate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        openingForm = True
        Me.RTFTableAdapter.Fill(Me.Sms_pro_templatesDataSet.RTF)
        openingForm = False
        If EmailTemplateGridView.RowCount = 0 Then
            FillDetailWithData(0)
        End If
    End Sub

    ''' <summary>
    ''' The detail loads only when SaveWithQuestion returns Yes, which is also its answer when
    ''' nothing changed.
    ''' </summary>
    Private Sub EmailTemplateGridView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles EmailTemplateGridView.FocusedRowChanged
        If openingForm Then Return
        If SaveWithQuestion() = System.Windows.Forms.DialogResult.Yes Then
            Dim currentRowHandle As Integer
            Dim currentID As Integer

            currentRowHandle = e.FocusedRowHandle
            currentID = CInt(EmailTemplateGridView.GetRowCellValue(currentRowHandle, "id"))
            FillDetailWithData(currentID)
        End If
    End Sub


    Private Sub RBarDelete_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarDelete.ItemClick
        Dim current_row As Integer

        If EmailTemplateGridView.SelectedRowsCount > 0 Then
            ' Deletes the record loaded in currentTemplate, then removes the focused grid row.
            currentTemplate.delete()
            current_row = EmailTemplateGridView.FocusedRowHandle
            EmailTemplateGridView.DeleteRow(current_row)
        End If
    End Sub

    Private Sub RBarNew_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarNew.ItemClick
        ' The new record is inserted at once with default texts, and setCurrentTemplate then
        ' focuses and loads the id that currentTemplate holds after insert; if Find does not
        ' locate it, nothing is focused.
        currentTemplate.clear()
        currentTemplate.id = 0
        currentTemplate.description = "Neue Vorlage"
        currentTemplate.subject = ""
        currentTemplate.insert()
        openingForm = True
        Me.RTFTableAdapter.Fill(Me.Sms_pro_templatesDataSet.RTF)
        openingForm = False
        setCurrentTemplate(currentTemplate.id)
    End Sub


    Private Sub Field_EditValueChanged(sender As Object, e As EventArgs) Handles Description.EditValueChanged, Subject.EditValueChanged
        ' Compares the new value with the previous one, so re-entering the same text sets the flag
        ' back to False.
        If Not openingForm AndAlso DirectCast(sender, BaseEdit).EditValue <> DirectCast(sender, BaseEdit).OldEditValue Then
            changedData = True
        Else
            changedData = False
        End If
    End Sub

    ''' <summary>
    ''' Any text change in the editor counts as a modification unless it comes from loading.
    ''' </summary>
    Private Sub Content_TextChanged(sender As Object, e As EventArgs)
        If Not openingForm Then
            changedData = True
        Else
            changedData = False
        End If
    End Sub

    Private Sub RBarInsertAdress_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarInsertAdress.ItemClick
        inserttext("%anrede%")
    End Sub

    Private Sub RBarInsertDate_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarInsertDate.ItemClick
        inserttext("%datum%")
    End Sub

    Private Sub RBarAddress_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarAddress.ItemClick
        inserttext("%adresse%")
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        inserttext("%betreff%")
    End Sub

    Private Sub RBarInsertName_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarInsertName.ItemClick
        inserttext("%vorname% %nachname%")
    End Sub


    ''' <summary>
    ''' Inserts a placeholder at the caret, unchanged, for later replacement when the template is
    ''' used.
    ''' </summary>
    Private Sub inserttext(t As String)
        Dim p As DocumentPosition

        p = Content.Document.CaretPosition
        Content.Document.InsertText(p, t)
    End Sub

    Private Sub RBarClose_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarClose.ItemClick
        If SaveWithQuestion() <> System.Windows.Forms.DialogResult.Cancel Then
            Close()
        End If
    End Sub

    Private Sub RBarSave_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarSave.ItemClick
        save()
    End Sub

    ''' <summary>
    ''' Returns Yes without asking when nothing changed. Yes saves and refills; No discards the
    ''' change flag but keeps the editor contents; Cancel leaves everything as it is.
    ''' </summary>
    Private Function SaveWithQuestion() As System.Windows.Forms.DialogResult
        Dim result As System.Windows.Forms.DialogResult

        result = System.Windows.Forms.DialogResult.Yes
        If changedData Then
            result = CType(MsgBox("Die Daten wurden verändert. Möchten Sie die Änderungen speichern?", MsgBoxStyle.YesNoCancel, "Hinweis"), System.Windows.Forms.DialogResult)
            If result = System.Windows.Forms.DialogResult.Yes Then
                Dim focusedHandle As Integer = EmailTemplateGridView.FocusedRowHandle
                save()
                ' After saving, the list is reloaded and the row that was focused in the grid is focused again.
                openingForm = True
                Me.RTFTableAdapter.Fill(Me.Sms_pro_templatesDataSet.RTF)
                ' Restoring the focus while openingForm is set keeps this focus change from
                ' prompting again.
                EmailTemplateGridView.FocusedRowHandle = focusedHandle
                openingForm = False
            ElseIf result = System.Windows.Forms.DialogResult.No Then
                changedData = False
            End If
        End If
        Return result
    End Function


    Private Sub Description_Leave(sender As Object, e As EventArgs) Handles Description.Leave, Subject.Leave
        currentTemplate.description = Description.Text
        ' The document body is not copied here; content keeps the editor's current file path.
        currentTemplate.content = Content.Options.DocumentSaveOptions.CurrentFileName
        currentTemplate.subject = Subject.Text
        DescriptionHeader.Text = currentTemplate.description
    End Sub

    Private Sub RBarCopy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarCopy.ItemClick
        ' The copy starts from the record in memory, so unsaved edits still in the editor are not
        ' part of it unless Description_Leave already copied the fields.
        Dim C As CRTFTemplate = CType(currentTemplate.clone, CRTFTemplate)

        C.description = "Kopie von " + C.description
        C.insert()
        Me.RTFTableAdapter.Fill(Me.Sms_pro_templatesDataSet.RTF)
        setCurrentTemplate(C.id)
    End Sub


    ''' <summary>
    ''' Does nothing while openingForm is set, so calls from inside save() leave the editor as it
    ''' is. Ids of 0 or below clear and lock the editor.
    ''' </summary>
    Private Sub FillDetailWithData(id As Integer)
        If openingForm Then
            Return
        End If
        If id > 0 Then
            openingForm = True
            Description.Enabled = True
            Subject.Enabled = True
            Content.ReadOnly = False
            currentTemplate.id = id
            currentTemplate.retrieve()
            DescriptionHeader.Text = currentTemplate.description
            Description.Text = currentTemplate.description
            Subject.Text = currentTemplate.subject
            ' An empty path means a new template: the editor starts blank on A4 portrait with no
            ' file name, so save() opens a Save As dialog.
            If currentTemplate.content = "" Then
                Content.Text = ""
                Content.Options.DocumentSaveOptions.CurrentFileName = ""
                Content.Document.Sections(0).Page.PaperKind = PaperKind.A4
                Content.Document.Sections(0).Page.Landscape = False
            Else
                If File.Exists(currentTemplate.content) Then
                    ' Only a lowercase ".rtf" ending loads as RTF; "brief.RTF" or any other name
                    ' loads as plain text.
                    If currentTemplate.content.EndsWith(".rtf") Then
                        Content.LoadDocument(currentTemplate.content, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
                    Else
                        Content.LoadDocument(currentTemplate.content, DevExpress.XtraRichEdit.DocumentFormat.PlainText)
                    End If
                Else
                    ' A missing file shows a message and clears the editor, so saving asks for a
                    ' file name.
                    MsgBox(String.Format("Die Datei '{0}' existiert nicht. Bitte suchen Sie die Datei und speichern Sie die Vorlage erneut ab.", currentTemplate.content))
                    Content.Text = ""
                    Content.Options.DocumentSaveOptions.CurrentFileName = ""
                    currentTemplate.content = ""
                End If
            End If
        Else
            EmptyData()
        End If
        ' Cleared after loading, so text changes made by the load itself never count as edits.
        changedData = False
        openingForm = False
    End Sub

    ''' <summary>
    ''' Clears the fields and locks them; the caller resets changedData.
    ''' </summary>
    Private Sub EmptyData()
        currentTemplate.clear()
        Description.Text = ""
        Subject.Text = ""
        Content.Text = ""
        Description.Enabled = False
        Subject.Enabled = False
        Content.ReadOnly = True
    End Sub

    Private Sub save()
        ' With an empty list there is no record to store, so nothing is saved.
        If EmailTemplateGridView.RowCount <= 0 Then
            Return
        End If

        If currentTemplate.content <> "" Then
            Content.SaveDocument(Content.Options.DocumentSaveOptions.CurrentFileName, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
        Else
            ' If the user cancels the file dialog, the record is left unchanged and changedData
            ' stays set.
            If Not Content.SaveDocumentAs() Then
                Return
            End If
        End If
        currentTemplate.description = Description.Text
        ' The path stored is the one the editor last saved to, including a new name chosen in the
        ' dialog.
        currentTemplate.content = Content.Options.DocumentSaveOptions.CurrentFileName
        currentTemplate.subject = Subject.Text
        currentTemplate.update()
        changedData = False
        ' The refill and refocus run with openingForm set, so they neither prompt nor reload the
        ' detail.
        openingForm = True
        Me.RTFTableAdapter.Fill(Me.Sms_pro_templatesDataSet.RTF)
        setCurrentTemplate(currentTemplate.id)
        openingForm = False
    End Sub

    Private Sub setCurrentTemplate(id As Integer)
        Dim r As Integer

        ' Find returns -1 when the id is not in the refilled table, and the method then stops
        ' without changing focus.
        r = RTFBindingSource.Find("id", id)
        If r < 0 Then
            Return
        End If
        ' The binding source index is converted to the grid row handle of that record.
        r = EmailTemplateGridView.GetRowHandle(r)
        EmailTemplateGridView.FocusedRowHandle = r
        ' Scrolls the grid so the chosen row is the top visible row.
        EmailTemplateGridView.TopRowIndex = EmailTemplateGridView.GetVisibleIndex(r)
        ' When openingForm is clear, the focus change above may already have loaded this record
        ' through FocusedRowChanged, so it may load twice.
        FillDetailWithData(id)
    End Sub


End Class

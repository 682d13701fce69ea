''' <summary>
''' Dialog that lists stored e-mail templates, lets the user add or edit one through
''' DlgEmailNewTemplate, and hands the chosen template back to its caller. The Email table is filled
''' on load and filled again after each add or update through CTemplate.Create, so the grid shows
''' what was stored. After an OK close, the caller reads id, subject, description and content, which
''' all read the grid's focused row at that moment rather than values saved at selection time.
''' </summary>
Public Class DlgSelectEmailTemplate
    Public ReadOnly Property id As Integer
        Get
            ' Read live from the focused row's "id" column, so the result follows whichever row
            ' currently has focus.
            Return CInt(edTemplateListView.GetFocusedRowCellValue("id"))
        End Get
    End Property
    Public ReadOnly Property subject As String
        Get
            Return CStr(edTemplateListView.GetFocusedRowCellValue("betreff"))
        End Get
    End Property
    Public ReadOnly Property description As String
        Get
            Return CStr(edTemplateListView.GetFocusedRowCellValue("beschreibung"))
        End Get
    End Property
    Public ReadOnly Property content As String
        Get
            Return CStr(edTemplateListView.GetFocusedRowCellValue("inhalt"))
        End Get
    End Property

    Private Sub EmailBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs)
        ' Order matters: Validate commits pending control edits, EndEdit pushes them into the
        ' binding source, and only then does Update write the Email table to the database.
        Me.Validate()
        Me.EmailBindingSource.EndEdit()
        Me.EmailTableAdapter.Update(Me.Sms_pro_templatesDataSet.Email)
    End Sub

    Private Sub EMailSend_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.EmailTableAdapter.Fill(Me.Sms_pro_templatesDataSet.Email)

    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        Me.Close()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK.Click
        Me.Close()
        ' Callers check for OK before reading the template properties.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub edTemplateListView_DoubleClick(sender As Object, e As EventArgs) Handles edTemplateListView.DoubleClick
        ' Double-clicking a row accepts it the same way as the OK button.
        Me.Close()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub EMailTemplate_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
        Me.Close()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub cmdNewTemplate_Click(sender As Object, e As EventArgs) Handles cmdNewTemplate.Click
        Using dlg As New DlgEmailNewTemplate
        ' A cancelled dialog adds nothing and skips the refill.
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim template As New CTemplate.CEmailTemplate
            template.description = dlg.Description.Text
            template.message = dlg.Letter.Text
            template.subject = dlg.Subject.Text
            CTemplate.Create.AddEmailTemplate(template)
            Me.EmailTableAdapter.Fill(Me.Sms_pro_templatesDataSet.Email)
        End If
        End Using
    End Sub

    Private Sub cmdEditTemplate_Click(sender As Object, e As EventArgs) Handles cmdEditTemplate.Click
        OpenEmailTemplate()
    End Sub

    Private Sub OpenEmailTemplate()
        Using dlg As New DlgEmailNewTemplate
        ' With no selected row the method does nothing and the edit dialog is never shown.
        If Me.edTemplateListView.SelectedRowsCount > 0 Then
            Dim EditID As Integer
            ' The id is taken before the edit dialog opens, so the update targets the row that was
            ' loaded into it.
            EditID = Me.id
            dlg.Letter.Text = Me.content
            dlg.Description.Text = Me.description
            dlg.Subject.Text = Me.subject
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim template As New CTemplate.CEmailTemplate
                template.description = dlg.Description.Text
                template.message = dlg.Letter.Text
                template.subject = dlg.Subject.Text
                CTemplate.Create.UpdateEmailTemplate(template, EditID)
                Me.EmailTableAdapter.Fill(Me.Sms_pro_templatesDataSet.Email)
            End If
        End If
        End Using
    End Sub

End Class

' Lists Word letter templates in a grid and lets the user create a letter from the selected row,
' print it, or add and edit templates. Each template row supplies the template file, body text and
' subject. The address and salutation come from the form's text boxes, and the date is
' GlobalCache's today formatted as dd.MM.yyyy. Adding or editing goes through a DlgWordNewTemplate
' form and then refills the grid so the stored change shows.
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Public Class DlgWordLetter
    ''' <summary>
    ''' These three fields hold the values last read from the selected row by the create or print
    ''' buttons, and stay readable after the dialog closes.
    ''' </summary>
    Public dotFileName As String
    Public message As String
    Public subject As String

    Private w As CWord

    Private Sub XtraForm2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the Word table in the dataset that the WordTemplates grid shows.
        Me.WordTableAdapter.Fill(Me.Sms_pro_templatesDataSet.Word)

    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub NewLetterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewLetter.Click
        ' With no row selected, the click does nothing and the dialog stays open.
        If Me.WordTemplates.SelectedRows.Count > 0 Then
            With New CSerialWordLetter

                ' Stays visible while the letter is built, and is hidden again below whether or
                ' not Open and editLetter succeed.
                Patience.Visible = True

                Me.dotFileName = Me.WordTemplates.SelectedRows(0).Cells("BriefWordtemplate").Value
                Me.message = Me.WordTemplates.SelectedRows(0).Cells("BriefText").Value
                Me.subject = Me.WordTemplates.SelectedRows(0).Cells("betreff").Value

                ' If Open returns False, no error box appears, but the dialog still closes.
                If .Open(False) Then
                    If Not .editLetter(Me.Adresse.Text, Format(GlobalCache.Today(), "dd.MM.yyyy"), Me.Briefanrede.Text, subject, message, dotFileName) Then
                        MsgBox("Das Drucken des Briefes ist fehlgeschlagen. Bitte überprüfen Sie, ob" & vbCr & vbCr & _
                            "- Microsoft Word (TM) installiert ist" & vbCr & _
                            "- die ausgewählte Vorlagendatei existiert", , "Drucken")
                    End If
                End If

                Patience.Visible = False
                ' No DialogResult is set here, so a modally shown dialog reports Cancel, the same
                ' as the close button.
                Me.Close()

            End With
        End If

    End Sub

    Private Sub PrintButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If Me.WordTemplates.SelectedRows.Count > 0 Then
            ' When Panel1 is hidden, nothing is printed, but the dialog still returns OK below.
            If Panel1.Visible = True Then
                With New CSerialWordLetter

                    Patience.Visible = True

                    Me.dotFileName = Me.WordTemplates.SelectedRows(0).Cells("BriefWordtemplate").Value
                    Me.message = Me.WordTemplates.SelectedRows(0).Cells("BriefText").Value
                    Me.subject = Me.WordTemplates.SelectedRows(0).Cells("betreff").Value
                    If .Open(False) Then
                        If Not .printLetter(Me.Adresse.Text, Format(GlobalCache.Today(), "dd.MM.yyyy"), Me.Briefanrede.Text, subject, message, dotFileName) Then
                            MsgBox("Das Drucken des Briefes ist fehlgeschlagen. Bitte überprüfen Sie, ob" & vbCr & vbCr & _
                                "die ausgewählte Vorlagendatei noch existiert und fehlerfrei ist.", , "Drucken")

                        End If
                        ' Called after any successful Open, including when printLetter fails.
                        .Close()
                    End If

                    Patience.Visible = False
                End With
            End If

            ' OK is returned whenever a row was selected, whatever the print outcome.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub cmdNewTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewTemplate.Click

        Dim frmDlg As New DlgWordNewTemplate

        ' Cancelling the template form leaves the stored templates and the grid unchanged.
        If frmDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim myTemplate As New CTemplate.CWordTemplate

            myTemplate.description = frmDlg.Description.Text
            myTemplate.filename = frmDlg.TemplateFile.Text
            myTemplate.optionalMessage = frmDlg.Letter.Text
            myTemplate.subject = frmDlg.Subject.Text

            CTemplate.Create.AddWordTemplate(myTemplate)
            Me.WordTableAdapter.Fill(Me.Sms_pro_templatesDataSet.Word)

        End If
        frmDlg.Dispose()
    End Sub

    ''' <summary>
    ''' Double-clicking a cell and the edit button both run OpenWord.
    ''' </summary>
    Private Sub WordTemplates_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles WordTemplates.CellDoubleClick
        OpenWord()
    End Sub

    Private Sub cmdEditTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditTemplate.Click
        OpenWord()
    End Sub

    Private Sub OpenWord()
        Dim frmDlg As New DlgWordNewTemplate

        If Me.WordTemplates.SelectedRows.Count > 0 Then
            frmDlg.TemplateFile.Text = Me.WordTemplates.SelectedRows(0).Cells("BriefWordtemplate").Value
            frmDlg.Letter.Text = Me.WordTemplates.SelectedRows(0).Cells("BriefText").Value
            frmDlg.Description.Text = Me.WordTemplates.SelectedRows(0).Cells("BriefBeschreibung").Value
            frmDlg.Subject.Text = Me.WordTemplates.SelectedRows(0).Cells("betreff").Value
            ' The id is read before the edit form opens, so the update goes to the row that was
            ' selected when editing began.
            Dim iId As Integer = Me.WordTemplates.SelectedRows(0).Cells("id").Value

            If frmDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim myTemplate As New CTemplate.CWordTemplate

                myTemplate.description = frmDlg.Description.Text
                myTemplate.filename = frmDlg.TemplateFile.Text
                myTemplate.optionalMessage = frmDlg.Letter.Text
                myTemplate.subject = frmDlg.Subject.Text

                CTemplate.Create.UpdateWordTemplate(myTemplate, iId)
                Me.WordTableAdapter.Fill(Me.Sms_pro_templatesDataSet.Word)

            End If
        End If
        ' The form is created even when no row is selected, so it is disposed in every case.
        frmDlg.Dispose()
    End Sub


End Class

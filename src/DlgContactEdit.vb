' A dialog for editing one CContactData: the caller assigns contact to fill the editors, shows the
' dialog, and after OK reads contact back. Reading it copies the edited values into the same
' object that was assigned. The kontaktart_lu lookup table is filled on load.
Imports DevExpress.XtraEditors

Public Class DlgContactEdit

    Private currentContact As CContactData = Nothing


    ''' <summary>
    ''' Get writes the editor values into the object passed to Set and returns that same instance,
    ''' so Set must come first; before that, currentContact is Nothing.
    ''' </summary>
    Property contact() As CContactData
        Get
            currentContact.comment = dlgComment.Text
            currentContact.kind = dlgContactKind.EditValue
            currentContact.content = dlgContentEdit.Text
            currentContact.sendDate = dlgDate.EditValue
            currentContact.description = dlgDecription.Text
            Return currentContact
        End Get
        Set(value As CContactData)
            currentContact = value
            dlgComment.Text = value.comment
            dlgContactKind.EditValue = value.kind
            dlgContentEdit.Text = value.content
            dlgDate.EditValue = value.sendDate
            dlgDecription.Text = value.description
        End Set
    End Property

    Private Sub DlgContactEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Kontaktart_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.kontaktart_lu)


    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' DialogResult is set before Close so the caller's ShowDialog returns OK; this runs on
    ''' CheckedChanged rather than Click.
    ''' </summary>
    Private Sub cmdOK_CheckedChanged(sender As Object, e As EventArgs) Handles cmdOK.CheckedChanged
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Dim test = dlgContentEdit.Text
        Me.Close()
    End Sub
End Class

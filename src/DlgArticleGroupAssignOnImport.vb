' A dialog shows an imported item's description and group name and lets the user keep that name,
' pick a group from a list filled on load, or type a new one. The chooser's value (0, 1 or 2)
' decides both which editor is visible and which text ArticleGroup returns. The closing button's
' DialogResult tells the caller whether the choice applies once (Yes) or to all (OK).
Imports DevExpress.XtraEditors
Public Class DlgArticleGroupAssignOnImport
    Public ReadOnly Property ArticleGroup As String
        Get
            Dim selitem As Object = edArtGroupChooser.EditValue
            If selitem = 0 Then
                Return edOriginal.Text
            Else
                ' Any chooser value other than 0 or 1 returns the typed name.
                If selitem = 1 Then
                    Return edGroupList.Text
                Else
                    Return edName.Text
                End If
            End If
        End Get
    End Property


    Public Sub New(_description As String, _groupname As String)
        InitializeComponent()
        edOriginal.Text = _groupname
        edDescription.Text = _description

    End Sub

    Private Sub DlgArticleGroupAssignOnImport_Load(sender As Object, e As EventArgs) Handles Me.Load
        Warengruppe_luTableAdapter.Fill(Sms_pro_artikelDataSet.warengruppe_lu)
    End Sub


    Private Sub Once_Button_Click(sender As Object, e As EventArgs) Handles Once_Button.Click
        Me.DialogResult = DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub AllButton_Click(sender As Object, e As EventArgs) Handles AllButton.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub edArtGroupChooser_SelectedIndexChanged(sender As Object, e As EventArgs) Handles edArtGroupChooser.SelectedIndexChanged
        ' All three editors are hidden first, so only the one matching the selection stays
        ' visible.
        edGroupList.Visible = False
        edName.Visible = False
        edOriginal.Visible = False
        Dim selitem As Object = edArtGroupChooser.EditValue
        If selitem = 0 Then
            edOriginal.Visible = True
        Else
            If selitem = 1 Then
                edGroupList.Visible = True
            Else
                If selitem = 2 Then
                    edName.Visible = True
                End If
            End If
        End If

    End Sub
End Class

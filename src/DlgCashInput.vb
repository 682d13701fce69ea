' Dialog that collects a cash amount, an account and a description, which the caller reads through
' Value, Account and Description after it closes. Picking an entry in edUse fills the account from
' CSkrBusinessLogic.theSkrAccountByFunction and the description from that entry. The constructor
' seeds both fields the same way. OK closes the dialog only when the amount and the account are
' valid; otherwise DialogResult is set to None so the dialog stays open.
Imports DevExpress.XtraEditors

Public Class DlgCashInput

    Public ReadOnly Property Value() As Decimal
        Get
            Return Me.edPrice.EditValue
        End Get
    End Property

    Public ReadOnly Property Account() As String
        Get
            Return Me.edAccount.Text
        End Get
    End Property

    Public ReadOnly Property Description() As String
        Get
            ' An empty description box falls back to the description of the selected edUse entry.
            If Me.dbBeschreibung.Text = "" Then
                Description = Me.edUse.Properties.Items(Me.edUse.SelectedIndex).Description
            Else : Description = Me.dbBeschreibung.Text
            End If
        End Get
    End Property

    Friend Property contraAccount() As String
        Get
            Return Me.edAccount.EditValue
        End Get
        Set(ByVal Value As String)
            Me.edAccount.EditValue = Value
        End Set
    End Property

    Public Sub New()
        Me.InitializeComponent()
        ' The account follows edUse's current value, but the description is taken from the first
        ' entry.
        Dim ret As String = CSkrBusinessLogic.theSkrAccountByFunction(Me.edUse.EditValue)
        Me.dbBeschreibung.Text = Me.edUse.Properties.Items(0).Description
        Me.edAccount.Text = ret
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles OK_Button.Click
        ' Amounts below one cent are rejected, so 0.005 fails and 0.01 passes.
        If Me.edPrice.EditValue < 0.01 Then
            MsgBox("Es muss mindestens ein Cent eingegeben werden.", MsgBoxStyle.OkOnly, "Hinweis")
            ' Resetting DialogResult to None keeps the modal dialog open after the message.
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If
        If Me.edAccount.Text <> "" Then
            ' The account must consist of digits only and be greater than zero, so "abc", "0" and
            ' "12a" are rejected.
            If Not Me.edAccount.Text Like "*[!0-9]*" AndAlso Val(Me.edAccount.Text) > 0 Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                MsgBox("Das Konto muss einen gültigen Eintrag besitzen!", MsgBoxStyle.OkOnly, "Hinweis")
                Me.DialogResult = DialogResult.None
            End If
        Else
            MsgBox("Das Konto muss einen gültigen Eintrag besitzen!", MsgBoxStyle.OkOnly, "Hinweis")
            Me.DialogResult = DialogResult.None
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub edUse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles edUse.SelectedIndexChanged
        ' Overwrites any account or description the user typed whenever the selection changes.
        Dim ret As String = CSkrBusinessLogic.theSkrAccountByFunction(Me.edUse.EditValue)
        Me.edAccount.Text = ret
        Me.dbBeschreibung.Text = Me.edUse.Properties.Items(Me.edUse.SelectedIndex).Description
    End Sub
End Class

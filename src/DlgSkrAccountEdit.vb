''' <summary>
''' Edits one account of the chart of accounts. Value is shown on set and written back on OK;
''' IsDirty tells whether anything was changed.
''' </summary>
Public Class DlgSkrAccountEdit

    Private _value As CSkrData
    Private _isDirty As Boolean

    ''' <summary>
    ''' accountLocked keeps the account number of an existing account from being changed.
    ''' </summary>
    Public Sub New(ByVal accountLocked As Boolean)
        InitializeComponent()
        ' This lock applies only to the number field; name, description, VAT and flags stay
        ' editable.
        dbAccount.Properties.ReadOnly = accountLocked
    End Sub

    Friend Property Value() As CSkrData
        Get
            Return _value
        End Get
        Set(ByVal v As CSkrData)
            _value = v
            ' Each new Value starts clean. Nothing clears the flag but leaves the fields showing
            ' whatever they held before.
            _isDirty = False
            If v Is Nothing Then Return
            dbAccount.Text = v.account
            dbAccountName.Text = v.accountName
            dbDescription.Text = v.description
            dbVat.Value = v.vat
            dbIncome.Checked = v.income
            dbChosen.Checked = v.chosen
        End Set
    End Property

    Friend ReadOnly Property IsDirty() As Boolean
        Get
            Return _isDirty
        End Get
    End Property

    Private Sub Ok_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        If dbAccount.Text.Trim() = "" Then
            MsgBox("Bitte geben Sie eine Kontonummer ein.", MsgBoxStyle.OkOnly, "Konto")
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            Return
        End If
        ' Without a prior Value a new CSkrData is created here, so after OK Value is never
        ' Nothing.
        If _value Is Nothing Then _value = New CSkrData()
        With _value
            ' The flag is worked out before the fields are copied, by comparing the old values
            ' with the editors. The account number is compared trimmed, so added spaces alone do
            ' not count as a change.
            _isDirty = .account <> dbAccount.Text.Trim() OrElse .accountName <> dbAccountName.Text OrElse
                .description <> dbDescription.Text OrElse .vat <> dbVat.Value OrElse
                .income <> dbIncome.Checked OrElse .chosen <> dbChosen.Checked
            ' Only the account number is stored trimmed; the other texts are kept as typed.
            .account = dbAccount.Text.Trim()
            .accountName = dbAccountName.Text
            .description = dbDescription.Text
            .vat = dbVat.Value
            .income = dbIncome.Checked
            .chosen = dbChosen.Checked
        End With
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class

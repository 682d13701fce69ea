''' <summary>
''' Asks for the gross price (and the description) of an article sold without a fixed price.
''' </summary>
Public Class DlgPrice

    ''' <summary>
    ''' vatEditable lets the user change the VAT rate as well; otherwise it is only shown.
    ''' </summary>
    Public Sub New(ByVal vatEditable As Boolean)
        InitializeComponent()
        dbMwst.Properties.ReadOnly = Not vatEditable
    End Sub

    Friend Property brutto() As Decimal
        Get
            Return dbBrutto.Value
        End Get
        Set(ByVal value As Decimal)
            dbBrutto.Value = value
        End Set
    End Property

    Friend Property mwst() As Decimal
        Get
            Return dbMwst.Value
        End Get
        Set(ByVal value As Decimal)
            dbMwst.Value = value
        End Set
    End Property

    Private Sub DlgPrice_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        dbBrutto.Focus()
    End Sub

    Private Sub Ok_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        If dbBrutto.Value <= 0 Then
            MsgBox("Bitte geben Sie einen Preis ein.", MsgBoxStyle.OkOnly, "Preis")
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            Return
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class

''' <summary>
''' Dialog that shows a caller-supplied header in QText and lets the user edit text exposed through
''' Eingabe, closing with an OK or Cancel result.
''' </summary>
Public Class DlgEingabetextMultiline
  Public Sub New(ByVal headerLine As String)
    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    Me.QText.Text = headerLine


  End Sub

  Public Property Eingabe As String
    Get
      ' Eingabe reads and writes dbEingabe directly, so callers can preset the text before showing
      ' the dialog.
      Return Me.dbEingabe.Text
    End Get
    Set(value As String)
      Me.dbEingabe.Text = value
    End Set
  End Property

  Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Ok_Button.Click
    ' DialogResult is set before Close so the caller can tell confirmation from cancellation.
    Me.DialogResult = DialogResult.OK
    Me.Close()
  End Sub

  Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
    Me.DialogResult = DialogResult.Cancel
    Me.Close()
  End Sub

End Class

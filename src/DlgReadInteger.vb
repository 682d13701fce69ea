''' <summary>
''' Modal dialog that reads one integer: OK closes it with result OK, the close button closes it
''' with Cancel, and the caller then reads Value from the edit field.
''' </summary>
Public Class DlgReadInteger
   ' Konstruktorm mit Hinweistext
   Public Sub New(hinttext As String)
      InitializeComponent()
      Me.Hinweistext.Text = hinttext
   End Sub

   ' Standardkonstruktor (Hinweistext ist unbekannt)
   Public Sub New()
      InitializeComponent()
   End Sub

   Friend ReadOnly Property Value() As Integer
      Get
         ' CInt rounds a fractional value to the nearest even integer, so 2.5 gives 2.
         Return CInt(valueField.EditValue)
      End Get
   End Property

   Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
      Me.DialogResult = System.Windows.Forms.DialogResult.OK
      Me.Close()
   End Sub

   Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
      Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
      Me.Close()
   End Sub

End Class

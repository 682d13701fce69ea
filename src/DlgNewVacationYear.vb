''' <summary>
''' Dialog that collects an annual vacation amount and a remaining amount from two edit controls for
''' a given year, exposing both through read/write properties so the caller can preset and then read
''' them after OK.
''' </summary>
Public Class DlgNewVacationYear

    Friend Property vacation As Single
        Get
            Return edAnnualVacation.Value
        End Get
        Set(value As Single)
            edAnnualVacation.Value = value
        End Set
    End Property


    Friend Property oldVacation As Single
        Get
            Return edRemainingVacation.Value
        End Get
        Set(value As Single)
            edRemainingVacation.Value = value
        End Set
    End Property

    Public Sub New(_year As Integer)

        ' Dieser Aufruf ist erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.Text = Me.Text & _year.ToString

    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        ' The caller of ShowDialog reads this result to decide whether to take the values.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class

Imports System.Windows.Forms

''' <summary>
''' Modal date-entry dialog: the constructor optionally sets the title and prompt, then preloads the
''' editor with a default date or today; OK or Cancel sets DialogResult and closes, and the caller
''' reads Value afterward.
''' </summary>
Public Class DlgEingabeDatum

    Friend ReadOnly Property Value() As DateTime
        Get
            Return Eingabe.EditValue
        End Get
    End Property

    Public Sub New(Optional ByVal headerText As String = "", Optional ByVal optionText As String = "",
                   Optional ByVal defDate As Date = Nothing)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        If headerText <> String.Empty Then
            Me.Text = headerText
        End If

        If optionText <> String.Empty Then
            QText.Text = optionText
        End If
        ' Nothing for a Date is the minimum DateTime, so an omitted default and an explicitly
        ' passed 01/01/0001 both become today.
        If defDate.Equals(Nothing) Then
            defDate = Today()
        End If
        Eingabe.EditValue = defDate

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        ' The caller distinguishes confirm from cancel only through this result.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class

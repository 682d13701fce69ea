''' <summary>
''' A modal dialog for entering a whole number, with an optional caption, prompt text and maximum
''' input length set at construction. The caller reads or presets the number through Value and
''' learns from DialogResult whether OK or Cancel closed the form. When the prompt label resizes,
''' the form is widened if the label overflows the panel, and the label is recentred.
''' </summary>
Public Class DlgEingabeValue


    ''' <summary>
    ''' Eingegebene Anzahl
    ''' </summary>
    Friend Property Value As Integer
        Get
            Return Eingabe.EditValue
        End Get
        Set(ByVal Value As Integer)
            Eingabe.EditValue = Value
        End Set
    End Property

    ''' <summary>
    ''' Text zum Anzeigen auf dem Form
    ''' </summary>
    Friend Property Comment As String
        Get
            Return QText.Text
        End Get
        Set(ByVal Value As String)
            QText.Text = Value
        End Set
    End Property

    Public Sub New(Optional ByVal headerText As String = "",
                   Optional ByVal optionText As String = "",
                   Optional ByVal maxLength As Integer = 0)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If headerText <> String.Empty Then
            Me.Text = headerText
        End If

        If optionText <> String.Empty Then
            Comment = optionText
        End If

        If maxLength > 0 Then
            Eingabe.Properties.MaxLength = maxLength
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        ' DialogResult is set before Close so that a ShowDialog caller gets OK back.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub QText_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles QText.SizeChanged
        Dim StringCenter As Point = QText.Location
        Dim x As Integer
        ' Widening happens only when the label's right edge passes the panel; for example, a label
        ' 300 wide at X 20 in a 280-wide panel makes the form 316 wide.
        If Panel.Width < (QText.Width + StringCenter.X) Then
            Dim s As Size = Me.Size
            s.Width = QText.Width + 16
            Me.Size = s
        End If
        ' The division gives a Double that is rounded to even when stored as an Integer; a panel
        ' 280 wide with a label 101 wide gives 89.5, which becomes 90.
        x = (Panel.Width - QText.Width) / 2
        StringCenter.X = x
        QText.Location = StringCenter
    End Sub
End Class

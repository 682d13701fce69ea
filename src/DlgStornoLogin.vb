''' <summary>
''' Modal dialog that asks for a password before a cancellation and exposes it through Passphrase
''' once OK succeeds. Enter in the password box, or Enter on the form when the scanner lookup
''' returns no code, runs the same OK path; an empty entry is refused with an error balloon and the
''' dialog stays open.
''' </summary>
Public Class DlgStornoLogin
    Public ReadOnly Property Passphrase() As String
        Get
            Return ps
        End Get
    End Property

    Private balloon As CMsgBallon

    ''' <summary>
    ''' Set by OK before the empty check, so a refused attempt leaves it empty.
    ''' </summary>
    Private ps As String
    ''' <summary>
    ''' Holds the typed text while the form is inactive; Activated puts it back.
    ''' </summary>
    Private ah As String

    Public Sub New(Optional additionalHeaderText As String = "")
        InitializeComponent()
        CScan.Create().Init()
        PWPanel.Visible = True
        If additionalHeaderText <> "" Then
            StdText.Text = additionalHeaderText
        End If
    End Sub

    Private Sub MA_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            OK_Button_Click(OK_Button, Nothing)
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim msg As String
        ' Captured before the box is cleared; the balloon is placed 100 pixels above this point.
        Dim location As Point = New Point(Pass.Location)
        If Not PWPanel.Visible Then
            Return
        End If

        ps = Pass.Text
        ' The box is cleared whether or not the entry is accepted.
        Pass.Text = ""
        If ps = String.Empty Then
            msg = "Leere Passworte sind nicht zugelassen." + vbCr + vbCr + "Bitte wiederholen Sie die Eingabe oder" + vbCr + "brechen Sie den Stornovorgang ab."
            balloon = CMsgBallon.Create(Pass, msg, ToolTipIcon.Error, "Fehler!")
            balloon.Position(location.X, location.Y - 100)
            ' The error balloon stays up for 4000 ms unless the box regains focus first.
            balloon.Show(4000, True)
            Return
        End If
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Pass.Text = ""
        Me.Close()
    End Sub

    Private Sub DlgStornoLogin_Load(sender As Object, e As EventArgs) Handles Me.Load
        Pass.Focus()
    End Sub

    Private Sub DlgStornoLogin_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Not Pass.Focused Then
            Dim scan As CScan = CScan.Create
            Dim code As String = scan.GetCode(e.KeyValue)
            ' A key the scanner maps to a non-empty code does nothing here; otherwise only Enter
            ' (13) triggers OK.
            If code IsNot Nothing And code <> "" Then
            Else
                If e.KeyValue = 13 Then
                    OK_Button_Click(OK_Button, New System.EventArgs)
                End If
            End If
        Else
            If e.KeyValue = 13 Then
                OK_Button_Click(OK_Button, New System.EventArgs)
            End If
        End If

    End Sub

    Private Sub Pass_Enter(sender As Object, e As System.EventArgs) Handles Pass.Enter
        ' Hides an earlier error balloon when the user returns to the box.
        If balloon IsNot Nothing Then
            balloon.Hide()
        End If
    End Sub

    Private Sub DlgUserLogin_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        ' Blanks the box while another window is active.
        ah = Pass.Text
        Pass.Text = ""
    End Sub

    Private Sub DlgUserLogin_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Pass.Text = ah
    End Sub
End Class

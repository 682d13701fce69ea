''' <summary>
''' Modal single-line text prompt whose title, question text, length limit and Cancel button are set
''' through the constructor; the entered text is read through Value after closing. When the entry is
''' obligatory, OK closes the dialog only once the text holds something beyond spaces, dots, commas
''' and hyphens. With the Cancel button hidden, FormClosing blocks every close that is not OK, so
''' the user cannot leave without confirming.
''' </summary>
Public Class DlgEingabetext
    Private obligatory As Boolean

    Friend ReadOnly Property Value() As String
        Get
            Return Eingabe.Text
        End Get
    End Property

    Public Sub New(Optional ByVal headerText As String = "",
                   Optional optionText As String = "",
                   Optional ByVal maxLength As Integer = 0,
                   Optional showCancel As Boolean = True,
                   Optional neededEntry As Boolean = True)
        Me.InitializeComponent()

        ' Empty texts and a maxLength of 0 keep the designer's defaults.
        If headerText <> String.Empty Then
            Me.Text = headerText
        End If

        If optionText <> String.Empty Then
            Me.QText.Text = optionText
        End If

        If maxLength > 0 Then
            Me.Eingabe.Properties.MaxLength = maxLength
        End If

        If Not showCancel Then
            Me.Cancel_Button.Visible = False
        End If

        obligatory = neededEntry
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        ' Example: " -." trims to empty and is rejected when the entry is obligatory, while "a" is
        ' accepted.
        If Not obligatory OrElse (Me.Eingabe.Text <> "" AndAlso Me.Eingabe.Text.Trim(" "c, "."c, ","c, "-"c) <> "") Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("Die Eingabe eines Textes ist Pflicht.")
            ' None keeps the form open so the user can correct the entry.
            Me.DialogResult = System.Windows.Forms.DialogResult.None
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DlgEingabetext_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult <> Windows.Forms.DialogResult.OK AndAlso Not Cancel_Button.Visible Then
            e.Cancel = True
        End If
    End Sub
End Class

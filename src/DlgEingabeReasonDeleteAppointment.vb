''' <summary>
''' A dialog that asks for a reason text. A radio group of preset reasons copies the chosen item's
''' description into a hidden text box, while the fifth item shows the box for free entry. OK checks
''' the text when entry is required, and Value hands the text to the caller.
''' </summary>
Public Class DlgEingabeReasonDeleteAppointment


    Private obligatory As Boolean

    Public Sub New(Optional ByVal headerText As String = "", Optional ByVal optionText As String = "", Optional ByVal maxLength As Integer = 0, Optional ByVal showCancel As Boolean = True, Optional ByVal neededEntry As Boolean = True)
        InitializeComponent()
        If headerText <> String.Empty Then
            Me.Text = headerText
        End If
        If optionText <> String.Empty Then
            QText.Text = optionText
        End If
        If maxLength > 0 Then
            Eingabe.Properties.MaxLength = maxLength
        End If
        If showCancel = False Then
            Cancel_Button.Visible = False
        End If
        ' This flag alone decides whether OK_Button_Click checks the text.
        obligatory = neededEntry
        ' Preselects the first preset's description, so OK passes without any selection change.
        Eingabe.Text = edReasons.Properties.Items(0).Description
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles Ok_Button.Click
        ' Text made only of spaces, periods, commas and hyphens, such as " - .", trims to empty
        ' and is rejected.
        If obligatory = False OrElse (Eingabe.Text <> "" AndAlso Eingabe.Text.Trim({" "c, "."c, ","c, "-"c}) <> "") Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("Die Eingabe eines Textes ist Pflicht.")
        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DlgEingabetext_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' With Cancel hidden, any close without an OK result is cancelled.
        If Me.DialogResult <> DialogResult.OK AndAlso Not Cancel_Button.Visible Then
            e.Cancel = True
        End If
    End Sub

    Friend ReadOnly Property Value() As String
        Get
            Return Me.Eingabe.Text
        End Get
    End Property

    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles edReasons.SelectedIndexChanged
        Select Case edReasons.SelectedIndex
            ' Index 4, the fifth item, clears the box so no preset text remains.
            Case 4
                Eingabe.Visible = True
                Eingabe.Text = ""
            Case Else
                Eingabe.Visible = False
                Eingabe.Text = edReasons.Properties.Items(edReasons.SelectedIndex).Description
        End Select
    End Sub


End Class

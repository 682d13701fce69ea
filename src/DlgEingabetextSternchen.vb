''' <summary>
''' Collects a text entry in a dialog whose title, prompt, length limit, Cancel visibility and
''' required flag come from the constructor. OK closes the dialog with an OK result unless an entry
''' is required and the text holds only spaces, periods, commas or hyphens; in that case a message
''' is shown and the dialog stays open. While Cancel is hidden, every close other than OK is
''' refused.
''' </summary>
Public Class DlgEingabetextSternchen
    Private obligatory As Boolean

    Friend ReadOnly Property Value As String
        Get
            Return Me.Eingabe.Text

        End Get
    End Property

    '' Initialize component;
    ''    IF headerText is a valued string THEN adapt it to the dialog and IF optionText is a valued string THEN adapt it to the dialog.
    Public Sub New(Optional ByVal headerText As String = "", _
                   Optional ByVal optionText As String = "", _
                   Optional ByVal maxLength As Integer = 0,  _
                   Optional ByVal showCancel As Boolean = True, _
                   Optional ByVal neededEntry As Boolean = True)

        '' This call is required by the designer.
        InitializeComponent()
        If headerText <> String.Empty Then Me.Text = headerText
        If optionText <> String.Empty Then Me.QText.Text = optionText
        If maxLength > 0 Then Me.Eingabe.Properties.MaxLength = maxLength
        If showCancel = False Then Me.Cancel_Button.Visible = False
        Me.obligatory = neededEntry

    End Sub

#Region "OK_Button"

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        ' For example, "-, ." trims to empty and is rejected, while " a." trims to "a" and is
        ' accepted; tabs are not trimmed.
        If Not Me.obligatory OrElse (Me.Eingabe.Text <> "" AndAlso _
           Me.Eingabe.Text.Trim(CChar(" "), CChar("."), CChar(","), CChar("-")) <> "") Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            MsgBox("Die Eingabe eines Textes ist Pflicht.")
        End If

    End Sub

#End Region

#Region "Cancel_Button"

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub

#End Region

#Region "FormClosing"

    Private Sub DlgEingabetext_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult <> DialogResult.OK Then
            ' With Cancel visible, other ways of closing are allowed and the result is not OK.
            If Not Me.Cancel_Button.Visible Then
                e.Cancel = True
            End If
        End If

    End Sub

#End Region

End Class

' A modal dialog that shows a prompt and an input editor with an optional list of choices, where
' the caller can preset the text through Value and read it back after the OK or Cancel button sets
' DialogResult and closes the form.
Imports DevExpress.XtraEditors

Public Class DlgEingabeAuswahl

    Friend Property Value() As String
        Get
            Return Eingabe.Text
        End Get
        Set(ByVal value As String)
            Eingabe.Text = value
        End Set
    End Property

    Public Sub SetComboValues(ByVal values As String())
        Eingabe.Properties.Items.Clear()
        Eingabe.Properties.Items.AddRange(values)
        ' Selects the first entry so that Value returns it unless the user picks or types
        ' something else.
        Eingabe.SelectedIndex = 0
    End Sub

    Public Sub New(Optional ByVal headerText As String = "", Optional ByVal optionText As String = "", Optional ByVal maxLength As Integer = 0)
        InitializeComponent()
        ' Empty header or option text keeps the caption and prompt set in the designer.
        If (headerText <> String.Empty) Then
            Me.Text = headerText
        End If
        If (optionText <> String.Empty) Then
            QText.Text = optionText
        End If
        ' A maxLength of zero or less keeps the editor's existing length limit.
        If maxLength > 0 Then
            CType(Eingabe.Properties, Repository.RepositoryItemTextEdit).MaxLength = maxLength
        End If
    End Sub


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class

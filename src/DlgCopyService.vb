' Dialog for copying a service: it opens with an existing service's name, price and price list,
' lets the user edit them, and exposes the edited values through read-only properties. Two
' controls rewrite the name. The variant selector swaps or appends a length word (kurz, mittel,
' lang), and the check box adds or removes a bracketed price-list tag. Callers should read the
' properties after the dialog closes with OK.
Imports DevExpress.XtraEditors

Public Class DlgCopyService


    Public ReadOnly Property serviceName As String
        Get
            Return edName.Text
        End Get
    End Property

    Public ReadOnly Property servicePrice As Decimal
        Get
            ' CDec turns an empty editor value (Nothing) into 0.
            Return CDec(edPrice.EditValue)
        End Get
    End Property

    Public ReadOnly Property servicePriceList As Integer
        Get
            Return CInt(edPricelist.EditValue)
        End Get
    End Property

    ''' <summary>
    ''' Seeds the three editors, so the properties return the passed values unless the user edits
    ''' them.
    ''' </summary>
    Public Sub New(ByVal servName As String, ByVal servPrice As Decimal, ByVal pricelist As Integer)

        ' Dieser Aufruf ist fur den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        edName.Text = servName
        edPrice.EditValue = servPrice
        edPricelist.EditValue = pricelist

    End Sub


    Private Sub edVariant_SelectedIndexChanged(sender As Object, e As EventArgs) Handles edVariant.SelectedIndexChanged
        Dim varIdx As Object = edVariant.EditValue

        ' Index 0 leaves the name unchanged.
        If varIdx = 0 Then
            Return
        End If

        ' Example: "Massage lang" becomes "Massage kurz", and "Massage" becomes "Massage (kurz)".
        ' Replace is case-sensitive and also matches inside longer words.
        If varIdx = 1 Then ' kurz
            If edName.Text.Contains("mittel") Then
                edName.Text = edName.Text.Replace("mittel", "kurz")
            End If
            If edName.Text.Contains("lang") Then
                edName.Text = edName.Text.Replace("lang", "kurz")
            End If
            If Not edName.Text.Contains("kurz") Then
                edName.Text = edName.Text + " (kurz)"
            End If
        ElseIf varIdx = 2 Then ' mittel
            If edName.Text.Contains("kurz") Then
                edName.Text = edName.Text.Replace("kurz", "mittel")
            End If
            If edName.Text.Contains("lang") Then
                edName.Text = edName.Text.Replace("lang", "mittel")
            End If

            If Not edName.Text.Contains("mittel") Then
                edName.Text = edName.Text + " (mittel)"
            End If
        ElseIf varIdx = 3 Then ' lang
            If edName.Text.Contains("kurz") Then
                edName.Text = edName.Text.Replace("kurz", "lang")
            End If
            If edName.Text.Contains("mittel") Then
                edName.Text = edName.Text.Replace("mittel", "lang")
            End If
            If Not edName.Text.Contains("lang") Then
                edName.Text = edName.Text + " (lang)"
            End If
        End If

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' DialogResult is set before Close so the caller's ShowDialog returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DlgCopyService_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Loads the price-list lookup table before the control captions are translated.
        Me.Preisliste_luTableAdapter.Fill(Me.Sms_pro_serviceDataSet.preisliste_lu)

        Me.Preisliste_luTableAdapter.Fill(Me.Sms_pro_serviceDataSet.preisliste_lu)

        ' sprachunabhängig machen
        LocalizationManager.translateComponents(Me, "service.cfg")
    End Sub


    Private Sub edPricelist_EditValueChanged(sender As Object, e As EventArgs) Handles edPricelist.EditValueChanged

    End Sub

    Private Sub PriceListToNameCheck_CheckedChanged(sender As Object, e As EventArgs) Handles PriceListToNameCheck.CheckedChanged
        ' serviceText(0) is the text before the first "[".
        Dim serviceText As String() = Split(edName.Text, "[")


        If PriceListToNameCheck.Checked Then
            If serviceText.Count > 1 Then
                If edName.Text.EndsWith("]") Then
                    ' Example: "Pflege [Alt]" with the price list "Standard" shown becomes "Pflege
                    ' [Standard]".
                    edName.Text = String.Format("{0} [{1}]", serviceText(0).TrimEnd(" "c), edPricelist.Text)
                Else
                    Dim cutStrings As String() = Split(serviceText(1), "]")
                    If cutStrings.Count > 1 Then
                        ' Keeps text after the closing bracket: "Pflege [Alt] extra" gives
                        ' cutStrings(1) = " extra", so the name becomes "Pflege [Standard] extra".
                        edName.Text = String.Format("{0} [{1}]{2}", serviceText(0).TrimEnd(" "c), edPricelist.Text, cutStrings(1))
                    Else
                        edName.Text = String.Format("{0} [{1}]", serviceText(0).TrimEnd(" "c), edPricelist.Text)
                    End If
                End If
            Else
                ' A name without "[" simply gets the tag appended.
                edName.Text = String.Format("{0} [{1}]", edName.Text, edPricelist.Text)
            End If
        Else
            If serviceText.Count > 1 Then
                ' Unchecking drops everything from the first "[" on, including any text after "]".
                edName.Text = serviceText(0).TrimEnd(" "c)
            End If
        End If

    End Sub
End Class

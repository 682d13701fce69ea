' Stand-in for a manufacturer's plug-in (outside code that can't be had): the colour formula dialog.
Imports SalonpilotPluginInterface

''' <summary>
''' Composes a colour formula from the manufacturer's shades: up to three shades with their amounts in grams,
''' and the developer strength with its mixing ratio. The developer amount follows from the colour amount.
''' </summary>
Friend Class ColorFormulaDialog
    Inherits Form

    Friend Shared ReadOnly Shades As String() = {"5/0", "6/0", "6/1", "7/0", "7/1", "7/43", "8/0", "8/1", "9/0", "9/1", "10/0", "0/88"}
    Friend Shared ReadOnly Developers As String() = {"1,9 %", "3 %", "6 %", "9 %", "12 %"}
    Friend Shared ReadOnly Ratios As String() = {"1:1", "1:1,5", "1:2"}

    Private ReadOnly shadeBoxes(2) As ComboBox
    Private ReadOnly amountBoxes(2) As NumericUpDown
    Private ReadOnly developerBox As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly ratioBox As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}

    Friend Property Formula As CFormula

    Public Sub New()
        Text = "Farbrezeptur " & Plugin.ManufacturerName
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MinimizeBox = False
        MaximizeBox = False
        ClientSize = New Size(360, 230)
        For i As Integer = 0 To 2
            shadeBoxes(i) = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(110, 15 + i * 32), .Width = 110}
            shadeBoxes(i).Items.Add("")
            shadeBoxes(i).Items.AddRange(Shades)
            shadeBoxes(i).SelectedIndex = 0
            amountBoxes(i) = New NumericUpDown With {.Location = New Point(230, 15 + i * 32), .Width = 70, .Maximum = 500, .Increment = 5}
            Controls.Add(New Label With {.Text = "Farbe " & (i + 1), .Location = New Point(15, 18 + i * 32), .AutoSize = True})
            Controls.Add(New Label With {.Text = "g", .Location = New Point(305, 18 + i * 32), .AutoSize = True})
            Controls.Add(shadeBoxes(i))
            Controls.Add(amountBoxes(i))
        Next
        developerBox.Items.AddRange(Developers)
        developerBox.SelectedIndex = 2
        developerBox.Location = New Point(110, 115)
        ratioBox.Items.AddRange(Ratios)
        ratioBox.SelectedIndex = 0
        ratioBox.Location = New Point(110, 147)
        Controls.Add(New Label With {.Text = "Entwickler", .Location = New Point(15, 118), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Mischung", .Location = New Point(15, 150), .AutoSize = True})
        Controls.Add(developerBox)
        Controls.Add(ratioBox)
        Dim ok As New Button With {.Text = "OK", .Location = New Point(170, 190), .DialogResult = DialogResult.OK}
        Dim cancel As New Button With {.Text = "Abbrechen", .Location = New Point(260, 190), .DialogResult = DialogResult.Cancel}
        AddHandler ok.Click, Sub() Formula = Compose()
        Controls.Add(ok)
        Controls.Add(cancel)
        AcceptButton = ok
        CancelButton = cancel
    End Sub

    Private Function Compose() As CFormula
        Dim shades As New List(Of KeyValuePair(Of String, Decimal))
        For i As Integer = 0 To 2
            shades.Add(New KeyValuePair(Of String, Decimal)(CStr(shadeBoxes(i).SelectedItem), amountBoxes(i).Value))
        Next
        Return BuildFormula(shades, CStr(developerBox.SelectedItem), CStr(ratioBox.SelectedItem))
    End Function

    ''' <summary>
    ''' The formula of the shades chosen (empty shades or 0 g are left out); the developer reads e.g. "6 % 60g"
    ''' for 60 g of colour mixed 1:1.
    ''' </summary>
    Friend Shared Function BuildFormula(ByVal shades As List(Of KeyValuePair(Of String, Decimal)), ByVal developer As String, ByVal ratio As String) As CFormula
        Dim f As New CFormula
        For Each s In shades
            If s.Key <> "" AndAlso s.Value > 0 Then f.Colors.Add(New CReceipeColor(s.Key, s.Value))
        Next
        Dim factor As Decimal = Decimal.Parse(ratio.Substring(ratio.IndexOf(":"c) + 1), New Globalization.CultureInfo("de-DE"))
        Dim colourGrams As Decimal = f.Colors.Sum(Function(c) c.Amount)
        f.Developer = String.Format("{0} {1:0.#}g", developer, colourGrams * factor)
        Return f
    End Function

End Class

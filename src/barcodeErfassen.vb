''' <summary>
''' A dialog for capturing a barcode and, optionally, a quantity, which enables OK only for 8-, 12-
''' or 13-digit input whose check digit passes for 12 or 13 digits. The constructor decides whether
''' the quantity field is visible. Shown focuses that field or the barcode field, then reruns the
''' barcode validation so a preset Barcode is judged at once. The validation handler drives the OK
''' button, the decoded code text, the warning and the length hint colours. Pressing Enter in the
''' barcode field accepts like OK.
''' </summary>
Public Class barcodeErfassen
    Private pos As Point
    Public Sub New(Optional ByVal AskForAmount As Boolean = False)
        InitializeComponent()
        AnzahlTextBox.Visible = AskForAmount
        AnzahlLabel.Visible = AskForAmount
    End Sub

    Friend Property Amount As Integer
        Get
            ' CInt turns a Nothing EditValue into 0, so an unset quantity reads as 0.
            Return CInt(AnzahlTextBox.EditValue)
        End Get
        Set(value As Integer)
            AnzahlTextBox.EditValue = value
        End Set
    End Property

    Friend Property Barcode As String
        Get
            Return barcodenummer.Text
        End Get
        Set(value As String)
            barcodenummer.Text = value
        End Set
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
        pos = Me.Location
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
        pos = Me.Location
    End Sub

    Private Sub Dlg_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If AnzahlTextBox.Visible Then
            AnzahlLabel.Visible = True
            AnzahlTextBox.Focus()
            AnzahlTextBox.SelectAll()
        Else
            AnzahlLabel.Visible = False
            Me.barcodenummer.Focus()
            Me.barcodenummer.SelectAll()
        End If
        ' OK starts disabled and is then set from the Barcode already present when showing.
        OK_Button.Enabled = False
        barcodenummer_EditValueChanged(barcodenummer, EventArgs.Empty)
    End Sub

    Private Sub barcodenummer_EditValueChanged(sender As Object, e As EventArgs) Handles barcodenummer.EditValueChanged
        Dim len As Integer = barcodenummer.Text.Length
        Warning.Visible = False
        ' Only these three lengths can enable OK; 8 digits pass without any check-digit test here.
        If len = 13 Or len = 12 Or len = 8 Then
            OK_Button.Enabled = True
            Dim OutCode As New CBarCode(barcodenummer.Text)
            Code.Text = OutCode.Code
            If len = 13 Then
                ' A 13-digit entry must match the EAN that CBarCode builds from it; any difference
                ' is treated as a wrong last digit, and OK stays disabled.
                If barcodenummer.Text <> OutCode.EAN Then
                    Warning.Text = "Letzte Ziffer des Barcodes falsch." + vbCrLf + "Bei 13 Ziffern ist korrekt: " + OutCode.GetCorrectCheckSum()
                    Warning.Visible = True
                    OK_Button.Enabled = False
                End If
            ElseIf len = 12 Then
                If Not OutCode.IsBarcode() Then
                    Warning.Text = "Letzte Ziffer des Barcodes falsch." + vbCrLf + "Bei 12 Ziffern ist korrekt: " + OutCode.GetCorrectCheckSum()
                    Warning.Visible = True
                    OK_Button.Enabled = False
                End If
            End If
        Else
            OK_Button.Enabled = False
            Code.Text = ""
            L1.ForeColor = Color.Black
            L2.ForeColor = Color.Black
            L3.ForeColor = Color.Black
            ' The red label hints at the length reached, e.g. 5 digits colour L2, while 7, 9 to 11
            ' and 14 or more all fall to Case Else and colour L3.
            Select Case len
                Case 0 To 2
                    L1.ForeColor = Color.Red
                Case 3 To 6
                    L2.ForeColor = Color.Red
                Case Else
                    L3.ForeColor = Color.Red
            End Select
        End If
    End Sub

    Private Sub artikel_neu_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub barcodeErfassen_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Barcode_hilfe_countryTableAdapter.Fill(Me.Sms_pro_systemDataSet.barcode_hilfe_country)
        ' Point.IsEmpty is true only for (0,0), so the default position is kept until pos holds
        ' another location.
        If Not pos.IsEmpty Then Me.Location = pos
    End Sub

    Private Sub AnzahlTextBox_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        ' Enter moves on to the barcode field only once a quantity has been typed.
        If e.KeyCode = Keys.Enter And AnzahlTextBox.Text <> "" Then barcodenummer.Focus()
    End Sub

    Private Sub barcodenummer_Key(sender As Object, e As KeyEventArgs) Handles barcodenummer.KeyUp
        ' Enter submits only while OK is enabled, so it obeys the same validation as the button.
        If e.KeyCode = Keys.Enter And barcodenummer.Text <> "" And OK_Button.Enabled Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
            pos = Me.Location
        End If
    End Sub

End Class

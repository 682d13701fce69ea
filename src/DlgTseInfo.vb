''' <summary>
''' Shows the TSE details passed to the constructor, an online/offline indicator taken from a shared
''' application flag, and a warning when the certificate's expiry date has passed.
''' </summary>
Public Class DlgTseInfo
    Public Sub New(ByVal manufacturer As String, ByVal serial As String, certificate As String, expires As Date, serialSalonpilot As String)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' The flag is read only during construction, and nothing in this class refreshes the
        ' indicator afterwards.
        Dim TseOnline = ApplicationFrame.TseOnlineFlag
        If TseOnline Then
            Online.BackColor = Color.Green
            OnlineText.Text = "Die TSE ist ONLINE"
        Else
            Online.BackColor = Color.Red
            OnlineText.Text = "Die TSE ist OFFLINE"
        End If
        ' A certificate that expires today still counts as valid, because only dates strictly
        ' before GlobalCache.Today show the warning.
        If expires < GlobalCache.Today Then CertText.Visible = True
        edSerialSp.EditValue = serialSalonpilot
        edManufacturer.EditValue = manufacturer
        edSerial.EditValue = serial
        edCertificateId.EditValue = certificate
        edCertificateExpires.EditValue = expires.ToString
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles Ok_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs)
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub


End Class

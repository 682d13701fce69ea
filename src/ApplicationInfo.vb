Public NotInheritable Class ApplicationInfo

    Private Sub ApplicationInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Initialisieren Sie die Formulartext.
        Version.Text = System.String.Format(Version.Text, _
            My.Application.Info.Version.Major, _
            My.Application.Info.Version.Minor, _
            My.Application.Info.Version.Build, _
            My.Application.Info.Version.Revision)

        Copyright.Text = My.Application.Info.Copyright
        Dim images As Image() = GetSELogos()
        ' Only slot 1 is filled, so it stays Nothing when no plugin verifies.
        If Not images(1) Is Nothing Then
            SpecialEditionImage.Image = images(1)
        End If
        SerialNo.Text = String.Format("S/N: {0}", DravaNia.SalonPilot.MyApplication.SerialNumber())

    End Sub


    Private Sub ApplicationInfo_Click(sender As Object, e As EventArgs) Handles Me.Click
        Me.Close()
    End Sub

    Private Function GetSELogos() As Image()
        Dim logos = New Image(2) {}

        Dim plugins = CPlugInConnector.GetPluginsForFunction("SESerial")
        If plugins IsNot Nothing Then
            For Each plugin In plugins
                Dim sv As New CSpecialEditionSerialVerifier(plugin.SESerial)
                If sv.verify() Then
                    ' Each verifying plugin overwrites slot 1, so the last one wins.
                    logos(1) = plugin.GetProgramSELogo(New Size(110, 110))
                End If
            Next
        End If

        Return logos
    End Function

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim loc1 = CastLabel.Location
        ' With a 40-pixel label, Y falls by 2 per tick until it reaches -40, then restarts at the
        ' panel's bottom.
        If loc1.Y <= -CastLabel.Height Then
            loc1.Y = CastPanel.Height
        Else
            loc1.Y = loc1.Y - 2
        End If
        CastLabel.Location = loc1

    End Sub


    Private Sub CastLabel_Click(sender As Object, e As EventArgs) Handles CastLabel.Click
        Timer1.Enabled = Not Timer1.Enabled
    End Sub
End Class

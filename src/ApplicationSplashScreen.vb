Public NotInheritable Class ApplicationSplashScreen

    ''' <summary>
    ''' The Version label's design-time text serves as the format string, with placeholders 0 to 3
    ''' taking major, minor, build and revision.
    ''' </summary>
    Private Sub ApplicationSplashScreen_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Title setzen
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' An empty title falls back to the assembly name without extension.
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Version setzen
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)

        ' Copyright-Info setzen
        Copyright.Text = My.Application.Info.Copyright

    End Sub

End Class

''' <summary>
''' Dialog that shows how many updates are available and returns the user's choice through
''' DialogResult: Yes to load and install now, OK to load later, Ignore to stop checking.
''' </summary>
Public Class DlgUpdateSalonpilot

    Private noUpdates As Int32
    Private _cntUpdates As Integer

    ''' <summary>
    ''' countUpd only fills the label text and is not stored.
    ''' </summary>
    Public Sub New(countUpd as Integer)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.LabelText.Text = string.Format("{0} Updates für salonpilot vorhanden.", countUpd)
        End Sub


    Private Sub cmdLoadInstall_Click(sender As Object, e As EventArgs) Handles cmdLoadInstall.Click
        Me.DialogResult = DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub cmdLoadLater_Click(sender As Object, e As EventArgs) Handles cmdLoadLater.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdIgnore_Click(sender As Object, e As EventArgs) Handles cmdIgnore.Click
        Me.DialogResult = DialogResult.Ignore
        ' Saves False under the CheckForUpdates profile key before closing.
        CConfiguration.SysSetProfile(Of Boolean)("CheckForUpdates", False, "")
        Me.Close()
    End Sub

End Class

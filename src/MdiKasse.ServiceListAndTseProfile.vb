' Handles the cash-register form's service list and stores TSE settings. The +/- keys,
' context-menu entries and toggle helpers use MyCreditList.FindRow to link a service row to its
' invoice position through interne_artikel_nr. They then book a new position (BucheAuswahl), raise
' or lower an existing one (IncAuswahl, DecAuswahl), and keep the grid row's selection flag in
' step. TseProfileValues loads and saves TSE settings, sending PIN-type values through the
' encrypted profile calls and everything else through plain ones. StringExtensions adds ASCII,
' Base64 and encryption helpers for strings.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class MdiKasse
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Numbered in order starting at 1, so no member has the value 0.
    ''' </summary>
    Private Enum ESteps
        Stylist = 1
        Customer = 2
        Positions = 3
        Finish = 4
    End Enum

    ''' <summary>
    ''' Category value passed to MyCreditList.FindRow. DL_KeyPress searches under the current
    ''' Category, while simplyToggleService always searches under Normal.
    ''' </summary>
    Private Enum ECategory
        Normal = 0
        Withdraw = 255
    End Enum

    ''' <summary>
    ''' DL keypess events
    ''' </summary>
    ''' <remarks>
    ''' Those events need to handled here because of declaration sequence errors. That's the reason why they aren't in mdi_kasse_dl.vb
    ''' </remarks>
    Private Sub DL_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DLGrid.KeyPress
        'expect +/- to increase/decrease service
        If e.KeyChar = "+" OrElse e.KeyChar = "-" Then
            ' The selected row and its DataRow are read before the row count is checked.
            Dim row As Integer = serviceListGrid.GetSelectedRow
            Dim dr As DataRow = serviceListGrid.GetRow(row)
            Dim interne_artikel_nr As String = ""
            Dim rowCount As Integer = serviceListGrid.RowCount
            If rowCount > 0 Then
                Try
                    Dim findRow As Integer

                    Try
                        ' Moves focus to the DL grid view's second column. A failure here is
                        ' swallowed so the key handling still goes on.
                        Dim c1 As Object = DLGridView.Columns(1)
                        If c1 IsNot Nothing Then
                            DLGridView.FocusedColumn = CType(c1, GridColumn)
                        End If
                    Catch ex As Exception
                    End Try


                    interne_artikel_nr = dr("interne_artikel_nr")
                    ' FindRow returns -1 when no position for this article exists in the current
                    ' category. That result decides between a new booking and an increment.
                    findRow = MyCreditList.FindRow(interne_artikel_nr, Category, False)
                    If e.KeyChar = "+" Then
                        'a row is pressed and the "+" key: make a booking
                        If findRow = -1 Then
                            BucheAuswahl(serviceListGrid, 0)
                        Else
                            'find the row in position and increase this position
                            IncAuswahl(findRow)
                        End If
                    ElseIf e.KeyChar = "-" Then
                        'a row is pressed and the "-" key: clear the selection
                        If Not DecAuswahl(findRow) Then
                            ' The row's selection flag is cleared only when DecAuswahl reports
                            ' False. Otherwise the row stays marked.
                            serviceListGrid(row) = False
                        End If
                    End If
                Catch
                    ' Any failure in the lookup or booking is shown as a faulty service record.
                    ' The balloon sits 40 px right and 20 px below the mouse in the sender's
                    ' client coordinates, so a mouse at (100, 50) gives a balloon at (140, 70).
                    Dim p As Point = New Point(CType(CType(sender, Control).PointToClient(MousePosition), Size))
                    PopupBalloon(sender, p.X + 40, p.Y + 20, "Diese Leistung beinhaltet ein fehlerhaftes Feld. Bitte in der Verwaltung der Dienstleistungen überprüfen und ändern.", ToolTipIcon.Warning, "Fehlerhafte Dienstleistung")
                End Try
            End If
        End If
    End Sub

    Private Sub UebernehmeServInPositionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UebernehmeServInPositionToolStripMenuItem.Click
        Try
            ' Books the selected row with the same call the '+' key uses for a new position.
            BucheAuswahl(serviceListGrid, 0)
        Catch
            MessageBox.Show("Diese Leistung beinhaltet ein fehlerhaftes Feld. Bitte in der Verwaltung der Dienstleistungen überprüfen und ändern.", "Fehlerhafte Dienstleistung", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub GeheZuDienstleistungToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GeheZuDienstleistungToolStripMenuItem.Click
        Try
            Dim row As Integer = serviceListGrid.GetSelectedRow
            ' Any error in reading the row or navigating is ignored, so the user stays on the cash
            ' screen.
            Dim interne_artikel_nr As String = serviceListGrid.GetRowColumnValue(row, "interne_artikel_nr")
            ApplicationFrame.this.GotoService(interne_artikel_nr)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Leistung so, wie sie ausgewählt ist übernehmen (Leertaste soll ausgewählt/abgewählt/neu auswählen)
    ''' </summary>
    Private Sub simplyAddService()
        Try
            Dim row As Integer = serviceListGrid.GetSelectedRow
            ' Books only when the row isn't already selected, so pressing Space again doesn't add
            ' a second position.
            If Not serviceListGrid(row) Then
                BucheAuswahl(serviceListGrid, 0)
            End If
        Catch ex As Exception
            MessageBox.Show("Diese Leistung beinhaltet ein fehlerhaftes Feld. Bitte in der Verwaltung der Dienstleistungen überprüfen und ändern.", "Fehlerhafte Dienstleistung", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Leistung ohne Mengensteuerung übernehmen/auswählen oder abwählen
    ''' </summary>
    ''' <param name="row">Auszuwählende/Abzuwählende Zeile</param>
    Private Sub simplyToggleService(row As Integer)
        If serviceListGrid(row) Then
            ' A negative result means the row is flagged but has no matching Normal position. In
            ' that case only the flag is cleared.
            Dim findRow As Integer = MyCreditList.FindRow(serviceListGrid.GetRowColumnValue(row, "interne_artikel_nr"), ECategory.Normal, False)
            If Not (findRow < 0) Then
                Dim practicePosition As CIncomePositionValue = MyCreditList.FindPositionObject(findRow)

                ' Decreasing by the full Amount empties the position: an amount of 3 is reduced by
                ' 3.
                Invoice.PositionAmountDecrease(practicePosition, practicePosition.Amount)

                serviceListGrid(row) = False

            Else
                serviceListGrid(row) = False
            End If
        Else
            BucheAuswahl(serviceListGrid, 0)
        End If
        ' Redraws the grid so the changed selection flags become visible.
        serviceListGrid.Redraw()
    End Sub
End Class

' ReSharper disable once InconsistentNaming
Public Class TseProfileValues
    Public Pin As String
    Public Puk As String
    Public TimeAdminPin As String
    Public ClientId As String
    Public Manufacturer As String
    Public ProcessDataVersion As String
    ''' <summary>
    ''' Holds the drive letter. It stays at the default Char when no drive is configured.
    ''' </summary>
    Public TseDrive As Char
    Public Successful As Boolean
    Public TseDriveAuto As Boolean

    Public Sub New()
    End Sub

    Public Sub WriteToConfig()
        WriteToConfig(Me)
    End Sub

    Public Sub ReadFromConfig()

        ' The application serial number is the fallback ClientId when no TSE client is stored.
        Dim serialNumber As String = DravaNia.SalonPilot.MyApplication.SerialNumber()

        ' PIN, PUK and time-admin PIN are read through the decrypting lookup, each with its own
        ' fallback.
        Pin = CConfiguration.SysGetProfileDecrypt("TSEPN", "12345", "")
        Puk = CConfiguration.SysGetProfileDecrypt("TSEPK", "123456", "")
        TimeAdminPin = CConfiguration.SysGetProfileDecrypt("TSETAPN", "98765", "")


        Dim driveString As String = CConfiguration.SysGetProfile(Of String)("DriveTSE", "", "")
        ' Keeps only the first character, so a stored "E:\" gives 'E'.
        If Not String.IsNullOrEmpty(driveString) Then TseDrive = driveString(0)
        ProcessDataVersion = CConfiguration.SysGetProfile(Of String)("ProcessDataVersionTSE", "V1", "")
        Manufacturer = CConfiguration.SysGetProfile(Of String)("TSEManufacturer", "SWISSBIT", "")

        ClientId = CConfiguration.SysGetProfile(Of String)("TSEClient", serialNumber, "")
        Successful = CConfiguration.SysGetProfile(Of Boolean)("TSESetupSuccessful", False, "")
        TseDriveAuto = CConfiguration.SysGetProfile(Of Boolean)("TSEDriveAuto", True, "")

    End Sub

    ''' <summary>
    ''' Creates an instance and fills it from configuration in one call.
    ''' </summary>
    Public Shared Function GetFromConfig() As TseProfileValues
        Dim tse As New TseProfileValues()
        tse.ReadFromConfig()
        Return tse
    End Function

    ''' <summary>
    ''' Writes the same keys ReadFromConfig reads. The three PIN-type values go through the
    ''' encrypting setter, and the rest are stored as plain profile values.
    ''' </summary>
    Public Shared Sub WriteToConfig(config As TseProfileValues)
        CConfiguration.SysSetProfileCrypted("TSEPN", config.Pin)
        CConfiguration.SysSetProfileCrypted("TSEPK", config.Puk)
        CConfiguration.SysSetProfileCrypted("TSETAPN", config.TimeAdminPin)
        ' The Char is stored as a one-character string, which ReadFromConfig turns back into a
        ' Char.
        CConfiguration.SysSetProfile(Of String)("DriveTSE", config.TseDrive, "")
        CConfiguration.SysSetProfile(Of Boolean)("TSEDriveAuto", config.TseDriveAuto, "")

        CConfiguration.SysSetProfile(Of String)("ProcessDataVersionTSE", config.ProcessDataVersion, "")
        CConfiguration.SysSetProfile(Of String)("TSEManufacturer", config.Manufacturer, "")
        CConfiguration.SysSetProfile(Of String)("TSEClient", config.ClientId, "")

        CConfiguration.SysSetProfile(Of Boolean)("TSESetupSuccessful", config.Successful, "")
    End Sub

End Class
''' <summary>
''' This module provides easy methods for transforming and encrypting/dencrypting strings to byte arrays and vice versa
''' </summary>
Module StringExtensions

    <Runtime.CompilerServices.Extension>
    Public Function ToByteArray(aString As String) As Byte()
        ' ASCII encoding produces one byte per character, and characters outside ASCII come out as
        ' '?'.
        Return Text.Encoding.ASCII.GetBytes(aString)
    End Function

    <Runtime.CompilerServices.Extension>
    Public Function Crypt(aString As String) As String
        ' Crypt and Decrypt each build a wrapper with the same passphrase, so one reverses the
        ' other. An empty input returns "" without calling the wrapper.
        Dim cryptWrapper As New CCryptWrapper("SMS Pro")
        If aString <> "" Then
            Return cryptWrapper.EncryptData(aString)
        Else
            Return ""
        End If
    End Function

    <Runtime.CompilerServices.Extension>
    Public Function Decrypt(aString As String) As String
        Dim cryptWrapper As New CCryptWrapper("SMS Pro")
        If aString <> "" Then
            Return cryptWrapper.DecryptData(aString)
        Else
            Return ""
        End If
    End Function

    <Runtime.CompilerServices.Extension>
    Public Function ToString(aByteArray As Byte()) As String
        ' Returns Base64 text of the whole array, not a decoded string. For example, bytes {1, 2,
        ' 3} give "AQID".
        Return Convert.ToBase64String(aByteArray, 0, aByteArray.Length)
    End Function

End Module

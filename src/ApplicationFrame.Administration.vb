' Partial form class holding the administration ribbon handlers, plus shared delegate types and a
' status enum for the signature device. One handler starts a remote-support executable from the
' program directory. Another sends all weekly statistics by email for the standard cash account. A
' third shows the signature device's serial, certificate and expiry data in a dialog.
Imports calrodex.DravaNia.SalonPilot
Imports SalonpilotPluginInterface
Imports DevExpress.XtraEditors

Partial Public Class ApplicationFrame
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Shared Member"


    Public Delegate Function NeedsUser() As Boolean
    Public Delegate Function CreateStatModule(ByVal id As Integer) As IStatisticModule
    Public Delegate Function UserGroup() As Integer

    ''' <summary>
    ''' Values are set explicitly, so their numbers stay the same even if members are reordered.
    ''' </summary>
    Public Enum TseStatus
        Online = 0
        Offline = 1
        NotNeeded = 2
    End Enum

#End Region


    '' Verwaltung
    ''--------------------------------------------------------------------------

    Private Sub RBarTeamViewerStart_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarTeamViewerStart.ItemClick
        Try
            Dim myProcess As Process

            ' If the file is missing, Process.Start throws, and the Catch below shows the message
            ' instead.
            Dim TeamViewer As String = CStr(CApplicationManager.ProgramDirectory + "\TeamViewerQS_de.exe")
            myProcess = System.Diagnostics.Process.Start(TeamViewer)
        Catch ex As Exception
            MsgBox("TeamViewer konnte nicht gestartet werden.")
        End Try

    End Sub

    Private Sub RBarSendWeeklyReports_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSendWeeklyReports.ItemClick
        ' This runs before CurrentCashAccount is read on the next line, so the exporter sees any
        ' account change it makes.
        SetStandardCashAccount(False)
        Dim statExporter As New CStatisticsExporter(CCashAccount.CurrentCashAccount, Me)
        statExporter.SendAllStatisticsWithEmailWithDialog()
    End Sub

    Private Sub RBarTseInfo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarTseInfo.ItemClick
        Try
            ' AndAlso short-circuits, so each member is read only after the one before it proved
            ' non-Nothing.
            If CTseManager.Manager IsNot Nothing AndAlso CTseManager.Manager.TseWrapper IsNot Nothing AndAlso CTseManager.Manager.TseWrapper.IsAvailable Then
                Dim serialnumber As String = CTseManager.Manager.TseWrapper.GetSerialNumber()
                Dim certId As String = CTseManager.Manager.TseWrapper.GetCertificateId()
                Dim certExpDate As Date = CTseManager.Manager.TseWrapper.GetCertificateExpirationDate()
                Dim softwareVersion As String = MyApplication.SerialNumber()
                ' Using disposes the dialog once the modal ShowDialog returns.
                Using dlgInfo As New DlgTseInfo("Swissbit", serialnumber, certId, certExpDate, softwareVersion)
                    dlgInfo.ShowDialog()
                End Using
            Else
                ' When the dialog cannot be shown, the manager's own check notifies the user.
                CTseManager.Manager.CheckTseAvailabilityAndNotifyUser()
            End If
        Catch ex As Exception
            ' Any exception from the device calls or the dialog ends here and is reported only by
            ' this generic message.
            MsgBox("Fehler beim TSE Zugriff.")
        End Try

    End Sub

End Class

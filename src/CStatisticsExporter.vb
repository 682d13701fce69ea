' Exports a chosen set of statistic modules as Excel files into a folder named after the period,
' then either mails them or leaves them in a folder the user picks. CreateAllStatistics prepares
' that folder and calls ExportStaticticModule once for each bit set in a flag mask. The public
' methods choose the period, the target folder and how the files are delivered. The
' AutoStatistics* profile keys hold the last send time and the period start; they are used to ask
' before the same period is sent twice. The cash account and parent form given to the constructor
' are shared by every export.
Imports System.IO

Public Class CStatisticsExporter
    ''' <summary>
    ''' Its ID is passed to each module factory in ExportStaticticModule.
    ''' </summary>
    Dim currentCashAccount As CCashAccountData
    ''' <summary>
    ''' Becomes the MDI parent of each temporary statistics window.
    ''' </summary>
    Dim parentForm As Form

    Public Sub New(ByVal cashAccount As CCashAccountData, parentForm As Form)
        currentCashAccount = cashAccount
        Me.parentForm = parentForm
    End Sub

    ''' <summary>
    ''' Returns the folder path on success, or an empty string after any export error, which callers
    ''' treat as failure; an error stops the remaining modules, and files already written stay in
    ''' the folder.
    ''' </summary>
    Private Function CreateAllStatistics(ByVal dateFrom As Date, ByVal dateUntil As Date, ByVal chosenDocuments As Integer, ByVal dirToExportFiles As String) As String
        ' The folder name holds both dates in the current culture's short date format, so repeated
        ' exports of one period reuse the same folder.
        Dim dirName As String = String.Format("{0}\Statistiken_{1:d}_{2:d}", dirToExportFiles, dateFrom, dateUntil)
        Dim dir As DirectoryInfo = New DirectoryInfo(dirName)
        'alle files im verzeichnis löschen damit wir alte ansichten nicht verschicken
        If dir.Exists Then
            ' Only the files directly in the folder are removed; subfolders are left as they are.
            For Each file As IO.FileInfo In dir.GetFiles
                file.Delete()
            Next
        End If

        Try
            'statistik module zum exportieren öffnen
            If chosenDocuments And 1 Then
                ' Every module is exported under the fixed employee name Advisor.
                ExportStaticticModule(AddressOf ModStatisticsProductNService.Create, "Advisor", dateFrom, dateUntil, dirName)
            End If
            If chosenDocuments And 2 Then
                ExportStaticticModule(AddressOf ModStatisticsTurnover.Create, "Advisor", dateFrom, dateUntil, dirName)
            End If

            If chosenDocuments And 4 Then
                ExportStaticticModule(AddressOf ModStatisticsEmployeeSuccess.Create, "Advisor", dateFrom, dateUntil, dirName)
            End If

            If chosenDocuments And 8 Then
                ExportStaticticModule(AddressOf ModStatisticsTopProducts.Create, "Advisor", dateFrom, dateUntil, dirName)
            End If

            If chosenDocuments And 16 Then
                ExportStaticticModule(AddressOf ModStatisticsCustomerView.Create, "Advisor", dateFrom, dateUntil, dirName)
            End If

            Return dirName
        Catch ex As Exception
            MsgBox(String.Format("Beim Export der Statistiken ist ein Fehler aufgetreten: {0}", ex.Message))
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Exports into a subfolder of the system temp path, attaches every file found there to a new
    ''' mail dialog, sends it and then deletes the folder with its contents. Returns False if no
    ''' folder came back or any step threw.
    ''' </summary>
    Public Function SendAllStatisticsWithEmail(ByVal dateFrom As Date, ByVal dateUntil As Date, ByVal mailAdrTo As String, ByVal mailSubject As String, ByVal mailContent As String, ByVal chosenDocuments As Integer) As Boolean
        Dim retVal As Boolean = True
        Dim dirToSaveFiles As String = IO.Path.GetTempPath()
        Try
            Dim dirName As String = CreateAllStatistics(dateFrom, dateUntil, chosenDocuments, dirToSaveFiles)
            'per email senden
            If Not String.IsNullOrEmpty(dirName) Then
                'neuen send mail dialog starten und die dateien anhängen
                Dim dir As DirectoryInfo = New DirectoryInfo(dirName)
                Using dlg = New DlgSendNewEmail
                    For Each file As IO.FileInfo In dir.GetFiles
                        dlg.AddAttachmentToMail(file.FullName)
                    Next
                    dlg.MailSubject = mailSubject
                    dlg.AdrTO = mailAdrTo
                    dlg.MailContent = mailContent
                    dlg.SendMail()
                End Using
                ' The folder is deleted only after the dialog is disposed, so the attached paths
                ' still exist while SendMail runs.
                dir.Delete(True)
            Else
                retVal = False
            End If
        Catch ex As Exception
            MsgBox(String.Format("Beim Export/Versenden der Statistiken ist ein Fehler aufgetreten: {0}", ex.Message))
            retVal = False
        End Try
        Return retVal
    End Function

    ''' <summary>
    ''' Asks for a target folder with a FolderBrowserDialog and exports into a period subfolder of
    ''' it.
    ''' </summary>
    Public Function SaveAllStatistics(ByVal dateFrom As Date, ByVal dateUntil As Date, ByVal mailAdrTo As String, ByVal mailSubject As String, ByVal mailContent As String, ByVal chosenDocuments As Integer) As Boolean
        Dim retVal As Boolean = True
        'frage wo man speichern möchte
        Dim dirToSaveFiles As String
        Using dlg As FolderBrowserDialog = New FolderBrowserDialog
            dlg.ShowDialog()
            dirToSaveFiles = dlg.SelectedPath
        End Using
        If Not String.IsNullOrEmpty(dirToSaveFiles) Then
            Dim dir As DirectoryInfo = New DirectoryInfo(dirToSaveFiles)
            If dir.Exists Then
                ' An empty string from CreateAllStatistics means the export failed.
                retVal = Not String.IsNullOrEmpty(CreateAllStatistics(dateFrom, dateUntil, chosenDocuments, dirToSaveFiles))
            End If
        End If
        Return retVal
    End Function

    ''' <summary>
    ''' Lets the user pick the period, documents and recipient in DlgSendStatistics; OK mails the
    ''' statistics, Cancel aborts, and any other dialog result saves them to a folder instead.
    ''' </summary>
    Public Function SendAllStatisticsWithEmailWithDialog() As Boolean
        Dim today As Date = GlobalCache.Now
        Dim lastSentOn As Date = CConfiguration.SysGetProfile(Of Date)("AutoStatisticsSentOn", Nothing, "")
        Dim lastSentFromDate As Date = CConfiguration.SysGetProfile(Of Date)("AutoStatisticsSentFromDate", Nothing, "")
        Dim dateFrom, dateUntil As Date
        Dim mailAdrTo, mailSubject, mailContent As String
        Dim chosenReportDocuments As Integer

        Dim dlgResult As DialogResult
        Dim interval As Integer = CConfiguration.SysGetProfile(Of Integer)("AutoStatisticsSentInterval", 2, "")
        Dim wasSent As Boolean = False

        'dialog öffnen mit daten
        Using dlg = New DlgSendStatistics(today)
            dlgResult = dlg.ShowDialog
            If dlgResult = DialogResult.Cancel Then 'dialog nicht mehr öffnen
                Return False
            Else
                dateFrom = dlg.DateFrom
                dateUntil = dlg.DateUntil
                chosenReportDocuments = dlg.ChosenReportDocuments
                mailAdrTo = dlg.SendTo
                mailSubject = dlg.Subject
                mailContent = dlg.Content
            End If
        End Using

        ' Date.MinValue means no send has been recorded yet. The stored start date is compared
        ' with the chosen start date.
        If Not lastSentOn.Equals(Date.MinValue) AndAlso lastSentFromDate.Date = dateFrom.Date Then
            Dim msg = String.Format("Die Statistiken vom {0}-{1} wurde bereits am {2} verschickt. Möchten Sie die Statistiken nochmal verschicken?", dateFrom.ToString("dd.MM.yyyy"), dateUntil.ToString("dd.MM.yyyy"), lastSentOn.ToString("dd.MM.yyyy"))
            Dim msgResult = MsgBox(msg, MsgBoxStyle.YesNo)
            If msgResult = MsgBoxResult.No Then
                Return False
            End If
        End If

        'wenn ok, statistiken exportieren
        If dlgResult = DialogResult.OK Then
            If SendAllStatisticsWithEmail(dateFrom, dateUntil, mailAdrTo, mailSubject, mailContent, chosenReportDocuments) Then
                MsgBox("Die Statistiken wurden erfolgreich verschickt.")
                Return True
            Else
                Return False
            End If
        Else
            Return SaveAllStatistics(dateFrom, dateUntil, mailAdrTo, mailSubject, mailContent, chosenReportDocuments)
        End If
    End Function

    ''' <summary>
    ''' Sends all five modules (mask 31) for a period derived from today to the recipient stored
    ''' under AutoStatisticsSendTo; an AutoStatisticsSentInterval of 0 selects a Monday to Sunday
    ''' week, any other value the current calendar month.
    ''' </summary>
    Public Function SendAllStatisticsWithEmail() As Boolean
        Dim today As Date = GlobalCache.Now
        Dim lastSentOn As Date = CConfiguration.SysGetProfile(Of Date)("AutoStatisticsSentOn", Nothing, "")
        Dim lastSentFromDate As Date = CConfiguration.SysGetProfile(Of Date)("AutoStatisticsSentFromDate", Nothing, "")
        Dim interval As Integer = CConfiguration.SysGetProfile(Of Integer)("AutoStatisticsSentInterval", 2, "")
        Dim wasSent As Boolean = False

        Dim dateFrom, dateUntil As Date

        'die reports an den gewünschten empfänger verschicken
        Dim mailAdrTo As String = CConfiguration.SysGetProfile("AutoStatisticsSendTo", "")
        Dim chosenReportDocuments As Integer = 31
        Dim mailSubject As String
        Dim mailContent As String = ""
        If interval = 0 Then 'range pro woche (montag bis sonntag)
            'last monday
            If today.DayOfWeek = DayOfWeek.Saturday Then
                ' On a Saturday this lands on the Monday of the current week, five days back.
                dateFrom = today.AddDays(-5)
            Else
                ' DayOfWeek counts Sunday as 0, so going back 6 plus its value reaches a Monday:
                ' on a Wednesday (3) that is 9 days back, the Monday of the previous week; on a
                ' Sunday it is 6 days back, the Monday of the week ending today.
                dateFrom = today.AddDays(-6 - today.DayOfWeek)
            End If

            dateUntil = dateFrom.AddDays(6)
        Else 'range pro monat
            dateFrom = New Date(today.Year, today.Month, 1)
            ' Example: a day in February of a leap year gives the 1st to the 29th of February.
            dateUntil = New Date(today.Year, today.Month, Date.DaysInMonth(dateFrom.Year, dateFrom.Month))
        End If

        ' Both dates are already dd.MM.yyyy strings, so the :d specifiers have no effect.
        mailSubject = String.Format("Statistiken {0:d}-{1:d}", dateFrom.ToString("dd.MM.yyyy"), dateUntil.ToString("dd.MM.yyyy"))

        ' This is the same duplicate check as in the dialog variant: a recorded send whose stored
        ' start date equals this period's start asks for confirmation.
        If Not lastSentOn.Equals(Date.MinValue) AndAlso lastSentFromDate.Date = dateFrom.Date Then
            Dim msg = String.Format("Die Statistiken vom {0}-{1} wurde bereits am {2} verschickt. Möchten Sie die Statistiken nochmal verschicken?", dateFrom.ToString("dd.MM.yyyy"), dateUntil.ToString("dd.MM.yyyy"), lastSentOn.ToString("dd.MM.yyyy"))
            Dim msgResult = MsgBox(msg, MsgBoxStyle.YesNo)
            If msgResult = MsgBoxResult.No Then
                Return False
            End If
        End If


        wasSent = SendAllStatisticsWithEmail(dateFrom, dateUntil, mailAdrTo, mailSubject, mailContent, chosenReportDocuments)

        ' The send time and period start are recorded only after a successful send; the check
        ' above reads them on the next call.
        If wasSent Then
            CConfiguration.SysSetProfile("AutoStatisticsSentOn", GlobalCache.Now, "")
            CConfiguration.SysSetProfile("AutoStatisticsSentFromDate", dateFrom, "")
        End If

        Return wasSent
    End Function

    ''' <summary>
    ''' Factory signature for a statistic module; it receives the cash account ID.
    ''' </summary>
    Public Delegate Function CreateStatModule(id As Integer) As IStatisticModule
    ''' <summary>
    ''' Builds a module through the factory, hosts it in a maximized MDI statistics window under
    ''' parentForm, applies the period and writes it to pathToSaveFiles as an .xlsx file named by
    ''' the module's ExportFileName. Exceptions are not caught here and reach CreateAllStatistics.
    ''' </summary>
    Private Sub ExportStaticticModule(ByVal create As CreateStatModule, ByVal username As String, ByVal datefrom As Date, ByVal dateUntil As Date, pathToSaveFiles As String)
        Dim statmodule As IStatisticModule = create(currentCashAccount.ID)
        Dim statwindow As New MdiStatisticsMain(CCashAccount.CurrentCashAccount.ID, statmodule, "CompanyAdvisorTool")
        'benutzer zuweisen
        If username <> "" Then
            statwindow.statisticModule.Employee = username
        End If
        statwindow.MdiParent = parentForm
        statwindow.WindowState = FormWindowState.Maximized

        'date ändern und exportieren
        statmodule.DateFrom = datefrom
        statmodule.DateUntil = dateUntil
        Try
            ' TimespanChanged is called after both dates are set and before the export, so the
            ' exported data covers the new period.
            statmodule.TimespanChanged()
            statmodule.ExportExcel(String.Format("{0}\{1}.xlsx", pathToSaveFiles, statmodule.ExportFileName))
        Finally
            ' The window is disposed even when the export throws.
            statwindow.Dispose()
        End Try
    End Sub
End Class

Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Public Class CUpdateSalonpilot

    ' used for import path
    Shared _importPath As String = calrodex.CApplicationManager.CommonAppDataPath & "\Download\"
    ''' <summary>
    ''' Name of the update list file. It serves as the remote file name for the FTP download, as the
    ''' local file name under ImportPath and as the preset name in the file dialog.
    ''' </summary>
    Shared updateConfig As String = "SalonpilotUpdateInfo.txt"
    ''' <summary>
    ''' Shared list of update entries. ParseUpdateInfo fills it and MarkVersionsForUpdate sets flags
    ''' on it. NewUpdates exposes it, so every Count* call replaces what earlier callers see.
    ''' </summary>
    Shared availableUpdates As New List(Of CUpdateInfo)
    ''' <summary>
    ''' Set only by DownloadData, which resets both at the start of each call, so they describe the
    ''' most recent download only.
    ''' </summary>
    Public Shared hasError As Boolean = False
    Public Shared errMessage As String = ""

    ''' <summary>
    ''' Folder the update list was found in. The disk and CD lookups set it; the FTP lookup leaves
    ''' it unchanged.
    ''' </summary>
    Shared RemotePath As String
    Shared uSource As EUpdateSource

    Shared GUID_salonpilot As String = "{824297F1-8D85-4A6F-88EE-53CB21CA3771}"
    Shared GUID_pmplugin As String = "{1f1b9ba0-631f-43ed-bd2b-eb796a6dd532}"
    Shared GUID_updater As String = "{43f08c95-ea05-4672-8a67-2c5cc0079923}"

    Shared MSI_salonpilot As String = "Setup SalonPilot.msi"
    Shared MSI_pmplugin As String = "SetupPMPlugin.msi"
    Shared MSI_updater As String = "SetupSalonpilotUpdateMgr.msi"

    Shared EXE_installer As String = "install.exe"
    Shared EXE_setup As String = "setup.exe"

    Shared NAME_salonpilot As String = "salonpilot"
    Shared NAME_pmplugin As String = "pmplugin"
    Shared NAME_updater As String = "updater"

    Shared abortInstallations As Boolean = False


#Region "Accesspoint"


    ''' <summary>
    ''' The path ends with a backslash, so callers append a file name directly, as DownloadData and
    ''' the CD lookup do.
    ''' </summary>
    Public Shared ReadOnly Property ImportPath() As String
        Get
            Return _importPath
        End Get
    End Property

    ''' <summary>
    ''' Returns the shared list object itself, so the marked flags set by MarkVersionsForUpdate are
    ''' visible through it.
    ''' </summary>
    Public Shared ReadOnly Property NewUpdates() As List(Of CUpdateInfo)
        Get
            Return availableUpdates
        End Get
    End Property

#End Region

#Region "updating"

    ''' <summary>
    ''' Dateien aus einer .zip-Datei in den Installationsordner von Salonpilot entpacken
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared Function Uncompress(ByVal strZipFileName As String, ByVal strLocation As String) As Boolean
        ' A new zip object is created for this call only and lives just for the With block.
        With New Chilkat.Zip

            .UnlockComponent("<CHILKAT_UNLOCK_CODE>")

            Try
                ' Alle Verzeichnis-Dateien und alle Unterverzeichnisse aus der Zip-Datei extrahieren
                .OpenZip(strZipFileName)
                Dim s As Object = .Unzip(strLocation)
                .CloseZip()
            Catch e As Exception
                ' Rethrows with the message text only, so the caller loses the original exception
                ' type and stack trace.
                Throw New Exception(e.Message)
            End Try
        End With

    End Function

    ''' <summary>
    ''' hilfsmethode, um die anwendungsdateien zu kopieren:
    ''' kopiert die datenbanken
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared Sub backupDBs()

        ' Copies every file in the data directory whose name contains "accdb" into a backup_db
        ' subfolder, overwriting earlier backups; the system database is left out.
        Dim diSource As New IO.DirectoryInfo(CApplicationManager.DataDirectory)
        Dim targetDir As String = ""

        If diSource.Exists Then
            ' kopieren der dateien innerhalb der verzeichnisstruktur
            Dim diDest As IO.DirectoryInfo = IO.Directory.CreateDirectory(String.Format("{0}\{1}", diSource.FullName, "backup_db"))
            If diDest.Exists Then
                For Each fi As IO.FileInfo In diSource.GetFiles
                    ' The system database is excluded here and in restoreDBs, so its live state is
                    ' never copied back over.
                    If fi.Name <> "sms_pro_system.accdb" Then
                        ' Contains matches anywhere in the name, so a lock file such as
                        ' "kunden.laccdb" is also copied.
                        If fi.Name.Contains("accdb") Then
                            targetDir = String.Format("{0}\{1}", diDest.FullName, fi.Name)
                            ' CopyTo without the overwrite flag throws if the target exists, hence
                            ' the delete first. A delete on an open database file throws and ends
                            ' the loop.
                            If File.Exists(targetDir) Then File.Delete(targetDir)
                            fi.CopyTo(targetDir)
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' hilfsmethode, um die anwendungsdateien wiederherzustellen:
    ''' stellt die datenbanken wieder her
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared Sub restoreDBs()

        Dim diSource As New IO.DirectoryInfo(CApplicationManager.DataDirectory)
        ' Mirrors backupDBs with source and target swapped. Because this line creates backup_db,
        ' restoring with no earlier backup leaves an empty folder and copies nothing.
        Dim diDest As IO.DirectoryInfo = IO.Directory.CreateDirectory(String.Format("{0}\{1}", diSource.FullName, "backup_db"))
        Dim targetDir As String = ""
        If diDest.Exists Then
            If diSource.Exists Then
                ' kopieren der dateien innerhalb der verzeichnisstruktur
                For Each fi As IO.FileInfo In diDest.GetFiles
                    If fi.Name <> "sms_pro_system.accdb" Then
                        If fi.Name.Contains("accdb") Then
                            targetDir = String.Format("{0}\{1}", diSource.FullName, fi.Name)
                            ' Same delete-then-copy as the backup. A live database held open by
                            ' the program makes the delete throw, and the exception reaches the
                            ' caller.
                            If File.Exists(targetDir) Then File.Delete(targetDir)
                            fi.CopyTo(targetDir)
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' hilfsmethode, um die anwendungsdateien zu kopieren:
    ''' rekursiv das programmverzeichnis kopieren und fehlende verzeichnisse anlegen
    ''' </summary>
    ''' <param name="sourcePath">quellverzeichnis</param>
    ''' <param name="destPath">zielverzeichnis</param>
    ''' <remarks></remarks>
    Private Shared Sub copyDir(ByVal sourcePath As String, ByVal destPath As String)
        ' Moves rather than copies: each file goes to destPath with overwrite, then the source is
        ' deleted. Files with the .accdb extension stay where they are.
        Dim diSource As New IO.DirectoryInfo(sourcePath)

        ' kopieren der dateien innerhalb der verzeichnisstruktur
        For Each fi As IO.FileInfo In diSource.GetFiles
            ' Compares the exact extension, so ".laccdb" lock files are moved while ".accdb" files
            ' are kept.
            If fi.Extension <> ".accdb" Then
                fi.CopyTo(String.Format("{0}\{1}", destPath, fi.Name), True)
                ' Failed deletes are ignored, so a locked source file remains even though its copy
                ' already exists at the target.
                Try
                    fi.Delete()
                Catch
                End Try
            End If
        Next

        ' recursive nach unterverzeichnissen suchen
        For Each di As IO.DirectoryInfo In diSource.GetDirectories
            ' neues unterverzeichnis im zielordner vollständig anlegen
            Dim path As String = String.Format("{0}\{1}", destPath, di.Name)
            ' CopyTo does not create folders, so the target subfolder must exist before the
            ' recursive call copies into it.
            If Not IO.Directory.Exists(path) Then IO.Directory.CreateDirectory(path)
            ' nach kopieren suchen
            copyDir(di.FullName, path)
            ' A non-recursive Delete succeeds only on an empty folder, so folders still holding
            ' .accdb or locked files are kept, and the error is swallowed.
            Try
                di.Delete()
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' versucht die online-version der updadate-datei zu laden
    ''' </summary>
    ''' <returns>ergebnis des updates</returns>
    ''' <remarks>aktualisiert den zwischenfeldern die infos zu demnächst folgenden installationsschritten</remarks>
    Private Shared Function GetAvailableUpdateInfos() As Boolean
        ' update-info holen
        Dim strInfo As String = CUpdateSalonpilot.DownloadData(updateConfig, Nothing)
        ' DownloadData returns the local path even when the download failed, after deleting any
        ' old copy. ParseUpdateInfo then finds no file and returns False.
        Return ParseUpdateInfo(strInfo)
    End Function

    ''' <summary>
    ''' lädt die update-info datei von festplatte
    ''' </summary>
    ''' <returns>true wenn datei gefunden wurde, false sonst</returns>
    ''' <remarks></remarks>
    Private Shared Function GetAvailableUpdateInfosFromDisk() As Boolean
        ' Stays empty when the dialog is cancelled, and ParseUpdateInfo returns False for an empty
        ' path.
        Dim updateFile As String = ""

        ' The dialog starts at the root of C: unless the first optical drive exists and is ready.
        Dim defaultPath As String = "C:\"
        Dim drv As CDrive = CDrives.GetFirstCdDvdDrive()
        If drv.isDrive AndAlso drv.isReady Then
            defaultPath = drv.name
        End If

        ' get the sfx file
        Using fDlg As OpenFileDialog = New OpenFileDialog()
            With fDlg
                .DefaultExt = "txt"
                .InitialDirectory = defaultPath
                .Filter = "Text Dateien (*.txt)|*.txt"
                .FilterIndex = 1
                ' RestoreDirectory resets the process's current directory after the dialog closes,
                ' so choosing a file does not change relative paths elsewhere.
                .RestoreDirectory = True
                .FileName = updateConfig

                If .ShowDialog() = DialogResult.OK Then
                    updateFile = .FileName
                    Dim fi As FileInfo = New FileInfo(updateFile)
                    RemotePath = fi.DirectoryName

                    ' das laufwerk der datei ermitteln
                    Dim drive As CDrive = CDrives.GetDriveOfPath(updateFile)
                    If drive IsNot Nothing Then
                        ' Only a file on a CD-ROM drive is copied into the download folder, marked
                        ' Temporary. Parsing below still reads the file the user selected, not
                        ' this copy.
                        If drive.typ = EDriveType.DRIVE_CDROM Then
                            ' kopieren vom cd laufwerk in download verzeichnis
                            Dim fromPath As String = String.Format("{0}\{1}", RemotePath, updateConfig)
                            Dim toPath As String = ImportPath & updateConfig

                            File.Copy(fromPath, toPath, True)
                            File.SetAttributes(toPath, FileAttributes.Temporary)
                        End If
                    End If
                End If
            End With
        End Using

        Return ParseUpdateInfo(updateFile)
    End Function

    ''' <summary>
    ''' sucht update-info von der cd
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function GetAvailableUpdateInfosFromCD() As Boolean
        ' The root of the first optical drive becomes RemotePath even when the drive is not ready.
        Dim drv As CDrive = CDrives.GetFirstCdDvdDrive
        RemotePath = drv.name
        ' kopieren vom cd laufwerk in download verzeichnis
        Dim infoName = updateConfig
        Dim localPath As String = ImportPath & infoName
        Dim remoteFile As String = String.Format("{0}\{1}", RemotePath, updateConfig)

        Dim FileExists As Boolean = File.Exists(localPath)
        If FileExists Then
            ' Removes the previous local copy first, so a stale list is never parsed when the CD
            ' cannot be read.
            File.Delete(localPath)
        End If

        ' Uses the disc only if the drive is ready and the list sits in its root folder. Otherwise
        ' the user picks the file through the dialog.
        If drv.isDrive AndAlso drv.isReady AndAlso File.Exists(remoteFile) AndAlso Not File.Exists(localPath) Then
            File.Copy(remoteFile, localPath, True)
            File.SetAttributes(localPath, FileAttributes.Temporary)
            Return ParseUpdateInfo(localPath)
        Else
            Return GetAvailableUpdateInfosFromDisk()
        End If
    End Function

    ''' <summary>
    ''' split die vorhandenen aktualisierungen aus der update-info datei
    ''' prüft das vorhandensein neuerer aktualisierungen
    ''' </summary>
    ''' <param name="info">download objekt</param>
    ''' <returns>status der verarbeitung</returns>
    ''' <remarks></remarks>
    Private Shared Function ParseUpdateInfo(ByVal info As String) As Boolean
        ' The argument is a file path. An empty path or a missing file returns False and leaves
        ' availableUpdates untouched.
        Dim parsed As Boolean = False
        If info = "" Then
            Return parsed
        End If

        If File.Exists(info) Then
            ' The list is cleared only once a file is known to exist, so a failed lookup keeps the
            ' previous results.
            availableUpdates.Clear()
            Dim infoFile As FileInfo = New FileInfo(info)
            ' Encoding.Default reads the file in the system's ANSI code page.
            Using reader As StreamReader = New StreamReader(infoFile.FullName, System.Text.Encoding.Default)

            Dim data As String = reader.ReadLine
            ' The first line is treated as the header. It is handed to CUpdateInfo.HeaderIndex
            ' before any data row is built and never becomes an entry itself.
            CUpdateInfo.HeaderIndex(data)
            data = ""
            ' Peek returns -1 at the end of the stream, so every remaining line is read.
            While (reader.Peek > -1)
                data = reader.ReadLine
                ' skip empty lines
                If String.IsNullOrWhiteSpace(data) Or String.IsNullOrEmpty(data) Then Continue While
                Dim uInfo As CUpdateInfo = New CUpdateInfo(data)
                availableUpdates.Add(uInfo)

            End While

            End Using

            ' True once the file was read, even if it held only the header and no entries.
            parsed = True
        End If

        Return parsed
    End Function

    ''' <summary>
    ''' solerne Verwendung für den oberflächenteil
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CountAvailable() As Integer
        ' Reloads the list from the FTP server, then counts the newer entries. Any exception from
        ' the download, parsing or comparison gives 0, so a failure looks the same as "no
        ' updates"; hasError may still hold a download error.
        Dim available As Integer = 0
        Try
            If GetAvailableUpdateInfos() Then
                available = MarkVersionsForUpdate()
            End If
        Catch ex As Exception
            available = 0
        End Try

        Return available
    End Function

    ''' <summary>
    ''' solerne Verwendung für den oberflächenteil
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CountAvailableOnDisk() As Integer
        ' Same as CountAvailable, but the list comes from a file the user picks in a dialog.
        ' Cancelling gives 0.
        Dim available As Integer = 0
        Try
            If GetAvailableUpdateInfosFromDisk() Then
                available = MarkVersionsForUpdate()
            End If
        Catch ex As Exception
            available = 0
        End Try

        Return available
    End Function

    ''' <summary>
    ''' fragt die verfügbaren updates ab
    ''' </summary>
    ''' <returns>anzahl der verfügbaren updates</returns>
    ''' <remarks></remarks>
    Public Shared Function CountAvailableOnCD() As Integer
        ' Same pattern, reading the list from the optical drive and falling back to the file
        ' dialog.
        Dim available As Integer = 0
        Try
            If GetAvailableUpdateInfosFromCD() Then
                available = MarkVersionsForUpdate()
            End If
        Catch ex As Exception
            available = 0
        End Try

        Return available
    End Function


    ''' <summary>
    ''' fragt die verfügbaren updates ab
    ''' </summary>
    ''' <returns>anzahl der verfügbaren updates</returns>
    ''' <remarks></remarks>
    Private Shared Function MarkVersionsForUpdate() As Integer
        ' For each entry, compares its version with the local file version of the program it
        ' names. It counts entries newer than the installed version and marks those whose
        ' installation requirement fits.
        Dim available As Integer = 0
        If availableUpdates.Count > 0 Then
            Dim localSpVersion As String = GetVersionInfo("salonpilot.exe")
            Dim localUpVersion As String = GetVersionInfo("salonpilot_updater.exe")
            Dim localPmpVersion As String = GetVersionInfo("DravaTroPlugin.dll")
            Dim w As CVersion = New CVersion()
            Dim localVersion As CVersion = New CVersion()
            Dim installedVersion As CVersion = New CVersion()
            For Each ui As CUpdateInfo In availableUpdates
                ' Entries with an unknown program name are compared against the main executable's
                ' version.
                Select Case ui.program
                    Case "salonpilot"
                        If localSpVersion <> "" Then
                            w.Str = localSpVersion
                        End If
                    Case "updater"
                        If localUpVersion <> "" Then
                            w.Str = localUpVersion
                        End If
                    Case "pmplugin"
                        If localPmpVersion <> "" Then
                            w.Str = localPmpVersion
                        End If
                    Case Else
                        If localSpVersion <> "" Then
                            w.Str = localSpVersion
                        End If
                End Select

                If w.Int > 0 Then
                    ' erkennung neuer versionen vorbereiten: es werden nur programme zur aktualisierung ausgegeben, 
                    ' die eine ältere version haben, als in der update-info angegeben
                    ' außerdem wird versucht festzustellen, ob das programm bereits aktualisiert wurde.
                    localVersion.Str = ui.version
                    If localVersion.Int > w.Int Then
                        ' With a required base version, an entry is marked only if that
                        ' requirement equals the installed version exactly. Example: installed X,
                        ' entry newer than X, requirement X means marked; requirement Y means
                        ' counted but not marked.
                        If ui.neededInstallation <> "" Then
                            installedVersion.Str = ui.neededInstallation
                            If installedVersion.Int = w.Int Then
                                ui.marked = True
                            End If
                        Else
                            ui.marked = True
                        End If

                        ' The count includes newer entries that were not marked, so it can exceed
                        ' the number of marked entries.
                        available += 1
                    End If
                End If
            Next
        End If

        Return available
    End Function


    Private Shared Function GetVersionInfo(ByVal fileName As String) As String
        Dim appDir As String = Application.StartupPath
        Dim spFile As String = String.Format("{0}\{1}", appDir, fileName)
        If File.Exists(spFile) Then
            Dim verInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(spFile)
            Return verInfo.ProductVersion
        End If

        Return "0.0.0.0"
    End Function


    ''' <summary>
    ''' prüfen ob datei auf dem ftp-server ein neueres änderungsdatum aufweist !
    ''' </summary>
    ''' <param name="fileName">
    ''' </param>
    ''' <param name="lastModified">
    ''' </param>
    ''' <returns>true wenn datei neueren datums ist</returns>
    ''' <remarks></remarks>
    Public Shared Function CheckDownloadFiles(ByVal fileName As String, ByVal lastModified As DateTime) As Boolean
        ' Returns True when fileName on the FTP server is newer than the local copy of the update
        ' list, or when no local timestamp is known. Errors are shown in a message box and give
        ' False.
        Dim result As Boolean = False
        Try
            'Test ob es die Ini schon gibt -> wenn ja wann geändert 
            Dim destinationfile As String = ImportPath & updateConfig
            Dim f As FileInfo = New FileInfo(destinationfile)
            If f.Exists Then
                ' When the local file exists, its CreationTime replaces the lastModified argument.
                lastModified = f.CreationTime
            End If

            Dim uid As String = "<FTP_USER>"
            Dim pwd As String = "<FTP_PASSWORD>"
            ' The host comes from the system profile key, with an empty default.
            Dim host As String = CConfiguration.SysGetProfile("SalonpilotFtpHost", "")
            Dim ftp As CFtp = New CFtp(host, uid, pwd, ImportPath, Nothing)
            If ftp Is Nothing Then
                Return False
            End If

            ' A DateTime.MinValue result is treated as the file not being on the server, so the
            ' method returns False.
            Dim newMod As DateTime = ftp.ModificationDate(fileName, "")

            If Not newMod.Equals(DateTime.MinValue) Then
                ' datei gefunden
                If lastModified.Equals(DateTime.MinValue) Then
                    ' neu, noch nicht geladen
                    result = True
                Else
                    ' Compare < 0 means the local time is earlier. Example: local 10:00, remote
                    ' 11:00 gives True; equal times give False.
                    If DateTime.Compare(lastModified, newMod) < 0 Then
                        result = True
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox("Fehler beim Remotezugriff. Ursache: " & ex.Message)
            result = False
        End Try

        Return result
    End Function

    ''' <summary>
    ''' laden der datei fileName (liegt remote auf einem ftp-server)
    ''' fileName muss im verzeichnis
    ''' </summary>
    ''' <param name="fileName">die datei die geladen werden soll</param>
    ''' <param name="progressBar">statuszeilenelement</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function DownloadData(ByVal fileName As String, Optional ByVal progressBar As CLocalProgressBar = Nothing) As String
        ' suchen der aktuellen update-datei in local -> falls vorhanden löschen
        Dim destinationfile As String = ImportPath & fileName
        ' Deletes the local copy first, so after a failed download no stale file remains at the
        ' returned path. Callers check for the file or for hasError.
        Dim fileExists As Boolean = File.Exists(destinationfile)
        If fileExists Then
            File.Delete(destinationfile)
        End If

        ' laden der datei vom ftp-server
        Dim uid As String = "<FTP_USER>"
        Dim pwd As String = "<FTP_PASSWORD>"
        Dim host As String = CConfiguration.SysGetProfile("SalonpilotFtpHost", "")
        ' ImportPath is passed as the local folder, matching the path this method returns.
        Dim ftp As CFtp = New CFtp(host, uid, pwd, ImportPath, Nothing)

        ' The error state is reset per call, so it reflects only this download.
        hasError = False
        errMessage = ""
        If ftp.connect Then
            If Not ftp.Download(fileName, "", progressBar) Then
                hasError = True
                errMessage = ftp.errMessage
            End If

            ' trennen vom ftp-server
            ftp.disconnect(False)
        Else
            hasError = True
            errMessage = ftp.errMessage
        End If

        Return destinationfile

    End Function

#End Region
End Class

Public Module StreamX

    ''' <summary>
    ''' Kopiert angegebene Anzahl Bytes vom Lese-Stream in den Schreib-Stream.
    ''' Existiert eine entsprechende Anzahl Bytes nicht im Lese-Stream,
    '''   wenn Lese- und Schreib-Pointer identisch sind, wird kopiert, bis
    '''   der Lese-Pointer das Ende des Stream erreicht.
    ''' Sind die Pointer nicht identisch, dann wird eine Exception ausgelöst, wenn
    '''   nicht die angegebene Anzahl Bytes gelesen werden kann.
    ''' </summary>
    ''' <param name="readStream">Lese-Stream</param>
    ''' <param name="writeStream">Schreib-Stream</param>
    ''' <param name="count">Zu kopierende Anzahl Bytes.
    '''   Angabe "-1" (Default) kopiert, bis Ende der Lese-Stream erreicht.</param>
    ''' <param name="bufSize">Puffergröße, Default: 32767 Bytes</param>
    ''' <remarks></remarks>
    Public Sub WriteTo(readStream As System.IO.Stream,
                       writeStream As System.IO.Stream,
                       Optional ByVal count As Long = -1,
                       Optional ByVal bufSize As Integer = 32767)

        Dim buffer(bufSize - 1) As Byte
        ' read is an Object, so the comparisons and the subtraction below are late-bound.
        Dim read As Object

        ' With count -1 on a seekable stream, count becomes the bytes left to read. Example:
        ' length 100 and position 40 give 60, so the exact-count loop below is used.
        If count < 0 AndAlso readStream.CanSeek Then
            count = readStream.Length - readStream.Position
        End If

        ' Only non-seekable streams with count -1 get here. They copy until Read returns 0.
        If count < 0 Then

            While (True)
                read = readStream.Read(buffer, 0, bufSize)
                If read = 0 Then Return
                writeStream.Write(buffer, 0, CInt(read))
            End While

        Else
            Do While count <> 0
                ' Shrinks the request for the last chunk so no more than count bytes are read.
                ' Example: count 40000 and bufSize 32767 read 32767 first, then 7233.
                If count < bufSize Then bufSize = CInt(count)
                read = readStream.Read(buffer, 0, bufSize)
                ' A Read returning 0 before count is used up means the source ended early, which
                ' raises ArgumentException.
                If read = 0 Then Throw New System.ArgumentException("Die angegebene Anzahl Bytes konnte nicht aus dem Lese-Stream gelesen werden", "readStream + count")
                ' Read may return fewer bytes than requested, so count decreases by the actual
                ' amount and the loop continues.
                count -= read
                writeStream.Write(buffer, 0, CInt(read))
            Loop
        End If
    End Sub
End Module

#Region "Klasse zum Buchen auf das Transitkonto"

Public Class CTransitAccount

    ''' <summary>
    ''' Einnahme buchen
    ''' </summary>
    ''' <param name="description"></param>
    ''' <param name="account"></param>
    ''' <param name="value"></param>
    ''' <param name="cashAccountId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function newIncome(ByVal description As String, ByVal account As String, ByVal value As Decimal, ByVal cashAccountId As Integer) As Boolean
        ' Adds value to the transfer balance of the cash account and writes a transit row carrying
        ' the new running balance. Returns False with nothing written when the account has no
        ' balance record.
        Dim nDate As DateTime = GlobalCache.Now()

        CCashAccountData._session.Begin()

        ' erzeuge neuen bestand
        Dim bestand = CCashBalance.GetBalance(cashAccountId)

        ' neue bestandsposition erzeugen
        If bestand IsNot Nothing Then
            bestand.BalanceTransferAccount += value
            With New CTransitAccountData
                ' setzen der zeit und datumsfelder
                .sumIn = value
                .sumOut = 0
                .dateStamp = nDate.Date
                .timeStamp = nDate.TimeOfDay()
                .cashAccountID = cashAccountId

                ' The row stores the balance after this booking. Example: balance 50 with an
                ' income of 20 gives sumIn 20 and balance 70.
                .balance = bestand.BalanceTransferAccount

                .skrAccount = account
                .description = description
                .insert()
            End With
            ' The balance record is saved after the transit row is inserted.
            bestand.Update()
        End If

        CCashAccountData._session.Finish()
        Return bestand IsNot Nothing
    End Function

    ''' <summary>
    ''' Returns "" on success. Otherwise it returns a message for the user, and no booking is made.
    ''' </summary>
    Public Shared Function newExpense(ByVal description As String, ByVal account As String, ByVal value As Decimal, ByVal cashAccountId As Integer) As String
        Dim nDate As DateTime = GlobalCache.Now()
        Dim r As String = ""

        CCashAccountData._session.Begin()
        Try
            ' erzeuge neuen bestand
            Dim bestand = CCashBalance.GetBalance(cashAccountId)
            ' Allows taking the full balance but no more. Example: balance 30 accepts 30, leaving
            ' 0, while 50 is rejected with a message showing 30.
            If bestand.BalanceTransferAccount >= value Then

                bestand.BalanceTransferAccount -= value

                ' neue bestandsposition erzeugen
                If bestand IsNot Nothing Then
                    With New CTransitAccountData
                        ' setzen der zeit und datumsfelder
                        .sumIn = 0
                        .sumOut = value
                        .dateStamp = nDate.Date
                        .timeStamp = nDate.TimeOfDay()
                        .cashAccountID = cashAccountId

                        .balance = bestand.BalanceTransferAccount

                        .skrAccount = account
                        .description = description
                        .insert()
                    End With
                End If

                bestand.Update()
            Else
                ' The format {0:c2} prints the amount as currency with two decimals in the current
                ' culture.
                r = String.Format("Sie können maximal {0:c2} aus der 'Geldtasche' in die Kasse übertragen.", bestand.BalanceTransferAccount)
            End If
        Catch ex As Exception
            ' Any exception, including a missing balance record, becomes message text; the session
            ' is still finished after the Try block.
            r = String.Format("Die Entnahme konnte nicht gebucht werden. Grund: {0}", ex.Message)
        End Try

        CCashAccountData._session.Finish()

        Return r
    End Function

End Class

#End Region

#Region "Transitkonto"


''' <summary>
''' Holds one row of ea_transit_konto. Its fields map to the columns kassen_id, konto, beschreibung,
''' summeEin, summeAus, bestand, datum and uhrzeit in readData, insert and GetValue.
''' </summary>
<ExportInfo("datum", "", "")> Public Class CTransitAccountData
    Inherits CDbSessionObject

    ' linked database table fields
    ' serialization
    Public skrAccount As String
    Public sumIn As Decimal
    Public sumOut As Decimal
    Public balance As Decimal
    Public description As String
    Public cashAccountID As Integer
    Public timeStamp As TimeSpan
    Public dateStamp As DateTime

#Region "session and database related"


    ''' <summary>
    ''' When set, this session replaces the class's own session for every instance and every shared
    ''' query until DisconnectFromSession.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    ''' <summary>
    ''' The class's own session, created with "rechnung"; _session falls back to it when no session
    ''' is connected.
    ''' </summary>
    Friend Shared __session As New CDbSession("rechnung")

    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub


    ''' <summary>
    ''' Prefers a connected session over the class's own, so ConnectToSession redirects inserts and
    ''' queries without changing callers.
    ''' </summary>
    Public Overloads Shared ReadOnly Property _session() As CDbSession
        Get
            If Not _connectedSession Is Nothing Then
                Return _connectedSession
            End If
            Return __session
        End Get
    End Property

    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return _tablename
        End Get
    End Property

    Protected Shared ReadOnly Property _tablename() As String
        Get
            Return "ea_transit_konto"
        End Get
    End Property

#End Region

#Region "constructors "

    ''' <summary>
    ''' Resets all fields: zero amounts, empty texts, a zero time and DateTime.MinValue as the date.
    ''' </summary>
    Public Overrides Sub clear()
        skrAccount = ""
        description = ""
        sumIn = 0.0
        sumOut = 0.0
        balance = 0
        timeStamp = New TimeSpan
        dateStamp = DateTime.MinValue
        cashAccountID = 0
    End Sub

    ''' <summary>
    ''' Reads the current row of sess, so the caller must have moved to a row with Read first.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)

            skrAccount = .Value("konto", DbType.AnsiString)
            description = .Value("beschreibung", DbType.AnsiString)
            sumIn = .Value("summeEin", DbType.Currency)
            sumOut = .Value("summeAus", DbType.Currency)
            balance = .Value("bestand", DbType.Currency)

            dateStamp = .Value("datum", DbType.Date)
            ' The time column can arrive as DBNull, a DateTime or a TimeSpan. DBNull gives zero, a
            ' DateTime gives its time of day (14:30 gives 14:30:00), and anything else is cast to
            ' TimeSpan.
            Dim oT As Object = .Value("uhrzeit", DbType.Time)
            If Convert.IsDBNull(oT) = True Then
                timeStamp = New TimeSpan
            Else
                ' Checks the type name for "Date", which matches DateTime values.
                If oT.GetType().Name.Contains("Date") = True Then
                    timeStamp = CDate(oT).TimeOfDay
                Else
                    timeStamp = CType(oT, TimeSpan)
                End If
            End If
            cashAccountID = .Value("kassen_id", DbType.Int32)

        End With
    End Sub

    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' Clears the fields, sets the id, then loads that row through the inherited retrieve.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub


#End Region

    ''' <summary>
    ''' erzeuge eintrag im transitkonto
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub insert()
        ' Failures do not throw: hasError and errMessage are set and the statement is aborted, so
        ' callers must check hasError.
        Me.hasError = False
        With Me.session
            Try
                ' The AddParam calls follow the column order of the statement; keep the two in
                ' step when adding or moving a column.
                .PrepareSelect("INSERT INTO " & Me.tablename _
                               & " (kassen_id,konto,beschreibung,summeEin,summeAus,bestand,datum,uhrzeit)" _
                               & " VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)")

                .AddParam("kassen_id", Me.cashAccountID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("konto", Me.skrAccount, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("beschreibung", Me.description, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("summeEin", Me.sumIn, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("summeAus", Me.sumOut, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bestand", Me.balance, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                .AddParam("datum", Me.dateStamp, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("uhrzeit", Me.timeStamp, DbType.Time, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                .ExecuteSelect()
                ' --- from here --- this part is ONLY! for insert statement ---
                Me.id = .GetId
                ' --- until here --- this part is ONLY! for insert statement ---
                .FinishSelect()
            Catch ex As Exception
                Me.hasError = True
                Me.errMessage = ex.Message
                .AbortSelect()
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Returns Nothing if ExecuteSelect fails. On an exception it also returns Nothing, or an empty
    ''' list if rows had started arriving. The shared error flags hold the message.
    ''' </summary>
    Public Shared Function retrieveList(Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim result As List(Of CDbSessionObject) = Nothing

        CDbSessionObject._hasError = False
        With _session
            Dim x As CTransitAccountData = Nothing
            Try
                ' nur spaltennamen als sortierung zulassen
                If orderByField <> "" AndAlso Not Regex.IsMatch(orderByField, "^[\w\s,\.\[\]]+$") Then
                    Throw New ArgumentException("Ungültige Sortierung", "orderByField")
                End If
                .PrepareSelect(String.Format("SELECT * FROM {0}{1}", _tablename, IIf(orderByField <> "", " ORDER BY " & orderByField, "")))
                If .ExecuteSelect Then
                    result = New List(Of CDbSessionObject)
                    While .Read
                        x = New CTransitAccountData
                        ' readData is given _session, the same session that runs this query and is
                        ' positioned by Read.
                        x.readData(_session)
                        result.Add(x)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = ex.Message
                If result IsNot Nothing Then result.Clear()
            End Try
        End With

        Return result
    End Function

    ''' <summary>
    ''' Sums money in and out for one cash account over datum values from and until inclusive. It
    ''' returns zeros when nothing matches and Nothing on an exception.
    ''' </summary>
    Public Shared Function retrieveSumByInterval(ByVal from As DateTime,
                                                 ByVal until As DateTime,
                                                 ByVal cashAccountId As Integer) As sumInOut
        Dim result As New sumInOut

        CDbSessionObject._hasError = False
        With _session
            Try
                ' Bookings store the date only, so passing the same day at midnight as both from
                ' and until covers all rows of that day.
                Dim sql As String = String.Format("SELECT Sum(summeEin) AS Sumin, Sum(summeAus) AS Sumout, kassen_id FROM({0}) WHERE((datum>=@p1) And (datum<=@p2)) GROUP BY kassen_id HAVING (kassen_id=p3)", _tablename)
                .PrepareSelect(sql)
                .AddParam("p1", from, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("p2", until, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("p3", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    ' The query groups by one account, so at most one row comes back and a single
                    ' Read suffices.
                    If .Read Then
                        result.sumIn = .Value("Sumin", DbType.Currency)
                        result.sumOut = .Value("Sumout", DbType.Currency)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = ex.Message
                result = Nothing
            End Try
        End With

        Return result
    End Function

    ''' <summary>
    ''' Maps column names to field values for generic consumers. An unknown name yields "" rather
    ''' than Nothing.
    ''' </summary>
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        Select Case fieldName
            Case "id" : Return id
            Case "kassen_id" : Return cashAccountID
            Case "konto" : Return skrAccount
            Case "summeEin" : Return sumIn
            Case "summeAus" : Return sumOut
            Case "beschreibung" : Return description
            Case "datum" : Return dateStamp
            Case "uhrzeit" : Return timeStamp
            Case "bestand" : Return balance
        End Select
        Return ""
    End Function

End Class

''' <summary>
''' Holds the two sums. The zero defaults make retrieveSumByInterval return 0 and 0 when no row
''' matches.
''' </summary>
Public Class sumInOut
    Public sumIn As Decimal = 0D
    Public sumOut As Decimal = 0D

    Sub New()

    End Sub
End Class

#End Region

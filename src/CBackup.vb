' Creates and restores password-protected zip archives of the program's database files, and prunes
' automatic backups. BackupDBases gathers the file of each database listed by CDatabaseManager
' from the data directory and hands the list to the DlgZip dialog, which compresses it into the
' backup folder; BackupDBasesAuto does the same inside the folder's Auto subfolder. RecoverDBases
' first takes a safety archive through BackupDBases, then deletes the current files and unpacks
' the chosen archive into the data directory. The archive password is stored encrypted in the
' configuration and decrypted on each call. cleanBackupAutoDir keeps only the Auto files created
' on the most recent calendar day.
Imports DevExpress.Utils

''' <summary>
''' Backup Handling
''' </summary>
Public Class CBackup

    Friend Shared Function BackupDBasesAuto() As String
        ' cleanBackupAutoDir removes older files from this same Auto\ folder; the zip is named
        ' as BackupDBases names it, under Auto\ of the backup folder.
        IO.Directory.CreateDirectory(CApplicationManager.BackupDirectory + "Auto\")
        ' The Auto subfolder must exist before compressing, because BackupDBases creates only the
        ' backup root. The result is the full zip path, or an empty string when the backup failed.
        Return BackupDBases("Auto\" & DefaultZipFileName())
    End Function

    ''' <summary>
    ''' The short time format contains ':' and some short date formats '/', which file names
    ''' do not allow, so both are replaced by '.'.
    ''' </summary>
    Private Shared Function DefaultZipFileName() As String
        ' Both placeholders format the same moment, so a short time of 14:30 appears as 14.30 in
        ' the name.
        Return String.Format("Backup_{0:d}_{0:t}.zip", GlobalCache.Now()).Replace(":", ".").Replace("/", ".")
    End Function
    Private Shared Function GetZipPasswort() As String
        Dim result As String = ""
        Dim crypt As New CCryptWrapper("SMS Pro")
        ' A missing or empty BackupP entry is not decrypted and yields an empty password.
        Dim passwd As String = CConfiguration.SysGetProfile("BackupP", "")
        If passwd <> "" Then
            result = crypt.DecryptData(passwd)
        End If
        Return result
    End Function
    Friend Shared Function BackupDBases(Optional zipFileName As String = "") As String
        Dim dbPath As String = CApplicationManager.DataDirectory
        ' The variable is typed Object, so the comparisons and string building below are
        ' late-bound.
        Dim backupPath As Object


        backupPath = GetBackupPath()

        Dim dbs As List(Of CDatabase) = CDatabaseManager.Create.DbList
        Dim dbase As CDatabase
        Dim fileName As String = ""
        Dim zipName As String = ""

        ' Callers without a name get the time-stamped default.
        If zipFileName = "" Then
            zipFileName = DefaultZipFileName()
        End If
        If backupPath <> "" Then
            ' A name with a subfolder, such as "Auto\...", needs that subfolder to exist already.
            zipName = $"{backupPath}\{zipFileName}"

            If Not IO.Directory.Exists(backupPath) Then
                System.IO.Directory.CreateDirectory(backupPath)
            End If
            ' The dialog is shown modelessly while it compresses and is disposed when the Using
            ' block ends.
            Using dlg As New DlgZip
                Try
                    dlg.displayPanel.Visible = True
                    dlg.Show()

                    Dim flist As New List(Of String)
                    ' This changes the process-wide working directory, and it stays changed after
                    ' the method returns.
                    FileSystem.ChDir(dbPath)
                    For Each dbase In dbs
                        fileName = dbPath & "\" & dbase.FileName
                        flist.Add(fileName)
                    Next dbase
                    ' Both a failed compression and an exception leave zipName empty, which
                    ' callers treat as "no backup made".
                    If Not dlg.Compress(flist, zipName, GetZipPasswort(), dlg.dbNames) Then zipName = ""
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
                    zipName = ""
                End Try

            End Using

        End If
        Return zipName
    End Function

    Friend Shared Function GetBackupPath() As String

        Dim path As String = CApplicationManager.BackupDirectory
        If Not IO.Directory.Exists(path) Then
            System.IO.Directory.CreateDirectory(path)
        End If

        Return path
    End Function

    ''' <summary>
    ''' Returns an empty string on success, otherwise a message describing the failure.
    ''' </summary>
    Friend Shared Function RecoverDBases(ZipFileName As String) As String
        Dim errString As String = ""

        Try
            Dim dlg As New DlgZip
            dlg.Visible = False
            Dim dbs As List(Of CDatabase) = CDatabaseManager.Create.DbList
            ' Die alten eben noch sichern
            Dim securitybackup As String = String.Format("Securitybackup_{0:d}_{0:t}.zip", GlobalCache.Now()).Replace(":", ".").Replace("/", ".")
            Dim dbPath As String = CApplicationManager.DataDirectory
            ' The safety archive lands in the backup root. If it cannot be made, nothing is
            ' deleted.
            If BackupDBases(securitybackup) = "" Then Return "Die Sicherungskopie der alten Daten konnte nicht angelegt werden."

            For Each dbase As CDatabase In dbs
                ' DataDirectory already ends with a separator, so the file name is joined
                ' directly. FileInfo.Delete does not throw for a file that does not exist.
                Dim fi As New IO.FileInfo(dbPath & dbase.FileName)
                fi.Delete()
            Next dbase
            ' The old files are already gone at this point, so if unpacking fails the safety
            ' archive is the only copy of them.
            If Not dlg.Uncompress(ZipFileName, dbPath, GetZipPasswort()) Then errString = "Die Sicherung konnte nicht entpackt werden."
        Catch ex As Exception
            errString = ex.Message
        End Try
        Return errString
    End Function

    Public Shared Sub cleanBackupAutoDir()

        Dim errCount As Integer = 0
        Dim flist As List(Of IO.FileInfo) = Nothing
        Dim backupPath As String = CApplicationManager.BackupDirectory + "Auto\"
        Try
            Try


                ' GetFiles throws for a missing folder; the empty catch below swallows that, and
                ' so does any other error in the scan.
                Dim fileEntries As String() = IO.Directory.GetFiles(backupPath)
                If fileEntries.Length > 0 Then
                    ' DateTime Nothing is DateTime.MinValue and marks "no file seen yet".
                    Dim aeltestesDatum As DateTime = Nothing
                    Dim neuestesDatum As DateTime = Nothing
                    flist = New List(Of IO.FileInfo)
                    For Each fileName As String In fileEntries
                        Dim f As New IO.FileInfo(fileName)
                        flist.Add(f)
                        If aeltestesDatum = Nothing Then
                            aeltestesDatum = f.CreationTime
                            neuestesDatum = f.CreationTime
                        Else
                            If aeltestesDatum > f.CreationTime Then
                                aeltestesDatum = f.CreationTime
                            ElseIf neuestesDatum < f.CreationTime Then
                                neuestesDatum = f.CreationTime
                            End If
                        End If
                    Next
                    ' Nothing is deleted when all files share one creation day. With files created
                    ' Monday, Tuesday and Tuesday, only the Monday file goes.
                    If aeltestesDatum.Date <> neuestesDatum.Date Then
                        For Each f As IO.FileInfo In flist
                            If f.CreationTime.Date < neuestesDatum.Date Then
                                Try
                                    ' The whole attribute set is compared, so only a file whose
                                    ' attributes are exactly ReadOnly is skipped and counted; for
                                    ' any other set, deletion is attempted and a failure is
                                    ' counted in the catch.
                                    If f.Attributes <> IO.FileAttributes.ReadOnly Then
                                        f.Delete()
                                    Else
                                        errCount += 1
                                    End If
                                Catch ex As Exception
                                    errCount += 1
                                End Try
                            End If
                        Next
                    End If
                End If
            Catch ex As Exception
            End Try
        Finally
            If flist IsNot Nothing Then
                flist.Clear()
            End If
        End Try
        ' One notice reports the count of undeleted files and the folder holding them.
        If errCount > 0 Then
            MsgBox(errCount.ToString & " alte Sicherungsdatei(en) konnte(n) nicht gelöscht werden." + vbCrLf +
                   "Sie können die Dateien später im Explorer aus dem folg. Verzeichnis löschen:" + vbCrLf + backupPath,
                   MsgBoxStyle.OkOnly, "Hinweis")
        End If

    End Sub
End Class

' Extracts a zip archive into a folder and builds one from a list of files, both with an optional
' password, through Chilkat Zip objects. Each call creates its own Zip object, so no state is
' shared between calls. Errors are rethrown as a plain Exception keeping only the original
' message.
Imports System.IO

Public Class DlgZip


    Public Function Uncompress(ByVal strZipFileName As String, ByVal strLocation As String, Optional password As String = "") As Boolean
        Dim objImportZipFile As New Chilkat.Zip
        Try
            If password <> "" Then
                objImportZipFile.EncryptPassword = password
                objImportZipFile.DecryptPassword = password
                objImportZipFile.Encryption = 0
                objImportZipFile.PasswordProtect = True
            End If
            Dim success As Boolean = objImportZipFile.OpenZip(strZipFileName)
            ' Unzip gives -1 on failure and otherwise the number of extracted files, so an empty
            ' archive (0) still counts as success.
            If success Then success = (objImportZipFile.Unzip(strLocation) >= 0)

            objImportZipFile.CloseZip()
            Return success
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function Compress(ByVal strFileNames As List(Of String), ByVal strZipFileName As String, Optional ByVal password As String = "", Optional ByRef _visualizeLabel As DevExpress.XtraEditors.LabelControl = Nothing) As Boolean
        Dim filesmissing As String = ""
        Dim objExportZipFile As New Chilkat.Zip
        objExportZipFile.UnlockComponent("YOUR_CHILKAT_UNLOCK_CODE")
        Dim success As Boolean
        Try
            success = objExportZipFile.NewZip(strZipFileName)
            If password <> "" Then
                objExportZipFile.EncryptPassword = password
                objExportZipFile.Encryption = 0
                objExportZipFile.PasswordProtect = True
            End If
            For Each fileName As String In strFileNames
                If _visualizeLabel IsNot Nothing Then
                    _visualizeLabel.Text = fileName
                    ' Refreshing the parent repaints the label while this loop keeps the UI thread
                    ' busy.
                    _visualizeLabel.Parent.Refresh()
                End If
                If IO.File.Exists(fileName) Then
                    ' The non-short-circuit And keeps any earlier False, including a failed
                    ' NewZip, yet every remaining file is still appended.
                    success = objExportZipFile.AppendOneFileOrDir(fileName, False) And success
                Else
                    ' Dateien die nicht existieren werden später in einer Fehlermeldung ausgegeben
                    filesmissing &= fileName & vbNewLine
                End If
            Next
            ' Es konnten nicht alle Daten komprimiert werden, also auch kein Backup, Exception
            If filesmissing <> "" Then
                Dim missingFile = "Folgende System Dateien fehlen: " & vbNewLine & filesmissing
                filesmissing = ""
                ' Throwing here skips WriteZip, so no archive is written when any file is missing.
                Throw New Exception(missingFile)
            End If

            ' Appended files are only queued until WriteZip writes the archive to disk.
            success = objExportZipFile.WriteZip() And success
            objExportZipFile.CloseZip()
            Return success
        Catch ex As Exception
            ' The archive is closed before rethrowing.
            objExportZipFile.CloseZip()
            If filesmissing <> "" Then
                filesmissing = "Die Sicherheitkopie konnte nicht oder nur unvollständig erstellt werden."
            End If
            Throw New Exception(ex.Message)
        End Try


    End Function

End Class

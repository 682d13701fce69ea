' Stand-in for Chilkat.Zip: writing and reading (optionally password-protected, classic ZIP 2.0
' encryption) archives of single files, handed on to SharpZipLib.
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip

Namespace Chilkat

    Public Class Zip

        Public Property EncryptPassword As String = ""
        Public Property DecryptPassword As String = ""
        ''' <summary>0 = none/classic (the program only sets 0).</summary>
        Public Property Encryption As Integer
        Public Property PasswordProtect As Boolean

        Private _path As String
        Private ReadOnly _files As New List(Of String)

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Any code is accepted and True comes back, while Chilkat checks the unlock code.
        ''' </summary>
        Public Function UnlockComponent(code As String) As Boolean
            Return True
        End Function

        ''' <summary>Starts a new archive in memory; WriteZip writes it to path.</summary>
        Public Function NewZip(path As String) As Boolean
            _path = path
            _files.Clear()
            Return True
        End Function

        Public Function OpenZip(path As String) As Boolean
            _path = path
            _files.Clear()
            Return File.Exists(path)
        End Function

        ''' <summary>Adds a file; with saveExtraPath False only its name is stored.</summary>
        Public Function AppendOneFileOrDir(path As String, Optional saveExtraPath As Boolean = False) As Boolean
            ' Only existing files can be added here and a directory path gives False; Chilkat also
            ' appends directories. The saveExtraPath argument is ignored, and every entry is
            ' stored under its bare file name.
            If Not File.Exists(path) Then Return False
            _files.Add(path)
            Return True
        End Function

        Public Function WriteZip() As Boolean
            Using zs As New ZipOutputStream(File.Create(_path))
                ' Encryption and PasswordProtect are never read, so any non-empty EncryptPassword
                ' gives classic ZIP 2.0 encryption. In Chilkat, PasswordProtect has to be set for
                ' that.
                If Not String.IsNullOrEmpty(EncryptPassword) Then zs.Password = EncryptPassword
                For Each f As String In _files
                    Dim entry As New ZipEntry(ZipEntry.CleanName(Path.GetFileName(f))) With {.DateTime = File.GetLastWriteTime(f)}
                    zs.PutNextEntry(entry)
                    Using src As FileStream = File.OpenRead(f)
                        src.CopyTo(zs)
                    End Using
                    zs.CloseEntry()
                Next
            End Using
            Return True
        End Function

        Public Sub CloseZip()
            _files.Clear()
        End Sub

        ''' <summary>Extracts every entry below dir; returns the number of files, or -1 on failure.</summary>
        Public Function Unzip(dir As String) As Integer
            Try
                Dim count As Integer = 0
                Using zf As New ZipFile(_path)
                    If Not String.IsNullOrEmpty(DecryptPassword) Then zf.Password = DecryptPassword
                    For Each entry As ZipEntry In zf
                        Dim target As String = Path.Combine(dir, entry.Name)
                        If entry.IsDirectory Then
                            Directory.CreateDirectory(target)
                            Continue For
                        End If
                        Directory.CreateDirectory(Path.GetDirectoryName(target))
                        Using src As Stream = zf.GetInputStream(entry), dst As FileStream = File.Create(target)
                            src.CopyTo(dst)
                        End Using
                        count += 1
                    Next
                End Using
                Return count
            Catch ex As Exception
                Return -1
            End Try
        End Function

    End Class

End Namespace

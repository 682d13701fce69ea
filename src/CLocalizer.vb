' Loads a per-language text table from a file under the program directory and returns its entries
' by numeric id. The constructor reads the language code from the configuration into a shared
' field, so the most recently constructed instance sets guiLanguage for all callers. The
' constructor then builds the path and fills the table, which GetLocalizedString reads.
Imports System.IO

Public Class CLocalizer

    Private transfile As String
    Private transTable() As String
    Private locFile As String

    Private Shared _guiLanguage As String = ""

    Public Shared ReadOnly Property guiLanguage
        Get
            Return _guiLanguage
        End Get
    End Property

    Friend ReadOnly Property GetLocFile
        Get
            Return locFile
        End Get
    End Property

    Sub New(ByVal languagefile As String)
        Dim pfad As String = CApplicationManager.ProgramDirectory

        _guiLanguage = CConfiguration.SysGetProfile(Of String)("Language", "049", "")

        Me.locFile = languagefile
        Me.transfile = String.Format("{0}\Languages\{1}\{2}", pfad, _guiLanguage, languagefile)
        readTranslationTable()

    End Sub

    ''' <summary>
    ''' An id above Count returns Nothing. An id equal to Count, or a table that was never loaded,
    ''' throws inside the Try and yields an empty string.
    ''' </summary>
    Public Function GetLocalizedString(ByVal id As Integer) As String
        Try

            If transTable.Count >= id Then
                Return transTable(id)
            End If

        Catch ex As Exception
            Return ""
        End Try

        Return Nothing
    End Function

    Private Sub readTranslationTable()
        If File.Exists(transfile) Then

            Dim filename As New FileInfo(transfile)
            Dim inputstreamreader As New StreamReader(filename.FullName, System.Text.Encoding.Default)
            Try
            Dim buffer As String
            ' The first line holds the highest id. For example, "10" sizes the table to 11
            ' entries, ids 0 to 10.
            Dim maxIndex As String = inputstreamreader.ReadLine

            Array.Resize(transTable, CInt(maxIndex) + 1)

            Dim key As Integer

            While inputstreamreader.Peek > -1
                buffer = inputstreamreader.ReadLine

                ' A "key;text" line starts an entry, and only the text between the first and
                ' second semicolon is kept. A line without a semicolon is appended to the previous
                ' key's entry, or to entry 0 if no key line came before it. Keys outside 0 to
                ' maxIndex are ignored.
                If buffer.Contains(";") Then
                    Dim line() As String = buffer.Split(";")
                    key = CInt(line(0))
                    If key >= 0 And key <= maxIndex Then
                        transTable(key) = line(1)
                    End If
                Else
                    If key >= 0 And key <= maxIndex Then
                        transTable(key) &= vbNewLine & buffer ' Multiline
                    End If
                End If
            End While

            Finally
            ' Closing in Finally releases the file even when parsing throws, for example on a
            ' non-numeric key.
            inputstreamreader.Close()
            End Try
        Else
            MsgBox("Language files not found." & vbNewLine & "Die Sprachdateien wurden nicht gefunden." & vbNewLine & vbNewLine & transfile)
        End If
    End Sub

End Class

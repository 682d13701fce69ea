Imports System.IO

''' <summary>
''' An INI file in memory: sections of "name=value" keys, in file order. Lines starting with ";" are comments
''' and are not read back as keys.
''' </summary>
Public Class CIniFile

    Private ReadOnly sections As New List(Of KeyValuePair(Of String, ArrayList))

    ''' <summary>
    ''' newFile True starts empty (the file is written by Save); False reads the file at path when it exists.
    ''' </summary>
    Public Sub New(ByVal path As String, ByVal newFile As Boolean)
        If Not newFile AndAlso File.Exists(path) Then
            Dim section As String = ""
            For Each line As String In File.ReadAllLines(path, Text.Encoding.Default)
                Dim l As String = line.Trim()
                If l = "" OrElse l.StartsWith(";") Then Continue For
                If l.StartsWith("[") AndAlso l.EndsWith("]") Then
                    section = l.Substring(1, l.Length - 2).Trim()
                    GetSection(section, True)
                Else
                    Dim pos As Integer = l.IndexOf("="c)
                    If pos > 0 Then
                        GetSection(section, True).Add(New Key(l.Substring(0, pos).Trim(), l.Substring(pos + 1).Trim()))
                    End If
                End If
            Next
        End If
    End Sub

    Private Function GetSection(ByVal name As String, ByVal create As Boolean) As ArrayList
        For Each s In sections
            If String.Equals(s.Key, name, StringComparison.OrdinalIgnoreCase) Then Return s.Value
        Next
        If Not create Then Return Nothing
        Dim keys As New ArrayList
        sections.Add(New KeyValuePair(Of String, ArrayList)(name, keys))
        Return keys
    End Function

    ''' <summary>
    ''' The keys of a section as Key objects in file order; an empty list for a missing section.
    ''' </summary>
    Public Function GetKeys(ByVal section As String) As ArrayList
        Dim keys As ArrayList = GetSection(section, False)
        If keys Is Nothing Then Return New ArrayList
        Return New ArrayList(keys.ToArray().Where(Function(k) Not CType(k, Key).commentOut).ToArray())
    End Function

    ''' <summary>
    ''' Sets a key (replacing one of the same name) in a section, which is created when missing. A key with
    ''' commentOut is written as a comment; a comment other than Nothing is written as a comment line above it.
    ''' </summary>
    Public Sub AddKey(ByVal name As String, ByVal value As String, ByVal section As String, ByVal commentOut As Boolean, ByVal comment As Object)
        Dim keys As ArrayList = GetSection(section, True)
        Dim newKey As New Key(name, value) With {.commentOut = commentOut, .comment = If(comment Is Nothing, Nothing, comment.ToString())}
        For i As Integer = 0 To keys.Count - 1
            If String.Equals(CType(keys(i), Key).Name, name, StringComparison.OrdinalIgnoreCase) Then
                keys(i) = newKey
                Return
            End If
        Next
        keys.Add(newKey)
    End Sub

    Public Sub DeleteSection(ByVal section As String)
        sections.RemoveAll(Function(s) String.Equals(s.Key, section, StringComparison.OrdinalIgnoreCase))
    End Sub

    Public Sub Save(ByVal path As String)
        Dim sb As New Text.StringBuilder
        For Each s In sections
            If s.Key <> "" Then sb.AppendLine("[" & s.Key & "]")
            For Each k As Key In s.Value
                If k.comment IsNot Nothing Then sb.AppendLine("; " & k.comment)
                sb.AppendLine(If(k.commentOut, ";", "") & k.Name & "=" & k.Value)
            Next
            sb.AppendLine()
        Next
        File.WriteAllText(path, sb.ToString(), Text.Encoding.Default)
    End Sub

End Class

''' <summary>
''' One "name=value" entry of a CIniFile section.
''' </summary>
Public Class Key
    Public Property Name As String
    Public Property Value As String
    Friend commentOut As Boolean
    Friend comment As String

    Public Sub New(ByVal _name As String, ByVal _value As String)
        Name = _name
        Value = _value
    End Sub
End Class

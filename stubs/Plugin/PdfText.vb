' Stand-in for a manufacturer's plug-in (outside code that can't be had): plain PDF output of the report.
Imports System.IO

''' <summary>
''' Writes text lines as a plain PDF (Courier 9 pt, A4, 60 lines a page).
''' </summary>
Friend NotInheritable Class PdfText

    Private Sub New()
    End Sub

    Private Shared Function Escape(ByVal s As String) As String
        Return s.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
    End Function

    Friend Shared Sub Write(ByVal fileName As String, ByVal lines As List(Of String))
        Const perPage As Integer = 60
        Dim enc As Text.Encoding = Text.Encoding.GetEncoding(1252)
        Dim pages As New List(Of List(Of String))
        For i As Integer = 0 To Math.Max(0, lines.Count - 1) Step perPage
            pages.Add(lines.Skip(i).Take(perPage).ToList())
        Next
        ' Objects: 1 catalog, 2 pages, 3 font, then a page and its content per page.
        Dim objects As New List(Of String) From {"<< /Type /Catalog /Pages 2 0 R >>", "", "<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>"}
        Dim kids As New List(Of String)
        For Each page In pages
            Dim content As New Text.StringBuilder("BT /F1 9 Tf 11 TL 50 800 Td" & vbLf)
            For Each l As String In page
                content.Append("(" & Escape(l) & ") '" & vbLf)
            Next
            content.Append("ET")
            Dim pageNo As Integer = objects.Count + 1
            kids.Add(pageNo & " 0 R")
            objects.Add(String.Format("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents {0} 0 R >>", pageNo + 1))
            objects.Add(String.Format("<< /Length {0} >>" & vbLf & "stream" & vbLf & "{1}" & vbLf & "endstream", enc.GetByteCount(content.ToString()), content))
        Next
        objects(1) = String.Format("<< /Type /Pages /Kids [{0}] /Count {1} >>", String.Join(" ", kids), pages.Count)

        Using fs As New FileStream(fileName, FileMode.Create), w As New BinaryWriter(fs)
            Dim put = Sub(s As String) w.Write(enc.GetBytes(s))
            put("%PDF-1.4" & vbLf)
            Dim offsets As New List(Of Long)
            For i As Integer = 0 To objects.Count - 1
                w.Flush()
                offsets.Add(fs.Position)
                put(String.Format("{0} 0 obj" & vbLf & "{1}" & vbLf & "endobj" & vbLf, i + 1, objects(i)))
            Next
            w.Flush()
            Dim xref As Long = fs.Position
            put(String.Format("xref" & vbLf & "0 {0}" & vbLf & "0000000000 65535 f " & vbLf, objects.Count + 1))
            For Each o As Long In offsets
                put(o.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            put(String.Format("trailer" & vbLf & "<< /Size {0} /Root 1 0 R >>" & vbLf & "startxref" & vbLf & "{1}" & vbLf & "%%EOF" & vbLf, objects.Count + 1, xref))
        End Using
    End Sub

End Class

Imports System.Globalization
Imports System.Reflection

''' <summary>
''' Writes objects as JSON text: lists as arrays, other objects with their public fields and readable
''' properties; dates in ISO 8601.
''' </summary>
Public NotInheritable Class JsonHelper

    ''' <summary>
    ''' The private constructor stops instances, so the class is only used through its Shared
    ''' members.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared Function JsonSerializer(ByVal value As Object) As String
        Dim sb As New Text.StringBuilder
        ' The whole value, nested items included, is written by recursive calls into this one
        ' builder.
        Write(sb, value)
        Return sb.ToString()
    End Function

    Private Shared Sub Write(ByVal sb As Text.StringBuilder, ByVal value As Object)
        ' Both Nothing and a database null become the JSON literal null.
        If value Is Nothing OrElse Convert.IsDBNull(value) Then
            sb.Append("null")
        ElseIf TypeOf value Is String OrElse TypeOf value Is Char OrElse TypeOf value Is [Enum] Then
            WriteString(sb, value.ToString())
        ElseIf TypeOf value Is Boolean Then
            sb.Append(If(CBool(value), "true", "false"))
        ElseIf TypeOf value Is Date Then
            ' The "s" format gives year-month-day, a T, then hours:minutes:seconds, with no
            ' fraction and no time zone.
            WriteString(sb, CDate(value).ToString("s", CultureInfo.InvariantCulture))
        ElseIf value.GetType().IsPrimitive OrElse TypeOf value Is Decimal Then
            ' The invariant culture keeps a point as the decimal separator, e.g. 1.5 stays "1.5"
            ' whatever the user's locale is.
            sb.Append(Convert.ToString(value, CultureInfo.InvariantCulture))
        ElseIf TypeOf value Is IEnumerable Then
            sb.Append("[")
            Dim first As Boolean = True
            For Each item As Object In CType(value, IEnumerable)
                If Not first Then sb.Append(",")
                first = False
                Write(sb, item)
            Next
            sb.Append("]")
        Else
            sb.Append("{")
            Dim first As Boolean = True
            Dim t As Type = value.GetType()
            Dim members As New List(Of KeyValuePair(Of String, Object))
            ' Public fields come first and readable properties after them, in the order reflection
            ' returns them.
            For Each f As FieldInfo In t.GetFields(BindingFlags.Public Or BindingFlags.Instance)
                members.Add(New KeyValuePair(Of String, Object)(f.Name, f.GetValue(value)))
            Next
            For Each p As PropertyInfo In t.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                ' Indexed properties are skipped because they cannot be read without arguments.
                If p.CanRead AndAlso p.GetIndexParameters().Length = 0 Then members.Add(New KeyValuePair(Of String, Object)(p.Name, p.GetValue(value, Nothing)))
            Next
            For Each m In members
                If Not first Then sb.Append(",")
                first = False
                WriteString(sb, m.Key)
                sb.Append(":")
                Write(sb, m.Value)
            Next
            sb.Append("}")
        End If
    End Sub

    Private Shared Sub WriteString(ByVal sb As Text.StringBuilder, ByVal s As String)
        sb.Append(""""c)
        For Each c As Char In s
            Select Case c
                Case """"c : sb.Append("\""")
                Case "\"c : sb.Append("\\")
                Case ControlChars.Cr : sb.Append("\r")
                Case ControlChars.Lf : sb.Append("\n")
                Case ControlChars.Tab : sb.Append("\t")
                Case Else
                    If AscW(c) < 32 Then sb.Append("\u" & AscW(c).ToString("x4")) Else sb.Append(c)
            End Select
        Next
        sb.Append(""""c)
    End Sub

End Class

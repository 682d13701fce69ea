' Stand-in for the DevExpress suite (XtraGrid: the value of a column's UnboundExpression).
Namespace DevExpress.XtraGrid.Columns

    ''' <summary>
    ''' Evaluates the expressions the program's designers give unbound columns: [field], numbers, + - * /,
    ''' parentheses, GetHour() and GetMinute(). An empty field gives Nothing, as in the suite.
    ''' </summary>
    Friend Class UnboundExpression
        Private ReadOnly _text As String
        Private ReadOnly _field As Func(Of String, Object)
        Private _pos As Integer

        Private Sub New(text As String, field As Func(Of String, Object))
            _text = text
            _field = field
        End Sub

        Public Shared Function Evaluate(text As String, field As Func(Of String, Object)) As Object
            Dim p As New UnboundExpression(text, field)
            Return p.Sum()
        End Function

        Private Function Peek() As Char
            While _pos < _text.Length AndAlso Char.IsWhiteSpace(_text(_pos))
                _pos += 1
            End While
            Return If(_pos < _text.Length, _text(_pos), ChrW(0))
        End Function

        Private Function Sum() As Object
            Dim v As Object = Product()
            While Peek() = "+"c OrElse Peek() = "-"c
                Dim op As Char = _text(_pos) : _pos += 1
                Dim r As Object = Product()
                v = If(v Is Nothing OrElse r Is Nothing, Nothing, If(op = "+"c, CDec(v) + CDec(r), CDec(v) - CDec(r)))
            End While
            Return v
        End Function

        Private Function Product() As Object
            Dim v As Object = Factor()
            While Peek() = "*"c OrElse Peek() = "/"c
                Dim op As Char = _text(_pos) : _pos += 1
                Dim r As Object = Factor()
                v = If(v Is Nothing OrElse r Is Nothing, Nothing, If(op = "*"c, CDec(v) * CDec(r), CDec(v) / CDec(r)))
            End While
            Return v
        End Function

        Private Function Factor() As Object
            Dim c As Char = Peek()
            If c = "("c Then
                _pos += 1
                Dim v As Object = Sum()
                Peek() : _pos += 1
                Return v
            ElseIf c = "-"c Then
                _pos += 1
                Dim v As Object = Factor()
                Return If(v Is Nothing, Nothing, -CDec(v))
            ElseIf c = "["c Then
                Dim e As Integer = _text.IndexOf("]"c, _pos)
                Dim name As String = _text.Substring(_pos + 1, e - _pos - 1)
                _pos = e + 1
                Dim v As Object = _field(name)
                If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
                If TypeOf v Is DateTime OrElse TypeOf v Is TimeSpan Then Return v
                ' A field holding text that is not a number makes CDec throw here, whereas the
                ' suite's expressions also work on string fields.
                Return CDec(v)
            ElseIf Char.IsDigit(c) OrElse c = "."c Then
                Dim s As Integer = _pos
                While _pos < _text.Length AndAlso (Char.IsDigit(_text(_pos)) OrElse _text(_pos) = "."c)
                    _pos += 1
                End While
                Return Decimal.Parse(_text.Substring(s, _pos - s), Globalization.CultureInfo.InvariantCulture)
            Else
                Dim s As Integer = _pos
                While _pos < _text.Length AndAlso Char.IsLetter(_text(_pos))
                    _pos += 1
                End While
                Dim fn As String = _text.Substring(s, _pos - s)
                Peek() : _pos += 1
                Dim v As Object = Sum()
                Peek() : _pos += 1
                If v Is Nothing Then Return Nothing
                Dim t As TimeSpan = If(TypeOf v Is DateTime, CDate(v).TimeOfDay, CType(v, TimeSpan))
                ' Any function name other than GetHour yields the minutes here, while the suite's
                ' expression language has many more functions, such as Iif.
                Return CDec(If(fn.Equals("GetHour", StringComparison.OrdinalIgnoreCase), t.Hours, t.Minutes))
            End If
        End Function
    End Class

End Namespace

' Prints text lines, each with its own font, that were queued with addLine. Print passes args(0)
' to the printer's PrintSimpleText, and for a CTicketPOSPrinter it first appends the queued lines
' to that text. For other printers, each page event hands PrintNextRTFLine to the printer's
' PrintRTFDoc_ToDC, and each call of it draws one queued line.
Imports System.Drawing.Printing


Public Class CPrintRTFText
    Inherits CPrint

    Protected _PrintTheFooter As Boolean = False
    Protected _printDate As Date
    ''' <summary>
    ''' A 1-based index of the next line to draw. No member of this class resets it, so after one
    ''' full print PrintNextRTFLine keeps returning False.
    ''' </summary>
    Protected _lineCounter As Integer = 1
    Protected Class CTextFont
        Public text As String
        Public Tfont As Drawing.Font

        Public Sub New(t As String, f As Drawing.Font)
            text = t
            Tfont = f
        End Sub
    End Class
    Protected textlist As New List(Of CTextFont)

    Public Property PrintTheFooter() As Boolean
        Get
            Return _PrintTheFooter
        End Get
        Set(ByVal value As Boolean)
            _PrintTheFooter = value
        End Set
    End Property

    Public WriteOnly Property printDate() As Date
        Set(ByVal value As Date)
            Me._printDate = value
        End Set
    End Property

    Public Overrides Sub Print(ParamArray args() As Object)
        If Me.printer IsNot Nothing Then
            Me.printer.PrintTheFooter = _PrintTheFooter

            printer.IssueDate = GlobalCache.Now
            ' The raw POS printer takes the lines as text; the others draw them in PrintDocument_PrintPage.
            If TypeOf printer Is CTicketPOSPrinter Then args(0) &= String.Concat(textlist.Select(Function(t) t.text & vbLf))
            ' For example, with queued lines "A" and "B" and args(0) = "X", a POS printer receives
            ' "XA", a line feed, "B" and a line feed.
            Me.printer.PrintSimpleText(args(0))
        End If
    End Sub


    Public Sub addLine(text As String, Tfont As Drawing.Font)
        Dim textf As New CTextFont(text, Tfont)
        textlist.Add(textf)
    End Sub

    Protected Overrides Sub PrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        e.HasMorePages = Me.printer.PrintRTFDoc_ToDC(e.Graphics, AddressOf PrintNextRTFLine)
    End Sub


    ''' <summary>
    ''' Draws the line at _lineCounter at pos, moves pos down by its measured height and returns
    ''' True. It returns False once every line has been drawn or when the list is empty. With three
    ''' lines, the first three calls draw and return True, and the fourth returns False.
    ''' </summary>
    Function PrintNextRTFLine(ByVal dc As Drawing.Graphics, ByRef pos As PointF) As Boolean
        Dim hasMorePages_ As Boolean = False
        Dim stringsize As SizeF
        If textlist.Count > 0 Then
            If _lineCounter <= textlist.Count Then
                Dim sf As New Drawing.StringFormat()
                sf.Alignment = Drawing.StringAlignment.Near
                sf.LineAlignment = Drawing.StringAlignment.Near
                Dim text As CTextFont = textlist(_lineCounter - 1)
                stringsize = dc.MeasureString(text.text, text.Tfont)
                dc.DrawString(text.text, text.Tfont, Drawing.Brushes.Black, pos, sf)
                text = Nothing
                pos.Y = pos.Y + stringsize.Height
                _lineCounter += 1
                hasMorePages_ = True
            End If
        End If
        Return hasMorePages_
    End Function

End Class

' Prints one page on the printer named in the "Invoice Template Ticket Printer" profile setting,
' drawing an empty string in a 12-point font. print sets up the dialog and document and starts the
' job. The document's PrintPage event then calls OpenDrawer, which rebuilds the pen and font and
' draws the content. Dispose releases the pen, font and print document.
Imports System.Drawing.Printing
Imports System.Windows.Forms.PrintDialog

Public Class CDrawer
    Implements IDisposable

    Private blackpen As System.Drawing.Pen
    Private ControlFont As Font
    Private WithEvents MyPrintDocument As PrintDocument
    Private MyPrintDialog As PrintDialog
    Public Property printDocument As PrintDocument
        Get
            Return MyPrintDocument
        End Get
        Set
            MyPrintDocument = Value
        End Set
    End Property

    Public Property printDialog As PrintDialog
        Get
            Return MyPrintDialog
        End Get
        Set
            MyPrintDialog = Value
        End Set
    End Property

    Public Sub New()
        Me.printDocument = New System.Drawing.Printing.PrintDocument
        Me.printDialog = New PrintDialog
    End Sub


    ''' <summary>
    ''' Any pen and font from an earlier page are disposed before new ones are made, so repeated
    ''' print jobs do not pile up undisposed objects; the graphics argument is not used here.
    ''' </summary>
    Protected Sub InitPensAndColors(ByVal dc As System.Drawing.Graphics)
        If blackpen IsNot Nothing Then blackpen.Dispose()
        If ControlFont IsNot Nothing Then ControlFont.Dispose()
        blackpen = New Pen(System.Drawing.Color.Black, 0.1!)
        ControlFont = New Font("Control", 12)
    End Sub


    Protected Sub PrintContent(ByVal dc As System.Drawing.Graphics, ByVal control_seq As String)
        ' Both coordinates are multiplied by zero, so the text is drawn at the page origin.
        dc.DrawString(control_seq, ControlFont, System.Drawing.Brushes.Black, 0 * 100.0!, 0 * 100.0!)
    End Sub

    Friend Sub print()
        Dim printerName As String = CStr(CConfiguration.SysGetProfile("Invoice Template Ticket Printer", ""))
        printDocument.DocumentName = ""  'specify the document name if you like.
        printDialog.Document = printDocument
        ' Document is assigned first so the dialog works on the document's own printer settings,
        ' and this name applies to the document being printed.
        printDialog.PrinterSettings.PrinterName = printerName

        printDocument.Print()
    End Sub

    Friend Function OpenDrawer(ByVal dc As System.Drawing.Graphics) As Boolean
        InitPensAndColors(dc)


        PrintContent(dc, "")

        ' False ends the job after this single page.
        Return False
    End Function

    Private Sub MyPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage

        ' Whatever OpenDrawer returns decides whether another PrintPage event follows.
        e.HasMorePages = OpenDrawer(e.Graphics)
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If blackpen IsNot Nothing Then blackpen.Dispose()
                If ControlFont IsNot Nothing Then ControlFont.Dispose()
            End If

            RemoveHandler MyPrintDocument.PrintPage, AddressOf MyPrintDocument_PrintPage
            Me.MyPrintDocument.Dispose()
        End If
        ' The flag makes later Dispose calls skip all cleanup.
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class

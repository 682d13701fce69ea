''' <summary>
''' Wraps ticket printing for subclasses: Initialize calls setPrinter, which chooses and initializes
''' a printer object from two configuration values and hands it this class's print document and
''' dialog. Print then feeds that printer, and the PrintPage handler draws each page. A failed setup
''' leaves printer as Nothing with the reason in errorMsg. Dispose releases the printer, dialog and
''' document. CPrintText prints one text argument, and CPrintVat only holds fields.
''' </summary>
Public MustInherit Class CPrint
    Implements IDisposable

    Protected printer As CTicketPrinter

    Protected WithEvents MyPrintDialog As New PrintDialog
    Protected WithEvents MyPrintDocument As New Printing.PrintDocument

    Protected disposedValue As Boolean = False        ' To detect redundant calls
    Public errorMsg As String

    Public MustOverride Sub Print(ByVal ParamArray args() As Object)

    Protected MustOverride Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

    Friend Overridable Function Initialize(ByVal ParamArray args() As Object) As Boolean
        Return setPrinter()
    End Function

    Public WriteOnly Property DocumentName As String
        Set(value As String)
            MyPrintDocument.DocumentName = value
        End Set
    End Property

    ''' <summary>
    ''' Any previous printer is disposed first. A paper size of zero height picks
    ''' CTicketThermoPrinterCompact when the printer-type setting is 1 or absent, and
    ''' CTicketPOSPrinter otherwise; any other height picks CTicketPrinter.
    ''' </summary>
    Protected Overridable Function setPrinter() As Boolean
        If printer IsNot Nothing Then
            printer.Dispose()
            printer = Nothing
        End If
        Dim ts As Integer
        ts = CConfiguration.SysGetProfile("Invoice Template Size", "")
        Dim ps As PaperSize
        ps = CSystem.Create().GetTicketPaperSize(ts)
        Dim v As Object
        v = CConfiguration.SysGetProfile("Invoice Printer Type", "")
        Dim pt As Integer = IIf(v Is Nothing, 1, v)
        Dim err As Boolean
        err = False
        If ps.height = 0 Then
            If pt = 1 Then
                printer = New CTicketThermoPrinterCompact()
            Else
                printer = New CTicketPOSPrinter()
            End If
        Else
            printer = New CTicketPrinter()
        End If
        If printer IsNot Nothing Then
            If Not printer.Initialize() Then
                err = True
                errorMsg = printer.errorMsg
            Else
                Me.printer.printDocument = Me.MyPrintDocument
                Me.printer.printDialog = Me.MyPrintDialog
            End If
        Else
            err = True
        End If
        ' On failure the printer is disposed and dropped, so later calls find printer as Nothing.
        If err Then
            If printer IsNot Nothing Then
                printer.Dispose()
                printer = Nothing
            End If
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Printer and dialog are released only when disposing is True, but the document is released in
    ''' both cases, with its PrintPage handler detached first. disposedValue makes a repeat call
    ''' skip this.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If printer IsNot Nothing Then
                    printer.Dispose()
                    printer = Nothing
                End If
                If MyPrintDialog IsNot Nothing Then
                    MyPrintDialog.Dispose()
                    MyPrintDialog = Nothing
                End If
            End If

            If MyPrintDocument IsNot Nothing Then
                RemoveHandler MyPrintDocument.PrintPage, AddressOf Me.PrintDocument_PrintPage
                MyPrintDocument.Dispose()
                MyPrintDocument = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class

Public Class CPrintText
    Inherits CPrint

    Protected _PrintTheFooter As Boolean
    Protected _printDate As Date

    Public Sub New()
        _PrintTheFooter = False
    End Sub

    Public Property PrintTheFooter() As Boolean
        Set(ByVal value As Boolean)
            _PrintTheFooter = value
        End Set
        Get
            Return _PrintTheFooter
        End Get
    End Property

    Public WriteOnly Property printDate() As Date
        Set(ByVal value As Date)
            _printDate = value
        End Set
    End Property

    ''' <summary>
    ''' args needs at least one element, and only args(0) is printed. Without a successful
    ''' Initialize, printer is Nothing and the call does nothing. The issue date is taken at print
    ''' time from GlobalCache.Now.
    ''' </summary>
    Overrides Sub Print(ByVal ParamArray args() As Object)
        If Me.printer IsNot Nothing Then
            Me.printer.PrintTheFooter = _PrintTheFooter
            Me.printer.IssueDate = GlobalCache.Now()
            printer.PrintSimpleText(args(0))
        End If
    End Sub

    Protected Overrides Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        ' The document keeps raising PrintPage until PrintSimpleDoc_ToDC returns False.
        e.HasMorePages = printer.PrintSimpleDoc_ToDC(e.Graphics)
    End Sub
End Class

Public Class CPrintVat
    Public vatset As Decimal
    Public vatvalue As Decimal
    Public vatmarker As String
End Class

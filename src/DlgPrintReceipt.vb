''' <summary>
''' Shows a preview of a receipt built from CPrintData and prints it. The constructor copies the
''' invoice number, date and storno flag. On load, setPrinter picks a CTicketPrinter subclass from
''' the configured paper size, printer type and column count. It then initializes that printer with
''' the preview control. The paging buttons move aktPage and repaint the preview. Printing hands
''' PrintDocument1 and PrintDialog1 to the printer, which supplies each page through the PrintPage
''' handler. When showDia is False, printing starts straight from Load without waiting for the user.
''' </summary>
Public Class DlgPrintReceipt

    Private printer As CTicketPrinter
    Private showDia As Boolean
    Private dbBelegnr As String
    Private dbDate As String
    Private isStorno As Boolean
    Private printData As CPrintData


    ''' <summary>
    ''' If _printData is Nothing, the fields stay at their defaults, and Load later reports the
    ''' error and closes.
    ''' </summary>
    Public Sub New(ByVal _printData As CPrintData, ByVal _showDia As Boolean, ByVal _isStorno As Boolean)

        Me.InitializeComponent()
        printData = _printData
        Me.showDia = _showDia
        If printData IsNot Nothing Then
            Me.dbBelegnr = printData.invoiceNumber
            ' The date is stored as text and turned back with CDate in setPrinter, so both
            ' conversions use the current culture's format.
            Me.dbDate = CStr(printData.invoiceDate)
            Me.isStorno = printData.needsCashBackTicket
        End If
        Me.Cancel_Button.Visible = True


    End Sub

    Private Sub DlgPrintReceipt_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        If (Not (printData Is Nothing)) Then
            If setPrinter() Then

                Me.PageCountLabel.Text = printer.pageCount.ToString
                Me.PageLabel.Text = printer.aktPage.ToString

                If (Not showDia) Then
                    ' The handler ignores sender and e, so passing Nothing is enough to print
                    ' without user interaction.
                    cmdPrint_Click(Nothing, Nothing)
                End If

            Else

                ' setPrinter has already shown its message, so Load only closes here.
                Me.Close()
            End If
        Else
            MsgBox("Fehler beim Bondruck. Bitte öffnen Sie den Bon in der Bonliste und starten Sie den Druck erneut.")
            Me.Close()
        End If
    End Sub
    Private Function setPrinter() As Boolean

        'close auf printer - Object
        If (Not (printer Is Nothing)) Then
            ' Disposes any earlier printer so that only one instance is alive.
            printer.Dispose()
            printer = Nothing
        End If

        Dim printTemplateSize As Integer = CConfiguration.SysGetProfile("Invoice Template Size", "")
        Dim paperSize As PaperSize = CSystem.Create().GetTicketPaperSize(printTemplateSize)
        Dim pOTBonLaenge As Object = CConfiguration.SysGetProfile("Invoice Ticket Column Count", "")
        Dim invoicePrinterType As Object = CConfiguration.SysGetProfile("Invoice Printer Type", "")
        ' An empty setting falls back to 1, the non-POS branch; for example "" gives 1 and "2"
        ' gives the POS printer.
        Dim printerType As Integer = IIf(String.IsNullOrEmpty(CStr(invoicePrinterType)), 1, invoicePrinterType)

        Dim errorInitialize As Boolean = False

        If (paperSize.height = 0) Then
            'Printer der variable Höhe kann, sprich Thermodrucker mit einer variablen Blattlänge

            If printerType = 1 Then 'Drucker nicht POS Printer
                ' Only a column count of 2 selects the compact thermo printer; an empty or other
                ' value gives the endless one.
                If Not String.IsNullOrEmpty(CStr(pOTBonLaenge)) AndAlso pOTBonLaenge = 2 Then
                    printer = New CTicketThermoPrinterCompact
                Else
                    printer = New CTicketThermoPrinterEndless
                End If
            Else ' POS-Printer
                printer = New CTicketPOSPrinter
            End If
        Else
            'Laserdrucker o.ä.
            printer = New CTicketPrinter
        End If

        'Initialisierung durchführen
        If (Not printer Is Nothing) Then
            ' The preview control and its size are passed in so the printer can render pages for
            ' BitmapPreview; a False result marks the setup as failed.
            If Not printer.Initialize(dbBelegnr, CDate(dbDate), printData, Me.BitmapPreview.Size, Me.BitmapPreview) Then
                errorInitialize = True
            End If
        Else
            errorInitialize = True
        End If

        'Fehler
        If (errorInitialize) Then
            Dim strDia As String = String.Format("Der Drucker konnte nicht initialisiert werden. Grund: {0} " + vbCrLf + "Bitte kontrollieren Sie die Werte im Menü 'Salon' > 'Einstellungen' für den 'Belegdrucker'.", printer.errorMsg)
            MsgBox(strDia, MsgBoxStyle.OkOnly, "Information")

            If Not printer Is Nothing Then
                printer.Dispose()
                printer = Nothing
            End If
            Return False
        End If

        Return True

    End Function

    Private Sub BitmapPreview_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles BitmapPreview.Paint
        ' The printer draws its current page (aktPage) onto the preview.
        printer.PaintBitmap(e.Graphics)
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click


        printer.printDocument = Me.PrintDocument1
        printer.printDialog = Me.PrintDialog1


        ' Only a successful print clears the shared data and closes with OK; on failure the dialog
        ' stays open so the user can try again.
        If printer.PrintReceipt Then
            'Daten sofort fürs nächste mal löschen 
            printData.clear()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel opens the cash drawer even though nothing was printed.
        CTicketPrinter.OpenTheDrawer()

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The return value of PrintDoc_ToDC decides whether another PrintPage event follows.
        e.HasMorePages = printer.PrintDoc_ToDC(e.Graphics)
    End Sub

    Private Sub prevButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prevButton.Click
        ' Keeps aktPage at 1 or above; nextButton caps it at pageCount, and the preview repaints
        ' either way.
        If printer.aktPage > 1 Then
            printer.aktPage -= 1
            Me.PageLabel.Text = printer.aktPage.ToString
        End If
        Me.BitmapPreview.Invalidate()

    End Sub

    Private Sub nextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextButton.Click
        If printer.aktPage < printer.pageCount Then
            printer.aktPage += 1
            Me.PageLabel.Text = printer.aktPage.ToString
        End If
        Me.BitmapPreview.Invalidate()

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        ' Prints the same data through CPrintReceipt, disposed by Using; unlike cmdPrint, it
        ' neither clears printData nor closes the dialog.
        Using printReceiptOauth As CPrintReceipt = New CPrintReceipt
            printReceiptOauth.Initialize(printData)
            printReceiptOauth.Print()
        End Using

    End Sub

End Class

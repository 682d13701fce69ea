' Turns an income or expense record into a flat print model, sends raw byte streams to a Windows
' print spooler, and chooses the printer object that renders a receipt. One of the two
' setPrintData overloads fills CPrintData with payment fields, numbered positions, one VAT row per
' rate (each with a star marker), and a printVAT flag taken from the company behind the cash
' account. CPrintReceipt.Initialize takes that object, plus an optional date and storno flag, and
' then calls setPrinter. setPrinter picks a thermo, POS or page ticket printer from the configured
' paper size and printer type, and Print and PrintPage hand the work to it. CPrinterHelper wraps
' the winspool open, start, write, end and close sequence for RAW jobs, and its file and string
' helpers first copy the bytes into unmanaged memory.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Text

''' <summary>
''' Public data holder read by the print forms. The constructor and clear reset most fields, and a
''' setPrintData overload then overwrites them.
''' </summary>
Public Class CPrintData
    '   these are used in the PRINTFORMS
    Public numberOfCopies As Integer
    Public invoiceNumber As String
    Public employee As String
    ''' <summary>
    ''' Kept as an Integer but exposed through the String property employeeID, so values are
    ''' converted implicitly on each get and set.
    ''' </summary>
    Private _employeeID As Integer
    Public invoiceDate As Date
    Public sum As Decimal
    Public given As Decimal
    Public credit As Decimal
    Public coupon As Decimal
    Public cashkind As Byte
    Public Item As List(Of CPrintDataPosition)
    Public vat As List(Of CPrintVat)
    Public bonusToday As Integer
    Public bonusTotal As Integer
    Public bonusSystem As Integer
    Public printVAT As Boolean
    Public isCopy As Boolean
    Public byCard As Decimal
    Public byCash As Decimal
    Public byBankTransferOrDebit As Decimal
    Public needsCashBackTicket As Boolean

    'these are used in the bank-transfer (UeberweisungsTrager)
    Public accountOwner As String
    Public Iban As String

    Public qrCodeDataForFinanceDepartment As String
    Public signedTicketValueForFinanceDepartment As String

    ''' <summary>
    ''' Rebuilds the VAT rows in list order, each row getting one more star than the row before. For
    ''' three rates the markers are "", "*" and "**". A Nothing list leaves vat empty.
    ''' </summary>
    Public Sub setVat(vatlist As List(Of CIncomeVAT))
        Dim vatRecord As CPrintVat = Nothing
        Dim vatMarker As String = ""

        vat.Clear()
        If Not vatlist Is Nothing Then
            ' zunächst alle Mehrwertsteuersätze
            For Each subVal As CIncomeVAT In vatlist
                vatRecord = New CPrintVat

                ' mehrwertsteuer==mwsteuer%
                vatRecord.vatset = subVal.vat_set
                vatRecord.vatvalue = subVal.vat_value
                vatRecord.vatmarker = vatMarker
                vat.Add(vatRecord)

                vatMarker &= "*"
            Next
        End If
    End Sub

    ''' <summary>
    ''' Compares each stored rate with the argument using late-bound equality and returns the first
    ''' match. When nothing matches it returns "", which is also the first rate's marker.
    ''' </summary>
    Public Function getVatMarker(_vatset As Object) As String
        For Each v As CPrintVat In vat
            If v.vatset = _vatset Then
                Return v.vatmarker
            End If
        Next
        Return ""
    End Function


    ''' <summary>
    ''' Same marker scheme as the income overload. This overload has no Nothing check, so the caller
    ''' must supply a list.
    ''' </summary>
    Public Sub setVat(vatlist As List(Of CExpenseVAT))
        Dim vatRecord As CPrintVat = Nothing
        Dim vatMarker As String = ""

        vat.Clear()
        ' zunächst alle Mehrwertsteuersätze
        For Each subVal As CExpenseVAT In vatlist
            vatRecord = New CPrintVat

            ' mehrwertsteuer==mwsteuer%
            vatRecord.vatset = subVal.vat_set
            vatRecord.vatvalue = subVal.vat_value
            vatRecord.vatmarker = vatMarker
            vat.Add(vatRecord)

            vatMarker &= "*"
        Next

    End Sub

    ''' <summary>
    ''' Both lists are created before clear runs, because clear calls Clear on them.
    ''' </summary>
    Public Sub New()
        Item = New List(Of CPrintDataPosition)
        vat = New List(Of CPrintVat)
        Me.clear()
        numberOfCopies = 1
        isCopy = False
    End Sub
    ''' <summary>
    ''' Setting this stores the id and also looks up the employee name, so setPrintData fills
    ''' employee just by assigning the id.
    ''' </summary>
    Public Property employeeID As String
        Get
            Return _employeeID
        End Get
        Set(value As String)
            _employeeID = value
            employee = CEmployee.Create.GetEmployeeNameById((_employeeID))
        End Set
    End Property
    ReadOnly Property count As Integer
        Get
            Return Item.Count
        End Get
    End Property
    ''' <summary>
    ''' Date and Byte fields set to Nothing become their defaults: Date.MinValue and 0.
    ''' invoiceNumber, the bonus fields, printVAT, isCopy, numberOfCopies, needsCashBackTicket, the
    ''' account fields and the finance-department strings are not reset here.
    ''' </summary>
    Public Sub clear()
        Me.Item.Clear()
        employee = ""
        _employeeID = Nothing
        invoiceDate = Nothing
        sum = 0
        given = 0
        credit = 0
        coupon = 0
        Me.vat.Clear()
        cashkind = Nothing
        byCard = 0
        byCash = 0
        byBankTransferOrDebit = 0
    End Sub

    ''' <summary>
    ''' Copies an income record into this object. Every CDbSessionObject in posList must be a
    ''' CIncomePositionValue, because each is assigned to one to read its position fields. posList
    ''' is ByRef but is never reassigned.
    ''' </summary>
    Public Sub setPrintData(income As CIncomeValue, ByRef posList As List(Of CDbSessionObject), receiptData As CReceiptIO)
        Me.employeeID = income.EmployeeId
        ' Builds the date from the date part of IncomeDate and the time part of IncomeTime,
        ' keeping whole seconds only.
        Me.invoiceDate = New DateTime(income.IncomeDate.year, income.IncomeDate.month, income.IncomeDate.day, income.IncomeTime.Hours, income.IncomeTime.Minutes, income.IncomeTime.Seconds)
        Me.invoiceNumber = income.Beleg
        Me.sum = income.Sum
        Me.given = income.Given
        Me.credit = income.Credit
        Me.coupon = income.Coupon
        Me.setVat(income.vatList)
        Me.cashkind = income.CashKind
        Me.bonusToday = income.bonusCredits
        ' All card kinds are shown as one total. For example, 10 by cash card, 5 by credit card
        ' and 2.5 by EC give byCard = 17.5.
        byCard = income.byCashCard + income.byCreditCard + income.byEC
        byCash = income.byCash
        byBankTransferOrDebit = income.byBankTransferOrDebit

        ' The QR payload and the signed ticket values come from receiptData at this point, so
        ' receiptData must already hold the finished receipt.
        qrCodeDataForFinanceDepartment = receiptData.GetQRCodeData()
        signedTicketValueForFinanceDepartment = receiptData.GetTseBonIdentValues()

        '   positions
        Dim obj As CIncomePositionValue
        Dim position As CPrintDataPosition

        ' A receipt without positions (Nullbon) reads back Nothing and prints no lines.
        For Each x As CDbSessionObject In If(posList, New List(Of CDbSessionObject))
            obj = x
            position = New CPrintDataPosition
            position.amount = obj.Amount
            position.description = obj.Description
            position.pos = obj.PositionNo
            position.price = obj.Price
            position.sum = obj.Sum
            position.vatset = obj.Vat
            Me.Item.Add(position)
        Next

        '   check if invoice is supposed to print VAT
        Dim ca As New CCashAccountData(income.CashAccountId)
        Dim cmp As New CCompanyData(ca.companyID)
        printVAT = Not cmp.smallBusiness
    End Sub

    ''' <summary>
    ''' Expense amounts are stored with a negative sign. Positions are numbered from 1 with amount
    ''' 1, a positive price and a negative sum, so an expense line of 20 becomes price 20 and sum
    ''' -20. byCard, byCash, byBankTransferOrDebit and bonusToday are not set here and keep their
    ''' earlier values unless clear ran first.
    ''' </summary>
    Public Sub setPrintData(expense As CExpenseData, ByRef posList As List(Of CExpensePositionData))
        ' Id 0 still goes through the employee name lookup in the property setter.
        Me.employeeID = 0
        invoiceDate = expense.expenseDate
        invoiceNumber = expense.expenseNo
        sum = -expense.sum
        given = 0
        credit = 0
        coupon = 0
        Me.setVat(expense.vatList)
        cashkind = 1

        '   positions
        Dim obj As CExpensePositionData
        Dim position As CPrintDataPosition
        Dim cnt As Integer = 1

        For Each x As CExpensePositionData In posList
            obj = x
            position = New CPrintDataPosition
            position.amount = 1
            position.description = obj.description
            position.pos = cnt
            position.price = obj.value
            position.sum = -obj.value
            position.vatset = obj.vat
            Me.Item.Add(position)
            cnt += 1
        Next

        '   check if invoice is supposed to print VAT
        Dim ca As New CCashAccountData(expense.cashAccountId)
        Dim cmp As New CCompanyData(ca.companyID)
        printVAT = Not cmp.smallBusiness

    End Sub

End Class
''' <summary>
''' One printed line. Neither setPrintData overload sets vatvalue.
''' </summary>
Public Class CPrintDataPosition
    Public pos As Integer
    Public amount As Integer
    Public description As String
    Public price As Decimal
    Public vatset, vatvalue As Decimal
    Public sum As Decimal
End Class
Public Class CPrinterHelper
    ''' <summary>
    ''' Sequential layout with three ANSI string pointers, in the order the winspool document-info
    ''' structure expects. Reordering the fields would break StartDocPrinter.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Public Class DOCINFOA

        <MarshalAs(UnmanagedType.LPStr)> _
        Public pDocName As String

        <MarshalAs(UnmanagedType.LPStr)> _
        Public pOutputFile As String

        <MarshalAs(UnmanagedType.LPStr)> _
        Public pDataType As String

    End Class

    ''' <summary>
    ''' The ANSI entry point returns the handle through hPrinter. Every successful open must be
    ''' matched by ClosePrinter.
    ''' </summary>
    <DllImport("winspool.Drv", EntryPoint:="OpenPrinterA", SetLastError:=True, CharSet:=CharSet.Ansi, _
       ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Shared Function OpenPrinter(<MarshalAs(UnmanagedType.LPStr)> ByVal szPrinter As String, ByRef hPrinter As IntPtr, ByVal pd As IntPtr) As Boolean
    End Function

    <DllImport("winspool.Drv", EntryPoint:="ClosePrinter", SetLastError:=True, _
       ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Shared Function ClosePrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Level 1 tells the spooler that di is a document-info structure with name, output file and
    ''' data type.
    ''' </summary>
    <DllImport("winspool.Drv", EntryPoint:="StartDocPrinterA", SetLastError:=True, _
               CharSet:=CharSet.Ansi, ExactSpelling:=True, _
               CallingConvention:=CallingConvention.StdCall)> _
    Public Shared Function StartDocPrinter(ByVal hPrinter As IntPtr, ByVal level As Int32, <[In](), MarshalAs(UnmanagedType.LPStruct)> ByVal di As DOCINFOA) As Boolean
    End Function

    <DllImport("winspool.Drv", EntryPoint:="EndDocPrinter", SetLastError:=True, _
       ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Shared Function EndDocPrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function

    <DllImport("winspool.Drv", EntryPoint:="StartPagePrinter", SetLastError:=True, _
       ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Shared Function StartPagePrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function

    <DllImport("winspool.Drv", EntryPoint:="EndPagePrinter", SetLastError:=True, _
       ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Shared Function EndPagePrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' dwWritten receives the number of bytes the spooler actually accepted.
    ''' </summary>
    <DllImport("winspool.Drv", EntryPoint:="WritePrinter", _
       SetLastError:=True, ExactSpelling:=True, _
       CallingConvention:=CallingConvention.StdCall)> _
    Public Shared Function WritePrinter(ByVal hPrinter As IntPtr, _
        ByVal pBytes As IntPtr, ByVal dwCount As Int32, _
        ByRef dwWritten As Int32) As Boolean

    End Function

    ''' <summary>
    ''' Each End call is made only after its matching Start call succeeded, and ClosePrinter runs
    ''' whenever OpenPrinter succeeded. The result is the WritePrinter return value alone. It is
    ''' False if any earlier step failed, and the written count is not compared with dwCount. The
    ''' caller owns pBytes and frees it afterwards.
    ''' </summary>
    Public Shared Function SendBytesToPrinter(ByVal szPrinterName As String, _
        ByVal pBytes As IntPtr, ByVal dwCount As Int32) As Boolean
        Dim iLastErrorCode As Int32 = 0
        Dim dwWritten As Int32 = 0
        Dim hPrinter As New IntPtr(0)
        Dim di As New DOCINFOA()
        Dim bSuccess As Boolean = False

        ' Assume failure unless you specifically succeed.
        di.pDocName = "My VB.NET RAW Document"
        ' With the RAW data type the bytes reach the device without driver rendering, so printer
        ' control codes in the data pass through unchanged.
        di.pDataType = "RAW"

        ' Begin a print job.
        If (OpenPrinter(szPrinterName.Normalize(), hPrinter, IntPtr.Zero)) Then
            If (StartDocPrinter(hPrinter, 1, di)) Then
                ' Start a printed page.
                If (StartPagePrinter(hPrinter)) Then
                    ' Write to raw bytes directly to printer.
                    bSuccess = WritePrinter(hPrinter, pBytes, dwCount, dwWritten)
                    EndPagePrinter(hPrinter)

                    ' End the print job.
                    EndDocPrinter(hPrinter)
                End If
            End If
            ClosePrinter(hPrinter)

        End If
        ' If nothing was written, then report failure.
        If (False = bSuccess) Then
            ' This is read immediately after the failure because the imports set SetLastError, and
            ' the Win32 error value is only kept until the next such call.
            iLastErrorCode = Marshal.GetLastWin32Error
        End If

        ' Returns True on success or False on failure.
        Return bSuccess
    End Function

    ''' <summary>
    ''' Reads the whole file into memory, copies it to CoTaskMem, sends it as one RAW job, and frees
    ''' the buffer. A missing file makes the FileStream constructor throw.
    ''' </summary>
    Public Shared Function SendFileToPrinter(ByVal szPrinterName As String, ByVal szFileName As String) As Boolean

        Dim fs As New System.IO.FileStream(szFileName, System.IO.FileMode.Open)

        ' Create a BinaryReader on the file.
        Dim br As New System.IO.BinaryReader(fs)

        ' Dim an array of bytes large enough to hold the file's contents.
        Dim bytes(fs.Length) As Byte
        Dim bSuccess As Boolean = False
        ' Your unmanaged pointer.
        Dim pUnmanagedBytes As IntPtr = IntPtr.Zero
        Dim nLength As Integer

        ' Convert.ToInt32 throws OverflowException for files longer than Int32.MaxValue bytes.
        nLength = System.Convert.ToInt32(fs.Length)
        ' Read the contents of the file into the array.
        bytes = br.ReadBytes(nLength)
        ' Closing the reader also closes the underlying file stream.
        br.Close()
        ' Allocate some unmanaged memory for those bytes.
        pUnmanagedBytes = Marshal.AllocCoTaskMem(nLength)
        ' Copy the managed byte array into the unmanaged array.
        Marshal.Copy(bytes, 0, pUnmanagedBytes, nLength)
        ' Send the unmanaged bytes to the printer.
        bSuccess = SendBytesToPrinter(szPrinterName, pUnmanagedBytes, nLength)
        ' Free the unmanaged memory that you allocated earlier.
        Marshal.FreeCoTaskMem(pUnmanagedBytes)
        Return bSuccess
    End Function

    ' When the function is given a string and a printer name,
    ' the function sends the string to the printer as raw bytes.
    Public Shared Function SendStringToPrinter(ByVal szPrinterName As String, ByVal szString As String) As Boolean
        Dim pBytes As IntPtr
        Dim dwCount As Int32

        ' The profile value defaults to 0. When it equals 2, no bytes are sent.
        Dim openDrawerPoint As Object = CConfiguration.SysGetProfile(Of Integer)("Drawer Open Point", 0, "")

        If openDrawerPoint <> 2 Then
            ' How many characters are in the string?
            dwCount = szString.Length()
            ' Assume that the printer is expecting ANSI text, and then convert
            ' the string to ANSI text.
            ' Mono's ANSI is UTF-8; the printer takes the Windows code page, one byte a character (Chr(250) = 250).
            Dim raw As Byte() = System.Text.Encoding.GetEncoding(1252).GetBytes(szString)
            ' Code page 1252 is a single-byte encoding, so raw.Length equals the string length and
            ' dwCount matches the buffer size.
            pBytes = Marshal.AllocCoTaskMem(raw.Length)
            Marshal.Copy(raw, 0, pBytes, raw.Length)
            ' Send the converted ANSI string to the printer.
            SendBytesToPrinter(szPrinterName, pBytes, dwCount)
            ' The buffer can be freed here because SendBytesToPrinter has finished with it by the
            ' time it returns.
            Marshal.FreeCoTaskMem(pBytes)
        End If

        ' Returns True every time. The result of SendBytesToPrinter is not passed on, and the
        ' skipped case also returns True.
        Return True
    End Function
End Class

''' <summary>
''' Receipt print job. Initialize stores the data and builds a printer through setPrinter, and Print
''' and PrintPage then hand the work to that printer.
''' </summary>
Public Class CPrintReceipt
    Inherits CPrint

    Private receiptNo As String
    Private receiptDate As Date
    Private printData As CPrintData
    Private isStorno As Boolean

    ''' <summary>
    ''' Does nothing when setPrinter failed or was never called, because Printer is then Nothing.
    ''' </summary>
    Public Overloads Overrides Sub Print(ByVal ParamArray args() As Object)
        If printer IsNot Nothing Then
            printer.PrintReceipt()
        End If
    End Sub

    ''' <summary>
    ''' args(0) is the CPrintData. args(1), if present, replaces invoiceDate as the receipt date,
    ''' and args(2) is read as the storno flag only when exactly three arguments are given. For
    ''' example, (data) prints with data.invoiceDate, and (data, d, True) prints with date d as
    ''' storno. Returns False for an empty args array or when setPrinter fails.
    ''' </summary>
    Friend Overrides Function Initialize(ByVal ParamArray args() As Object) As Boolean
        If args.Length > 0 Then
            isStorno = False
            printData = args(0)
            If (args.Length >= 2) Then
                receiptDate = args(1)
            Else
                receiptDate = printData.invoiceDate
            End If
            If args.Length = 3 Then
                isStorno = args(2)
            End If
            receiptNo = printData.invoiceNumber
            If Not printData Is Nothing Then
                Return Me.setPrinter()
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The printer draws the page onto the supplied Graphics, and its return value tells the print
    ''' document whether another page follows.
    ''' </summary>
    Protected Overrides Sub PrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        e.HasMorePages = printer.PrintDoc_ToDC(e.Graphics)
    End Sub

    ''' <summary>
    ''' ermittel aufgrund der Einstellungen, welches druckerobjekt erzeugt werden muss
    ''' - A4-Drucker
    ''' - Thermodrucker
    ''' Der Drucker wird initialisiert und ist danach bereit zum Drucken
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function setPrinter() As Boolean
        Dim f As Boolean
        Dim ptype As Object

        ' Any previous printer is disposed first, so repeated Initialize calls don't keep old
        ' instances alive.
        If Printer IsNot Nothing Then
            Printer.Dispose()
            Printer = Nothing
        End If

        Dim templatePaperSize As Integer = CConfiguration.SysGetProfile("Invoice Template Size", "")
        Dim paperSize As PaperSize = CSystem.Create.GetTicketPaperSize(templatePaperSize)
        ptype = CConfiguration.SysGetProfile("Invoice Printer Type", "")
        ' The printer type defaults to 1 when the profile has no value.
        Dim printerType As Integer = IIf(ptype Is Nothing, 1, ptype)
        'Form werden als TicketPrinter behandelt!
        Dim hasError As Boolean = False

        ' A paper height of 0 selects a roll printer: type 1 gives CTicketThermoPrinterCompact and
        ' any other type gives CTicketPOSPrinter. A nonzero height gives CTicketPrinter. For
        ' example, height 0 with no configured type gives CTicketThermoPrinterCompact.
        If paperSize.height = 0 Then
            If printerType = 1 Then
                Printer = New CTicketThermoPrinterCompact
            Else
                Printer = New CTicketPOSPrinter
            End If
        Else
            Printer = New CTicketPrinter
        End If

        If Not Printer Is Nothing Then
            ' Only after a successful Initialize is the printer given this class's document and
            ' dialog, so that the PrintPage handler and the dialog work through it.
            f = Printer.Initialize(receiptNo, receiptDate, printData, Size.Empty, Nothing)
            If Not f Then
                hasError = True
            Else
                Printer.printDocument = MyPrintDocument
                Printer.printDialog = MyPrintDialog
            End If
        Else
            hasError = True
        End If

        ' On failure the user is shown the printer's error text, and the printer is disposed and
        ' cleared so that Print does nothing afterwards.
        If hasError Then
            Dim out As String = String.Format("Der Drucker konnte nicht initialisiert werden. Grund: {0} " & vbCrLf & "Bitte kontrollieren Sie die Werte im Menü 'Salon' > 'Einstellungen' für den 'Belegdrucker'.", Printer.errorMsg)
            MsgBox(out, MsgBoxStyle.OkOnly, "Information")
            If Not Printer Is Nothing Then
                Printer.dispose()
                Printer = Nothing
            End If
            Return False
        Else
            Return True
        End If

    End Function

End Class

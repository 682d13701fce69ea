Imports DevExpress.XtraRichEdit

''' <summary>
''' Prints a letter from a document loaded into a RichEditControl. Placeholder keys are replaced in
''' the raw RTF text before printing. Create hands out one shared instance.
''' </summary>
Public Class CSerialRTFLetter
    Inherits CSerialGenericLetter
    Implements IDisposable

    ''' <summary>
    ''' Template-File complete path
    ''' </summary>
    ''' <remarks></remarks>
    Private templateFile As String
    ''' <summary>
    ''' RTF containing the letter
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents rtf As RichEditControl
    ''' <summary>
    ''' singleton
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared [this] As CSerialRTFLetter

    Public ReadOnly Property rtfText As String
        Get
            ' Holds whatever is loaded now; after EditInternal this is the filled-in text, not the
            ' template.
            Return rtf.RtfText
        End Get
    End Property

    ''' <summary>
    ''' singleton call
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Create() As CSerialRTFLetter


        If [this] Is Nothing Then
            [this] = New CSerialRTFLetter
        End If


        Return [this]
    End Function

    ''' <summary>
    ''' standard constructor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()
        rtf = New RichEditControl()
    End Sub

    ''' <summary>
    ''' public interface for printing
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function printLetter() As Boolean

        'set parameters
        '--------------

        Dim ret As Boolean = False

        ret = Print()

        Return ret
        '-------------------------------
    End Function
    'public interface for printing  
    '--------------------------------------------------------------------------------


    Protected Overrides Function GenerateInternal() As Boolean

        Return True
    End Function

    'generate print template depending on the concrete class
    ' Word- or RTF-Template (both are zippers)
    '---------------------------------------------------------------------------
    ''' <summary>
    ''' create the document
    ''' modify the datasource
    ''' print a document 
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function PrintInternal() As Boolean

        'local parameters
        '----------------
        Dim ret As Boolean = False


        Try
            'print-using-datasource
            '----------------------------------------------------------------------------------
            Dim rtfOrig = rtf.RtfText
            ' The unfilled text is kept so the template can be put back after printing, and the
            ' next print again finds its placeholder keys.
            Dim rtfPrint = rtfOrig


            For Each h As CPlaceholder In placeholders
                ' Replacement works on RTF markup. A key only matches if it appears unbroken in
                ' the RTF source, and replacer text is read as RTF, so braces and backslashes in
                ' it act as control characters.
                rtfPrint = rtfPrint.Replace(h.Key, h.Replacer)
            Next h

            rtf.RtfText = rtfPrint
            Try
                rtf.Print()
                ret = True
            Finally
                ' The template is put back even if Print throws.
                rtf.RtfText = rtfOrig
            End Try
            '----------------------------------------------------------------------------------
            'print-using-datasource
        Catch ex As Exception
            'don't need this
            ret = False
        End Try

        Return ret
    End Function
    'generate print template depending on the concrete class
    ' Word- or RTF-Template (both are zippers)
    '---------------------------------------------------------------------------

    ''' <summary>
    ''' don't create a new document, but try to edit the old on 
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function EditInternal() As Boolean


        'local parameters
        '----------------
        Dim ret As Boolean = False

        Try
            'print-using-datasource
            '----------------------------------------------------------------------------------
            Dim rtfPrint = rtf.RtfText

            For Each h As CPlaceholder In placeholders
                rtfPrint = rtfPrint.Replace(h.Key, h.Replacer)
            Next h

            ' The filled-in text is not restored here. A later print starts from text whose keys
            ' are already replaced.
            rtf.RtfText = rtfPrint
            ret = True
            '----------------------------------------------------------------------------------
            'print-using-datasource
        Catch ex As Exception
            'don't need this
            ret = False
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' open the product
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function OpenInternal() As Boolean

        ' Message is used as the file path. The extension is compared without regard to case.
        If Message.EndsWith(".rtf", StringComparison.OrdinalIgnoreCase) Then
            rtf.LoadDocument(Message, DocumentFormat.Rtf)
        Else
            rtf.LoadDocument(Message, DocumentFormat.PlainText)
        End If

        Return True

    End Function

    Protected Overrides Sub CloseInternal()
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The flag makes repeated Dispose calls release the control only once.
        If Not Me.disposedValue Then
            If disposing Then
                rtf.Dispose()
            End If

        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class

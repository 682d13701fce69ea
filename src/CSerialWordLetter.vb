Imports DevExpress.XtraRichEdit

''' <summary>
''' Fills a Word template through CWord by find-and-replace of placeholder keys, then prints it or
''' leaves it open for editing. Create hands out one shared instance.
''' </summary>
Public Class CSerialWordLetter
    Inherits CSerialGenericLetter

    ''' <summary>
    ''' Template-File complete path
    ''' </summary>
    ''' <remarks></remarks>
    Private templateFile As String
    ''' <summary>
    ''' Word libary
    ''' </summary>
    ''' <remarks></remarks>
    Private w As CWord
    ''' <summary>
    ''' singleton
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared [this] As CSerialWordLetter

    ''' <summary>
    ''' singleton call
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Create() As CSerialWordLetter


        ' Every caller shares this instance, so templateFile is whatever the last printLetter or
        ' editLetter call set.
        If [this] Is Nothing Then
            [this] = New CSerialWordLetter
        End If


        Return [this]
    End Function

    ''' <summary>
    ''' standard constructor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()
        w = New CWord()
    End Sub


    ''' <summary>
    ''' select a word template
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function selectTemplateFile() As String

        Dim FD = New OpenFileDialog
        ' Stays empty when the dialog is cancelled, so callers must handle "" as no template
        ' chosen.
        Dim _res As String = ""

        With FD
            .DefaultExt = "dot"
            ' The path is built by plain concatenation, so SystemDataDirectory must end with a
            ' separator.
            .InitialDirectory = CApplicationManager.SystemDataDirectory + "Templates\"
            .Filter = "MS Word Dateien (*.dot;*.dotx)|*.dot;*.dotx"
            .FilterIndex = 1
            ' Puts the process current directory back after the dialog, so relative paths used
            ' elsewhere keep working.
            .RestoreDirectory = True
            .FileName = ""

            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                _res = .FileName
            End If
        End With 'FD

        Return _res
    End Function

    ''' <summary>
    ''' public interface for printing
    ''' </summary>
    ''' <param name="_to"></param>
    ''' <param name="_date"></param>
    ''' <param name="_title"></param>
    ''' <param name="_subject"></param>
    ''' <param name="_mess"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function printLetter(ByVal _to As String, _
                                ByVal _date As String, _
                                ByVal _title As String, _
                                ByVal _subject As String, _
                                ByVal _mess As String, _
                                ByVal _template As String) As Boolean

        'set parameters
        '--------------

        Dim ret As Boolean = False
        templateFile = _template

        ' Keys and values are passed as alternating pairs. Each key must match the token written
        ' in the template exactly, percent signs included.
        ret = Print("%brieftext%", _mess, _
                    "%adresse%", _to, _
                    "%datum%", _date, _
                    "%betreff%", _subject, _
                    "%anrede%", _title _
                )

        Return ret
        '-------------------------------
    End Function
    'public interface for printing  
    '--------------------------------------------------------------------------------

    ''' <summary>
    ''' public interface for printing (print is very equal shown)
    ''' </summary>
    ''' <param name="_template"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function printLetter(ByVal _template As String) As Boolean

        'set parameters
        '--------------

        Dim ret As Boolean = False
        templateFile = _template

        ret = Print()

        Return ret
        '-------------------------------
    End Function
    'public interface for printing  
    '--------------------------------------------------------------------------------

    Friend Function editLetter(ByVal _to As String, _
                                ByVal _date As String, _
                                ByVal _title As String, _
                                ByVal _subject As String, _
                                ByVal _mess As String, _
                                ByVal _template As String) As Boolean

        'set parameters
        '--------------

        Dim ret As Boolean = False
        templateFile = _template

        ' Same pairs as printLetter, but the filled document is left open in Word instead of being
        ' printed.
        ret = Edit("%brieftext%", _mess, _
                    "%adresse%", _to, _
                    "%datum%", _date, _
                    "%betreff%", _subject, _
                    "%anrede%", _title _
                )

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

        'create the Word dokument from template
        ret = w.CreateDocument(templateFile)

        ' Placeholders are only replaced and printed if the document was created; otherwise False
        ' is returned and no document is open.
        If ret Then

            'print-using-datasource
            '----------------------------------------------------------------------------------
            For Each h As CPlaceholder In placeholders
                ' Keys are replaced in list order, so a replacer containing a later key has that
                ' key replaced too.
                w.FindReplace(h.Key, h.Replacer)
            Next h
            '----------------------------------------------------------------------------------
            'print-using-datasource

            'print the document
            ret = w.Print()

            'close the dokument without printing
            w.CloseDocument()

        End If

        ' CloseDocument has already run whatever Print returned, so no document stays open after
        ' printing.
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

        'create the Word dokument from template
        ret = w.CreateDocument(templateFile)

        ' Unlike PrintInternal, the document is not closed here, so the user can go on editing it
        ' in Word.
        If ret Then

            'print-using-datasource
            '----------------------------------------------------------------------------------
            For Each h As CPlaceholder In placeholders
                w.FindReplace(h.Key, h.Replacer)
            Next h
            '----------------------------------------------------------------------------------
            'print-using-datasource
        End If

        Return ret
    End Function

    ''' <summary>
    ''' open the product
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function OpenInternal() As Boolean


        If Not w.OpenWord(True) Then
            ' Failure to start Word is raised as an exception rather than returned as False, so
            ' the caller of Open must catch it. Chr(13) breaks the message onto a second line.
            Throw New Exception("Word konnte nicht geöffnet werden. " & Chr(13) & _
                                "Bitte überprüfen Sie Ihre Word-Installation")
        End If

        Return True

    End Function

    ''' <summary>
    ''' kill the Word
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub CloseInternal()
        ' Closes the Word application itself, not just the current document.
        w.CloseWord()
    End Sub


End Class

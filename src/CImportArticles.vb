' Imports article records from a delimited text file whose lines are held in memory and mapped
' column by column onto article fields. ImportArticles must run first to load the lines;
' PreviewImport, GetStaffList and Import all iterate that list. The mapping list, sized by
' RedimMapping and filled by SetMapping, gives for each column index the article field name, with
' "" meaning the column is ignored. Import calls ReadFile to turn each line into a new or existing
' CArticleData, then inserts or updates them according to the chosen action. Lines that cannot be
' read, inserted or updated are written to a side file next to the import file.
Imports System.IO
Imports System.Text

Public Class CImportArticles
    ''' <summary>
    ''' Single shared instance handed out by Create; only the progress controls of the first Create
    ''' call are kept.
    ''' </summary>
    Protected Shared [this] As CImportArticles
    ''' <summary>
    ''' Messages for unreadable lines, shared by ImportArticles, ReadFile and Import; ReadFile
    ''' clears it, and Import copies it into the error file.
    ''' </summary>
    Private errlist As List(Of String)
    ''' <summary>
    ''' One entry per physical line of the import file, header included; Nothing until a text file
    ''' has been read or after a read failure.
    ''' </summary>
    Private importFileAsStringList As List(Of String)
    Private d As DlgImportAssistentArticles
    Private _importfile As String       ' Pfad + Filename
    ''' <summary>
    ''' Filled by ReadFile and consumed by Import, one CArticleData per data line that was read
    ''' without an exception.
    ''' </summary>
    Private _imported As New List(Of CArticleData)
    ''' <summary>
    ''' Index is the zero-based column in a split line, value is the article field name; "" leaves
    ''' the column unused.
    ''' </summary>
    Private _mapping As List(Of String)

    Private _PBar As DevExpress.XtraEditors.ProgressBarControl
    Private _PTitle As DevExpress.XtraEditors.LabelControl
    Private _newArticles As Integer = 0
    Private _changedArticles As Integer = 0
    ''' <summary>
    ''' Default VAT rate for rows without one; it is never reset, so a rate chosen in the dialog or
    ''' taken from an earlier row carries over into later Import calls on the shared instance.
    ''' </summary>
    Private generalVatValue As Decimal = 0D

    ''' <summary>
    ''' NewArticles and ChangedArticles hold counts from the last Import and are counted under every
    ''' action, so an OnlyCheck run still reports what a real import would do.
    ''' </summary>
    Friend ReadOnly Property NewArticles()
        Get
            Return _newArticles
        End Get
    End Property
    Friend ReadOnly Property ChangedArticles()
        Get
            Return _changedArticles
        End Get
    End Property

    Friend Property mapping As List(Of String)
        Get
            Return _mapping
        End Get
        Set(value As List(Of String))
            _mapping = value
        End Set
    End Property
    Friend Property importfile As String
        Get
            Return _importfile
        End Get
        Set(value As String)
            _importfile = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the raw lines, which are Nothing before a successful ImportArticles.
    ''' </summary>
    Friend ReadOnly Property importFileList
        Get
            Return importFileAsStringList
        End Get
    End Property

    ''' <summary>
    ''' Returns the shared instance, building it on the first call; later calls ignore their
    ''' arguments.
    ''' </summary>
    Public Shared Function Create(PBar As DevExpress.XtraEditors.ProgressBarControl, PTitle As DevExpress.XtraEditors.LabelControl) As CImportArticles
        If [this] Is Nothing Then
            [this] = CreateInstance(PBar, PTitle)
        End If
        Return [this]
    End Function
    ''' <summary>
    ''' Returns a new object only while no shared instance exists, otherwise Nothing.
    ''' </summary>
    Public Shared Function CreateInstance(PBar As DevExpress.XtraEditors.ProgressBarControl, PTitle As DevExpress.XtraEditors.LabelControl) As CImportArticles
        Dim obj As CImportArticles = Nothing
        If [this] Is Nothing Then
            obj = New CImportArticles(PBar, PTitle)
        End If
        Return obj
    End Function

    ''' <summary>
    ''' Throws ArgumentOutOfRangeException when the column index is at or beyond the mapping count;
    ''' ReadFile relies on its Catch to turn such a line into an error entry.
    ''' </summary>
    Friend Function GetMapping(ByVal csvColumnNo As Integer) As String
        Return mapping.Item(csvColumnNo)
    End Function

    ''' <summary>
    ''' Indexes outside the current size are ignored silently, so RedimMapping must size the list
    ''' first.
    ''' </summary>
    Friend Sub SetMapping(ByVal idx As Integer, ByVal value As String)
        If _mapping.Count > idx Then
            _mapping(idx) = value
        End If
    End Sub

    ''' <summary>
    ''' Resets every column to unmapped, e.g. count 3 gives {"", "", ""}.
    ''' </summary>
    Friend Sub RedimMapping(ByVal count As Integer)
        mapping.Clear()
        For i As Integer = 0 To count - 1
            mapping.Add("")
        Next
    End Sub

    Sub New(PBar As DevExpress.XtraEditors.ProgressBarControl,
            PTitle As DevExpress.XtraEditors.LabelControl)
        errlist = New List(Of String)
        mapping = New List(Of String)
        _PBar = PBar
        _PTitle = PTitle
    End Sub

    ''' <summary>
    ''' Dispatches on the file extension (compared in lower case) and returns errlist; an empty path
    ''' returns the list just cleared, and an unsupported extension clears importfile without adding
    ''' an error.
    ''' </summary>
    Friend Function ImportArticles() As List(Of String)
        Try
            errlist.Clear()
            If Me.importfile <> String.Empty Then
                If File.Exists(Me.importfile) Then
                    Dim fi As System.IO.FileInfo = New FileInfo(Me.importfile)
                    If fi.Extension.ToLower = ".xls" Or fi.Extension.ToLower = ".xlsx" Then
                        ImportExcel(fi)
                    ElseIf fi.Extension.ToLower = ".txt" Or fi.Extension.ToLower = ".csv" Then
                        ImportText(fi)
                    Else
                        Me.importfile = ""
                    End If
                Else
                    errlist.Add("Datei existiert nicht")
                End If
            End If
        Catch ex As Exception
            ' Unexpected exceptions are shown to the user here, and the caller still receives
            ' errlist.
            MsgBox("Es ist ein Fehler aufgetreten. " & vbCr & ex.Message, MsgBoxStyle.OkOnly, "Import")
        End Try
        Return errlist
    End Function

    Private Function ImportExcel(fi As System.IO.FileInfo) As Boolean
        MsgBox("Noch nicht implementiert", MsgBoxStyle.OkOnly, "Excel-Import")
    End Function

    ''' <summary>
    ''' A read failure leaves importFileAsStringList as Nothing and yields False.
    ''' </summary>
    Private Function ImportText(fi As System.IO.FileInfo) As Boolean
        Dim isOK As Boolean = True
        Try
            importFileAsStringList = ReadCSV(fi)
        Catch ex As Exception
            importFileAsStringList = Nothing
            isOK = False
        End Try

        Return isOK
    End Function

    ''' <summary>
    ''' Reads every line with the system default ANSI encoding; Peek returns -1 at end of stream,
    ''' which ends the loop.
    ''' </summary>
    Friend Function ReadCSV(fi As System.IO.FileInfo) As List(Of String)
        Dim reader As StreamReader = New StreamReader(fi.FullName, Encoding.Default)
        Dim lines As New List(Of String)
        Dim line As String

        While reader.Peek() > -1
            line = reader.ReadLine
            lines.Add(line)
        End While
        reader.Close()

        Return lines
    End Function


    ''' <summary>
    ''' Collects the distinct values of one column in first-seen order, skipping the first line when
    ''' headerFlag is set; for lines "A;x", "B;y", "A;z" and column 0 the result is {"A", "B"}. A
    ''' line with fewer cells than staffColumn + 1 throws.
    ''' </summary>
    Friend Function GetStaffList(staffColumn As Integer, headerFlag As Boolean, separator() As Char) As List(Of String)

        Dim stafflist As New List(Of String)

        Dim getHeader As Boolean = headerFlag
        Dim data() As String
        Dim importLine As String
        Dim staffname As String

        For Each importLine In importFileAsStringList
            If getHeader = False Then
                data = importLine.Split(separator)
                staffname = data(staffColumn)
                If stafflist.Contains(staffname) = False Then
                    stafflist.Add(staffname)
                End If
            Else
                getHeader = False
            End If
        Next

        Return stafflist
    End Function

    ''' <summary>
    ''' Percent is 100 / maxCnt * cnt, e.g. maxCnt 200 and cnt 50 gives 25; callers pass the count
    ''' before incrementing, so the bar stops short of 100. Callers only call it inside a loop over
    ''' the counted list, so maxCnt is never zero.
    ''' </summary>
    Private Sub SetProgressLevel(maxCnt As Integer, cnt As Integer)
        If _PBar.Visible Then
            _PBar.EditValue = CInt(100 / maxCnt * cnt)
            _PBar.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' The integer action passed to Import is cast to these values without checking; any value
    ''' outside them falls into the branches that insert and update.
    ''' </summary>
    Private Enum EMyAction
        OnlyCheck
        ImportChangedArticles
        ImportNewArticles
        ImportAll
    End Enum
    ''' <summary>
    ''' Returns the number of articles processed from _imported, whether or not they were written;
    ''' failures are counted separately in cntr2 and reported in a message box.
    ''' </summary>
    Friend Function Import(firstLineIsHeader As Boolean,
                           separator() As Char,
                           preserveArticleGroups As Boolean,
                           identField As String,
                           action As Integer) As Integer
        Dim tabCols As List(Of String) = CArticle.Create.GetTableColumns()
        Dim errList As String = ""
        Dim bnc As New CBarCode("000000000000")
        Dim cntr As Integer = 0
        Dim cntr2 As Integer = 0
        Dim myAction As EMyAction = CType(action, EMyAction)
        _changedArticles = 0
        _newArticles = 0

        _PBar.Visible = True
        _PTitle.Visible = True
        _PTitle.Refresh()
        _PBar.Properties.Minimum = 0
        _PBar.Properties.Maximum = 100

        ' Only the OnlyCheck action asks ReadFile to have SetValue run in check mode.
        ReadFile(firstLineIsHeader, separator, identField, preserveArticleGroups, myAction = EMyAction.OnlyCheck)

        Dim importFI As FileInfo = New FileInfo(Me.importfile)
        ' For C:\data\art.csv the side file is C:\data\art (NICHT IMP).csv.
        Dim notImportedFilename As String = importFI.DirectoryName & "\" & Mid(importFI.Name, 1, Len(importFI.Name) - Len(importFI.Extension)) & " (NICHT IMP)" & importFI.Extension
        Dim errorFI As System.IO.FileInfo = New FileInfo(notImportedFilename)
        Dim errfile As System.IO.StreamWriter = Nothing
        Dim progCount As Integer = 0
        Dim errMessage As String = ""
        ' Lines ReadFile could not read go into the error file first.
        For Each errLine As String In Me.errlist
            ' The side file is created on first need and overwrites any earlier one; the encoding
            ' is set by whichever path opens it first, system default here and for insert
            ' failures, code page 850 for update failures.
            If errfile Is Nothing Then
                errfile = New StreamWriter(errorFI.FullName, False, Encoding.Default)
            End If
            errfile.WriteLine(errLine)
            cntr2 = cntr2 + 1
        Next
        _PTitle.Text = "Daten in Artikel importieren..."
        _PTitle.Refresh()
        Dim existingArticle As New CArticleData
        ' The article session brackets the whole write loop, and distributor data is attached to
        ' the same session until the matching Finish and Disconnect below.
        CArticleData._session.Begin()
        CDistributorData.ConnectToSession(CArticleData._session)

        For Each a As CArticleData In _imported
            SetProgressLevel(_imported.Count, progCount)
            progCount = progCount + 1

            ' Prüfung des Barcodes
            a.bnc = checkBarcode(a.bnc)

            ' Wenn kein EAN und damit keine Artikelnummer angegeben ist, 
            ' so soll die Barcodenummer als EAN gespeichert werden.
            If a.ean = "" And identField = "bnc_nummer" Then
                a.ean = a.bnc
            End If

            ' An id of 0 marks a line for which ReadFile found no existing article; OnlyCheck and
            ' ImportChangedArticles only count it, every other action inserts it.
            If a.id = 0 Then
                _newArticles += 1
                If myAction = EMyAction.OnlyCheck Then
                ElseIf myAction = EMyAction.ImportChangedArticles Then
                    ' do nothing
                Else
                    ' Neuanlage
                    If a.vat = 0D Then
                        ' With neither a row rate nor a default, the user is asked once and the
                        ' answer becomes the default for every later row without a rate.
                        If generalVatValue = 0D Then
                            Using dlg As New DlgEingabeAuswahl("Bitte geben Sie den Mwst Satz an:", "", 0)
                                Dim s(2) As String
                                Dim idx As Integer = 0
                                ' Only VAT records with a non-empty accountFrame are offered,
                                ' filled into a three-slot array in table order.
                                For Each VatRecord As CVatData In GlobalCache.VatSkr.VatTable.vatValueList
                                    If VatRecord.accountFrame <> "" Then
                                        s(idx) = VatRecord.vatValue
                                        idx += 1
                                    End If
                                Next
                                dlg.SetComboValues(s)
                                dlg.ShowDialog()
                                generalVatValue = dlg.Value
                            End Using
                        End If
                        a.vat = generalVatValue
                    Else
                        If generalVatValue = 0D Then
                            ' The first row that does carry a rate sets the default, e.g. rates 19
                            ' then 0 give the second row 19 without a dialog.
                            generalVatValue = a.vat
                        End If
                    End If
                    ' artikel.mwst_satz holds the index of the VAT set, the file and the dialog give the rate
                    a.vat = If(GlobalCache.VatSkr.vatDataByValue(a.vat)?.id_intern, 0)
                    a.insert()
                    ' An id still at or below zero after insert is taken as failure; the existing
                    ' article is looked up by the same identifying field to explain a likely
                    ' duplicate in the side file.
                    If a.id <= 0 Then
                        errMessage = ""
                        existingArticle.clear()
                        cntr2 = cntr2 + 1
                        If identField = "bnc_nummer" Then
                            existingArticle.retrieveByBarcode(a.bnc)
                        Else
                            If a.ean <> "" Then
                                existingArticle.retrieveByEAN(a.ean)
                            End If
                        End If
                        If existingArticle.id > 0 Then
                            errMessage = "Anlegen nicht möglich, da Barcode/Artikelnummer gleich wie " &
                                String.Format("-->> {0, 13};{1};{2,8:n};{3};{4}",
                                                   existingArticle.bnc,
                                                   existingArticle.ean,
                                                   existingArticle.price,
                                                   existingArticle.name,
                                                   existingArticle.entity)
                        Else
                            ' Without a matching article, an empty EAN is reported as the probable
                            ' cause.
                            If a.ean = "" Then
                                errMessage = "Anlegen nicht möglich, da in der Importdatei für diesen Artikel keine Artikelnummer vorhanden ist."
                            Else
                                errMessage = "Anlegen nicht möglich"
                            End If
                        End If

                        If errfile Is Nothing Then
                            errfile = New StreamWriter(errorFI.FullName, False, Encoding.Default)
                        End If
                        errfile.WriteLine(String.Format("{0, 13};{1};{2,8:n};{3};{4} - {5}",
                                                   a.bnc,
                                                   a.ean,
                                                   a.price,
                                                   a.name,
                                                   a.entity,
                                                   errMessage))
                    End If
                End If
            Else
                ' Update
                Dim updateArticle As New CArticleData(a.id)
                ' A fresh load from the database is compared with the imported values, and only a
                ' real difference counts as changed.
                If updateArticle.equalData(a) = False Then
                    _changedArticles += 1
                End If
                ' OnlyCheck and ImportNewArticles leave existing articles untouched; every other
                ' action writes the update.
                If myAction = EMyAction.OnlyCheck Then
                    ' do nothing
                ElseIf myAction = EMyAction.ImportNewArticles Then
                    ' do nothing
                Else
                    ' Only a rate from the file is turned into the index; a value still the stored one is already the index
                    If a.vat <> updateArticle.vat Then a.vat = If(GlobalCache.VatSkr.vatDataByValue(a.vat)?.id_intern, 0)
                    ' preserveArticleGroups is passed on to update, and the outcome is read from
                    ' hasError rather than from an exception.
                    a.update(preserveArticleGroups)
                    If a.hasError Then
                        cntr2 = cntr2 + 1
                        If errfile Is Nothing Then
                            errfile = New StreamWriter(errorFI.FullName, False, Encoding.GetEncoding(850))
                        End If
                        errfile.WriteLine(String.Format("{0, 13};{1};{2,8:n};{3};{4} - {5}",
                                                   a.bnc,
                                                   a.ean,
                                                   a.price,
                                                   a.name,
                                                   a.entity,
                                                   "Aktualisierung nicht möglich. " & errMessage))
                    End If
                End If
            End If

            ' Counts every processed article, including those skipped by the action or written to
            ' the side file.
            cntr += 1
        Next
        CArticleData._session.Finish()
        CDistributorData.DisconnectFromSession()

        _PBar.Visible = False
        _PTitle.Visible = False

        tabCols.Clear()
        If errfile IsNot Nothing Then
            errfile.Close()
        End If

        ' cntr2 adds up unreadable lines, failed inserts and failed updates.
        If cntr2 > 0 Then
            MsgBox("Es konnten " & cntr2.ToString & " Artikeldaten nicht importiert werden. Sie finden weitere Informationen in der Datei: " & vbNewLine & errorFI.FullName,
                   vbOKOnly, "Hinweis")
        End If

        Return cntr
    End Function

    ''' <summary>
    ''' Clears the grid and adds one row per data line, skipping the first line when
    ''' firstLineIsHeader is set; grid columns are addressed by the mapped field name.
    ''' </summary>
    Friend Sub PreviewImport(firstLineIsHeader As Boolean,
                                separator() As Char,
                                preview As System.Windows.Forms.DataGridView)

        Dim getHeader As Boolean = firstLineIsHeader
        Dim data() As String
        Dim datum As String
        Dim importLine As String

        Dim datacount As Integer = 0
        Dim colname As String
        Dim tabCols As List(Of String) = CArticle.Create.GetTableColumns

        ' Cells whose mapped name has no grid column are dropped by the empty Catch; empty cells
        ' and cells past the mapping stay blank.
        preview.Rows.Clear()
        For Each importLine In importFileAsStringList
            If getHeader = False Then
                Dim rowNo As Integer = preview.Rows.Add
                datacount = 0
                data = importLine.Split(separator)
                For Each datum In data
                    With preview.Rows(rowNo)
                        ' The Count check keeps GetMapping from throwing when a line has more
                        ' cells than mapped columns.
                        If datum <> String.Empty AndAlso datacount < mapping.Count Then
                            colname = GetMapping(datacount)
                            If colname <> "" Then
                                Try
                                    .Cells(colname).Value = datum
                                Catch
                                End Try
                            End If
                        End If

                        datacount += 1
                    End With
                Next
            Else
                getHeader = False
            End If
        Next

        tabCols.Clear()
    End Sub


    ''' <summary>
    ''' Builds _imported in two passes per line: the first finds the identifying column and looks
    ''' the article up by barcode or EAN, the second copies every non-empty mapped cell into that
    ''' article. A line whose identifying cell is empty, unmapped or unmatched becomes a new
    ''' CArticleData.
    ''' </summary>
    Friend Sub ReadFile(firstLineIsHeader As Boolean,
                        separator() As Char,
                        identField As String,
                        Optional preserveArticleGroups As Boolean = False,
                        Optional onlyCheck As Boolean = False)
        Dim getHeader As Boolean = firstLineIsHeader
        Dim data() As String
        Dim datum As String = ""
        Dim importLine As String
        Dim datacount As Integer = 0
        Dim colname As String
        Dim objValue As Object
        Dim art As CArticleData
        Dim rowNo As Integer = 0
        Dim cnt3 As Integer = 0
        Dim cnt2 As Integer = 0

        ' Both lists start empty on every call, so a repeated Import does not accumulate lines or
        ' errors from earlier runs.
        _imported.Clear()
        errlist.Clear()
        CArticleData._session.Begin()
        For Each importLine In importFileAsStringList
            Try
                If getHeader = False Then
                    ' Progress is measured against all lines of the file, header included.
                    SetProgressLevel(importFileAsStringList.Count, cnt2)
                    cnt2 = cnt2 + 1
                    art = Nothing

                    datacount = 0
                    ' Passende (aktuell)e Artikel-Id raussuchen
                    data = importLine.Split(separator)
                    cnt3 = 0
                    For Each datum In data
                        colname = GetMapping(datacount)
                        ' Barcodes are normalized before the lookup, so a short code in the file
                        ' still matches the stored padded form.
                        If colname = "bnc_nummer" AndAlso datum <> "" Then
                            datum = checkBarcode(datum)
                        End If
                        If colname = identField Then
                            ' gefunden
                            Dim articlenr As String = datum
                            If articlenr <> "" Then
                                If identField = "bnc_nummer" Then
                                    ' Artikel wird mit Barcodenr gesucht
                                    art = CArticle.Create.GetDataByBarcode(articlenr)
                                    ' A lookup that reports an error is turned into an exception,
                                    ' which puts the whole line into errlist.
                                    If art IsNot Nothing AndAlso art.hasError Then
                                        Throw New Exception(art.errMessage)
                                    End If
                                Else
                                    ' Artikel wird mit Artikelnr gesucht
                                    art = CArticle.Create.GetDataByEAN(articlenr)
                                    If art IsNot Nothing AndAlso art.hasError Then
                                        Throw New Exception(art.errMessage)
                                    End If
                                End If
                            End If
                            ' Only the first column mapped to identField is used for the lookup.
                            Exit For
                        End If
                        datacount += 1
                    Next
                    If art Is Nothing Then
                        ' neu anlegen
                        art = New CArticleData
                    End If

                    ' Nun Daten füllen
                    datacount = 0
                    For Each datum In data
                        ' Empty cells are skipped, so an existing article keeps its stored value
                        ' for that field.
                        If datum <> String.Empty Then
                            colname = GetMapping(datacount)
                            If colname <> "" Then
                                If colname = "bnc_nummer" AndAlso datum <> "" Then
                                    datum = checkBarcode(datum)
                                End If
                                ' For an existing article with preserveArticleGroups set, the
                                ' warengruppe column is skipped; new articles and all other
                                ' columns are always set.
                                If Not (preserveArticleGroups AndAlso art.id > 0) OrElse colname <> "warengruppe" Then
                                    objValue = datum
                                    art.SetValue(colname, objValue, onlyCheck)
                                End If
                            End If
                        Else
                            cnt3 = cnt3 + 1
                        End If

                        datacount = datacount + 1
                    Next

                    ' A line whose lookup or values throw is listed in errlist by the Catch below
                    ' and never reaches _imported.
                    _imported.Add(art)
                    rowNo = rowNo + 1
                Else
                    getHeader = False
                End If
            Catch ex As Exception
                ' The raw line is kept with the reason so Import can write it unchanged into the
                ' side file.
                errlist.Add(importLine & " - Einlesen nicht möglich. " & ex.Message)
            End Try
        Next
        CArticleData._session.Finish()

    End Sub

    ''' <summary>
    ''' Leaves empty values and values of length 8, 12 or 13 unchanged and pads all other lengths
    ''' with leading zeros.
    ''' </summary>
    Private Function checkBarcode(cell As String) As String
        Dim bnc As New CBarCode("000000000000")
        Dim tmps As String = cell
        If cell <> "" AndAlso cell.Length <> 8 AndAlso
            cell.Length <> 12 AndAlso cell.Length <> 13 Then
            ' korrigieren
            If cell.Length < 8 Then
                ' Val reads the leading numeric part, e.g. "1234" becomes "00001234" and a
                ' non-numeric cell becomes "00000000".
                tmps = Format(Val(cell), "00000000")
            Else
                ' Lengths 9 to 11 are padded to 12 digits and handed to CBarCode, e.g.
                ' "1234567890" becomes "001234567890".
                bnc.EAN = Format(Val(cell), "000000000000")
                If bnc.IsBarcode Then
                    tmps = bnc.FullNumber
                Else
                    ' If CBarCode does not accept the 12-digit value, it is padded to 13 digits
                    ' instead, e.g. "0001234567890".
                    tmps = Format(Val(cell), "0000000000000")
                End If
            End If
        End If
        Return tmps

    End Function

End Class

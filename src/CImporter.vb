Imports System.Text
Imports System.IO

Public Class CImporter
    ''' <summary>
    ''' Holds the single shared importer that Create and CreateInstance hand out; it stays set for
    ''' the rest of the process once created.
    ''' </summary>
    Protected Shared [this] As CImporter
    ''' <summary>
    ''' Cleared at the start of every ImportCustomer call and then returned to the caller, so each
    ''' call's result starts empty.
    ''' </summary>
    Private errlist As List(Of String)
    ''' <summary>
    ''' Raw lines of the chosen text file, filled by ImportText through ReadCSV. GetStaffList and
    ''' Import walk this list, so it is Nothing until a text file has been read.
    ''' </summary>
    Private importFileAsStringList As List(Of String)
    Private dbColumnNames As List(Of String)
    ''' <summary>
    ''' Created anew for each text import. Import reads its header flag, separator, column mapping
    ''' and staff lookup, so Import may only run while this dialog is still alive.
    ''' </summary>
    Private d As DlgImportAssistent
    ''' <summary>
    ''' Path of the chosen file; Import derives the name of the error file from it.
    ''' </summary>
    Private importfile As String

    ''' <summary>
    ''' Declared without a type, so it returns Object; it hands out the same list reference that the
    ''' import uses.
    ''' </summary>
    Friend ReadOnly Property importFileList
        Get
            Return importFileAsStringList
        End Get
    End Property

    Friend ReadOnly Property databaseColumnList
        Get
            Return dbColumnNames
        End Get
    End Property

    ''' <summary>
    ''' Create and CreateInstance both store and return the one shared instance.
    ''' </summary>
    Public Shared Function Create() As CImporter
        ' Both factories check the same field, so whichever runs first creates the instance, and
        ' every later call returns that one object.
        If [this] Is Nothing Then
            [this] = CreateInstance()
        End If
        Return [this]
    End Function
    Public Shared Function CreateInstance() As CImporter
        If [this] Is Nothing Then
            [this] = New CImporter()
        End If
        Return [this]
    End Function

    ''' <summary>
    ''' The constructor is public, so New CImporter creates a separate instance that does not go
    ''' through the shared field.
    ''' </summary>
    Sub New()
        errlist = New List(Of String)
    End Sub

    ''' <summary>
    ''' Returns an empty string when the dialog is cancelled, which ImportCustomer treats as nothing
    ''' to do.
    ''' </summary>
    Private Function ChooseFile() As String
        Dim fileDlg As OpenFileDialog = New OpenFileDialog()
        Dim s As String = ""

        With fileDlg
            .DefaultExt = "csv"
            .InitialDirectory = CApplicationManager.UserDataDirectory
            .Filter = "Textdateien (*.txt;*.csv)|*.txt;*.csv"
            .FilterIndex = 1
            .RestoreDirectory = True
            .FileName = ""
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                s = .FileName
            End If
        End With

        Return s
    End Function

    ''' <summary>
    ''' Picks a file, sends it to a reader chosen by its extension and returns errlist. Any
    ''' exception is shown in a message box instead of being passed on, and the list is still
    ''' returned.
    ''' </summary>
    Friend Function ImportCustomer() As List(Of String)
        Try
            errlist.Clear()
            importfile = ChooseFile()
            If importfile <> String.Empty Then
                If File.Exists(importfile) Then
                    Dim fi As System.IO.FileInfo = New FileInfo(importfile)
                    ' Extensions are compared in lower case, so "Kunden.CSV" takes the text path.
                    ' An extension other than these four clears importfile and does nothing else.
                    If fi.Extension.ToLower = ".xls" Or fi.Extension.ToLower = ".xlsx" Then
                        ImportExcel(fi)
                    ElseIf fi.Extension.ToLower = ".txt" Or fi.Extension.ToLower = ".csv" Then
                        ImportText(fi)
                    Else
                        importfile = ""
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox("Es ist ein Fehler aufgetreten. " & vbCr & ex.Message, MsgBoxStyle.OkOnly, "Import")
        End Try
        Return errlist
    End Function

    Private Function ImportExcel(fi As System.IO.FileInfo) As Boolean
        MsgBox("Noch nicht implementiert", MsgBoxStyle.OkOnly, "Excel-Import")
    End Function

    ''' <summary>
    ''' Column names and file lines are loaded before the dialog's fill calls, and Import runs only
    ''' when the dialog is confirmed with OK.
    ''' </summary>
    Private Function ImportText(fi As System.IO.FileInfo) As Boolean
        ' The dialog receives this importer, which gives it access to the lists filled below. The
        ' Finally block disposes it even if loading or importing throws.
        d = New DlgImportAssistent(Me)
        Try
            dbColumnNames = CCustomer.Create().GetTableColumns()
            d.FillDatabaseList()
            importFileAsStringList = ReadCSV(fi)
            d.FillImportList()
            ' Cancelling the dialog leaves the database untouched; the lines stay loaded in
            ' importFileAsStringList.
            If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Import()
            End If
        Finally
            d.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Reads every line into memory in file order. An empty file gives an empty list, and a final
    ''' line without a line break is still read.
    ''' </summary>
    Friend Function ReadCSV(fi As System.IO.FileInfo) As List(Of String)
        ' Code page 850 here; the error file is written with the same encoding, so failed lines
        ' are copied back unchanged.
        Dim reader As StreamReader = New StreamReader(fi.FullName, Encoding.GetEncoding(850))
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
    ''' Collects the distinct values of one column in first-seen, case-sensitive order, skipping the
    ''' first line when headerFlag is set. For example, with ";" and column 1, the lines "A;Meier",
    ''' "B;Meier" and "C;Schulz" give Meier, Schulz.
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
                ' Lines with too few fields for the requested column are skipped instead of
                ' raising an index error.
                If staffColumn < data.Length Then
                    staffname = data(staffColumn)
                    If stafflist.Contains(staffname) = False Then
                        stafflist.Add(staffname)
                    End If
                End If
            Else
                getHeader = False
            End If
        Next

        Return stafflist
    End Function

    ''' <summary>
    ''' Writes each data line as a new customer and returns the number of lines that failed;
    ''' ImportText ignores this count.
    ''' </summary>
    Private Function Import() As Integer
        Dim errCnt As Integer = 0
        Dim appFrame As ApplicationFrame = ApplicationFrame.Create

        appFrame.StatusBar.Visible = True
        appFrame.StatusbarProgress.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        appFrame.EditProgressBar.Minimum = 0
        ' Maximum is the full line count, header included.
        appFrame.EditProgressBar.Maximum = Me.importFileAsStringList.Count
        appFrame.EditProgressBar.Step = 10
        appFrame.Refresh()

        Dim getHeader As Boolean = d.headerflag
        Dim data() As String
        Dim datum As String
        Dim importLine As String
        Dim datacount As Integer = 0
        Dim colname As String
        Dim objValue As Object
        Dim cust As New CCustomerData
        Dim cntr As Integer = 0
        Dim cntr2 As Integer = 0

        Dim importFI As FileInfo = New FileInfo(importfile)
        ' For example, C:\daten\kunden.csv gives C:\daten\kunden (NICHT IMP).csv. The file is
        ' created only on the first failure and overwrites any earlier file with that name.
        Dim notImportedFilename As String = String.Format("{0}\{1} (NICHT IMP){2}", importFI.DirectoryName, Mid(importFI.Name, 1, Len(importFI.Name) - Len(importFI.Extension)), importFI.Extension)
        Dim errorFI As System.IO.FileInfo = New FileInfo(notImportedFilename)
        Dim errfile As System.IO.StreamWriter = Nothing

        For Each importLine In importFileAsStringList
            Try
                If getHeader = False Then
                    ' datacount is the field position and also advances on empty fields, so field
                    ' n always maps through GetMapping(n).
                    datacount = 0
                    ' One customer object is reused, so it is cleared before each line is mapped.
                    cust.clear()
                    ' Datenfelder holen
                    data = importLine.Split(d.separator)
                    ' cntr counts the empty fields of this line for the completeness check below.
                    cntr = 0
                    For Each datum In data
                        If datum <> String.Empty Then
                            colname = d.GetMapping(datacount)
                            If colname <> "" Then
                                ' Staff names from the file are converted by the dialog's staff
                                ' lookup before being stored.
                                If colname = "mitarbeiter" Then
                                    objValue = d.GetDbStaff(datum)
                                Else
                                    objValue = datum
                                End If
                                cust.SetValue(colname, objValue, False)
                            End If
                        Else
                            cntr += 1
                        End If

                        datacount = datacount + 1
                    Next

                    appFrame.StatusbarProgress.EditValue = cntr2
                    appFrame.StatusbarProgress.Refresh()
                    ' cntr2 counts only data lines, so with a header line the bar ends one step
                    ' below its Maximum.
                    cntr2 += 1

                    ' Imported only with a surname and more than one non-empty field: with 5
                    ' fields the upper bound is 4, so at most 3 may be empty.
                    If cntr < data.GetUpperBound(0) And cust.nachname <> String.Empty Then
                        ' A negative result from AddNewCustomer counts as a failure. Lines
                        ' rejected by the surname or empty-field check are skipped entirely,
                        ' neither imported nor written to the error file.
                        If CCustomer.Create().AddNewCustomer(cust, True) < 0 Then
                            If errfile Is Nothing Then
                                errfile = New StreamWriter(errorFI.FullName, False, Encoding.GetEncoding(850))
                            End If
                            ' The raw source line is written, so the error file can be corrected
                            ' and imported again.
                            errfile.WriteLine(importLine)
                            errCnt = errCnt + 1
                        End If
                    End If
                Else
                    getHeader = False
                End If
            Catch ex As Exception
                ' An exception while mapping or saving affects only this line: the line is logged
                ' like a rejected one, and the loop moves on to the next.
                If errfile Is Nothing Then
                    errfile = New StreamWriter(errorFI.FullName, False, Encoding.GetEncoding(850))
                End If
                errfile.WriteLine(importLine)
                errCnt = errCnt + 1
            End Try

        Next
        ' The writer exists only if at least one line failed, and it must be closed to flush the
        ' lines to disk.
        If errfile IsNot Nothing Then
            errfile.Close()
        End If

        ' The progress display is hidden again whether or not any lines failed.
        appFrame.StatusbarProgress.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        appFrame.StatusBar.Visible = False
        appFrame.Refresh()
        Return errCnt
    End Function

End Class

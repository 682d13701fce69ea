Imports System.IO
Imports DevExpress.XtraEditors

''' <summary>
''' German Localizer for helptext in DEvexpress Memo Editors
''' </summary>
''' <remarks></remarks>
Public Class GermanEditorsLocalizer
    Inherits DevExpress.XtraEditors.Controls.Localizer

    ''' <summary>
    ''' Every id not listed falls through to an empty string, not to the base class text.
    ''' </summary>
    Public Overrides Function GetLocalizedString(ByVal id As DevExpress.XtraEditors.Controls.StringId) As String
        Select Case id
            Case DevExpress.XtraEditors.Controls.StringId.TextEditMenuCut
                Return "Ausschneiden"
            Case DevExpress.XtraEditors.Controls.StringId.TextEditMenuCopy
                Return "Kopieren"
            Case DevExpress.XtraEditors.Controls.StringId.TextEditMenuPaste
                Return "Einfügen"
            Case DevExpress.XtraEditors.Controls.StringId.TextEditMenuDelete
                Return "Löschen"
            Case DevExpress.XtraEditors.Controls.StringId.TextEditMenuUndo
                Return "Rückgängig"
            Case DevExpress.XtraEditors.Controls.StringId.TextEditMenuSelectAll
                Return "Alles auswählen"


            Case DevExpress.XtraEditors.Controls.StringId.PictureEditMenuCut
                Return "Ausschneiden"
            Case DevExpress.XtraEditors.Controls.StringId.PictureEditMenuCopy
                Return "Kopieren"
            Case DevExpress.XtraEditors.Controls.StringId.PictureEditMenuPaste
                Return "Einfügen"
            Case DevExpress.XtraEditors.Controls.StringId.PictureEditMenuDelete
                Return "Löschen"
            Case DevExpress.XtraEditors.Controls.StringId.PictureEditMenuSave
                Return "Speichern ..."

            Case DevExpress.XtraEditors.Controls.StringId.PictureEditMenuLoad
                Return "Öffnen ..."
            Case Else
                Return ""
        End Select
    End Function

    Public Overrides ReadOnly Property Language() As String
        Get
            Return "Deutsch"
        End Get
    End Property


End Class

Public Class CGeneralExportRow

End Class

''' <summary>
''' AllowMultiple lets one class carry several export descriptions; the values are stored as given
''' and only handed back by the getters.
''' </summary>
<AttributeUsage(AttributeTargets.Class Or AttributeTargets.Struct, AllowMultiple:=True)> _
Public Class ExportInfo
    Inherits Attribute

    Private ReadOnly datefield As String = ""
    Private ReadOnly parentTable As String = ""
    Private ReadOnly orderBy As String = ""

    ''' <summary>
    ''' When orderBy is omitted it is an empty string.
    ''' </summary>
    Public Sub New(datefield As String, parentTable As String, Optional ByVal orderBy As String = "")
        Me.datefield = datefield
        Me.parentTable = parentTable
        Me.orderBy = orderBy
    End Sub

    Public Function GetDateField() As String
        Return (Me.datefield)
    End Function

    Public Function GetParentTableNama() As String
        Return (Me.parentTable)
    End Function

    Public Function GetOrderField() As String
        Return (Me.orderBy)
    End Function

End Class

''' <summary>
''' Writes objects of T as one semicolon-separated line each, with fields in the order of Colnames.
''' </summary>
Public Class CExport(Of T As CDbSessionObject)

    Public Property ExportStream As StreamWriter
    Public Property Colnames As List(Of String)

    Public Sub OpenExportFile(filename As String)
        ' False overwrites an existing file; Encoding.Unicode writes UTF-16 with a byte-order
        ' mark.
        ExportStream = New StreamWriter(filename, False, System.Text.Encoding.Unicode)
    End Sub
    ''' <summary>
    ''' Export the Header row
    ''' </summary>
    ''' <param name="pColnames"></param>
    ''' <remarks></remarks>
    Public Sub ExportHeader(pColnames As List(Of String))
        Colnames = pColnames
        ExportHeader()
    End Sub
    ''' <summary>
    ''' Export header - should generally be called just once before calling ExportLine
    ''' </summary>
    ''' <remarks>Make sure to open an Export file first</remarks>
    Protected Sub ExportHeader()
        If ExportStream Is Nothing Then Throw New Exception("Export stream has not been initialized")
        Dim sLine As String = ""
        Dim first As Boolean = True
        ' Columns Name and Ort give "Name;Ort". An empty list writes an empty line, and a Colnames
        ' of Nothing throws.
        For Each Colname As String In Colnames
            If first Then
                sLine = Colname
                first = False
            Else
                sLine += ";" & Colname
            End If
        Next
        ExportStream.WriteLine(sLine)
    End Sub
    ''' <summary>
    ''' Export the data from DbObject instanceToExport. 
    ''' If pColnames is provided, it will extract the fields to export from pColnames
    ''' If nothing is provided, it will export all columns from instanceToExport 
    ''' </summary>
    ''' <param name="pColnames"></param>
    ''' <param name="instanceToExport"></param>
    ''' <remarks></remarks>
    Public Sub ExportLine(pColnames As List(Of String), instanceToExport As T)
        If instanceToExport Is Nothing Then Exit Sub
        Colnames = pColnames
        ' An empty list falls back to every column of the instance. A pColnames of Nothing throws
        ' here.
        If Colnames.Count = 0 Then Colnames = instanceToExport.GetColumnNames
        ExportLine(instanceToExport)
    End Sub
    ''' <summary>
    ''' Export the data from instanceToExport. If Column Names have been provided or derived before, 
    ''' this routine will extract the data to be exported based on the Column Names derived 
    ''' from Colnames
    ''' </summary>
    ''' <param name="instanceToExport"></param>
    ''' <remarks></remarks>
    Public Sub ExportLine(instanceToExport As CDbSessionObject)
        If ExportStream Is Nothing Then Throw New Exception("Export stream has not been initialized")
        Dim sLine As String = ""
        Dim first As Boolean = True
        Dim value As Object
        For Each Colname As String In Colnames
            Try
                value = instanceToExport.GetValue(Colname)
                ' Nothing becomes an empty field so the later columns stay in place.
                If value Is Nothing Then value = ""
                If first Then
                    sLine = value.ToString
                    first = False
                Else
                    sLine += ";" & value.ToString
                End If
            Catch ex As Exception
                sLine += IIf(first, "", ";")
                first = False
            End Try
        Next
        ' The stream stays open after each line, so closing it is up to the caller.
        ExportStream.WriteLine(sLine)
        sLine = ""
    End Sub

    ''' <summary>
    ''' Export all. 
    ''' </summary>
    ''' <param name="objectsToExport">Provide a list of objects to be exported (e.g. a LinQ query based on a list of customers etc.)</param>
    ''' <param name="filename">The filename of the export file</param>
    ''' <param name="withHeader">Flag telling if you want to write a line containing the Column names</param>
    ''' <remarks>Prerequisite: Initialize the Column Names </remarks>
    Public Sub ExportAll(filename As String, objectsToExport As IEnumerable(Of T), Optional withHeader As Boolean = True)
        Dim sLine As String = ""
        Dim first As Boolean = True

        ' ExportAll opens its own stream, which replaces any stream assigned before, and it closes
        ' that stream at the end.
        If ExportStream IsNot Nothing Then ExportStream.Close()
        ExportStream = New StreamWriter(filename, False, System.Text.Encoding.Unicode)
        Try

        ' For a deferred LINQ query, Count enumerates the sequence once more before the export
        ' loop.
        CGlobalProgressBar.Init(objectsToExport.Count, filename)
        Dim value As Object
        Dim valueString As String
        If withHeader Then
            For Each Colname As String In Colnames
                If first Then
                    sLine = Colname
                    first = False
                Else
                    sLine += ";" & Colname
                End If
            Next
            ExportStream.WriteLine(sLine)
            sLine = ""
        End If
        valueString = ""

        ' Progress advances once per object, before its row is written.
        For Each objectToExport As CDbSessionObject In objectsToExport
            CGlobalProgressBar.IncreaseProgress()
            first = True
            sLine = ""
            For Each Colname As String In Colnames
                Try
                    value = objectToExport.GetValue(Colname)
                    If value Is Nothing Then
                        value = ""
                        valueString = ""
                    End If
                    ' Dates get a two-digit day, month, hour and minute and a four-digit year. The
                    ' escaped colon stays literal whatever the culture's time separator is.
                    If value.GetType = GetType(Date) Then
                        valueString = (CDate(value)).ToString("dd.MM.yyyy HH\:mm")
                    ElseIf value.GetType = GetType(Date) Then
                        valueString = (CDate(value)).ToString("dd.MM.yyyy")
                    ElseIf value.GetType Is GetType(TimeSpan) Then
                        ' hh is only the hours part, so 1 day 2 hours 5 minutes gives "02:05".
                        valueString = (DirectCast(value, TimeSpan)).ToString("hh\:mm")
                    ElseIf value.GetType Is GetType(Boolean) Then
                        ' Booleans are written as 1 or 0.
                        valueString = IIf(CBool(value), "1", "0")
                    Else
                        valueString = value.ToString
                    End If
                    If first Then
                        sLine = valueString
                        first = False
                    Else
                        sLine += ";" & valueString
                    End If
                Catch ex As Exception
                    sLine += IIf(first, "", ";")
                    first = False
                End Try
            Next
            ExportStream.WriteLine(sLine)
        Next
        Finally
        ' Closing flushes the buffered lines to the file.
        ExportStream.Close()
        End Try

        ' The progress text is cleared before the bar is hidden.
        CGlobalProgressBar.comment("")
        CGlobalProgressBar.HideProgress()
    End Sub

End Class

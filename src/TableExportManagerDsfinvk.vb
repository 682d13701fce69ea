' Builds a GDPdU index file alongside the exported tables and packs everything into one zip. New
' calls Init, which sets up a DataSet document with DOCTYPE, Version, a DataSupplier from the
' cached company data, and a Media node. AddExportTable then hangs one ExportTableGoDB per table
' under that Media node. ExportTables runs the base export, saves the index and the DTD into
' targetPath, and compresses both together with every table file.
Imports System.IO
Public Class TableExportManagerDsfinvk
    Inherits TableExportManager

    Private xml As Chilkat.Xml = New Chilkat.Xml
    Private media As Chilkat.Xml
    Private dtdVersion As String = "gdpdu-01-09-2004.dtd"

    Public Sub New()
        Init()
    End Sub

    ''' <summary>
    ''' Init appends to xml on every call, so calling it again after New adds a second set of
    ''' elements and points media at the new Media node.
    ''' </summary>
    Public Sub Init()
        Dim comp As CCompanyData

        comp = GlobalCache.Company()
        If comp Is Nothing Then
            comp = New CCompanyData()
            comp.name = "Name nicht konfiguriert"
        End If
        ' The DOCTYPE refers to the DTD by a relative path, which is why ExportTables writes the
        ' DTD into the same folder as the index.
        xml.DocType = String.Format("<!DOCTYPE DataSet SYSTEM "".\{0}"">", dtdVersion)
        xml.Tag = "DataSet"
        Dim tmp As Chilkat.Xml = xml.NewChild2("Version", "1.0")
        Dim supplier As Chilkat.Xml = xml.NewChild("DataSupplier", "")
        supplier.NewChild("Name", comp.name)
        supplier.NewChild("Location", String.Format("{0} {1}, {2}", comp.zipcode, comp.city, comp.street))
        supplier.NewChild("Comment", "Datenträgerüberlassung nach GDPdU")
        media = xml.NewChild("Media", "")
        media.NewChild("Name", "CD Nummer 1")
    End Sub

    Public Sub Out()
        Console.WriteLine(xml.GetXml)
    End Sub

    Public Overrides Sub AddExportTable(Of ExportType As {CDbSessionObject, New})(ByVal dbname As String, ByVal tablename As String, Optional ByVal description As String = "", Optional ByVal excludedColumns As List(Of String) = Nothing)
        ' Tables have to be added before ExportTables, which reads exportTableList both for the
        ' export and for the zip contents.
        Me.exportTableList.Add(New ExportTableGoDB(Of ExportType)(dbname, tablename, description, media, excludedColumns))
    End Sub

    Public Overrides Sub ExportTables(ByVal fromDate As Date, ByVal untilDate As Date, ByVal targetPath As String)
        ' From here on, targetPath is used as a plain prefix for every file name, with no
        ' separator added.
        targetPath = NormalizePath(targetPath)

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ApplicationFrame.Create().Cursor = Cursors.WaitCursor

        MyBase.ExportTables(fromDate, untilDate, targetPath)

        ApplicationFrame.Create().Cursor = Cursors.Default
        System.Windows.Forms.Cursor.Current = Cursors.Default

        'Save index file
        Dim indexXmlPath As String = String.Format("{0}index_{1}.xml", targetPath, fromDate.ToString("yyyyMMdd"))
        xml.SaveXml(indexXmlPath)

        'save dtd file
        Dim dtdpath As String = String.Format("{0}{1}", targetPath, Me.dtdVersion)
        Dim stream As System.IO.StreamWriter = New System.IO.StreamWriter(dtdpath, False, System.Text.Encoding.UTF8)
        stream.Write(My.Resources.gdpdu_01_09_2004)
        stream.Close()
        stream.Dispose()

        Using dlgZipr As DlgZip = New DlgZip
            'Compress Export files
            CGlobalProgressBar.comment("Komprimiere Dateien")
            Dim fileList As List(Of String) = New List(Of String)
            For Each exportTable In Me.exportTableList
                fileList.Add(String.Format("{0}{1}", targetPath, exportTable.FileName()))
            Next
            fileList.Add(indexXmlPath)
            fileList.Add(dtdpath)
            ' A range from the first to the last day of year Y gives gdpdu_Y0101-Y1231.zip.
            Dim zipPath = String.Format("{0}gdpdu_{1}-{2}.zip", targetPath, fromDate.ToString("yyyyMMdd"), untilDate.ToString("yyyyMMdd"))
            dlgZipr.Compress(fileList, zipPath, "", Nothing)
            CGlobalProgressBar.comment("")
        End Using

    End Sub

End Class

' Stand-in for a manufacturer's plug-in (outside code that can't be had): what the program asks of a plug-in
' for its plug-in jobs, computed from the data it is handed or from the article file beside the DLL.
Imports System.Globalization
Imports System.IO
Imports SalonpilotPluginInterface

''' <summary>
''' The plug-in the program creates (type "&lt;assembly name&gt;.Plugin"). It offers the employee ranking report
''' ("Zusätzliche Auswertungen"), the article data download from Standinplugin-artikel.csv and the colour
''' formula dialog.
''' </summary>
Public Class Plugin
    Implements IPluginInterface

    Public Const ManufacturerName As String = "Demo-Hersteller"

    Public ReadOnly Property PluginName As String Implements IPluginInterface.PluginName
        Get
            Return "Demo-Hersteller Plug-in"
        End Get
    End Property

    Public ReadOnly Property Manufacturer As String Implements IPluginInterface.Manufacturer
        Get
            Return ManufacturerName
        End Get
    End Property

    ''' <summary>
    ''' No special edition: the function "SESerial" is not offered.
    ''' </summary>
    Public ReadOnly Property SESerial As String Implements IPluginInterface.SESerial
        Get
            Return ""
        End Get
    End Property

    Public Function InitPlugin() As Boolean Implements IPluginInterface.InitPlugin
        Return True
    End Function

    ''' <summary>
    ''' The plug-in shows no progress of its own.
    ''' </summary>
    Public Sub ConnectProgressBar(init As Action(Of Integer, String), hide As Action, setProgress As Action(Of Decimal), increase As Action, comment As Action(Of String)) Implements IPluginInterface.ConnectProgressBar
    End Sub

    Public Function IsFunctionRealized(functionName As String) As Boolean Implements IPluginInterface.IsFunctionRealized
        Select Case functionName
            Case "ReportEmployeeRanking", "ArticleDataDownloadModified", "DialogColorFormula"
                Return True
        End Select
        Return False
    End Function

    Public Function menuName(functionName As String) As String Implements IPluginInterface.menuName
        Select Case functionName
            Case "ReportEmployeeRanking" : Return "Mitarbeiter-Rangliste (" & ManufacturerName & ")"
            Case "DialogColorFormula" : Return "Farbrezeptur " & ManufacturerName
        End Select
        Return ""
    End Function

    Public Function GetManufacturerLogo(size As Size) As Image Implements IPluginInterface.GetManufacturerLogo
        Return Nothing
    End Function
    Public Function GetProgramSELogo(size As Size) As Image Implements IPluginInterface.GetProgramSELogo
        Return Nothing
    End Function
    Public Function GetLogoForArticleMenu(size As Size) As Image Implements IPluginInterface.GetLogoForArticleMenu
        Return Nothing
    End Function
    Public Function GetApplicationLogoRound(size As Size) As Image Implements IPluginInterface.GetApplicationLogoRound
        Return Nothing
    End Function
    Public Function GetReportLogo(size As Size) As Image Implements IPluginInterface.GetReportLogo
        Return Nothing
    End Function
    Public Function GetBackgroundSELogo(size As Size, dark As Boolean) As Image Implements IPluginInterface.GetBackgroundSELogo
        Return Nothing
    End Function

#Region "article data"

    ''' <summary>
    ''' The manufacturer's article file: Standinplugin-artikel.csv beside this DLL.
    ''' </summary>
    Friend Shared ReadOnly Property ArticleFile As String
        Get
            Return Path.Combine(Path.GetDirectoryName(GetType(Plugin).Assembly.Location), "Standinplugin-artikel.csv")
        End Get
    End Property

    Private Shared ReadOnly Property ImportedMarker As String
        Get
            Return ArticleFile & ".importiert"
        End Get
    End Property

    ''' <summary>
    ''' ArticlesOnly when the article file is newer than the last download, else NoChanges.
    ''' </summary>
    Public ReadOnly Property ArticleDataDownloadModified As EDownloadSpecifier Implements IPluginInterface.ArticleDataDownloadModified
        Get
            If Not File.Exists(ArticleFile) Then Return EDownloadSpecifier.NoChanges
            If File.Exists(ImportedMarker) AndAlso File.GetLastWriteTimeUtc(ImportedMarker) >= File.GetLastWriteTimeUtc(ArticleFile) Then
                Return EDownloadSpecifier.NoChanges
            End If
            Return EDownloadSpecifier.ArticlesOnly
        End Get
    End Property

    ''' <summary>
    ''' Reads the articles of the article file (the file has no images, so every kind gives the articles only)
    ''' and marks them as downloaded.
    ''' </summary>
    Public Function DownloadArticleData(kind As EDownloadSpecifier) As List(Of CArticleImportData) Implements IPluginInterface.DownloadArticleData
        Dim result As List(Of CArticleImportData) = ReadArticles(ArticleFile)
        File.WriteAllText(ImportedMarker, DateTime.Now.ToString("s"))
        Return result
    End Function

    ''' <summary>
    ''' Lines "ean;order no.;name;group;unit;type;purchase price;price;VAT;classification" after a header line,
    ''' German number format.
    ''' </summary>
    Friend Shared Function ReadArticles(ByVal fileName As String) As List(Of CArticleImportData)
        Dim result As New List(Of CArticleImportData)
        If Not File.Exists(fileName) Then Return result
        Dim de As New CultureInfo("de-DE")
        For Each line As String In File.ReadAllLines(fileName, Text.Encoding.UTF8).Skip(1)
            Dim f As String() = line.Split(";"c)
            If f.Length < 10 Then Continue For
            result.Add(New CArticleImportData With {
                .ean = f(0).Trim(), .orderNo = f(1).Trim(), .name = f(2).Trim(), .groupname = f(3).Trim(), .entity = f(4).Trim(),
                .articletype = Integer.Parse(f(5), de), .pricePurchase = Decimal.Parse(f(6), de), .price = Decimal.Parse(f(7), de),
                .vat = Decimal.Parse(f(8), de), .classification = f(9).Trim(), .manufacturer = ManufacturerName, .distributor = ManufacturerName})
        Next
        Return result
    End Function

    ''' <summary>
    ''' Not offered by this plug-in.
    ''' </summary>
    Public Sub ExportArticleData(file As String, articles As List(Of CArticleImportData)) Implements IPluginInterface.ExportArticleData
    End Sub

    ''' <summary>
    ''' Not offered by this plug-in.
    ''' </summary>
    Public Function GetRssFeedData() As RSSItemTransient Implements IPluginInterface.GetRssFeedData
        Return Nothing
    End Function

#End Region

    Public Function ReportEmployeeRanking() As IStatisticModule Implements IPluginInterface.ReportEmployeeRanking
        Return New RankingModule()
    End Function

    ''' <summary>
    ''' Not offered as a menu function; the module shows the daily averages it is handed.
    ''' </summary>
    Public Function ReportEmployeeAverages() As IStatisticModule Implements IPluginInterface.ReportEmployeeAverages
        Return New RankingModule()
    End Function

    Public Function DialogColorFormula() As CFormula Implements IPluginInterface.DialogColorFormula
        Using dlg As New ColorFormulaDialog()
            If dlg.ShowDialog() = DialogResult.OK Then Return dlg.Formula
        End Using
        Return Nothing
    End Function

End Class

Namespace SalonpilotPluginInterface

    ''' <summary>
    ''' What the program asks of a download: 0 means no new data, any other value names what is new.
    ''' </summary>
    Public Enum EDownloadSpecifier
        NoChanges = 0
        ArticlesOnly = 1
        ArticlesAndImages = 2
        ArticlesAndNewImages = 3
    End Enum

    ''' <summary>
    ''' The contract of a manufacturer's plug-in. The program loads "*plugin.dll" from its program directory and
    ''' creates the public type "&lt;assembly name&gt;.Plugin" (CPlugInConnector). A function is offered only where
    ''' IsFunctionRealized returns True for its name ("SESerial", "ReportEmployeeRanking", "DialogColorFormula",
    ''' "ArticleDataDownloadModified", "ExportArticleData", "GetRssFeedData").
    ''' </summary>
    Public Interface IPluginInterface
        ReadOnly Property PluginName As String
        ReadOnly Property Manufacturer As String
        ReadOnly Property SESerial As String

        Function InitPlugin() As Boolean
        Sub ConnectProgressBar(ByVal init As Action(Of Integer, String), ByVal hide As Action, ByVal setProgress As Action(Of Decimal),
                               ByVal increase As Action, ByVal comment As Action(Of String))
        Function IsFunctionRealized(ByVal functionName As String) As Boolean
        Function menuName(ByVal functionName As String) As String

        Function GetManufacturerLogo(ByVal size As Size) As Image
        Function GetProgramSELogo(ByVal size As Size) As Image
        Function GetLogoForArticleMenu(ByVal size As Size) As Image
        Function GetApplicationLogoRound(ByVal size As Size) As Image
        Function GetReportLogo(ByVal size As Size) As Image
        Function GetBackgroundSELogo(ByVal size As Size, ByVal dark As Boolean) As Image

        ReadOnly Property ArticleDataDownloadModified As EDownloadSpecifier
        Function DownloadArticleData(ByVal kind As EDownloadSpecifier) As List(Of CArticleImportData)
        Sub ExportArticleData(ByVal file As String, ByVal articles As List(Of CArticleImportData))
        Function GetRssFeedData() As RSSItemTransient

        Function ReportEmployeeAverages() As IStatisticModule
        Function ReportEmployeeRanking() As IStatisticModule
        Function DialogColorFormula() As CFormula
    End Interface

    ''' <summary>
    ''' A statistics report of a plug-in, shown in the program's window MdiStatisticsMainPlugin. The program sets
    ''' the period and hands the figures over through TimespanChanged.
    ''' </summary>
    Public Interface IStatisticModule
        Property DateFrom As Date
        Property DateUntil As Date
        ''' <summary>0 day, 1 week, 2 month, 3 quarter, 4 year</summary>
        Property Period As Integer
        ReadOnly Property ModuleName As String
        Property Employee As String
        ReadOnly Property ReportHeader As String

        Sub Register(ByVal container As Control)
        Sub Init()
        Sub TimespanChanged(ByVal data As List(Of CGenericReportData))
        Sub Print()
        Sub ExportPDF()
        Function ExportPDFNoDialog() As String
        Sub ExportExcel()
    End Interface

    ''' <summary>
    ''' Paths and settings of the program as a plug-in sees them.
    ''' </summary>
    Public Class CApplicationPaths
        ''' <summary>
        ''' The interface keeps no profile of its own, so a plug-in gets the default it names.
        ''' </summary>
        Public Shared Function SysGetProfile(ByVal key As String, ByVal defaultValue As String) As String
            Return defaultValue
        End Function
    End Class

End Namespace

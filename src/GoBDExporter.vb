''' <summary>
''' Exports income, expense and receipt tables of one month or any date range from the rechnung
''' database. The month overload builds a month_year folder without zero padding, e.g. 3_2024. It
''' places that folder under the CApplicationManager.GoBDDirectory path, which GetBackupPath creates
''' if missing, and passes the month's first and last day to the range overload. With no path given,
''' that overload falls back to the GoBDDirectory profile setting. It registers the receipt,
''' position, expense, VAT, transit account, cancellation, cash and ReceiptIO tables on one
''' TableExportManagerGoDB, some with excluded columns, and only then exports them all over the same
''' range and path.
''' </summary>
Public Class GoBDExporter

    Public Shared Sub ExecuteCashAccountExport(month As Integer, year As Integer)
        Dim folder As String = String.Format("{0}\{1}_{2}", GetBackupPath, month, year)

        If IO.Directory.Exists(folder) = False Then
            IO.Directory.CreateDirectory(folder)
        End If

        ExecuteCashAccountExport(New Date(year, month, 1), New Date(year, month, Date.DaysInMonth(year, month)), folder)
    End Sub

    Public Shared Sub ExecuteCashAccountExport(DateFrom As Date, DateUntil As Date, Optional path As String = "")
        Dim exportMgr As New TableExportManagerGoDB

        If path = "" Then
            path = CStr(CConfiguration.SysGetProfile("GoBDDirectory", ""))
        End If

        'Ausschluss ID spalte aus export
        Dim expCollundenId As New List(Of String) From {
            "adresse", "kunden_id", "kundenname", "kundentyp", "strasse", "bonus_credits", "uhrzeit", "zahlungsart"
            }

        exportMgr.AddExportTable(Of CIncomeValue)("rechnung", "kassenbon", "Kassenbon Einnahmen", expCollundenId)
        exportMgr.AddExportTable(Of CIncomeVAT)("rechnung", "vat_income", "Mwst aus Einnahmen", Nothing)
        exportMgr.AddExportTable(Of CIncomePositionValue)("rechnung", "position", "Einzelpositionen Kassenbon Einnahmen", New List(Of String) From {"produktart"})

        exportMgr.AddExportTable(Of CExpenseData)("rechnung", "ausgabe", "Ausgaben", Nothing)
        exportMgr.AddExportTable(Of CExpenseVAT)("rechnung", "vat_expense", "Mwst aus Ausgaben", Nothing)
        exportMgr.AddExportTable(Of CExpensePositionData)("rechnung", "ausgabe_position", "Einzelpositionen Ausgaben", Nothing)

        exportMgr.AddExportTable(Of CTransitAccountData)("rechnung", "ea_transit_konto", "Buchungen Banktransitkonto", Nothing)

        'Kassenbon Storno
        exportMgr.AddExportTable(Of CStornoData)("rechnung", "storno", "Stornoliste", Nothing)
        exportMgr.AddExportTable(Of CCashAccountData)("rechnung", "kasse", "Kassendaten", Nothing)

        Dim excludeReceiptIO As New List(Of String) From {
                "runningTurnover", "signatureValue", "signatureCount"
                }
        exportMgr.AddExportTable(Of CReceiptIO)("rechnung", "ReceiptIO", "Kassenbon", excludeReceiptIO)

        exportMgr.ExportTables(DateFrom, DateUntil, path)
    End Sub

    Friend Shared Function GetBackupPath() As String
        Dim backupPath As String
        backupPath = CStr(CApplicationManager.GoBDDirectory)

        If IO.Directory.Exists(backupPath) = False Then
            IO.Directory.CreateDirectory(backupPath)
        End If

        Return backupPath
    End Function

End Class

Imports DevExpress.XtraReports.UI

''' <summary>
''' The result of a stock-taking: every counted article with target and actual amount, grouped by
''' article group. The caller sets the parameter InvID; the positions are filtered by it.
''' </summary>
Public Class RepInventory

    Public Sub New()
        InitializeComponent()
        ' The LEFT JOIN keeps positions whose article is no longer in artikel, with a null
        ' bezeichnung. The positions of all inventories are loaded, and InvID narrows them later
        ' through FilterString.
        Dim table As DataTable = FillTable("artikel", "SELECT inventur_position.inventur_id, inventur_position.interne_artikel_nr, inventur_position.soll, inventur_position.ist, inventur_position.ek_preis, inventur_position.warengruppe, artikel.bezeichnung FROM inventur_position LEFT JOIN artikel ON inventur_position.interne_artikel_nr = artikel.interne_artikel_nr")
        Dim groups As DataTable = FillTable("artikel", "SELECT id, bezeichnung FROM warengruppe_lu")
        ' These derived columns are added after Fill and set for each row in the loop below.
        table.Columns.Add("gruppe", GetType(String))
        table.Columns.Add("differenz", GetType(Integer))
        table.Columns.Add("wert", GetType(Decimal))
        For Each r As DataRow In table.Rows
            ' A null soll, ist or price counts as 0. For example, soll 10, ist 7 and price 2.50
            ' give differenz -3 and wert 17.50, so wert values the counted amount, not the target.
            Dim soll As Integer = If(IsDBNull(r("soll")), 0, CInt(r("soll")))
            Dim ist As Integer = If(IsDBNull(r("ist")), 0, CInt(r("ist")))
            Dim price As Decimal = If(IsDBNull(r("ek_preis")), 0D, CDec(r("ek_preis")))
            r("differenz") = ist - soll
            r("wert") = ist * price
            ' The empty default leaves the group blank when warengruppe is null or has no lookup
            ' row. If several lookup rows match, the last one wins.
            r("gruppe") = ""
            If Not IsDBNull(r("warengruppe")) Then
                For Each g As DataRow In groups.Select("id = " & CInt(r("warengruppe")).ToString())
                    r("gruppe") = g("bezeichnung")
                Next
            End If
        Next
        Me.DataSource = table
        Me.FilterString = "[inventur_id] = ?InvID"
    End Sub

    Private Sub ReportHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles ReportHeader.BeforePrint
        ' The header reads the stock-taking row by id. With no row the labels keep their designer
        ' text, and null values leave their label unchanged.
        Dim inv As DataTable = FillTable("artikel", "SELECT datum, verantwortlich, warenwertSOLL, warenwertIST FROM inventur WHERE id = ?", CInt(InvID.Value))
        If inv.Rows.Count = 0 Then Return
        Dim r As DataRow = inv.Rows(0)
        If Not IsDBNull(r("datum")) Then LabelDate.Text = Format(CDate(r("datum")), "dd.MM.yyyy")
        LabelResponsible.Text = Convert.ToString(r("verantwortlich"))
        If Not IsDBNull(r("warenwertSOLL")) Then LabelValueTarget.Text = Format(CDec(r("warenwertSOLL")), "c2")
        If Not IsDBNull(r("warenwertIST")) Then LabelValueActual.Text = Format(CDec(r("warenwertIST")), "c2")
    End Sub

End Class

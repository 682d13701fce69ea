' Sets up the installation assistant dialog. The constructor builds the employee grid wrapper over
' GridEmployees and writes a profile setting, and the Load handler then fills the dialog's lookup
' tables through their table adapters. Because the constructor finishes before Load is raised, the
' grid exists before any data is loaded.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils

Imports DevExpress.XtraCharts


Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.ButtonPanel
Imports Chilkat
Imports DevExpress.XtraScheduler

Partial Public Class DlgInstallationAssistent
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents SkinList As DevExpress.XtraEditors.ListBoxControl

    ''' <summary>
    ''' Created at construction, so it is not Nothing before other code assigns it.
    ''' </summary>
    Private _currentCashAccountData As CCashAccountData = New CCashAccountData()
    Private Function GetLocalizedString(ByVal code As Integer) As String
        Return LocalizationManager.GetLocalizedString("scheduler.txt", code)
    End Function
    Private caExists As Boolean = False

    Public Sub New()
        InitializeComponent()

        ' Rasterobjekt erzeugen '
        Dim hidden As New List(Of String)()
        hidden.Add("id")
        hidden.Add("vorname")
        hidden.Add("nachname")
        hidden.Add("kuerzel")

        Dim headers As New List(Of String)()
        headers.Add("ID")
        headers.Add("Vorname")
        headers.Add("Nachname")
        headers.Add("Kürzel")

        ' The hidden-column and header lists are handed to the grid wrapper together with
        ' GridEmployees.
        myGrid = New CMultiColumnDataGrid(GridEmployees, hidden, headers, Nothing, False, Nothing)
        Me.myGrid.VisibilityColumn("id", False)

        CConfiguration.SysSetProfile("FavoriteTabIsAutoVisible", False, "")

    End Sub
    Private Sub DlgInstallationAssistent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These fills run on Load, not in the constructor, so the lookup data reflects the
        ' database when the form opens.
        Me.Skr_accountframe_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.skr_accountframe_lu)
        Me.Pers_discount_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.pers_discount_lu)
        Me.CompanyTableAdapter.Fill(Me.Sms_pro_pabDataSet.company)
        Me.Bondruck_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.bondruck_lu)
        Me.Land_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.land_lu)
        ' Unlike the other tables, which are filled in full, this one loads only the rows for the
        ' country code passed.
        Me.Bundesland_luTableAdapter.FillByCountry(Me.Sms_pro_systemDataSet.bundesland_lu, "049")
        Me.Position_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.position_lu)
    End Sub

End Class

' Declares the designer-generated part of a user control that implements IStatisticModule. Its
' layout is held as fields: a vertical grid of editor rows and category rows, a chart with a
' palette image combo, three check buttons, two spin editors, a save dialog and a button. Each
' control is a Friend WithEvents field, so methods elsewhere in the class can bind to its events
' through Handles clauses. The private fields at the end hold values that those methods share
' between calls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ModStatisticsEmployeeZone
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IStatisticModule

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the row is declared WithEvents, assigning a different row object to this field moves
    ''' any Handles-bound handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents rowanzahl_serv_stammkd As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents rowumsatz_serv_stammkd As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents rowanzahl_prod_stammkd As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents rowumsatz_prod_stammkd As DevExpress.XtraVerticalGrid.Rows.EditorRow
    ''' <summary>
    ''' A CategoryRow carries a caption and child rows instead of an editor, so it holds no cell
    ''' value of its own, unlike the EditorRow fields around it.
    ''' </summary>
    Friend WithEvents chanceCustomers As DevExpress.XtraVerticalGrid.Rows.CategoryRow
    Friend WithEvents rowanzahl_laufkunden As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents rowanzahl_serv_laufkd As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents rowumsatz_serv_laufkd As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents rowanzahl_prod_laufkd As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents rowumsatz_prod_laufkd As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents totalCustomers As DevExpress.XtraVerticalGrid.Rows.CategoryRow
    Friend WithEvents rowanzahl_kunden_total As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents total_ums As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents total_ums_per_cust As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents total_cust_serv_grp As DevExpress.XtraVerticalGrid.Rows.CategoryRow
    Friend WithEvents rowanzahl_serv_total As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents rowumsatz_serv_total As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents serv_per_cust_total As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents servums_per_cust_total As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents total_cust_prod_grp As DevExpress.XtraVerticalGrid.Rows.CategoryRow
    Friend WithEvents rowanzahl_prod_total As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents rowumsatz_prod_total As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents prod_per_cust_total As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents produms_per_cust_total As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents MonthlyChart As DevExpress.XtraCharts.ChartControl
    Friend WithEvents PaletteImageList As System.Windows.Forms.ImageList
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ComboPalette As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents viewBoth As DevExpress.XtraEditors.CheckButton
    Friend WithEvents viewList As DevExpress.XtraEditors.CheckButton
    Friend WithEvents viewChart As DevExpress.XtraEditors.CheckButton
    Friend WithEvents currYear As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PanelControl13 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Urlaubsjahr As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Starts as False, the Boolean default, until code in the class sets it.
    ''' </summary>
    Private flagInNew As Boolean

#Region "View Attribure"
    ''' <summary>
    ''' Date fields start at Date.MinValue and numeric fields start at zero until assigned.
    ''' </summary>
    Private _fromDate As Date
    Private _untilDate As Date
    Private _name As String
    Private _acc As Integer
    Private _uid As Integer
    Private _employee As String
    Private _employeeId As Integer
    Private _period As Byte
    ''' <summary>
    ''' Both DataTable fields are Nothing until assigned, so any member that reads them before a
    ''' load must expect Nothing.
    ''' </summary>
    Private data As DataTable
    Private actYear As Integer
    Private firstPaint As Boolean
    Private charttag As Integer
    Private dataM As DataTable

#End Region

End Class

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MdiMonthYearEndClose
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    ''' <summary>
    ''' Declared Friend WithEvents, like each control listed here, so methods of this class can bind
    ''' to its events through Handles clauses and code in the same assembly can reach it; until
    ''' assigned, it holds Nothing.
    ''' </summary>
    Friend WithEvents MonthNotClosed As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents RBarSendAsEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl53 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The sum fields are DevExpress TextEdit controls, whose Text is a string, so arithmetic on
    ''' these values needs a conversion first.
    ''' </summary>
    Friend WithEvents SumIncomeCashCard As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SumIncomeCreditCard As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SumCouponSelling As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SumIncomesContributions As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SumCredit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Unlike the other controls, this layout panel comes from System.Windows.Forms rather than the
    ''' DevExpress suite.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SumIncomeBankTransfer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl60 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' This field is declared with Dim at class level, which makes it Private. As an Integer it
    ''' holds 0 until it is assigned.
    ''' </summary>
    Dim currentUserId As Integer

    ''' <summary>
    ''' Private and without WithEvents, so no Handles clause can bind to this grid's events; it
    ''' stays Nothing until assigned.
    ''' </summary>
    Private myGrid As CMultiColumnDataGrid
End Class

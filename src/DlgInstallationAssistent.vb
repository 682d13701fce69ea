' Declares the fields of a partial DevExpress XtraForm that acts as a wizard dialog: wizard pages,
' editors, labels, panels, and typed dataset, binding source and table adapter groups. The
' WithEvents declarations let methods of the class handle these controls' events through Handles
' clauses. The plain fields at the end hold working state that the class's methods share.
Imports System.Globalization.CultureInfo
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraLayout.Utils
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DlgInstallationAssistent
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Company data trio: the table adapter comes from the sms_pro_pabDataSetTableAdapters
    ''' namespace, which matches the typed dataset declared here. Keep these three together when
    ''' editing.
    ''' </summary>
    Friend WithEvents Sms_pro_pabDataSet As sms_pro_pabDataSet
    Friend WithEvents CompanyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CompanyTableAdapter As sms_pro_pabDataSetTableAdapters.companyTableAdapter
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' MiscPage and SkinPage are DevExpress WizardPage instances, so each one is a step page of a
    ''' wizard control on this form.
    ''' </summary>
    Friend WithEvents MiscPage As DevExpress.XtraWizard.WizardPage
    Friend WithEvents GroupControl11 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BonFreeFormatString As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ShowBon As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BonReceiptFormat As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents BonReceiptNumberCount As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents StornoPW As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DefaultEmployeeDiscountType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DefaultEmployeeDiscountValue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DefaultEmployeeDiscountValueL As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' This pair and the one at Skr_accountframe_luTableAdapter use adapters from
    ''' sms_pro_systemDataSetTableAdapters, which is a different dataset namespace from the company
    ''' adapter above.
    ''' </summary>
    Friend WithEvents PersdiscountluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Pers_discount_luTableAdapter As sms_pro_systemDataSetTableAdapters.pers_discount_luTableAdapter
    Friend WithEvents Testdruck As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelECControl As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SkinPage As DevExpress.XtraWizard.WizardPage
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CheckedComboBoxEdit1 As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VScrollBar1 As DevExpress.XtraEditors.VScrollBar
    Friend WithEvents SpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdEmtpy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents donotshowagain As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CAAccountFrame As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SkraccountframeluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Skr_accountframe_luTableAdapter As sms_pro_systemDataSetTableAdapters.skr_accountframe_luTableAdapter
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaccPanelControl As DevExpress.XtraEditors.PanelControl
    Friend WithEvents bestand As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BonFooterTextSize As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BonHeaderTextSize As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label

    ''' <summary>
    ''' Fields declared with Dim at class level are Private and not WithEvents, so no Handles clause
    ''' can bind to their events. Reference-typed fields stay Nothing until a method assigns them.
    ''' </summary>
    Dim myGrid As CMultiColumnDataGrid
    Dim emplList As List(Of CDbSessionObject)
    Dim transitAccount As String
    Private comp As CCompanyData
    Dim TerminalAPI As CCashCardGeneric
    ''' <summary>
    ''' An Integer field starts at 0 until it is set.
    ''' </summary>
    Dim emplID As Integer
End Class

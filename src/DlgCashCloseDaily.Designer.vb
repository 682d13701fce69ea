<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DlgCashCloseDaily
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents k_gegeben As DevExpress.XtraEditors.TextEdit
    Friend WithEvents k_summe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LB1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BSum7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BSum4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BSum3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BSum2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BSum1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SignalPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Summe_bar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CSum8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CSum7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CSum4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CSum3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CSum2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CSum1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BSum6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BSum5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CSum5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CSum6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BAmt1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BAmt3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BAmt2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BAmt7 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BAmt6 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BAmt5 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BAmt4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CAmt8 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CAmt7 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CAmt6 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CAmt5 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CAmt4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CAmt3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CAmt2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CAmt1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents k_ausgegeben As DevExpress.XtraEditors.TextEdit
    Friend WithEvents difference_bar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents warning As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents k_startbestand As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ShowDailyIncomes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BookDeficit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupIncome As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Print As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BAmt8 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BSum8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents B1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents B6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LB6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents B4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LB4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BillPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents B8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LB8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents B7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LB7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents B5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LB5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents B3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LB3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents B2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LB2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CoinPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents C6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LC6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents C8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LC8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents C4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LC4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents C7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LC7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents C5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LC5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents C3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LC3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents C2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LC2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents C1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LC1 As DevExpress.XtraEditors.LabelControl

    Private cashClose As CCashCloseData
    Private _cashCount As Boolean
    Private incomeToday As CIncomeValue
    Private _cashAccount As CCashAccountData

    ' cash card terminals
    Private CCPaymentOnOff As Boolean
    Private CCTerminal As CCashCardGeneric

End Class

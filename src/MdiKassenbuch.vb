' Declares part of an MDI child form, a DevExpress XtraForm implementing INormModule, with its
' designer-held data components, ribbon buttons and the private state the rest of the class
' shares. Dispose tears down in a fixed order: the skr object, then the parent frame's
' disposeKassenbuch hook, then designer components, then the base form.
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraEditors
Imports System.Windows
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Drawing
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MdiKassenbuch
    Inherits DevExpress.XtraEditors.XtraForm
    Implements INormModule

#Region " Windows-Designer-Code "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Runs whatever the disposing flag is, so skr is released before the parent frame is
        ' notified.
        skr.Dispose()
        ' The CType cast expects MdiParent to be an ApplicationFrame; any other parent type raises
        ' InvalidCastException.
        CType(Me.MdiParent, ApplicationFrame).disposeKassenbuch()
        ' Designer components are released only on an explicit Dispose, not on the finalizer path.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents RepositoryItemSpinEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents Sms_pro_creditDataSet As sms_pro_creditDataSet
    Friend WithEvents KasseBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RBarSendAsEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarConfigCSV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CmdGoDBExport As DevExpress.XtraBars.BarButtonItem

#End Region


    Private myJournalGrid As CJournalPositions
    Private _fromDate As DateTime
    Private _untilDate As DateTime
    Private myJ As CJournalList
    Private skr As CSkrBusinessLogic
    Private loadEvent As Boolean
    Private busyWithCalculate As Boolean
    Dim xlspath As String
    Dim xlscumpath As String
    Dim csvpath As String
    Dim csvcumpath As String

End Class

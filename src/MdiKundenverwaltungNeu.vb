' Declares part of a DevExpress ribbon form that implements INormModule, made of two groups. The
' first is the designer-created controls for a cosmetic-treatment section, DSGVO consent and
' document buttons, an IBAN field and an appointment list. The second is the private and shared
' fields that hold the form's working state between calls. Because the controls are declared
' WithEvents, any method with a matching Handles clause receives their events.
Imports DevExpress.XtraBars
Imports Gma.QrCodeNet.Encoding
Imports Gma.QrCodeNet.Encoding.Windows
Imports Gma.QrCodeNet.Encoding.Windows.Render
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Chilkat
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraWizard
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraVerticalGrid.Events
Imports DevExpress.XtraReports
Imports DevExpress.Utils
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.DXErrorProvider

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new instance to any of these WithEvents fields detaches Handles-bound handlers
    ''' from the old control and attaches them to the new one, so replacing a control at runtime
    ''' keeps its handlers wired.
    ''' </summary>
    Friend WithEvents cmdNewCosmeticTreatment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPrintCosmeticTreatment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEditCosmeticTreatment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRemoveCosmeticTreatment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControl7 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents CurrentTreatmentStylist As DevExpress.XtraEditors.TextEdit
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents CurrentTreatmentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents CurrentTreatmentRemarkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CosmeticBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' The adapter's type comes from the typed dataset sms_pro_customerDataSet, so renaming or
    ''' removing the kosmetik_behandlung table there breaks this declaration.
    ''' </summary>
    Friend WithEvents Kosmetik_behandlungTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.kosmetik_behandlungTableAdapter
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemCosmetics As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents lastCosmeticTreatment As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainerControl3 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents SplitContainerControl5 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PanelControl9 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SplitContainerControl6 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbIban As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbDsgvo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DSGVOPanel As System.Windows.Forms.Panel
    Friend WithEvents RBarDeleteAllCustomers As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdAttachDsgvoDoc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDeleteDsgvoDoc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOpenDsgvoDoc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dbLabelDsgvoDoc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AppointmentList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents CAppointmentDataBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdPrintAppointments As DevExpress.XtraEditors.SimpleButton

#Region "Fields"

    ''' <summary>
    ''' Each of these fields starts at its type's default until assigned: False for Boolean, Nothing
    ''' for reference types and strings, and Date.MinValue (midnight, 1 January 0001) for Date.
    ''' </summary>
    Private editingNewArticle As Boolean
    Private _changedCustomer As Boolean
    ''' <summary>
    ''' Typed as Object so it can hold an editor value of any type, for example a String from a
    ''' TextEdit or a Boolean from a CheckEdit.
    ''' </summary>
    Private previousValue As Object
    ''' <summary>
    ''' BaseEdit is the common base of the DevExpress editors, so this field can refer to a
    ''' TextEdit, CheckEdit or PictureEdit alike.
    ''' </summary>
    Private previousField As DevExpress.XtraEditors.BaseEdit
    Private _listVisibility As Boolean
    Private prevListVisibility As Boolean
    Private FreeFilterSQL As String
    Private namesChanged As Boolean
    ''' <summary>
    ''' Declared as a concrete grid class rather than an interface, so it exposes whatever members
    ''' CMultiColumnDataGrid defines.
    ''' </summary>
    Private contactGrid As CMultiColumnDataGrid
    Private contactList As List(Of CDbSessionObject)
    Private loading As Boolean
    Private lulist As List(Of CLookup)
    ''' <summary>
    ''' Until assigned this holds Date.MinValue, so any date comparison made before the first
    ''' assignment compares against the year 0001.
    ''' </summary>
    Private currentDay As Date
    Private prevStrRegisterLetter As String


    ''' <summary>
    ''' Background Thread to asynchronously print RTF forms
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared AsyncPrintThreadRTF As CSThread
    ''' <summary>
    ''' These thread fields are Shared, so every open instance of this form reads and writes the
    ''' same three references. A second instance therefore sees the thread started by the first, and
    ''' overwriting a field replaces it for all of them.
    ''' </summary>
    Private Shared AsyncPrintThread As CSThread
    Private Shared AsyncEmailThread As CSThread
    ''' <summary>
    ''' stringchen from telephone searchfield
    ''' </summary>
    ''' <remarks></remarks>
    Private searchname As String

    ''' <summary>
    ''' Holds Date.MinValue until first set, so the first time difference measured against it is
    ''' very large.
    ''' </summary>
    Private lastklick As Date
    ''' <summary>
    ''' Nothing until a photo is chosen; code reading it must allow for that case.
    ''' </summary>
    Private currentSelectedPhoto As CCustomerPhoto
    Private selectedImg As PictureEdit
    Private currentPhotoChanged As Boolean
    Private onFillPhoto As Boolean

    ''' <summary>
    ''' Nothing until a treatment is loaded; any access to its members before then raises a
    ''' NullReferenceException.
    ''' </summary>
    Private currentCosmeticTreatment As CCosmeticTreatmentData
#End Region

End Class

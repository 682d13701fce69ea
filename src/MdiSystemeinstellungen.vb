' Declares the fields of a DevExpress XtraForm: text editors, labels, group boxes, a radio group,
' an image combo box, a check box, a button and bar items, plus private editing state. The
' controls are WithEvents, so any method with a Handles clause on them is wired to their events.
' The private fields are plain instance state that every method of the form can share.
Imports salonpilot.CUST
Imports System.ComponentModel
Imports System.Windows.Forms.PropertyGrid
Imports DevExpress.Utils.Drawing
Imports System.Security.Cryptography
Imports Gma.QrCodeNet.Encoding

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MdiSystemeinstellungen
    Inherits DevExpress.XtraEditors.XtraForm

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves Handles-bound
    ''' handlers from the old control to the new one. Setting the field to Nothing leaves no handler
    ''' attached.
    ''' </summary>
    Friend WithEvents SysSalonpilotFtpServer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LSysSalonpilotFtpServer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl83 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl28 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SendStatisticDate As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl84 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CAuid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl85 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TseDrive As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TseGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl88 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl87 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TseName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl86 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProcessdataVersion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RBarSetupTse As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SetupTse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl29 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BonTseProtocol As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelControl89 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TseDriveAuto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' These private fields start at their defaults: Nothing for the strings and objects, False for
    ''' the flags and 0 for dbIDUser.
    ''' </summary>
    Private edittext As String
    Private currentBarcode As String
    Private editingNewArticle As Boolean
    Private changedArticle As Boolean
    Private changedUserFlag As Boolean
    Private dbIDUser As Integer
    ''' <summary>
    ''' Typed As Object, so it can hold a boxed value of any type.
    ''' </summary>
    Private previousValue As Object
    Private TerminalAPI As CCashCardGeneric
    Private ur As CUserRightsData

End Class

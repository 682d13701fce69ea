' Declares part of a DevExpress ribbon form implementing INormModule, with an export bar button
' and private text, integer and Boolean state fields; Option Strict On rejects implicit narrowing
' conversions.
Option Strict On

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars.Docking
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MdiDienstleistungen
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    'Required by the Windows Form Designer

    Friend WithEvents RBarExportServiceList As DevExpress.XtraBars.BarButtonItem


    Private edittext As String



    Private editingNewArticle As Boolean

    Private _changedArticle As Boolean

    Private _datasetChange As Boolean

    ''' <summary>
    ''' Holds 0 until assigned, since Integer fields start at zero.
    ''' </summary>
    Private _currentSelectedServiceGroupValue As Integer

    Private saving As Boolean

    Private openingForm As Boolean

End Class

' Builds the settings form and tears it down: disposal first calls the MDI parent frame's
' disposeSystemeinstellung, then releases designer components and the base form.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils

Partial Public Class MdiSystemeinstellungen
    Inherits DevExpress.XtraEditors.XtraForm

    'Wird vom Windows Form-Designer benötigt.

    Private roleChanged As Boolean = False
    Private url As New Dictionary(Of Integer, CUserRightsData)
    Private backupFiles As New SortedList(Of String, String)
    Private whileChangingCA As Boolean = False
    Private prevSelectedAccount As Integer = 0

    Private _currentCashAccountData As New CCashAccountData
    Private BackgroundLogoPath As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The parent must be an ApplicationFrame, because the call below goes through it.
        Dim frame As ApplicationFrame = Me.MdiParent
        Call frame.disposeSystemeinstellung()
        ' Components are released only on explicit disposal, and only when the designer created a
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class

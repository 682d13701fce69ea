' Closes down the employee window and looks up an employee's short code. Dispose first notifies
' the parent application frame, then releases the designer components and the base form.
' getMitarbeiter borrows the table adapter's connection, runs a parameterized query and closes the
' connection in the Finally block.
Imports System.Windows.Forms
Imports System.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.IO.Compression
Imports Gma.QrCodeNet.Encoding
Imports Gma.QrCodeNet.Encoding.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports SalonpilotPluginInterface
Imports DevExpress.XtraScheduler
Partial Public Class MdiMitarbeiter
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Dim appFrame As ApplicationFrame = Me.MdiParent
        ' Called before the components are disposed, so the parent frame is told while the form is
        ' still intact.
        appFrame.disposeMitarbeiterverwaltung()
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.

#Region "Public functions"
    ''' <summary>
    ''' returns the short code (kuerzel) of the employee with the given id
    ''' </summary>
    ''' <param name="id">employee id</param>
    Public Function getMitarbeiter(id As Integer) As String
        Dim con As OleDb.OleDbConnection = Me.MitarbeiterTableAdapter.Connection

        Dim retw As String
        Try
            con.Open()

            ' OleDb binds "?" placeholders by position, not by name, so the order of added
            ' parameters matters.
            Dim cmd = New OleDb.OleDbCommand("SELECT kuerzel FROM(mitarbeiter) WHERE (id = ?)", con)

            Dim parameter As OleDb.OleDbParameter

            parameter = New OleDb.OleDbParameter("id", id)
            parameter.DbType = DbType.Int32
            cmd.Parameters.Add(parameter)

            ' Returns Nothing when no row matches, while a DBNull kuerzel fails the cast and falls
            ' into the Catch.
            retw = CType(cmd.ExecuteScalar(), String)


        Catch ex As Exception
            ' Any failure, whether opening, querying or casting, yields "-keiner-" instead of an
            ' exception.
            retw = "-keiner-"
        Finally
            con.Close()
        End Try
        Return retw
    End Function
#End Region
End Class

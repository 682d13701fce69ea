' Shows deliveries in a grid so the user can pick one, then exposes the chosen row's id and
' supplier to the caller. The Load handler reads ShowMode to decide which deliveries to fill, so
' callers must set ShowMode before the dialog is shown. Double-click or OK closes with
' DialogResult.OK, and Close returns Cancel.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms

Public Class DlgOpenDelivery

    Private _ShowMode As Integer

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Mode 0 is the default, which lists only deliveries whose OK flag is False.
        ShowMode = 0
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    Public WriteOnly Property ShowMode As Integer
        Set(ByVal value As Integer)
            _ShowMode = value
        End Set
    End Property
    ''' <summary>
    ''' Liefert die ID der ausgewählten Lieferung
    ''' </summary>
    Public ReadOnly Property selectedDelivery() As Integer
        Get
            Dim selectedRows() As Integer = GridView1.GetSelectedRows
            If selectedRows.Length > 0 Then
                ' Only the first selected row counts, even when several rows are selected.
                Return CInt(GridView1.GetRowCellValue(selectedRows(0), "id"))
            Else
                ' Zero means nothing is selected, so callers should check for it even after OK.
                Return 0
            End If

        End Get
    End Property
    Public ReadOnly Property Distributor() As Integer
        Get
            Dim selectedRows() As Integer = GridView1.GetSelectedRows
            If selectedRows.Length > 0 Then
                Return CInt(GridView1.GetRowCellValue(selectedRows(0), "lieferant"))
            Else
                Return 0
            End If

        End Get
    End Property

    Private Sub DlgOpenOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillGridData()

        Me.MitarbeiterTableAdapter.Fill(Me.Sms_pro_employeeDataSet.mitarbeiter)
        Me.LieferantTableAdapter.Fill(Me.Sms_pro_artikelDataSet.lieferant)

    End Sub

    Private Sub FillGridData()
        ' Mode 2 loads all deliveries, and any other value leaves the delivery table unfilled.
        Select Case _ShowMode
            Case 0
                Me.LieferungTableAdapter.FillByDeliveryOKFlag(Me.Sms_pro_artikelDataSet.lieferung, False)
            Case 2
                Me.LieferungTableAdapter.Fill(Me.Sms_pro_artikelDataSet.lieferung)
        End Select

    End Sub

    ''' <summary>
    ''' A double-click accepts whichever row is currently selected, just like the OK button.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OKButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
End Class

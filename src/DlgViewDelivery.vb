' A picker dialog that lists deliveries in a grid and closes with OK on a double-click or the OK
' button, after which the caller reads the id and supplier of the first selected row. On load it
' fills the delivery table for the current show mode, then the employee and supplier tables.
' Moving the focus to a row loads that delivery's positions. ShowMode must be set before the form
' loads, because the show mode is read only while loading.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Public Class DlgViewDelivery

    Dim _ShowMode As Integer
    Public WriteOnly Property ShowMode() As Integer
        Set(ByVal value As Integer)
            Me._ShowMode = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the id of the first selected row, or 0 when no row is selected.
    ''' </summary>
    Public ReadOnly Property selectedDelivery() As Integer
        Get
            Dim selRows() As Integer
            selRows = DeliveryGridView.GetSelectedRows()
            If selRows.Length > 0 Then
                selectedDelivery = CInt(DeliveryGridView.GetRowCellValue(selRows(0), "id"))
            Else
                selectedDelivery = 0
            End If

        End Get
    End Property
    ''' <summary>
    ''' Gives the supplier of the first selected row, or 0 when no row is selected.
    ''' </summary>
    Public ReadOnly Property Distributor() As Integer
        Get
            Dim selRows() As Integer
            selRows = DeliveryGridView.GetSelectedRows()
            If selRows.Length > 0 Then
                Distributor = CInt(DeliveryGridView.GetRowCellValue(selRows(0), "lieferant"))
            Else
                Distributor = 0
            End If

        End Get
    End Property

    ''' <summary>
    ''' Defaults to mode 0, so only arrived deliveries appear unless the caller sets ShowMode.
    ''' </summary>
    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu
        Me.ShowMode = 0

    End Sub

    Private Sub DlgOpenOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FillGridData()

        Me.MitarbeiterTableAdapter.Fill(Me.Sms_pro_employeeDataSet.mitarbeiter)
        Me.LieferantTableAdapter.Fill(Me.Sms_pro_artikelDataSet.lieferant)
    End Sub
    Private Sub FillGridData()

        ' Mode 0 loads deliveries whose OK flag is True, and mode 2 loads all of them. Any other
        ' value, such as 1, loads no deliveries.
        Select Case _ShowMode
            Case 0 ' angekommene Lieferungen
                Me.LieferungTableAdapter.FillByDeliveryOKFlag(Me.Sms_pro_artikelDataSet.lieferung, True)
            Case 2 ' alle Lieferungen
                Me.LieferungTableAdapter.Fill(Me.Sms_pro_artikelDataSet.lieferung)
        End Select

    End Sub

    Private Sub GridControl1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeliveryGrid.DoubleClick
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub DeliveryGridView_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles DeliveryGridView.FocusedRowChanged
        ' Negative handles, such as group rows or no focused row, carry no delivery id, so the
        ' positions are left as they are.
        If e.FocusedRowHandle >= 0 Then
            Dim selectedDelivery As Integer
            selectedDelivery = CInt(DeliveryGridView.GetRowCellValue(e.FocusedRowHandle, "id"))
            Me.Lieferung_positionTableAdapter.FillByDelivery(Me.Sms_pro_artikelDataSet.lieferung_position, selectedDelivery)
        End If

    End Sub

End Class

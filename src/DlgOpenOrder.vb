''' <summary>
''' Shows order rows in a grid and lets the caller read back the one the user picks. On load it
''' fills the employee, supplier and order tables, starting with orders that have a null order date.
''' The ShowMode selector then refills the order table with a different filter. Double-click or OK
''' closes with OK and Close closes with Cancel. After that, the caller reads selectedOrder and
''' Distributor from the first selected grid row.
''' </summary>
Public Class DlgOpenOrder
    Public ReadOnly Property selectedOrder() As Integer
        Get
            Dim selRows As Integer() = GridView1.GetSelectedRows()

            ' Only the first selected row counts; with nothing selected it returns 0.
            If selRows.Length > 0 Then
                Return CInt(GridView1.GetRowCellValue(selRows(0), "id"))
            Else
                Return 0
            End If

        End Get

    End Property

    Public ReadOnly Property Distributor() As Integer
        Get
            Dim selRows As Integer() = GridView1.GetSelectedRows()

            If selRows.Length > 0 Then
                ' Uses the same first selected row as selectedOrder, so both values come from one
                ' record.
                Return CInt(GridView1.GetRowCellValue(selRows(0), "lieferant"))
            Else
                Return 0
            End If

        End Get

    End Property


    Private Sub DlgOpenOrder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MitarbeiterTableAdapter.Fill(Me.Sms_pro_employeeDataSet.mitarbeiter)
        Me.BestellungTableAdapter.FillByOrderDateNull(Me.Sms_pro_artikelDataSet.bestellung)
        Me.LieferantTableAdapter.Fill(Me.Sms_pro_artikelDataSet.lieferant)
    End Sub

    Private Sub ShowMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ShowMode.SelectedIndexChanged
        ' Index 0 repeats the load-time filter; any index other than 0–2 leaves the table as it
        ' is.
        Select Case ShowMode.SelectedIndex
            Case 0
                Me.BestellungTableAdapter.FillByOrderDateNull(Me.Sms_pro_artikelDataSet.bestellung)
            Case 1
                Me.BestellungTableAdapter.FillByDeliveryDateNull(Me.Sms_pro_artikelDataSet.bestellung)
            Case 2
                Me.BestellungTableAdapter.Fill(Me.Sms_pro_artikelDataSet.bestellung)
        End Select
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick

        ' Any double-click on the grid control accepts the current selection, even when no row is
        ' selected.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class

''' <summary>
''' Lets the user pick a service row from a grid and hands its values back to the caller once the
''' dialog is done. On load it fills the price, service-type and service tables, then clears the
''' filter fields. Any change to the name, EAN, barcode or type filter re-runs the table adapter
''' query, so the grid always shows the current matches. OK, a double-click or Enter sets the
''' DialogResult, and the caller reads the first selected row through the read-only properties. With
''' hideOnly set, the OK button hides the form rather than closing it, so the instance can be shown
''' again.
''' </summary>
Public Class DlgFindService

    Protected Dad As Form
    Protected _hide As Boolean

    Private Sub Service_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.Preisliste_luTableAdapter.Fill(Me.Sms_pro_serviceDataSet.preisliste_lu)
        Me.Dienstleistung_typ_luTableAdapter.Fill(Me.Sms_pro_serviceDataSet.dienstleistung_typ_lu)
        Me.DienstleistungTableAdapter.Fill(Me.Sms_pro_serviceDataSet.dienstleistung)

        init()

    End Sub
    ''' <summary>
    ''' Clears all four filter fields and puts focus on the name field. It is Friend so a caller can
    ''' reset a hidden dialog before showing it again.
    ''' </summary>
    Friend Sub init()

        servBNC.Text = ""
        servName.Text = ""
        servEAN.Text = ""
        servDLTyp.EditValue = Nothing

        servName.Focus()

    End Sub

    ''' <summary>
    ''' Only the OK button checks this flag. Double-click, Enter in the grid and Enter in a filter
    ''' field always close the form.
    ''' </summary>
    Friend WriteOnly Property hideOnly() As Boolean
        Set(value As Boolean)
            _hide = value
        End Set
    End Property
    ''' <summary>
    ''' Reads interne_artikel_nr from the first selected row only. Returns "" when nothing is
    ''' selected.
    ''' </summary>
    Friend ReadOnly Property EAN() As String

        Get

            Dim str As String = ""

            If Me.ServiceGridView.SelectedRowsCount > 0 Then
                Dim RowIndex As Integer = Me.ServiceGridView.GetSelectedRows()(0)
                str = Me.ServiceGridView.GetRowCellValue(RowIndex, "interne_artikel_nr")
            End If

            Return str

        End Get

    End Property

    ''' <summary>
    ''' This is the one getter that checks for DBNull, so a row without a bnc_nummer yields "".
    ''' </summary>
    Friend ReadOnly Property barcode() As String

        Get

            Dim str As String = ""

            If Me.ServiceGridView.SelectedRowsCount > 0 Then
                Dim RowIndex As Integer = Me.ServiceGridView.GetSelectedRows()(0)
                Dim cellValue As Object = Me.ServiceGridView.GetRowCellValue(RowIndex, "bnc_nummer")
                If Not IsDBNull(cellValue) Then str = cellValue
            End If

            Return str

        End Get

    End Property

    Friend ReadOnly Property articleName() As String

        Get

            Dim str As String = ""

            If Me.ServiceGridView.SelectedRowsCount > 0 Then
                Dim RowIndex As Integer = Me.ServiceGridView.GetSelectedRows()(0)
                str = Me.ServiceGridView.GetRowCellValue(RowIndex, "bezeichnung")
            End If

            Return str

        End Get

    End Property

    Friend ReadOnly Property articleOrderNo() As String

        Get

            Dim str As String = ""

            If Me.ServiceGridView.SelectedRowsCount > 0 Then
                Dim RowIndex As Integer = Me.ServiceGridView.GetSelectedRows()(0)
                str = Me.ServiceGridView.GetRowCellValue(RowIndex, "bestellnummer")
            End If

            Return str

        End Get

    End Property

    ''' <summary>
    ''' Gives the raw cell value of any column of the first selected row, or Nothing when no row is
    ''' selected.
    ''' </summary>
    Friend ReadOnly Property attributeValue(name As String) As Object

        Get

            Dim value As Object = Nothing

            If Me.ServiceGridView.SelectedRowsCount > 0 Then
                Dim RowIndex As Integer = Me.ServiceGridView.GetSelectedRows()(0)
                value = Me.ServiceGridView.GetRowCellValue(RowIndex, name)
            End If

            Return value

        End Get

    End Property

    Private Sub Accept_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        If _hide Then
            Me.Hide()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Turns each "*" into "%". Without a "*" it appends "%", so "ab" becomes "ab%", "a*b" becomes
    ''' "a%b", and an empty field becomes "%".
    ''' </summary>
    Private Function wildcard(s As String) As String

        Dim value As String = ""

        If s.Contains("*") Then
            value = s.Replace("*", "%")
        Else
            value = s + "%"
        End If

        Return value

    End Function

    ''' <summary>
    ''' For the name filter the pattern is also wrapped in "%", so "ab" becomes "%ab%%" and matches
    ''' anywhere in the name. With no service type chosen, FindByWildcard2 runs without a type
    ''' argument. Otherwise FindByWildcard also gets the type value. Query errors are shown to the
    ''' user and the grid keeps its last rows.
    ''' </summary>
    Private Sub Suchwort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles servName.EditValueChanged, servBNC.EditValueChanged, servEAN.EditValueChanged, servDLTyp.EditValueChanged
        Try
            If servDLTyp.EditValue Is Nothing Then
                DienstleistungTableAdapter.FindByWildcard2(Sms_pro_serviceDataSet.dienstleistung, "%" + wildcard(servName.Text) + "%", wildcard(servEAN.Text), wildcard(servBNC.Text))
            Else
                DienstleistungTableAdapter.FindByWildcard(Sms_pro_serviceDataSet.dienstleistung, "%" + wildcard(servName.Text) + "%", wildcard(servEAN.Text), wildcard(servBNC.Text), servDLTyp.EditValue)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ArticleGridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ServiceGridView.DoubleClick
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Down moves focus into the grid. Enter in the name or EAN field accepts, but Enter in the
    ''' barcode field does not. Setting Handled stops further handling of the key.
    ''' </summary>
    Private Sub CursorDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles servName.KeyDown, servBNC.KeyDown, servEAN.KeyDown
        If e.KeyCode = Keys.Down Then
            Me.ServiceGridControl.Focus()
        ElseIf e.KeyCode = Keys.Enter And Not sender.Equals(servBNC) Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            e.Handled = True
        End If

    End Sub

    Private Sub ArticleGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ServiceGridView.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            e.Handled = True
        End If

    End Sub

End Class

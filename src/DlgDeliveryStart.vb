''' <summary>
''' Dialog that collects the start data of a goods delivery: employee, delivery date, supplier and
''' delivery note. Load fills the supplier and employee lookup tables, and the OK or Cancel button
''' sets the dialog result and closes the form. The caller then reads the values through the
''' properties, which go straight to the editor controls.
''' </summary>
Public Class DlgDeliveryStart

#Region "Properties"

    ' Mitarbeiter
    Friend Property employee() As Integer
        Get
            ' CInt fails if the editor's value cannot be converted to Integer.
            Return CInt(WareneingangMitarbeiter.EditValue)
        End Get
        Set(ByVal value As Integer)
            WareneingangMitarbeiter.EditValue = value
        End Set
    End Property

    ' Lieferdatum
    Friend Property deliveryDate() As Date
        Get
            Return CDate(WareneingangDatum.EditValue)
        End Get
        Set(ByVal value As Date)
            WareneingangDatum.EditValue = value
        End Set
    End Property
    ' Lieferant
    Friend ReadOnly Property distributor() As String
        Get
            ' Returns the editor's display text, while distributorID returns its underlying
            ' EditValue key.
            Return WareneingangLieferant.Text
        End Get
    End Property
    ' Lieferant ID
    Friend ReadOnly Property distributorID() As Integer
        Get
            Return CInt(WareneingangLieferant.EditValue)
        End Get
    End Property
    ' Lieferschein
    Friend ReadOnly Property deliveryReceipt() As String
        Get
            Return WareneingangLieferschein.Text
        End Get
    End Property
#End Region

#Region "User Interface"

    ' Laden
    Private Sub DlgDeliveryStart_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Lieferanten laden
        Me.LieferantTableAdapter.Fill(Me.Sms_pro_artikelDataSet.lieferant)
        ' Mitarbeiter fuellen
        Me.MitarbeiterTableAdapter.Fill(Me.Sms_pro_employeeDataSet.mitarbeiter)
    End Sub
    ' OK
    Private Sub Ok_Button_Click(sender As Object, e As EventArgs) Handles Ok_Button.Click
        ' Setting DialogResult before closing lets the caller of ShowDialog tell OK from Cancel.
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub
    ' Abbruch
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
#End Region

End Class

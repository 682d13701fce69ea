Imports DevExpress.XtraReports.UI

''' <summary>
''' The customer card on paper. The caller sets the parameter customerID; the customer table is
''' filtered by it.
''' </summary>
Public Class RepCustomerData

    Public Sub New()
        InitializeComponent()
        Me.DataSource = FillTable("kunde", "SELECT * FROM kunde")
        Me.FilterString = "[id] = ?customerID"
    End Sub

End Class

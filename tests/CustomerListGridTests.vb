<TestFixture>
Public Class CustomerListGridTests
    ' The customer list job: the program's CCustomerList fills its grid with the customers read.
    <Test>
    Public Sub FillDataShowsCustomersAndCount()
        Dim grid As New DevExpress.XtraGrid.GridControl()
        Dim view As New DevExpress.XtraGrid.Views.Grid.GridView()
        grid.MainView = view
        Dim amount As New DevExpress.XtraEditors.TextEdit()
        Dim list As New CCustomerList(grid, amount)

        list.FillData(New List(Of CCustomerDataXS) From {
            New CCustomerDataXS With {.id = 7, .nachname = "Meier", .vorname = "Anna"},
            New CCustomerDataXS With {.id = 9, .nachname = "Schulz", .vorname = "Berta"}})

        Assert.AreEqual(2, view.RowCount)
        Assert.AreEqual("Schulz", view.GetRowCellValue(1, "Nachname"))
        Assert.AreEqual(9, view.GetRowCellValue(1, "id"))
        Assert.IsFalse(view.Columns("id").Visible)
        Assert.AreEqual("2", amount.Text)
    End Sub

    ' removeDataRow takes a grid row handle: the row shown there is removed from the list.
    <Test>
    Public Sub RemoveDataRowRemovesTheRowAtTheHandle()
        Dim grid As New DevExpress.XtraGrid.GridControl()
        Dim view As New DevExpress.XtraGrid.Views.Grid.GridView()
        grid.MainView = view
        Dim list As New CCustomerList(grid, New DevExpress.XtraEditors.TextEdit())
        list.FillData(New List(Of CCustomerDataXS) From {
            New CCustomerDataXS With {.id = 1, .nachname = "A"},
            New CCustomerDataXS With {.id = 2, .nachname = "B"}})

        list.removeDataRow(0)

        Assert.AreEqual(1, list.Count)
        Assert.AreEqual("B", view.GetRowCellValue(0, "Nachname"))
    End Sub
End Class

' Fills derived report fields just before they print: bnc's text becomes barcode's text through a
' CBarCode built from it, and typID's text, read as a number, is looked up through CService to set
' DLGruppe.
Imports DevExpress.XtraReports.UI

Public Class RepServiceList

    Private Sub bnc_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles bnc.BeforePrint
        If bnc.Text <> "" Then
            Dim rp As CBarCode
            Dim barcode As String
            rp = New CBarCode(bnc.Text)
            barcode = rp.Code
            Me.barcode.Text = barcode
        Else
            ' Clearing here keeps the previous row's barcode from showing when bnc is empty.
            Me.barcode.Text = ""
        End If
    End Sub

    Private Sub typID_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles typID.BeforePrint
        If Me.typID.Text <> "" Then
            ' Val reads leading digits, so "12abc" gives 12 and text without leading digits gives
            ' 0.
            Dim id As Integer = Val(Me.typID.Text)
            Me.DLGruppe.Text = CService.Create().GetGroupnameById(id)

        End If
    End Sub
End Class

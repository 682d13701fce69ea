' Builds a plain-text cash count report from the dialog's fields and sends it to the printer. It
' also hands receipt printing of the cash close to a print helper. A separate comparer orders
' employee sales data by total. The report helpers read control values directly, so those controls
' must hold valid values when the helpers are called.
Imports SalonpilotPluginInterface

Partial Public Class DlgCashCloseDaily
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Assembles the report top-down: a dated heading, optional denomination rows, the counted,
    ''' expected and difference totals, then a signature line, and prints the finished text.
    ''' </summary>
    Private Sub printCashCount()
        Dim amtSum As Decimal = calculateSum()
        Dim printtxt As String = String.Format("Kassensturz vom: {0:d}", _today)

        printtxt &= vbNewLine
        printtxt &= vbNewLine
        printtxt &= vbNewLine

        ' A zero sum from calculateSum skips all denomination rows, and the counted amount falls
        ' back to Summe_bar's value. Otherwise fifteen rows print, seven from the B controls and
        ' eight from the C controls.
        If amtSum = 0 Then
            amtSum = CType(Summe_bar.EditValue, Decimal)
        Else
            ' Each row's label comes from the CCurrencyData held in the matching control's Tag, so
            ' a Tag of another type makes the cast throw.
            Dim curData As CCurrencyData = CType(B1.Tag, CCurrencyData)
            ' The placeholders run count, sum, label. For example, count 3, label X and sum 15
            ' print as "3 x X = " followed by 15 in the current culture's currency format with two
            ' decimals.
            Dim format As String = "{0} x {2} = {1:c2}" & vbNewLine
            printtxt &= String.Format(format, BAmt1.EditValue, BSum1.EditValue, curData.visualNumber)
            curData = CType(B2.Tag, CCurrencyData)
            printtxt &= String.Format(format, BAmt2.EditValue, BSum2.EditValue, curData.visualNumber)
            curData = CType(B3.Tag, CCurrencyData)
            printtxt &= String.Format(format, BAmt3.EditValue, BSum3.EditValue, curData.visualNumber)
            curData = CType(B4.Tag, CCurrencyData)
            printtxt &= String.Format(format, BAmt4.EditValue, BSum4.EditValue, curData.visualNumber)
            curData = CType(B5.Tag, CCurrencyData)
            printtxt &= String.Format(format, BAmt5.EditValue, BSum5.EditValue, curData.visualNumber)
            curData = CType(B6.Tag, CCurrencyData)
            printtxt &= String.Format(format, BAmt6.EditValue, BSum6.EditValue, curData.visualNumber)
            curData = CType(B7.Tag, CCurrencyData)
            printtxt &= String.Format(format, BAmt7.EditValue, BSum7.EditValue, curData.visualNumber)
            curData = CType(C1.Tag, CCurrencyData)
            printtxt &= String.Format(format, CAmt1.EditValue, CSum1.EditValue, curData.visualNumber)
            curData = CType(C2.Tag, CCurrencyData)
            printtxt &= String.Format(format, CAmt2.EditValue, CSum2.EditValue, curData.visualNumber)
            curData = CType(C3.Tag, CCurrencyData)
            printtxt &= String.Format(format, CAmt3.EditValue, CSum3.EditValue, curData.visualNumber)
            curData = CType(C4.Tag, CCurrencyData)
            printtxt &= String.Format(format, CAmt4.EditValue, CSum4.EditValue, curData.visualNumber)
            curData = CType(C5.Tag, CCurrencyData)
            printtxt &= String.Format(format, CAmt5.EditValue, CSum5.EditValue, curData.visualNumber)
            curData = CType(C6.Tag, CCurrencyData)
            printtxt &= String.Format(format, CAmt6.EditValue, CSum6.EditValue, curData.visualNumber)
            curData = CType(C7.Tag, CCurrencyData)
            printtxt &= String.Format(format, CAmt7.EditValue, CSum7.EditValue, curData.visualNumber)
            curData = CType(C8.Tag, CCurrencyData)
            printtxt &= String.Format(format, CAmt8.EditValue, CSum8.EditValue, curData.visualNumber)
            printtxt &= "-------------------------------" & vbNewLine
        End If

        printtxt &= String.Format("Gezählte Kassensumme: {0:c2}" & vbNewLine, amtSum)
        printtxt &= String.Format("Kassensumme Soll: {0:c2}" & vbNewLine, k_summe.EditValue)
        printtxt &= String.Format("Differenz: {0:c2}" & vbNewLine, difference_bar.EditValue)

        printtxt &= vbNewLine
        printtxt &= vbNewLine
        printtxt &= vbNewLine
        printtxt &= "-----------------------------------------" & vbNewLine
        printtxt &= "Unterschrift Mitarbeiter" & vbNewLine
        printtxt &= vbNewLine
        printtxt &= vbNewLine
        printtxt &= vbNewLine

        ' Nothing is printed when Initialize returns False, and the report is dropped without
        ' notice; the Using block disposes the helper in both cases.
        Using func As New CPrintText
            If func.Initialize() Then

                func.DocumentName = "Kassensturz"
                func.Print(printtxt)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Returns whatever CPrintCashClose reports for printing the cashClose data for day.
    ''' </summary>
    Private Function printCashCloseOnBon() As Boolean
        Dim mProc As New CPrintCashClose(cashClose)
        Return mProc.printCashCloseOnBon(day)
    End Function

End Class
' sortheler class
Public Class CTurnaroundComparer
    Implements IComparer(Of CEmployeeSalesData)

    ''' <summary>
    ''' Totals are converted to Integer before comparing, which rounds them, so 10.4 and 9.6 both
    ''' become 10 and are then ordered by employee.
    ''' </summary>
    Public Function Compare(x As CEmployeeSalesData, y As CEmployeeSalesData) As Integer Implements System.Collections.Generic.IComparer(Of CEmployeeSalesData).Compare
        Dim xVal As Integer = CType(x.total, Integer)
        Dim yVal As Integer = CType(y.total, Integer)

        ' Comparing y to x reverses the natural order, so higher totals sort first.
        Dim total As Integer = yVal.CompareTo(xVal)

        If total = 0 Then
            total = x.employee.CompareTo(y.employee)
        End If

        Return total
    End Function
End Class

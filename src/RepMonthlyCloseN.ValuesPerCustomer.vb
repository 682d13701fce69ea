' Four BeforePrint handlers fill one block of labels each, for the column groups suffixed stammkd,
' neukd, laufkd and total: an absolute turnaround, the service and product shares of it, and
' per-customer averages. Each share and average is read from the current data row through
' GetCurrentRow() and divided by a class-level turnaround field or by that group's customer count.
' A zero divisor prints a zero instead of dividing. If any step fails, the handler blanks its
' whole block through ClearTexts, so a block never shows a mix of new and stale values.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing

Partial Public Class RepMonthlyCloseN
    Inherits XtraReport

    Private Sub FreqTotalValPerCust_BeforePrint(sender As Object, e As PrintEventArgs) Handles FreqTotalValPerCust.BeforePrint
        ' Any exception, such as a null or non-numeric column, ends the handler and clears
        ' all the regular-customer labels.
        Try
            ' Standard format specifiers ignore case, so "c" here and "C" below format
            ' identically, using the current culture's currency.
            FreqTotalAbs.Text = String.Format("{0:c}", freqTotalTurnaround)
            ' The division in the Else branch would give Infinity or NaN for a zero total, so zero
            ' shares are printed instead.
            If freqTotalTurnaround = 0 Then
                FreqServRel.Text = String.Format("{0:P}", 0)
                FreqTakeHomeRel.Text = String.Format("{0:P}", 0)
            Else
                ' The share is rounded to 4 places because "P" multiplies by 100 and shows two
                ' decimals. For example, a service revenue of 250 over a total of 1000 gives 0.25,
                ' shown as 25.00 %. The numerator comes from the row, but the denominator is the
                ' field, not a sum of row columns.
                FreqServRel.Text = String.Format("{0:P}", Math.Round(GetCurrentRow()("umsatz_serv_stammkd") / freqTotalTurnaround, 4))
                FreqTakeHomeRel.Text = String.Format("{0:P}", Math.Round(GetCurrentRow()("umsatz_prod_stammkd") / freqTotalTurnaround, 4))
            End If
            ' A zero count sends all five per-customer labels to a literal 0. The amount labels
            ' use "{0}", so they show 0 with no decimals.
            If GetCurrentRow()("anzahl_stammkunden") = 0 Then
                FreqServAmtPerCust.Text = String.Format("{0}", 0)
                FreqTakeHomeAmtPerCust.Text = String.Format("{0}", 0)
                FreqServValPerCust.Text = String.Format("{0:C}", 0)
                FreqTakeHomeValPerCust.Text = String.Format("{0:C}", 0)
                FreqTotalValPerCust.Text = String.Format("{0:C}", 0)
            Else
                ' VB's "/" always divides as floating point, so counts do not truncate. For
                ' example, 7 services over 3 customers gives 2.333…, which is rounded to 2.33,
                ' while 6 over 3 prints as 2.
                FreqServAmtPerCust.Text = String.Format("{0}", Math.Round(GetCurrentRow()("anzahl_serv_stammkd") / GetCurrentRow()("anzahl_stammkunden"), 2))
                FreqTakeHomeAmtPerCust.Text = String.Format("{0}", Math.Round(GetCurrentRow()("anzahl_prod_stammkd") / GetCurrentRow()("anzahl_stammkunden"), 2))
                FreqServValPerCust.Text = String.Format("{0:C}", Math.Round(GetCurrentRow()("umsatz_serv_stammkd") / GetCurrentRow()("anzahl_stammkunden"), 2))
                FreqTakeHomeValPerCust.Text = String.Format("{0:C}", Math.Round(GetCurrentRow()("umsatz_prod_stammkd") / GetCurrentRow()("anzahl_stammkunden"), 2))
                ' The total per customer uses the same field as the share denominators above, so
                ' it agrees with the absolute total shown in FreqTotalAbs.
                FreqTotalValPerCust.Text = String.Format("{0:C}", Math.Round(freqTotalTurnaround / GetCurrentRow()("anzahl_stammkunden"), 2))
            End If

        Catch ex As Exception
            ' Labels already written earlier in the Try are blanked too, so a failure midway
            ' leaves no partial results.
            ClearTexts(FreqTotalAbs, FreqServRel, FreqTakeHomeRel, FreqServAmtPerCust, FreqTakeHomeAmtPerCust, FreqServValPerCust, FreqTakeHomeValPerCust, FreqTotalValPerCust)

        End Try
    End Sub

    ''' <summary>
    ''' This is the same layout as the regular-customer handler, but for the neukd columns and
    ''' newTotalTurnaround. It is triggered by the printing of NewTotalValPerCust, which also sets
    ''' that label's own text.
    ''' </summary>
    Private Sub NewTotalValPerCust_BeforePrint(sender As Object, e As PrintEventArgs) Handles NewTotalValPerCust.BeforePrint
        Try
            NewTotalAbs.Text = String.Format("{0:c}", newTotalTurnaround)
            If newTotalTurnaround = 0 Then
                NewServRel.Text = String.Format("{0:P}", 0)
                NewTakeHomeRel.Text = String.Format("{0:P}", 0)
            Else
                ' The shares are rounded to 4 places so that the two-decimal percent display
                ' matches the stored ratio.
                NewServRel.Text = String.Format("{0:P}", Math.Round(GetCurrentRow()("umsatz_serv_neukd") / newTotalTurnaround, 4))
                NewTakeHomeRel.Text = String.Format("{0:P}", Math.Round(GetCurrentRow()("umsatz_prod_neukd") / newTotalTurnaround, 4))
            End If
            ' The guard protects only the divisions by anzahl_neukunden. A null or non-numeric
            ' value here throws, and the Catch handles it.
            If GetCurrentRow()("anzahl_neukunden") = 0 Then
                NewServAmtPerCust.Text = String.Format("{0}", 0)
                NewTakeHomeAmtPerCust.Text = String.Format("{0}", 0)
                NewServValPerCust.Text = String.Format("{0:C}", 0)
                NewTakeHomeValPerCust.Text = String.Format("{0:C}", 0)
                NewTotalValPerCust.Text = String.Format("{0:C}", 0)
            Else
                NewServAmtPerCust.Text = String.Format("{0}", Math.Round(GetCurrentRow()("anzahl_serv_neukd") / GetCurrentRow()("anzahl_neukunden"), 2))
                NewTakeHomeAmtPerCust.Text = String.Format("{0}", Math.Round(GetCurrentRow()("anzahl_prod_neukd") / GetCurrentRow()("anzahl_neukunden"), 2))
                NewServValPerCust.Text = String.Format("{0:C}", Math.Round(GetCurrentRow()("umsatz_serv_neukd") / GetCurrentRow()("anzahl_neukunden"), 2))
                NewTakeHomeValPerCust.Text = String.Format("{0:C}", Math.Round(GetCurrentRow()("umsatz_prod_neukd") / GetCurrentRow()("anzahl_neukunden"), 2))
                ' The total per customer is newTotalTurnaround divided by the count, rounded to
                ' cents before currency formatting.
                NewTotalValPerCust.Text = String.Format("{0:C}", Math.Round(newTotalTurnaround / GetCurrentRow()("anzahl_neukunden"), 2))
            End If

        Catch ex As Exception
            ' The eight labels passed here are exactly the ones the Try block writes.
            ClearTexts(NewTotalAbs, NewServRel, NewTakeHomeRel, NewServAmtPerCust, NewTakeHomeAmtPerCust, NewServValPerCust, NewTakeHomeValPerCust, NewTotalValPerCust)

        End Try
    End Sub

    ''' <summary>
    ''' This handler covers the laufkd columns with chanceTotalTurnaround, following the same
    ''' share-then-average order as the handlers above.
    ''' </summary>
    Private Sub ChanceTotalValPerCust_BeforePrint(sender As Object, e As PrintEventArgs) Handles ChanceTotalValPerCust.BeforePrint
        Try
            ChanceTotalAbs.Text = String.Format("{0:c}", chanceTotalTurnaround)
            If chanceTotalTurnaround = 0 Then
                ChanceServRel.Text = String.Format("{0:P}", 0)
                ChanceTakeHomeRel.Text = String.Format("{0:P}", 0)
            Else
                ChanceServRel.Text = String.Format("{0:P}", Math.Round(GetCurrentRow()("umsatz_serv_laufkd") / chanceTotalTurnaround, 4))
                ChanceTakeHomeRel.Text = String.Format("{0:P}", Math.Round(GetCurrentRow()("umsatz_prod_laufkd") / chanceTotalTurnaround, 4))
            End If
            ' A zero anzahl_laufkunden prints zeros rather than dividing by zero.
            If GetCurrentRow()("anzahl_laufkunden") = 0 Then
                ChanceServAmtPerCust.Text = String.Format("{0}", 0)
                ChanceTakeHomeAmtPerCust.Text = String.Format("{0}", 0)
                ChanceServValPerCust.Text = String.Format("{0:C}", 0)
                ChanceTakeHomeValPerCust.Text = String.Format("{0:C}", 0)
                ChanceTotalValPerCust.Text = String.Format("{0:C}", 0)
            Else
                ChanceServAmtPerCust.Text = String.Format("{0}", Math.Round(GetCurrentRow()("anzahl_serv_laufkd") / GetCurrentRow()("anzahl_laufkunden"), 2))
                ChanceTakeHomeAmtPerCust.Text = String.Format("{0}", Math.Round(GetCurrentRow()("anzahl_prod_laufkd") / GetCurrentRow()("anzahl_laufkunden"), 2))
                ChanceServValPerCust.Text = String.Format("{0:C}", Math.Round(GetCurrentRow()("umsatz_serv_laufkd") / GetCurrentRow()("anzahl_laufkunden"), 2))
                ChanceTakeHomeValPerCust.Text = String.Format("{0:C}", Math.Round(GetCurrentRow()("umsatz_prod_laufkd") / GetCurrentRow()("anzahl_laufkunden"), 2))
                ChanceTotalValPerCust.Text = String.Format("{0:C}", Math.Round(chanceTotalTurnaround / GetCurrentRow()("anzahl_laufkunden"), 2))
            End If

        Catch ex As Exception
            ClearTexts(ChanceTotalAbs, ChanceServRel, ChanceTakeHomeRel, ChanceServAmtPerCust, ChanceTakeHomeAmtPerCust, ChanceServValPerCust, ChanceTakeHomeValPerCust, ChanceTotalValPerCust)

        End Try
    End Sub

    ''' <summary>
    ''' This handler covers the overall group, using the _total columns, anzahl_kunden_total and
    ''' totalTotalTurnaround.
    ''' </summary>
    Private Sub TotalTotalValPerCust_BeforePrint(sender As Object, e As PrintEventArgs) Handles TotalTotalValPerCust.BeforePrint
        Try
            TotalTotalAbs.Text = String.Format("{0:c}", totalTotalTurnaround)
            If totalTotalTurnaround = 0 Then
                TotalServRel.Text = String.Format("{0:P}", 0)
                TotalTakeHomeRel.Text = String.Format("{0:P}", 0)
            Else
                ' Each share divides a row column by the field. For example, 300 over 1200 gives
                ' 0.25, shown as 25.00 %.
                TotalServRel.Text = String.Format("{0:P}", Math.Round(GetCurrentRow()("umsatz_serv_total") / totalTotalTurnaround, 4))
                TotalTakeHomeRel.Text = String.Format("{0:P}", Math.Round(GetCurrentRow()("umsatz_prod_total") / totalTotalTurnaround, 4))
            End If
            ' The zero case prints the same zero texts as the other three handlers.
            If GetCurrentRow()("anzahl_kunden_total") = 0 Then
                TotalServAmtPerCust.Text = String.Format("{0}", 0)
                TotalTakeHomeAmtPerCust.Text = String.Format("{0}", 0)
                TotalServValPerCust.Text = String.Format("{0:C}", 0)
                TotalTakeHomeValPerCust.Text = String.Format("{0:C}", 0)
                TotalTotalValPerCust.Text = String.Format("{0:C}", 0)
            Else
                TotalServAmtPerCust.Text = String.Format("{0}", Math.Round(GetCurrentRow()("anzahl_serv_total") / GetCurrentRow()("anzahl_kunden_total"), 2))
                TotalTakeHomeAmtPerCust.Text = String.Format("{0}", Math.Round(GetCurrentRow()("anzahl_prod_total") / GetCurrentRow()("anzahl_kunden_total"), 2))
                TotalServValPerCust.Text = String.Format("{0:C}", Math.Round(GetCurrentRow()("umsatz_serv_total") / GetCurrentRow()("anzahl_kunden_total"), 2))
                TotalTakeHomeValPerCust.Text = String.Format("{0:C}", Math.Round(GetCurrentRow()("umsatz_prod_total") / GetCurrentRow()("anzahl_kunden_total"), 2))
                ' The average revenue per customer across all groups is rounded to 2 places.
                TotalTotalValPerCust.Text = String.Format("{0:C}", Math.Round(totalTotalTurnaround / GetCurrentRow()("anzahl_kunden_total"), 2))
            End If

        Catch ex As Exception
            ' On any exception, all eight overall labels are cleared.
            ClearTexts(TotalTotalAbs, TotalServRel, TotalTakeHomeRel, TotalServAmtPerCust, TotalTakeHomeAmtPerCust, TotalServValPerCust, TotalTakeHomeValPerCust, TotalTotalValPerCust)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the Text of every control passed to an empty string. An empty argument list does
    ''' nothing.
    ''' </summary>
    Private Sub ClearTexts(ParamArray controls As XRControl())
        For Each c As XRControl In controls
            c.Text = String.Empty
        Next
    End Sub

End Class

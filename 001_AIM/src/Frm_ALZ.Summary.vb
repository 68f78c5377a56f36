' Show_Summary reads the filled AnalyzerGrid and writes a summary of the run into labels, treating
' row 1 as the first period and the last row as the final one. It compares the AIM portfolio value
' in column 14 and the buy-and-hold value in column 15 against the starting cash typed in IntCash.
' It also shows the totals held in Tbot, TSold, TMIC and TPV, which it reads but never sets. So
' the grid and those fields must be filled before it runs, and column 1 of the first and last rows
' must parse as dates or the month counts throw.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Partial Public Class Frm_ALZ
    Inherits System.Windows.Forms.Form


    Private Sub Show_Summary()
        ' Column 1 gives the start and end dates; column 2 gives the start and end prices shown
        ' just below.
        Lbl0.Text = AnalyzerGrid.Item(1, 1).ToString
        Lbl00.Text = AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 1).ToString

        Lbl1.Text = "Total Bot : " & Convert.ToString(Tbot)
        Lbl2.Text = "Total Sold  : " & Convert.ToString(TSold)
        Lbl3.Text = "More Invested Cash : " & Convert.ToString(TMIC)
        Lbl4.Text = "Best Portfolio Value : " & Convert.ToString(TPV)
        LblSPS.Text = AnalyzerGrid.Item(1, 2).ToString
        LblSPE.Text = AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 2).ToString
        ' The change is (first price - last price) / first price * 100, rounded to a whole number,
        ' so a fall shows in parentheses and a rise as a plain number: 40 to 30 gives "( 25 ) %",
        ' while 30 to 36 gives -20, which is negated to "20 %".
        LblSPC.Text = IIf(Math.Round(((MyNVL(AnalyzerGrid.Item(1, 2).ToString) - MyNVL(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 2).ToString)) / MyNVL(AnalyzerGrid.Item(1, 2).ToString)) * 100, 0) > 0, "( " & Convert.ToString(Math.Round(((MyNVL(AnalyzerGrid.Item(1, 2).ToString) - MyNVL(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 2).ToString)) / MyNVL(AnalyzerGrid.Item(1, 2).ToString)) * 100, 0)) & " )", CDbl(Convert.ToString(Math.Round(((MyNVL(AnalyzerGrid.Item(1, 2).ToString) - MyNVL(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 2).ToString)) / MyNVL(AnalyzerGrid.Item(1, 2).ToString)) * 100, 0))) * -1).ToString & " %"

        ' The best value is found by formatting the column 14 maximum as "####0.00" and searching
        ' column 14 for that exact text from row 1. The S/N from column 0 and the month are added
        ' only when a matching row is found and it is not row 0, so the match depends on the cells
        ' holding the same two-decimal text.
        If AnalyzerGrid.FindRow(Format(AnalyzerGrid.Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Max, 1, 14, AnalyzerGrid.Rows.Count - 1, 14, C1.Win.C1FlexGrid.AggregateFlags.ExcludeNodes), "####0.00"), 1, 14, True, True, False) <> -1 And AnalyzerGrid.FindRow(Format(AnalyzerGrid.Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Max, 1, 14, AnalyzerGrid.Rows.Count - 1, 14, C1.Win.C1FlexGrid.AggregateFlags.ExcludeNodes), "####0.00"), 1, 14, True, True, False) <> 0 Then
            Lbl4.Text = Lbl4.Text & " (S/N :" & AnalyzerGrid.Item(AnalyzerGrid.FindRow(Format(AnalyzerGrid.Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Max, 1, 14, AnalyzerGrid.Rows.Count - 1, 14, C1.Win.C1FlexGrid.AggregateFlags.ExcludeNodes), "####0.00"), 1, 14, True, True, False), 0).ToString & " , Month :" & Format(Convert.ToDateTime(AnalyzerGrid.Item(AnalyzerGrid.FindRow(Format(AnalyzerGrid.Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Max, 1, 14, AnalyzerGrid.Rows.Count - 1, 14, C1.Win.C1FlexGrid.AggregateFlags.ExcludeNodes), "####0.00"), 1, 14, True, True, False), 1)), "MMM") & " )"
        End If
        Lbl5.Text = "AIM's investor @ : (" & AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 1).ToString & ") :: " & AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 14).ToString
        Lbl6.Text = "Buy/Hold Investor @ : (" & AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 1).ToString & ") :: " & AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 15).ToString

        ' The AIM gain subtracts both the starting cash and TMIC, and a loss is shown as its size
        ' in parentheses: 11,500 against 10,000 plus 2,000 gives "(500)".
        If (MyNVL(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 14).ToString) - (MyNVL(IntCash.Text) + MyNVL(TMIC))) < 0 Then
            Lbl7.Text = "(" & Convert.ToString((MyNVL(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 14).ToString) - (MyNVL(IntCash.Text) + MyNVL(TMIC))) * -1) & ")"
        Else
            Lbl7.Text = Convert.ToString((MyNVL(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 14).ToString) - (MyNVL(IntCash.Text) + MyNVL(TMIC))))
        End If
        ' The buy/hold gain subtracts only the starting cash, with no TMIC term.
        If (MyNVL(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 15).ToString) - MyNVL(IntCash.Text)) < 0 Then
            Lbl8.Text = "(" & Convert.ToString((MyNVL(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 15).ToString) - MyNVL(IntCash.Text)) * -1) & ")"
        Else
            Lbl8.Text = Convert.ToString((MyNVL(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 15).ToString) - MyNVL(IntCash.Text)))
        End If

        ' The final share count comes straight from column 5 of the last row.
        Lbl9.Text = "Shares Owned : " & AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 5).ToString
        ' IntCash must hold a number here, since this converts it directly. Whole shares at the
        ' start price: 10,000 / 36 = 277.78, shown as 277.
        Lbl10.Text = "Buy/Hold Shares Owned : " & Math.Floor(Convert.ToDecimal(IntCash.Text) / Convert.ToDecimal(MyNVL(AnalyzerGrid.Item(1, 2).ToString)))

        Dim bandRet As Decimal = 0
        ' Gain as a whole percent of the starting cash alone, even though TMIC is in the
        ' numerator: (11,500 - 12,000) / (10,000 / 100) = -5, shown as "(5) %". Math.Round rounds
        ' halves to even, so 2.5 becomes 2.
        bandRet = Math.Round(((MyNVL(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 14).ToString) - (MyNVL(IntCash.Text) + MyNVL(CStr(TMIC)))) / (MyNVL(IntCash.Text) / 100)), 0)
        If bandRet < 0 Then
            Lbl11.Text = "(" & Convert.ToString(bandRet * -1) & ") %"
            ' This spreads the whole-number percent over a year by the DateDiff month count, which
            ' counts month boundaries crossed: 24 over 12 months gives 24.00. Zero months shows
            ' (0.00) rather than dividing.
            If DateDiff(DateInterval.Month, Convert.ToDateTime(AnalyzerGrid.Item(1, 1).ToString), Convert.ToDateTime(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 1).ToString)) > 0 Then
                ' The percent is negated here so the loss shows as a positive number inside the
                ' parentheses.
                Lbl13.Text = "Annualized Return : (" & CStr(Math.Round(bandRet * 12 / DateDiff(DateInterval.Month, Convert.ToDateTime(AnalyzerGrid.Item(1, 1).ToString), Convert.ToDateTime(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 1).ToString)), 2) * -1) & ") %"
            Else
                Lbl13.Text = "Annualized Return : (0.00) %"
            End If
        Else
            Lbl11.Text = Convert.ToString(bandRet) & " %"
            If DateDiff(DateInterval.Month, Convert.ToDateTime(AnalyzerGrid.Item(1, 1).ToString), Convert.ToDateTime(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 1).ToString)) > 0 Then
                Lbl13.Text = "Annualized Return : " & CStr(Math.Round(bandRet * 12 / DateDiff(DateInterval.Month, Convert.ToDateTime(AnalyzerGrid.Item(1, 1).ToString), Convert.ToDateTime(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 1).ToString)), 2)) & " %"
            Else
                ' With zero months the gain branch shows the same parenthesized "(0.00)" text as
                ' the loss branch.
                Lbl13.Text = "Annualized Return : (0.00) %"
            End If
        End If

        ' The same steps run on column 15 without TMIC: 9,000 against 10,000 gives -10, shown as
        ' "(10) %".
        bandRet = Math.Round(((MyNVL(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 15).ToString) - MyNVL(IntCash.Text)) / (MyNVL(IntCash.Text) / 100)), 0)
        If bandRet < 0 Then
            Lbl12.Text = "(" & Convert.ToString(bandRet * -1) & ") %"
            If DateDiff(DateInterval.Month, Convert.ToDateTime(AnalyzerGrid.Item(1, 1).ToString), Convert.ToDateTime(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 1).ToString)) > 0 Then
                Lbl14.Text = "Buy/Hold Annualized Return : (" & CStr(Math.Round(bandRet * 12 / DateDiff(DateInterval.Month, Convert.ToDateTime(AnalyzerGrid.Item(1, 1).ToString), Convert.ToDateTime(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 1).ToString)), 2) * -1) & ") %"
            Else
                Lbl14.Text = "Buy/Hold Annualized Return : (0.00) %"
            End If
        Else
            Lbl12.Text = Convert.ToString(bandRet) & " %"
            If DateDiff(DateInterval.Month, Convert.ToDateTime(AnalyzerGrid.Item(1, 1).ToString), Convert.ToDateTime(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 1).ToString)) > 0 Then
                Lbl14.Text = "Buy/Hold Annualized Return : " & CStr(Math.Round(bandRet * 12 / DateDiff(DateInterval.Month, Convert.ToDateTime(AnalyzerGrid.Item(1, 1).ToString), Convert.ToDateTime(AnalyzerGrid.Item(AnalyzerGrid.Rows.Count - 1, 1).ToString)), 2)) & " %"
            Else
                Lbl14.Text = "Buy/Hold Annualized Return : (0.00) %"
            End If
        End If

        ' The largest value in column 16 is shown as is, and the smallest is negated inside
        ' parentheses, so a minimum of -8.25 shows as "( 8.25 )%". Formatting with "####0.00"
        ' before Convert.ToDecimal rounds each to two places, and ExcludeNodes leaves node rows
        ' out of rows 1 to last.
        Lbl16.Text = Convert.ToString(Convert.ToDecimal(Format(AnalyzerGrid.Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Max, 1, 16, AnalyzerGrid.Rows.Count - 1, 16, C1.Win.C1FlexGrid.AggregateFlags.ExcludeNodes), "####0.00"))) & " %"
        Lbl17.Text = "( " & Convert.ToString(Convert.ToDecimal(Format(AnalyzerGrid.Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Min, 1, 16, AnalyzerGrid.Rows.Count - 1, 16, C1.Win.C1FlexGrid.AggregateFlags.ExcludeNodes), "####0.00")) * -1) & " )%"

        ' Column 18 gets the same maximum and negated-minimum treatment as column 16.
        Lbl18.Text = Convert.ToString(Convert.ToDecimal(Format(AnalyzerGrid.Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Max, 1, 18, AnalyzerGrid.Rows.Count - 1, 18, C1.Win.C1FlexGrid.AggregateFlags.ExcludeNodes), "####0.00"))) & " %"
        Lbl19.Text = "( " & Convert.ToString(Convert.ToDecimal(Format(AnalyzerGrid.Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Min, 1, 18, AnalyzerGrid.Rows.Count - 1, 18, C1.Win.C1FlexGrid.AggregateFlags.ExcludeNodes), "####0.00")) * -1) & " )%"

    End Sub

End Class

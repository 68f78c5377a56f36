Imports C1.Win.C1FlexGrid
Imports System.Convert

Partial Public Class Frm_ALZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the selected row from the row above it. The price (column 2) must be nonzero, and the
    ''' row above must hold the previous day's values. Row 1 is the first data row.
    ''' </summary>
    Private Sub All_Transaction()

        Dim R As Integer     'Selected row of the stock history

        If MyNVL(AnalyzerGrid(AnalyzerGrid.RowSel, 2).ToString) <> 0 Then
            R = AnalyzerGrid.RowSel
            ' Cash carries over from the previous row, then that row's order is applied. For
            ' example, previous cash 1000, with 5 shares bought at 20, gives 900. Sold shares add
            ' their value back instead.
            AnalyzerGrid(R, 8) = AnalyzerGrid(R - 1, 8)
            ' An order on the first data row (R - 1 = 1) never changes the cash.
            If AnalyzerGrid(R - 1, 10).ToString = "Buy" And R - 1 <> 1 Then
                AnalyzerGrid(R, 8) = MyRound(CDec(CDbl(AnalyzerGrid(R, 8).ToString) - CDbl(MyNVL(AnalyzerGrid(R - 1, 6).ToString) * MyNVL(AnalyzerGrid(R - 1, 2).ToString))))
            ElseIf AnalyzerGrid(R - 1, 10).ToString = "Sell" And R - 1 <> 1 Then
                AnalyzerGrid(R, 8) = MyRound(CDec(CDbl(AnalyzerGrid(R, 8).ToString) + CDbl(MyNVL(AnalyzerGrid(R - 1, 7).ToString) * MyNVL(AnalyzerGrid(R - 1, 2).ToString))))
            End If
            ' With buying unchecked, any shortfall is added to TMIC and cash is reset to 0. For
            ' example, cash of -150 adds 150 to TMIC.
            If Buy_Chk.Checked = False And CDbl(AnalyzerGrid(R, 8).ToString) < 0 Then
                TMIC = TMIC + CDbl(AnalyzerGrid(R, 8).ToString) * -1
                AnalyzerGrid(R, 8) = 0
                AnalyzerGrid.ShowCellLabels = True
            End If
            AnalyzerGrid(R, 5) = AnalyzerGrid(R - 1, 5)
            ' Column 3 is quantity (column 5) times price. For example, 50 shares at 12.40 give
            ' 620.00, and column 4 is then 62.00.
            AnalyzerGrid(R, 3) = Math.Round(CDec(MyNVL(AnalyzerGrid(R, 5).ToString) * MyNVL(AnalyzerGrid(R, 2).ToString)), 2)
            AnalyzerGrid(R, 4) = MyRound(CDec(CDbl(AnalyzerGrid(R, 3).ToString) * 10 / 100)) ' The Value of 10 Can be varied
            AnalyzerGrid(R, 9) = MyRound(ToDecimal(AnalyzerGrid(R - 1, 9))) 'wgt.avg.prc.

            'Determine Current Order (if Objective Has Met)
            If MyNVL(AnalyzerGrid(R, 3).ToString) > MyNVL(AnalyzerGrid(R, 9).ToString) Then ' Current Prc. Vs. Wgt. Avg. Prc.
                AnalyzerGrid(R, 10) = "Sell"
            ElseIf MyNVL(AnalyzerGrid(R, 3).ToString) < MyNVL(AnalyzerGrid(R, 9).ToString) Then
                AnalyzerGrid(R, 10) = "Buy"
            Else
                AnalyzerGrid(R, 10) = "None"
            End If
            ' Determine Differential
            '=====================================================
            If AnalyzerGrid(R, 10).ToString = "Sell" Then

                AnalyzerGrid(R, 11) = MyRound(AnalyzerGrid(R, 3).ToString - AnalyzerGrid(R, 9).ToString)
            ElseIf AnalyzerGrid(R, 10).ToString = "Buy" Then

                AnalyzerGrid(R, 11) = MyRound(AnalyzerGrid(R, 9).ToString - AnalyzerGrid(R, 3).ToString)
            Else
                AnalyzerGrid(R, 11) = 0 'Assume Equal to 0 (Zero).
            End If

            '=====================================================
            ' Determine Investment (If Current Order Exists)
            AnalyzerGrid(R, 14) = MyNVL(AnalyzerGrid(R, 3).ToString) + MyNVL(AnalyzerGrid(R, 8).ToString)  'Amt.Invested = (Current LTP x Quantity) + Locked Amt.
            '=====================================================
            'Current Order Minus R.Cashout Sets the Residual Cash (RsCsh or R.Csh)
            'if using Residual Cash as logic condition.
            If RD1.Checked = True Then
                ' With RD1, the differential less the 10% amount must exceed 100 to place an
                ' order. For example, 150 - 62 = 88 becomes Hold, with 88 kept as residual cash.
                If (MyNVL(AnalyzerGrid(R, 11).ToString) - MyNVL(AnalyzerGrid(R, 4).ToString)) <= 100 Then
                    'This Means that for next Move, Residual Cash is rather Very High (Based on 'Current Order' Only).
                    AnalyzerGrid(R, 13) = MyRound(MyNVL(AnalyzerGrid(R, 11).ToString) - MyNVL(AnalyzerGrid(R, 4).ToString))
                    AnalyzerGrid(R, 12) = 0
                    AnalyzerGrid(R, 10) = "Hold"
                Else
                    AnalyzerGrid(R, 12) = MyRound(MyNVL(AnalyzerGrid(R, 11).ToString) - MyNVL(AnalyzerGrid(R, 4).ToString))
                    AnalyzerGrid(R, 13) = 0
                End If
            ElseIf RD0.Checked = True Then
                ' With RD0, a differential below the 10% amount is held whole as residual cash.
                If MyNVL(AnalyzerGrid(R, 11).ToString) < MyNVL(AnalyzerGrid(R, 4).ToString) Then
                    AnalyzerGrid(R, 13) = MyNVL(AnalyzerGrid(R, 11).ToString)
                    AnalyzerGrid(R, 12) = 0
                    AnalyzerGrid(R, 10) = "Hold"
                Else
                    AnalyzerGrid(R, 12) = MyRound(MyNVL(AnalyzerGrid(R, 11).ToString))
                    AnalyzerGrid(R, 13) = 0
                End If
            End If

            ' When buying is checked, an order larger than the cash becomes "R.CSH Less". Because
            ' that is no longer "Buy", the purchase step below buys nothing.
            If Buy_Chk.Checked = True And MyNVL(AnalyzerGrid(R, 12).ToString) > 0 And AnalyzerGrid(R, 10).ToString = "Buy" Then
                If CDbl(AnalyzerGrid(R, 12).ToString) > CDbl(AnalyzerGrid(R, 8).ToString) Then
                    'This Means that for next Move, Residual Cash is rather Very High (Based on 'Past Order' Only).
                    AnalyzerGrid(R, 13) = MyNVL(AnalyzerGrid(R, 11).ToString)
                    AnalyzerGrid(R, 12) = 0
                    AnalyzerGrid(R, 10) = "R.CSH Less"
                End If

            End If

            If AnalyzerGrid(R, 10).ToString = "Buy" And AnalyzerGrid(R, 12).ToString <> "0" Then
                ' The share count is the order amount divided by price, rounded. If the rounded
                ' count would cost more than the amount, one share is dropped.
                AnalyzerGrid(R, 6) = MyRound(MyNVL(AnalyzerGrid(R, 12).ToString) / MyNVL(AnalyzerGrid(R, 2).ToString))

                If (MyNVL(AnalyzerGrid(R, 6).ToString) * MyNVL(AnalyzerGrid(R, 2).ToString)) > MyRound(MyNVL(AnalyzerGrid(R, 12).ToString)) Then

                    'This Means that the Residual Cash (RsCsh) can not afford to Buy More UNits of the Stock.
                    AnalyzerGrid(R, 6) = CDbl(AnalyzerGrid(R, 6).ToString) - 1

                End If

                AnalyzerGrid(R, 5) = MyNVL(AnalyzerGrid(R, 5).ToString) + MyNVL(AnalyzerGrid(R, 6).ToString)  ' MIC Update
                ' The weighted average price rises by half the order amount. For example, 500 +
                ' 200 / 2 = 600.
                AnalyzerGrid(R, 9) = MyRound(ToDecimal(CDbl(AnalyzerGrid(R, 9).ToString) + (CDbl(AnalyzerGrid(R, 12).ToString) / 2)))  'Formula for Average Price Updation.
            Else
                AnalyzerGrid(R, 6) = 0
            End If

            If AnalyzerGrid(R, 10).ToString = "Sell" And AnalyzerGrid(R, 12).ToString <> "0" Then
                ' Uses the same rounding-down rule as the purchase count above, but sold shares
                ' reduce the quantity in column 5.
                AnalyzerGrid(R, 7) = MyRound(MyNVL(AnalyzerGrid(R, 12).ToString) / MyNVL(AnalyzerGrid(R, 2).ToString))   'Shares to be Sold

                If (MyNVL(AnalyzerGrid(R, 7).ToString) * MyNVL(AnalyzerGrid(R, 2).ToString)) > MyRound(MyNVL(AnalyzerGrid(R, 12).ToString)) Then 'Amt To Sell
                    AnalyzerGrid(R, 7) = MyNVL(AnalyzerGrid(R, 7).ToString) - 1
                End If
                AnalyzerGrid(R, 5) = MyNVL(AnalyzerGrid(R, 5).ToString) - MyNVL(AnalyzerGrid(R, 7).ToString)  'MIC Update
            Else
                AnalyzerGrid(R, 7) = 0 'E.g--->'None'
            End If
            ' Column 15 is the whole number of shares the initial cash bought at the first row's
            ' price, valued at today's price. For example, 1000 / 20 = 50 shares, and at 22 that
            ' is 1100.00.
            AnalyzerGrid(R, 15) = Math.Round(Math.Floor(ToDecimal(IntCash.Text) / ToDecimal(MyNVL(AnalyzerGrid(1, 2).ToString))) * MyNVL(AnalyzerGrid(R, 2).ToString), 2)
            'Both',Shares to Be Purchased' and'Shares to be Sold' are considered in their respective section.
            '=====================================================
            'Total of "Shares to be Purchased" i.e:- 'Total Investment For Shares'
            If AnalyzerGrid(R, 10).ToString = "Buy" Then
                ' Tbot and TSold are form-level running totals. Each call adds this row's amount,
                ' so running the same row twice counts it twice.
                Tbot = Math.Round(Tbot + (CDbl(MyNVL(AnalyzerGrid(R, 6).ToString)) * CDbl(AnalyzerGrid(R, 2).ToString)), 2)
            End If
            '=====================================================
            'Total of "Shares to be Sold"
            If AnalyzerGrid(R, 10).ToString = "Sell" Then
                TSold = Math.Round(TSold + (CDbl(MyNVL(AnalyzerGrid(R, 7).ToString)) * CDbl(AnalyzerGrid(R, 2).ToString)), 2)
            End If
            '=====================================================
            'Amtinvstd Percentage
            AnalyzerGrid(R, 16) = Convert.ToString(Math.Round(((MyNVL(AnalyzerGrid(R, 14).ToString) - MyNVL(AnalyzerGrid(1, 14).ToString)) / MyNVL(AnalyzerGrid(1, 14).ToString)) * 100, 2))
            'Amtinvstd Day Change Percentage
            AnalyzerGrid(R, 17) = Convert.ToString(Math.Round(((MyNVL(AnalyzerGrid(R, 14).ToString) - MyNVL(AnalyzerGrid(R - 1, 14).ToString)) / MyNVL(AnalyzerGrid(R - 1, 14).ToString)) * 100, 2))

            'Price Percentage
            AnalyzerGrid(R, 18) = Convert.ToString(Math.Round(((MyNVL(AnalyzerGrid(R, 15).ToString) - MyNVL(AnalyzerGrid(1, 15).ToString)) / MyNVL(AnalyzerGrid(1, 15).ToString)) * 100, 2))
            'Price Day Change Percentage
            AnalyzerGrid(R, 19) = Convert.ToString(Math.Round(((MyNVL(AnalyzerGrid(R, 15).ToString) - MyNVL(AnalyzerGrid(R - 1, 15).ToString)) / MyNVL(AnalyzerGrid(R - 1, 15).ToString)) * 100, 2))

            ' TPV is the largest amount invested (column 14) over all data rows, rounded to two
            ' places.
            TPV = CDec(Format(AnalyzerGrid.Aggregate(AggregateEnum.Max, 1, 14, AnalyzerGrid.Rows.Count - 1, 14, AggregateFlags.ExcludeNodes), "####0.00"))
            '=====================================================
        End If
    End Sub
    Private Sub BTN_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Close.Click
        ' Closed only: MainFrm disposes it after ShowDialog; disposed in its own modal loop, Mono leaves MainFrm deaf to the pointer.
        Me.Close()
    End Sub

    Private Sub Frm_ALZ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Leaves only the header row before the headings are built.
        AnalyzerGrid.Rows.Count = 1
        Analyzer_Grid_Heads()
    End Sub

    ''' <summary>
    ''' Removes the file at FilePath and the ANZRPT.htm report in the startup folder, so neither
    ''' remains after the form closes.
    ''' </summary>
    Private Sub Frm_ALZ_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If System.IO.File.Exists(FilePath) = True Then
            System.IO.File.Delete(FilePath)
        End If
        If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\ANZRPT.htm") = True Then
            System.IO.File.Delete(System.Windows.Forms.Application.StartupPath & "\ANZRPT.htm")
        End If
    End Sub

    Private Sub BTN_Internet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Internet.Click

        If Trim(Symbol.Text).Length <> 0 Then '<<---Internet Symbol Navigation
            Try
                ' The symbol is escaped so spaces or symbols like & stay inside the query string.
                ' The quotes keep the URL as one argument to explorer.exe, and MaximizedFocus opens it
                ' maximized with focus.
                Call Shell("explorer.exe " & Chr(34) & "http://finance.yahoo.com/q/hp?g=m&s=" & Uri.EscapeDataString(Trim(Symbol.Text)) & Chr(34), AppWinStyle.MaximizedFocus)
            Catch ex As Exception
                ' This message shows the symbol unescaped.
                DisplayMessage("Explorer Not Found.Visit: http://finance.yahoo.com/q/hp?s=" & Trim(Symbol.Text), 2)
            End Try
        Else : DisplayMessage("Symbol is missing", 2)
        End If

    End Sub
    Private Sub OnThreadException(ByVal sender As System.Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
    End Sub

    Private Sub BTN_Internet_symbol_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Internet_symbol.MouseHover
        ' Hovering moves focus to the button, and leaving returns focus to Symbol. Lbl_Help and
        ' Lbl_Import swap visibility.
        BTN_Internet_symbol.Focus()
        Lbl_Help.Text = "Search Symbol"
        Lbl_Help.Visible = True
        Lbl_Import.Visible = False
    End Sub

    Private Sub BTN_Internet_symbol_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Internet_symbol.MouseLeave
        Lbl_Help.Text = ""
        Lbl_Help.Visible = False
        Lbl_Import.Visible = True
        Symbol.Focus()
    End Sub

    Private Sub BTN_Internet_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Internet.MouseHover
        BTN_Internet.Focus()
        Lbl_Help.Text = "Takes you to the given symbol's download page."
        Lbl_Help.Visible = True
        Lbl_Import.Visible = False
    End Sub

    Private Sub BTN_Internet_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Internet.MouseLeave
        Lbl_Help.Text = ""
        Lbl_Help.Visible = False
        Lbl_Import.Visible = True
        Symbol.Focus()
    End Sub

End Class

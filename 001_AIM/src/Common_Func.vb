''' <summary>
''' Converts text to rounded Decimal amounts and shows message boxes styled by a numeric kind code.
''' Both text converters treat blank or non-numeric input as zero and round to two places first;
''' MyNvl_Round then rounds to a whole number.
''' </summary>
Module Common_Func
    Public Function MyRound(ByVal DecVal As Decimal) As Decimal
        DecVal = Math.Round(DecVal, 2)
        ' Decimal Math.Round rounds midpoints to even by default, so 2.5 gives 2 and 3.5 gives 4.
        DecVal = Math.Round(DecVal, 0)
        Return DecVal
    End Function

    'NVL Function
    Public Function MyNVL(ByVal Val As String) As Decimal
        MyNVL = 0.0
        If Convert.ToString(Trim(Val)).Length = 0 = False Then
            If IsNumeric(Trim(Val)) Then
                MyNVL = Val
            End If
        End If
        MyNVL = Math.Round(MyNVL, 2)
    End Function

    'NVL Function
    Public Function MyNvl_Round(ByVal Val As String) As Decimal
        MyNvl_Round = 0.0
        If Convert.ToString(Trim(Val)).Length = 0 = False Then
            If IsNumeric(Trim(Val)) Then
                MyNvl_Round = Val
            End If
        End If
        MyNvl_Round = Math.Round(MyNvl_Round, 2)

        Dim RoundText As String = Convert.ToString(MyNvl_Round)
        If InStr(RoundText, ".") <> 0 Then
            ' Trailing zeros are dropped so that 2.50 reads as "2.5" for the check below.
            RoundText = RoundText.TrimEnd("0"c)
        End If
        ' A value ending in ".5" gets a "1" appended, so 2.5 becomes 2.51, which rounds to 3.
        ' Halves therefore go away from zero instead of to even.
        If InStr(RoundText, ".5", CompareMethod.Text) = RoundText.Length - 1 And InStr(RoundText, ".5", CompareMethod.Text) <> 0 Then
            MyNvl_Round = Math.Round(Convert.ToDecimal(RoundText & "1"), 0)
        End If
        MyNvl_Round = Math.Round(MyNvl_Round, 0)
    End Function

    ''' <summary>
    ''' Only kinds 1 to 3 show anything; any other value shows no box.
    ''' </summary>
    Public Sub DisplayMessage(ByVal str As String, ByVal i As Integer)
        If i = 1 Then 'System Generated Errors
            MessageBox.Show(str, "Aims Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
        ElseIf i = 2 Then  'Validation Error Message 
            MessageBox.Show(str, "Aims Validation", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
        ElseIf i = 3 Then  'Validation Information Message 
            MessageBox.Show(str, "Aims Validation", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
        End If
    End Sub
End Module

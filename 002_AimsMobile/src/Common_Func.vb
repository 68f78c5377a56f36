Option Compare Text

Module Common_Func
    ' Kinds of message DisplayMessage shows.
    Public Enum enMessage
        ErrorMsg = 1
    End Enum

    'Round The Decimal Value
    Public Function MyRound(ByVal DecVal As Decimal) As Decimal
        DecVal = Math.Round((DecVal), 2)

        'If .5 or higher, round up to next whole number. A trailing zero ("2.50") is not counted.
        If InStr(Convert.ToString(DecVal), ".5") = Convert.ToString(DecVal).TrimEnd("0"c).Length - 1 And InStr(Convert.ToString(DecVal), ".5") <> 0 Then
            ' Appending "1" turns e.g. "2.5" into 2.51 so the next round gives 3; Math.Round alone
            ' rounds halves to even, giving 2.
            DecVal = Math.Round(Convert.ToDecimal(Convert.ToString(DecVal) & "1"), 0)
        End If

        DecVal = Math.Round(DecVal, 0)

        Return DecVal
    End Function
    'If the value is blank or not numeric Then Replace with Zero (0)
    Public Function MyNVL(ByVal Val As Object) As Decimal
        Dim Result As Decimal = 0
        If Convert.ToString(Trim(Val)).Length <> 0 Then
            If IsNumeric(Trim(Val)) Then Result = Val
        End If
        Result = Math.Round(Result, 2)
        Return Result
    End Function
    'NVLL = NVL + Rounding
    Public Function MyNvl_Round(ByVal Val As Object) As Decimal
        Dim Result As Decimal = 0
        If Convert.ToString(Trim(Val)).Length <> 0 Then
            If IsNumeric(Trim(Val)) Then Result = Val
        End If

        Result = Math.Round(Result, 2)
        'If .5 or higher, round up to next whole number. A trailing zero ("2.50") is not counted.
        If InStr(Convert.ToString(Result), ".5") = Convert.ToString(Result).TrimEnd("0"c).Length - 1 And InStr(Convert.ToString(Result), ".5") <> 0 Then
            Result = Math.Round(Convert.ToDecimal(Convert.ToString(Result) & "1"), 0)
        End If
        Result = Math.Round(Result, 0)

        Return Result
    End Function
    Public Function DisplayMessage(ByVal str As String, ByVal i As Integer) As Object

        ' Values of i other than 1, 2 or 3 show no message.
        If i = 1 Then
            System.Windows.Forms.MessageBox.Show(str, "Aims Internal Error")
        ElseIf i = 2 Then
            System.Windows.Forms.MessageBox.Show(str, "Aims Validation")
        ElseIf i = 3 Then
            System.Windows.Forms.MessageBox.Show(str, "Aims Validation")
        End If
    End Function
End Module

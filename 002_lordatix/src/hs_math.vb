''' <summary>
''' Rounds a Double to iDigits decimal places by scaling with 10 to the power iDigits. ToRoundUp
''' moves away from zero and ToHalfAdjust rounds halves away from zero, so at one digit
''' ToRoundUp(1.21) is 1.3 and ToHalfAdjust(-1.25) is -1.3.
''' </summary>
Public Class hs_math

    Public Shared Function ToRoundUp(ByVal dValue As Double, ByVal iDigits As Integer) As Double
        Dim dCoef As Double = System.Math.Pow(10, iDigits)
        If dValue > 0 Then
            Return System.Math.Ceiling(dValue * dCoef) / dCoef
        Else
            Return System.Math.Floor(dValue * dCoef) / dCoef
        End If
    End Function
    Public Shared Function ToHalfAdjust(ByVal dValue As Double, ByVal iDigits As Integer) As Double
        Dim dCoef As Double = System.Math.Pow(10, iDigits)
        If dValue > 0 Then
            Return System.Math.Floor(dValue * dCoef + 0.5) / dCoef
        Else
            Return System.Math.Ceiling(dValue * dCoef - 0.5) / dCoef
        End If
    End Function


End Class

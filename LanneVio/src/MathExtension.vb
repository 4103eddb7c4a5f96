Imports System.Math
Public Class MathExtension

    ''' <summary>
    ''' 数値を切り上げする
    ''' </summary>
    ''' <param name="dValue">対象の実数</param>
    ''' <param name="iDigits">対象の桁数</param>
    ''' <returns>実数</returns>
    Public Shared Function mToRoundUp(dValue As Double, iDigits As Integer) As Double
        ' Abs makes a negative digit count round at the same places as the positive one.
        Dim dCoef As Double = Pow(10, Abs(iDigits))
        ' Decimal keeps an exact value exact, so 1.1 at 2 digits stays 1.1.
        If dValue > 0 Then
            ' Ceiling rounds up. For example, 1.201 at 1 digit gives 1.3.
            Return Ceiling(CDec(dValue) * CDec(dCoef)) / dCoef
        End If

        ' Negative values move away from zero, so -1.21 gives -1.3 and -1.2 stays -1.2.
        Return Floor(CDec(dValue) * CDec(dCoef)) / dCoef
    End Function

    ''' <summary>
    ''' 小数点以下を切り捨てする
    ''' </summary>
    ''' <param name="dValue">対象の実数</param>
    ''' <param name="iDigits">対象の桁数</param>
    ''' <returns>実数</returns>
    Public Shared Function mToRoundDown(dValue As Double, iDigits As Integer) As Double
        Dim dCoef As Double = Pow(10, iDigits)

        ' Floor for positives and Ceiling otherwise both cut toward zero, so -1.27 at 1 digit
        ' gives -1.2.
        If dValue > 0 Then
            Return Floor(dValue * dCoef) / dCoef
        Else
            Return Ceiling(dValue * dCoef) / dCoef
        End If
    End Function

    ''' <summary>
    ''' 四捨五入する
    ''' </summary>
    ''' <param name="dValue">対象の実数</param>
    ''' <param name="iDigits">対象の桁数</param>
    ''' <returns>実数</returns>
    Public Shared Function mToHalfAdjust(dValue As Double, iDigits As Integer) As Double
        Dim dCoef As Double = Pow(10, iDigits)

        ' Halves round away from zero, so 2.25 gives 2.3 and -2.25 gives -2.3.
        If dValue > 0 Then
            Return Floor(dValue * dCoef + 0.5) / dCoef
        Else
            Return Ceiling(dValue * dCoef - 0.5) / dCoef
        End If
    End Function

    ''' <summary>
    ''' 2,3,7,8の倍数に丸める
    ''' </summary>
    ''' <param name="dValue">対象の実数</param>
    ''' <returns></returns>
    ''' <remarks>1800mm制限の動作用</remarks>
    Public Shared Function mToRound2378(dValue As Double, iDigits As Integer) As Double
        ' Doubling, rounding and halving give the nearest half step, so 3.3 at 0 digits gives 3.5.
        Dim dTmp As Double = mToHalfAdjust(dValue * 2, iDigits) / 2
        Return dTmp
    End Function
End Class

' Turns possibly-null objects into strings, dates, numbers and booleans through their ToString
' text. Nothing or text that cannot be converted gives a neutral value: an empty string,
' Date.MinValue, zero or False. mConvertNumeric maps a boolean back to "1" or "0" text.
Imports System.Math
Public Class Converter2
    Public Shared Function mToNullString(Of cls As Class)(ByVal value As cls) As String
        If value Is Nothing Then
            Return ""
        Else
            Return value.ToString
        End If
    End Function

    Public Shared Function mToDateTime(Of cls As Class)(ByVal value As cls) As Date
        If value Is Nothing Then
            Return Date.MinValue
        Else
            Dim tmp As Date
            ' If the text does not parse, TryParse leaves tmp at Date.MinValue, so bad text gives
            ' the same result as Nothing.
            Date.TryParse(value.ToString, tmp)
            Return tmp
        End If
    End Function

    Public Shared Function mToInteger(Of cls As Class)(ByVal value As cls) As Integer
        If value Is Nothing Then
            Return 0
        Else
            Dim tmp As Integer = 0
            Try
                ' The string is converted implicitly, so "12" gives 12 and "2.5" is rounded to
                ' even, giving 2. Text that cannot convert throws, and the catch returns 0.
                tmp = value.ToString
            Catch ex As Exception
                tmp = 0
            End Try
            Return tmp
        End If
    End Function

    Public Shared Function mToDouble(Of cls As Class)(ByVal value As cls) As Double
        If value Is Nothing Then
            Return 0.0
        Else
            Dim tmp As Double = 0
            Try
                tmp = value.ToString
            Catch ex As Exception
                tmp = 0
            End Try
            Return tmp
        End If
    End Function

    Public Shared Function mToDecimal(Of cls As Class)(ByVal value As cls) As Decimal
        If value Is Nothing Then
            Return 0.0
        Else
            Dim tmp As Decimal
            Try
                tmp = value.ToString
            Catch ex As Exception
                tmp = 0
            End Try
            Return tmp
        End If
    End Function

    Public Shared Function mToBoolean(Of cls As Class)(ByVal value As cls) As Boolean
        Dim tmp As Boolean = False
        If value Is Nothing Then
            Return False
        Else
            ' True comes only from "1" or any casing of "True", so "0", "yes" and "-1" all give
            ' False; this pairs with mConvertNumeric's "1"/"0".
            If value.ToString = "1" OrElse value.ToString.ToUpper = Boolean.TrueString.ToUpper Then
                tmp = True
            End If
            Return tmp
        End If
    End Function

    Public Shared Function mConvertNumeric(ByVal value As Boolean) As String
        If value = True Then
            Return "1"
        Else
            Return "0"
        End If
    End Function

    ''' <summary>
    ''' 桁区切り文字を取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function mGetDelimiterMark() As String
        ' Formats 1000 as currency in the current culture and takes the character just before the
        ' last three digits, so "$1,000" gives ",".
        Dim result As String = 1000.ToString("C0")
        Return result.Substring(result.Length - 4, 1)
    End Function
End Class

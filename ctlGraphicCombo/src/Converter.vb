''' <summary>
''' Shared helpers that turn any reference value into a primitive by way of its ToString text,
''' returning a default instead of failing.
''' </summary>
Public Class Converter
    Public Shared Function mToNullString(Of cls As Class)(ByVal value As cls) As String
        If value Is Nothing Then Return ""
        Return value.ToString
    End Function

    Public Shared Function mToDateTime(Of cls As Class)(ByVal value As cls) As DateTime
        If value Is Nothing Then Return DateTime.MinValue
        Dim mDatetime As DateTime
        ' The TryParse result is not checked: text that does not parse leaves mDatetime as
        ' DateTime.MinValue, the same result as a null value.
        DateTime.TryParse(value.ToString, mDatetime)
        Return mDatetime
    End Function

    Public Shared Function mToInteger(Of cls As Class)(ByVal value As cls) As Integer
        If value Is Nothing Then Return 0
        Dim mInt As Integer
        ' Commas are removed first, so "1,234" becomes 1234; text that does not parse, or is out
        ' of the Integer range, gives 0.
        Integer.TryParse(value.ToString.Replace(",", ""), mInt)
        Return mInt
    End Function

    Public Shared Function mToDouble(Of cls As Class)(ByVal value As cls) As Double
        If value Is Nothing Then Return 0
        Dim mDB As Double
        Double.TryParse(value.ToString.Replace(",", ""), mDB)
        Return mDB
    End Function

    Public Shared Function mToDecimal(Of cls As Class)(ByVal value As cls) As Decimal
        If value Is Nothing Then Return 0
        Dim mDEC As Decimal
        Decimal.TryParse(value.ToString.Replace(",", ""), mDEC)
        Return mDEC
    End Function

    Public Shared Function mToBoolean(Of cls As Class)(ByVal value As cls) As Boolean
        Dim mOK As Boolean = False
        If value Is Nothing Then Return False
        ' Only "1", or "true" in any letter case, gives True.
        If value.ToString = "1" OrElse value.ToString.ToUpper = Boolean.TrueString.ToUpper Then
            mOK = True
        End If
        Return mOK
    End Function

    Public Shared Function mConvertNumeric(ByVal value As Boolean) As String
        ' Writes True as "1", which mToBoolean reads back as True.
        Return If(value = True, "1", "0")
    End Function
End Class

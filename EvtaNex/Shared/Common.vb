Imports System.Globalization

Namespace EvtaNex.[Shared]
    Public Class Common

        ' Steps the number at the end of a string up or down by one, keeping its zero-padded width and any
        ' prefix: "000001" gives "000002", "V009" gives "V010". The blanks a char column pads with are dropped.
        Public Shared Function IncrementDecrementStringValue(ByVal value As String, ByVal increment As Boolean) As String
            If value Is Nothing Then Throw New ArgumentNullException("value")
            value = value.Trim()
            Dim digitsStart As Integer = value.Length
            While digitsStart > 0 AndAlso Char.IsDigit(value(digitsStart - 1))
                digitsStart -= 1
            End While
            Dim digits As String = value.Substring(digitsStart)
            If digits.Length = 0 Then Throw New FormatException("The value does not end in a number: " & value)
            Dim number As Decimal = Decimal.Parse(digits, CultureInfo.InvariantCulture) + If(increment, 1D, -1D)
            If number < 0 Then Throw New ArgumentOutOfRangeException("value", value, "The value cannot go below zero.")
            Return value.Substring(0, digitsStart) & number.ToString(CultureInfo.InvariantCulture).PadLeft(digits.Length, "0"c)
        End Function

        ' An amount from a bank file as a Decimal (002's amounts): blank is 0; thousands separators, a sign and
        ' (parentheses) for negatives are read; invariant culture.
        Public Shared Function ToNumeric(ByVal value As String) As Decimal
            If String.IsNullOrWhiteSpace(value) Then Return 0D
            Return Decimal.Parse(value.Trim(), NumberStyles.Number Or NumberStyles.AllowParentheses, CultureInfo.InvariantCulture)
        End Function

    End Class
End Namespace

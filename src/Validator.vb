Imports System.Globalization

''' <summary>
''' Checks number text against the culture's own separators and throws on any mismatch.
''' </summary>
Public Class Validator
    ''' <summary>
    ''' Validates the decimal format based on the given culture.
    ''' </summary>
    ''' <param name="input">String being validated as a decimal.</param>
    ''' <param name="culture">Culture to use during validation.</param>
    ''' <exception cref="InvalidNumberFormatException">Thrown if an invalid 
    ''' decimal literal is found.</exception>
    Public Shared Sub ValidateDecimalFormat(ByVal input As String, Optional ByVal culture As CultureInfo = Nothing)
        ' Generally you'd ask the input field for this
        If culture Is Nothing Then culture = CultureInfo.CurrentCulture

        ' Sanity checking: usually an issue in a group separator setting.
        Dim escapedDecimalSeparator As String = System.Text.RegularExpressions.Regex.Escape(culture.NumberFormat.NumberDecimalSeparator)
        ' Escaping matters because "." and other separator characters have meaning in a regular
        ' expression.
        Dim escapedGroupSeparator As String = System.Text.RegularExpressions.Regex.Escape(culture.NumberFormat.NumberGroupSeparator)

        'Regular expression to validate decimal
        Dim pattern As String = String.Format("^-?\d{{1,3}}({0}\d{{3}})*({1}\d+)?$|^-?\d+({2}\d+)?$", escapedGroupSeparator, escapedDecimalSeparator, escapedDecimalSeparator)

        ' Accepts grouped "1,234.5" or ungrouped "1234.5" (en-US); "1,23", ".5" and "+1" are
        ' rejected.
        If Not System.Text.RegularExpressions.Regex.IsMatch(input, pattern) Then
            Throw New InvalidNumberFormatException()
        End If
    End Sub

End Class

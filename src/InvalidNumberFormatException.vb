''' <summary>
''' Thrown by Validator.ValidateDecimalFormat for text that is not a number written in the culture's
''' own separators.
''' </summary>
Public Class InvalidNumberFormatException
    Inherits Exception

    Public Sub New()
        MyBase.New("The value is not a number in the format of the current culture.")
    End Sub
End Class

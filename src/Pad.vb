''' <summary>
''' Plain data holder for one pad's placement, identity, net and geometry; DCode starts at -1 and
''' Status at "OK" until a caller assigns them.
''' </summary>
Public Class Pad
    Public Property PadType As String = ""
    Public Property Location_X As Double = 0.0
    Public Property Location_Y As Double = 0.0
    Public Property PadNumber As String = ""
    Public Property PadName As String = ""
    Public Property PadNetName As String = ""
    Public Property DCode As Integer = -1
    Public Property Shape As String = ""
    Public Property Size_X As Double = 0.0
    Public Property Size_Y As Double = 0.0
    Public Property Status As String = "OK"
End Class

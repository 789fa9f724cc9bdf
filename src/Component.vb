Imports System.Collections.ObjectModel

''' <summary>
''' One converted component: its origin and measured size, its pads from the paste, stencil and mask
''' layers of its side, and how many pads each of those layers held. Status is "OK" until set to
''' "Error".
''' </summary>
Public Class Component
    Public Property Reference As String = ""
    Public Property Side As String = ""
    Public Property Footprint As String = ""
    Public Property Origin_X As Double = 0.0
    Public Property Origin_Y As Double = 0.0
    Public Property Orientation As Double = 0.0
    Public Property Size_X As Double = 0.0
    Public Property Size_Y As Double = 0.0
    Public Property Status As String = "OK"
    Public Property Pads As New Collection(Of Pad)
    Public Property PadQty_SolderPaste_Upper As Integer = 0
    Public Property PadQty_SolderPaste_Lower As Integer = 0
    Public Property PadQty_Stencil_Upper As Integer = 0
    Public Property PadQty_Stencil_Lower As Integer = 0
    Public Property PadQty_SolderMask_Upper As Integer = 0
    Public Property PadQty_SolderMask_Lower As Integer = 0
End Class

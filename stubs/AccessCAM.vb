' Stand-in for the CAM program's COM connection class, which can't be had here (see README.md).
' Nothing is called on it, so it stays empty.
Namespace PentaLogix.COMConnect
    Public Class AccessCAM
    End Class
End Namespace

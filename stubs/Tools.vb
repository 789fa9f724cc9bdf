' Stand-in for the CAM program's COM tool types, which can't be had here (see README.md). They are
' modelled as interop types are: each Tool an interface that "New" turns into its ToolClass, and
' each ToolClass the in-process CAMTool, which does the program's work on the board it reads.
Imports System.Runtime.InteropServices

Namespace CAMStandIn
    ''' <summary>
    ''' The members the add-on calls through a typed Tool variable.
    ''' </summary>
    Public Interface ILinkedTool
        Sub Minimize(ByVal Flag As Integer)
        Function GetProcessID() As Integer
        ReadOnly Property Units As String
    End Interface
End Namespace

Namespace CAMMaster
    Public Class ToolClass : Inherits CAMStandIn.CAMTool
    End Class
End Namespace

Namespace CAMMaster64
    Public Class ToolClass : Inherits CAMStandIn.CAMTool
    End Class
End Namespace

Namespace CAMMasterDesigner
    Public Class ToolClass : Inherits CAMStandIn.CAMTool
    End Class
End Namespace

Namespace ViewMateBusiness
    <ComImport, Guid("97fef968-3664-4535-91c7-8bd384eb01a0"), CoClass(GetType(ToolClass))>
    Public Interface Tool : Inherits CAMStandIn.ILinkedTool
    End Interface
    Public Class ToolClass : Inherits CAMStandIn.CAMTool : Implements Tool
    End Class
End Namespace

Namespace ViewMateDeluxe
    <ComImport, Guid("d90eccba-2dfb-42cc-b498-3e9f74fee106"), CoClass(GetType(ToolClass))>
    Public Interface Tool : Inherits CAMStandIn.ILinkedTool
    End Interface
    Public Class ToolClass : Inherits CAMStandIn.CAMTool : Implements Tool
    End Class
End Namespace

Namespace ViewMatePro
    <ComImport, Guid("83af5297-9b3f-4ce9-b3ec-b80ca9a88eb5"), CoClass(GetType(ToolClass))>
    Public Interface Tool : Inherits CAMStandIn.ILinkedTool
    End Interface
    Public Class ToolClass : Inherits CAMStandIn.CAMTool : Implements Tool
    End Class
End Namespace

Namespace ViewMateProfessional
    <ComImport, Guid("347bdd54-eb50-44d1-898d-8e1c454b287b"), CoClass(GetType(ToolClass))>
    Public Interface Tool : Inherits CAMStandIn.ILinkedTool
    End Interface
    Public Class ToolClass : Inherits CAMStandIn.CAMTool : Implements Tool
    End Class
End Namespace

Namespace ViewMateProfessional64
    <ComImport, Guid("e46fb466-11d6-4f06-8d60-f69e2cb4c170"), CoClass(GetType(ToolClass))>
    Public Interface Tool : Inherits CAMStandIn.ILinkedTool
    End Interface
    Public Class ToolClass : Inherits CAMStandIn.CAMTool : Implements Tool
    End Class
End Namespace

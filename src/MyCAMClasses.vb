' Keeps one CAM tool object and a few panel settings for the other code to use. Setting
' CallingProgramName links to the named CAM program through LinkToCallingProgram and stores the
' returned tool in m_CAM. The CAM property then exposes that tool. ReturnLayerNumbers calls into
' the same tool, so CallingProgramName must be set before it is used. ConvertValue needs no CAM
' and converts lengths between inch, mil, mm and cm. The bounding-box corners and MaskOrNormal are
' plain stored values that the class itself never reads.
Imports System.Resources
Imports System.Reflection
''' <summary>
''' General CAM class that does not open it's own CAM instance 
''' </summary>
Public Class MyCAMClasses
#Region ".............................. Internal Dimensions ..............................."
    Dim IsTrue As Integer = 1
    Dim IsFalse As Integer = 0
    Dim ciCurrentCulture As New System.Globalization.CultureInfo(System.Globalization.CultureInfo.CurrentCulture.Name)
    Dim ciUS As New System.Globalization.CultureInfo("en-US")
    Dim GC As New GlobalizationClasses
    Dim AC As New PentaLogix.COMConnect.AccessCAM

    'layer functions
    Dim strMessage As String = ""
    Dim strCaption As String = ""

    'Common Info for Command Files
    Dim intPCBFiducialDCodeNumber As Integer = -1
    Dim intPCBMaskSwellDCodeNumber As Integer = -1
    Dim intRailFiducialDCodeNumber As Integer = -1
    Dim intRailMaskSwellDCodeNumber As Integer = -1
    Dim intToolingHole_ToolNumber As Integer = -1
    Dim intToolingHole_DCodeNumber As Integer = -1
    Dim intToolingHole_SwellDCodeNumber As Integer = -1
    Dim intToolingHole_CopperPadDCodeNumber As Integer = -1

    'TranslateBoardsToPanel
    Dim dblSpaceBetweenBoards As Double = 0.0
#End Region
#Region ".............................. Shared Variables ................................."
    'Created during the MainSub.
    'Gets its value during the MainSub.

    Private m_CAM = Nothing    'ViewMate
    'Created during the MainCass.
    'Gets its value from the Main Class.

    Private m_CallingProgramName

    ''' <summary>
    ''' Assigning Nothing to a Double gives 0.0, so all four corners start at 0 until a caller sets
    ''' them.
    ''' </summary>
    Private m_dblLLX As Double = Nothing
    Private m_dblLLY As Double = Nothing
    Private m_dblURX As Double = Nothing
    Private m_dblURY As Double = Nothing
    Private m_MaskOrNormal As String = ""


#End Region
#Region ".............................. Shared Function Return ..........................."
#End Region
#Region ".............................. Shared Sub ......................................."
    ''' <summary>
    ''' Returns the tool from the most recent CallingProgramName assignment. It is Nothing before
    ''' any assignment, and also after a name that LinkToCallingProgram does not recognise.
    ''' </summary>
    Public ReadOnly Property CAM()

        Get
            Return m_CAM
        End Get
    End Property

    Public Property CallingProgramName()

        Get
            Return m_CallingProgramName
        End Get
        Set(Value)
            m_CallingProgramName = Value
            ' Each assignment links again and replaces the tool, even when the name is unchanged.
            ' An unrecognised name shows a message box and stores Nothing.
            m_CAM = LinkToCallingProgram(Value)
        End Set
    End Property

    Public Property dblLLX() As Double
        Get
            Return m_dblLLX
        End Get
        Set(Value As Double)
            m_dblLLX = Value
        End Set
    End Property

    Public Property dblLLY() As Double
        Get
            Return m_dblLLY
        End Get
        Set(Value As Double)
            m_dblLLY = Value
        End Set
    End Property

    Public Property dblURX() As Double
        Get
            Return m_dblURX
        End Get
        Set(Value As Double)
            m_dblURX = Value
        End Set
    End Property

    Public Property dblURY() As Double
        Get
            Return m_dblURY
        End Get
        Set(Value As Double)
            m_dblURY = Value
        End Set
    End Property

    Public Property MaskOrNormal() As String
        Get
            Return m_MaskOrNormal
        End Get
        Set(Value As String)
            m_MaskOrNormal = Value
        End Set
    End Property
#End Region
#Region ".............................. Local Functions .................................." 
    ''' <summary>
    ''' Either unit name must be exactly "inch", "mil", "mm" or "cm". Any other name falls through
    ''' both Select blocks, so the value comes back unchanged.
    ''' </summary>
    Public Function ConvertValue(dblValueToConvert As Double, strOldUnits As String, strNewUnits As String) As Double
        Dim dblValueToReturn As Double = dblValueToConvert
        Select Case strOldUnits
            Case "inch"
                Select Case strNewUnits
                    Case "inch"
                        'do nothing
                    Case "mil"
                        ' For example, 0.062 inch becomes 62 mil.
                        dblValueToReturn = dblValueToReturn * 1000
                    Case "mm"
                        ' For example, 2 inch becomes 50.8 mm.
                        dblValueToReturn = dblValueToReturn * 25.4
                    Case "cm"
                        dblValueToReturn = dblValueToReturn * 2.54
                End Select
            Case "mil"
                Select Case strNewUnits
                    Case "inch"
                        dblValueToReturn = dblValueToReturn / 1000
                    Case "mil"
                        'do nothing
                    Case "mm"
                        ' A mil is a thousandth of an inch, so 1 mil is 25.4 / 1000 = 0.0254 mm.
                        dblValueToReturn = dblValueToReturn * 0.0254
                    Case "cm"
                        dblValueToReturn = dblValueToReturn * 0.00254
                End Select
            Case "mm"
                Select Case strNewUnits
                    Case "inch"
                        dblValueToReturn = dblValueToReturn / 25.4
                    Case "mil"
                        ' Dividing by 0.0254 is the inverse of the mil-to-mm step, so 1 mm becomes
                        ' about 39.37 mil.
                        dblValueToReturn = dblValueToReturn / 0.0254
                    Case "mm"
                        'do nothing
                    Case "cm"
                        dblValueToReturn = dblValueToReturn / 10
                End Select
            Case "cm"
                Select Case strNewUnits
                    Case "inch"
                        dblValueToReturn = dblValueToReturn / 2.54
                    Case "mil"
                        ' For example, 0.254 cm divided by 0.00254 gives 100 mil.
                        dblValueToReturn = dblValueToReturn / 0.00254
                    Case "mm"
                        dblValueToReturn = dblValueToReturn * 10
                    Case "cm"
                        'do nothing
                End Select
        End Select
        Return dblValueToReturn
    End Function
    ''' <summary>
    ''' Any argument other than "Top" or "Bottom" matches neither case and returns an empty string.
    ''' </summary>
    Public Function ReturnLayerNumbers(ByVal strTopOrBottom) As String
        Dim intNumLayers As Integer
        Dim iCount As Integer
        Dim strLayers As String = ""
        'from 02Modify PCB to RTE module
        With m_CAM
            Select Case strTopOrBottom
                Case "Top"
                    ' Layers are counted from 1. If the highest loaded layer is 0, the loop does
                    ' not run and the result is "".
                    intNumLayers = .GetHighestLoadedLayer
                    For iCount = 1 To intNumLayers Step 1
                        ' Layer names are matched whole against the four fixed names. A layer
                        ' named, for example, "TopCopper2" is not included.
                        Select Case .LayerName(iCount)
                            Case "TopStencil", "TopSilkScreen", "TopSolderMask", "TopCopper"
                                ' The first match is written without a leading comma. For example,
                                ' TopCopper on layer 1 and TopSilkScreen on layer 3 give "1,3".
                                If strLayers = "" Then
                                    strLayers = iCount.ToString
                                Else
                                    strLayers = strLayers & "," & iCount.ToString
                                End If
                        End Select
                    Next
                Case "Bottom"
                    intNumLayers = .GetHighestLoadedLayer
                    For iCount = 1 To intNumLayers Step 1
                        Select Case .LayerName(iCount)
                            Case "BottomStencil", "BottomSilkScreen", "BottomSolderMask", "BottomCopper"
                                ' Uses the same comma-joining rule as the Top case, applied to the
                                ' four Bottom layer names.
                                If strLayers = "" Then
                                    strLayers = iCount.ToString
                                Else
                                    strLayers = strLayers & "," & iCount.ToString
                                End If
                        End Select
                    Next
            End Select
        End With
        Return strLayers
    End Function
#End Region
End Class

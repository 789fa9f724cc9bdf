Imports PentaLogix.COMConnect
Imports System.ComponentModel

Partial Public Class ComponentCreator

    ''' <summary>
    ''' 0 and 1 are passed to the COM interface as integer flags where Booleans might be expected.
    ''' </summary>
    Dim IsFalse As Integer = 0
    Dim IsTrue As Integer = 1
    Dim AC As New AccessCAM
    Dim MCC As New MyCAMClasses
    Public SU As New Setup
    Dim m_CAM As Object = Nothing
    Dim m_CallingProgramName As String = ""
    Dim m_PickAndPlaceSelectedSetupName As String = ""
    Dim m_PickAndPlaceSetups As New ObjectModel.Collection(Of PickAndPlaceSetup)
    Dim m_BoardCenter_X As Double = 0


    Friend ReadOnly Property CAM() As Object
        Get
            Return m_CAM
        End Get
    End Property

    Property CallingProgramName() As String
        Get
            Return m_CallingProgramName
        End Get
        Set(value As String)
            m_CallingProgramName = value
            m_CAM = LinkToCallingProgram(value)
        End Set
    End Property

    Property PickAndPlaceSelectedSetupName() As String
        Get
            ' The stored setting always wins over the field. The setter saves at once, so every
            ' change is written to user settings.
            m_PickAndPlaceSelectedSetupName = My.Settings.PickAndPlaceSelectedSetupName
            Return m_PickAndPlaceSelectedSetupName
        End Get
        Set(value As String)
            m_PickAndPlaceSelectedSetupName = value
            My.Settings.PickAndPlaceSelectedSetupName = value
            My.Settings.Save()
        End Set
    End Property

    Property PickAndPlaceSetups() As ObjectModel.Collection(Of PickAndPlaceSetup)
        Get
            Return m_PickAndPlaceSetups
        End Get
        Set(value As ObjectModel.Collection(Of PickAndPlaceSetup))
            m_PickAndPlaceSetups = value
        End Set
    End Property

    ''' <summary>
    ''' This is the mirror line for Bottom-side X in FindRawInfoForREF. Set it before converting
    ''' bottom components.
    ''' </summary>
    Public Property BoardCenter_X As Double
        Get
            Return m_BoardCenter_X
        End Get
        Set(value As Double)
            m_BoardCenter_X = value
        End Set
    End Property
    'This is used to automatically convert resistors, capacitors, and inductors (as identified by their reference
    'designator. The user will then need to manually convert the remaining components using the app, and manually convert
    'the remaining components in Valor.
    Public Function AutoConvertRandC(ByVal cppriPickAndPlaceInfoToProcess As ObjectModel.Collection(Of PickAndPlaceRawInfo),
                                    ByVal ccmpProcessedComponents As ObjectModel.Collection(Of Component)
                                     ) As ObjectModel.Collection(Of Component)

        CAM.OnlyCurrentLayer = IsTrue

        'This loop will go through all of the components on list 
        'and send to be processed if it is a resistor, capacitor or inductor.
        Dim pri As PickAndPlaceRawInfo = Nothing

        Dim intRemaining As Integer = cppriPickAndPlaceInfoToProcess.Count
        Dim intRCount As Integer = 0
        Dim intCCount As Integer = 0
        Dim intLCount As Integer = 0

        'This If statement is for when the user either wants the default setting or wants to be sure all components
        'get converted.
        If SU.TurnConversionAnimationOff = True Then
            ' Background mode holds for the whole loop. It is set back to Interactive at the end
            ' and on both error paths in ConvertComponent.
            CAM.MessagesMode = "Background"
        Else
            CAM.MessagesMode = "Interactive"
        End If


        For pc = 0 To cppriPickAndPlaceInfoToProcess.Count - 1
            pri = cppriPickAndPlaceInfoToProcess.Item(pc)
            Dim Comp As New Component
            Comp.Origin_X = pri.Location_X
            Comp.Origin_Y = pri.Location_Y
            Comp.Reference = pri.REF
            Comp.Side = pri.SIDE
            Comp.Orientation = pri.ORIENTATION
            Comp.Footprint = pri.FOOTPRINT

            ' Matching is case-sensitive, so only references starting with upper-case R, C or L
            ' are considered. An empty reference throws here, outside the Try.
            Select Case Comp.Reference.Substring(0, 1)
                Case "R", "C", "L"
                    Dim blnProcess As Boolean = False

                    Try
                        ' The second character of the reference must parse as a number. "R12"
                        ' converts, while "RN1", "CR3" or a bare "R" throw and the row is skipped.
                        Dim dblValue As Double = CType(pri.REF.Substring(1, 1), Double)
                        Select Case pri.REF.Substring(0, 1)
                            Case "R"
                                If SU.AutoConvertResistors = True Then
                                    blnProcess = True
                                End If
                            Case "C"
                                If SU.AutoConvertCapacitors = True Then
                                    blnProcess = True
                                End If
                            Case "L"
                                If SU.AutoConvertInductors = True Then
                                    blnProcess = True
                                End If

                        End Select

                    Catch ex As Exception
                        blnProcess = False
                    End Try


                    'make sure that this component hasn't already been converted for pastemask, solder paste, stencil, solder mask
                    'or in another step in the process of converting export process format to Valor ready format.
                    If blnProcess = True Then
                        ' A reference already in the processed list is skipped, including ones
                        ' stored with Status "Error", so each reference is converted at most once
                        ' per list.
                        For Each ProcessedComp As Component In ccmpProcessedComponents
                            If ProcessedComp.Reference = pri.REF Then
                                blnProcess = False
                            End If
                        Next
                    End If

                    'make sure that this component needs to be processed before doing it.
                    If blnProcess = True Then

                        'Pick And Place layer MUST be visible for this to work
                        With CAM
                            .OnlyCurrentLayer = IsTrue
                            .CursorX = pri.Location_X
                            .CursorY = pri.Location_Y

                            ' Side matching ignores case. Any other side leaves the visible and
                            ' current layers unchanged, so the probes run on whatever layer was
                            ' current.
                            Select Case pri.SIDE.ToUpper
                                Case "T", "TOP"
                                    .MakeOnlyVisibleLayers(SU.StencilLayer_Top.ToString & "-" & SU.CopperLayer_Top.ToString)
                                    .CurrentLayer = SU.SolderPasteLayer_Top
                                Case "B", "BOTTOM"
                                    .MakeOnlyVisibleLayers(SU.StencilLayer_Bottom.ToString & "-" & SU.CopperLayer_Bottom.ToString)
                                    .CurrentLayer = SU.SolderPasteLayer_Bottom
                            End Select

                            Dim CursorX_FirstMove As Double = 0 'offset from the origin for the first pad
                            Dim CursorX_SecondMove As Double = 0 'distance to move for the second pad
                            Dim CursorPosition_FirstMove As Double = 0 'cursor position after the first move

                            'The first position is 5 mil from the origin.
                            'After this move, select the closest pad and then move across to check for a second pad
                            'a space away from the first pad.
                            Select Case .Units
                                ' The probe step is about 5 mil in the board's units; the mm and
                                ' cm values are 0.125 mm and 0.0125 cm. Any other unit string
                                ' leaves it at 0, so both probes start at the origin.
                                Case "inch"
                                    CursorX_FirstMove = 0.005
                                Case "mil"
                                    CursorX_FirstMove = 5
                                Case "mm"
                                    CursorX_FirstMove = 0.125
                                Case "cm"
                                    CursorX_FirstMove = 0.0125
                            End Select

                            ' Only 0, 90, 180, 270 and 360 degrees probe for pads. Any other angle
                            ' makes no new selection before ConvertComponent reads the selection
                            ' count.
                            Select Case Comp.Orientation
                                Case 0, 360
                                    .CursorX -= CursorX_FirstMove 'slightly to the left now for 0 degrees orientation
                                    CursorPosition_FirstMove = .CursorX  'need this value for later
                                    .SelectClosest("New")
                                    ' Whatever cursor position q SelectClosest leaves, this puts
                                    ' the second probe at 2*origin - q, the mirror of q through
                                    ' the component origin, so the opposite pad is probed. In mil:
                                    ' origin 1000, probe 995 and q 980 give 10 + 2*15 = 40, ending
                                    ' at 1020.
                                    CursorX_SecondMove = (2 * CursorX_FirstMove) + (2 * (CursorPosition_FirstMove - .CursorX)) 'should be a spot for the right pad to be selected
                                    .CursorX += CursorX_SecondMove
                                    .SelectClosest("Add")
                                Case 90
                                    .CursorY -= CursorX_FirstMove 'slightly to the bottom now for 90 degrees orientation
                                    CursorPosition_FirstMove = .CursorY  'need this value for later
                                    .SelectClosest("New")
                                    ' Same mirror rule along Y for 90 degrees: the second probe
                                    ' ends at 2*origin - q.
                                    CursorX_SecondMove = (2 * CursorX_FirstMove) + (2 * (CursorPosition_FirstMove - .CursorY)) 'should be a spot for the top pad to be selected
                                    .CursorY += CursorX_SecondMove
                                    .SelectClosest("Add")
                                Case 180
                                    .CursorX += CursorX_FirstMove 'slightly to the right now for 180 degrees orientation
                                    CursorPosition_FirstMove = .CursorX  'need this value for later
                                    .SelectClosest("New")
                                    ' The signs flip because the first probe went right, but the
                                    ' second probe still ends at 2*origin - q.
                                    CursorX_SecondMove = (2 * CursorX_FirstMove) + (2 * (.CursorX - CursorPosition_FirstMove)) 'should be a spot for the left pad to be selected
                                    .CursorX -= CursorX_SecondMove
                                    .SelectClosest("Add")
                                Case 270
                                    .CursorY += CursorX_FirstMove 'slightly to the up now for 270 degrees orientation
                                    CursorPosition_FirstMove = .CursorY  'need this value for later
                                    .SelectClosest("New")
                                    ' Same mirror rule along Y for 270 degrees.
                                    CursorX_SecondMove = (2 * CursorX_FirstMove) + (2 * (.CursorY - CursorPosition_FirstMove)) 'should be a spot for the bottom pad to be selected
                                    .CursorY -= CursorX_SecondMove
                                    .SelectClosest("Add")
                            End Select
                            ConvertComponent(Comp, ccmpProcessedComponents, cppriPickAndPlaceInfoToProcess)
                            Select Case pri.REF.Substring(0, 1).ToUpper
                                Case "R"
                                    intRCount += 1
                                Case "C"
                                    intCCount += 1
                                Case "L"
                                    intLCount += 1
                            End Select
                        End With
                    End If
            End Select
            intRemaining -= 1
            ' The progress string is "remaining|R|C|L" and is sent after every row, converted or
            ' not. After 3 of 10 rows with one resistor and two capacitors converted it reads
            ' "7|1|2|0".
            Dim strStencilValidatorValues As String = intRemaining.ToString
            strStencilValidatorValues &= "|" & intRCount.ToString
            strStencilValidatorValues &= "|" & intCCount.ToString
            strStencilValidatorValues &= "|" & intLCount.ToString

            SetStencilValidatorProperty("Values", strStencilValidatorValues)
        Next
        ' Restored only when the loop finishes; an exception inside the loop skips this.
        CAM.OnlyCurrentLayer = IsFalse
        CAM.MessagesMode = "Interactive"

        Return ccmpProcessedComponents

    End Function

    'NOTE this only works as of this moment if the PickAndPlace layer is actually visible as well as the Solder Paste layer is visible.
    Private Function AddComponentPins(ByVal C As Component, ByVal strLayerType As String) As Component
        'find lowest number layer that is not originial layer 
        With CAM
            .CrosshairDragged = IsFalse
            'the next line will give the next empty layer number. can be +, but not -.
            Dim intEmptyLayer As Integer = .GetHighestLoadedLayer + 1

            ' The selection is copied to a new layer above every loaded one, so pins can be picked
            ' and deleted there. That layer is removed at the end.
            .ReplicateSelected(intEmptyLayer)
            .MakeOnlyVisibleLayers(intEmptyLayer.ToString)
            .CurrentLayer = intEmptyLayer

            'get the footprint for the component.
            Select Case C.Reference.Substring(0, 1).ToUpper

                ' U and T references go to Add_IC_ComponentPins. Every other prefix, not only R, C
                ' and L, uses the corner-start RCL method.
                Case "U", "T"
                    C = Add_IC_ComponentPins(C, strLayerType)

                Case "R", "C", "L"
                    C = Add_RCL_ComponentPins(C, strLayerType)

                Case Else
                    C = Add_RCL_ComponentPins(C, strLayerType)

            End Select

            'While this does delete the layer the data is copied to, it doesn't output anything to screen 
            .LayerDelete(intEmptyLayer, "All", IsFalse)
        End With
        Return C
    End Function

    ''' <summary>
    ''' First* values are the lower-left corner of the component box and Second* the upper-right
    ''' corner. An origin of (1.0, 2.0) with size 0.2 x 0.1 gives (0.9, 1.95) and (1.1, 2.05).
    ''' </summary>
    Private Function Add_RCL_ComponentPins(ByVal C As Component, ByVal strLayerType As String) As Component
        'need to get the side the pin will be on
        Dim dblFirstPadMinimumExtentX As Double = C.Origin_X - C.Size_X / 2
        Dim dblFirstPadMinimumExtentY As Double = C.Origin_Y - C.Size_Y / 2
        Dim dblSecondPadMinimumExtentX As Double = C.Origin_X + C.Size_X / 2
        Dim dblSecondPadMinimumExtentY As Double = C.Origin_Y + C.Size_Y / 2

        '   YYYYYYY
        '   X     X
        '   XCCCXX $$$$$$
        '   X     X
        '   YYYYYYY

        'In the above diagram C is used to represent the component area,
        'The x and y areas on each side of the C's represent the pads.
        'The $ area represents the MouseX and MouseY location at confirmation.

        Dim strSelectionElements As String = ""
        Dim astrSelectionInfoParts() As String = Nothing
        Dim intPadCount As Integer = 0 'used for pad number
        With CAM
            ' Places the cursor on a corner of the component box chosen by ZeroDegreeOrientation,
            ' Orientation and OrientationDirection, so pad 1 is the pad nearest that corner.
            ' Values that match no case leave the cursor where it was.
            Select Case SU.ZeroDegreeOrientation
                Case "UpperLeft" 'this factor tells you which pad 
                    Select Case C.Orientation 'this factor is far more complex, it has to look at how much pentalogix has rotated it around 360 degrees and how we have conferred to rotate our board.
                        Case 0, 360
                            .CursorX = dblFirstPadMinimumExtentX
                            .CursorY = dblSecondPadMinimumExtentY
                        Case 90
                            Select Case SU.OrientationDirection
                                Case "CounterClockWise"
                                    .CursorX = dblFirstPadMinimumExtentX
                                    .CursorY = dblFirstPadMinimumExtentY
                                Case "ClockWise"
                                    .CursorX = dblSecondPadMinimumExtentX
                                    .CursorY = dblFirstPadMinimumExtentY
                            End Select
                        Case 180
                            .CursorX = dblFirstPadMinimumExtentX
                            .CursorY = dblFirstPadMinimumExtentY
                        Case 270
                            Select Case SU.OrientationDirection
                                Case "CounterClockWise"
                                    .CursorX = dblSecondPadMinimumExtentX
                                    .CursorY = dblFirstPadMinimumExtentY
                                Case "ClockWise"
                                    .CursorX = dblFirstPadMinimumExtentX
                                    .CursorY = dblFirstPadMinimumExtentY
                            End Select
                    End Select
                Case "LowerLeft" 'this factor tells you which pad 
                    Select Case C.Orientation 'this factor is far more complex, it has to look at how much pentalogix has rotated it around 360 degrees and how we have conferred to rotate our board.
                        Case 0, 360
                            .CursorX = dblFirstPadMinimumExtentX
                            .CursorY = dblFirstPadMinimumExtentY
                        Case 90
                            Select Case SU.OrientationDirection
                                Case "CounterClockWise"
                                    .CursorX = dblFirstPadMinimumExtentX
                                    .CursorY = dblFirstPadMinimumExtentY
                                Case "ClockWise"
                                    .CursorX = dblSecondPadMinimumExtentX
                                    .CursorY = dblSecondPadMinimumExtentY
                            End Select
                        Case 180
                            .CursorX = dblSecondPadMinimumExtentX
                            .CursorY = dblFirstPadMinimumExtentY
                        Case 270
                            Select Case SU.OrientationDirection
                                Case "CounterClockWise"
                                    .CursorX = dblSecondPadMinimumExtentX
                                    .CursorY = dblSecondPadMinimumExtentY
                                Case "ClockWise"
                                    .CursorX = dblFirstPadMinimumExtentX
                                    .CursorY = dblFirstPadMinimumExtentY
                            End Select
                    End Select

                Case "LowerRight" 'this factor tells you which pad 
                    Select Case C.Orientation 'this factor is far more complex, it has to look at how much pentalogix has rotated it around 360 degrees and how we have conferred to rotate our board.
                        Case 0, 360
                            .CursorX = dblSecondPadMinimumExtentX
                            .CursorY = dblFirstPadMinimumExtentY
                        Case 90
                            Select Case SU.OrientationDirection
                                Case "CounterClockWise"
                                    .CursorX = dblSecondPadMinimumExtentX
                                    .CursorY = dblSecondPadMinimumExtentY
                                Case "ClockWise"
                                    .CursorX = dblFirstPadMinimumExtentX
                                    .CursorY = dblFirstPadMinimumExtentY
                            End Select
                        Case 180
                            .CursorX = dblFirstPadMinimumExtentX
                            .CursorY = dblFirstPadMinimumExtentY
                        Case 270
                            Select Case SU.OrientationDirection
                                Case "CounterClockWise"
                                    .CursorX = dblFirstPadMinimumExtentX
                                    .CursorY = dblFirstPadMinimumExtentY
                                Case "ClockWise"
                                    .CursorX = dblFirstPadMinimumExtentX
                                    .CursorY = dblFirstPadMinimumExtentY
                            End Select
                    End Select

                Case "UpperRight" 'this factor tells you which pad 
                    Select Case C.Orientation 'this factor is far more complex, it has to look at how much pentalogix has rotated it around 360 degrees and how we have conferred to rotate our board.
                        Case 0, 360
                            .CursorX = dblSecondPadMinimumExtentX
                            .CursorY = dblSecondPadMinimumExtentY
                        Case 90
                            Select Case SU.OrientationDirection
                                Case "CounterClockWise"
                                    .CursorX = dblFirstPadMinimumExtentX
                                    .CursorY = dblFirstPadMinimumExtentY
                                Case "ClockWise"
                                    .CursorX = dblSecondPadMinimumExtentX
                                    .CursorY = dblFirstPadMinimumExtentY
                            End Select
                        Case 180
                            .CursorX = dblFirstPadMinimumExtentX
                            .CursorY = dblFirstPadMinimumExtentY
                        Case 270
                            Select Case SU.OrientationDirection
                                Case "CounterClockWise"
                                    .CursorX = dblSecondPadMinimumExtentX
                                    .CursorY = dblFirstPadMinimumExtentY
                                Case "ClockWise"
                                    .CursorX = dblFirstPadMinimumExtentX
                                    .CursorY = dblFirstPadMinimumExtentY
                            End Select
                    End Select
            End Select
            .SelectGlobalEx("New")
            strSelectionElements = .GetSelectionElementCounts
            If strSelectionElements <> "" Then
                ' The third comma-separated field of GetSelectionElementCounts is taken as the
                ' number of pads to pick. A non-numeric field throws.
                For i = 1 To CInt(strSelectionElements.Split(",")(2).Trim)
                    'locate pads in cam350 and keep track of information for pads
                    astrSelectionInfoParts = CStr(.SelectClosestAndInfo("New")).Split(",")

                    Dim Pad As Pad = GetPadDetailsFromSelection(astrSelectionInfoParts)
                    intPadCount += 1
                    Pad.PadNumber = intPadCount.ToString
                    Pad.PadType = strLayerType
                    C.Pads.Add(Pad)
                    ' Deleting each picked pad from the scratch layer makes the next SelectClosest
                    ' find a different pad. Pads are therefore numbered 1..n by nearness to the
                    ' start corner, and the source layer is never changed.
                    .DeleteSelected()
                Next i

            End If
        End With
        Return C
    End Function

    ''' <summary>
    ''' Picks and numbers the pads as Add_RCL_ComponentPins does. For an FPGA / BGA each pad of
    ''' strLayerType is also named from the grid: pad 1 is the A1 corner, a pad's row is the rank of
    ''' its distance from pad 1 along Y (along X at 90 and 270 degrees) and its column the rank along
    ''' the other axis, the labels coming from the selected pin profile.
    ''' </summary>
    Private Function Add_IC_ComponentPins(ByVal C As Component, ByVal strLayerType As String) As Component
        C = Add_RCL_ComponentPins(C, strLayerType)
        If SU.ICType <> "FPGA_BGA" Then Return C

        Dim cPads As ObjectModel.Collection(Of Pad) = GetPadCollection(C, strLayerType)
        Dim Pin1 As Pad = GetPadFromComponent(C, strLayerType, "1")
        Dim blnTurned As Boolean = (C.Orientation = 90 OrElse C.Orientation = 270)
        Dim dblRowDistances As New List(Of Double)
        Dim dblColumnDistances As New List(Of Double)
        For Each P As Pad In cPads
            Dim dblAlongX As Double = Math.Round(Math.Abs(P.Location_X - Pin1.Location_X), 6)
            Dim dblAlongY As Double = Math.Round(Math.Abs(P.Location_Y - Pin1.Location_Y), 6)
            dblRowDistances.Add(If(blnTurned, dblAlongX, dblAlongY))
            dblColumnDistances.Add(If(blnTurned, dblAlongY, dblAlongX))
        Next
        Dim dblRowRanks As List(Of Double) = dblRowDistances.Distinct.OrderBy(Function(d) d).ToList
        Dim dblColumnRanks As List(Of Double) = dblColumnDistances.Distinct.OrderBy(Function(d) d).ToList
        Dim astrRowNames() As String = GetFPGARowOrColumnArray(SU.SelectedPinProfile, "Row")
        Dim astrColumnNames() As String = GetFPGARowOrColumnArray(SU.SelectedPinProfile, "Column")

        For i As Integer = 0 To cPads.Count - 1
            Dim strRow As String = astrRowNames(dblRowRanks.IndexOf(dblRowDistances(i)))
            Dim strColumn As String = astrColumnNames(dblColumnRanks.IndexOf(dblColumnDistances(i)))
            cPads(i).PadName = If(SU.ColumnOrRowFirst = "Column", strColumn & strRow, strRow & strColumn)
        Next
        Return C
    End Function

    ''' <summary>
    ''' The first pad matching both type and number wins. With no match, a new Pad with Status
    ''' "Error" is returned, never Nothing.
    ''' </summary>
    Private Function GetPadFromComponent(ByVal C As Component, ByVal strPadType As String, ByVal strPadNumber As String) As Pad
        Dim P As Pad
        Dim ErrorPad As New Pad
        ErrorPad.Status = "Error"
        For Each P In C.Pads
            If P.PadType = strPadType AndAlso P.PadNumber = strPadNumber Then
                Return P
            End If
        Next
        'if the pad for were not found we need to return an error.
        Return ErrorPad
    End Function

    Private Function GetPadDetailsFromSelection(ByVal astrSelectionInfoParts() As String) As Pad
        Dim P As New Pad
        ' Field 1 holds the D code with a one-letter prefix, so "D23" gives 23. A missing field
        ' throws here, before the Try.
        Dim strDCodeInfo As String = astrSelectionInfoParts(1).Trim


        Dim intDCode As Integer = 0
        Dim strShapeInfo As String 'This will be used to break down the D code information into other values
        Dim astrShapeInfoParts() As String 'This is used to split the shape information apart.
        With CAM
            Try


                'Remove the leading letter.
                strDCodeInfo = strDCodeInfo.Substring(1, strDCodeInfo.Length - 1)
                intDCode = CInt(strDCodeInfo)
                P.DCode = intDCode
                ' The pad location is the cursor position left by SelectClosestAndInfo, not a
                ' value parsed from the info string.
                P.Location_X = .CursorX
                P.Location_Y = .CursorY
                strShapeInfo = .DCodeShape(intDCode)
                P.Shape = strShapeInfo
                'Circle D3,R0.032 to XXX

                'Square D4,S0.081 to XXX

                'Oblong D5,O0.012 X 0.099
                'Oblong D5,O0.012 Y 0.034

                'rectangle D6,R0.08 X 0.04 to XXX

                'sample string
                '   D23,R0.006 X 0.059
                'split along the , then handle each case.
                'datatypes are S for square, R for rectangle, O for oblong, M for marco, and C for circle.
                'Circles are easy, square is basic case for R where the X and Y value are the same.
                'Oblongs are also simple since it still has X or Y values, but you need to select the appropriate size.

                astrShapeInfoParts = strShapeInfo.Split(",")


                ' Field 0 of DCodeShape is the shape letter. Later fields are read as name=value,
                ' and only the text after "=" is kept. A string shaped like "R,X=0.08,Y=0.04"
                ' gives Size_X 0.08 and Size_Y 0.04.
                Select Case astrShapeInfoParts(0).Trim
                    Case "R", "S", "O", "C", "M"
                        Dim strShapeParts() As String = astrShapeInfoParts(1).Trim.Split("=")
                        Select Case astrShapeInfoParts(0).Trim
                            ' Circles and squares carry one size, which is copied to both axes.
                            Case "C", "S"
                                'This is easy the x and y values are the same.
                                P.Size_X = strShapeParts(1).Trim
                                P.Size_Y = P.Size_X
                            ' Macros skip field 1 and take X from field 2 and Y from field 3.
                            Case "M"
                                'first is X second is profilename third is Y
                                'first get part two.
                                strShapeParts = astrShapeInfoParts(2).Trim.Split("=")
                                P.Size_X = strShapeParts(1).Trim
                                'now for Y.
                                Dim strTempSizeParts() As String = astrShapeInfoParts(3).Trim.Split("=")
                                P.Size_Y = strTempSizeParts(1).Trim
                            Case Else
                                'This is default case which handles rectangles and oblongs, which have X and Y values.
                                'These work the same way except for orientation and must eventually be handled in their proper 
                                'parts of the code.
                                'text after first "=" is x value for rectangle
                                P.Size_X = strShapeParts(1).Trim
                                'text after second "=" is y value for rectangle
                                Dim strTempSizeParts() As String = astrShapeInfoParts(2).Trim.Split("=")
                                P.Size_Y = strTempSizeParts(1).Trim
                        End Select
                    ' An unknown shape letter returns a pad with Status "Error" and no size.
                    Case Else
                        MessageBox.Show("Additional cases need to be handled in MainForm; GetPadCollectionFromDataOnLayer", "Alert to Programmer!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        P.Status = "Error"
                        Return P
                End Select

            Catch ex As Exception

                ' Any malformed field (no "=", too few parts, a non-numeric size) ends here.
                ' AddComponentPins still numbers and adds the error pad.
                MessageBox.Show(ex.Message)
                P.Status = "Error"
                Return P
            End Try
        End With
        Return P
    End Function

    ''' <summary>
    ''' Builds a component from a raw row plus the bounding box of the current selection, then
    ''' collects its pads on the paste, stencil and mask layers of its side.
    ''' </summary>
    Private Function GetComponentFromPickAndPlaceRawInfo(ByVal PPRI As PickAndPlaceRawInfo) As Component
        'get the selected information for the x,y and shape info from CAM350
        Dim strSelectionDimensions As String
        Dim astrSelectionDimensions() As String
        Dim MinX As Double = 0
        Dim MinY As Double = 0
        Dim MaxX As Double = 0
        Dim MaxY As Double = 0
        Dim Comp As New Component
        Comp.Origin_X = PPRI.Location_X
        Comp.Origin_Y = PPRI.Location_Y
        Comp.Reference = PPRI.REF
        Comp.Orientation = PPRI.ORIENTATION
        Comp.Side = PPRI.SIDE
        Comp.Footprint = PPRI.FOOTPRINT

        ' GetSelectionDimensions gives "minX,minY,maxX,maxY" of the current selection. On a parse
        ' failure the component comes back with Status "Error", no size and no pads.
        strSelectionDimensions = CAM.GetSelectionDimensions(IsFalse, IsTrue)
        astrSelectionDimensions = strSelectionDimensions.Split(",")
        Try
            MinX = CDbl(astrSelectionDimensions(0).Trim)
            MinY = CDbl(astrSelectionDimensions(1).Trim)
            MaxX = CDbl(astrSelectionDimensions(2).Trim)
            MaxY = CDbl(astrSelectionDimensions(3).Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Comp.Status = "Error"
            Return Comp
        End Try
        'Round for some reason some values come out like -3.00000073518798
        '6 decimal places is enough accuracy, lets keep it that way
        Comp.Size_X = Math.Round(MaxX - MinX, 6)
        ' For example, MaxY 0.0105 and MinY -0.029325 give Size_Y 0.039825.
        Comp.Size_Y = Math.Round(MaxY - MinY, 6)
        'get the selected information for the x,y and shape info from CAM350
        'Ref 1
        'LowerLeftY -0.029325 LowerLeftY -0.029325  LowerLeftY -0.029325 LowerLeftY -0.029325 
        'UpperRightY 0.0105 UpperRightY 0.0105  UpperRightY 0.0105 UpperRightY 0.0105 
        Select Case Comp.Side.ToUpper
            ' Order matters: each select call sets the layer and selection that the following
            ' AddComponentPins copies. All three layers' pads land in one Pads list, told apart by
            ' PadType. Any side other than T, TOP, B or BOTTOM gets no pads.
            Case "T", "TOP"
                'need to find the pads on the layer for this component.
                'Paste, Stencil, and solder mask layers for Each
                SelectComponentPadsOnLayer(Comp, "SPU")
                AddComponentPins(Comp, "SPU")
                SelectComponentPadsOnLayer(Comp, "STU")
                AddComponentPins(Comp, "STU")
                SelectComponentPadsOnLayer(Comp, "MSU")
                AddComponentPins(Comp, "MSU")
            Case "B", "BOTTOM"
                'Paste, Stencil, and solder mask layers for Each
                SelectComponentPadsOnLayer(Comp, "SPL")
                AddComponentPins(Comp, "SPL")
                SelectComponentPadsOnLayer(Comp, "STL")
                AddComponentPins(Comp, "STL")
                SelectComponentPadsOnLayer(Comp, "MSL")
                AddComponentPins(Comp, "MSL")
        End Select

        ' Leaves solder paste current, with stencil also visible, for whatever runs next.
        Select Case Comp.Side.ToUpper
            Case "T", "TOP"
                'Use the solder paste layer (also makes the stencil layer visible in order to clean up the solder paste.
                With CAM
                    .MakeOnlyVisibleLayers(SU.StencilLayer_Top.ToString & "-" & SU.SolderPasteLayer_Top.ToString)
                    .CurrentLayer = SU.SolderPasteLayer_Top
                End With
            Case "B", "BOTTOM"
                'Use the solder paste layer (also makes the stencil layer visible in order to clean up the solder paste.
                With CAM
                    .MakeOnlyVisibleLayers(SU.StencilLayer_Bottom.ToString & "-" & SU.SolderPasteLayer_Bottom.ToString)
                    .CurrentLayer = SU.SolderPasteLayer_Bottom
                End With
        End Select

        Return Comp
    End Function

    ''' <summary>
    ''' Selects everything inside the component box on one layer and records the count for that
    ''' layer type. The layer stays visible, current and selected for AddComponentPins.
    ''' </summary>
    Private Function SelectComponentPadsOnLayer(ByVal C As Component, ByVal strLayerType As String) As Component
        Dim MinX As Double = 0
        Dim MinY As Double = 0
        Dim MaxX As Double = 0
        Dim MaxY As Double = 0
        With CAM
            'make only the layer for the layer type visible and current.
            Select Case strLayerType
                Case "SPU"
                    .MakeOnlyVisibleLayers(SU.SolderPasteLayer_Top.ToString)
                    .CurrentLayer = SU.SolderPasteLayer_Top
                Case "SPL"
                    .MakeOnlyVisibleLayers(SU.SolderPasteLayer_Bottom.ToString)
                    .CurrentLayer = SU.SolderPasteLayer_Bottom
                Case "STU"
                    .MakeOnlyVisibleLayers(SU.StencilLayer_Top.ToString)
                    .CurrentLayer = SU.StencilLayer_Top
                Case "STL"
                    .MakeOnlyVisibleLayers(SU.StencilLayer_Bottom.ToString)
                    .CurrentLayer = SU.StencilLayer_Bottom
                Case "MSU"
                    .MakeOnlyVisibleLayers(SU.SolderMaskLayer_Top.ToString)
                    .CurrentLayer = SU.SolderMaskLayer_Top
                Case "MSL"
                    .MakeOnlyVisibleLayers(SU.SolderMaskLayer_Bottom.ToString)
                    .CurrentLayer = SU.SolderMaskLayer_Bottom
                ' An unknown layer type returns before anything is selected, so the previous
                ' selection stays in place.
                Case Else
                    MessageBox.Show("Additional cases need to be handled in ComponentCreator; SelectComponentPadsOnLayer.", "Alert to Programmer!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    C.Status = "Error"
                    Return C
            End Select

            .OnlyCurrentLayer = IsTrue

            ' The box is the measured component size centred on the pick-and-place origin and
            ' rounded to 6 decimals. Origin 1.0 and Size_X 0.04 give 0.98 to 1.02.
            MinX = Math.Round(C.Origin_X - C.Size_X / 2, 6)
            MaxX = Math.Round(C.Origin_X + C.Size_X / 2, 6)
            MinY = Math.Round(C.Origin_Y - C.Size_Y / 2, 6)
            MaxY = Math.Round(C.Origin_Y + C.Size_Y / 2, 6)


            .Select("New", MinX, MinY, MaxX, MaxY)

            Dim strSelectionElements As String = .GetSelectionElementCounts


            ' An empty count string means nothing lies in the box, so that layer's quantity is
            ' recorded as 0 rather than left unset.
            If strSelectionElements = "" Then
                Select Case strLayerType
                    Case "SPU"
                        C.PadQty_SolderPaste_Upper = 0
                    Case "SPL"
                        C.PadQty_SolderPaste_Lower = 0
                    Case "STU"
                        C.PadQty_Stencil_Upper = 0
                    Case "STL"
                        C.PadQty_Stencil_Lower = 0
                    Case "MSU"
                        C.PadQty_SolderMask_Upper = 0
                    Case "MSL"
                        C.PadQty_SolderMask_Lower = 0
                End Select

                Return C
            Else
                Dim pads() As String = strSelectionElements.Split(",")
                'record the number of pads on the scren.
                Dim intNumberOfPads As Integer = 0
                intNumberOfPads = CInt(pads(2).Trim)
                'continue doing this for each desired layer.
                Select Case strLayerType
                    Case "SPU"
                        C.PadQty_SolderPaste_Upper = intNumberOfPads
                    Case "SPL"
                        C.PadQty_SolderPaste_Lower = intNumberOfPads
                    Case "STU"
                        C.PadQty_Stencil_Upper = intNumberOfPads
                    Case "STL"
                        C.PadQty_Stencil_Lower = intNumberOfPads
                    Case "MSU"
                        C.PadQty_SolderMask_Upper = intNumberOfPads
                    Case "MSL"
                        C.PadQty_SolderMask_Lower = intNumberOfPads
                End Select

            End If

        End With
        Return C
    End Function
    Public Sub AdjustZoomLevel(ByVal dblPercentAboveFrame As Double)
        'To increase the frame size first get the selected dimensions and then add a distance around it,
        'based on the larger side of the selection. Set the frame size and then do the zoom for frame.

        Dim MinX As Double = 0
        Dim MinY As Double = 0
        Dim MaxX As Double = 0
        Dim MaxY As Double = 0

        'get the selected information for the x,y and shape info from CAM350
        'Ref 1
        'LowerLeftY -0.029325 LowerLeftY -0.029325  LowerLeftY -0.029325 LowerLeftY -0.029325 
        'UpperRightY 0.0105 UpperRightY 0.0105  UpperRightY 0.0105 UpperRightY 0.0105

        Dim strSelectionDimensions As String
        Dim astrSelectionDimensions() As String

        With CAM
            strSelectionDimensions = .GetSelectionDimensions(IsFalse, IsTrue)
            astrSelectionDimensions = strSelectionDimensions.Split(",")
            ' Needs a current selection. If its dimensions cannot be parsed, the zoom is left
            ' unchanged.
            Try
                MinX = CDbl(astrSelectionDimensions(0).Trim)
                MinY = CDbl(astrSelectionDimensions(1).Trim)
                MaxX = CDbl(astrSelectionDimensions(2).Trim)
                MaxY = CDbl(astrSelectionDimensions(3).Trim)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try

            'Adjust the screen values for zoom 
            'by taking the max value for X and Y and using this distance as the distance between the
            'component and query.


            Dim dblXDistance As Double = 0
            Dim dblYDistance As Double = 0
            dblXDistance = MaxX - MinX
            dblYDistance = MaxY - MinY
            'The distance added on each side is based on the larger of the width or height of the component
            'and is half of the given percentage of that distance.
            Dim dblDistanceToUse As Double = 0
            Dim dblDistance As Double = 0


            dblDistanceToUse = Math.Max(dblXDistance, dblYDistance)
            ' Half the percentage of the larger side is added on every side. A 0.04 x 0.02
            ' selection at 50 percent gets 0.04*50/200 = 0.01 per side, so the frame is 0.06 by
            ' 0.04.
            dblDistance = (dblDistanceToUse * dblPercentAboveFrame) / (2 * 100)
            Dim strFrame As String = ""
            strFrame = CStr(Math.Round(MinX - dblDistance, 6))
            strFrame = strFrame & ", " & CStr(Math.Round(MinY - dblDistance, 6))
            strFrame = strFrame & ", " & CStr(Math.Round(MaxX + dblDistance, 6))
            strFrame = strFrame & ", " & CStr(Math.Round(MaxY + dblDistance, 6))
            ' Frame takes "minX, minY, maxX, maxY".
            .Frame = strFrame
            .ZoomOnFrame()
        End With
    End Sub
    ''' <summary>
    ''' Requires a selection on the current layer. Appends either the fully read component or C
    ''' marked "Error", and returns the same collection it was given.
    ''' </summary>
    Public Function ConvertComponent(ByVal C As Component,
                                     ByVal ccmpProcessedComponents As ObjectModel.Collection(Of Component),
                                     ByVal cppriComponentsToBeProcessed As ObjectModel.Collection(Of PickAndPlaceRawInfo)
                                      ) As ObjectModel.Collection(Of Component)
        'This factor is important in situation where component is rotated 90 or 270 degrees.
        'The rotational factor can either be clockwise or counterclockwise

        With CAM

            'The difference in location between the x values for pads in 
            'component;PIN1 is -0.029325 - 0.000675 = -0.03 
            'i.e. MinX of PAD on upper right - MinX of the pad on the lower right
            'the difference from left to right pad for x is 0.03203
            'LowerLeftX 0.000675 LowerLeftX 0.000675 LowerLeftX 0.000675 LowerLeftX 0.000675 
            'UpperRightX 0.03273 UpperRightX 0.03273 UpperRightX 0.03273 UpperRightX 0.03273
            'the difference between the left and right pad is 0.03143 for Y, roughly the same distance
            'as between the two pkins in the X direction.
            'The pads are always 0.0106 from top to bottom or from left to right
            .OnlyCurrentLayer = IsTrue

            'This values is made equal to the strings value or an empty strings and checked below.
            Dim strSelectionElements As String = CStr(.GetSelectionElementCounts) 'This value should give the whole layers selections


            ' Empty counts mean nothing is selected, so the probes must have picked at least one
            ' item.
            If strSelectionElements <> "" Then
                Dim PPRI As PickAndPlaceRawInfo = Nothing
                ' The component is rebuilt from the raw row, not from C, so Bottom rows get their
                ' X mirrored here.
                PPRI = FindRawInfoForREF(C.Reference, cppriComponentsToBeProcessed)

                Dim Comp As Component
                Comp = GetComponentFromPickAndPlaceRawInfo(PPRI)
                'Check that error was not returned from GetComponentFromPickAndPlaceRawInfo 
                If Comp.Status <> "Error" Then
                    ccmpProcessedComponents.Add(Comp)

                Else
                    MessageBox.Show("An error occured while trying to retrieve" & vbCrLf & _
                                    "the info for component """ & Comp.Reference & """.", _
                                    "Component Retrieval Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    .MessagesMode = "Interactive"
                    ' The failed component is still added so later duplicate checks skip it.
                    C.Status = "Error"
                    ccmpProcessedComponents.Add(C)
                    Return ccmpProcessedComponents


                End If
            Else
                MessageBox.Show("Nothing selected." & vbCrLf & vbCrLf & _
                                "Please select the pads associated with " & C.Reference & ".", _
                                "Nothing Selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
                .MessagesMode = "Interactive"
                C.Status = "Error"
                ccmpProcessedComponents.Add(C)
                Return ccmpProcessedComponents
            End If

            .OnlyCurrentLayer = IsFalse
        End With
        Return ccmpProcessedComponents
    End Function

    Public Function FindRawInfoForREF(ByVal strRef As String, ByVal ccpriPickAndPlaceInfo As ObjectModel.Collection(Of PickAndPlaceRawInfo)) As PickAndPlaceRawInfo
        Dim dblTempDetermineX As Double = 0
        For Each PPRI As PickAndPlaceRawInfo In ccpriPickAndPlaceInfo
            If PPRI.REF = strRef Then
                ' Only the exact text "Bottom" is mirrored; "B" or "BOTTOM" keeps its X. The
                ' mirror line is BoardCenter_X, so a centre of 2.0 and X of 2.5 give 1.5.
                If PPRI.SIDE = "Bottom" Then 'need to swap the x values to make it match the top values for this raw info.
                    dblTempDetermineX = PPRI.Location_X - m_BoardCenter_X
                    PPRI.Location_X = m_BoardCenter_X - dblTempDetermineX
                End If
                Return PPRI
            End If
        Next
        ' An unknown reference yields a new, empty raw info rather than Nothing.
        Return New PickAndPlaceRawInfo
    End Function

    Public Function GetComponentFromCollection(ByVal strReference As String, ByVal ccmpProcessedComponents As ObjectModel.Collection(Of Component)) As Component
        For Each C As Component In ccmpProcessedComponents
            If C.Reference = strReference Then
                Return C
            End If
        Next
        ' The first match by reference is returned, else a new empty Component.
        Return New Component
    End Function

    ''' <summary>
    ''' PadType is the layer code given to AddComponentPins, for example "SPU" for top paste.
    ''' </summary>
    Public Function GetPadCollection(ByVal C As Component, ByVal strPadType As String) As ObjectModel.Collection(Of Pad)
        Dim cPads As New ObjectModel.Collection(Of Pad)
        For Each P As Pad In C.Pads
            If P.PadType = strPadType Then
                cPads.Add(P)
            End If
        Next
        Return cPads
    End Function
#Region "PickAndPlaceSetups"
    'First a function to return the setup names
    Public Function GetPickAndPlaceSetups() As ObjectModel.Collection(Of PickAndPlaceSetup)
        Dim PPS As PickAndPlaceSetup
        ' The list is rebuilt from settings on every call, so entries not written to settings are
        ' dropped.
        If m_PickAndPlaceSetups.Count <> 0 Then
            m_PickAndPlaceSetups.Clear()
        End If

        If My.Settings.PickAndPlaceSetups IsNot Nothing Then
            For Each setup As String In My.Settings.PickAndPlaceSetups
                ' Each stored setup is "name|header|first
                ' row|ref|x|y|orientation|side|separator|has header", followed by optional
                ' "key~value" fields.
                Dim arrData() As String = setup.Split("|")

                ' Re-reads the entry by name. With duplicate names, later entries overwrite
                ' earlier ones field by field, and every copy gets the merged result.
                PPS = GetPickAndPlaceSetup(arrData(0).Trim)
                m_PickAndPlaceSetups.Add(PPS)
            Next
        Else
            ' The new empty collection is not saved here.
            My.Settings.PickAndPlaceSetups = New System.Collections.Specialized.StringCollection
        End If
        Return m_PickAndPlaceSetups
    End Function

    'Next function to get the values from My.Settings
    Public Function GetPickAndPlaceSetup(ByVal strPickAndPlaceSetupName As String) As PickAndPlaceSetup
        Dim PPS As New PickAndPlaceSetup
        ' My.Settings.PickAndPlaceSetups must not be Nothing; GetPickAndPlaceSetups creates it
        ' when missing. An unknown name returns a setup with default values and no Name.
        For Each setup As String In My.Settings.PickAndPlaceSetups
            Dim arrData() As String = setup.Split("|")
            If arrData(0).Trim = strPickAndPlaceSetupName Then
                'We now have the correct setup in the arrData so parse it for each value.
                PPS.Name = arrData(0).Trim
                ' A bad value stops parsing at that field, so later fixed fields keep their
                ' defaults. The extra fields are still read.
                Try
                    PPS.Header = arrData(1).Trim.Replace(ChrW(166), "|")
                    PPS.FirstRow = arrData(2).Trim.Replace(ChrW(166), "|")

                    PPS.ReferenceIndex = CInt(arrData(3).Trim)
                    PPS.XIndex = CInt(arrData(4).Trim)
                    PPS.YIndex = CInt(arrData(5).Trim)
                    PPS.OrientationIndex = CInt(arrData(6).Trim)
                    PPS.SideIndex = CInt(arrData(7).Trim)
                    PPS.SeparationCharacter = arrData(8).Trim
                    PPS.HasHeaderRow = CBool(arrData(9).Trim)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                'for each additional setting set it.
                'all settings are of two parts x~5 (up to x some number). 
                If arrData.GetUpperBound(0) > 9 Then
                    ' Only "Footprint" is known; "Footprint~5" sets FootprintIndex to 5.
                    For ii = 10 To arrData.GetUpperBound(0)
                        Dim arrAttributes() As String = arrData(ii).Split("~")
                        Select Case arrAttributes(0).Trim
                            Case "Footprint"
                                Try
                                    PPS.FootprintIndex = CInt(arrAttributes(1).Trim)
                                Catch ex As Exception
                                    MessageBox.Show(ex.Message)
                                End Try
                            Case Else
                                MessageBox.Show("Additional cases need to be handled in PickAndPlaceIdentify; GetPickAndPlaceSetup", "Alert to Programmer!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Select
                    Next
                End If

            End If
        Next

        Return PPS
    End Function
    Public Function GetFPGARowOrColumnArray(ByVal strProfileName As String, ByVal strRowOrColumn As String) As String()
        Dim strReturnedArray() As String = Nothing
        ' Each profile splits on "_" into name (part 0), column labels (part 2) and row labels
        ' (part 4), each "|"-separated. The last matching profile wins. No match, or a value other
        ' than "Row" or "Column", returns Nothing.
        For Each strProfileInfo As String In SU.FPGA_BGA_PinNumbering
            Dim strParts() As String = strProfileInfo.Split("_")
            If strParts(0).Trim = strProfileName Then
                'get the string or row/column depending on which is asked for. 
                Select Case strRowOrColumn
                    Case "Row"
                        strReturnedArray = strParts(4).Trim.Split("|")
                    Case "Column"
                        strReturnedArray = strParts(2).Trim.Split("|")
                End Select
            End If
        Next
        Return strReturnedArray
    End Function

    Public Delegate Sub SetStencilValidatorProperty_EventHandler(sender As Object, e As SetStencilValidatorProperty_EventArgs)

    Public Event SetStencilValidatorProperty_Event As SetStencilValidatorProperty_EventHandler
    ''' <summary>
    ''' With no handler attached this does nothing. Handlers receive the name and value, for example
    ''' "Values" and "7|1|2|0".
    ''' </summary>
    Public Sub SetStencilValidatorProperty(ByVal PropertyToSet As String,
                                      ByVal PropertyValue As String)

        'Raise the event
        RaiseEvent SetStencilValidatorProperty_Event(Me, New SetStencilValidatorProperty_EventArgs(PropertyToSet, PropertyValue))

    End Sub

    Public Class SetStencilValidatorProperty_EventArgs : Inherits System.ComponentModel.CancelEventArgs
        Private m_PropertyToSet As String
        Private m_PropertyValue As String

        Public Sub New(ByVal PropertyToSet As String,
                       ByVal PropertyValue As String)
            m_PropertyToSet = PropertyToSet
            m_PropertyValue = PropertyValue
        End Sub

        Public ReadOnly Property PropertyToSet() As String
            Get
                Return m_PropertyToSet
            End Get
        End Property

        Public ReadOnly Property PropertyValue() As String
            Get
                Return m_PropertyValue
            End Get
        End Property

    End Class

#End Region
End Class

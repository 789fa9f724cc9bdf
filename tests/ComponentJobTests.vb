Imports System.Collections.ObjectModel
Imports FENRIREL.WGAssembly

''' <summary>
''' The component jobs, run through ComponentCreator and MyCAMClasses as the library links them to
''' the CAM stand-in, on the board in tests/board (layers 1-4 bottom, 5-8 top: Copper, Paste,
''' SolderMask, Stencil), whose files each number their apertures from D10, as CAD programs do.
''' </summary>
Public Class ComponentJobTests

    ''' <summary>
    ''' Layer roles follow the board's file order: bottom Copper, Paste, SolderMask and Stencil are
    ''' layers 1 to 4, and the top ones are 5 to 8. A role pointing at the wrong layer would pick up
    ''' the wrong kind of pad. All three auto conversions are on, because the first test expects R,
    ''' C and L rows to come back as components.
    ''' </summary>
    Private Shared Function Creator() As ComponentCreator
        Dim CC As New ComponentCreator With {.CallingProgramName = "CAMMaster"}
        With CC.SU
            .CopperLayer_Top = 5 : .SolderPasteLayer_Top = 6 : .SolderMaskLayer_Top = 7 : .StencilLayer_Top = 8
            .CopperLayer_Bottom = 1 : .SolderPasteLayer_Bottom = 2 : .SolderMaskLayer_Bottom = 3 : .StencilLayer_Bottom = 4
            .AutoConvertResistors = True : .AutoConvertCapacitors = True : .AutoConvertInductors = True
            ' The expected pad positions and numbers below are written for this orientation setup.
            ' The pin profile theory changes ZeroDegreeOrientation to UpperLeft before it
            ' converts.
            .ZeroDegreeOrientation = "LowerLeft" : .OrientationDirection = "CounterClockWise"
        End With
        Return CC
    End Function

    ''' <summary>
    ''' Selects the top paste pads whose centres lie in the window, as the user does in the CAM
    ''' program.
    ''' </summary>
    Private Shared Sub SelectOnTopPaste(CC As ComponentCreator, X1 As Double, Y1 As Double, X2 As Double, Y2 As Double)
        CC.CAM.OnlyCurrentLayer = 1
        CC.CAM.CurrentLayer = 6
        CC.CAM.Select("New", X1, Y1, X2, Y2)
    End Sub

    ''' <summary>
    ''' A side of "Top" is the default; callers pass "B" for a bottom row.
    ''' </summary>
    Private Shared Function Row(strRef As String, dblX As Double, dblY As Double, dblOrientation As Double, Optional strSide As String = "Top") As PickAndPlaceRawInfo
        Return New PickAndPlaceRawInfo With {.REF = strRef, .Location_X = dblX, .Location_Y = dblY, .ORIENTATION = dblOrientation, .SIDE = strSide}
    End Function

    ''' <summary>
    ''' Formatting uses the invariant culture, so doubles print with a point on any machine and the
    ''' expected strings match.
    ''' </summary>
    Private Shared Function Describe(P As Pad) As String
        Return String.Format(Globalization.CultureInfo.InvariantCulture, "{0} {1} D{2} {3},{4} {5}x{6}", P.PadType, P.PadNumber, P.DCode, P.Location_X, P.Location_Y, P.Size_X, P.Size_Y)
    End Function

    <Fact>
    Public Sub AutoConvertRandC_BuildsEachResistorCapacitorAndInductorWithItsPads()
        Dim CC As ComponentCreator = Creator()
        Dim cProgress As New List(Of String)
        ' Each raise of the event carries "remaining|R|C|L" as its value. The list records every
        ' raise in order.
        AddHandler CC.SetStencilValidatorProperty_Event, Sub(s, e) cProgress.Add(e.PropertyToSet & "=" & e.PropertyValue)
        ' The rows mix in an RN1 and a U1 that are not expected back, a bottom R2 marked "B", and
        ' a repeated R1.
        Dim cRows As New Collection(Of PickAndPlaceRawInfo) From {
            Row("R1", 1.0, 1.0, 0), Row("RN1", 2.5, 1.0, 0), Row("C1", 1.5, 1.0, 90), Row("L1", 2.0, 1.0, 180),
            Row("U1", 1.0, 2.0, 0), Row("R2", 3.0, 1.0, 0, "B"), Row("R1", 1.0, 1.0, 0)}

        Dim cDone As Collection(Of Component) = CC.AutoConvertRandC(cRows, New Collection(Of Component))

        ' RN1, U1 and the second R1 give no component. The bottom R2 comes last, in row order.
        Assert.Equal({"R1", "C1", "L1", "R2"}, cDone.Select(Function(c) c.Reference))
        ' One raise per row, skipped rows included. The remaining count falls from 6 to 0 over the
        ' seven rows, while R, C and L only rise on converted rows: RN1 leaves 1|0|0, C1 gives
        ' 1|1|0, L1 gives 1|1|1, U1 changes nothing, R2 gives 2|1|1, and the repeated R1 changes
        ' nothing.
        Assert.Equal({"Values=6|1|0|0", "Values=5|1|0|0", "Values=4|1|1|0", "Values=3|1|1|1", "Values=2|1|1|1", "Values=1|2|1|1", "Values=0|2|1|1"}, cProgress)
        Dim R1 As Component = cDone(0)
        Assert.Equal("OK", R1.Status)
        ' The size is the outline of the paste pads. They sit at 0.97 and 1.03 and are 0.03 wide,
        ' so X runs from 0.955 to 1.045, giving 0.09. The height is one pad's 0.04.
        Assert.Equal({0.09, 0.04}, {R1.Size_X, R1.Size_Y})
        Assert.Equal({2, 2, 2}, {R1.PadQty_SolderPaste_Upper, R1.PadQty_Stencil_Upper, R1.PadQty_SolderMask_Upper})
        Assert.Equal({"SPU 1 D10 0.97,1 0.03x0.04", "SPU 2 D10 1.03,1 0.03x0.04",
                      "STU 1 D23 0.97,1 0.026x0.036", "STU 2 D23 1.03,1 0.026x0.036",
                      "MSU 1 D19 0.97,1 0.036x0.046", "MSU 2 D19 1.03,1 0.036x0.046"}, R1.Pads.Select(AddressOf Describe))
        ' At 90 degrees the pads of C1 lie along Y, and their paste sizes are swapped to 0.04 x
        ' 0.03.
        Assert.Equal({"SPU 1 D16 1.5,0.97 0.04x0.03", "SPU 2 D16 1.5,1.03 0.04x0.03"}, CC.GetPadCollection(cDone(1), "SPU").Select(AddressOf Describe))
        ' At 180 degrees pad 1 of L1 is on the right (2.04), where R1 at 0 degrees has pad 1 on
        ' the left.
        Assert.Equal({"STU 1 D25 2.04,1 0.045x0.05", "STU 2 D25 1.96,1 0.045x0.05"}, CC.GetPadCollection(cDone(2), "STU").Select(AddressOf Describe))
        ' The bottom row's pads carry the lower types (SPL, STL, MSL) and come from layers 2, 4
        ' and 3.
        Assert.Equal({"SPL 1 D10 2.97,1 0.03x0.04", "SPL 2 D10 3.03,1 0.03x0.04", "STL 1 D12 2.97,1 0.026x0.036", "STL 2 D12 3.03,1 0.026x0.036",
                      "MSL 1 D11 2.97,1 0.036x0.046", "MSL 2 D11 3.03,1 0.036x0.046"}, cDone(3).Pads.Select(AddressOf Describe))
        Assert.Equal(8, CC.CAM.GetHighestLoadedLayer)
    End Sub

    <Theory>
    <InlineData("Row", "A1 A2 A3 B1 B2 B3")>
    <InlineData("Column", "1A 2A 3A 1B 2B 3B")>
    Public Sub ConvertComponent_NumbersAnICsSelectedPadsAndNamesThemFromThePinProfile(strColumnOrRowFirst As String, strNames As String)
        Dim CC As ComponentCreator = Creator()
        CC.SU.ZeroDegreeOrientation = "UpperLeft"
        CC.SU.ICType = "FPGA_BGA"
        CC.SU.FPGA_BGA_PinNumbering.Add("Default_COLUMNS_1|2|3_ROWS_A|B")
        CC.SU.SelectedPinProfile = "Default"
        CC.SU.ColumnOrRowFirst = strColumnOrRowFirst
        ' This window around U1 at (1, 2) takes its six top paste pads.
        SelectOnTopPaste(CC, 0.9, 1.9, 1.1, 2.1)

        Dim cDone As Collection(Of Component) = CC.ConvertComponent(New Component With {.Reference = "U1"}, New Collection(Of Component), New Collection(Of PickAndPlaceRawInfo) From {Row("U1", 1.0, 2.0, 0)})

        Dim cPads As Collection(Of Pad) = CC.GetPadCollection(cDone.Single, "SPU")
        Assert.Equal({"1", "2", "3", "4", "5", "6"}, cPads.Select(Function(p) p.PadNumber))
        ' With zero degrees at UpperLeft, pad 1 is the upper-left pad, at 0.95, 2.025.
        Assert.Equal("SPU 1 D18 0.95,2.025 0.02x0.02", Describe(cPads(0)))
        ' Sorting by falling Y and then rising X reads the pads row by row, from top to bottom and
        ' left to right.
        Dim Ordered = cPads.OrderByDescending(Function(p) p.Location_Y).ThenBy(Function(p) p.Location_X)
        Assert.Equal(strNames, String.Join(" ", Ordered.Select(Function(p) p.PadName)))
        ' Only paste pads were selected, yet the six matching mask pads are gathered as well.
        Assert.Equal(6, CC.GetPadCollection(cDone.Single, "MSU").Count)
    End Sub

    <Fact>
    Public Sub ConvertComponent_LeavesOtherICPadsUnnamedAndMarksAComponentWithNothingSelected()
        Dim CC As ComponentCreator = Creator()
        SelectOnTopPaste(CC, 0.9, 1.9, 1.1, 2.1)
        Dim cRows As New Collection(Of PickAndPlaceRawInfo) From {Row("U1", 1.0, 2.0, 0)}
        Dim cDone As Collection(Of Component) = CC.ConvertComponent(New Component With {.Reference = "U1"}, New Collection(Of Component), cRows)
        ' That is 18 pads, three times the six selected paste pads. With no ICType set, every pad
        ' name stays empty.
        Assert.Equal(18, cDone.Single.Pads.Count)
        Assert.All(cDone.Single.Pads, Sub(p) Assert.Equal("", p.PadName))

        ' The window 5..6 holds no pads, so the next conversion runs with nothing selected. The UI
        ' helper answers its message box with OK and records the caption.
        CC.CAM.Select("New", 5, 5, 6, 6)
        Using Answers As New UI
            Answers.Answer("OK")
            CC.ConvertComponent(New Component With {.Reference = "U2"}, cDone, cRows)
            Assert.Equal({"Nothing Selected"}, Answers.Captions)
        End Using
        ' The failed component is still appended to the collection that was passed in, after U1,
        ' with its status set to "Error".
        Assert.Equal("Error", cDone(1).Status)
        Assert.Equal("U2", cDone(1).Reference)
    End Sub

    <Fact>
    Public Sub AdjustZoomLevel_FramesTheSelectionWithHalfThePercentageOfItsLargerSideAround()
        Dim CC As ComponentCreator = Creator()
        ' This selects R1's two paste pads, whose outline is 0.955..1.045 by 0.98..1.02. The
        ' larger side is 0.09, and 50% of it is 0.045. Half of that, 0.0225, is added on every
        ' side, which gives the frame 0.9325, 0.9575, 1.0675, 1.0425.
        SelectOnTopPaste(CC, 0.9, 0.9, 1.1, 1.1)
        CC.AdjustZoomLevel(50)
        Assert.Equal("0.9325, 0.9575, 1.0675, 1.0425", CC.CAM.Frame)
    End Sub

    <Fact>
    Public Sub ReturnLayerNumbers_ListsEachSidesNamedLayers()
        Dim MCC As New MyCAMClasses With {.CallingProgramName = "ViewMateProfessional64"}
        ' Each side lists layers 1 and 3 to 4 of its group, but not its paste layer (6 or 2). The
        ' side is matched case-sensitively, so "top" gives "".
        Assert.Equal("5,7,8", MCC.ReturnLayerNumbers("Top"))
        Assert.Equal("1,3,4", MCC.ReturnLayerNumbers("Bottom"))
        Assert.Equal("", MCC.ReturnLayerNumbers("top"))
    End Sub

    <Fact>
    Public Sub CallingProgramName_LinksEveryNamedProgramAndRefusesAnUnknownOne()
        For Each strName As String In {"CAMMaster64", "CAMMasterDesigner", "ViewMateBusiness", "ViewMateDeluxe", "ViewMatePro", "ViewMateProfessional"}
            ' Each known program name links to its own ToolClass type.
            Assert.Equal(strName & ".ToolClass", New ComponentCreator With {.CallingProgramName = strName}.CAM.GetType.FullName)
        Next
        Using Answers As New UI
            Answers.Answer("OK")
            ' An unknown name leaves CAM as Nothing after one "Alert to Programmer!" message.
            Assert.Null(New MyCAMClasses With {.CallingProgramName = "CAM350"}.CAM)
            Assert.Equal({"Alert to Programmer!"}, Answers.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub PickAndPlaceParser_SplitsTopAndBottomRowsAndConvertsUnitsIntoTheBoards()
        Fresh.Settings().PickAndPlaceSetups.Add("Std|Ref,X,Y,Rot,Side|R1,1,2,0,Top|0|1|2|3|4|Comma|True")
        Dim PPP As New PickAndPlaceParser With {.CAM = New ViewMatePro.Tool}
        ' The units are written into the values: 100mil and 2.54mm are both 0.1 inch. Side "b"
        ' counts as bottom, and the "Middle" row lands in neither list.
        Dim cLines As New Collection(Of String) From {"Ref,X,Y,Rot,Side", "R1,100mil,2.54mm,90,Top", "R2,1.5,0.5,180,Bottom", "C1,1,1,0,b", "U1,1,1,0,Middle"}

        Assert.Equal("OK", PPP.ParsePickAndPlaceFileContents(cLines, New ComponentCreator().GetPickAndPlaceSetup("Std")))

        Dim R1 As PickAndPlaceRawInfo = PPP.PickAndPlaceInfo_Original_Top.Single
        ' 2.54 mm converted to inches is not exact in floating point, so these are compared to
        ' nine places.
        Assert.Equal(0.1, R1.Location_X, 9)
        Assert.Equal(0.1, R1.Location_Y, 9)
        Assert.Equal(90, R1.ORIENTATION)
        Assert.Equal({"R2", "C1"}, PPP.PickAndPlaceInfo_Original_Bottom.Select(Function(r) r.REF))
    End Sub
End Class

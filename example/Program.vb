Imports System.Collections.ObjectModel
Imports System.Globalization
Imports FENRIREL.WGAssembly

''' <summary>
''' Does what the add-on does with this library: reads a pick-and-place file, asking for its columns
''' the first time, and converts its top resistors, capacitors and inductors into components with
''' their pads, on the board that the CAM program (here its stand-in) has loaded.
''' </summary>
Module Program
    Sub Main(ByVal args() As String)
        Dim strFile As String = args(0)
        Dim CC As New ComponentCreator With {.CallingProgramName = "CAMMaster"}
        With CC.SU
            .CopperLayer_Top = 1 : .SolderPasteLayer_Top = 2 : .SolderMaskLayer_Top = 3 : .StencilLayer_Top = 4
            .AutoConvertResistors = True : .AutoConvertCapacitors = True : .AutoConvertInductors = True
        End With
        AddHandler CC.SetStencilValidatorProperty_Event, Sub(s, e) Console.WriteLine("Progress (remaining|R|C|L): " & e.PropertyValue)

        Dim Parser As New PickAndPlaceParser With {.CAM = New ViewMatePro.Tool}
        Dim strResult As String = Parser.ParsePickAndPlaceFileContents(New Collection(Of String)(IO.File.ReadAllLines(strFile).ToList),
                                                                       CC.GetPickAndPlaceSetup(CC.PickAndPlaceSelectedSetupName))
        Console.WriteLine("Read " & strFile & " with setup """ & CC.PickAndPlaceSelectedSetupName & """: " & strResult)
        If strResult <> "OK" Then Return

        For Each C As Component In CC.AutoConvertRandC(Parser.PickAndPlaceInfo_Original_Top, New Collection(Of Component))
            Console.WriteLine(String.Format(CultureInfo.InvariantCulture, "{0} ({1}) at {2}, {3}: {4} x {5}, {6}",
                                            C.Reference, C.Footprint, C.Origin_X, C.Origin_Y, C.Size_X, C.Size_Y, C.Status))
            For Each P As Pad In C.Pads
                Console.WriteLine(String.Format(CultureInfo.InvariantCulture, "    {0} pad {1}: D{2}, {3} x {4}",
                                                P.PadType, P.PadNumber, P.DCode, P.Size_X, P.Size_Y))
            Next
        Next
    End Sub
End Module

Imports System.Collections.ObjectModel
Imports System.Globalization
Imports System.IO
Imports FENRIREL.WGAssembly

''' <summary>
''' Tests the library's helpers that run outside its forms: unit conversion, culture-aware number
''' text, logging, stored settings and lookups. Several tests change shared state
''' (MySettings.Default, GlobalizationClasses.CurrentAddon, files under local application data), so
''' each sets that state itself before it checks anything.
''' </summary>
Public Class LibraryTests

    <Fact>
    Public Sub ConvertValue_ConvertsBetweenTheFourUnitsAndLeavesOthers()
        Dim MCC As New MyCAMClasses
        ' The third argument makes xUnit compare to nine decimal places, so rounding in products
        ' such as 2 × 25.4 = 50.8 does not fail the check.
        Assert.Equal(50.8, MCC.ConvertValue(2, "inch", "mm"), 9)
        Assert.Equal(0.254, MCC.ConvertValue(10, "mil", "mm"), 9)
        Assert.Equal(100, MCC.ConvertValue(2.54, "mm", "mil"), 9)
        Assert.Equal(1, MCC.ConvertValue(2.54, "cm", "inch"), 9)
        ' If either unit name is unknown to ConvertValue, the value comes back unchanged and no
        ' exception is raised.
        Assert.Equal(7, MCC.ConvertValue(7, "furlong", "mm"))
        Assert.Equal(7, MCC.ConvertValue(7, "mm", "furlong"))
    End Sub

    <Fact>
    Public Sub CultureNumbers_FollowTheCultureAndTheValidatorRule()
        Dim GC As New GlobalizationClasses
        Dim ciUS As New CultureInfo("en-US")
        Dim ciDE As New CultureInfo("de-DE")
        ' c2dbl reads the separators of the culture it is given, so "1.234,5" under German and
        ' "1,234.5" under US English both give 1234.5; group separators may also be left out.
        Assert.Equal(1234.5, GC.c2dbl("1,234.5", ciUS))
        Assert.Equal(1234.5, GC.c2dbl("1234.5", ciUS))
        Assert.Equal(1234.5, GC.c2dbl("1.234,5", ciDE))
        Assert.Equal(-2.5, GC.c2dbl("-2,5", ciDE))
        ' Text that breaks the culture's rule is refused with InvalidNumberFormatException: "1,23"
        ' has only two digits after a US group separator, and "1.5" uses German's group separator
        ' as a decimal point.
        Assert.Throws(Of InvalidNumberFormatException)(Function() GC.c2dbl("1,23", ciUS))
        Assert.Throws(Of InvalidNumberFormatException)(Function() GC.c2dbl("1.5", ciDE))
        ' dbl2c rounds to four decimals unless a count is given and writes the culture's decimal
        ' separator, so 3.14159 becomes "3.1416", or "3,14" with two decimals under German.
        Assert.Equal("3.1416", GC.dbl2c(3.14159, ciUS))
        Assert.Equal("3,1416", GC.dbl2c(3.14159, ciDE))
        Assert.Equal("3,14", GC.dbl2c(3.14159, ciDE, 2))
    End Sub

    <Fact>
    Public Sub Log2File_WritesTodaysFileInTheAddonFolderAndKeepsTheNewestTen()
        GlobalizationClasses.CurrentAddon = AddonType.QUICKDFM
        Dim strFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "TeldeVan", "Quick DFM", "Log")
        Directory.CreateDirectory(strFolder)
        ' Twelve old files with last-write times a day apart. Today's file makes thirteen, so
        ' keeping the newest ten deletes the three oldest, which is why the third is expected to
        ' be gone and the fourth kept.
        For i As Integer = 1 To 12
            Dim strOld As String = Path.Combine(strFolder, "Quick-DFM_2020-01-" & i.ToString("00") & ".log")
            File.WriteAllText(strOld, "old")
            File.SetLastWriteTime(strOld, New DateTime(2020, 1, i))
        Next

        Dim GC As New GlobalizationClasses
        GC.Log2File("warn", "Layer missing", "No paste layer")

        ' The level "warn" is expected upper-cased in brackets before the title, and the detail
        ' text is expected in the same dated file.
        Dim strToday As String = Path.Combine(strFolder, "Quick-DFM_" & DateTime.Now.ToString("yyyy-MM-dd") & ".log")
        Assert.Contains("[WARN]: Layer missing", File.ReadAllText(strToday))
        Assert.Contains("No paste layer", File.ReadAllText(strToday))
        Dim astrLeft() As String = Directory.GetFiles(strFolder, "Quick-DFM_*.log")
        Assert.Equal(10, astrLeft.Length)
        Assert.DoesNotContain(Path.Combine(strFolder, "Quick-DFM_2020-01-03.log"), astrLeft)
        Assert.Contains(Path.Combine(strFolder, "Quick-DFM_2020-01-04.log"), astrLeft)
        ' CurrentAddon is Shared and decides which folder and file name Log2File uses, so it is
        ' set back for the tests that follow.
        GlobalizationClasses.CurrentAddon = AddonType.EMSMAGICIAN
    End Sub

    <Fact>
    Public Sub PickAndPlaceSetups_AreReadFromTheSettings()
        Dim Settings = Fresh.Settings()
        ' Each stored setup is bar-separated: name, header, first row, then the reference, X, Y,
        ' orientation and side indices, the separator name, the header flag and an optional
        ' "Footprint~N". Without that last field, FootprintIndex reads as -1.
        Settings.PickAndPlaceSetups.Add("Std|Ref,X,Y|R1,1,2|0|1|2|3|4|Comma|True|Footprint~5")
        Settings.PickAndPlaceSetups.Add("Plain|Ref X Y|R1 1 2|1|2|3|4|0|Space|False")
        Dim CC As New ComponentCreator

        Dim cSetups As Collection(Of PickAndPlaceSetup) = CC.GetPickAndPlaceSetups()
        Assert.Equal({"Std", "Plain"}, cSetups.Select(Function(s) s.Name))
        Dim PPS As PickAndPlaceSetup = CC.GetPickAndPlaceSetup("Std")
        Assert.Equal({0, 1, 2, 3, 4, 5}, {PPS.ReferenceIndex, PPS.XIndex, PPS.YIndex, PPS.OrientationIndex, PPS.SideIndex, PPS.FootprintIndex})
        Assert.Equal("Ref,X,Y", PPS.Header)
        Assert.Equal("Comma", PPS.SeparationCharacter)
        Assert.False(CC.GetPickAndPlaceSetup("Plain").HasHeaderRow)
        Assert.Equal(-1, CC.GetPickAndPlaceSetup("Plain").FootprintIndex)
        ' An unknown name gives an empty setup rather than Nothing.
        Assert.Equal("", CC.GetPickAndPlaceSetup("Missing").Name)

        ' The selected name passes straight through to the settings in both directions.
        CC.PickAndPlaceSelectedSetupName = "Std"
        Assert.Equal("Std", Settings.PickAndPlaceSelectedSetupName)
        Settings.PickAndPlaceSelectedSetupName = "Plain"
        Assert.Equal("Plain", CC.PickAndPlaceSelectedSetupName)
    End Sub

    <Fact>
    Public Sub Settings_KeepTheListsChangedInPlaceForTheNextRun()
        ' A first run: nothing stored yet, so the lists hold their defaults.
        Dim strLocal As String = Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)).FullName
        For Each strStored As String In Directory.GetFiles(strLocal, "user.config", SearchOption.AllDirectories)
            File.Delete(strStored)
        Next
        ' The two instances stand for two runs. NextRun sees the entries only if Save writes lists
        ' that were changed with Add.
        Dim ThisRun As New FENRIREL.WGAssembly.My.MySettings
        ThisRun.PickAndPlaceSetups.Add("Std|a|b|0|1|2|3|4|Comma|True")
        ThisRun.SeparationCharacters.Add(";")
        ThisRun.Save()
        Dim NextRun As New FENRIREL.WGAssembly.My.MySettings
        Assert.Equal({"Std|a|b|0|1|2|3|4|Comma|True"}, NextRun.PickAndPlaceSetups.Cast(Of String))
        Assert.Equal({";"}, NextRun.SeparationCharacters.Cast(Of String))
    End Sub

    <Fact>
    Public Sub GetFPGARowOrColumnArray_ReadsTheNamedProfile()
        Dim CC As New ComponentCreator
        ' A profile has the form "name_COLUMNS_labels_ROWS_labels", with labels split on bars. The
        ' "Skip I" rows leave out I, so index 8 is J.
        CC.SU.FPGA_BGA_PinNumbering.Add("Default_COLUMNS_1|2|3_ROWS_A|B|C")
        CC.SU.FPGA_BGA_PinNumbering.Add("Skip I_COLUMNS_1|2_ROWS_A|B|C|D|E|F|G|H|J")
        Assert.Equal({"A", "B", "C"}, CC.GetFPGARowOrColumnArray("Default", "Row"))
        Assert.Equal({"1", "2", "3"}, CC.GetFPGARowOrColumnArray("Default", "Column"))
        Assert.Equal("J", CC.GetFPGARowOrColumnArray("Skip I", "Row")(8))
        ' An unknown profile, or a kind other than "Row" or "Column", gives Nothing.
        Assert.Null(CC.GetFPGARowOrColumnArray("Unknown", "Row"))
        Assert.Null(CC.GetFPGARowOrColumnArray("Default", "Diagonal"))
    End Sub

    <Fact>
    Public Sub Lookups_FindRowsComponentsAndPads()
        Dim CC As New ComponentCreator With {.BoardCenter_X = 2.0}
        Dim cRows As New Collection(Of PickAndPlaceRawInfo) From {
            New PickAndPlaceRawInfo With {.REF = "R1", .SIDE = "Bottom", .Location_X = 2.5},
            New PickAndPlaceRawInfo With {.REF = "R2", .SIDE = "BOTTOM", .Location_X = 2.5},
            New PickAndPlaceRawInfo With {.REF = "R3", .SIDE = "Top", .Location_X = 2.5}}
        ' Only a side spelled exactly "Bottom" is reflected about BoardCenter_X: 2.0 − (2.5 − 2.0)
        ' = 1.5. "BOTTOM" and "Top" keep 2.5, so the side match is case-sensitive.
        Assert.Equal(1.5, CC.FindRawInfoForREF("R1", cRows).Location_X)
        Assert.Equal(2.5, CC.FindRawInfoForREF("R2", cRows).Location_X)
        Assert.Equal(2.5, CC.FindRawInfoForREF("R3", cRows).Location_X)
        ' Lookups that find nothing return blank objects (an empty REF here, an empty Reference
        ' below) rather than Nothing.
        Assert.Equal("", CC.FindRawInfoForREF("R9", cRows).REF)

        Dim C1 As New Component With {.Reference = "C1"}
        C1.Pads.Add(New Pad With {.PadType = "SPU", .PadNumber = "1"})
        C1.Pads.Add(New Pad With {.PadType = "MSU", .PadNumber = "1"})
        C1.Pads.Add(New Pad With {.PadType = "SPU", .PadNumber = "2"})
        Dim cDone As New Collection(Of Component) From {New Component With {.Reference = "R1"}, C1}
        Assert.Same(C1, CC.GetComponentFromCollection("C1", cDone))
        Assert.Equal("", CC.GetComponentFromCollection("U1", cDone).Reference)
        ' Pads are filtered by PadType in their stored order, so the MSU pad numbered 1 is left
        ' out.
        Assert.Equal({"1", "2"}, CC.GetPadCollection(C1, "SPU").Select(Function(p) p.PadNumber))
        Assert.Empty(CC.GetPadCollection(C1, "STU"))
    End Sub
End Class

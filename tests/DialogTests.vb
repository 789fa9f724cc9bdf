Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports FENRIREL.WGAssembly

''' <summary>
''' The footprint columns, separation character, component orientation and FPGA / BGA pin profile
''' dialogs, driven through their own controls.
''' </summary>
Public Class DialogTests

    ''' <summary>
    ''' The form is shown before it is used, because the header and first-row label panels that the
    ''' tests click are filled by then.
    ''' </summary>
    Private Shared Function ShownFootprintColumns(ParamArray astrLines() As String) As FootprintColumnIdentify
        Dim f As New FootprintColumnIdentify With {.PickAndPlaceContents = New Collection(Of String)(astrLines.ToList)}
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Header labels are named lblHeader_ with a zero-based column index. A label click then the
    ''' role's Set button maps that column, as a user would.
    ''' </summary>
    Private Shared Sub MapColumn(f As FootprintColumnIdentify, intColumn As Integer, btnSet As Button)
        UI.ClickLabel(f.pnlHeader, "lblHeader_" & intColumn.ToString)
        btnSet.PerformClick()
    End Sub

    <Fact>
    Public Sub FootprintColumns_OK_ListsEachFootprintOnceAndARowPerDesignator()
        Fresh.Settings()
        Using f As FootprintColumnIdentify = ShownFootprintColumns("Footprint,RefDes,Side,PartNumber", "0603,R1-R3,Top,PN-R", "0805,""C3, R5-R7"",Bottom,PN-C", "0603,R9,Top,PN-R", "1206,""L1"",Top,""PN-L""")
            Assert.False(f.btnOK.Enabled)
            MapColumn(f, 0, f.btnSetFootprintName)
            MapColumn(f, 1, f.btnSetReferenceDesignator)
            MapColumn(f, 2, f.btnSetTopBottomSide)
            MapColumn(f, 3, f.btnSetPartNumber)
            f.btnOK.PerformClick()

            Assert.Equal(DialogResult.OK, f.DialogResult)
            Assert.Equal({"0603", "0805", "1206"}, f.Footprints)
            Assert.Equal({"0603|||R1|||Top", "0603|||R2|||Top", "0603|||R3|||Top", "0805|||C3|||Bottom", "0805|||R5|||Bottom",
                          "0805|||R6|||Bottom", "0805|||R7|||Bottom", "0603|||R9|||Top", "1206|||L1|||Top"}, f.FootprintsAndRefDesAndSide)
            Assert.Equal({"PN-R|||R1", "PN-R|||R2", "PN-R|||R3", "PN-C|||C3", "PN-C|||R5", "PN-C|||R6", "PN-C|||R7", "PN-R|||R9", "PN-L|||L1"}, f.PartNumbersAndRefDes)
            ' The contents are rewritten with one row per designator and the header kept at index
            ' 0. So index 6 is the sixth designator row: R1, R2, R3, C3, R5, then R6.
            Assert.Equal("0805,R6,Bottom,PN-C", f.PickAndPlaceContents(6))
        End Using
    End Sub

    <Fact>
    Public Sub FootprintColumns_OK_KeepsTheRowsWithNoDesignatorCell()
        Fresh.Settings()
        Using f As FootprintColumnIdentify = ShownFootprintColumns("PartNumber,Footprint,RefDes", "PN-R,0603,R1-R2", "PN-C,0805")
            MapColumn(f, 1, f.btnSetFootprintName)
            MapColumn(f, 2, f.btnSetReferenceDesignator)
            MapColumn(f, 0, f.btnSetPartNumber)
            f.btnOK.PerformClick()
            ' A row with no designator cell gets "None", and so does the side, since no side
            ' column was mapped.
            Assert.Equal({"0603|||R1|||None", "0603|||R2|||None", "0805|||None|||None"}, f.FootprintsAndRefDesAndSide)
            Assert.Equal({"PN-R|||R1", "PN-R|||R2", "PN-C|||None"}, f.PartNumbersAndRefDes)
        End Using
        ' OK also works with only the footprint mapped. Every designator and side is then "None".
        Using f As FootprintColumnIdentify = ShownFootprintColumns("PartNumber,Footprint,RefDes", "PN-R,0603,R1-R2", "PN-C,0805")
            MapColumn(f, 1, f.btnSetFootprintName)
            f.btnOK.PerformClick()
            Assert.Equal({"0603", "0805"}, f.Footprints)
            Assert.Equal({"0603|||None|||None", "0805|||None|||None"}, f.FootprintsAndRefDesAndSide)
        End Using
    End Sub

    <Fact>
    Public Sub FootprintColumns_OK_WithATabSeparator_ListsAsWithCommas()
        Fresh.Settings()
        Using f As FootprintColumnIdentify = ShownFootprintColumns("RefDes" & vbTab & "Footprint" & vbTab & "Side" & vbTab & "MPN", "R1-R2" & vbTab & "0603" & vbTab & "Top" & vbTab & "PN-R", "C3, R5" & vbTab & "0805" & vbTab & "Bottom" & vbTab & "PN-C")
            f.cboColumnSeparationCharacter.SelectedItem = "Tab"
            f.btnShowPreviousLine.PerformClick()
            f.btnUseThisLineForHeader.PerformClick()
            MapColumn(f, 1, f.btnSetFootprintName)
            MapColumn(f, 0, f.btnSetReferenceDesignator)
            MapColumn(f, 2, f.btnSetTopBottomSide)
            MapColumn(f, 3, f.btnSetPartNumber)
            f.btnOK.PerformClick()

            Assert.Equal({"0603", "0805"}, f.Footprints)
            Assert.Equal({"0603|||R1|||Top", "0603|||R2|||Top", "0805|||C3|||Bottom", "0805|||R5|||Bottom"}, f.FootprintsAndRefDesAndSide)
            Assert.Equal({"PN-R|||R1", "PN-R|||R2", "PN-C|||C3", "PN-C|||R5"}, f.PartNumbersAndRefDes)
        End Using
    End Sub

    <Fact>
    Public Sub FootprintColumns_OnAFreshProfile_SelectsTheDefaultSeparator()
        ' As on a new user profile: the settings hold their defaults and none has been read yet.
        FENRIREL.WGAssembly.My.MySettings.Default.Reset()
        Using f As FootprintColumnIdentify = ShownFootprintColumns("Footprint,RefDes", "0603,R1")
            ' Two header labels show that the default comma was used to split the header line.
            Assert.Equal(",", f.cboColumnSeparationCharacter.SelectedItem)
            Assert.Equal(2, f.pnlHeader.Controls.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FootprintColumns_MappingAColumnThatAnotherRoleHolds_AsksFirst()
        Fresh.Settings()
        Using f As FootprintColumnIdentify = ShownFootprintColumns("Footprint,RefDes,Side", "0603,R1,Top")
            Using Answers As New UI
                Answers.Answer("OK").Answer("No").Answer("Yes")
                f.btnSetFootprintName.PerformClick()
                MapColumn(f, 2, f.btnSetTopBottomSide)
                MapColumn(f, 2, f.btnSetPartNumber)
                Assert.Equal(-1, f.PartNumberIndex)
                MapColumn(f, 2, f.btnSetPartNumber)
                Assert.Equal({"""Footprint"" Not Selected", "Duplicate Column Selected", "Duplicate Column Selected"}, Answers.Captions)
            End Using
            Assert.Equal(2, f.PartNumberIndex)
            MapColumn(f, 0, f.btnSetFootprintName)
            MapColumn(f, 1, f.btnSetReferenceDesignator)
            f.btnOK.PerformClick()
            Assert.Equal({"0603|||R1|||None"}, f.FootprintsAndRefDesAndSide)
            Assert.Equal({"Top|||R1"}, f.PartNumbersAndRefDes)
        End Using
    End Sub

    <Fact>
    Public Sub FootprintColumns_LineButtonsMoveTheRowOnShowAndTheHeaderOptionIsHandedOn()
        Fresh.Settings()
        Using f As FootprintColumnIdentify = ShownFootprintColumns("Footprint,RefDes", "0603,R1", "0805,C1", "1206,L1")
            f.btnShowNextLine.PerformClick()
            Assert.Equal("0805,C1", f.txtRawData.Text)
            Assert.Equal("C1", f.pnlFirstRow.Controls("lblFirstRowItem_1").Text)
            f.btnShowPreviousLine.PerformClick()
            f.btnShowPreviousLine.PerformClick()
            Assert.Equal("Footprint,RefDes", f.txtRawData.Text)
            Assert.False(f.btnShowPreviousLine.Enabled)
            Assert.True(f.HasHeaderRow)
            f.optHeaders_No.PerformClick()
            Assert.False(f.HasHeaderRow)
            f.btnUseThisLineForHeader.PerformClick()
            Assert.True(f.btnShowPreviousLine.Enabled)
            f.btnShowNextLine.PerformClick()
            f.btnUseThisLineForHeader.PerformClick()
            f.btnUseThisLineForHeader.PerformClick()
            Assert.Equal("1206,L1", f.txtRawData.Text)
            Assert.False(f.btnShowNextLine.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SeparationCharacter_AddNew_KeepsOneNewCharacter()
        Dim Settings = Fresh.Settings()
        Using f As FootprintColumnIdentify = ShownFootprintColumns("Footprint;RefDes", "0603;R1"), Steps As New UI
            ' The "<Add New>" entry heads the saved list of separation characters.
            Assert.Equal({"<Add New>", ",", "|", "Tab", "Space"}, Settings.SeparationCharacters.Cast(Of String))
            Dim Dialog As GetSeparationCharacter = Nothing
            Dim Enter = Function(strText As String) Sub(d As GetSeparationCharacter)
                                                        Dialog = d
                                                        d.txtEnterNewSeparationCharacter.Text = strText
                                                        d.btnOK.PerformClick()
                                                    End Sub
            ' Each When handles the next GetSeparationCharacter dialog by typing the text and
            ' clicking OK. An empty entry gives "Invalid Entry" and ";;" gives "Too Many
            ' Characters", each answered OK before the dialog comes back. The single ";" is then
            ' accepted.
            Steps.When(Enter("")).Answer("OK").When(Enter(";;")).Answer("OK").When(Enter(";"))
            f.cboColumnSeparationCharacter.SelectedItem = "<Add New>"
            Assert.Equal({"Invalid Entry", "Too Many Characters"}, Steps.Captions)
            Assert.Equal(";"c, f.SeparationCharacter)
            Assert.Equal(";", f.cboColumnSeparationCharacter.SelectedItem)
            ' The new character is added to the saved list and also stored as the selected one.
            Assert.Contains(";", Settings.SeparationCharacters.Cast(Of String))
            Assert.Equal(";", Settings.SelectedSeparationCharacter)
            ' Left to Mono's finalizer, the dialog lays out its text box with a finalized font and
            ' ends the program.
            Assert.True(Dialog.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub FootprintColumns_GetMyPickAndPlaceSetup_ReadsTheOptionalFields()
        ' After the fixed fields, the optional fields are written as name~column index.
        Fresh.Settings().PickAndPlaceSetups.Add("Std|h|r|0|1|2|3|-1|Comma|True|Footprint~5|Top/Bottom Side~4|Part Number~6")
        Using f As New FootprintColumnIdentify
            Dim PPS As PickAndPlaceSetup = f.GetMyPickAndPlaceSetup("Std")
            Assert.Equal({5, 4, 6}, {PPS.FootprintIndex, PPS.SideIndex, PPS.PartNumberIndex})
        End Using
    End Sub

    <Fact>
    Public Sub ComponentOrientation_ShowsAndWritesBackItsValues()
        ' Values set before Show already check the matching option buttons, and clicking an option
        ' after Show writes its value back.
        Using f As New SetupComponentOrientation With {.ComponentOrigin = "Center", .ZeroDegreeOrientation = "LowerRight", .OrientationDirection = "ClockWise"}
            Assert.True(f.optOriginIsAtCenterOfComponent.Checked)
            Assert.True(f.optZeroDegrees_LowerRight.Checked)
            Assert.True(f.optOrientationDirection_Clockwise.Checked)
            f.Show()
            f.optZeroDegrees_UpperLeft.PerformClick()
            f.optOrientationDirection_Counterclockwise.PerformClick()
            Assert.Equal({"UpperLeft", "CounterClockWise"}, {f.ZeroDegreeOrientation, f.OrientationDirection})
            Using Answers As New UI
                Answers.Answer("OK").Answer("OK")
                ' The pin-1 origin raises "Not Yet Availalbe" (spelled as the code has it) and
                ' keeps Center. An unknown zero-degree value raises "Alert to Programmer!" and
                ' keeps UpperLeft.
                f.optOriginIsAtPin1OfComponent.PerformClick()
                f.ZeroDegreeOrientation = "Middle"
                Assert.Equal({"Not Yet Availalbe", "Alert to Programmer!"}, Answers.Captions)
            End Using
            Assert.True(f.optOriginIsAtCenterOfComponent.Checked)
            Assert.Equal("Center", f.ComponentOrigin)
            Assert.True(f.optZeroDegrees_UpperLeft.Checked)
        End Using
    End Sub

    ''' <summary>
    ''' Default, listed first, fills all 48 column and row name boxes. Small names two of each, so
    ''' the third boxes stay empty.
    ''' </summary>
    Private Shared Function PinProfiles() As StringCollection
        Dim astrColumns = Enumerable.Range(1, 48).Select(Function(n) n.ToString)
        Dim astrRows = Enumerable.Range(1, 48).Select(Function(n) "R" & n.ToString)
        Return New StringCollection From {"Default_COLUMNS_" & String.Join("|", astrColumns) & "_ROWS_" & String.Join("|", astrRows), "Small_COLUMNS_a|b_ROWS_x|y"}
    End Function

    ''' <summary>
    ''' This fills the single text box of the next form shown and clicks its OK button, answering an
    ''' input box.
    ''' </summary>
    Private Shared Function InputBoxAnswer(strText As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of TextBox).Single.Text = strText
                   UI.Click(f, "OK")
               End Sub
    End Function

    <Fact>
    Public Sub PinProfile_FillsTheNameBoxesAndFallsBackToDefault()
        Using f As New SetupFPGA_BGA_Numbering With {.FPGA_BGA_PinNumbering = PinProfiles(), .SelectedPinProfile = "Small"}
            f.Show()
            Assert.Equal({"a", "b", "", "x", "y", ""}, {f.txtColumn_PinName_1.Text, f.txtColumn_PinName_2.Text, f.txtColumn_PinName_3.Text,
                                                          f.txtRow_PinName_1.Text, f.txtRow_PinName_2.Text, f.txtRow_PinName_3.Text})
            Assert.True(f.btnDeleteProfile.Enabled)
            Using Answers As New UI
                Answers.Answer("OK")
                f.SelectedPinProfile = "Missing"
                Assert.Equal({"Pin Profile Not Found"}, Answers.Captions)
            End Using
            Assert.Equal("Default", f.SelectedPinProfile)
            Assert.Equal({"1", "48", "R1", "R48"}, {f.txtColumn_PinName_1.Text, f.txtColumn_PinName_48.Text, f.txtRow_PinName_1.Text, f.txtRow_PinName_48.Text})
            Assert.False(f.btnDeleteProfile.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PinProfile_SaveAsAddsAProfileAndDeleteRemovesIt()
        Using f As New SetupFPGA_BGA_Numbering With {.FPGA_BGA_PinNumbering = PinProfiles(), .SelectedPinProfile = "Default"}
            f.Show()
            f.txtColumn_PinName_1.Text = "A"
            Using Steps As New UI
                Steps.When(Of Form)(InputBoxAnswer("Default")).Answer("OK").When(Of Form)(InputBoxAnswer("")).Answer("OK")
                f.btnSaveProfileAs.PerformClick()
                Steps.When(Of Form)(InputBoxAnswer("My_Pins")).Answer("OK")
                f.btnSaveProfileAs.PerformClick()
                Steps.When(Of Form)(InputBoxAnswer(" Mine "))
                f.btnSaveProfileAs.PerformClick()
                f.txtRow_PinName_2.Text = "Q"
                Steps.When(Of Form)(InputBoxAnswer("Mine")).Answer("Yes")
                f.btnSaveProfileAs.PerformClick()
                Assert.Equal({"Cannot Overwrite Default Pin Profile", "No New Pin Profile Created", "Illegal Character", "Pin Profile Already Exists"}, Steps.Captions)
            End Using
            Assert.Equal("Mine", f.SelectedPinProfile)
            ' The new profile is appended after Default and Small, at index 2, with the edited
            ' name A first.
            Assert.StartsWith("Mine_COLUMNS_A|2|3|", f.FPGA_BGA_PinNumbering(2))
            Assert.Contains("_ROWS_R1|Q|R3|", f.FPGA_BGA_PinNumbering(2))
            Assert.EndsWith("|R48", f.FPGA_BGA_PinNumbering(2))

            ' Deleting the selected profile removes its string and its combo item, then returns to
            ' Default.
            f.btnDeleteProfile.PerformClick()
            Assert.Equal(2, f.FPGA_BGA_PinNumbering.Count)
            Assert.Equal({"Default", "Small"}, f.cboFPGA_BGA_PinNameProfile.Items.Cast(Of String))
            Assert.Equal("Default", f.SelectedPinProfile)
        End Using
    End Sub

    <Fact>
    Public Sub PinProfile_RowOrColumnFirstIsSetAndTheLocationKept()
        ' "Row" checks optRowFirst even before Show.
        Using f As New SetupFPGA_BGA_Numbering With {.FPGA_BGA_PinNumbering = PinProfiles(), .SelectedPinProfile = "Default", .ColumnOrRowFirst = "Row"}
            Assert.True(f.optRowFirst.Checked)
            f.Show()
            f.optColumnFirst.PerformClick()
            Assert.Equal("Column", f.ColumnOrRowFirst)
            f.Location = New Drawing.Point(40, 60)
            f.btnOK.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        ' OK stores the form's location in the settings, where it is read after the form has been
        ' disposed.
        Assert.Equal(New Drawing.Point(40, 60), FENRIREL.WGAssembly.My.MySettings.Default.SetupFPGA_BGA_NumberingLocation)
    End Sub
End Class

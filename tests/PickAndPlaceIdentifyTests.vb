Imports System.Collections.ObjectModel
Imports FENRIREL.WGAssembly

''' <summary>
''' The pick-and-place column setup, driven through its forms' own buttons and labels.
''' </summary>
Public Class PickAndPlaceIdentifyTests

    ''' <summary>
    ''' Clicks each column and its Set button: reference, X, Y, orientation and side, at 0 to 4 unless
    ''' given, and, when given, footprint.
    ''' </summary>
    Private Shared Sub SetColumns(f As PickAndPlaceIdentify, Optional intFootprint As Integer = -1, Optional aintColumns() As Integer = Nothing)
        ' The buttons follow the setup's index order, so aintColumns(i) sets reference, X, Y,
        ' orientation and then side. The footprint alone is picked from the header labels, not the
        ' first-row labels.
        Dim Buttons() As Button = {f.btnSetReferenceDesignator, f.btnSetComponentLocation_X, f.btnSetComponentLocation_Y, f.btnSetComponentOrientation, f.btnSetTopBottomSide}
        If aintColumns Is Nothing Then aintColumns = {0, 1, 2, 3, 4}
        For i As Integer = 0 To 4
            UI.ClickLabel(f.pnlFirstRow, "lblFirstRowItem_" & aintColumns(i).ToString)
            Buttons(i).PerformClick()
        Next
        If intFootprint <> -1 Then
            UI.ClickLabel(f.pnlHeader, "lblHeader_" & intFootprint.ToString)
            f.btnSetFootprintName.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Builds the handler for the setup-name dialog; it types strName and presses OK.
    ''' </summary>
    Private Shared Function SaveAs(strName As String) As Action(Of GetPickAndPlaceSetupName)
        Return Sub(f)
                   f.txtEnterNewPickAndPlaceSetupName.Text = strName
                   f.btnOK.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' The form is shown without a modal loop, so a test can work its controls and read its fields
    ''' while it stays open; callers dispose it with Using.
    ''' </summary>
    Private Shared Function Shown(ParamArray astrLines() As String) As PickAndPlaceIdentify
        Dim f As New PickAndPlaceIdentify With {.PickAndPlaceContents = New Collection(Of String)(astrLines.ToList)}
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub Parser_WithAnUnnamedSetup_ReadsTheRowsBelowTheHeaderTheUserPicks()
        Fresh.Settings()
        Dim PPP As New PickAndPlaceParser
        Dim cLines As New Collection(Of String) From {"Placement report", "Ref,X,Y,Rot,Side,Package", "R1,1.5,2,90,Top,0603", "C1,3,4,0,Bottom,0805"}
        Using Steps As New UI
            ' An unnamed PickAndPlaceSetup makes the parser open the identify form. The handler
            ' takes the column-name line as the header, maps the columns with Package as the
            ' footprint, and saves the setup as "Report".
            Steps.When(Of PickAndPlaceIdentify)(
                Sub(f)
                    f.btnUseThisLineForHeader.PerformClick()
                    SetColumns(f, 5)
                    f.btnSavePickAndPlaceSetup.PerformClick()
                End Sub).When(SaveAs("Report")).Answer("OK")

            Assert.Equal("OK", PPP.ParsePickAndPlaceFileContents(cLines, New PickAndPlaceSetup))
            Assert.Equal({"Pick And Place File Saved"}, Steps.Captions)
        End Using
        ' Rows are split into Top and Bottom lists by their Side cell. X, Y and rotation are
        ' parsed to numbers ("2" to 2, "90" to 90), and the text cells are kept as written.
        Dim R1 As PickAndPlaceRawInfo = PPP.PickAndPlaceInfo_Original_Top.Single
        Assert.Equal({"R1", "Top", "0603"}, {R1.REF, R1.SIDE, R1.FOOTPRINT})
        Assert.Equal({1.5, 2, 90}, {R1.Location_X, R1.Location_Y, R1.ORIENTATION})
        Assert.Equal("C1", PPP.PickAndPlaceInfo_Original_Bottom.Single.REF)
        ' The parse changes the caller's collection: the preamble line above the chosen header is
        ' removed, leaving three of the four lines.
        Assert.Equal(3, cLines.Count)

        ' The same lines with another unnamed setup open the form again. Cancelling and confirming
        ' with Yes makes the parser return "Cancel".
        Using Steps As New UI
            Steps.When(Of PickAndPlaceIdentify)(Sub(f) f.btnCancel.PerformClick()).Answer("Yes")
            Assert.Equal("Cancel", PPP.ParsePickAndPlaceFileContents(cLines, New PickAndPlaceSetup))
        End Using
    End Sub

    <Fact>
    Public Sub Parser_ReadsAnEmptyCellAsItsOwnColumn()
        Fresh.Settings()
        Dim PPP As New PickAndPlaceParser
        Using Steps As New UI
            Steps.When(Of PickAndPlaceIdentify)(
                Sub(f)
                    ' Column 1 (Value) is skipped. "TP1,,3,4,0,Top" splits into six cells, the
                    ' empty one included, so index 2 still holds X = 3 and the later cells do not
                    ' shift.
                    SetColumns(f, -1, {0, 2, 3, 4, 5})
                    f.btnSavePickAndPlaceSetup.PerformClick()
                End Sub).When(SaveAs("Values")).Answer("OK")
            Assert.Equal("OK", PPP.ParsePickAndPlaceFileContents(New Collection(Of String) From {"Ref,Value,X,Y,Rot,Side", "TP1,,3,4,0,Top", "R1,10k,1,2,90,Top"}, New PickAndPlaceSetup))
        End Using
        Assert.Equal({"TP1", "R1"}, PPP.PickAndPlaceInfo_Original_Top.Select(Function(r) r.REF))
        Assert.Equal({3, 4, 0}, {PPP.PickAndPlaceInfo_Original_Top(0).Location_X, PPP.PickAndPlaceInfo_Original_Top(0).Location_Y, PPP.PickAndPlaceInfo_Original_Top(0).ORIENTATION})
        Assert.Equal(90, PPP.PickAndPlaceInfo_Original_Top(1).ORIENTATION)
    End Sub

    <Fact>
    Public Sub Parser_WithASpaceSeparatedFileAndNoHeader_ReadsEveryRow()
        Fresh.Settings()
        Dim PPP As New PickAndPlaceParser
        Using Steps As New UI
            Steps.When(Of PickAndPlaceIdentify)(
                Sub(f)
                    SetColumns(f)
                    ' With the header option set to No, the first line is read as data, so R1 is
                    ' read too.
                    f.optHeaders_No.Checked = True
                    f.btnSavePickAndPlaceSetup.PerformClick()
                End Sub).When(SaveAs("Spaced")).Answer("OK")
            ' A run of spaces counts as one separator: "C1 3  4 90 Top" gives Y = 4 at index 2,
            ' not an empty cell.
            Assert.Equal("OK", PPP.ParsePickAndPlaceFileContents(New Collection(Of String) From {"R1  1 2 0 Top", "C1 3  4 90 Top", "R2 5 6 180 Bottom"}, New PickAndPlaceSetup))
        End Using
        Assert.Equal({"R1", "C1"}, PPP.PickAndPlaceInfo_Original_Top.Select(Function(r) r.REF))
        Assert.Equal(4, PPP.PickAndPlaceInfo_Original_Top(1).Location_Y)
        Assert.Equal("R2", PPP.PickAndPlaceInfo_Original_Bottom.Single.REF)
        ' The saved setup keeps the detected separator "Space" and the header choice False.
        Dim PPS As PickAndPlaceSetup = New ComponentCreator().GetPickAndPlaceSetup("Spaced")
        Assert.Equal("Space", PPS.SeparationCharacter)
        Assert.False(PPS.HasHeaderRow)
    End Sub

    <Fact>
    Public Sub Parser_PassesOverADollarRowAndStopsAtARowThatDoesNotParse()
        ' This setup is already named, so the parser reads with its indices and opens no form.
        Fresh.Settings().PickAndPlaceSetups.Add("Std|Ref,X,Y,Rot,Side|R1,1,2,0,Top|0|1|2|3|4|Comma|True")
        Dim PPS As PickAndPlaceSetup = New ComponentCreator().GetPickAndPlaceSetup("Std")
        Dim PPP As New PickAndPlaceParser
        ' The "$" line is passed over without ending the parse, so both R1 and R2 are read.
        Assert.Equal("OK", PPP.ParsePickAndPlaceFileContents(New Collection(Of String) From {"Ref,X,Y,Rot,Side", "R1,1,2,0,Top", "$", "R2,1,2,0,Top"}, PPS))
        Assert.Equal(2, PPP.PickAndPlaceInfo_Original_Top.Count)
        Using Answers As New UI
            Answers.Answer("OK")
            ' The rotation "9o" does not parse, so the parser reports "Error" and stops at that
            ' row; R3 is never read.
            Assert.Equal("Error", PPP.ParsePickAndPlaceFileContents(New Collection(Of String) From {"Ref,X,Y,Rot,Side", "R1,1,2,0,Top", "R2,1,2,9o,Top", "R3,1,2,0,Top"}, PPS))
            Assert.Equal({"Error in Pick and Place File"}, Answers.Captions)
        End Using
        ' Each parse starts from empty lists, so the two rows from the earlier parse are gone and
        ' only R1 remains.
        Assert.Equal("R1", PPP.PickAndPlaceInfo_Original_Top.Single.REF)
    End Sub

    <Fact>
    Public Sub SetButtons_MapTheClickedColumnAndRefuseWithoutOne()
        Fresh.Settings()
        Using f As PickAndPlaceIdentify = Shown("Ref,X,Y,Rot,Side,Package", "R1,1,2,0,Top,0603")
            Using Answers As New UI
                Answers.Answer("OK")
                ' With no first-row label clicked, the Set button refuses: ReferenceIndex stays -1
                ' and Save stays disabled.
                f.btnSetReferenceDesignator.PerformClick()
                Assert.Equal({"""Reference Designator"" Not Selected"}, Answers.Captions)
            End Using
            Assert.Equal(-1, f.PPS.ReferenceIndex)
            Assert.False(f.btnSavePickAndPlaceSetup.Enabled)

            ' After all six columns are set, Save becomes enabled and the separator is found from
            ' the content as "Comma".
            SetColumns(f, 5)
            Assert.Equal({0, 1, 2, 3, 4, 5}, {f.PPS.ReferenceIndex, f.PPS.XIndex, f.PPS.YIndex, f.PPS.OrientationIndex, f.PPS.SideIndex, f.PPS.FootprintIndex})
            Assert.True(f.btnSavePickAndPlaceSetup.Enabled)
            Assert.Equal("Comma", f.PPS.SeparationCharacter)
        End Using
    End Sub

    <Fact>
    Public Sub Save_StoresTheSetupUnderItsNameAndAsksBeforeOverwriting()
        Dim Settings = Fresh.Settings()
        ' "Mine" already exists, so saving under that name asks before overwriting. Answering Yes
        ' replaces the entry instead of adding a second one.
        Settings.PickAndPlaceSetups.Add("Mine|a,b|1,2|0|1|0|1|0|Comma|True")
        Using f As PickAndPlaceIdentify = Shown("Ref,X,Y,Rot,Side,Package", "R1,1,2,0,Top,0603")
            SetColumns(f, 5)
            Using Steps As New UI
                Steps.When(SaveAs("Mine")).Answer("Yes").Answer("OK")
                f.btnSavePickAndPlaceSetup.PerformClick()
                Assert.Equal({"Pick and Place Setup Already Exists", "Pick And Place File Saved"}, Steps.Captions)
            End Using
            Assert.Equal(DialogResult.OK, f.DialogResult)
            ' The saved form writes "Footprint ~ 5" with spaces, while the hand-written strings
            ' elsewhere use "Footprint~5". The loop below reads it back as index 5 both through
            ' the form and through ComponentCreator.
            Assert.Equal("Mine|Ref,X,Y,Rot,Side,Package|R1,1,2,0,Top,0603|0|1|2|3|4|Comma|True|Footprint ~ 5", Settings.PickAndPlaceSetups.Cast(Of String).Single)
            ' Saving also makes the new setup the selected one.
            Assert.Equal("Mine", Settings.PickAndPlaceSelectedSetupName)
            For Each PPS As PickAndPlaceSetup In {f.GetMyPickAndPlaceSetup("Mine"), New ComponentCreator().GetPickAndPlaceSetup("Mine")}
                Assert.Equal({0, 1, 2, 3, 4, 5}, {PPS.ReferenceIndex, PPS.XIndex, PPS.YIndex, PPS.OrientationIndex, PPS.SideIndex, PPS.FootprintIndex})
                Assert.Equal("R1,1,2,0,Top,0603", PPS.FirstRow)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Save_OfAFileWithVerticalLinesReadsBackItsColumns()
        Fresh.Settings()
        Using f As PickAndPlaceIdentify = Shown("Ref | X | Y | Rot | Side", "R1 | 1 | 2 | 0 | Top")
            ' When the line is split on spaces, each bar becomes a cell of its own, so Ref, X, Y,
            ' Rot and Side fall at 0, 2, 4, 6 and 8 and the separator is stored as "Space".
            SetColumns(f, -1, {0, 2, 4, 6, 8})
            Using Steps As New UI
                Steps.When(SaveAs("Bars")).Answer("OK")
                f.btnSavePickAndPlaceSetup.PerformClick()
                For Each PPS As PickAndPlaceSetup In {f.GetMyPickAndPlaceSetup("Bars"), New ComponentCreator().GetPickAndPlaceSetup("Bars")}
                    Assert.Equal({0, 2, 4, 6, 8}, {PPS.ReferenceIndex, PPS.XIndex, PPS.YIndex, PPS.OrientationIndex, PPS.SideIndex})
                    Assert.Equal({"Ref | X | Y | Rot | Side", "Space"}, {PPS.Header, PPS.SeparationCharacter})
                Next
                Assert.Equal({"Pick And Place File Saved"}, Steps.Captions)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Save_WithTheNameCancelledSavesNothing()
        Dim Settings = Fresh.Settings()
        Using f As PickAndPlaceIdentify = Shown("Ref,X,Y,Rot,Side", "R1,1,2,0,Top")
            SetColumns(f)
            Using Steps As New UI
                ' Cancelling the name dialog stores nothing and leaves the selected name blank;
                ' the only message expected is "User Cancelled".
                Steps.When(Of GetPickAndPlaceSetupName)(Sub(d) d.btnCancel.PerformClick()).Answer("OK")
                f.btnSavePickAndPlaceSetup.PerformClick()
                Assert.Equal({"User Cancelled"}, Steps.Captions)
            End Using
        End Using
        Assert.Empty(Settings.PickAndPlaceSetups)
        Assert.Equal("", Settings.PickAndPlaceSelectedSetupName)
    End Sub

    <Fact>
    Public Sub StoredSetups_AreUsedOrDeletedFromTheList()
        Dim Settings = Fresh.Settings()
        Settings.PickAndPlaceSetups.Add("Old|Ref X Y|R1 1 2|0|1|2|2|2|Space|False")
        Settings.PickAndPlaceSetups.Add("Std|Ref,X,Y,Rot,Side|R1,1,2,0,Top|0|1|2|3|4|Comma|True|Footprint~5")
        Using f As PickAndPlaceIdentify = Shown("Ref,X,Y,Rot,Side", "R1,1,2,0,Top")
            ' Use Stored stays disabled until a setup is picked. Picking "Old" lays out its
            ' space-separated header "Ref X Y" as three labels.
            Assert.False(f.btnUseStoredPickAndPlaceSetup.Enabled)
            f.cboStoredPickAndPlaceSetups.SelectedIndex = 0
            Assert.Equal(3, f.pnlHeader_Stored.Controls.Count)
            Using Answers As New UI
                Answers.Answer("OK")
                ' As a click on the menu item does (PerformClick under Mono raises only the item's Click).
                GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(
                    f.ctxStoredPickAndPlaceSetups, {New ToolStripItemClickedEventArgs(f.tsmiDelete)})
                Assert.Equal({"Delete OK"}, Answers.Captions)
            End Using
            ' The delete removes "Old" from both the combo box and the settings.
            Assert.Equal({"Std"}, f.cboStoredPickAndPlaceSetups.Items.Cast(Of String))
            Assert.Equal(1, Settings.PickAndPlaceSetups.Count)

            f.cboStoredPickAndPlaceSetups.SelectedIndex = 0
            ' Using a stored setup closes the form with OK, loads the setup with its footprint
            ' index, and makes it the selected setup.
            f.btnUseStoredPickAndPlaceSetup.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
            Assert.Equal({"Std", "Comma"}, {f.PPS.Name, f.PPS.SeparationCharacter})
            Assert.Equal(5, f.PPS.FootprintIndex)
            Assert.Equal("Std", Settings.PickAndPlaceSelectedSetupName)
        End Using
    End Sub

    <Fact>
    Public Sub ShowNextLine_ShowsTheNextRowUntilTheLast()
        Fresh.Settings()
        Using f As PickAndPlaceIdentify = Shown("Ref,X,Y", "R1,1,2", "R2,3,4")
            UI.ClickLabel(f.pnlHeader, "lblHeader_1")
            ' Moving to the next line redraws the first-row labels. Column 1, clicked earlier,
            ' stays highlighted with its new value "3".
            f.btnShowNextLine.PerformClick()
            Assert.Equal("R2,3,4", f.txtRawData.Text)
            Assert.Equal("3", f.pnlFirstRow.Controls("lblFirstRowItem_1").Text)
            Assert.Equal(Drawing.Color.LightGreen, f.pnlFirstRow.Controls("lblFirstRowItem_1").BackColor)
            ' At the last line, a further click keeps showing that line.
            f.btnShowNextLine.PerformClick()
            Assert.Equal("R2,3,4", f.txtRawData.Text)
            f.btnUseThisLineForHeader.PerformClick()
            ' Taking that row as the header leaves the contents still starting with "Ref,X,Y".
            Assert.Equal({"R2,3,4", "Ref,X,Y"}, {f.txtRawData.Text, f.PickAndPlaceContents(0)})
        End Using
    End Sub

    <Fact>
    Public Sub Cancel_AsksFirstAndNoKeepsTheFormOpen()
        Fresh.Settings()
        Using f As PickAndPlaceIdentify = Shown("Ref,X,Y", "R1,1,2")
            Using Answers As New UI
                ' Both clicks show the same question. No keeps the form visible, and Yes closes it
                ' with DialogResult.Cancel.
                Answers.Answer("No").Answer("Yes")
                f.btnCancel.PerformClick()
                Assert.True(f.Visible)
                f.btnCancel.PerformClick()
                Assert.Equal({"Pick and Place Setup Not Saved", "Pick and Place Setup Not Saved"}, Answers.Captions)
            End Using
            Assert.Equal(DialogResult.Cancel, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub GetPickAndPlaceSetupName_RefusesABlankNameAndABarAndKeepsAGoodOne()
        Fresh.Settings().PickAndPlaceSetups.Add("Std|a|b|0|1|2|3|4|Comma|True")
        Using d As New GetPickAndPlaceSetupName, Steps As New UI
            ' Three tries run in order. A blank name is refused, and so is a name containing "|",
            ' the stored setups' field separator, each with its own message. The dialog stays open
            ' until "Good" is accepted, and its list shows the existing "Std".
            Steps.When(SaveAs("")).Answer("OK").When(SaveAs("A|B")).Answer("OK").When(
                Sub(f As GetPickAndPlaceSetupName)
                    Assert.Equal({"Std"}, f.lstExistingPickAndPlaceSetupNames.Items.Cast(Of String))
                    SaveAs("Good").Invoke(f)
                End Sub)
            Assert.Equal(DialogResult.OK, d.ShowDialog())
            Assert.Equal({"Invalid Pick And Place Setup Name", "Illegal Character"}, Steps.Captions)
            Assert.Equal("Good", d.PickAndPlaceSetupName)
        End Using
    End Sub
End Class

' A dialog that lets the user say which columns of pick-and-place text lines hold the footprint,
' the reference designator, the top/bottom side and the part number. The caller fills
' PickAndPlaceContents before the form loads, and it must hold at least two lines. Load splits one
' line into header cells and another into data cells, then draws one clickable label per column.
' Clicking a label stores its column number in intSelectedIndex, and a Set button copies that
' number into one of four role indexes once CheckForDuplicateSelection confirms no other role
' holds it. OK splits multi-designator rows, rewrites PickAndPlaceContents and fills the three
' result collections that the caller reads after the dialog closes.
Imports System.Collections.ObjectModel

''' <summary>
''' Column numbers used everywhere in this form count only the non-blank cells of a split line,
''' because the parsers drop blank cells. For example "A,,B" yields the cells A and B, with B at
''' index 1, so a role index can differ from the raw column position in the file.
''' </summary>
Public Class FootprintColumnIdentify

#Region "Class-Level Declarations"
    ''' <summary>
    ''' strMessage and strCaption are rebuilt before each MessageBox call and hold no state between
    ''' calls.
    ''' </summary>
    Private strMessage As String = ""                               ' Generic String used in MessageBoxes
    Private strCaption As String = ""                               ' Generic string used in MessageBoxes
    ''' <summary>
    ''' Holds the trimmed, non-blank header cells filled by PopulateHeaderCollections. Together with
    ''' cstrFirstRow it limits how many column labels DrawHeaderAndFirstRowLabels draws.
    ''' </summary>
    Private cstrHeaders As New Collection(Of String)                ' Collection that holds the headers
    ''' <summary>
    ''' Rebuilt by every PopulateFirstRowCollection call, including each row visited by the OK
    ''' loops, so after OK it holds the cells of the last row parsed rather than the row on screen.
    ''' </summary>
    Private cstrFirstRow As New Collection(Of String)               ' Collection that holds the first row
    ''' <summary>
    ''' -1 means no column label has been clicked. Each successful Set assignment puts it back to
    ''' -1, so the next assignment needs a fresh click.
    ''' </summary>
    Private intSelectedIndex As Integer = -1                        ' Integer holding the index of the selected column
    ''' <summary>
    ''' Load and btnUseThisLineForHeader both read the lines at these two indexes, which is why
    ''' PickAndPlaceContents needs at least two lines before the form loads.
    ''' </summary>
    Private intHeaderIndex As Integer = 0                           ' Integer holding the index of the Header
    Private intFirstRowIndex As Integer = 1                         ' Integer holding the index of the FirstRow
    Private strHeader As String = ""                                ' String holding the header-row
    Private strFirstRow As String = ""                              ' String holding the first-row
    Private strHeader_Stored As String = ""                         ' A copy of "strHeader" in case user wants to revert back to original header
    Private strFirstRow_Stored As String = ""                       ' A copy of "strFirstRow" in case user wants to revert back to original first row
    ''' <summary>
    ''' Both panels place their labels at Top 0 with this height, so the header row and the data row
    ''' line up column for column.
    ''' </summary>
    Private intLabelHeight As Integer = 30                          ' Used by the methods "DrawHeaderAndFirstRowLabels"
    ''' <summary>
    ''' -1 means unassigned. DetermineButtonEnableStatus enables OK only once this index is not -1.
    ''' </summary>
    Private m_FootprintIndex As Integer = -1                        ' The index of the column for the footprint
    Private m_RefDesIndex As Integer = -1                           ' THe index of the column for the reference designator
    ''' <summary>
    ''' This index has no public property. It reaches the caller only as the third field of each
    ''' FootprintsAndRefDesAndSide entry.
    ''' </summary>
    Private m_SideIndex As Integer = -1                             ' THe index of the column for the top/bottom side
    Private m_PartNumberIndex As Integer = -1                       ' THe index of the column for the part number
    ''' <summary>
    ''' The property setter stores the caller's reference, so when OK clears and refills this
    ''' collection, the caller's own object is the one rewritten.
    ''' </summary>
    Private m_PickAndPlaceContents As New Collection(Of String)     ' A collection of strings that holds the contents of the pick and place files
    Private m_HasHeaderRow As Boolean = True                        ' Boolean indicating whether or not the first row of the pick and place file are headers
    ''' <summary>
    ''' Holds the real character. The words "Tab" and "Space" exist only in the combo box and in
    ''' My.Settings, and the combo handler and Load translate them to ControlChars.Tab and a space.
    ''' </summary>
    Private m_SeparationCharacter As Char = ""                      ' The character used to separate columns in the pick and place file
    ''' <summary>
    ''' Filled on OK with each trimmed, non-blank footprint name once, in the order first seen. It
    ''' is cleared at the start of OK.
    ''' </summary>
    Private m_Footprints As New Collection(Of String)               ' A collection that can hold the "unique" footprints in the pick and place file
    ''' <summary>
    ''' Each entry has the form "footprint|||refdes|||side", with "None" standing in for an
    ''' unassigned or missing cell, for example "0603|||R1|||Top" or "0603|||R1|||None".
    ''' </summary>
    Private m_FootprintsAndRefDesAndSide As New Collection(Of String)   ' A collection that holds the full information based on the setup
    ''' <summary>
    ''' Each entry has the form "partnumber|||refdes", with "None" when the reference designator
    ''' column is unassigned or the row is too short.
    ''' </summary>
    Private m_PartNumbersAndRefDes As New Collection(Of String)     ' A collection that holds the full information based on the setup

#End Region
#Region "Properties"
    ''' <summary>
    ''' Read by the caller after the dialog closes. The value is -1 when no column was assigned, and
    ''' otherwise a non-blank-cell column number.
    ''' </summary>
    Public Property FootprintIndex() As Integer
        Get
            Return m_FootprintIndex
        End Get
        Set(value As Integer)
            m_FootprintIndex = value
        End Set
    End Property
    Public Property RefDesIndex() As Integer
        Get
            Return m_RefDesIndex
        End Get
        Set(value As Integer)
            m_RefDesIndex = value
        End Set
    End Property
    Public Property PartNumberIndex() As Integer
        Get
            Return m_PartNumberIndex
        End Get
        Set(value As Integer)
            m_PartNumberIndex = value
        End Set
    End Property
    ''' <summary>
    ''' The caller must set this before showing the form. On OK it is replaced in place by the
    ''' expanded rows, one designator per row, with the header line kept first.
    ''' </summary>
    Public Property PickAndPlaceContents() As Collection(Of String)
        Get
            Return m_PickAndPlaceContents
        End Get
        Set(value As Collection(Of String))
            m_PickAndPlaceContents = value
        End Set
    End Property
    Public Property HasHeaderRow() As Boolean
        Get
            Return m_HasHeaderRow
        End Get
        Set(value As Boolean)
            m_HasHeaderRow = value
        End Set
    End Property
    ''' <summary>
    ''' Read in PopulateHeaderCollections and in the unquoted path of PopulateFirstRowCollection. It
    ''' also joins cells when OK rebuilds rows.
    ''' </summary>
    Public Property SeparationCharacter() As Char
        Get
            Return m_SeparationCharacter
        End Get
        Set(value As Char)
            m_SeparationCharacter = value
        End Set
    End Property
    Public Property Footprints() As Collection(Of String)
        Get
            Return m_Footprints
        End Get
        Set(value As Collection(Of String))
            m_Footprints = value
        End Set
    End Property
    Public Property FootprintsAndRefDesAndSide() As Collection(Of String)
        Get
            Return m_FootprintsAndRefDesAndSide
        End Get
        Set(value As Collection(Of String))
            m_FootprintsAndRefDesAndSide = value
        End Set
    End Property
    Public Property PartNumbersAndRefDes() As Collection(Of String)
        Get
            Return m_PartNumbersAndRefDes
        End Get
        Set(value As Collection(Of String))
            m_PartNumbersAndRefDes = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Every button shares btnButton_Click, which dispatches on Control.Name, so renaming a button
    ''' in the designer silently drops it from the Select Case. Load calls this method once; running
    ''' it again would attach each handler twice and run every click twice.
    ''' </summary>
    Private Sub AddEventHandlers()
        ' Buttons on the FootprintColumnIdentify form -------------------------------------------------------------------------------------------------------------------------
        AddHandler btnShowPreviousLine.Click, AddressOf btnButton_Click
        AddHandler btnShowNextLine.Click, AddressOf btnButton_Click
        AddHandler btnUseThisLineForHeader.Click, AddressOf btnButton_Click
        AddHandler btnOK.Click, AddressOf btnButton_Click
        AddHandler btnSetFootprintName.Click, AddressOf btnButton_Click
        AddHandler btnSetReferenceDesignator.Click, AddressOf btnButton_Click
        AddHandler btnSetTopBottomSide.Click, AddressOf btnButton_Click
        AddHandler btnSetPartNumber.Click, AddressOf btnButton_Click
        AddHandler btnCancel.Click, AddressOf btnButton_Click
        ' ComboBoxes on FootprintColumnIdentify form --------------------------------------------------------------------------------------------------------------------------
        AddHandler cboColumnSeparationCharacter.SelectedIndexChanged, AddressOf cboComboBox_SelectedIndexChanged
        ' RadioButtons on FootprintColumnIdentify form -----------------------------------------------------------------------------------------------------------------------
        AddHandler optHeaders_Yes.CheckedChanged, AddressOf optRB_CheckedChanged
        AddHandler optHeaders_No.CheckedChanged, AddressOf optRB_CheckedChanged
        ' Panels on FootprintColumnIdentify form ------------------------------------------------------------------------------------------------------------------------------
        AddHandler pnlFirstRow.Scroll, AddressOf pnlPanel_Scroll
    End Sub
    ''' <summary>
    ''' Each branch changes the shown row or a role index and then refreshes the form in a fixed
    ''' order. PopulateFirstRowCollection runs first, then DrawHeaderAndFirstRowLabels, then
    ''' SetLabelColors, then DetermineButtonEnableStatus, because drawing needs the parsed cells and
    ''' recolouring needs the labels to exist.
    ''' </summary>
    Private Sub btnButton_Click(sender As Object, ea As EventArgs)
        Dim btnTheButton As Button = CType(sender, Button)
        Dim strDuplicateColumnSelected As String = ""
        Select Case btnTheButton.Name
            Case "btnShowPreviousLine"
                intFirstRowIndex -= 1
                strFirstRow = PickAndPlaceContents.Item(intFirstRowIndex)
                txtRawData.Text = strFirstRow
                ' Passing True removes the old data-row labels. Header labels are removed by
                ' DrawHeaderAndFirstRowLabels itself, so both panels are empty before new labels
                ' go in.
                PopulateFirstRowCollection(intFirstRowIndex, True)
                DrawHeaderAndFirstRowLabels()
                SetLabelColors()
                DetermineButtonEnableStatus()

            Case "btnShowNextLine"
                ' The upper bound comes from DetermineButtonEnableStatus. With 10 lines the button
                ' stays enabled up to index 7, so the highest line Next reaches is 8.
                intFirstRowIndex += 1
                strFirstRow = PickAndPlaceContents.Item(intFirstRowIndex)
                txtRawData.Text = strFirstRow
                PopulateFirstRowCollection(intFirstRowIndex, True)
                DrawHeaderAndFirstRowLabels()
                SetLabelColors()
                DetermineButtonEnableStatus()

            Case "btnUseThisLineForHeader"
                ' The line being shown becomes the header, and the line after it becomes the shown
                ' data row. PopulateHeaderCollections reads intHeaderIndex, so that is set first.
                ' On the last line there is no line after it, and the button does nothing.
                If intFirstRowIndex >= PickAndPlaceContents.Count - 1 Then Exit Select
                intHeaderIndex = intFirstRowIndex
                PopulateHeaderCollections()
                intFirstRowIndex += 1
                strFirstRow = PickAndPlaceContents.Item(intFirstRowIndex)
                txtRawData.Text = strFirstRow
                PopulateFirstRowCollection(intFirstRowIndex, True)
                DrawHeaderAndFirstRowLabels()
                SetLabelColors()
                DetermineButtonEnableStatus()

            Case "btnSetFootprintName"
                ' The four Set branches follow one pattern. A column must be selected, the
                ' duplicate check runs, and on success the role index takes the column, its status
                ' icon turns OK and the selection is cleared.
                If intSelectedIndex <> -1 Then
                    ' Returns "None" or the name of the other role that already holds this column.
                    ' The call happens only when intSelectedIndex is not -1, so unassigned roles
                    ' at -1 never count as duplicates.
                    strDuplicateColumnSelected = CheckForDuplicateSelection("Footprint")
                    If strDuplicateColumnSelected = "None" Then
                        m_FootprintIndex = intSelectedIndex
                        lblStatus_SetFootprint.Image = My.Resources.CAM_OK
                        DetermineButtonEnableStatus()
                        intSelectedIndex = -1
                        SetLabelColors()
                    Else
                        strMessage = "You have already assigned this" & ControlChars.CrLf
                        strMessage &= "column to the """ & strDuplicateColumnSelected & """." & ControlChars.CrLf & ControlChars.CrLf
                        strMessage &= "Do you want to map this column to" & ControlChars.CrLf
                        strMessage &= "  ""Footprint"" instead?"
                        strCaption = "Duplicate Column Selected"
                        Dim dlrResult As DialogResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        ' On Yes the other role is set back to -1 with an error icon, and this
                        ' role takes the column. On No nothing changes and intSelectedIndex keeps
                        ' the highlighted column.
                        If dlrResult = Windows.Forms.DialogResult.Yes Then
                            Select Case strDuplicateColumnSelected
                                Case "Reference Designator"
                                    lblStatus_ReferenceDesignator.Image = My.Resources.CAM_Error
                                    m_RefDesIndex = -1
                                Case "Top/Bottom Side"
                                    lblStatus_Side.Image = My.Resources.CAM_Error
                                    m_SideIndex = -1
                                Case "Part Number"
                                    lblStatus_PartNumber.Image = My.Resources.CAM_Error
                                    m_PartNumberIndex = -1
                            End Select
                            lblStatus_SetFootprint.Image = My.Resources.CAM_OK
                            m_FootprintIndex = intSelectedIndex
                            ' Footprint is the only role whose assignment changes which buttons
                            ' are enabled, since OK depends on m_FootprintIndex.
                            DetermineButtonEnableStatus()
                            intSelectedIndex = -1
                            SetLabelColors()
                        End If
                    End If
                Else
                    strMessage = "You must click on the column above" & ControlChars.CrLf
                    strMessage &= "that corresponds to the ""Footprints""."
                    strCaption = """Footprint"" Not Selected"
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            ' Same pattern as the footprint branch. Here the Yes case can release the Footprint
            ' role, and if it does, OK becomes disabled again.
            Case "btnSetReferenceDesignator"
                If intSelectedIndex <> -1 Then
                    strDuplicateColumnSelected = CheckForDuplicateSelection("Reference Designator")
                    If strDuplicateColumnSelected = "None" Then
                        m_RefDesIndex = intSelectedIndex
                        lblStatus_ReferenceDesignator.Image = My.Resources.CAM_OK
                        DetermineButtonEnableStatus()
                        intSelectedIndex = -1
                        SetLabelColors()
                    Else
                        strMessage = "You have already assigned this" & ControlChars.CrLf
                        strMessage &= "column to the """ & strDuplicateColumnSelected & """." & ControlChars.CrLf & ControlChars.CrLf
                        strMessage &= "Do you want to map this column to" & ControlChars.CrLf
                        strMessage &= "  ""Reference Designator"" instead?"
                        strCaption = "Duplicate Column Selected"
                        Dim dlrResult As DialogResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If dlrResult = Windows.Forms.DialogResult.Yes Then
                            Select Case strDuplicateColumnSelected
                                Case "Footprint"
                                    lblStatus_SetFootprint.Image = My.Resources.CAM_Error
                                    m_FootprintIndex = -1
                                Case "Top/Bottom Side"
                                    lblStatus_Side.Image = My.Resources.CAM_Error
                                    m_SideIndex = -1
                                Case "Part Number"
                                    lblStatus_PartNumber.Image = My.Resources.CAM_Error
                                    m_PartNumberIndex = -1
                            End Select
                            m_RefDesIndex = intSelectedIndex
                            lblStatus_ReferenceDesignator.Image = My.Resources.CAM_OK
                            DetermineButtonEnableStatus()
                            intSelectedIndex = -1
                            SetLabelColors()
                        End If
                    End If
                Else
                    strMessage = "You must click on the column above" & ControlChars.CrLf
                    strMessage &= "that corresponds to the ""Reference Designator""."
                    strCaption = """Reference Designator"" Not Selected"
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            ' Same pattern as the footprint branch, for the side column that ends up as the third
            ' field of FootprintsAndRefDesAndSide.
            Case "btnSetTopBottomSide"
                If intSelectedIndex <> -1 Then
                    strDuplicateColumnSelected = CheckForDuplicateSelection("Top/Bottom Side")
                    If strDuplicateColumnSelected = "None" Then
                        m_SideIndex = intSelectedIndex
                        lblStatus_Side.Image = My.Resources.CAM_OK
                        DetermineButtonEnableStatus()
                        intSelectedIndex = -1
                        SetLabelColors()
                    Else
                        strMessage = "You have already assigned this" & ControlChars.CrLf
                        strMessage &= "column to the """ & strDuplicateColumnSelected & """." & ControlChars.CrLf & ControlChars.CrLf
                        strMessage &= "Do you want to map this column to" & ControlChars.CrLf
                        strMessage &= "  ""Top/Bottom Side"" instead?"
                        strCaption = "Duplicate Column Selected"
                        Dim dlrResult As DialogResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If dlrResult = Windows.Forms.DialogResult.Yes Then
                            Select Case strDuplicateColumnSelected
                                Case "Reference Designator"
                                    lblStatus_ReferenceDesignator.Image = My.Resources.CAM_Error
                                    m_RefDesIndex = -1
                                Case "Footprint"
                                    lblStatus_SetFootprint.Image = My.Resources.CAM_Error
                                    m_FootprintIndex = -1
                                Case "Part Number"
                                    lblStatus_PartNumber.Image = My.Resources.CAM_Error
                                    m_PartNumberIndex = -1
                            End Select
                            m_SideIndex = intSelectedIndex
                            lblStatus_Side.Image = My.Resources.CAM_OK
                            DetermineButtonEnableStatus()
                            intSelectedIndex = -1
                            SetLabelColors()
                        End If
                    End If
                Else
                    strMessage = "You must click on the column above" & ControlChars.CrLf
                    strMessage &= "that corresponds to the ""Top/Bottom Side""."
                    strCaption = """Top/Bottom Side"" Not Selected"
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            ' Same pattern as the footprint branch, for the column that feeds
            ' PartNumbersAndRefDes.
            Case "btnSetPartNumber"
                If intSelectedIndex <> -1 Then
                    strDuplicateColumnSelected = CheckForDuplicateSelection("Part Number")
                    If strDuplicateColumnSelected = "None" Then
                        m_PartNumberIndex = intSelectedIndex
                        lblStatus_PartNumber.Image = My.Resources.CAM_OK
                        DetermineButtonEnableStatus()
                        intSelectedIndex = -1
                        SetLabelColors()
                    Else
                        strMessage = "You have already assigned this" & ControlChars.CrLf
                        strMessage &= "column to the """ & strDuplicateColumnSelected & """." & ControlChars.CrLf & ControlChars.CrLf
                        strMessage &= "Do you want to map this column to" & ControlChars.CrLf
                        strMessage &= "  ""Part Number"" instead?"
                        strCaption = "Duplicate Column Selected"
                        Dim dlrResult As DialogResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If dlrResult = Windows.Forms.DialogResult.Yes Then
                            Select Case strDuplicateColumnSelected
                                Case "Reference Designator"
                                    lblStatus_ReferenceDesignator.Image = My.Resources.CAM_Error
                                    m_RefDesIndex = -1
                                Case "Footprint"
                                    lblStatus_SetFootprint.Image = My.Resources.CAM_Error
                                    m_FootprintIndex = -1
                                Case "Top/Bottom Side"
                                    lblStatus_Side.Image = My.Resources.CAM_Error
                                    m_SideIndex = -1
                            End Select
                            m_PartNumberIndex = intSelectedIndex
                            lblStatus_PartNumber.Image = My.Resources.CAM_OK
                            DetermineButtonEnableStatus()
                            intSelectedIndex = -1
                            SetLabelColors()
                        End If
                    End If
                Else
                    strMessage = "You must click on the column above" & ControlChars.CrLf
                    strMessage &= "that corresponds to the ""Part Number""."
                    strCaption = """Part Number"" Not Selected"
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If


            Case "btnOK"
                ' Only m_Footprints is emptied here. FootprintsAndRefDesAndSide and
                ' PartNumbersAndRefDes are appended to below without being cleared first.
                If m_Footprints.Count <> 0 Then m_Footprints.Clear()
                Dim strFootprintHeader As String = ""   ' Holds the header for the footprint
                If m_FootprintIndex <> -1 Then  ' It should always get here...but just to be safe (and also because this can also be used to display the unique footprints with the reference designators.

                    Cursor = Cursors.WaitCursor
                    Dim intStartingIndex As Integer = 0
                    If optHeaders_Yes.Checked = True Then
                        intStartingIndex = 1
                        strFootprintHeader = m_PickAndPlaceContents.Item(0)
                    End If
                    ' Get the ref designators...if you have them previously mapped
                    Dim cstrFootprintAndRefDes As New Collection(Of String)
                    ' Holds the raw reference designator cell of the current row before it is
                    ' split into individual designators.
                    Dim strLastKnownRefDesString As String = ""
                    For Counter1 As Integer = intStartingIndex To m_PickAndPlaceContents.Count - 1
                        ' Blank or whitespace-only lines are skipped here, so they are absent from
                        ' the rewritten PickAndPlaceContents.
                        If m_PickAndPlaceContents.Item(Counter1).Trim <> "" Then   'Otherwise...the footprints will be on consecutive rows and therefore the refdes is the one below it (all footprint repeated rows have the same RefDes)
                            ' Passing False keeps the on-screen labels in place while the loop
                            ' parses every row.
                            PopulateFirstRowCollection(Counter1, False)
                            ' Rows too short to have a reference designator cell, or rows parsed
                            ' while no designator column is assigned, are copied over unchanged.
                            If m_RefDesIndex <> -1 AndAlso cstrFirstRow.Count > m_RefDesIndex Then
                                strLastKnownRefDesString = cstrFirstRow.Item(m_RefDesIndex)
                                ' For example, with a comma separator and designators in column 0,
                                ' the line "R1,R2",0603 parses to the cells R1,R2 and 0603. The
                                ' split gives R1 and R2.
                                Dim cstrPotentialIndividualRefDes As Collection(Of String) = GetRefDesCollectionFromString(strLastKnownRefDesString)
                                For Counter2 As Integer = 0 To cstrPotentialIndividualRefDes.Count - 1
                                    Dim strInsertName As String = ""
                                    ' Rebuilds the row from its parsed cells joined with the
                                    ' separation character, with the reference designator cell
                                    ' replaced by one designator. The Counter3 = 0 branch avoids a
                                    ' leading separator.
                                    For Counter3 As Integer = 0 To cstrFirstRow.Count - 1
                                        If Counter3 = 0 Then
                                            Select Case m_RefDesIndex
                                                Case 0
                                                    strInsertName = cstrPotentialIndividualRefDes.Item(Counter2)
                                                Case Else
                                                    strInsertName = cstrFirstRow.Item(Counter3)
                                            End Select
                                        Else
                                            Select Case m_RefDesIndex
                                                Case Counter3
                                                    strInsertName &= m_SeparationCharacter & cstrPotentialIndividualRefDes.Item(Counter2)
                                                Case Else
                                                    strInsertName &= m_SeparationCharacter & cstrFirstRow.Item(Counter3)
                                            End Select
                                        End If
                                    Next
                                    ' Continuing the example, this adds "R1,0603" and then
                                    ' "R2,0603". Cells are trimmed and blank cells were dropped
                                    ' while parsing, so the rebuilt row can differ in spacing and
                                    ' column count from the original line.
                                    cstrFootprintAndRefDes.Add(strInsertName)
                                Next
                            Else
                                ' With no reference designator cell to split, the row is kept as
                                ' it is.
                                cstrFootprintAndRefDes.Add(m_PickAndPlaceContents.Item(Counter1))
                            End If
                        End If
                    Next
                    ' Now clear out the "PickAndPlaceContents" and add it in----the old way didn't update correctly
                    If m_PickAndPlaceContents.Count <> 0 Then m_PickAndPlaceContents.Clear()
                    ' The header goes back first so that intStartingIndex, still 1 here, skips it
                    ' in the loop below.
                    If strFootprintHeader <> "" Then m_PickAndPlaceContents.Add(strFootprintHeader)
                    For Counter1 As Integer = 0 To cstrFootprintAndRefDes.Count - 1
                        m_PickAndPlaceContents.Add(cstrFootprintAndRefDes.Item(Counter1))
                    Next
                    ' Finally the "Footprints"
                    For Counter1 As Integer = intStartingIndex To m_PickAndPlaceContents.Count - 1
                        ' The trimmed copy is used only for the blank test.
                        ' PopulateFirstRowCollection reloads strFirstRow from the collection
                        ' untrimmed.
                        strFirstRow = m_PickAndPlaceContents.Item(Counter1).Trim
                        If strFirstRow <> "" Then
                            PopulateFirstRowCollection(Counter1, True)
                            ' Contains is an ordinal string test on trimmed names, so names that
                            ' differ only in case or inner spacing count as separate footprints.
                            If cstrFirstRow.Count > m_FootprintIndex AndAlso Not m_Footprints.Contains(cstrFirstRow.Item(m_FootprintIndex).Trim) AndAlso cstrFirstRow.Item(m_FootprintIndex).Trim.Length <> 0 Then
                                m_Footprints.Add(cstrFirstRow.Item(m_FootprintIndex).Trim)
                            End If
                            ' Add to List of Footprints And Their Associated Reference Designators
                            Dim strFootprintAndRefDesAndSide As String = ""
                            ' For example, the cells R1, 0603, Top with footprint 1, reference
                            ' designator 0 and side 2 give "0603|||R1|||Top". Rows with a blank
                            ' footprint cell add nothing here.
                            If m_FootprintIndex <> -1 AndAlso cstrFirstRow.Count > m_FootprintIndex Then
                                strFootprintAndRefDesAndSide = cstrFirstRow.Item(m_FootprintIndex).Trim
                                If strFootprintAndRefDesAndSide.Length <> 0 Then
                                    If m_RefDesIndex <> -1 Then
                                        If cstrFirstRow.Count > m_RefDesIndex Then
                                            ' The reference designator is trimmed here but not in
                                            ' the part-number entry below.
                                            strFootprintAndRefDesAndSide &= "|||" & cstrFirstRow.Item(m_RefDesIndex).Trim
                                        Else
                                            strFootprintAndRefDesAndSide &= "|||" & "None"
                                        End If
                                    Else
                                        strFootprintAndRefDesAndSide &= "|||" & "None"
                                    End If
                                    If m_SideIndex <> -1 Then
                                        If cstrFirstRow.Count > m_SideIndex Then
                                            strFootprintAndRefDesAndSide &= "|||" & cstrFirstRow.Item(m_SideIndex).Trim
                                        Else
                                            strFootprintAndRefDesAndSide &= "|||" & "None"
                                        End If
                                    Else
                                        strFootprintAndRefDesAndSide &= "|||" & "None"
                                    End If
                                    m_FootprintsAndRefDesAndSide.Add(strFootprintAndRefDesAndSide)
                                End If
                            End If
                            Dim strPartNumberAndRefDes As String = ""
                            ' A part-number entry is added even when its part number cell is
                            ' blank, provided the row is long enough.
                            If m_PartNumberIndex <> -1 AndAlso cstrFirstRow.Count > m_PartNumberIndex Then
                                strPartNumberAndRefDes = cstrFirstRow.Item(m_PartNumberIndex).Trim
                                If m_RefDesIndex <> -1 AndAlso cstrFirstRow.Count > m_RefDesIndex Then
                                    strPartNumberAndRefDes &= "|||" & cstrFirstRow.Item(m_RefDesIndex)
                                Else
                                    strPartNumberAndRefDes &= "|||" & "None"
                                End If
                                m_PartNumbersAndRefDes.Add(strPartNumberAndRefDes)
                            End If
                        End If
                    Next
                    Cursor = Cursors.Default
                End If
                ' DialogResult is set before Close so that the caller's ShowDialog returns OK.
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

            Case "btnCancel"
                ' Cancel leaves PickAndPlaceContents and the result collections exactly as they
                ' were.
                DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Choosing a separator only updates m_SeparationCharacter and My.Settings. The labels already
    ''' drawn keep their old split until a row button re-parses the data row, and the header labels
    ''' keep theirs until btnUseThisLineForHeader re-parses the header.
    ''' </summary>
    Private Sub cboComboBox_SelectedIndexChanged(sender As Object, ea As EventArgs)
        Dim cboThecombobox As ComboBox = CType(sender, ComboBox)
        Select Case cboThecombobox.Name
            Case "cboColumnSeparationCharacter"
                Select Case cboThecombobox.SelectedItem.ToString
                    Case "<Add New>"
                        Dim frmGetSeparationCharacter As New GetSeparationCharacter
                        Dim dlrResult As DialogResult = frmGetSeparationCharacter.ShowDialog
                        If dlrResult = Windows.Forms.DialogResult.OK Then
                            Try
                                ' A String to Char conversion keeps only the first character, so
                                ' typing "ab" gives 'a'. A failed conversion lands in the Catch
                                ' below.
                                Dim chrNewSeparationCharacter As Char = CType(frmGetSeparationCharacter.txtEnterNewSeparationCharacter.Text, Char)
                                m_SeparationCharacter = chrNewSeparationCharacter
                                If Not cboThecombobox.Items.Contains(m_SeparationCharacter.ToString) Then
                                    cboThecombobox.Items.Add(m_SeparationCharacter.ToString)
                                    ' Changing SelectedItem raises this handler again, and the
                                    ' nested call takes the Case Else path, setting and saving the
                                    ' same character.
                                    cboThecombobox.SelectedItem = m_SeparationCharacter.ToString
                                Else
                                    cboThecombobox.SelectedItem = m_SeparationCharacter.ToString
                                End If
                                ' New characters are added to the saved list, so
                                ' PopulateSeparationCharacters offers them next time.
                                If Not My.Settings.SeparationCharacters.Contains(m_SeparationCharacter.ToString) Then
                                    My.Settings.SeparationCharacters.Add(m_SeparationCharacter.ToString)
                                    My.Settings.Save()
                                End If
                                My.Settings.SelectedSeparationCharacter = m_SeparationCharacter.ToString
                                My.Settings.Save()
                            Catch ex As Exception
                                MessageBox.Show(ex.Message)
                                Me.cboColumnSeparationCharacter.SelectedIndex = -1
                                My.Settings.SelectedSeparationCharacter = ""
                            End Try
                        End If
                        frmGetSeparationCharacter.Dispose()

                    ' For Tab and Space the setting stores the word rather than the character, and
                    ' Load maps the word back.
                    Case "Tab"
                        m_SeparationCharacter = ControlChars.Tab
                        My.Settings.SelectedSeparationCharacter = "Tab"
                        My.Settings.Save()
                    Case "Space"
                        m_SeparationCharacter = " "c
                        My.Settings.SelectedSeparationCharacter = "Space"
                        My.Settings.Save()
                    Case Else
                        ' Any other entry is a one-character string, converted to Char and saved
                        ' back into the string setting as that character.
                        m_SeparationCharacter = CType(cboThecombobox.SelectedItem.ToString, Char)
                        My.Settings.SelectedSeparationCharacter = m_SeparationCharacter
                        My.Settings.Save()
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Label names end in "_N", for example "lblHeader_2" or "lblFirstRowItem_2", so the header
    ''' label and the data label of a column both select column N.
    ''' </summary>
    Private Sub lblHeaderOrFirstRow_Click(sender As Object, ea As EventArgs)
        Dim lblTheLabel As Label = CType(sender, Label)
        Dim strNameParts() As String = lblTheLabel.Name.Split("_"c)
        Try
            intSelectedIndex = CType(strNameParts(1).Trim, Integer)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        SetLabelColors()
    End Sub
    ''' <summary>
    ''' CheckedChanged fires on the button being cleared as well as the one being checked, so only
    ''' the checked button updates m_HasHeaderRow.
    ''' </summary>
    Private Sub optRB_CheckedChanged(ByVal sender As Object, ByVal ea As System.EventArgs)
        Dim optTheRadioButton As RadioButton = CType(sender, RadioButton)
        If optTheRadioButton.Checked = True Then
            Select Case optTheRadioButton.Name
                Case "optHeaders_Yes"
                    m_HasHeaderRow = True
                Case "optHeaders_No"
                    m_HasHeaderRow = False
            End Select
        End If
    End Sub
    Private Sub pnlPanel_Scroll(sender As Object, seh As ScrollEventArgs)
        ' Keeps the header and column index in sync with the rows when any horizontal scrolling is done
        Dim pnlThePanel As Panel = CType(sender, Panel)
        Select Case pnlThePanel.Name
            Case "pnlFirstRow"
                Dim intNewValue As Integer = seh.NewValue
                ' First update the header panel
                pnlHeader.HorizontalScroll.Maximum = pnlThePanel.HorizontalScroll.Maximum
                pnlHeader.HorizontalScroll.Value = intNewValue
        End Select
    End Sub
    ''' <summary>
    ''' Index 0 is protected because a freshly seeded list puts "&lt;Add New&gt;" there. Only the
    ''' combo box item is removed; the saved My.Settings list keeps it, so it returns the next time
    ''' PopulateSeparationCharacters runs.
    ''' </summary>
    Private Sub tsmiDelete_Click(sender As Object, e As EventArgs) Handles tsmiDelete.Click
        If cboColumnSeparationCharacter.SelectedIndex <> 0 AndAlso cboColumnSeparationCharacter.SelectedIndex <> -1 Then
            cboColumnSeparationCharacter.Items.RemoveAt(cboColumnSeparationCharacter.SelectedIndex)
        End If
    End Sub
    ''' <summary>
    ''' The order matters. The separator must be restored before PopulateHeaderCollections splits
    ''' the header, and PickAndPlaceContents must already hold at least two lines for Item(1).
    ''' </summary>
    Private Sub FootprintColumnIdentify_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        AddEventHandlers()      ' Must add the event handlers again----------------------------------------------------------------------------------------------------------
        ' Settings of collection type can come back as Nothing the first time they are used, so
        ' both are created before anything reads them.
        If My.Settings.PickAndPlaceSetups Is Nothing Then My.Settings.PickAndPlaceSetups = New System.Collections.Specialized.StringCollection
        If My.Settings.SeparationCharacters Is Nothing Then My.Settings.SeparationCharacters = New System.Collections.Specialized.StringCollection
        PopulateSeparationCharacters()  ' Fill the cboColumnSeparationCharacter

        ' Get the last used separation character
        Dim intSeparationCharacterIndex As Integer = -1
        ' The handlers are already attached, so setting SelectedIndex here raises
        ' cboComboBox_SelectedIndexChanged, which sets the same character again and saves the
        ' setting.
        Select Case My.Settings.SelectedSeparationCharacter
            Case "Tab"
                m_SeparationCharacter = ControlChars.Tab
                intSeparationCharacterIndex = Me.cboColumnSeparationCharacter.Items.IndexOf("Tab")
                If intSeparationCharacterIndex <> -1 Then
                    Me.cboColumnSeparationCharacter.SelectedIndex = intSeparationCharacterIndex
                End If

            Case "Space"
                m_SeparationCharacter = " "c
                intSeparationCharacterIndex = Me.cboColumnSeparationCharacter.Items.IndexOf("Space")
                If intSeparationCharacterIndex <> -1 Then
                    Me.cboColumnSeparationCharacter.SelectedIndex = intSeparationCharacterIndex
                End If
            Case Else
                Try
                    m_SeparationCharacter = CType(My.Settings.SelectedSeparationCharacter, Char)
                    intSeparationCharacterIndex = Me.cboColumnSeparationCharacter.Items.IndexOf(m_SeparationCharacter.ToString)
                    If intSeparationCharacterIndex <> -1 Then
                        Me.cboColumnSeparationCharacter.SelectedIndex = intSeparationCharacterIndex
                    End If
                Catch ex As Exception
                    ' When the saved value cannot become a Char, the second combo entry is used
                    ' instead. That entry is "," when PopulateSeparationCharacters has just seeded
                    ' the list.
                    m_SeparationCharacter = CType(Me.cboColumnSeparationCharacter.Items(1), Char)
                    Me.cboColumnSeparationCharacter.SelectedIndex = 1
                    My.Settings.SelectedSeparationCharacter = m_SeparationCharacter.ToString
                    My.Settings.Save()

                End Try
        End Select
        ' This raises optRB_CheckedChanged, which sets m_HasHeaderRow to True.
        optHeaders_Yes.Checked = True
        PopulateHeaderCollections()
        intFirstRowIndex = 1
        strFirstRow = PickAndPlaceContents.Item(intFirstRowIndex)
        txtRawData.Text = strFirstRow
        PopulateFirstRowCollection(intFirstRowIndex, True)
        DrawHeaderAndFirstRowLabels()
        btnOK.Enabled = False
        ' DetermineButtonEnableStatus re-evaluates OK, which stays disabled until a footprint
        ' column is assigned, and enables Next and Previous from the starting row index of 1.
        DetermineButtonEnableStatus()
    End Sub
    ''' <summary>
    ''' Defaults are written only when the saved list is empty. "&lt;Add New&gt;" is seeded first,
    ''' and the combo box mirrors the saved list in order.
    ''' </summary>
    Private Sub PopulateSeparationCharacters()
        If cboColumnSeparationCharacter.Items.Count <> 0 Then cboColumnSeparationCharacter.Items.Clear()
        If My.Settings.SeparationCharacters.Count = 0 Then  ' Initialize the settings...
            My.Settings.SeparationCharacters.Add("<Add New>")
            My.Settings.SeparationCharacters.Add(",")
            My.Settings.SeparationCharacters.Add("|")
            My.Settings.SeparationCharacters.Add("Tab")
            My.Settings.SeparationCharacters.Add("Space")
            My.Settings.Save()
        End If
        For Each SeparationCharacter As String In My.Settings.SeparationCharacters
            cboColumnSeparationCharacter.Items.Add(SeparationCharacter)
        Next
    End Sub
    ''' <summary>
    ''' The header is split on m_SeparationCharacter alone, with no handling of quoted cells, unlike
    ''' PopulateFirstRowCollection. It also clears the header label panel.
    ''' </summary>
    Private Sub PopulateHeaderCollections()
        If cstrHeaders.Count <> 0 Then cstrHeaders.Clear()
        If pnlHeader.Controls.Count <> 0 Then pnlHeader.Controls.Clear()
        strHeader = PickAndPlaceContents.Item(intHeaderIndex)
        Dim parts() As String = strHeader.Split(m_SeparationCharacter)
        ' An upper bound of 0 means the line holds no separator. cstrHeaders then stays empty and
        ' DrawHeaderAndFirstRowLabels draws no labels, so no column can be selected.
        If parts.GetUpperBound(0) = 0 Then
            'Do nothing
        Else
            For Counter As Integer = 0 To parts.GetUpperBound(0)
                If parts(Counter).Trim <> "" Then cstrHeaders.Add(parts(Counter).Trim)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Fills cstrFirstRow from the line at intRowIndex. blnClearControls is True when the on-screen
    ''' data row is being replaced and False during the OK loop.
    ''' </summary>
    Private Sub PopulateFirstRowCollection(intRowIndex As Integer, blnClearControls As Boolean)

        If cstrFirstRow.Count <> 0 Then cstrFirstRow.Clear()

        If blnClearControls AndAlso pnlFirstRow.Controls.Count <> 0 Then pnlFirstRow.Controls.Clear()

        strFirstRow = m_PickAndPlaceContents.Item(intRowIndex)
        Dim parts() As String
        ' Lines with a double quote take the comma-based path whatever m_SeparationCharacter is.
        ' For example, the line "R1,R2",0603 splits on quotes into "", "R1,R2" and ",0603", giving
        ' the cells R1,R2 and 0603.
        If strFirstRow.Contains(ControlChars.Quote) Then
            ' When parsing by commas, if we have a "," inside of a cell we want to keep it together
            ' so...if a cell contains a "," it is enclosed in "''". So, deal with those cells separately
            parts = strFirstRow.Split(ControlChars.Quote)
            For Each item As String In parts
                Dim cellContent() As String = Nothing
                ' Pieces that begin or end with a comma lie outside quotes, so they are split on
                ' commas and their non-blank trimmed cells are added.
                If item.EndsWith(",") Then
                    cellContent = item.Split(",")
                    For Counter As Integer = 0 To cellContent.GetUpperBound(0)
                        Dim strItem As String = cellContent(Counter).Trim
                        If strItem <> "" Then
                            cstrFirstRow.Add(strItem)
                        End If
                    Next
                ElseIf item.StartsWith(",") Then
                    cellContent = item.Split(",")
                    For Counter As Integer = 0 To cellContent.GetUpperBound(0)
                        Dim strItem As String = cellContent(Counter).Trim
                        If strItem <> "" Then
                            cstrFirstRow.Add(strItem)
                        End If
                    Next
                End If
                ' A piece that neither begins nor ends with a comma is taken as the content of a
                ' quoted cell and added whole and untrimmed, commas included.
                If Not item.StartsWith(",") AndAlso Not item.EndsWith(",") AndAlso item <> "" Then
                    cstrFirstRow.Add(item)
                End If

            Next
        Else
            ' Lines without quotes are split on m_SeparationCharacter, keeping only trimmed,
            ' non-blank cells.
            parts = strFirstRow.Split(m_SeparationCharacter)
            For Counter As Integer = 0 To parts.GetUpperBound(0)
                If parts(Counter).Trim <> "" Then cstrFirstRow.Add(parts(Counter).Trim)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Draws one header label and one data label per column, up to the shorter of the two cell
    ''' lists. The data panel is expected to have been emptied already by PopulateFirstRowCollection
    ''' with True.
    ''' </summary>
    Private Sub DrawHeaderAndFirstRowLabels()
        If pnlHeader.Controls.Count <> 0 Then pnlHeader.Controls.Clear()

        If cstrHeaders.Count <> 0 Then
            Dim intLeft As Integer = 20
            Dim strHeaders As String = ""
            ' This local hides the strFirstRow field, so assignments in this method do not change
            ' the field.
            Dim strFirstRow As String = ""
            ' A Graphics object from the form is used only for MeasureString with the form's font,
            ' and it is disposed after the loop.
            Dim g As Graphics = Me.CreateGraphics()
            For Counter As Integer = 0 To (Math.Min(cstrHeaders.Count, cstrFirstRow.Count)) - 1
                strHeaders = cstrHeaders.Item(Counter)
                Dim sizeHeader As SizeF = g.MeasureString(strHeaders, Me.Font)
                strFirstRow = cstrFirstRow.Item(Counter)
                Dim sizeFirstRow As SizeF = g.MeasureString(strFirstRow, Me.Font)

                Dim intMaxWidth As Integer = -1
                Try
                    ' Each column is as wide as its wider text plus 3. For example, widths of 40.2
                    ' and 55.7 give 59, and the next column starts at 20 + 59 + 5 = 84.
                    intMaxWidth = CInt(Math.Max(sizeHeader.Width, sizeFirstRow.Width)) + 3
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit For
                End Try
                ' Draw the labels for each "Header"
                Dim lblHeaders As New Label
                lblHeaders.AutoSize = False
                ' The "_N" suffix is what lblHeaderOrFirstRow_Click and SetLabelColors parse to
                ' get the column number back.
                lblHeaders.Name = "lblHeader_" & Counter.ToString
                lblHeaders.Top = 0
                lblHeaders.Height = intLabelHeight
                lblHeaders.Left = intLeft
                lblHeaders.Width = intMaxWidth
                intLeft += (lblHeaders.Width + 5)
                lblHeaders.Text = strHeaders
                lblHeaders.TextAlign = ContentAlignment.MiddleCenter
                ' Assigning Parent adds the label to the panel's Controls collection, which
                ' SetLabelColors walks and the Clear calls empty.
                lblHeaders.Parent = pnlHeader
                AddHandler lblHeaders.Click, AddressOf lblHeaderOrFirstRow_Click
                Select Case Counter Mod 2
                    Case 0
                        lblHeaders.BackColor = System.Drawing.Color.LightBlue
                    Case Else
                        lblHeaders.BackColor = System.Drawing.Color.LightGreen
                End Select

                ' Draw Labels for each "First Row"
                Dim lblFirstRow As New Label
                lblFirstRow.AutoSize = False
                lblFirstRow.Name = "lblFirstRowItem_" & Counter.ToString
                lblFirstRow.Top = 0
                lblFirstRow.Height = intLabelHeight
                ' The data label copies the header label's Left and Width so each cell sits
                ' directly under its header.
                lblFirstRow.Left = lblHeaders.Left
                lblFirstRow.Width = lblHeaders.Width
                lblFirstRow.Text = strFirstRow
                lblFirstRow.TextAlign = ContentAlignment.MiddleCenter
                lblFirstRow.Parent = pnlFirstRow
                AddHandler lblFirstRow.Click, AddressOf lblHeaderOrFirstRow_Click
                Select Case Counter Mod 2
                    Case 0
                        lblFirstRow.BackColor = System.Drawing.Color.LightBlue
                    Case Else
                        lblFirstRow.BackColor = System.Drawing.Color.LightGreen
                End Select

            Next
            g.Dispose()

        End If
    End Sub
    ''' <summary>
    ''' Paints the labels of column intSelectedIndex in both panels as selected and gives every
    ''' other label its alternating colour, matching DrawHeaderAndFirstRowLabels. With
    ''' intSelectedIndex at -1, no label is highlighted.
    ''' </summary>
    Private Sub SetLabelColors()
        Dim thelabel As Label = Nothing
        For Each ctl As Control In pnlHeader.Controls
            If ctl.GetType.Name = "Label" Then
                thelabel = CType(ctl, Label)
                Dim strNameParts() As String = thelabel.Name.Split("_"c)
                Dim intLabelIndex As Integer = -1
                Try
                    intLabelIndex = CType(strNameParts(1).Trim, Integer)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    ' A label name that does not parse ends the whole method, so the labels after
                    ' it keep their old colours.
                    Return
                End Try
                If intLabelIndex = intSelectedIndex Then ' set the (0,1..n-1 labels)  ie. (header_0, header_1) 
                    thelabel.BackColor = Color.MidnightBlue
                    thelabel.ForeColor = Color.Yellow
                Else
                    thelabel.ForeColor = Color.Black
                    Select Case intLabelIndex Mod 2
                        Case 0
                            thelabel.BackColor = System.Drawing.Color.LightBlue
                        Case Else
                            thelabel.BackColor = System.Drawing.Color.LightGreen
                    End Select
                End If
            End If
        Next
        For Each ctl As Control In pnlFirstRow.Controls         ' Set the labels of the "First Row"
            If ctl.GetType.Name = "Label" Then
                thelabel = CType(ctl, Label)
                Dim strNameParts() As String = thelabel.Name.Split("_"c)
                Dim intLabelIndex As Integer = -1
                Try
                    intLabelIndex = CType(strNameParts(1).Trim, Integer)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Return
                End Try
                If intLabelIndex = intSelectedIndex Then ' set the (0,1..n-1 labels)  ie. (firstrow_0, firstrow_1) 
                    thelabel.BackColor = Color.MidnightBlue
                    thelabel.ForeColor = Color.Yellow
                Else
                    thelabel.ForeColor = Color.Black
                    Select Case intLabelIndex Mod 2
                        Case 0
                            thelabel.BackColor = System.Drawing.Color.LightBlue
                        Case Else
                            thelabel.BackColor = System.Drawing.Color.LightGreen
                    End Select
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Public entry point for the private lookup below.
    ''' </summary>
    Public Function GetMyPickAndPlaceSetup(strPickAndPlaceSetupName As String) As PickAndPlaceSetup
        Return GetPickAndPlaceSetup(strPickAndPlaceSetupName)
    End Function
    ''' <summary>
    ''' Each saved setup is one string split on "|". Field 0 is the name; fields 1 to 9 are header,
    ''' first row, reference, X, Y, orientation and side indexes, separator and has-header flag.
    ''' Fields from 10 on are optional "Key~value" pairs.
    ''' </summary>
    Private Function GetPickAndPlaceSetup(strPickAndPlaceSetupName As String) As PickAndPlaceSetup
        Dim ppsPickAndPlaceSetup As New PickAndPlaceSetup
        For Each PickAndPlace As String In My.Settings.PickAndPlaceSetups
            Dim parts() As String = PickAndPlace.Split("|"c)
            ' The loop does not stop at a match, so when several saved setups share a name the
            ' last one wins. With no match, a new, unfilled PickAndPlaceSetup is returned.
            If parts(0).Trim = strPickAndPlaceSetupName Then
                ppsPickAndPlaceSetup.Name = parts(0).Trim
                Try
                    ' Because "|" delimits fields in the saved string, any "|" inside the header
                    ' or first row is held as ChrW(166) and turned back into "|" here.
                    ppsPickAndPlaceSetup.Header = parts(1).Trim.Replace(ChrW(166), "|")
                    ppsPickAndPlaceSetup.FirstRow = parts(2).Trim.Replace(ChrW(166), "|")
                    ppsPickAndPlaceSetup.ReferenceIndex = CType(parts(3).Trim, Integer)
                    ppsPickAndPlaceSetup.XIndex = CType(parts(4).Trim, Integer)
                    ppsPickAndPlaceSetup.YIndex = CType(parts(5).Trim, Integer)
                    ppsPickAndPlaceSetup.OrientationIndex = CType(parts(6).Trim, Integer)
                    ppsPickAndPlaceSetup.SideIndex = CType(parts(7).Trim, Integer)
                    ppsPickAndPlaceSetup.SeparationCharacter = parts(8).Trim
                    ppsPickAndPlaceSetup.HasHeaderRow = CType(parts(9).Trim, Boolean)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                ' Now deal with the optional values...
                If parts.GetUpperBound(0) > 9 Then
                    For Counter As Integer = 10 To parts.GetUpperBound(0)
                        ' For example "Footprint~3" sets FootprintIndex to 3. A pair without "~"
                        ' throws inside the Try, so its message is shown and the pair is skipped.
                        Dim OptionalValues() As String = parts(Counter).Split("~"c)
                        Select Case OptionalValues(0).Trim
                            Case "Footprint"
                                Try
                                    ppsPickAndPlaceSetup.FootprintIndex = CType(OptionalValues(1).Trim, Integer)
                                Catch ex As Exception
                                    MessageBox.Show(ex.Message)
                                End Try
                            Case "Top/Bottom Side"
                                Try
                                    ' This optional value overrides the SideIndex read from field
                                    ' 7.
                                    ppsPickAndPlaceSetup.SideIndex = CType(OptionalValues(1).Trim, Integer)
                                Catch ex As Exception
                                    MessageBox.Show(ex.Message)
                                End Try
                            Case "Part Number"
                                Try
                                    ppsPickAndPlaceSetup.PartNumberIndex = CType(OptionalValues(1).Trim, Integer)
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
        Return ppsPickAndPlaceSetup
    End Function
    ''' <summary>
    ''' Resets the three buttons to disabled and then enables each one whose condition holds, so the
    ''' method can be called after any change of state.
    ''' </summary>
    Private Sub DetermineButtonEnableStatus()
        btnOK.Enabled = False
        btnShowNextLine.Enabled = False
        btnShowPreviousLine.Enabled = False

        If m_FootprintIndex <> -1 Then btnOK.Enabled = True
        ' Count - 2 keeps Next from reaching the last line. With 10 lines, Next is enabled while
        ' the index is at most 7.
        If intFirstRowIndex < Me.PickAndPlaceContents.Count - 2 Then btnShowNextLine.Enabled = True
        If intFirstRowIndex > 0 Then btnShowPreviousLine.Enabled = True
    End Sub
    ''' <summary>
    ''' Counts runs of empty pieces after a split on single spaces, which is one less than the run
    ''' length between words. For example "A   B" with three spaces splits into A, "", "", B and
    ''' returns 2, while "  A" with two leading spaces returns 2.
    ''' </summary>
    Private Function GetMaximumNumberOfConsecutiveSpaces(strStringToParse As String) As Integer
        Dim intMaxConsecutiveSpaces As Integer = 0
        Dim intTempConsecutiveSpaces As Integer = 0
        Dim strSplit() As String = strStringToParse.Split(" "c)
        For Counter As Integer = 0 To strSplit.GetUpperBound(0)
            If strSplit(Counter).Trim = "" Then
                intTempConsecutiveSpaces += 1
                If intTempConsecutiveSpaces > intMaxConsecutiveSpaces Then intMaxConsecutiveSpaces = intTempConsecutiveSpaces
            Else
                intTempConsecutiveSpaces = 0
            End If
        Next
        Return intMaxConsecutiveSpaces
    End Function
    ''' <summary>
    ''' Checks the other three role indexes in a fixed order and returns the name of the first that
    ''' equals intSelectedIndex. The returned names match the Case labels that btnButton_Click uses
    ''' to clear the old role.
    ''' </summary>
    Private Function CheckForDuplicateSelection(strColumnName As String) As String
        ' If Footprint, Reference Designator, Top/Bottom Side, or Part Number have already been selected, then inform user
        Dim strReturn As String
        Select Case strColumnName
            Case "Reference Designator"
                If m_FootprintIndex = intSelectedIndex Then
                    strReturn = "Footprint"
                ElseIf m_SideIndex = intSelectedIndex Then
                    strReturn = "Top/Bottom Side"
                ElseIf m_PartNumberIndex = intSelectedIndex Then
                    strReturn = "Part Number"
                Else
                    strReturn = "None"
                End If

            Case "Footprint"
                If m_RefDesIndex = intSelectedIndex Then
                    strReturn = "Reference Designator"
                ElseIf m_SideIndex = intSelectedIndex Then
                    strReturn = "Top/Bottom Side"
                ElseIf m_PartNumberIndex = intSelectedIndex Then
                    strReturn = "Part Number"
                Else
                    strReturn = "None"
                End If

            Case "Top/Bottom Side"
                If m_RefDesIndex = intSelectedIndex Then
                    strReturn = "Reference Designator"
                ElseIf m_FootprintIndex = intSelectedIndex Then
                    strReturn = "Footprint"
                ElseIf m_PartNumberIndex = intSelectedIndex Then
                    strReturn = "Part Number"
                Else
                    strReturn = "None"
                End If

            Case "Part Number"
                If m_RefDesIndex = intSelectedIndex Then
                    strReturn = "Reference Designator"
                ElseIf m_FootprintIndex = intSelectedIndex Then
                    strReturn = "Footprint"
                ElseIf m_SideIndex = intSelectedIndex Then
                    strReturn = "Top/Bottom Side"
                Else
                    strReturn = "None"
                End If

            Case Else
                strReturn = "None"
        End Select
        Return strReturn
    End Function
    ''' <summary>
    ''' Expands a designator cell into single designators. Commas separate entries and a "-" marks a
    ''' range, so "C5-C7,C10" gives C5, C6, C7, C10. A range takes its prefix from the start token
    ''' and its numbers from the digits of both ends.
    ''' </summary>
    Private Function GetRefDesCollectionFromString(strMultipleRefDes As String) As Collection(Of String)
        Dim cstrReturn As New Collection(Of String)
        Dim intBeginningRefDesNumber As Integer = -1
        Dim strBeginningRefDesRoot As String = ""
        If strMultipleRefDes.Contains(",") Then
            Dim strPotentialMultipleRefDesSplit() As String = strMultipleRefDes.Split(","c)
            For Counter1 As Integer = 0 To strPotentialMultipleRefDesSplit.GetUpperBound(0)
                Dim strIndividualRefDes As String = strPotentialMultipleRefDesSplit(Counter1).Trim
                If strIndividualRefDes.Contains("-"c) Then
                    Dim strRefDesSplit() As String = strIndividualRefDes.Split("-"c)
                    strBeginningRefDesRoot = GetRootFromRefDes(strRefDesSplit(0).Trim)
                    intBeginningRefDesNumber = GetIntegerFromRefDesString(strRefDesSplit(0).Trim)
                    ' A range whose end is below its start adds nothing, so a descending range
                    ' drops out. Only the first two pieces around "-" are used.
                    Dim intEndingRefDesNumber As Integer = GetIntegerFromRefDesString(strRefDesSplit(1).Trim)
                    For Counter2 As Integer = intBeginningRefDesNumber To intEndingRefDesNumber
                        cstrReturn.Add(strBeginningRefDesRoot & Counter2.ToString)
                    Next
                Else
                    ' An entry with no "-" is added as it is, after trimming.
                    cstrReturn.Add(strIndividualRefDes)
                End If
            Next
        Else
            If strMultipleRefDes.Contains("-") Then
                Dim strRefDesSplit() As String = strMultipleRefDes.Split("-"c)
                strBeginningRefDesRoot = GetRootFromRefDes(strRefDesSplit(0).Trim)
                intBeginningRefDesNumber = GetIntegerFromRefDesString(strRefDesSplit(0).Trim)
                Dim intEndingRefDesNumber As Integer = GetIntegerFromRefDesString(strRefDesSplit(1).Trim)
                For Counter2 As Integer = intBeginningRefDesNumber To intEndingRefDesNumber
                    cstrReturn.Add(strBeginningRefDesRoot & Counter2.ToString)
                Next
            Else
                cstrReturn.Add(strMultipleRefDes.Trim)
            End If
        End If

        Return cstrReturn

    End Function
    ''' <summary>
    ''' Collects every digit in the string, wherever it appears, so "R1A2" gives 12, and returns -1
    ''' when there are none. A digit run too large for an Integer makes the conversion at the end
    ''' throw, and nothing here catches it.
    ''' </summary>
    Private Function GetIntegerFromRefDesString(strInputString As String) As Integer
        Dim intReturn As Integer = -1
        Dim strDigits As String = ""
        Dim intDigit As Integer = -1
        For Counter As Integer = 0 To strInputString.ToArray.GetUpperBound(0)
            Dim strCharacter As String = strInputString.Substring(Counter, 1)
            Try
                intDigit = CType(strCharacter, Integer)
                strDigits &= intDigit.ToString
            Catch ex As Exception
                ' Do nothing...unable to parse string
            End Try
        Next
        If strDigits <> "" Then
            intReturn = CType(strDigits, Integer)
        Else
            Return intReturn
        End If
        Return intReturn
    End Function
    ''' <summary>
    ''' Keeps every character that does not convert to an Integer, wherever it appears, so "R12"
    ''' gives "R" and "R1A" gives "RA". The test relies on the conversion throwing for non-digits.
    ''' </summary>
    Private Function GetRootFromRefDes(strRefDes As String) As String
        Dim strReturn As String = ""
        For Counter As Integer = 0 To strRefDes.ToArray.GetUpperBound(0)
            Dim strCharacter As String = strRefDes.Substring(Counter, 1)
            Try
                Dim intNumber As Integer = CType(strCharacter, Integer)
            Catch ex As Exception
                strReturn &= strCharacter
            End Try
        Next
        Return strReturn
    End Function
End Class

Imports System.Collections.ObjectModel

''' <summary>
''' Callers set PickAndPlaceContents, and PPS if they wish, before showing the form. They read PPS
''' back after DialogResult.OK. Saved setups last across runs in My.Settings.PickAndPlaceSetups.
''' </summary>
Public Class PickAndPlaceIdentify

    ' This form will compare the Header and first Row of pick and place data
    ' and will try to assign the index of the columns corresponding to:
    '   - The reference designator (R1, C2, U3, etc)
    '   - The x location of the component
    '   - The y location of the component
    '   - The orientation of the component
    '   - The side of the board that the component will be placed on.
    '
    ' In addition, any columns that have been determined, will be saved in the settings
    ' file for future use. The settings file should contain an array of strings for each
    ' set of columns saved. This will allow for the selection of a previously saved
    ' selection of columns.

#Region " Private Parameters "
    Private strMessage As String = ""
    Private strCaption As String = ""
    ''' <summary>
    ''' These lists are shared by the Current and Stored previews. Whichever preview was parsed last
    ''' is what DrawHeaderAndFirstRowLabels draws.
    ''' </summary>
    Private cstrHeader_Commas As New Collection(Of String)
    Private cstrHeader_Spaces As New Collection(Of String)
    Private cstrHeader_VerticalLine As New Collection(Of String)
    Private cstrFirstRow_Commas As New Collection(Of String)
    Private cstrFirstRow_Spaces As New Collection(Of String)
    Private cstrFirstRow_VerticalLines As New Collection(Of String)
    Private cstrFirstRow_Commas_Stored As New Collection(Of String)
    Private cstrFirstRow_Spaces_Stored As New Collection(Of String)
    ''' <summary>
    ''' -1 means no column is clicked. The Set buttons refuse to act while it is -1.
    ''' </summary>
    Private intSelectedIndex As Integer = -1
    Private blnSetupChanged As Boolean = True
    Private intFirstRowIndex As Integer = 1
    Private strHeader As String = ""
    Private strFirstRow As String = ""
    Private strHeader_Stored As String = ""
    Private strFirstRow_Stored As String = ""
    Private intLabelHeight As Integer = 30
    Private m_PPS As New PickAndPlaceSetup
    Private m_PickAndPlaceContents As New Collection(Of String)
#End Region

#Region " Public Parameters "

    Public Property PPS As PickAndPlaceSetup
        Get
            ' The property returns m_PPS itself, so changes the caller makes after showing the
            ' form apply to the setup this form edits.
            Return m_PPS
        End Get
        Set(value As PickAndPlaceSetup)
            m_PPS = value
        End Set
    End Property

    Public Property PickAndPlaceContents As Collection(Of String)
        Get
            Return m_PickAndPlaceContents
        End Get
        Set(value As Collection(Of String))
            m_PickAndPlaceContents = value
        End Set
    End Property

#End Region

#Region " Form Events "

    Private Sub AddEventHandlers()

        AddHandler btnShowNextLine.Click, AddressOf btnButton_Click
        AddHandler btnUseThisLineForHeader.Click, AddressOf btnButton_Click

        AddHandler btnUseStoredPickAndPlaceSetup.Click, AddressOf btnButton_Click
        AddHandler btnSavePickAndPlaceSetup.Click, AddressOf btnButton_Click

        AddHandler btnSetReferenceDesignator.Click, AddressOf btnButton_Click
        AddHandler btnSetComponentLocation_X.Click, AddressOf btnButton_Click
        AddHandler btnSetComponentLocation_Y.Click, AddressOf btnButton_Click
        AddHandler btnSetComponentOrientation.Click, AddressOf btnButton_Click
        AddHandler btnSetTopBottomSide.Click, AddressOf btnButton_Click
        AddHandler btnSetFootprintName.Click, AddressOf btnButton_Click

        AddHandler btnCancel.Click, AddressOf btnButton_Click

        '--------------------------------------------------'
        ' Stored Pick and Place Sequence Combo Box Events '
        '--------------------------------------------------'
        AddHandler cboStoredPickAndPlaceSetups.SelectedIndexChanged, AddressOf cboComboBox_SelectedIndexChanged

        AddHandler ctxStoredPickAndPlaceSetups.ItemClicked, AddressOf ctxMenu_Click

    End Sub

    ''' <summary>
    ''' Dispatch is by control Name. Renaming a button in the designer leaves its case unreachable
    ''' without any error.
    ''' </summary>
    Private Sub btnButton_Click(sender As Object, ea As EventArgs)

        '------------------------------------------------------------'
        ' Sequences presented in alphabetical order by command name. '
        '------------------------------------------------------------'

        Dim strButtonName As String = DirectCast(sender, Button).Name

        Select Case strButtonName

            Case "btnShowNextLine"
                ' The index never goes past Count - 1. On the last line the button does nothing.
                If intFirstRowIndex >= PickAndPlaceContents.Count - 1 Then Exit Select
                intFirstRowIndex += 1
                strFirstRow = PickAndPlaceContents(intFirstRowIndex)
                txtRawData.Text = strFirstRow

                PopulateHeaderCollections("Current")
                strFirstRow = PickAndPlaceContents(intFirstRowIndex)
                txtRawData.Text = strFirstRow
                PopulateFirstRowCollections("Current")
                DrawHeaderAndFirstRowLabels("Current")
                ' The labels were rebuilt, so an earlier selection may point past the new columns.
                ' Clearing it forces a fresh click.
                intSelectedIndex = -1
                SetLabelColors()

            Case "btnUseThisLineForHeader"
                '
                ' Erase everything above the line on show, which becomes the header,
                ' line 0. This includes everything that is in:
                '
                '   PickAndPlaceContents(0 to (intFirstRowIndex - 1))
                '
                ' On the last line no row would follow the header, and the button does nothing.
                If intFirstRowIndex >= PickAndPlaceContents.Count - 1 Then Exit Select
                For intLine As Integer = 0 To intFirstRowIndex - 1
                    PickAndPlaceContents.RemoveAt(0)
                Next
                intFirstRowIndex = 1
                PopulateHeaderCollections("Current")
                strFirstRow = PickAndPlaceContents(intFirstRowIndex)
                txtRawData.Text = strFirstRow
                PopulateFirstRowCollections("Current")
                DrawHeaderAndFirstRowLabels("Current")
                intSelectedIndex = -1
                SetLabelColors()

            Case "btnUseStoredPickAndPlaceSetup"
                If cboStoredPickAndPlaceSetups.SelectedIndex = -1 Then Exit Select
                ' m_PPS is replaced as a whole by the stored setup. Indexes set by hand before
                ' this are dropped.
                m_PPS = GetPickAndPlaceSetup(cboStoredPickAndPlaceSetups.SelectedItem.ToString)
                My.Settings.PickAndPlaceSelectedSetupName = m_PPS.Name
                My.Settings.Save()
                DialogResult = DialogResult.OK
                Me.Close()

            Case "btnSavePickAndPlaceSetup"
                '------------------------------------------------------------'
                ' The PickAndPlaceSetupName is entered as a parameter to    '
                ' this form when it is opened.                              '
                '------------------------------------------------------------'
                Dim strPPSName As String = ""

                ' Get the name of the pick and setup setup.
                Dim myPickAndPlaceSetupName As New GetPickAndPlaceSetupName
                myPickAndPlaceSetupName.ShowDialog()
                strPPSName = myPickAndPlaceSetupName.PickAndPlaceSetupName
                myPickAndPlaceSetupName.Dispose()

                ' Name provided; save the pick and place setup. A cancelled or empty name saves
                ' nothing.
                If strPPSName <> "" AndAlso SavePickAndPlaceSetup(strPPSName) = "OK" Then
                    strMessage = """" & strPPSName & """" & " saved successfully."
                    strCaption = "Pick And Place File Saved"
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    strMessage = "Save Cancelled."
                    strCaption = "User Cancelled"
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ' The form closes with OK after either message.
                DialogResult = DialogResult.OK
                Me.Close()

            Case "btnSetReferenceDesignator"
                '------------------------------------------------------------'
                ' Set the index to the "Reference Designator".              '
                '------------------------------------------------------------'
                If intSelectedIndex <> -1 Then
                    ' Order: store the index, refresh the status icons, then clear the selection
                    ' and recolour, so the highlight goes away. The other Set buttons follow the
                    ' same pattern.
                    m_PPS.ReferenceIndex = intSelectedIndex
                    DetermineButtonEnableStatus()
                    intSelectedIndex = -1
                    SetLabelColors()
                Else
                    strMessage = "You must click on the column above" & vbNewLine
                    strMessage &= "that corresponds to the ""Reference Designator""."
                    strCaption = """Reference Designator"" Not Selected"
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Case "btnSetComponentLocation_X"
                '------------------------------------------------------------'
                ' Set the index to the "X Location".                        '
                '------------------------------------------------------------'
                If intSelectedIndex <> -1 Then
                    m_PPS.XIndex = intSelectedIndex
                    DetermineButtonEnableStatus()
                    intSelectedIndex = -1
                    SetLabelColors()
                Else
                    strMessage = "You must click on the column above" & vbNewLine
                    strMessage &= "that corresponds to the ""Component Location X""."
                    strCaption = """Component Location X"" Not Selected"
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Case "btnSetComponentLocation_Y"
                '------------------------------------------------------------'
                ' Set the index to the "Y Location".                        '
                '------------------------------------------------------------'
                If intSelectedIndex <> -1 Then
                    m_PPS.YIndex = intSelectedIndex
                    DetermineButtonEnableStatus()
                    intSelectedIndex = -1
                    SetLabelColors()
                Else
                    strMessage = "You must click on the column above" & vbNewLine
                    strMessage &= "that corresponds to the ""Component Location Y""."
                    strCaption = """Component Location Y"" Not Selected"
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Case "btnSetComponentOrientation"
                '------------------------------------------------------------'
                ' Set the index to the "Orientation".                       '
                '------------------------------------------------------------'
                If intSelectedIndex <> -1 Then
                    m_PPS.OrientationIndex = intSelectedIndex
                    DetermineButtonEnableStatus()

                    intSelectedIndex = -1
                    SetLabelColors()
                Else
                    strMessage = "You must click on the column above" & vbNewLine
                    strMessage &= "that corresponds to the ""Component Orientation""."
                    strCaption = """Component Orientation"" Not Selected"
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Case "btnSetTopBottomSide"
                '------------------------------------------------------------'
                ' Set the index to the "Side".                              '
                '------------------------------------------------------------'
                If intSelectedIndex <> -1 Then
                    m_PPS.SideIndex = intSelectedIndex
                    DetermineButtonEnableStatus()

                    intSelectedIndex = -1
                    SetLabelColors()
                Else
                    strMessage = "You must click on the column above" & vbNewLine
                    strMessage &= "that corresponds to the ""Top"" or ""Bottom"" side of the board."
                    strCaption = """Top"" or ""Bottom"" Side Not Selected"
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Case "btnSetFootprintName"
                '------------------------------------------------------------'
                ' Set the index to the "Footprint" Name.                    '
                '------------------------------------------------------------'
                If intSelectedIndex <> -1 Then
                    m_PPS.FootprintIndex = intSelectedIndex
                    DetermineButtonEnableStatus()

                    intSelectedIndex = -1
                    SetLabelColors()
                Else
                    strMessage = "You must click on the column above" & vbNewLine
                    strMessage &= "that corresponds to the ""Footprint""."
                    strCaption = """Footprint"" Not Selected"
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Case "btnCancel"
                ' blnSetupChanged starts True and nothing here clears it, so Cancel always asks.
                If blnSetupChanged Then
                    Dim dlgResult As DialogResult
                    strMessage = "You have not saved the Pick and Place Setup." & vbNewLine & vbNewLine
                    strMessage &= "Are you sure you want to exit?"
                    strCaption = "Pick and Place Setup Not Saved"
                    dlgResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    ' No keeps the form open with its current state.
                    If dlgResult = System.Windows.Forms.DialogResult.No Then Exit Select
                End If

                DialogResult = DialogResult.Cancel
                Me.Close()

        End Select

    End Sub

    Private Sub cboComboBox_SelectedIndexChanged(sender As Object, ea As EventArgs)

        '------------------------------------------------------------'
        ' Sequences presented in alphabetical order by object name. '
        '------------------------------------------------------------'

        Dim strComboBoxName As String = DirectCast(sender, ComboBox).Name

        Select Case strComboBoxName

            Case "cboStoredPickAndPlaceSetups"
                '--------------------------------------------------------------------------'
                ' Used by the "Use Stored Pick And Place Setup" button                    '
                '--------------------------------------------------------------------------'

                If cboStoredPickAndPlaceSetups.SelectedIndex = -1 Then Exit Sub

                ' This local PPS hides the form property. It only feeds the stored preview; m_PPS
                ' is replaced only by the Use Stored button.
                Dim PPS As PickAndPlaceSetup = GetPickAndPlaceSetup(cboStoredPickAndPlaceSetups.SelectedItem.ToString)
                strHeader_Stored = PPS.Header
                strFirstRow_Stored = PPS.FirstRow

                ' The Stored paths refill the same cstrHeader_* and cstrFirstRow_* collections as
                ' the Current paths. After this, those collections hold the stored setup until the
                ' next Current parse.
                PopulateHeaderCollections("Stored")
                PopulateFirstRowCollections("Stored")
                ' Stored labels get no click handler, so columns can be selected only in the
                ' Current panels.
                DrawHeaderAndFirstRowLabels("Stored")

                DetermineButtonEnableStatus()

        End Select

    End Sub

    Private Sub optHeaders_CheckedChanged(sender As Object, ea As EventArgs) Handles optHeaders_Yes.CheckedChanged, optHeaders_No.CheckedChanged
        m_PPS.HasHeaderRow = optHeaders_Yes.Checked
    End Sub

    Private Sub lblHeaderOrFirstRow_Click(sender As Object, ea As EventArgs)
        '
        ' Determine which label was clicked. Extract the index.
        ' It should be in the form of:
        '
        '   intNumber = "lblHeader_0", "lblHeader_1" or "lblHeader_10"
        '               "lblFirstRowItem_0", "lblFirstRowItem_1" or "lblFirstRowItem_10"
        '

        Dim strNameParts() As String = DirectCast(sender, Label).Name.Split(New Char() {"_"c})

        Try
            ' Label names end in "_n", so "lblHeader_3" and "lblFirstRowItem_3" both select column
            ' 3. Clicking a header or its value picks the same column.
            intSelectedIndex = CInt(strNameParts(1).Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        SetLabelColors()

    End Sub

    Private Sub ctxMenu_Click(sender As Object, ea As ToolStripItemClickedEventArgs)

        Dim strContextMenuName As String = DirectCast(sender, ContextMenuStrip).Name

        Select Case strContextMenuName
            '------------------------------------------------------------'
            ' Sequences presented in alphabetical order by object name. '
            '------------------------------------------------------------'

            Case "ctxStoredPickAndPlaceSetups"
                '
                '   Right click on stored Pick and Place Menu to get options:
                '
                '   Delete:     Deletes the Pick And Place File's information from the My.Settings.PickAndPlaceSetups collection of strings.
                '
                Dim strMenuItemName As String = ea.ClickedItem.Name

                Select Case strMenuItemName

                    Case "tsmiDelete"
                        If cboStoredPickAndPlaceSetups.SelectedIndex = -1 Then Exit Select

                        ' The index and name are read before the delete because
                        ' DeletePickAndPlaceSetup sets SelectedIndex to -1. After that,
                        ' SelectedItem is Nothing.
                        Dim intIndexDeleted As Integer = cboStoredPickAndPlaceSetups.SelectedIndex
                        Dim PickAndPlaceSetupName As String = cboStoredPickAndPlaceSetups.SelectedItem.ToString

                        ' On "Error" (name not found) the combo item stays, and no message is
                        ' shown.
                        If DeletePickAndPlaceSetup(cboStoredPickAndPlaceSetups.SelectedItem.ToString) = "OK" Then
                            cboStoredPickAndPlaceSetups.Items.RemoveAt(intIndexDeleted)
                            MessageBox.Show("""" & PickAndPlaceSetupName & """" & " successfully deleted.", "Delete OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If

                End Select

        End Select

    End Sub

    Private Sub PickAndPlaceIdentify_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '
        ' On load, parse the first row of data and initialize the
        ' heading and first row labels for the raw pick and place data.
        '

        ' Create the form event handlers.
        AddEventHandlers()

        ' Create the STATIC strings collection for PickAndPlaceSetups.
        If My.Settings.PickAndPlaceSetups Is Nothing Then
            ' On first run the settings collection is Nothing. Every later loop over it depends on
            ' this.
            My.Settings.PickAndPlaceSetups = New System.Collections.Specialized.StringCollection
        End If

        ' Load the first row of pick and place data.
        PopulateHeaderCollections("Current")
        ' Load needs PickAndPlaceContents to hold at least two lines, the header and one data row.
        ' With fewer, this index is out of range.
        strFirstRow = PickAndPlaceContents(intFirstRowIndex)
        txtRawData.Text = strFirstRow

        PopulateFirstRowCollections("Current")
        DrawHeaderAndFirstRowLabels("Current")

        ' Set the default states.
        optHeaders_Yes.Checked = True
        ' DetermineButtonEnableStatus below overrides this when the PPS passed in already has all
        ' five required indexes.
        btnSavePickAndPlaceSetup.Enabled = False

        ' The combo is filled before the enable check, because the Use button depends on its
        ' SelectedIndex.
        LoadStoredPickAndPlaceComboBoxItems()
        DetermineButtonEnableStatus()

    End Sub
#End Region

#Region " Private Methods "

    Private Sub PopulateHeaderCollections(strCurrentOrStored As String)
        '
        ' This subroutine take a string from the pick and place data and splits it into
        ' a collection containing:
        '
        '   New array of strings separated by commas,
        '   New array of strings separated by spaces
        '   New array of strings separated by vertical line |
        '
        Dim arrData() As String = {}
        Dim intLength As Integer = 0

        ' Don't allow an error if strHeader is empty.
        If cstrHeader_Commas.Count <> 0 Then cstrHeader_Commas.Clear()
        If cstrHeader_Spaces.Count <> 0 Then cstrHeader_Spaces.Clear()
        If cstrHeader_VerticalLine.Count <> 0 Then cstrHeader_VerticalLine.Clear()

        Select Case strCurrentOrStored
            Case "Current"
                ' The old labels are removed first; otherwise the new ones would be stacked on top
                ' of them.
                If pnlHeader.Controls.Count <> 0 Then pnlHeader.Controls.Clear()

                ' Extract individual array elements using a comma as the separator.
                strHeader = PickAndPlaceContents.Item(0)
                arrData = strHeader.Split(","c)
                ' An upper bound of 0 means no comma was found, so the comma list stays empty for
                ' that header. "Ref,X,Y" has an upper bound of 2.
                If arrData.GetUpperBound(0) <> 0 Then
                    For intLength = 0 To arrData.GetUpperBound(0)
                        ' Blank fields are kept, so a column index counts every field, as the
                        ' parser does. For "R1,,10" the value 10 is column 2, and saved indexes
                        ' follow that count.
                        cstrHeader_Commas.Add(arrData(intLength).Trim)
                    Next
                End If

                ' Extract individual array elements using a space as the separator.
                arrData = strHeader.Split(" "c)
                If arrData.GetUpperBound(0) <> 0 Then
                    For intLength = 0 To arrData.GetUpperBound(0)
                        ' Runs of spaces produce empty elements, which are skipped. "Ref  X", with
                        ' two spaces, gives two fields.
                        If arrData(intLength) <> "" Then cstrHeader_Spaces.Add(arrData(intLength).Trim)
                    Next
                End If

                ' Extract individual array elements using a vertical line | as the separator.
                arrData = strHeader.Split("|"c)
                If arrData.GetUpperBound(0) = 0 Then Return

                For intLength = 0 To arrData.GetUpperBound(0)
                    If arrData(intLength).Trim <> "" Then cstrHeader_VerticalLine.Add(arrData(intLength).Trim)
                Next

            Case "Stored"
                If pnlHeader_Stored.Controls.Count <> 0 Then pnlHeader_Stored.Controls.Clear()

                ' Extract individual array elements using a comma as the separator.
                arrData = strHeader_Stored.Split(","c)
                If arrData.GetUpperBound(0) <> 0 Then
                    For intLength = 0 To arrData.GetUpperBound(0)
                        cstrHeader_Commas.Add(arrData(intLength).Trim)
                    Next
                End If

                ' Extract individual array elements using a space as the separator.
                arrData = strHeader_Stored.Split(" "c)
                If arrData.GetUpperBound(0) <> 0 Then
                    For intLength = 0 To arrData.GetUpperBound(0)
                        If arrData(intLength) <> "" Then cstrHeader_Spaces.Add(arrData(intLength).Trim)
                    Next
                End If

        End Select

    End Sub

    Private Sub PopulateFirstRowCollections(strCurrentOrStored As String)
        '
        ' This subroutine take a string from the pick and place data and splits it into
        ' a collection containing:
        '
        '   New array of strings separated by commas,
        '   New array of strings separated by spaces
        '
        If cstrFirstRow_Commas.Count <> 0 Then cstrFirstRow_Commas.Clear()
        If cstrFirstRow_Spaces.Count <> 0 Then cstrFirstRow_Spaces.Clear()

        Select Case strCurrentOrStored
            Case "Current"
                If pnlFirstRow.Controls.Count <> 0 Then pnlFirstRow.Controls.Clear()

                ' Extract individual array elements using a comma as the separator.
                Dim arrData() As String = {}

                arrData = strFirstRow.Split(","c)
                ' The first-row split has no such check. A row with no commas still adds the whole
                ' trimmed line as one comma field.
                For intLength As Integer = 0 To arrData.GetUpperBound(0)
                    cstrFirstRow_Commas.Add(arrData(intLength).Trim)
                Next

                ' Extract individual array elements using a space as the separator.
                arrData = strFirstRow.Split(" "c)
                For intLength As Integer = 0 To arrData.GetUpperBound(0)
                    If arrData(intLength).Trim <> "" Then cstrFirstRow_Spaces.Add(arrData(intLength).Trim)
                Next

            Case "Stored"
                If pnlFirstRow_Stored.Controls.Count <> 0 Then pnlFirstRow_Stored.Controls.Clear()

                ' Extract individual array elements using a comma as the separator.
                Dim arrData() As String = {}

                arrData = strFirstRow_Stored.Split(","c)
                For intLength As Integer = 0 To arrData.GetUpperBound(0)
                    cstrFirstRow_Commas.Add(arrData(intLength).Trim)
                Next

                ' Extract individual array elements using a space as the separator.
                arrData = strFirstRow_Stored.Split(" "c)
                For intLength As Integer = 0 To arrData.GetUpperBound(0)
                    If arrData(intLength).Trim <> "" Then cstrFirstRow_Spaces.Add(arrData(intLength).Trim)
                Next

        End Select

    End Sub

    Private Sub DrawHeaderAndFirstRowLabels(strCurrentOrStored As String)

        Dim cstrCurrentHeader As New Collection(Of String)
        Dim cstrCurrentFirstRow As New Collection(Of String)

        ' The separator is picked by whichever header split gives more fields, and ties go to
        ' spaces. "Ref,X,Y" gives 3 comma fields against 1 space field, so commas win. "Ref, X, Y"
        ' gives 3 and 3, so spaces win. The first row is always cut the same way as the header.
        If cstrHeader_Commas.Count > cstrHeader_Spaces.Count Then
            ' Descriptive labels were commas as the separator.
            If cboColumnSeparationCharacter.Items.Contains("Comma") Then
                cboColumnSeparationCharacter.SelectedItem = "Comma"
            End If
            If strCurrentOrStored = "Current" Then m_PPS.SeparationCharacter = "Comma"

            For Each strHeaderItem As String In cstrHeader_Commas
                cstrCurrentHeader.Add(strHeaderItem)
            Next

            For Each strFirstRowEntry As String In cstrFirstRow_Commas
                cstrCurrentFirstRow.Add(strFirstRowEntry)
            Next
        Else
            ' Descriptive labels were spaces as the separator.
            If cboColumnSeparationCharacter.Items.Contains("Space") Then
                cboColumnSeparationCharacter.SelectedItem = "Space"
            End If
            If strCurrentOrStored = "Current" Then m_PPS.SeparationCharacter = "Space"

            For Each strHeaderItem As String In cstrHeader_Spaces
                cstrCurrentHeader.Add(strHeaderItem)
            Next

            For Each strFirstRowEntry As String In cstrFirstRow_Spaces
                cstrCurrentFirstRow.Add(strFirstRowEntry)
            Next

        End If

        ' With no header fields, nothing is drawn, and the panels stay empty after being cleared.
        If cstrCurrentHeader.Count = 0 Then Exit Sub

        Dim intXLocation As Integer = 20
        Dim strCurrentLabel As String = ""
        Dim strFirstRowItem As String = ""

        Dim formGraphics As System.Drawing.Graphics = Me.CreateGraphics
        ' Only as many columns as the shorter of the header and first row are drawn. Extra fields
        ' on either side get no label.
        For intIndex As Integer = 0 To Math.Min(cstrCurrentHeader.Count, cstrCurrentFirstRow.Count) - 1
            '
            ' Determine the length of the current label.
            ' Compare it to the current FirstRow label length.
            ' Keep the longest so that all labels in a column and their "first row items"
            ' are of the same length.
            '
            strCurrentLabel = cstrCurrentHeader(intIndex)
            Dim sizeF1 As System.Drawing.SizeF = formGraphics.MeasureString(strCurrentLabel, Me.Font)
            strFirstRowItem = cstrCurrentFirstRow(intIndex)
            Dim sizeF2 As System.Drawing.SizeF = formGraphics.MeasureString(strFirstRowItem, Me.Font)
            Dim intLabelWidth As Integer = -1

            Try
                ' The width is the wider of the two texts plus 3 pixels. Measurements of 41.6 and
                ' 20.2 give CInt(41.6) + 3 = 45.
                intLabelWidth = CInt(Math.Max(sizeF1.Width, sizeF2.Width)) + 3
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit For
            End Try

            Dim lblHeader As New Label
            lblHeader.AutoSize = False

            lblHeader.Name = "lblHeader_" & intIndex.ToString
            lblHeader.Top = 0
            ' The height of 30 matches the 30-pixel header and first-row panels, so each row of
            ' labels fills its panel.
            lblHeader.Height = intLabelHeight
            lblHeader.Left = intXLocation
            lblHeader.Width = intLabelWidth
            ' Columns start 20 pixels in, with a 5-pixel gap. Widths of 45 and 30 put the labels
            ' at Left 20 and 70.
            intXLocation += lblHeader.Width + 5
            lblHeader.Text = strCurrentLabel
            lblHeader.TextAlign = ContentAlignment.MiddleCenter
            Select Case strCurrentOrStored
                Case "Current"
                    lblHeader.Parent = pnlHeader
                    AddHandler lblHeader.Click, AddressOf lblHeaderOrFirstRow_Click
                Case "Stored"
                    lblHeader.Parent = pnlHeader_Stored
            End Select

            ' Even columns are LightBlue and odd columns LightGreen. SetLabelColors restores the
            ' same scheme when a column is no longer selected.
            Select Case (intIndex Mod 2)
                Case 0
                    lblHeader.BackColor = Color.LightBlue
                Case Else
                    lblHeader.BackColor = Color.LightGreen
            End Select

            Dim lblFirstRowItem As New Label
            lblFirstRowItem.AutoSize = False

            lblFirstRowItem.Name = "lblFirstRowItem_" & intIndex.ToString
            lblFirstRowItem.Top = 0
            lblFirstRowItem.Height = intLabelHeight
            ' The value label takes the header's Left and Width, so each value sits directly under
            ' its header.
            lblFirstRowItem.Left = lblHeader.Left
            lblFirstRowItem.Width = lblHeader.Width
            lblFirstRowItem.Text = strFirstRowItem
            lblFirstRowItem.TextAlign = ContentAlignment.MiddleCenter

            Select Case strCurrentOrStored
                Case "Current"
                    lblFirstRowItem.Parent = pnlFirstRow
                    AddHandler lblFirstRowItem.Click, AddressOf lblHeaderOrFirstRow_Click
                Case "Stored"
                    lblFirstRowItem.Parent = pnlFirstRow_Stored
            End Select

            Select Case (intIndex Mod 2)
                Case 0
                    lblFirstRowItem.BackColor = Color.LightBlue
                Case Else
                    lblFirstRowItem.BackColor = Color.LightGreen
            End Select
        Next
        formGraphics.Dispose()

    End Sub

    Private Sub SetLabelColors()

        Dim label As Label = Nothing

        For Each ctrl As Control In pnlHeader.Controls
            ' Only Label controls carry a column index in their names; any other control in the
            ' panel is skipped.
            If ctrl.GetType.Name = "Label" Then
                label = CType(ctrl, Label)

                '------------------------------------------------------------'
                ' Determine which label was clicked. Extract the index.     '
                '                                                           '
                '   intNumber = "lblHeader_0" or "lblHeader_10"             '
                '------------------------------------------------------------'

                Dim strNameParts() As String = label.Name.Split(New Char() {"_"c})
                Dim intNumber As Integer = -1

                Try
                    ' A label name without a numeric "_n" suffix stops the recolouring of every
                    ' label after it in this panel.
                    intNumber = CInt(strNameParts(1).Trim)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Return
                End Try

                '------------------------------------------------------------'
                ' Set the selected column to blue; all other columns to     '
                ' their default color (LightGreen or LightBlue).            '
                '------------------------------------------------------------'
                If intNumber = intSelectedIndex Then
                    label.BackColor = Color.MidnightBlue
                    label.ForeColor = Color.Yellow
                Else
                    label.ForeColor = Color.Black
                    Select Case (intNumber Mod 2)
                        Case 0
                            label.BackColor = Color.LightBlue
                        Case Else
                            label.BackColor = Color.LightGreen
                    End Select

                End If
            End If
        Next

        For Each ctrl As Control In pnlFirstRow.Controls
            If ctrl.GetType.Name = "Label" Then
                label = CType(ctrl, Label)
                '------------------------------------------------------------'
                ' Determine which label was clicked. Extract the index.     '
                '                                                           '
                '   intNumber = "lblFirstRowItem_0" or "lblFirstRowItem_10" '
                '------------------------------------------------------------'
                Dim strNameParts() As String = label.Name.Split(New Char() {"_"c})
                Dim intNumber As Integer = -1

                Try
                    intNumber = CInt(strNameParts(1).Trim)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Return
                End Try

                '------------------------------------------------------------'
                ' Set the selected column to blue; all other columns to     '
                ' their default color (LightGreen or LightBlue).            '
                '------------------------------------------------------------'
                If intNumber = intSelectedIndex Then
                    label.BackColor = Color.MidnightBlue
                    label.ForeColor = Color.Yellow
                Else
                    label.ForeColor = Color.Black
                    Select Case (intNumber Mod 2)
                        Case 0
                            label.BackColor = Color.LightBlue
                        Case Else
                            label.BackColor = Color.LightGreen
                    End Select

                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Public entry for loading a saved setup by name. An unknown name gives the same default setup
    ''' as GetPickAndPlaceSetup.
    ''' </summary>
    Public Function GetMyPickAndPlaceSetup(strPickAndPlaceSetupName As String) As PickAndPlaceSetup
        Return GetPickAndPlaceSetup(strPickAndPlaceSetupName)
    End Function

    Private Function GetPickAndPlaceSetup(strPickAndPlaceSetupName As String) As PickAndPlaceSetup

        Dim PPS As New PickAndPlaceSetup

        For Each Savedsetup As String In My.Settings.PickAndPlaceSetups
            ' Field 0 is the name. The match is exact after trimming and is case-sensitive.
            Dim arrData() As String = Savedsetup.Split("|"c)
            If arrData(0).Trim = strPickAndPlaceSetupName Then
                PPS.Name = arrData(0).Trim
                ' A record with fewer than ten fields throws here. The message is shown, the
                ' fields not yet read keep their defaults, and the partial setup is still
                ' returned.
                Try
                    PPS.Header = arrData(1).Trim.Replace(ChrW(166), "|")
                    PPS.FirstRow = arrData(2).Trim.Replace(ChrW(166), "|")
                    PPS.ReferenceIndex = CInt(arrData(3).Trim)
                    PPS.XIndex = CInt(arrData(4).Trim)
                    PPS.YIndex = CInt(arrData(5).Trim)
                    PPS.OrientationIndex = CInt(arrData(6).Trim)
                    PPS.SideIndex = CInt(arrData(7).Trim)
                    PPS.SeparationCharacter = arrData(8).Trim
                    ' CBool reads the "True" or "False" text that Boolean.ToString wrote when the
                    ' setup was saved.
                    PPS.HasHeaderRow = CBool(arrData(9).Trim)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

                ' The arrray can have values grow beyond the header of the first row of data.
                ' As the attributes are defined, add them here
                If arrData.GetUpperBound(0) > 9 Then
                    For i As Integer = 10 To arrData.GetUpperBound(0)
                        Dim arrAttributes() As String = arrData(i).Split("~"c)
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
        ' With no matching name, a new PickAndPlaceSetup is returned with its defaults. The loop
        ' does not stop at a match, so with duplicate names the last entry wins.
        Return PPS
    End Function

    Private Function CreatePickAndPlaceSetupString(PPS As PickAndPlaceSetup) As String
        ' These fields are written on m_PPS, not on the argument. The only caller passes m_PPS, so
        ' the header and row shown on screen are the ones written into the string.
        m_PPS.Header = strHeader
        m_PPS.FirstRow = strFirstRow
        ' Record layout: Name|Header|FirstRow|Ref|X|Y|Orientation|Side|Separator|HasHeaderRow,
        ' then extra "Name ~ value" fields from position 10 on. GetPickAndPlaceSetup reads the
        ' first ten fields by position, so a "|" in the header or first row is written as the
        ' broken bar ChrW(166), which the readers turn back. A name cannot hold "|".
        Return PPS.Name & "|" & PPS.Header.Replace("|", ChrW(166)) & "|" & PPS.FirstRow.Replace("|", ChrW(166)) & "|" & PPS.ReferenceIndex.ToString & "|" & PPS.XIndex.ToString & "|" & PPS.YIndex.ToString & "|" & PPS.OrientationIndex.ToString & "|" & PPS.SideIndex.ToString & "|" & PPS.SeparationCharacter & "|" & PPS.HasHeaderRow.ToString & "|" & "Footprint ~ " & PPS.FootprintIndex
    End Function

    Private Sub DetermineButtonEnableStatus()
        btnSavePickAndPlaceSetup.Enabled = False
        btnUseStoredPickAndPlaceSetup.Enabled = False

        If cboStoredPickAndPlaceSetups.SelectedIndex <> -1 Then
            btnUseStoredPickAndPlaceSetup.Enabled = True
        End If
        ' Only the five required indexes control Save; the footprint is optional. An index of -1
        ' means unset everywhere on this form.
        If PPS.ReferenceIndex <> -1 AndAlso PPS.XIndex <> -1 AndAlso PPS.YIndex <> -1 AndAlso PPS.OrientationIndex <> -1 AndAlso PPS.SideIndex <> -1 Then
            btnSavePickAndPlaceSetup.Enabled = True
        End If


        If PPS.ReferenceIndex = -1 Then
            lblStatus_ReferenceDesignator.Image = My.Resources.CAM_Error
        Else
            lblStatus_ReferenceDesignator.Image = My.Resources.CAM_OK
        End If

        If PPS.XIndex = -1 Then
            lblStatus_XLocation.Image = My.Resources.CAM_Error
        Else
            lblStatus_XLocation.Image = My.Resources.CAM_OK
        End If

        If PPS.YIndex = -1 Then
            lblStatus_YLocation.Image = My.Resources.CAM_Error
        Else
            lblStatus_YLocation.Image = My.Resources.CAM_OK
        End If

        If PPS.OrientationIndex = -1 Then
            lblStatus_Orientation.Image = My.Resources.CAM_Error
        Else
            lblStatus_Orientation.Image = My.Resources.CAM_OK
        End If

        If PPS.SideIndex = -1 Then
            lblStatus_Side.Image = My.Resources.CAM_Error
        Else
            lblStatus_Side.Image = My.Resources.CAM_OK
        End If

        If PPS.FootprintIndex = -1 Then
            lblStatus_SetFootprint.Image = My.Resources.CAM_Error
        Else
            lblStatus_SetFootprint.Image = My.Resources.CAM_OK
        End If
    End Sub

    Private Function SavePickAndPlaceSetup(strPPSName As String) As String
        '
        ' The setup name is passed as a parameter.
        '
        Dim strReturnValue As String = "OK"
        Dim intExistingIndex As Integer = -1

        For Each strSavedSetup As String In My.Settings.PickAndPlaceSetups
            Dim arrData() As String = strSavedSetup.Split("|"c)
            ' Each stored entry is parsed in full just to compare names, so a malformed entry
            ' raises its message boxes during a save as well.
            Dim PPS As PickAndPlaceSetup = GetPickAndPlaceSetup(arrData(0).Trim)

            If PPS.Name = strPPSName Then
                strMessage = "A Pick and Place Setup called """ & strPPSName & """ already exists." & vbNewLine & vbNewLine
                strMessage &= "Do you want to overwrite the existing setup?"
                strCaption = "Pick and Place Setup Already Exists"

                ' Yes overwrites the entry; No ends the save with "User Cancelled", which the
                ' caller reports as cancelled.
                Select Case MessageBox.Show(strMessage, strCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Case DialogResult.Yes
                        m_PPS.Name = strPPSName
                        ' Only the index is noted here. The removal waits until after the loop,
                        ' because changing the StringCollection during For Each breaks the
                        ' enumeration.
                        intExistingIndex = My.Settings.PickAndPlaceSetups.IndexOf(strSavedSetup)
                        Exit For
                    Case DialogResult.No
                        Return "User Cancelled"
                End Select
            End If
        Next

        ' The replaced entry is removed and the new one is added at the end, so an overwritten
        ' setup moves to the last place in the list.
        If intExistingIndex <> -1 Then My.Settings.PickAndPlaceSetups.RemoveAt(intExistingIndex)

        ' Save setup - either a new setup, or overwriting an old one.
        m_PPS.Name = strPPSName
        ' The saved name becomes the selected setup remembered in the settings.
        My.Settings.PickAndPlaceSelectedSetupName = strPPSName
        My.Settings.PickAndPlaceSetups.Add(CreatePickAndPlaceSetupString(m_PPS))
        My.Settings.Save()

        Return strReturnValue
    End Function

    ''' <summary>
    ''' Counts the longest run of empty elements from a split on spaces. Between words, that is one
    ''' less than the number of spaces: "A   B" splits into "A", "", "", "B" and gives 2. Two
    ''' leading spaces in "  A" also give 2.
    ''' </summary>
    Private Function GetMaximumNumberOfConsecutiveSpaces(strStringToParse As String) As Integer
        Dim MaxNumberOfSpaces As Integer = 0
        Dim ActualNumberOfSpaces As Integer = 0
        ' Extract individual array elements using a space as the separator.
        Dim arrData() As String = strStringToParse.Split(" "c)
        For intLength As Integer = 0 To arrData.GetUpperBound(0)
            If arrData(intLength).Trim = "" Then
                ActualNumberOfSpaces += 1
                If ActualNumberOfSpaces > MaxNumberOfSpaces Then
                    MaxNumberOfSpaces = ActualNumberOfSpaces
                End If
            Else
                ActualNumberOfSpaces = 0
            End If
        Next
        Return MaxNumberOfSpaces
    End Function

    ''' <summary>
    ''' The combo holds only names, in the settings order at the time of loading. Its indexes line
    ''' up with the settings only until the list changes.
    ''' </summary>
    Private Sub LoadStoredPickAndPlaceComboBoxItems()
        If cboStoredPickAndPlaceSetups.Items.Count <> 0 Then cboStoredPickAndPlaceSetups.Items.Clear()
        For Each strSavedSetup As String In My.Settings.PickAndPlaceSetups
            Dim arrData() As String = strSavedSetup.Split("|"c)
            cboStoredPickAndPlaceSetups.Items.Add(arrData(0).Trim)
        Next
    End Sub

    Private Function DeletePickAndPlaceSetup(strPickAndPlaceSetupName As String) As String

        Dim intItemToDelete As Integer = -1
        Dim strReturnValue As String = "OK"

        '-------------------------------------------------------------------------
        ' Get index of the My.Settings.PickAndPlaceSetups key.
        ' Start at the zeroth index of the array.
        '-------------------------------------------------------------------------
        If My.Settings.PickAndPlaceSetups.Count <> 0 Then
            For i As Integer = 0 To My.Settings.PickAndPlaceSetups.Count - 1
                Dim arrData() As String = My.Settings.PickAndPlaceSetups(i).Split("|"c)
                If arrData(0).Trim = strPickAndPlaceSetupName Then
                    intItemToDelete = i
                    Exit For
                End If
            Next

            If intItemToDelete <> -1 Then
                My.Settings.PickAndPlaceSetups.RemoveAt(intItemToDelete)
            Else
                Return "Error"
            End If
        End If

        '-------------------------------------------------------------------------
        ' Clear the selection from the combo boxes.
        '-------------------------------------------------------------------------
        cboStoredPickAndPlaceSetups.SelectedIndex = -1

        '-------------------------------------------------------------------------
        ' Set the selected Pick and Place Setup Name in the settings
        ' file to blank.
        '-------------------------------------------------------------------------
        My.Settings.PickAndPlaceSelectedSetupName = ""
        My.Settings.Save()

        Return strReturnValue
    End Function

#End Region

End Class

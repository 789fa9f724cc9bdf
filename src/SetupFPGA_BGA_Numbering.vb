' Edits a collection of named pin-name profiles, each stored as one string of column and row
' labels, and lets the user pick one, save the current text boxes under a new or existing name, or
' delete one. The caller sets FPGA_BGA_PinNumbering and then SelectedPinProfile, which fills the
' combo box and selects a profile, before the form loads, because Load reads that selection. Load
' attaches the handlers. After that, changing the combo selection reloads the 48 column and 48 row
' text boxes through PopulatePinNames and GetTextBox. Saves and deletes change the caller's
' collection in place, whether the dialog ends with OK or Cancel.
Partial Public Class SetupFPGA_BGA_Numbering
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only "Column" and "Row" check a radio button. Any other value is stored but leaves both
    ''' buttons as they were.
    ''' </summary>
    Public Property ColumnOrRowFirst As String
        Get
            Return m_ColumnOrRowFirst
        End Get
        Set(value As String)
            m_ColumnOrRowFirst = value
            Select Case m_ColumnOrRowFirst
                Case "Column"
                    optColumnFirst.Checked = True
                Case "Row"
                    optRowFirst.Checked = True
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Must be set before SelectedPinProfile, whose setter enumerates this collection. A null
    ''' collection would throw there.
    ''' </summary>
    Public Property FPGA_BGA_PinNumbering As Collections.Specialized.StringCollection
        Get
            Return m_FPGA_BGA_PinNumbering
        End Get
        Set(value As Collections.Specialized.StringCollection)
            m_FPGA_BGA_PinNumbering = value
        End Set
    End Property
    ''' <summary>
    ''' Rebuilds the combo box from the collection, then selects the named profile. If the name is
    ''' absent, it shows an error and selects "Default". On that path the field keeps the absent
    ''' name unless the SelectedIndexChanged handler is already attached to record the new
    ''' selection.
    ''' </summary>
    Public Property SelectedPinProfile As String
        Get
            Return m_SelectedPinProfile
        End Get
        Set(value As String)
            m_SelectedPinProfile = value
            PopulateProfileComboBox()
            If Not cboFPGA_BGA_PinNameProfile.Items.Contains(m_SelectedPinProfile) Then
                MessageBox.Show("The Pin Profile named """ & m_SelectedPinProfile & " could not be found." & vbCrLf & vbCrLf &
                    "The ""Default"" Pin Profile will be loaded.",
                    "Pin Profile Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboFPGA_BGA_PinNameProfile.SelectedItem = "Default"
            Else
                cboFPGA_BGA_PinNameProfile.SelectedItem = m_SelectedPinProfile
            End If
        End Set
    End Property
    ''' <summary>
    ''' Called once from Load, so property setters used before the form loads raise none of these
    ''' handlers. All four buttons share one handler that dispatches on each control's Name, so
    ''' renaming a button in the designer drops it from its case.
    ''' </summary>
    Private Sub AddEventHandlers()
        AddHandler btnOK.Click, AddressOf btnButton_Click
        AddHandler btnCancel.Click, AddressOf btnButton_Click
        AddHandler btnSaveProfileAs.Click, AddressOf btnButton_Click
        AddHandler btnDeleteProfile.Click, AddressOf btnButton_Click
        AddHandler optColumnFirst.CheckedChanged, AddressOf optRadioButton_CheckedChanged
        AddHandler optRowFirst.CheckedChanged, AddressOf optRadioButton_CheckedChanged
        AddHandler cboFPGA_BGA_PinNameProfile.SelectedIndexChanged, AddressOf cboComboBox_SelectedIndexChanged
    End Sub
    Private Sub btnButton_Click(sender As Object, ea As System.EventArgs)
        Dim btn As Button = sender

        Select Case btn.Name
            Case "btnSaveProfileAs"
                ' InputBox returns an empty string on Cancel as well, so cancelling also shows the
                ' blank-name message.
                ' The name is stored trimmed, and "_" separates the fields of its stored entry.
                Dim strPinProfileName As String = InputBox("Please enter the name of the new Pin Profile:").Trim
                If strPinProfileName.Contains("_") Then
                    MessageBox.Show("The Pin Profile Name cannot contain the ""_"" character.", "Illegal Character", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ElseIf strPinProfileName <> "" Then
                    SavePinProfile(strPinProfileName)
                Else
                    MessageBox.Show("Pin Profile Name cannot be blank.", "No New Pin Profile Created", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    'no further action required
                End If
            Case "btnDeleteProfile"
                ' A linear search by the text before the first "_". Exit For leaves
                ' intArrayElement on the first match, so when names repeat only that entry is
                ' removed.
                Dim blnProfileFound As Boolean = False
                Dim intArrayElement As Integer = -1
                Dim strPinProfileName As String = cboFPGA_BGA_PinNameProfile.SelectedItem.ToString
                For intArrayElement = 0 To m_FPGA_BGA_PinNumbering.Count - 1
                    If m_FPGA_BGA_PinNumbering(intArrayElement).Split("_"c)(0).Trim = strPinProfileName Then
                        blnProfileFound = True
                        Exit For
                    End If
                Next
                If blnProfileFound Then
                    m_FPGA_BGA_PinNumbering.RemoveAt(intArrayElement)
                    ' Changing the selection raises SelectedIndexChanged, which reloads the
                    ' Default labels and disables Delete. It comes first, because removing the
                    ' selected item leaves nothing selected for that handler to read.
                    cboFPGA_BGA_PinNameProfile.SelectedItem = "Default"
                    cboFPGA_BGA_PinNameProfile.Items.Remove(strPinProfileName)
                End If
            ' OK and Cancel differ only in DialogResult. Both close the form, which runs
            ' FormClosing and saves the location.
            Case "btnOK"
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case "btnCancel"
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
        End Select
    End Sub
    Private Sub optRadioButton_CheckedChanged(sender As Object, ea As System.EventArgs)
        Dim rdo As RadioButton = sender
        ' Switching buttons raises CheckedChanged on both the newly checked and the newly cleared
        ' button. Testing Checked keeps the cleared one from overwriting the choice.
        If rdo.Checked Then
            Select Case rdo.Name
                Case "optRowFirst"
                    m_ColumnOrRowFirst = "Row"
                Case "optColumnFirst"
                    m_ColumnOrRowFirst = "Column"
            End Select
        End If
    End Sub
    Private Sub cboComboBox_SelectedIndexChanged(sender As Object, ea As System.EventArgs)
        Dim cbo As ComboBox = sender

        Select Case cbo.Name
            Case "cboFPGA_BGA_PinNameProfile"
                ' Reloads the boxes before recording the name, so labels typed since the last save
                ' are replaced by the stored ones. Delete is enabled for every name except
                ' "Default".
                PopulatePinNames()
                m_SelectedPinProfile = cbo.SelectedItem.ToString
                If m_SelectedPinProfile = "Default" Then
                    btnDeleteProfile.Enabled = False
                Else
                    btnDeleteProfile.Enabled = True
                End If
            ' Only cboFPGA_BGA_PinNameProfile is attached to this handler, so this branch runs
            ' only if another combo box is wired here.
            Case Else
                MessageBox.Show("Additional cases need to be handled in SetupFPGA_BGA_Numbering; cboComboBox_SelectedIndexChanged", "Alert to Programmer!",
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
    End Sub
    Private Sub SetupFPGA_BGANumbering_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        AddEventHandlers()

        ' Restores the position that FormClosing wrote on the previous close.
        Me.Location = My.Settings.SetupFPGA_BGA_NumberingLocation

        ' Requires a selected item, set through SelectedPinProfile, since both this call and the
        ' test below call ToString on SelectedItem.
        PopulatePinNames()

        If cboFPGA_BGA_PinNameProfile.SelectedItem.ToString = "Default" Then
            btnDeleteProfile.Enabled = False
        Else
            btnDeleteProfile.Enabled = True
        End If
    End Sub
    Private Sub PopulateProfileComboBox()
        If cboFPGA_BGA_PinNameProfile.Items.Count <> 0 Then
            cboFPGA_BGA_PinNameProfile.Items.Clear()
        End If
        ' Each entry contributes its trimmed text before the first "_". Duplicate names in the
        ' collection give duplicate items.
        Dim stringProfileNamesEnumerator As Collections.Specialized.StringEnumerator = m_FPGA_BGA_PinNumbering.GetEnumerator
        Do While stringProfileNamesEnumerator.MoveNext
            ' Profile entries have the form "Name_COLUMNS_c1|c2|..._ROWS_r1|r2|...", so splitting
            ' on "_" yields name, COLUMNS, column list, ROWS, row list. A "_" in a label shifts
            ' these tokens; Save Profile As refuses one in a name.
            Dim strTokens() As String = stringProfileNamesEnumerator.Current.Split("_"c)
            cboFPGA_BGA_PinNameProfile.Items.Add(strTokens(0).Trim)
        Loop
    End Sub
    Private Sub PopulatePinNames()
        ' Every entry whose name matches the selection is applied in collection order, so with
        ' duplicate names the last one wins. An entry with fewer than five "_" tokens raises
        ' IndexOutOfRangeException at the token reads.
        Dim stringProfileNamesEnumerator As Collections.Specialized.StringEnumerator = m_FPGA_BGA_PinNumbering.GetEnumerator
        Do While stringProfileNamesEnumerator.MoveNext
            Dim strTokens() As String = stringProfileNamesEnumerator.Current.Split("_"c)
            If strTokens(0).Trim = cboFPGA_BGA_PinNameProfile.SelectedItem.ToString Then
                Dim strColumnPinNames As String = strTokens(2).Trim
                Dim strRowPinNames As String = strTokens(4).Trim
                Dim strColPinNames() As String = strColumnPinNames.Split("|"c)
                Dim strRowPinNamesArray() As String
                ' Example: "P1_COLUMNS_A|B|C_ROWS_1|2" gives labels A, B, C, so nIndex runs 1 to 3
                ' and fills txtColumn_PinName_1 to _3; the rows then fill txtRow_PinName_1 and _2.
                ' Boxes past the stored count keep their previous text. Labels with no matching
                ' box go to GetTextBox's detached box and are lost.
                For nIndex As Integer = 1 To strColPinNames.GetUpperBound(0) + 1
                    Dim strControlName As String = "txtColumn_PinName_" & nIndex.ToString
                    Dim tbx As TextBox = GetTextBox(strControlName)
                    tbx.Text = strColPinNames(nIndex - 1)
                Next
                strRowPinNamesArray = strRowPinNames.Split("|"c)
                For nIndex As Integer = 1 To strRowPinNamesArray.GetUpperBound(0) + 1
                    Dim strControlName As String = "txtRow_PinName_" & nIndex.ToString
                    Dim tbx As TextBox = GetTextBox(strControlName)
                    tbx.Text = strRowPinNamesArray(nIndex - 1)
                Next
            End If
        Loop
    End Sub
    ''' <summary>
    ''' Splits the requested name on "_". The first token picks the panel: txtRow searches
    ''' pnlDetails_Right and txtColumn searches pnlDetails_Left. The third token, the number, is
    ''' compared with the third token of each TextBox directly in that panel. For
    ''' "txtColumn_PinName_7", "7" is sought in pnlDetails_Left. Nested controls are not searched,
    ''' and the type test matches the exact type name TextBox only.
    ''' </summary>
    Private Function GetTextBox(strTextBoxName As String) As TextBox
        Dim ctrl As Control = Nothing
        Dim tbx As TextBox = Nothing
        Dim strTextBoxNameTokens() As String = strTextBoxName.Split("_"c)
        Select Case strTextBoxNameTokens(0).Trim
            Case "txtRow"
                For Each ctrl In pnlDetails_Right.Controls
                    If ctrl.GetType.Name = "TextBox" Then
                        tbx = ctrl
                        If tbx.Name.Split("_"c)(2).Trim = strTextBoxNameTokens(2).Trim Then
                            Return tbx
                        End If
                    End If
                Next
            Case "txtColumn"
                For Each ctrl In pnlDetails_Left.Controls
                    If ctrl.GetType.Name = "TextBox" Then
                        tbx = ctrl
                        If tbx.Name.Split("_"c)(2).Trim = strTextBoxNameTokens(2).Trim Then
                            Return tbx
                        End If
                    End If
                Next
        End Select
        'Default to a dummy text box is all else fails
        tbx = New TextBox
        tbx.Text = "Error"
        Return tbx
    End Function
    Private Sub SavePinProfile(strPinProfileName As String)
        ' Items.Contains is an exact, case-sensitive string match, so the combo box decides
        ' whether the name is new.
        If cboFPGA_BGA_PinNameProfile.Items.Contains(strPinProfileName) Then
            If strPinProfileName = "Default" Then
                MessageBox.Show("You cannot overwrite the ""Default"" Pin Profile." & vbCrLf & vbCrLf &
                    "Please select another Pin Profile name.", "Cannot Overwrite Default Pin Profile",
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Reopens the name prompt by re-entering btnButton_Click, so each refused attempt
                ' nests one more call.
                btnSaveProfileAs.PerformClick()
            Else
                Dim dlgNewProfileResult As DialogResult = MessageBox.Show("The Pin Profile named """ & strPinProfileName & """ already exists." & vbCrLf & vbCrLf &
                    "Do you want to overwrite it?", "Pin Profile Already Exists",
                    MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                ' No and Cancel both leave everything unchanged.
                If dlgNewProfileResult = Windows.Forms.DialogResult.Yes Then
                    Dim strNewProfileString As String = CreateNewPinProfileString(strPinProfileName)
                    Dim blnProfileFound As Boolean = False
                    Dim intArrayElement As Integer = -1
                    For intArrayElement = 0 To m_FPGA_BGA_PinNumbering.Count - 1
                        If m_FPGA_BGA_PinNumbering(intArrayElement).Split("_"c)(0).Trim = strPinProfileName Then
                            blnProfileFound = True
                            Exit For
                        End If
                    Next
                    If blnProfileFound Then
                        ' The replacement is appended after the removal, so the overwritten
                        ' profile moves to the end of the collection. The combo box item and its
                        ' selection stay as they were.
                        m_FPGA_BGA_PinNumbering.RemoveAt(intArrayElement)
                        m_FPGA_BGA_PinNumbering.Add(strNewProfileString)
                    End If
                End If
            End If
        Else
            Dim strNewProfileString As String = CreateNewPinProfileString(strPinProfileName)
            m_FPGA_BGA_PinNumbering.Add(strNewProfileString)
            cboFPGA_BGA_PinNameProfile.Items.Add(strPinProfileName)
            ' Selecting the new item raises SelectedIndexChanged, which reloads the boxes from the
            ' string just built and enables Delete.
            cboFPGA_BGA_PinNameProfile.SelectedItem = strPinProfileName
        End If
    End Sub
    ''' <summary>
    ''' Builds "Name_COLUMNS_c1|...|c48_ROWS_r1|...|r48" from all 96 boxes in numeric order, with
    ''' each text untrimmed. A label holding "|" becomes two labels on reading and shifts every
    ''' later box by one.
    ''' </summary>
    Private Function CreateNewPinProfileString(strNewProfileName As String) As String
        Return strNewProfileName & "_COLUMNS_" & txtColumn_PinName_1.Text _
            & "|" & txtColumn_PinName_2.Text & "|" & txtColumn_PinName_3.Text _
            & "|" & txtColumn_PinName_4.Text & "|" & txtColumn_PinName_5.Text _
            & "|" & txtColumn_PinName_6.Text & "|" & txtColumn_PinName_7.Text _
            & "|" & txtColumn_PinName_8.Text & "|" & txtColumn_PinName_9.Text _
            & "|" & txtColumn_PinName_10.Text & "|" & txtColumn_PinName_11.Text _
            & "|" & txtColumn_PinName_12.Text & "|" & txtColumn_PinName_13.Text _
            & "|" & txtColumn_PinName_14.Text & "|" & txtColumn_PinName_15.Text _
            & "|" & txtColumn_PinName_16.Text & "|" & txtColumn_PinName_17.Text _
            & "|" & txtColumn_PinName_18.Text & "|" & txtColumn_PinName_19.Text _
            & "|" & txtColumn_PinName_20.Text & "|" & txtColumn_PinName_21.Text _
            & "|" & txtColumn_PinName_22.Text & "|" & txtColumn_PinName_23.Text _
            & "|" & txtColumn_PinName_24.Text & "|" & txtColumn_PinName_25.Text _
            & "|" & txtColumn_PinName_26.Text & "|" & txtColumn_PinName_27.Text _
            & "|" & txtColumn_PinName_28.Text & "|" & txtColumn_PinName_29.Text _
            & "|" & txtColumn_PinName_30.Text & "|" & txtColumn_PinName_31.Text _
            & "|" & txtColumn_PinName_32.Text & "|" & txtColumn_PinName_33.Text _
            & "|" & txtColumn_PinName_34.Text & "|" & txtColumn_PinName_35.Text _
            & "|" & txtColumn_PinName_36.Text & "|" & txtColumn_PinName_37.Text _
            & "|" & txtColumn_PinName_38.Text & "|" & txtColumn_PinName_39.Text _
            & "|" & txtColumn_PinName_40.Text & "|" & txtColumn_PinName_41.Text _
            & "|" & txtColumn_PinName_42.Text & "|" & txtColumn_PinName_43.Text _
            & "|" & txtColumn_PinName_44.Text & "|" & txtColumn_PinName_45.Text _
            & "|" & txtColumn_PinName_46.Text & "|" & txtColumn_PinName_47.Text _
            & "|" & txtColumn_PinName_48.Text & "_ROWS_" & txtRow_PinName_1.Text _
            & "|" & txtRow_PinName_2.Text & "|" & txtRow_PinName_3.Text _
            & "|" & txtRow_PinName_4.Text & "|" & txtRow_PinName_5.Text _
            & "|" & txtRow_PinName_6.Text & "|" & txtRow_PinName_7.Text _
            & "|" & txtRow_PinName_8.Text & "|" & txtRow_PinName_9.Text _
            & "|" & txtRow_PinName_10.Text & "|" & txtRow_PinName_11.Text _
            & "|" & txtRow_PinName_12.Text & "|" & txtRow_PinName_13.Text _
            & "|" & txtRow_PinName_14.Text & "|" & txtRow_PinName_15.Text _
            & "|" & txtRow_PinName_16.Text & "|" & txtRow_PinName_17.Text _
            & "|" & txtRow_PinName_18.Text & "|" & txtRow_PinName_19.Text _
            & "|" & txtRow_PinName_20.Text & "|" & txtRow_PinName_21.Text _
            & "|" & txtRow_PinName_22.Text & "|" & txtRow_PinName_23.Text _
            & "|" & txtRow_PinName_24.Text & "|" & txtRow_PinName_25.Text _
            & "|" & txtRow_PinName_26.Text & "|" & txtRow_PinName_27.Text _
            & "|" & txtRow_PinName_28.Text & "|" & txtRow_PinName_29.Text _
            & "|" & txtRow_PinName_30.Text & "|" & txtRow_PinName_31.Text _
            & "|" & txtRow_PinName_32.Text & "|" & txtRow_PinName_33.Text _
            & "|" & txtRow_PinName_34.Text & "|" & txtRow_PinName_35.Text _
            & "|" & txtRow_PinName_36.Text & "|" & txtRow_PinName_37.Text _
            & "|" & txtRow_PinName_38.Text & "|" & txtRow_PinName_39.Text _
            & "|" & txtRow_PinName_40.Text & "|" & txtRow_PinName_41.Text _
            & "|" & txtRow_PinName_42.Text & "|" & txtRow_PinName_43.Text _
            & "|" & txtRow_PinName_44.Text & "|" & txtRow_PinName_45.Text _
            & "|" & txtRow_PinName_46.Text & "|" & txtRow_PinName_47.Text _
            & "|" & txtRow_PinName_48.Text
    End Function
    ''' <summary>
    ''' Runs on every close, whether by OK, Cancel or the window's close box, and persists the
    ''' position that Load restores.
    ''' </summary>
    Private Sub SetupFPGA_BGA_Numbering_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.SetupFPGA_BGA_NumberingLocation = Me.Location
        My.Settings.Save()
    End Sub
End Class

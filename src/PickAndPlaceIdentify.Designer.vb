<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PickAndPlaceIdentify
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PickAndPlaceIdentify))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSetReferenceDesignator = New System.Windows.Forms.Button()
        Me.btnSetComponentLocation_X = New System.Windows.Forms.Button()
        Me.btnSetComponentLocation_Y = New System.Windows.Forms.Button()
        Me.btnSetTopBottomSide = New System.Windows.Forms.Button()
        Me.btnSetComponentOrientation = New System.Windows.Forms.Button()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboStoredPickAndPlaceSetups = New System.Windows.Forms.ComboBox()
        Me.ctxStoredPickAndPlaceSetups = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboColumnSeparationCharacter = New System.Windows.Forms.ComboBox()
        Me.grpDoesTheFirstRowHaveHeaders = New System.Windows.Forms.GroupBox()
        Me.optHeaders_No = New System.Windows.Forms.RadioButton()
        Me.optHeaders_Yes = New System.Windows.Forms.RadioButton()
        Me.btnSavePickAndPlaceSetup = New System.Windows.Forms.Button()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.btnShowNextLine = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblStatus_ReferenceDesignator = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblStatus_XLocation = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblStatus_YLocation = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblStatus_Orientation = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblStatus_Side = New System.Windows.Forms.Label()
        Me.grpRequiredColumns = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnSetFootprintName = New System.Windows.Forms.Button()
        Me.lblStatus_SetFootprint = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.pnlRequiredColumns = New System.Windows.Forms.Panel()
        Me.btnUseStoredPickAndPlaceSetup = New System.Windows.Forms.Button()
        Me.pnlOptionalColumns = New System.Windows.Forms.Panel()
        Me.pnlFirstRow = New System.Windows.Forms.Panel()
        Me.pnlShowNextLine = New System.Windows.Forms.Panel()
        Me.btnUseThisLineForHeader = New System.Windows.Forms.Button()
        Me.pnlRawData = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtRawData = New System.Windows.Forms.TextBox()
        Me.pnlHeader_Stored = New System.Windows.Forms.Panel()
        Me.pnlFirstRow_Stored = New System.Windows.Forms.Panel()
        Me.pnlPickAndPlaceSetups_Stored = New System.Windows.Forms.Panel()
        Me.lblStoredHeader = New System.Windows.Forms.Label()
        Me.pnlPickAndPlaceSetups_Current = New System.Windows.Forms.Panel()
        Me.lblCurrentData = New System.Windows.Forms.Label()
        Me.pnlTop.SuspendLayout()
        Me.ctxStoredPickAndPlaceSetups.SuspendLayout()
        Me.grpDoesTheFirstRowHaveHeaders.SuspendLayout()
        Me.grpRequiredColumns.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.pnlRequiredColumns.SuspendLayout()
        Me.pnlOptionalColumns.SuspendLayout()
        Me.pnlShowNextLine.SuspendLayout()
        Me.pnlRawData.SuspendLayout()
        Me.pnlPickAndPlaceSetups_Stored.SuspendLayout()
        Me.pnlPickAndPlaceSetups_Current.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(532, 91)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'btnSetReferenceDesignator
        '
        Me.btnSetReferenceDesignator.Location = New System.Drawing.Point(6, 20)
        Me.btnSetReferenceDesignator.Name = "btnSetReferenceDesignator"
        Me.btnSetReferenceDesignator.Size = New System.Drawing.Size(148, 40)
        Me.btnSetReferenceDesignator.TabIndex = 1
        Me.btnSetReferenceDesignator.Text = "Set Reference Designator" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "For example (R1, U1, etc.)"
        Me.btnSetReferenceDesignator.UseVisualStyleBackColor = True
        '
        'btnSetComponentLocation_X
        '
        Me.btnSetComponentLocation_X.Location = New System.Drawing.Point(160, 20)
        Me.btnSetComponentLocation_X.Name = "btnSetComponentLocation_X"
        Me.btnSetComponentLocation_X.Size = New System.Drawing.Size(93, 40)
        Me.btnSetComponentLocation_X.TabIndex = 2
        Me.btnSetComponentLocation_X.Text = "Set Component" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "X Location"
        Me.btnSetComponentLocation_X.UseVisualStyleBackColor = True
        '
        'btnSetComponentLocation_Y
        '
        Me.btnSetComponentLocation_Y.Location = New System.Drawing.Point(259, 20)
        Me.btnSetComponentLocation_Y.Name = "btnSetComponentLocation_Y"
        Me.btnSetComponentLocation_Y.Size = New System.Drawing.Size(93, 40)
        Me.btnSetComponentLocation_Y.TabIndex = 3
        Me.btnSetComponentLocation_Y.Text = "Set Component" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Y Location"
        Me.btnSetComponentLocation_Y.UseVisualStyleBackColor = True
        '
        'btnSetTopBottomSide
        '
        Me.btnSetTopBottomSide.Location = New System.Drawing.Point(512, 20)
        Me.btnSetTopBottomSide.Name = "btnSetTopBottomSide"
        Me.btnSetTopBottomSide.Size = New System.Drawing.Size(120, 40)
        Me.btnSetTopBottomSide.TabIndex = 4
        Me.btnSetTopBottomSide.Text = "Set Top/Bottom Side"
        Me.btnSetTopBottomSide.UseVisualStyleBackColor = True
        '
        'btnSetComponentOrientation
        '
        Me.btnSetComponentOrientation.Location = New System.Drawing.Point(358, 20)
        Me.btnSetComponentOrientation.Name = "btnSetComponentOrientation"
        Me.btnSetComponentOrientation.Size = New System.Drawing.Size(148, 40)
        Me.btnSetComponentOrientation.TabIndex = 5
        Me.btnSetComponentOrientation.Text = "Set Component Orientation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "For example (0, 90, etc.)"
        Me.btnSetComponentOrientation.UseVisualStyleBackColor = True
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlTop.Controls.Add(Me.Label10)
        Me.pnlTop.Controls.Add(Me.cboStoredPickAndPlaceSetups)
        Me.pnlTop.Controls.Add(Me.Label2)
        Me.pnlTop.Controls.Add(Me.cboColumnSeparationCharacter)
        Me.pnlTop.Controls.Add(Me.grpDoesTheFirstRowHaveHeaders)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlTop.Size = New System.Drawing.Size(884, 153)
        Me.pnlTop.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(711, 68)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(149, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Stored Pick and Place Setups"
        '
        'cboStoredPickAndPlaceSetups
        '
        Me.cboStoredPickAndPlaceSetups.ContextMenuStrip = Me.ctxStoredPickAndPlaceSetups
        Me.cboStoredPickAndPlaceSetups.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStoredPickAndPlaceSetups.FormattingEnabled = True
        Me.cboStoredPickAndPlaceSetups.Location = New System.Drawing.Point(714, 84)
        Me.cboStoredPickAndPlaceSetups.Name = "cboStoredPickAndPlaceSetups"
        Me.cboStoredPickAndPlaceSetups.Size = New System.Drawing.Size(158, 21)
        Me.cboStoredPickAndPlaceSetups.TabIndex = 7
        '
        'ctxStoredPickAndPlaceSetups
        '
        Me.ctxStoredPickAndPlaceSetups.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDelete})
        Me.ctxStoredPickAndPlaceSetups.Name = "ctxStoredPickAndPlaceSetups"
        Me.ctxStoredPickAndPlaceSetups.Size = New System.Drawing.Size(108, 26)
        '
        'tsmiDelete
        '
        Me.tsmiDelete.Name = "tsmiDelete"
        Me.tsmiDelete.Size = New System.Drawing.Size(107, 22)
        Me.tsmiDelete.Text = "Delete"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(589, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 26)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Column" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Separation Character"
        '
        'cboColumnSeparationCharacter
        '
        Me.cboColumnSeparationCharacter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboColumnSeparationCharacter.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboColumnSeparationCharacter.FormattingEnabled = True
        Me.cboColumnSeparationCharacter.Items.AddRange(New Object() {"<Add New>", ",", "|", "Tab"})
        Me.cboColumnSeparationCharacter.Location = New System.Drawing.Point(589, 84)
        Me.cboColumnSeparationCharacter.Name = "cboColumnSeparationCharacter"
        Me.cboColumnSeparationCharacter.Size = New System.Drawing.Size(119, 45)
        Me.cboColumnSeparationCharacter.TabIndex = 5
        '
        'grpDoesTheFirstRowHaveHeaders
        '
        Me.grpDoesTheFirstRowHaveHeaders.Controls.Add(Me.optHeaders_No)
        Me.grpDoesTheFirstRowHaveHeaders.Controls.Add(Me.optHeaders_Yes)
        Me.grpDoesTheFirstRowHaveHeaders.Location = New System.Drawing.Point(589, 5)
        Me.grpDoesTheFirstRowHaveHeaders.Name = "grpDoesTheFirstRowHaveHeaders"
        Me.grpDoesTheFirstRowHaveHeaders.Size = New System.Drawing.Size(200, 43)
        Me.grpDoesTheFirstRowHaveHeaders.TabIndex = 4
        Me.grpDoesTheFirstRowHaveHeaders.TabStop = False
        Me.grpDoesTheFirstRowHaveHeaders.Text = "Does the First Row Contain Headers?"
        '
        'optHeaders_No
        '
        Me.optHeaders_No.AutoSize = True
        Me.optHeaders_No.Location = New System.Drawing.Point(70, 20)
        Me.optHeaders_No.Name = "optHeaders_No"
        Me.optHeaders_No.Size = New System.Drawing.Size(39, 17)
        Me.optHeaders_No.TabIndex = 1
        Me.optHeaders_No.TabStop = True
        Me.optHeaders_No.Text = "No"
        Me.optHeaders_No.UseVisualStyleBackColor = True
        '
        'optHeaders_Yes
        '
        Me.optHeaders_Yes.AutoSize = True
        Me.optHeaders_Yes.Location = New System.Drawing.Point(21, 19)
        Me.optHeaders_Yes.Name = "optHeaders_Yes"
        Me.optHeaders_Yes.Size = New System.Drawing.Size(43, 17)
        Me.optHeaders_Yes.TabIndex = 0
        Me.optHeaders_Yes.TabStop = True
        Me.optHeaders_Yes.Text = "Yes"
        Me.optHeaders_Yes.UseVisualStyleBackColor = True
        '
        'btnSavePickAndPlaceSetup
        '
        Me.btnSavePickAndPlaceSetup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSavePickAndPlaceSetup.Location = New System.Drawing.Point(560, 27)
        Me.btnSavePickAndPlaceSetup.Name = "btnSavePickAndPlaceSetup"
        Me.btnSavePickAndPlaceSetup.Size = New System.Drawing.Size(148, 23)
        Me.btnSavePickAndPlaceSetup.TabIndex = 3
        Me.btnSavePickAndPlaceSetup.Text = "Save Pick And Place Setup"
        Me.btnSavePickAndPlaceSetup.UseVisualStyleBackColor = True
        '
        'pnlHeader
        '
        Me.pnlHeader.AutoScroll = True
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(10, 33)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.pnlHeader.Size = New System.Drawing.Size(864, 30)
        Me.pnlHeader.TabIndex = 7
        '
        'btnShowNextLine
        '
        Me.btnShowNextLine.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnShowNextLine.Location = New System.Drawing.Point(31, 5)
        Me.btnShowNextLine.Name = "btnShowNextLine"
        Me.btnShowNextLine.Size = New System.Drawing.Size(105, 23)
        Me.btnShowNextLine.TabIndex = 2
        Me.btnShowNextLine.Text = "Show Next Line"
        Me.btnShowNextLine.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(714, 27)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblStatus_ReferenceDesignator
        '
        Me.lblStatus_ReferenceDesignator.Image = CType(resources.GetObject("lblStatus_ReferenceDesignator.Image"), System.Drawing.Image)
        Me.lblStatus_ReferenceDesignator.Location = New System.Drawing.Point(68, 79)
        Me.lblStatus_ReferenceDesignator.Name = "lblStatus_ReferenceDesignator"
        Me.lblStatus_ReferenceDesignator.Size = New System.Drawing.Size(25, 25)
        Me.lblStatus_ReferenceDesignator.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(62, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Status"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(216, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Status"
        '
        'lblStatus_XLocation
        '
        Me.lblStatus_XLocation.Image = CType(resources.GetObject("lblStatus_XLocation.Image"), System.Drawing.Image)
        Me.lblStatus_XLocation.Location = New System.Drawing.Point(222, 79)
        Me.lblStatus_XLocation.Name = "lblStatus_XLocation"
        Me.lblStatus_XLocation.Size = New System.Drawing.Size(25, 25)
        Me.lblStatus_XLocation.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(287, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Status"
        '
        'lblStatus_YLocation
        '
        Me.lblStatus_YLocation.Image = CType(resources.GetObject("lblStatus_YLocation.Image"), System.Drawing.Image)
        Me.lblStatus_YLocation.Location = New System.Drawing.Point(293, 79)
        Me.lblStatus_YLocation.Name = "lblStatus_YLocation"
        Me.lblStatus_YLocation.Size = New System.Drawing.Size(25, 25)
        Me.lblStatus_YLocation.TabIndex = 14
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(414, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Status"
        '
        'lblStatus_Orientation
        '
        Me.lblStatus_Orientation.Image = CType(resources.GetObject("lblStatus_Orientation.Image"), System.Drawing.Image)
        Me.lblStatus_Orientation.Location = New System.Drawing.Point(420, 79)
        Me.lblStatus_Orientation.Name = "lblStatus_Orientation"
        Me.lblStatus_Orientation.Size = New System.Drawing.Size(25, 25)
        Me.lblStatus_Orientation.TabIndex = 16
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(554, 63)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Status"
        '
        'lblStatus_Side
        '
        Me.lblStatus_Side.Image = CType(resources.GetObject("lblStatus_Side.Image"), System.Drawing.Image)
        Me.lblStatus_Side.Location = New System.Drawing.Point(560, 79)
        Me.lblStatus_Side.Name = "lblStatus_Side"
        Me.lblStatus_Side.Size = New System.Drawing.Size(25, 25)
        Me.lblStatus_Side.TabIndex = 18
        '
        'grpRequiredColumns
        '
        Me.grpRequiredColumns.Controls.Add(Me.btnSetReferenceDesignator)
        Me.grpRequiredColumns.Controls.Add(Me.Label11)
        Me.grpRequiredColumns.Controls.Add(Me.btnSetComponentLocation_X)
        Me.grpRequiredColumns.Controls.Add(Me.lblStatus_Side)
        Me.grpRequiredColumns.Controls.Add(Me.btnSetComponentLocation_Y)
        Me.grpRequiredColumns.Controls.Add(Me.Label9)
        Me.grpRequiredColumns.Controls.Add(Me.btnSetTopBottomSide)
        Me.grpRequiredColumns.Controls.Add(Me.lblStatus_Orientation)
        Me.grpRequiredColumns.Controls.Add(Me.btnSetComponentOrientation)
        Me.grpRequiredColumns.Controls.Add(Me.Label7)
        Me.grpRequiredColumns.Controls.Add(Me.lblStatus_ReferenceDesignator)
        Me.grpRequiredColumns.Controls.Add(Me.lblStatus_YLocation)
        Me.grpRequiredColumns.Controls.Add(Me.Label4)
        Me.grpRequiredColumns.Controls.Add(Me.Label5)
        Me.grpRequiredColumns.Controls.Add(Me.lblStatus_XLocation)
        Me.grpRequiredColumns.Location = New System.Drawing.Point(19, 6)
        Me.grpRequiredColumns.Name = "grpRequiredColumns"
        Me.grpRequiredColumns.Size = New System.Drawing.Size(643, 109)
        Me.grpRequiredColumns.TabIndex = 20
        Me.grpRequiredColumns.TabStop = False
        Me.grpRequiredColumns.Text = "Required Columns"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnSetFootprintName)
        Me.GroupBox1.Controls.Add(Me.lblStatus_SetFootprint)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Location = New System.Drawing.Point(25, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(783, 109)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Optional Columns"
        '
        'btnSetFootprintName
        '
        Me.btnSetFootprintName.Location = New System.Drawing.Point(6, 20)
        Me.btnSetFootprintName.Name = "btnSetFootprintName"
        Me.btnSetFootprintName.Size = New System.Drawing.Size(172, 40)
        Me.btnSetFootprintName.TabIndex = 1
        Me.btnSetFootprintName.Text = "Set Footprint" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "For example (0402, 0603, etc.)"
        Me.btnSetFootprintName.UseVisualStyleBackColor = True
        '
        'lblStatus_SetFootprint
        '
        Me.lblStatus_SetFootprint.Image = CType(resources.GetObject("lblStatus_SetFootprint.Image"), System.Drawing.Image)
        Me.lblStatus_SetFootprint.Location = New System.Drawing.Point(80, 79)
        Me.lblStatus_SetFootprint.Name = "lblStatus_SetFootprint"
        Me.lblStatus_SetFootprint.Size = New System.Drawing.Size(25, 25)
        Me.lblStatus_SetFootprint.TabIndex = 10
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(74, 63)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 13)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "Status"
        '
        'pnlBottom
        '
        Me.pnlBottom.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlBottom.Controls.Add(Me.btnSavePickAndPlaceSetup)
        Me.pnlBottom.Controls.Add(Me.btnCancel)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 641)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(884, 56)
        Me.pnlBottom.TabIndex = 22
        '
        'pnlRequiredColumns
        '
        Me.pnlRequiredColumns.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlRequiredColumns.Controls.Add(Me.btnUseStoredPickAndPlaceSetup)
        Me.pnlRequiredColumns.Controls.Add(Me.grpRequiredColumns)
        Me.pnlRequiredColumns.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRequiredColumns.Location = New System.Drawing.Point(0, 421)
        Me.pnlRequiredColumns.Name = "pnlRequiredColumns"
        Me.pnlRequiredColumns.Size = New System.Drawing.Size(884, 120)
        Me.pnlRequiredColumns.TabIndex = 23
        '
        'btnUseStoredPickAndPlaceSetup
        '
        Me.btnUseStoredPickAndPlaceSetup.Location = New System.Drawing.Point(669, 26)
        Me.btnUseStoredPickAndPlaceSetup.Name = "btnUseStoredPickAndPlaceSetup"
        Me.btnUseStoredPickAndPlaceSetup.Size = New System.Drawing.Size(120, 40)
        Me.btnUseStoredPickAndPlaceSetup.TabIndex = 21
        Me.btnUseStoredPickAndPlaceSetup.Text = "Use Stored" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pick and Place Setup"
        Me.btnUseStoredPickAndPlaceSetup.UseVisualStyleBackColor = True
        '
        'pnlOptionalColumns
        '
        Me.pnlOptionalColumns.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlOptionalColumns.Controls.Add(Me.GroupBox1)
        Me.pnlOptionalColumns.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOptionalColumns.Location = New System.Drawing.Point(0, 541)
        Me.pnlOptionalColumns.Name = "pnlOptionalColumns"
        Me.pnlOptionalColumns.Size = New System.Drawing.Size(884, 120)
        Me.pnlOptionalColumns.TabIndex = 24
        '
        'pnlFirstRow
        '
        Me.pnlFirstRow.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFirstRow.Location = New System.Drawing.Point(10, 63)
        Me.pnlFirstRow.Name = "pnlFirstRow"
        Me.pnlFirstRow.Size = New System.Drawing.Size(864, 30)
        Me.pnlFirstRow.TabIndex = 25
        '
        'pnlShowNextLine
        '
        Me.pnlShowNextLine.Controls.Add(Me.btnUseThisLineForHeader)
        Me.pnlShowNextLine.Controls.Add(Me.btnShowNextLine)
        Me.pnlShowNextLine.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowNextLine.Location = New System.Drawing.Point(10, 93)
        Me.pnlShowNextLine.Name = "pnlShowNextLine"
        Me.pnlShowNextLine.Size = New System.Drawing.Size(864, 31)
        Me.pnlShowNextLine.TabIndex = 26
        '
        'btnUseThisLineForHeader
        '
        Me.btnUseThisLineForHeader.Location = New System.Drawing.Point(142, 5)
        Me.btnUseThisLineForHeader.Name = "btnUseThisLineForHeader"
        Me.btnUseThisLineForHeader.Size = New System.Drawing.Size(147, 23)
        Me.btnUseThisLineForHeader.TabIndex = 3
        Me.btnUseThisLineForHeader.Text = "Use This Line For Header"
        Me.btnUseThisLineForHeader.UseVisualStyleBackColor = True
        '
        'pnlRawData
        '
        Me.pnlRawData.Controls.Add(Me.Label3)
        Me.pnlRawData.Controls.Add(Me.txtRawData)
        Me.pnlRawData.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRawData.Location = New System.Drawing.Point(10, 124)
        Me.pnlRawData.Name = "pnlRawData"
        Me.pnlRawData.Size = New System.Drawing.Size(864, 30)
        Me.pnlRawData.TabIndex = 27
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Raw Data"
        '
        'txtRawData
        '
        Me.txtRawData.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtRawData.Enabled = False
        Me.txtRawData.Location = New System.Drawing.Point(89, 5)
        Me.txtRawData.Name = "txtRawData"
        Me.txtRawData.Size = New System.Drawing.Size(783, 20)
        Me.txtRawData.TabIndex = 0
        '
        'pnlHeader_Stored
        '
        Me.pnlHeader_Stored.AutoScroll = True
        Me.pnlHeader_Stored.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader_Stored.Location = New System.Drawing.Point(10, 33)
        Me.pnlHeader_Stored.Name = "pnlHeader_Stored"
        Me.pnlHeader_Stored.Size = New System.Drawing.Size(864, 30)
        Me.pnlHeader_Stored.TabIndex = 28
        '
        'pnlFirstRow_Stored
        '
        Me.pnlFirstRow_Stored.AutoScroll = True
        Me.pnlFirstRow_Stored.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFirstRow_Stored.Location = New System.Drawing.Point(10, 63)
        Me.pnlFirstRow_Stored.Name = "pnlFirstRow_Stored"
        Me.pnlFirstRow_Stored.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.pnlFirstRow_Stored.Size = New System.Drawing.Size(864, 30)
        Me.pnlFirstRow_Stored.TabIndex = 29
        '
        'pnlPickAndPlaceSetups_Stored
        '
        Me.pnlPickAndPlaceSetups_Stored.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlPickAndPlaceSetups_Stored.Controls.Add(Me.pnlFirstRow_Stored)
        Me.pnlPickAndPlaceSetups_Stored.Controls.Add(Me.pnlHeader_Stored)
        Me.pnlPickAndPlaceSetups_Stored.Controls.Add(Me.lblStoredHeader)
        Me.pnlPickAndPlaceSetups_Stored.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPickAndPlaceSetups_Stored.Location = New System.Drawing.Point(0, 153)
        Me.pnlPickAndPlaceSetups_Stored.Name = "pnlPickAndPlaceSetups_Stored"
        Me.pnlPickAndPlaceSetups_Stored.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlPickAndPlaceSetups_Stored.Size = New System.Drawing.Size(884, 102)
        Me.pnlPickAndPlaceSetups_Stored.TabIndex = 30
        '
        'lblStoredHeader
        '
        Me.lblStoredHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblStoredHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStoredHeader.Location = New System.Drawing.Point(10, 10)
        Me.lblStoredHeader.Name = "lblStoredHeader"
        Me.lblStoredHeader.Size = New System.Drawing.Size(864, 23)
        Me.lblStoredHeader.TabIndex = 8
        Me.lblStoredHeader.Text = "Stored Pick And Place Setup Data"
        Me.lblStoredHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlPickAndPlaceSetups_Current
        '
        Me.pnlPickAndPlaceSetups_Current.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlPickAndPlaceSetups_Current.Controls.Add(Me.pnlRawData)
        Me.pnlPickAndPlaceSetups_Current.Controls.Add(Me.pnlShowNextLine)
        Me.pnlPickAndPlaceSetups_Current.Controls.Add(Me.pnlFirstRow)
        Me.pnlPickAndPlaceSetups_Current.Controls.Add(Me.pnlHeader)
        Me.pnlPickAndPlaceSetups_Current.Controls.Add(Me.lblCurrentData)
        Me.pnlPickAndPlaceSetups_Current.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPickAndPlaceSetups_Current.Location = New System.Drawing.Point(0, 255)
        Me.pnlPickAndPlaceSetups_Current.Name = "pnlPickAndPlaceSetups_Current"
        Me.pnlPickAndPlaceSetups_Current.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlPickAndPlaceSetups_Current.Size = New System.Drawing.Size(884, 166)
        Me.pnlPickAndPlaceSetups_Current.TabIndex = 31
        '
        'lblCurrentData
        '
        Me.lblCurrentData.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCurrentData.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentData.Location = New System.Drawing.Point(10, 10)
        Me.lblCurrentData.Name = "lblCurrentData"
        Me.lblCurrentData.Size = New System.Drawing.Size(864, 23)
        Me.lblCurrentData.TabIndex = 0
        Me.lblCurrentData.Text = "Current Pick And Place Data"
        Me.lblCurrentData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PickAndPlaceIdentify
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 697)
        Me.Controls.Add(Me.pnlOptionalColumns)
        Me.Controls.Add(Me.pnlRequiredColumns)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.pnlPickAndPlaceSetups_Current)
        Me.Controls.Add(Me.pnlPickAndPlaceSetups_Stored)
        Me.Controls.Add(Me.pnlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PickAndPlaceIdentify"
        Me.Text = "Pick And Place Column Identification"
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        Me.ctxStoredPickAndPlaceSetups.ResumeLayout(False)
        Me.grpDoesTheFirstRowHaveHeaders.ResumeLayout(False)
        Me.grpDoesTheFirstRowHaveHeaders.PerformLayout()
        Me.grpRequiredColumns.ResumeLayout(False)
        Me.grpRequiredColumns.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlRequiredColumns.ResumeLayout(False)
        Me.pnlOptionalColumns.ResumeLayout(False)
        Me.pnlShowNextLine.ResumeLayout(False)
        Me.pnlRawData.ResumeLayout(False)
        Me.pnlRawData.PerformLayout()
        Me.pnlPickAndPlaceSetups_Stored.ResumeLayout(False)
        Me.pnlPickAndPlaceSetups_Current.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents btnSetReferenceDesignator As Button
    Friend WithEvents btnSetComponentLocation_X As Button
    Friend WithEvents btnSetComponentLocation_Y As Button
    Friend WithEvents btnSetTopBottomSide As Button
    Friend WithEvents btnSetComponentOrientation As Button
    Friend WithEvents pnlTop As Panel
    Friend WithEvents pnlHeader As Panel
    Friend WithEvents btnSavePickAndPlaceSetup As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents lblStatus_ReferenceDesignator As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblStatus_XLocation As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents lblStatus_YLocation As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents lblStatus_Orientation As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents lblStatus_Side As Label
    Friend WithEvents grpRequiredColumns As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnSetFootprintName As Button
    Friend WithEvents lblStatus_SetFootprint As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents grpDoesTheFirstRowHaveHeaders As GroupBox
    Friend WithEvents optHeaders_No As RadioButton
    Friend WithEvents optHeaders_Yes As RadioButton
    Friend WithEvents btnShowNextLine As Button
    Friend WithEvents pnlBottom As Panel
    Friend WithEvents pnlRequiredColumns As Panel
    Friend WithEvents pnlOptionalColumns As Panel
    Friend WithEvents pnlFirstRow As Panel
    Friend WithEvents pnlShowNextLine As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents cboColumnSeparationCharacter As ComboBox
    Friend WithEvents pnlRawData As Panel
    Friend WithEvents txtRawData As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents cboStoredPickAndPlaceSetups As ComboBox
    Friend WithEvents pnlHeader_Stored As Panel
    Friend WithEvents pnlFirstRow_Stored As Panel
    Friend WithEvents pnlPickAndPlaceSetups_Stored As Panel
    Friend WithEvents lblStoredHeader As Label
    Friend WithEvents pnlPickAndPlaceSetups_Current As Panel
    Friend WithEvents lblCurrentData As Label
    Friend WithEvents btnUseStoredPickAndPlaceSetup As Button
    Friend WithEvents ctxStoredPickAndPlaceSetups As ContextMenuStrip
    Friend WithEvents tsmiDelete As ToolStripMenuItem
    Friend WithEvents btnUseThisLineForHeader As Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FootprintColumnIdentify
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FootprintColumnIdentify))
        Me.pnlRequiredColumns = New System.Windows.Forms.Panel()
        Me.grpOptional = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblStatus_PartNumber = New System.Windows.Forms.Label()
        Me.lblStatus_Side = New System.Windows.Forms.Label()
        Me.btnSetPartNumber = New System.Windows.Forms.Button()
        Me.btnSetTopBottomSide = New System.Windows.Forms.Button()
        Me.btnSetReferenceDesignator = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblStatus_ReferenceDesignator = New System.Windows.Forms.Label()
        Me.grpRequired = New System.Windows.Forms.GroupBox()
        Me.btnSetFootprintName = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblStatus_SetFootprint = New System.Windows.Forms.Label()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.pnlRawData = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtRawData = New System.Windows.Forms.TextBox()
        Me.pnlShowNextLine = New System.Windows.Forms.Panel()
        Me.btnShowPreviousLine = New System.Windows.Forms.Button()
        Me.btnUseThisLineForHeader = New System.Windows.Forms.Button()
        Me.btnShowNextLine = New System.Windows.Forms.Button()
        Me.pnlFirstRow = New System.Windows.Forms.Panel()
        Me.lblCurrentData = New System.Windows.Forms.Label()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboColumnSeparationCharacter = New System.Windows.Forms.ComboBox()
        Me.ctxSeparationCharacter = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.grpDoesTheFirstRowHaveHeaders = New System.Windows.Forms.GroupBox()
        Me.optHeaders_No = New System.Windows.Forms.RadioButton()
        Me.optHeaders_Yes = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.pnlPickAndPlaceSetups_Current = New System.Windows.Forms.Panel()
        Me.pnlRequiredColumns.SuspendLayout()
        Me.grpOptional.SuspendLayout()
        Me.grpRequired.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.pnlRawData.SuspendLayout()
        Me.pnlShowNextLine.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.ctxSeparationCharacter.SuspendLayout()
        Me.grpDoesTheFirstRowHaveHeaders.SuspendLayout()
        Me.pnlPickAndPlaceSetups_Current.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlRequiredColumns
        '
        Me.pnlRequiredColumns.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlRequiredColumns.Controls.Add(Me.grpOptional)
        Me.pnlRequiredColumns.Controls.Add(Me.grpRequired)
        Me.pnlRequiredColumns.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRequiredColumns.Location = New System.Drawing.Point(0, 428)
        Me.pnlRequiredColumns.Name = "pnlRequiredColumns"
        Me.pnlRequiredColumns.Size = New System.Drawing.Size(898, 122)
        Me.pnlRequiredColumns.TabIndex = 34
        '
        'grpOptional
        '
        Me.grpOptional.Controls.Add(Me.Label5)
        Me.grpOptional.Controls.Add(Me.Label11)
        Me.grpOptional.Controls.Add(Me.lblStatus_PartNumber)
        Me.grpOptional.Controls.Add(Me.lblStatus_Side)
        Me.grpOptional.Controls.Add(Me.btnSetPartNumber)
        Me.grpOptional.Controls.Add(Me.btnSetTopBottomSide)
        Me.grpOptional.Controls.Add(Me.btnSetReferenceDesignator)
        Me.grpOptional.Controls.Add(Me.Label4)
        Me.grpOptional.Controls.Add(Me.lblStatus_ReferenceDesignator)
        Me.grpOptional.Location = New System.Drawing.Point(240, 5)
        Me.grpOptional.Name = "grpOptional"
        Me.grpOptional.Size = New System.Drawing.Size(455, 113)
        Me.grpOptional.TabIndex = 19
        Me.grpOptional.TabStop = False
        Me.grpOptional.Text = "Optional"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(328, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Status"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(202, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Status"
        '
        'lblStatus_PartNumber
        '
        Me.lblStatus_PartNumber.Image = CType(resources.GetObject("lblStatus_PartNumber.Image"), System.Drawing.Image)
        Me.lblStatus_PartNumber.Location = New System.Drawing.Point(334, 80)
        Me.lblStatus_PartNumber.Name = "lblStatus_PartNumber"
        Me.lblStatus_PartNumber.Size = New System.Drawing.Size(25, 25)
        Me.lblStatus_PartNumber.TabIndex = 24
        '
        'lblStatus_Side
        '
        Me.lblStatus_Side.Image = CType(resources.GetObject("lblStatus_Side.Image"), System.Drawing.Image)
        Me.lblStatus_Side.Location = New System.Drawing.Point(208, 80)
        Me.lblStatus_Side.Name = "lblStatus_Side"
        Me.lblStatus_Side.Size = New System.Drawing.Size(25, 25)
        Me.lblStatus_Side.TabIndex = 21
        '
        'btnSetPartNumber
        '
        Me.btnSetPartNumber.Location = New System.Drawing.Point(286, 21)
        Me.btnSetPartNumber.Name = "btnSetPartNumber"
        Me.btnSetPartNumber.Size = New System.Drawing.Size(120, 40)
        Me.btnSetPartNumber.TabIndex = 23
        Me.btnSetPartNumber.Text = "Set Part Number"
        Me.btnSetPartNumber.UseVisualStyleBackColor = True
        '
        'btnSetTopBottomSide
        '
        Me.btnSetTopBottomSide.Location = New System.Drawing.Point(160, 21)
        Me.btnSetTopBottomSide.Name = "btnSetTopBottomSide"
        Me.btnSetTopBottomSide.Size = New System.Drawing.Size(120, 40)
        Me.btnSetTopBottomSide.TabIndex = 20
        Me.btnSetTopBottomSide.Text = "Set Top/Bottom Side"
        Me.btnSetTopBottomSide.UseVisualStyleBackColor = True
        '
        'btnSetReferenceDesignator
        '
        Me.btnSetReferenceDesignator.Location = New System.Drawing.Point(6, 21)
        Me.btnSetReferenceDesignator.Name = "btnSetReferenceDesignator"
        Me.btnSetReferenceDesignator.Size = New System.Drawing.Size(148, 40)
        Me.btnSetReferenceDesignator.TabIndex = 15
        Me.btnSetReferenceDesignator.Text = "Set Reference Designator" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "For example (R1, U1, etc.)"
        Me.btnSetReferenceDesignator.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(62, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Status"
        '
        'lblStatus_ReferenceDesignator
        '
        Me.lblStatus_ReferenceDesignator.Image = CType(resources.GetObject("lblStatus_ReferenceDesignator.Image"), System.Drawing.Image)
        Me.lblStatus_ReferenceDesignator.Location = New System.Drawing.Point(68, 80)
        Me.lblStatus_ReferenceDesignator.Name = "lblStatus_ReferenceDesignator"
        Me.lblStatus_ReferenceDesignator.Size = New System.Drawing.Size(25, 25)
        Me.lblStatus_ReferenceDesignator.TabIndex = 16
        '
        'grpRequired
        '
        Me.grpRequired.Controls.Add(Me.btnSetFootprintName)
        Me.grpRequired.Controls.Add(Me.Label15)
        Me.grpRequired.Controls.Add(Me.lblStatus_SetFootprint)
        Me.grpRequired.Location = New System.Drawing.Point(41, 5)
        Me.grpRequired.Name = "grpRequired"
        Me.grpRequired.Size = New System.Drawing.Size(186, 113)
        Me.grpRequired.TabIndex = 18
        Me.grpRequired.TabStop = False
        Me.grpRequired.Text = "Required"
        '
        'btnSetFootprintName
        '
        Me.btnSetFootprintName.Location = New System.Drawing.Point(6, 20)
        Me.btnSetFootprintName.Name = "btnSetFootprintName"
        Me.btnSetFootprintName.Size = New System.Drawing.Size(172, 40)
        Me.btnSetFootprintName.TabIndex = 12
        Me.btnSetFootprintName.Text = "Set Footprint Column" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "For example (0402, 0603, etc.)"
        Me.btnSetFootprintName.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(74, 63)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 13)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Status"
        '
        'lblStatus_SetFootprint
        '
        Me.lblStatus_SetFootprint.Image = CType(resources.GetObject("lblStatus_SetFootprint.Image"), System.Drawing.Image)
        Me.lblStatus_SetFootprint.Location = New System.Drawing.Point(80, 79)
        Me.lblStatus_SetFootprint.Name = "lblStatus_SetFootprint"
        Me.lblStatus_SetFootprint.Size = New System.Drawing.Size(25, 25)
        Me.lblStatus_SetFootprint.TabIndex = 13
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnOK)
        Me.pnlBottom.Controls.Add(Me.btnCancel)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 562)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(898, 40)
        Me.pnlBottom.TabIndex = 33
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(772, 5)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(55, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(833, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(55, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'pnlRawData
        '
        Me.pnlRawData.Controls.Add(Me.Label3)
        Me.pnlRawData.Controls.Add(Me.txtRawData)
        Me.pnlRawData.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRawData.Location = New System.Drawing.Point(10, 150)
        Me.pnlRawData.Name = "pnlRawData"
        Me.pnlRawData.Size = New System.Drawing.Size(878, 30)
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
        'pnlShowNextLine
        '
        Me.pnlShowNextLine.Controls.Add(Me.btnShowPreviousLine)
        Me.pnlShowNextLine.Controls.Add(Me.btnUseThisLineForHeader)
        Me.pnlShowNextLine.Controls.Add(Me.btnShowNextLine)
        Me.pnlShowNextLine.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowNextLine.Location = New System.Drawing.Point(10, 120)
        Me.pnlShowNextLine.Name = "pnlShowNextLine"
        Me.pnlShowNextLine.Size = New System.Drawing.Size(878, 30)
        Me.pnlShowNextLine.TabIndex = 26
        '
        'btnShowPreviousLine
        '
        Me.btnShowPreviousLine.Location = New System.Drawing.Point(89, 3)
        Me.btnShowPreviousLine.Name = "btnShowPreviousLine"
        Me.btnShowPreviousLine.Size = New System.Drawing.Size(120, 23)
        Me.btnShowPreviousLine.TabIndex = 4
        Me.btnShowPreviousLine.Text = "Show Previous Line"
        Me.btnShowPreviousLine.UseVisualStyleBackColor = True
        '
        'btnUseThisLineForHeader
        '
        Me.btnUseThisLineForHeader.Location = New System.Drawing.Point(334, 3)
        Me.btnUseThisLineForHeader.Name = "btnUseThisLineForHeader"
        Me.btnUseThisLineForHeader.Size = New System.Drawing.Size(140, 23)
        Me.btnUseThisLineForHeader.TabIndex = 3
        Me.btnUseThisLineForHeader.Text = "Use This Line For Header"
        Me.btnUseThisLineForHeader.UseVisualStyleBackColor = True
        '
        'btnShowNextLine
        '
        Me.btnShowNextLine.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnShowNextLine.Location = New System.Drawing.Point(219, 3)
        Me.btnShowNextLine.Name = "btnShowNextLine"
        Me.btnShowNextLine.Size = New System.Drawing.Size(105, 23)
        Me.btnShowNextLine.TabIndex = 2
        Me.btnShowNextLine.Text = "Show Next Line"
        Me.btnShowNextLine.UseVisualStyleBackColor = True
        '
        'pnlFirstRow
        '
        Me.pnlFirstRow.AutoScroll = True
        Me.pnlFirstRow.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFirstRow.Location = New System.Drawing.Point(10, 65)
        Me.pnlFirstRow.Name = "pnlFirstRow"
        Me.pnlFirstRow.Size = New System.Drawing.Size(878, 55)
        Me.pnlFirstRow.TabIndex = 25
        '
        'lblCurrentData
        '
        Me.lblCurrentData.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCurrentData.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentData.Location = New System.Drawing.Point(10, 10)
        Me.lblCurrentData.Name = "lblCurrentData"
        Me.lblCurrentData.Size = New System.Drawing.Size(878, 23)
        Me.lblCurrentData.TabIndex = 0
        Me.lblCurrentData.Text = "BOM Data Rows"
        Me.lblCurrentData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlTop.Controls.Add(Me.Label2)
        Me.pnlTop.Controls.Add(Me.cboColumnSeparationCharacter)
        Me.pnlTop.Controls.Add(Me.grpDoesTheFirstRowHaveHeaders)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlTop.Size = New System.Drawing.Size(898, 215)
        Me.pnlTop.TabIndex = 32
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(631, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 26)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Column" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Separation Character"
        '
        'cboColumnSeparationCharacter
        '
        Me.cboColumnSeparationCharacter.ContextMenuStrip = Me.ctxSeparationCharacter
        Me.cboColumnSeparationCharacter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboColumnSeparationCharacter.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboColumnSeparationCharacter.FormattingEnabled = True
        Me.cboColumnSeparationCharacter.Location = New System.Drawing.Point(631, 84)
        Me.cboColumnSeparationCharacter.Name = "cboColumnSeparationCharacter"
        Me.cboColumnSeparationCharacter.Size = New System.Drawing.Size(200, 45)
        Me.cboColumnSeparationCharacter.TabIndex = 5
        '
        'ctxSeparationCharacter
        '
        Me.ctxSeparationCharacter.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDelete})
        Me.ctxSeparationCharacter.Name = "ctxSeparationCharacter"
        Me.ctxSeparationCharacter.Size = New System.Drawing.Size(108, 26)
        '
        'tsmiDelete
        '
        Me.tsmiDelete.Name = "tsmiDelete"
        Me.tsmiDelete.Size = New System.Drawing.Size(107, 22)
        Me.tsmiDelete.Text = "Delete"
        '
        'grpDoesTheFirstRowHaveHeaders
        '
        Me.grpDoesTheFirstRowHaveHeaders.Controls.Add(Me.optHeaders_No)
        Me.grpDoesTheFirstRowHaveHeaders.Controls.Add(Me.optHeaders_Yes)
        Me.grpDoesTheFirstRowHaveHeaders.Location = New System.Drawing.Point(631, 5)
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(586, 195)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'pnlHeader
        '
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(10, 33)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.pnlHeader.Size = New System.Drawing.Size(878, 32)
        Me.pnlHeader.TabIndex = 7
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
        Me.pnlPickAndPlaceSetups_Current.Location = New System.Drawing.Point(0, 215)
        Me.pnlPickAndPlaceSetups_Current.Name = "pnlPickAndPlaceSetups_Current"
        Me.pnlPickAndPlaceSetups_Current.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlPickAndPlaceSetups_Current.Size = New System.Drawing.Size(898, 213)
        Me.pnlPickAndPlaceSetups_Current.TabIndex = 37
        '
        'FootprintColumnIdentify
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(898, 602)
        Me.Controls.Add(Me.pnlRequiredColumns)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.pnlPickAndPlaceSetups_Current)
        Me.Controls.Add(Me.pnlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FootprintColumnIdentify"
        Me.Text = "Identify Footprint Column"
        Me.pnlRequiredColumns.ResumeLayout(False)
        Me.grpOptional.ResumeLayout(False)
        Me.grpOptional.PerformLayout()
        Me.grpRequired.ResumeLayout(False)
        Me.grpRequired.PerformLayout()
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlRawData.ResumeLayout(False)
        Me.pnlRawData.PerformLayout()
        Me.pnlShowNextLine.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        Me.ctxSeparationCharacter.ResumeLayout(False)
        Me.grpDoesTheFirstRowHaveHeaders.ResumeLayout(False)
        Me.grpDoesTheFirstRowHaveHeaders.PerformLayout()
        Me.pnlPickAndPlaceSetups_Current.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlRequiredColumns As Panel
    Friend WithEvents pnlBottom As Panel
    Friend WithEvents btnOK As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents pnlRawData As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents txtRawData As TextBox
    Friend WithEvents pnlShowNextLine As Panel
    Friend WithEvents btnShowNextLine As Button
    Friend WithEvents pnlFirstRow As Panel
    Friend WithEvents lblCurrentData As Label
    Friend WithEvents pnlTop As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents cboColumnSeparationCharacter As ComboBox
    Friend WithEvents grpDoesTheFirstRowHaveHeaders As GroupBox
    Friend WithEvents optHeaders_No As RadioButton
    Friend WithEvents optHeaders_Yes As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents pnlHeader As Panel
    Friend WithEvents pnlPickAndPlaceSetups_Current As Panel
    Friend WithEvents btnSetFootprintName As Button
    Friend WithEvents lblStatus_SetFootprint As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents btnSetReferenceDesignator As Button
    Friend WithEvents lblStatus_ReferenceDesignator As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents grpRequired As GroupBox
    Friend WithEvents grpOptional As GroupBox
    Friend WithEvents Label11 As Label
    Friend WithEvents lblStatus_Side As Label
    Friend WithEvents btnSetTopBottomSide As Button
    Friend WithEvents btnUseThisLineForHeader As Button
    Friend WithEvents btnShowPreviousLine As Button
    Friend WithEvents ctxSeparationCharacter As ContextMenuStrip
    Friend WithEvents tsmiDelete As ToolStripMenuItem
    Friend WithEvents Label5 As Label
    Friend WithEvents lblStatus_PartNumber As Label
    Friend WithEvents btnSetPartNumber As Button
End Class

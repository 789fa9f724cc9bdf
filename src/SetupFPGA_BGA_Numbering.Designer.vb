Partial Class SetupFPGA_BGA_Numbering
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetupFPGA_BGA_Numbering))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.pnlPicture = New System.Windows.Forms.Panel()
        Me.btnDeleteProfile = New System.Windows.Forms.Button()
        Me.btnSaveProfileAs = New System.Windows.Forms.Button()
        Me.cboFPGA_BGA_PinNameProfile = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optRowFirst = New System.Windows.Forms.RadioButton()
        Me.optColumnFirst = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.pnlHeaders = New System.Windows.Forms.Panel()
        Me.lblRow_PinName_Right = New System.Windows.Forms.Label()
        Me.lblRowNumber_Right = New System.Windows.Forms.Label()
        Me.lblRow_PinName_Middle = New System.Windows.Forms.Label()
        Me.lblRowNumber_Middle = New System.Windows.Forms.Label()
        Me.lblRow_PinName_Left = New System.Windows.Forms.Label()
        Me.lblRowNumber_Left = New System.Windows.Forms.Label()
        Me.lblColumn_PinName_Right = New System.Windows.Forms.Label()
        Me.lblColumnNumber_Right = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblColumn_PinName_Middle = New System.Windows.Forms.Label()
        Me.lblColumnNumber_Middle = New System.Windows.Forms.Label()
        Me.lblColumn_PinName_Left = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_Left = New System.Windows.Forms.Label()
        Me.pnlDetails = New System.Windows.Forms.Panel()
        Me.pnlDetails_Right = New System.Windows.Forms.Panel()
        Me.txtRow_PinName_48 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_47 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_46 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_45 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_44 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_43 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_42 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_41 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_40 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_39 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_38 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_37 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_36 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_35 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_34 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_33 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_32 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_31 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_30 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_29 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_28 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_27 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_26 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_25 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_24 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_23 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_22 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_21 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_20 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_19 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_18 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_17 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_16 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_15 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_14 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_13 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_12 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_11 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_10 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_9 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_8 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_7 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_6 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_5 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_4 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_3 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_2 = New System.Windows.Forms.TextBox()
        Me.txtRow_PinName_1 = New System.Windows.Forms.TextBox()
        Me.lblRowNumber_48 = New System.Windows.Forms.Label()
        Me.lblRowNumber_47 = New System.Windows.Forms.Label()
        Me.lblRowNumber_46 = New System.Windows.Forms.Label()
        Me.lblRowNumber_45 = New System.Windows.Forms.Label()
        Me.lblRowNumber_44 = New System.Windows.Forms.Label()
        Me.lblRowNumber_43 = New System.Windows.Forms.Label()
        Me.lblRowNumber_42 = New System.Windows.Forms.Label()
        Me.lblRowNumber_41 = New System.Windows.Forms.Label()
        Me.lblRowNumber_40 = New System.Windows.Forms.Label()
        Me.lblRowNumber_39 = New System.Windows.Forms.Label()
        Me.lblRowNumber_38 = New System.Windows.Forms.Label()
        Me.lblRowNumber_37 = New System.Windows.Forms.Label()
        Me.lblRowNumber_36 = New System.Windows.Forms.Label()
        Me.lblRowNumber_35 = New System.Windows.Forms.Label()
        Me.lblRowNumber_34 = New System.Windows.Forms.Label()
        Me.lblRowNumber_33 = New System.Windows.Forms.Label()
        Me.lblRowNumber_32 = New System.Windows.Forms.Label()
        Me.lblRowNumber_31 = New System.Windows.Forms.Label()
        Me.lblRowNumber_30 = New System.Windows.Forms.Label()
        Me.lblRowNumber_29 = New System.Windows.Forms.Label()
        Me.lblRowNumber_28 = New System.Windows.Forms.Label()
        Me.lblRowNumber_27 = New System.Windows.Forms.Label()
        Me.lblRowNumber_26 = New System.Windows.Forms.Label()
        Me.lblRowNumber_25 = New System.Windows.Forms.Label()
        Me.lblRowNumber_24 = New System.Windows.Forms.Label()
        Me.lblRowNumber_23 = New System.Windows.Forms.Label()
        Me.lblRowNumber_22 = New System.Windows.Forms.Label()
        Me.lblRowNumber_21 = New System.Windows.Forms.Label()
        Me.lblRowNumber_20 = New System.Windows.Forms.Label()
        Me.lblRowNumber_19 = New System.Windows.Forms.Label()
        Me.lblRowNumber_18 = New System.Windows.Forms.Label()
        Me.lblRowNumber_17 = New System.Windows.Forms.Label()
        Me.lblRowNumber_16 = New System.Windows.Forms.Label()
        Me.lblRowNumber_15 = New System.Windows.Forms.Label()
        Me.lblRowNumber_14 = New System.Windows.Forms.Label()
        Me.lblRowNumber_13 = New System.Windows.Forms.Label()
        Me.lblRowNumber_12 = New System.Windows.Forms.Label()
        Me.lblRowNumber_11 = New System.Windows.Forms.Label()
        Me.lblRowNumber_10 = New System.Windows.Forms.Label()
        Me.lblRowNumber_9 = New System.Windows.Forms.Label()
        Me.lblRowNumber_8 = New System.Windows.Forms.Label()
        Me.lblRowNumber_7 = New System.Windows.Forms.Label()
        Me.lblRowNumber_6 = New System.Windows.Forms.Label()
        Me.lblRowNumber_5 = New System.Windows.Forms.Label()
        Me.lblRowNumber_4 = New System.Windows.Forms.Label()
        Me.lblRowNumber_3 = New System.Windows.Forms.Label()
        Me.lblRowNumber_2 = New System.Windows.Forms.Label()
        Me.lblRowNumber_1 = New System.Windows.Forms.Label()
        Me.pnlDetails_Left = New System.Windows.Forms.Panel()
        Me.txtColumn_PinName_48 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_47 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_46 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_45 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_44 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_43 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_42 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_41 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_40 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_39 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_38 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_37 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_36 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_35 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_34 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_33 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_32 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_31 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_30 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_29 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_28 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_27 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_26 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_25 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_24 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_23 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_22 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_21 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_20 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_19 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_18 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_17 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_16 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_15 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_14 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_13 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_12 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_11 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_10 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_9 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_8 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_7 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_6 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_5 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_4 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_3 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_2 = New System.Windows.Forms.TextBox()
        Me.txtColumn_PinName_1 = New System.Windows.Forms.TextBox()
        Me.lblColumnNumber_48 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_47 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_46 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_45 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_44 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_43 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_42 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_41 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_40 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_39 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_38 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_37 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_36 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_35 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_34 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_33 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_32 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_31 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_30 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_29 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_28 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_27 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_26 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_25 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_24 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_23 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_22 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_21 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_20 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_19 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_18 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_17 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_16 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_15 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_14 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_13 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_12 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_11 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_10 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_9 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_8 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_7 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_6 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_5 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_4 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_3 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_2 = New System.Windows.Forms.Label()
        Me.lblColumnNumber_1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnlPicture.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottom.SuspendLayout()
        Me.pnlHeaders.SuspendLayout()
        Me.pnlDetails.SuspendLayout()
        Me.pnlDetails_Right.SuspendLayout()
        Me.pnlDetails_Left.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(493, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOK.Location = New System.Drawing.Point(3, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(67, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(76, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'pnlPicture
        '
        Me.pnlPicture.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlPicture.Controls.Add(Me.btnDeleteProfile)
        Me.pnlPicture.Controls.Add(Me.btnSaveProfileAs)
        Me.pnlPicture.Controls.Add(Me.cboFPGA_BGA_PinNameProfile)
        Me.pnlPicture.Controls.Add(Me.Label3)
        Me.pnlPicture.Controls.Add(Me.GroupBox1)
        Me.pnlPicture.Controls.Add(Me.Label1)
        Me.pnlPicture.Controls.Add(Me.PictureBox1)
        Me.pnlPicture.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPicture.Location = New System.Drawing.Point(0, 0)
        Me.pnlPicture.Name = "pnlPicture"
        Me.pnlPicture.Size = New System.Drawing.Size(651, 311)
        Me.pnlPicture.TabIndex = 3
        '
        'btnDeleteProfile
        '
        Me.btnDeleteProfile.Location = New System.Drawing.Point(496, 281)
        Me.btnDeleteProfile.Name = "btnDeleteProfile"
        Me.btnDeleteProfile.Size = New System.Drawing.Size(107, 23)
        Me.btnDeleteProfile.TabIndex = 7
        Me.btnDeleteProfile.Text = "Delete Profile"
        Me.btnDeleteProfile.UseVisualStyleBackColor = True
        '
        'btnSaveProfileAs
        '
        Me.btnSaveProfileAs.Location = New System.Drawing.Point(495, 253)
        Me.btnSaveProfileAs.Name = "btnSaveProfileAs"
        Me.btnSaveProfileAs.Size = New System.Drawing.Size(107, 23)
        Me.btnSaveProfileAs.TabIndex = 6
        Me.btnSaveProfileAs.Text = "Save Profile As . . ."
        Me.btnSaveProfileAs.UseVisualStyleBackColor = True
        '
        'cboFPGA_BGA_PinNameProfile
        '
        Me.cboFPGA_BGA_PinNameProfile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFPGA_BGA_PinNameProfile.FormattingEnabled = True
        Me.cboFPGA_BGA_PinNameProfile.Location = New System.Drawing.Point(330, 254)
        Me.cboFPGA_BGA_PinNameProfile.Name = "cboFPGA_BGA_PinNameProfile"
        Me.cboFPGA_BGA_PinNameProfile.Size = New System.Drawing.Size(159, 21)
        Me.cboFPGA_BGA_PinNameProfile.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(327, 238)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "FPGA / BGA Pin Profile Name"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optRowFirst)
        Me.GroupBox1.Controls.Add(Me.optColumnFirst)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 233)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(271, 65)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pin Naming Convention"
        '
        'optRowFirst
        '
        Me.optRowFirst.AutoSize = True
        Me.optRowFirst.Location = New System.Drawing.Point(14, 19)
        Me.optRowFirst.Name = "optRowFirst"
        Me.optRowFirst.Size = New System.Drawing.Size(175, 17)
        Me.optRowFirst.TabIndex = 1
        Me.optRowFirst.TabStop = True
        Me.optRowFirst.Text = "Row First       (For example - A1)"
        Me.optRowFirst.UseVisualStyleBackColor = True
        '
        'optColumnFirst
        '
        Me.optColumnFirst.AutoSize = True
        Me.optColumnFirst.Location = New System.Drawing.Point(14, 42)
        Me.optColumnFirst.Name = "optColumnFirst"
        Me.optColumnFirst.Size = New System.Drawing.Size(176, 17)
        Me.optColumnFirst.TabIndex = 0
        Me.optColumnFirst.TabStop = True
        Me.optColumnFirst.Text = "Column First   (For example - 1A)"
        Me.optColumnFirst.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(255, 221)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(307, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(344, 230)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'pnlBottom
        '
        Me.pnlBottom.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlBottom.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 742)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(651, 45)
        Me.pnlBottom.TabIndex = 4
        '
        'pnlHeaders
        '
        Me.pnlHeaders.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlHeaders.Controls.Add(Me.lblRow_PinName_Right)
        Me.pnlHeaders.Controls.Add(Me.lblRowNumber_Right)
        Me.pnlHeaders.Controls.Add(Me.lblRow_PinName_Middle)
        Me.pnlHeaders.Controls.Add(Me.lblRowNumber_Middle)
        Me.pnlHeaders.Controls.Add(Me.lblRow_PinName_Left)
        Me.pnlHeaders.Controls.Add(Me.lblRowNumber_Left)
        Me.pnlHeaders.Controls.Add(Me.lblColumn_PinName_Right)
        Me.pnlHeaders.Controls.Add(Me.lblColumnNumber_Right)
        Me.pnlHeaders.Controls.Add(Me.Label6)
        Me.pnlHeaders.Controls.Add(Me.lblColumn_PinName_Middle)
        Me.pnlHeaders.Controls.Add(Me.lblColumnNumber_Middle)
        Me.pnlHeaders.Controls.Add(Me.lblColumn_PinName_Left)
        Me.pnlHeaders.Controls.Add(Me.Label2)
        Me.pnlHeaders.Controls.Add(Me.lblColumnNumber_Left)
        Me.pnlHeaders.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeaders.Location = New System.Drawing.Point(0, 311)
        Me.pnlHeaders.Name = "pnlHeaders"
        Me.pnlHeaders.Size = New System.Drawing.Size(651, 69)
        Me.pnlHeaders.TabIndex = 5
        '
        'lblRow_PinName_Right
        '
        Me.lblRow_PinName_Right.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRow_PinName_Right.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRow_PinName_Right.Location = New System.Drawing.Point(562, 27)
        Me.lblRow_PinName_Right.Name = "lblRow_PinName_Right"
        Me.lblRow_PinName_Right.Size = New System.Drawing.Size(45, 38)
        Me.lblRow_PinName_Right.TabIndex = 17
        Me.lblRow_PinName_Right.Text = "Pin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Name"
        Me.lblRow_PinName_Right.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_Right
        '
        Me.lblRowNumber_Right.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_Right.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_Right.Location = New System.Drawing.Point(515, 27)
        Me.lblRowNumber_Right.Name = "lblRowNumber_Right"
        Me.lblRowNumber_Right.Size = New System.Drawing.Size(45, 38)
        Me.lblRowNumber_Right.TabIndex = 16
        Me.lblRowNumber_Right.Text = "Row" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Number"
        Me.lblRowNumber_Right.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRow_PinName_Middle
        '
        Me.lblRow_PinName_Middle.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRow_PinName_Middle.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRow_PinName_Middle.Location = New System.Drawing.Point(468, 27)
        Me.lblRow_PinName_Middle.Name = "lblRow_PinName_Middle"
        Me.lblRow_PinName_Middle.Size = New System.Drawing.Size(45, 38)
        Me.lblRow_PinName_Middle.TabIndex = 15
        Me.lblRow_PinName_Middle.Text = "Pin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Name"
        Me.lblRow_PinName_Middle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_Middle
        '
        Me.lblRowNumber_Middle.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_Middle.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_Middle.Location = New System.Drawing.Point(421, 27)
        Me.lblRowNumber_Middle.Name = "lblRowNumber_Middle"
        Me.lblRowNumber_Middle.Size = New System.Drawing.Size(45, 38)
        Me.lblRowNumber_Middle.TabIndex = 14
        Me.lblRowNumber_Middle.Text = "Row" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Number"
        Me.lblRowNumber_Middle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRow_PinName_Left
        '
        Me.lblRow_PinName_Left.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRow_PinName_Left.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRow_PinName_Left.Location = New System.Drawing.Point(374, 27)
        Me.lblRow_PinName_Left.Name = "lblRow_PinName_Left"
        Me.lblRow_PinName_Left.Size = New System.Drawing.Size(45, 38)
        Me.lblRow_PinName_Left.TabIndex = 13
        Me.lblRow_PinName_Left.Text = "Pin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Name"
        Me.lblRow_PinName_Left.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_Left
        '
        Me.lblRowNumber_Left.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_Left.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_Left.Location = New System.Drawing.Point(327, 27)
        Me.lblRowNumber_Left.Name = "lblRowNumber_Left"
        Me.lblRowNumber_Left.Size = New System.Drawing.Size(45, 38)
        Me.lblRowNumber_Left.TabIndex = 12
        Me.lblRowNumber_Left.Text = "Row" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Number"
        Me.lblRowNumber_Left.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumn_PinName_Right
        '
        Me.lblColumn_PinName_Right.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumn_PinName_Right.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumn_PinName_Right.Location = New System.Drawing.Point(238, 27)
        Me.lblColumn_PinName_Right.Name = "lblColumn_PinName_Right"
        Me.lblColumn_PinName_Right.Size = New System.Drawing.Size(45, 38)
        Me.lblColumn_PinName_Right.TabIndex = 11
        Me.lblColumn_PinName_Right.Text = "Pin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Name"
        Me.lblColumn_PinName_Right.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_Right
        '
        Me.lblColumnNumber_Right.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_Right.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_Right.Location = New System.Drawing.Point(191, 27)
        Me.lblColumnNumber_Right.Name = "lblColumnNumber_Right"
        Me.lblColumnNumber_Right.Size = New System.Drawing.Size(45, 38)
        Me.lblColumnNumber_Right.TabIndex = 10
        Me.lblColumnNumber_Right.Text = "Column" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Number"
        Me.lblColumnNumber_Right.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label6.ForeColor = System.Drawing.Color.Yellow
        Me.Label6.Location = New System.Drawing.Point(326, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(318, 24)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Rows"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumn_PinName_Middle
        '
        Me.lblColumn_PinName_Middle.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumn_PinName_Middle.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumn_PinName_Middle.Location = New System.Drawing.Point(144, 27)
        Me.lblColumn_PinName_Middle.Name = "lblColumn_PinName_Middle"
        Me.lblColumn_PinName_Middle.Size = New System.Drawing.Size(45, 38)
        Me.lblColumn_PinName_Middle.TabIndex = 4
        Me.lblColumn_PinName_Middle.Text = "Pin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Name"
        Me.lblColumn_PinName_Middle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_Middle
        '
        Me.lblColumnNumber_Middle.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_Middle.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_Middle.Location = New System.Drawing.Point(97, 27)
        Me.lblColumnNumber_Middle.Name = "lblColumnNumber_Middle"
        Me.lblColumnNumber_Middle.Size = New System.Drawing.Size(45, 38)
        Me.lblColumnNumber_Middle.TabIndex = 3
        Me.lblColumnNumber_Middle.Text = "Column" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Number"
        Me.lblColumnNumber_Middle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumn_PinName_Left
        '
        Me.lblColumn_PinName_Left.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumn_PinName_Left.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumn_PinName_Left.Location = New System.Drawing.Point(50, 27)
        Me.lblColumn_PinName_Left.Name = "lblColumn_PinName_Left"
        Me.lblColumn_PinName_Left.Size = New System.Drawing.Size(45, 38)
        Me.lblColumn_PinName_Left.TabIndex = 2
        Me.lblColumn_PinName_Left.Text = "Pin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Name"
        Me.lblColumn_PinName_Left.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(318, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Columns"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_Left
        '
        Me.lblColumnNumber_Left.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_Left.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_Left.Location = New System.Drawing.Point(3, 27)
        Me.lblColumnNumber_Left.Name = "lblColumnNumber_Left"
        Me.lblColumnNumber_Left.Size = New System.Drawing.Size(45, 38)
        Me.lblColumnNumber_Left.TabIndex = 0
        Me.lblColumnNumber_Left.Text = "Column" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Number"
        Me.lblColumnNumber_Left.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlDetails
        '
        Me.pnlDetails.AutoScroll = True
        Me.pnlDetails.Controls.Add(Me.pnlDetails_Right)
        Me.pnlDetails.Controls.Add(Me.pnlDetails_Left)
        Me.pnlDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDetails.Location = New System.Drawing.Point(0, 380)
        Me.pnlDetails.Name = "pnlDetails"
        Me.pnlDetails.Size = New System.Drawing.Size(651, 362)
        Me.pnlDetails.TabIndex = 6
        '
        'pnlDetails_Right
        '
        Me.pnlDetails_Right.AutoScroll = True
        Me.pnlDetails_Right.BackColor = System.Drawing.SystemColors.Control
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_48)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_47)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_46)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_45)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_44)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_43)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_42)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_41)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_40)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_39)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_38)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_37)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_36)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_35)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_34)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_33)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_32)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_31)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_30)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_29)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_28)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_27)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_26)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_25)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_24)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_23)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_22)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_21)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_20)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_19)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_18)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_17)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_16)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_15)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_14)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_13)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_12)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_11)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_10)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_9)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_8)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_7)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_6)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_5)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_4)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_3)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_2)
        Me.pnlDetails_Right.Controls.Add(Me.txtRow_PinName_1)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_48)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_47)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_46)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_45)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_44)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_43)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_42)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_41)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_40)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_39)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_38)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_37)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_36)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_35)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_34)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_33)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_32)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_31)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_30)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_29)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_28)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_27)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_26)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_25)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_24)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_23)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_22)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_21)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_20)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_19)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_18)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_17)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_16)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_15)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_14)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_13)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_12)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_11)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_10)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_9)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_8)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_7)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_6)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_5)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_4)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_3)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_2)
        Me.pnlDetails_Right.Controls.Add(Me.lblRowNumber_1)
        Me.pnlDetails_Right.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDetails_Right.Location = New System.Drawing.Point(325, 0)
        Me.pnlDetails_Right.Name = "pnlDetails_Right"
        Me.pnlDetails_Right.Size = New System.Drawing.Size(325, 362)
        Me.pnlDetails_Right.TabIndex = 1
        '
        'txtRow_PinName_48
        '
        Me.txtRow_PinName_48.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_48.Location = New System.Drawing.Point(237, 331)
        Me.txtRow_PinName_48.Name = "txtRow_PinName_48"
        Me.txtRow_PinName_48.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_48.TabIndex = 148
        Me.txtRow_PinName_48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_47
        '
        Me.txtRow_PinName_47.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_47.Location = New System.Drawing.Point(237, 309)
        Me.txtRow_PinName_47.Name = "txtRow_PinName_47"
        Me.txtRow_PinName_47.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_47.TabIndex = 147
        Me.txtRow_PinName_47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_46
        '
        Me.txtRow_PinName_46.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_46.Location = New System.Drawing.Point(237, 287)
        Me.txtRow_PinName_46.Name = "txtRow_PinName_46"
        Me.txtRow_PinName_46.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_46.TabIndex = 146
        Me.txtRow_PinName_46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_45
        '
        Me.txtRow_PinName_45.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_45.Location = New System.Drawing.Point(237, 265)
        Me.txtRow_PinName_45.Name = "txtRow_PinName_45"
        Me.txtRow_PinName_45.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_45.TabIndex = 145
        Me.txtRow_PinName_45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_44
        '
        Me.txtRow_PinName_44.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_44.Location = New System.Drawing.Point(237, 243)
        Me.txtRow_PinName_44.Name = "txtRow_PinName_44"
        Me.txtRow_PinName_44.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_44.TabIndex = 144
        Me.txtRow_PinName_44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_43
        '
        Me.txtRow_PinName_43.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_43.Location = New System.Drawing.Point(237, 221)
        Me.txtRow_PinName_43.Name = "txtRow_PinName_43"
        Me.txtRow_PinName_43.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_43.TabIndex = 143
        Me.txtRow_PinName_43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_42
        '
        Me.txtRow_PinName_42.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_42.Location = New System.Drawing.Point(237, 199)
        Me.txtRow_PinName_42.Name = "txtRow_PinName_42"
        Me.txtRow_PinName_42.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_42.TabIndex = 142
        Me.txtRow_PinName_42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_41
        '
        Me.txtRow_PinName_41.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_41.Location = New System.Drawing.Point(237, 177)
        Me.txtRow_PinName_41.Name = "txtRow_PinName_41"
        Me.txtRow_PinName_41.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_41.TabIndex = 141
        Me.txtRow_PinName_41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_40
        '
        Me.txtRow_PinName_40.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_40.Location = New System.Drawing.Point(237, 155)
        Me.txtRow_PinName_40.Name = "txtRow_PinName_40"
        Me.txtRow_PinName_40.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_40.TabIndex = 140
        Me.txtRow_PinName_40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_39
        '
        Me.txtRow_PinName_39.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_39.Location = New System.Drawing.Point(237, 133)
        Me.txtRow_PinName_39.Name = "txtRow_PinName_39"
        Me.txtRow_PinName_39.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_39.TabIndex = 139
        Me.txtRow_PinName_39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_38
        '
        Me.txtRow_PinName_38.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_38.Location = New System.Drawing.Point(237, 111)
        Me.txtRow_PinName_38.Name = "txtRow_PinName_38"
        Me.txtRow_PinName_38.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_38.TabIndex = 138
        Me.txtRow_PinName_38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_37
        '
        Me.txtRow_PinName_37.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_37.Location = New System.Drawing.Point(237, 89)
        Me.txtRow_PinName_37.Name = "txtRow_PinName_37"
        Me.txtRow_PinName_37.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_37.TabIndex = 137
        Me.txtRow_PinName_37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_36
        '
        Me.txtRow_PinName_36.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_36.Location = New System.Drawing.Point(237, 67)
        Me.txtRow_PinName_36.Name = "txtRow_PinName_36"
        Me.txtRow_PinName_36.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_36.TabIndex = 136
        Me.txtRow_PinName_36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_35
        '
        Me.txtRow_PinName_35.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_35.Location = New System.Drawing.Point(237, 45)
        Me.txtRow_PinName_35.Name = "txtRow_PinName_35"
        Me.txtRow_PinName_35.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_35.TabIndex = 135
        Me.txtRow_PinName_35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_34
        '
        Me.txtRow_PinName_34.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_34.Location = New System.Drawing.Point(237, 23)
        Me.txtRow_PinName_34.Name = "txtRow_PinName_34"
        Me.txtRow_PinName_34.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_34.TabIndex = 134
        Me.txtRow_PinName_34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_33
        '
        Me.txtRow_PinName_33.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_33.Location = New System.Drawing.Point(237, 1)
        Me.txtRow_PinName_33.Name = "txtRow_PinName_33"
        Me.txtRow_PinName_33.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_33.TabIndex = 133
        Me.txtRow_PinName_33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_32
        '
        Me.txtRow_PinName_32.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_32.Location = New System.Drawing.Point(143, 331)
        Me.txtRow_PinName_32.Name = "txtRow_PinName_32"
        Me.txtRow_PinName_32.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_32.TabIndex = 132
        Me.txtRow_PinName_32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_31
        '
        Me.txtRow_PinName_31.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_31.Location = New System.Drawing.Point(143, 309)
        Me.txtRow_PinName_31.Name = "txtRow_PinName_31"
        Me.txtRow_PinName_31.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_31.TabIndex = 131
        Me.txtRow_PinName_31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_30
        '
        Me.txtRow_PinName_30.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_30.Location = New System.Drawing.Point(143, 287)
        Me.txtRow_PinName_30.Name = "txtRow_PinName_30"
        Me.txtRow_PinName_30.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_30.TabIndex = 130
        Me.txtRow_PinName_30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_29
        '
        Me.txtRow_PinName_29.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_29.Location = New System.Drawing.Point(143, 265)
        Me.txtRow_PinName_29.Name = "txtRow_PinName_29"
        Me.txtRow_PinName_29.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_29.TabIndex = 129
        Me.txtRow_PinName_29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_28
        '
        Me.txtRow_PinName_28.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_28.Location = New System.Drawing.Point(143, 243)
        Me.txtRow_PinName_28.Name = "txtRow_PinName_28"
        Me.txtRow_PinName_28.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_28.TabIndex = 128
        Me.txtRow_PinName_28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_27
        '
        Me.txtRow_PinName_27.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_27.Location = New System.Drawing.Point(143, 221)
        Me.txtRow_PinName_27.Name = "txtRow_PinName_27"
        Me.txtRow_PinName_27.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_27.TabIndex = 127
        Me.txtRow_PinName_27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_26
        '
        Me.txtRow_PinName_26.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_26.Location = New System.Drawing.Point(143, 199)
        Me.txtRow_PinName_26.Name = "txtRow_PinName_26"
        Me.txtRow_PinName_26.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_26.TabIndex = 126
        Me.txtRow_PinName_26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_25
        '
        Me.txtRow_PinName_25.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_25.Location = New System.Drawing.Point(143, 177)
        Me.txtRow_PinName_25.Name = "txtRow_PinName_25"
        Me.txtRow_PinName_25.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_25.TabIndex = 125
        Me.txtRow_PinName_25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_24
        '
        Me.txtRow_PinName_24.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_24.Location = New System.Drawing.Point(143, 155)
        Me.txtRow_PinName_24.Name = "txtRow_PinName_24"
        Me.txtRow_PinName_24.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_24.TabIndex = 124
        Me.txtRow_PinName_24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_23
        '
        Me.txtRow_PinName_23.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_23.Location = New System.Drawing.Point(143, 133)
        Me.txtRow_PinName_23.Name = "txtRow_PinName_23"
        Me.txtRow_PinName_23.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_23.TabIndex = 123
        Me.txtRow_PinName_23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_22
        '
        Me.txtRow_PinName_22.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_22.Location = New System.Drawing.Point(143, 111)
        Me.txtRow_PinName_22.Name = "txtRow_PinName_22"
        Me.txtRow_PinName_22.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_22.TabIndex = 122
        Me.txtRow_PinName_22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_21
        '
        Me.txtRow_PinName_21.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_21.Location = New System.Drawing.Point(143, 89)
        Me.txtRow_PinName_21.Name = "txtRow_PinName_21"
        Me.txtRow_PinName_21.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_21.TabIndex = 121
        Me.txtRow_PinName_21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_20
        '
        Me.txtRow_PinName_20.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_20.Location = New System.Drawing.Point(143, 67)
        Me.txtRow_PinName_20.Name = "txtRow_PinName_20"
        Me.txtRow_PinName_20.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_20.TabIndex = 120
        Me.txtRow_PinName_20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_19
        '
        Me.txtRow_PinName_19.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_19.Location = New System.Drawing.Point(143, 45)
        Me.txtRow_PinName_19.Name = "txtRow_PinName_19"
        Me.txtRow_PinName_19.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_19.TabIndex = 119
        Me.txtRow_PinName_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_18
        '
        Me.txtRow_PinName_18.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_18.Location = New System.Drawing.Point(143, 23)
        Me.txtRow_PinName_18.Name = "txtRow_PinName_18"
        Me.txtRow_PinName_18.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_18.TabIndex = 118
        Me.txtRow_PinName_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_17
        '
        Me.txtRow_PinName_17.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_17.Location = New System.Drawing.Point(143, 1)
        Me.txtRow_PinName_17.Name = "txtRow_PinName_17"
        Me.txtRow_PinName_17.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_17.TabIndex = 117
        Me.txtRow_PinName_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_16
        '
        Me.txtRow_PinName_16.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_16.Location = New System.Drawing.Point(49, 330)
        Me.txtRow_PinName_16.Name = "txtRow_PinName_16"
        Me.txtRow_PinName_16.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_16.TabIndex = 116
        Me.txtRow_PinName_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_15
        '
        Me.txtRow_PinName_15.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_15.Location = New System.Drawing.Point(49, 308)
        Me.txtRow_PinName_15.Name = "txtRow_PinName_15"
        Me.txtRow_PinName_15.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_15.TabIndex = 115
        Me.txtRow_PinName_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_14
        '
        Me.txtRow_PinName_14.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_14.Location = New System.Drawing.Point(49, 286)
        Me.txtRow_PinName_14.Name = "txtRow_PinName_14"
        Me.txtRow_PinName_14.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_14.TabIndex = 114
        Me.txtRow_PinName_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_13
        '
        Me.txtRow_PinName_13.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_13.Location = New System.Drawing.Point(49, 264)
        Me.txtRow_PinName_13.Name = "txtRow_PinName_13"
        Me.txtRow_PinName_13.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_13.TabIndex = 113
        Me.txtRow_PinName_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_12
        '
        Me.txtRow_PinName_12.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_12.Location = New System.Drawing.Point(49, 242)
        Me.txtRow_PinName_12.Name = "txtRow_PinName_12"
        Me.txtRow_PinName_12.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_12.TabIndex = 112
        Me.txtRow_PinName_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_11
        '
        Me.txtRow_PinName_11.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_11.Location = New System.Drawing.Point(49, 220)
        Me.txtRow_PinName_11.Name = "txtRow_PinName_11"
        Me.txtRow_PinName_11.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_11.TabIndex = 111
        Me.txtRow_PinName_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_10
        '
        Me.txtRow_PinName_10.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_10.Location = New System.Drawing.Point(49, 198)
        Me.txtRow_PinName_10.Name = "txtRow_PinName_10"
        Me.txtRow_PinName_10.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_10.TabIndex = 110
        Me.txtRow_PinName_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_9
        '
        Me.txtRow_PinName_9.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_9.Location = New System.Drawing.Point(49, 176)
        Me.txtRow_PinName_9.Name = "txtRow_PinName_9"
        Me.txtRow_PinName_9.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_9.TabIndex = 109
        Me.txtRow_PinName_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_8
        '
        Me.txtRow_PinName_8.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_8.Location = New System.Drawing.Point(49, 154)
        Me.txtRow_PinName_8.Name = "txtRow_PinName_8"
        Me.txtRow_PinName_8.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_8.TabIndex = 108
        Me.txtRow_PinName_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_7
        '
        Me.txtRow_PinName_7.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_7.Location = New System.Drawing.Point(49, 132)
        Me.txtRow_PinName_7.Name = "txtRow_PinName_7"
        Me.txtRow_PinName_7.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_7.TabIndex = 107
        Me.txtRow_PinName_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_6
        '
        Me.txtRow_PinName_6.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_6.Location = New System.Drawing.Point(49, 110)
        Me.txtRow_PinName_6.Name = "txtRow_PinName_6"
        Me.txtRow_PinName_6.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_6.TabIndex = 106
        Me.txtRow_PinName_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_5
        '
        Me.txtRow_PinName_5.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_5.Location = New System.Drawing.Point(49, 88)
        Me.txtRow_PinName_5.Name = "txtRow_PinName_5"
        Me.txtRow_PinName_5.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_5.TabIndex = 105
        Me.txtRow_PinName_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_4
        '
        Me.txtRow_PinName_4.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_4.Location = New System.Drawing.Point(49, 66)
        Me.txtRow_PinName_4.Name = "txtRow_PinName_4"
        Me.txtRow_PinName_4.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_4.TabIndex = 104
        Me.txtRow_PinName_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_3
        '
        Me.txtRow_PinName_3.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_3.Location = New System.Drawing.Point(49, 44)
        Me.txtRow_PinName_3.Name = "txtRow_PinName_3"
        Me.txtRow_PinName_3.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_3.TabIndex = 103
        Me.txtRow_PinName_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_2
        '
        Me.txtRow_PinName_2.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_2.Location = New System.Drawing.Point(49, 22)
        Me.txtRow_PinName_2.Name = "txtRow_PinName_2"
        Me.txtRow_PinName_2.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_2.TabIndex = 102
        Me.txtRow_PinName_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRow_PinName_1
        '
        Me.txtRow_PinName_1.BackColor = System.Drawing.Color.LightBlue
        Me.txtRow_PinName_1.Location = New System.Drawing.Point(49, 0)
        Me.txtRow_PinName_1.Name = "txtRow_PinName_1"
        Me.txtRow_PinName_1.Size = New System.Drawing.Size(45, 20)
        Me.txtRow_PinName_1.TabIndex = 101
        Me.txtRow_PinName_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRowNumber_48
        '
        Me.lblRowNumber_48.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_48.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_48.Location = New System.Drawing.Point(190, 330)
        Me.lblRowNumber_48.Name = "lblRowNumber_48"
        Me.lblRowNumber_48.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_48.TabIndex = 100
        Me.lblRowNumber_48.Text = "48"
        Me.lblRowNumber_48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_47
        '
        Me.lblRowNumber_47.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_47.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_47.Location = New System.Drawing.Point(190, 308)
        Me.lblRowNumber_47.Name = "lblRowNumber_47"
        Me.lblRowNumber_47.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_47.TabIndex = 99
        Me.lblRowNumber_47.Text = "47"
        Me.lblRowNumber_47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_46
        '
        Me.lblRowNumber_46.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_46.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_46.Location = New System.Drawing.Point(190, 286)
        Me.lblRowNumber_46.Name = "lblRowNumber_46"
        Me.lblRowNumber_46.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_46.TabIndex = 98
        Me.lblRowNumber_46.Text = "46"
        Me.lblRowNumber_46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_45
        '
        Me.lblRowNumber_45.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_45.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_45.Location = New System.Drawing.Point(190, 264)
        Me.lblRowNumber_45.Name = "lblRowNumber_45"
        Me.lblRowNumber_45.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_45.TabIndex = 97
        Me.lblRowNumber_45.Text = "45"
        Me.lblRowNumber_45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_44
        '
        Me.lblRowNumber_44.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_44.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_44.Location = New System.Drawing.Point(190, 242)
        Me.lblRowNumber_44.Name = "lblRowNumber_44"
        Me.lblRowNumber_44.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_44.TabIndex = 96
        Me.lblRowNumber_44.Text = "44"
        Me.lblRowNumber_44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_43
        '
        Me.lblRowNumber_43.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_43.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_43.Location = New System.Drawing.Point(190, 220)
        Me.lblRowNumber_43.Name = "lblRowNumber_43"
        Me.lblRowNumber_43.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_43.TabIndex = 95
        Me.lblRowNumber_43.Text = "43"
        Me.lblRowNumber_43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_42
        '
        Me.lblRowNumber_42.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_42.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_42.Location = New System.Drawing.Point(190, 198)
        Me.lblRowNumber_42.Name = "lblRowNumber_42"
        Me.lblRowNumber_42.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_42.TabIndex = 94
        Me.lblRowNumber_42.Text = "42"
        Me.lblRowNumber_42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_41
        '
        Me.lblRowNumber_41.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_41.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_41.Location = New System.Drawing.Point(190, 176)
        Me.lblRowNumber_41.Name = "lblRowNumber_41"
        Me.lblRowNumber_41.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_41.TabIndex = 93
        Me.lblRowNumber_41.Text = "41"
        Me.lblRowNumber_41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_40
        '
        Me.lblRowNumber_40.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_40.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_40.Location = New System.Drawing.Point(190, 154)
        Me.lblRowNumber_40.Name = "lblRowNumber_40"
        Me.lblRowNumber_40.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_40.TabIndex = 92
        Me.lblRowNumber_40.Text = "40"
        Me.lblRowNumber_40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_39
        '
        Me.lblRowNumber_39.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_39.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_39.Location = New System.Drawing.Point(190, 132)
        Me.lblRowNumber_39.Name = "lblRowNumber_39"
        Me.lblRowNumber_39.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_39.TabIndex = 91
        Me.lblRowNumber_39.Text = "39"
        Me.lblRowNumber_39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_38
        '
        Me.lblRowNumber_38.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_38.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_38.Location = New System.Drawing.Point(190, 110)
        Me.lblRowNumber_38.Name = "lblRowNumber_38"
        Me.lblRowNumber_38.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_38.TabIndex = 90
        Me.lblRowNumber_38.Text = "38"
        Me.lblRowNumber_38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_37
        '
        Me.lblRowNumber_37.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_37.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_37.Location = New System.Drawing.Point(190, 88)
        Me.lblRowNumber_37.Name = "lblRowNumber_37"
        Me.lblRowNumber_37.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_37.TabIndex = 89
        Me.lblRowNumber_37.Text = "37"
        Me.lblRowNumber_37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_36
        '
        Me.lblRowNumber_36.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_36.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_36.Location = New System.Drawing.Point(190, 66)
        Me.lblRowNumber_36.Name = "lblRowNumber_36"
        Me.lblRowNumber_36.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_36.TabIndex = 88
        Me.lblRowNumber_36.Text = "36"
        Me.lblRowNumber_36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_35
        '
        Me.lblRowNumber_35.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_35.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_35.Location = New System.Drawing.Point(190, 44)
        Me.lblRowNumber_35.Name = "lblRowNumber_35"
        Me.lblRowNumber_35.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_35.TabIndex = 87
        Me.lblRowNumber_35.Text = "35"
        Me.lblRowNumber_35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_34
        '
        Me.lblRowNumber_34.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_34.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_34.Location = New System.Drawing.Point(190, 22)
        Me.lblRowNumber_34.Name = "lblRowNumber_34"
        Me.lblRowNumber_34.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_34.TabIndex = 86
        Me.lblRowNumber_34.Text = "34"
        Me.lblRowNumber_34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_33
        '
        Me.lblRowNumber_33.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_33.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_33.Location = New System.Drawing.Point(190, 0)
        Me.lblRowNumber_33.Name = "lblRowNumber_33"
        Me.lblRowNumber_33.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_33.TabIndex = 85
        Me.lblRowNumber_33.Text = "33"
        Me.lblRowNumber_33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_32
        '
        Me.lblRowNumber_32.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_32.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_32.Location = New System.Drawing.Point(96, 330)
        Me.lblRowNumber_32.Name = "lblRowNumber_32"
        Me.lblRowNumber_32.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_32.TabIndex = 84
        Me.lblRowNumber_32.Text = "32"
        Me.lblRowNumber_32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_31
        '
        Me.lblRowNumber_31.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_31.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_31.Location = New System.Drawing.Point(96, 308)
        Me.lblRowNumber_31.Name = "lblRowNumber_31"
        Me.lblRowNumber_31.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_31.TabIndex = 83
        Me.lblRowNumber_31.Text = "31"
        Me.lblRowNumber_31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_30
        '
        Me.lblRowNumber_30.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_30.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_30.Location = New System.Drawing.Point(96, 286)
        Me.lblRowNumber_30.Name = "lblRowNumber_30"
        Me.lblRowNumber_30.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_30.TabIndex = 82
        Me.lblRowNumber_30.Text = "30"
        Me.lblRowNumber_30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_29
        '
        Me.lblRowNumber_29.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_29.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_29.Location = New System.Drawing.Point(96, 264)
        Me.lblRowNumber_29.Name = "lblRowNumber_29"
        Me.lblRowNumber_29.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_29.TabIndex = 81
        Me.lblRowNumber_29.Text = "29"
        Me.lblRowNumber_29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_28
        '
        Me.lblRowNumber_28.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_28.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_28.Location = New System.Drawing.Point(96, 242)
        Me.lblRowNumber_28.Name = "lblRowNumber_28"
        Me.lblRowNumber_28.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_28.TabIndex = 80
        Me.lblRowNumber_28.Text = "28"
        Me.lblRowNumber_28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_27
        '
        Me.lblRowNumber_27.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_27.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_27.Location = New System.Drawing.Point(96, 220)
        Me.lblRowNumber_27.Name = "lblRowNumber_27"
        Me.lblRowNumber_27.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_27.TabIndex = 79
        Me.lblRowNumber_27.Text = "27"
        Me.lblRowNumber_27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_26
        '
        Me.lblRowNumber_26.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_26.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_26.Location = New System.Drawing.Point(96, 198)
        Me.lblRowNumber_26.Name = "lblRowNumber_26"
        Me.lblRowNumber_26.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_26.TabIndex = 78
        Me.lblRowNumber_26.Text = "26"
        Me.lblRowNumber_26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_25
        '
        Me.lblRowNumber_25.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_25.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_25.Location = New System.Drawing.Point(96, 176)
        Me.lblRowNumber_25.Name = "lblRowNumber_25"
        Me.lblRowNumber_25.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_25.TabIndex = 77
        Me.lblRowNumber_25.Text = "25"
        Me.lblRowNumber_25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_24
        '
        Me.lblRowNumber_24.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_24.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_24.Location = New System.Drawing.Point(96, 154)
        Me.lblRowNumber_24.Name = "lblRowNumber_24"
        Me.lblRowNumber_24.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_24.TabIndex = 76
        Me.lblRowNumber_24.Text = "24"
        Me.lblRowNumber_24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_23
        '
        Me.lblRowNumber_23.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_23.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_23.Location = New System.Drawing.Point(96, 132)
        Me.lblRowNumber_23.Name = "lblRowNumber_23"
        Me.lblRowNumber_23.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_23.TabIndex = 75
        Me.lblRowNumber_23.Text = "23"
        Me.lblRowNumber_23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_22
        '
        Me.lblRowNumber_22.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_22.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_22.Location = New System.Drawing.Point(96, 110)
        Me.lblRowNumber_22.Name = "lblRowNumber_22"
        Me.lblRowNumber_22.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_22.TabIndex = 74
        Me.lblRowNumber_22.Text = "22"
        Me.lblRowNumber_22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_21
        '
        Me.lblRowNumber_21.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_21.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_21.Location = New System.Drawing.Point(96, 88)
        Me.lblRowNumber_21.Name = "lblRowNumber_21"
        Me.lblRowNumber_21.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_21.TabIndex = 73
        Me.lblRowNumber_21.Text = "21"
        Me.lblRowNumber_21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_20
        '
        Me.lblRowNumber_20.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_20.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_20.Location = New System.Drawing.Point(96, 66)
        Me.lblRowNumber_20.Name = "lblRowNumber_20"
        Me.lblRowNumber_20.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_20.TabIndex = 72
        Me.lblRowNumber_20.Text = "20"
        Me.lblRowNumber_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_19
        '
        Me.lblRowNumber_19.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_19.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_19.Location = New System.Drawing.Point(96, 44)
        Me.lblRowNumber_19.Name = "lblRowNumber_19"
        Me.lblRowNumber_19.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_19.TabIndex = 71
        Me.lblRowNumber_19.Text = "19"
        Me.lblRowNumber_19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_18
        '
        Me.lblRowNumber_18.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_18.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_18.Location = New System.Drawing.Point(96, 22)
        Me.lblRowNumber_18.Name = "lblRowNumber_18"
        Me.lblRowNumber_18.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_18.TabIndex = 70
        Me.lblRowNumber_18.Text = "18"
        Me.lblRowNumber_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_17
        '
        Me.lblRowNumber_17.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_17.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_17.Location = New System.Drawing.Point(96, 0)
        Me.lblRowNumber_17.Name = "lblRowNumber_17"
        Me.lblRowNumber_17.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_17.TabIndex = 69
        Me.lblRowNumber_17.Text = "17"
        Me.lblRowNumber_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_16
        '
        Me.lblRowNumber_16.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_16.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_16.Location = New System.Drawing.Point(2, 330)
        Me.lblRowNumber_16.Name = "lblRowNumber_16"
        Me.lblRowNumber_16.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_16.TabIndex = 68
        Me.lblRowNumber_16.Text = "16"
        Me.lblRowNumber_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_15
        '
        Me.lblRowNumber_15.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_15.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_15.Location = New System.Drawing.Point(2, 308)
        Me.lblRowNumber_15.Name = "lblRowNumber_15"
        Me.lblRowNumber_15.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_15.TabIndex = 67
        Me.lblRowNumber_15.Text = "15"
        Me.lblRowNumber_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_14
        '
        Me.lblRowNumber_14.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_14.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_14.Location = New System.Drawing.Point(2, 286)
        Me.lblRowNumber_14.Name = "lblRowNumber_14"
        Me.lblRowNumber_14.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_14.TabIndex = 66
        Me.lblRowNumber_14.Text = "14"
        Me.lblRowNumber_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_13
        '
        Me.lblRowNumber_13.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_13.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_13.Location = New System.Drawing.Point(2, 264)
        Me.lblRowNumber_13.Name = "lblRowNumber_13"
        Me.lblRowNumber_13.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_13.TabIndex = 65
        Me.lblRowNumber_13.Text = "13"
        Me.lblRowNumber_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_12
        '
        Me.lblRowNumber_12.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_12.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_12.Location = New System.Drawing.Point(2, 242)
        Me.lblRowNumber_12.Name = "lblRowNumber_12"
        Me.lblRowNumber_12.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_12.TabIndex = 64
        Me.lblRowNumber_12.Text = "12"
        Me.lblRowNumber_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_11
        '
        Me.lblRowNumber_11.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_11.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_11.Location = New System.Drawing.Point(2, 220)
        Me.lblRowNumber_11.Name = "lblRowNumber_11"
        Me.lblRowNumber_11.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_11.TabIndex = 63
        Me.lblRowNumber_11.Text = "11"
        Me.lblRowNumber_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_10
        '
        Me.lblRowNumber_10.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_10.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_10.Location = New System.Drawing.Point(2, 198)
        Me.lblRowNumber_10.Name = "lblRowNumber_10"
        Me.lblRowNumber_10.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_10.TabIndex = 62
        Me.lblRowNumber_10.Text = "10"
        Me.lblRowNumber_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_9
        '
        Me.lblRowNumber_9.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_9.Location = New System.Drawing.Point(2, 176)
        Me.lblRowNumber_9.Name = "lblRowNumber_9"
        Me.lblRowNumber_9.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_9.TabIndex = 61
        Me.lblRowNumber_9.Text = "9"
        Me.lblRowNumber_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_8
        '
        Me.lblRowNumber_8.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_8.Location = New System.Drawing.Point(2, 154)
        Me.lblRowNumber_8.Name = "lblRowNumber_8"
        Me.lblRowNumber_8.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_8.TabIndex = 60
        Me.lblRowNumber_8.Text = "8"
        Me.lblRowNumber_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_7
        '
        Me.lblRowNumber_7.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_7.Location = New System.Drawing.Point(2, 132)
        Me.lblRowNumber_7.Name = "lblRowNumber_7"
        Me.lblRowNumber_7.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_7.TabIndex = 59
        Me.lblRowNumber_7.Text = "7"
        Me.lblRowNumber_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_6
        '
        Me.lblRowNumber_6.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_6.Location = New System.Drawing.Point(2, 110)
        Me.lblRowNumber_6.Name = "lblRowNumber_6"
        Me.lblRowNumber_6.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_6.TabIndex = 58
        Me.lblRowNumber_6.Text = "6"
        Me.lblRowNumber_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_5
        '
        Me.lblRowNumber_5.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_5.Location = New System.Drawing.Point(2, 88)
        Me.lblRowNumber_5.Name = "lblRowNumber_5"
        Me.lblRowNumber_5.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_5.TabIndex = 57
        Me.lblRowNumber_5.Text = "5"
        Me.lblRowNumber_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_4
        '
        Me.lblRowNumber_4.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_4.Location = New System.Drawing.Point(2, 66)
        Me.lblRowNumber_4.Name = "lblRowNumber_4"
        Me.lblRowNumber_4.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_4.TabIndex = 56
        Me.lblRowNumber_4.Text = "4"
        Me.lblRowNumber_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_3
        '
        Me.lblRowNumber_3.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_3.Location = New System.Drawing.Point(2, 44)
        Me.lblRowNumber_3.Name = "lblRowNumber_3"
        Me.lblRowNumber_3.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_3.TabIndex = 55
        Me.lblRowNumber_3.Text = "3"
        Me.lblRowNumber_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_2
        '
        Me.lblRowNumber_2.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_2.Location = New System.Drawing.Point(2, 22)
        Me.lblRowNumber_2.Name = "lblRowNumber_2"
        Me.lblRowNumber_2.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_2.TabIndex = 54
        Me.lblRowNumber_2.Text = "2"
        Me.lblRowNumber_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRowNumber_1
        '
        Me.lblRowNumber_1.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRowNumber_1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRowNumber_1.Location = New System.Drawing.Point(2, 0)
        Me.lblRowNumber_1.Name = "lblRowNumber_1"
        Me.lblRowNumber_1.Size = New System.Drawing.Size(45, 20)
        Me.lblRowNumber_1.TabIndex = 53
        Me.lblRowNumber_1.Text = "1"
        Me.lblRowNumber_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlDetails_Left
        '
        Me.pnlDetails_Left.AutoScroll = True
        Me.pnlDetails_Left.BackColor = System.Drawing.SystemColors.Control
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_48)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_47)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_46)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_45)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_44)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_43)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_42)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_41)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_40)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_39)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_38)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_37)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_36)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_35)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_34)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_33)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_32)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_31)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_30)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_29)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_28)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_27)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_26)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_25)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_24)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_23)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_22)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_21)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_20)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_19)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_18)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_17)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_16)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_15)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_14)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_13)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_12)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_11)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_10)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_9)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_8)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_7)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_6)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_5)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_4)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_3)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_2)
        Me.pnlDetails_Left.Controls.Add(Me.txtColumn_PinName_1)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_48)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_47)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_46)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_45)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_44)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_43)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_42)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_41)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_40)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_39)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_38)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_37)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_36)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_35)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_34)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_33)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_32)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_31)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_30)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_29)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_28)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_27)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_26)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_25)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_24)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_23)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_22)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_21)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_20)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_19)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_18)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_17)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_16)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_15)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_14)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_13)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_12)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_11)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_10)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_9)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_8)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_7)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_6)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_5)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_4)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_3)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_2)
        Me.pnlDetails_Left.Controls.Add(Me.lblColumnNumber_1)
        Me.pnlDetails_Left.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDetails_Left.Location = New System.Drawing.Point(0, 0)
        Me.pnlDetails_Left.Name = "pnlDetails_Left"
        Me.pnlDetails_Left.Size = New System.Drawing.Size(325, 362)
        Me.pnlDetails_Left.TabIndex = 0
        '
        'txtColumn_PinName_48
        '
        Me.txtColumn_PinName_48.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_48.Location = New System.Drawing.Point(238, 331)
        Me.txtColumn_PinName_48.Name = "txtColumn_PinName_48"
        Me.txtColumn_PinName_48.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_48.TabIndex = 100
        Me.txtColumn_PinName_48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_47
        '
        Me.txtColumn_PinName_47.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_47.Location = New System.Drawing.Point(238, 309)
        Me.txtColumn_PinName_47.Name = "txtColumn_PinName_47"
        Me.txtColumn_PinName_47.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_47.TabIndex = 99
        Me.txtColumn_PinName_47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_46
        '
        Me.txtColumn_PinName_46.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_46.Location = New System.Drawing.Point(238, 287)
        Me.txtColumn_PinName_46.Name = "txtColumn_PinName_46"
        Me.txtColumn_PinName_46.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_46.TabIndex = 98
        Me.txtColumn_PinName_46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_45
        '
        Me.txtColumn_PinName_45.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_45.Location = New System.Drawing.Point(238, 265)
        Me.txtColumn_PinName_45.Name = "txtColumn_PinName_45"
        Me.txtColumn_PinName_45.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_45.TabIndex = 97
        Me.txtColumn_PinName_45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_44
        '
        Me.txtColumn_PinName_44.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_44.Location = New System.Drawing.Point(238, 243)
        Me.txtColumn_PinName_44.Name = "txtColumn_PinName_44"
        Me.txtColumn_PinName_44.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_44.TabIndex = 96
        Me.txtColumn_PinName_44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_43
        '
        Me.txtColumn_PinName_43.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_43.Location = New System.Drawing.Point(238, 221)
        Me.txtColumn_PinName_43.Name = "txtColumn_PinName_43"
        Me.txtColumn_PinName_43.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_43.TabIndex = 95
        Me.txtColumn_PinName_43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_42
        '
        Me.txtColumn_PinName_42.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_42.Location = New System.Drawing.Point(238, 199)
        Me.txtColumn_PinName_42.Name = "txtColumn_PinName_42"
        Me.txtColumn_PinName_42.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_42.TabIndex = 94
        Me.txtColumn_PinName_42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_41
        '
        Me.txtColumn_PinName_41.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_41.Location = New System.Drawing.Point(238, 177)
        Me.txtColumn_PinName_41.Name = "txtColumn_PinName_41"
        Me.txtColumn_PinName_41.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_41.TabIndex = 93
        Me.txtColumn_PinName_41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_40
        '
        Me.txtColumn_PinName_40.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_40.Location = New System.Drawing.Point(238, 155)
        Me.txtColumn_PinName_40.Name = "txtColumn_PinName_40"
        Me.txtColumn_PinName_40.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_40.TabIndex = 92
        Me.txtColumn_PinName_40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_39
        '
        Me.txtColumn_PinName_39.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_39.Location = New System.Drawing.Point(238, 133)
        Me.txtColumn_PinName_39.Name = "txtColumn_PinName_39"
        Me.txtColumn_PinName_39.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_39.TabIndex = 91
        Me.txtColumn_PinName_39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_38
        '
        Me.txtColumn_PinName_38.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_38.Location = New System.Drawing.Point(238, 111)
        Me.txtColumn_PinName_38.Name = "txtColumn_PinName_38"
        Me.txtColumn_PinName_38.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_38.TabIndex = 90
        Me.txtColumn_PinName_38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_37
        '
        Me.txtColumn_PinName_37.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_37.Location = New System.Drawing.Point(238, 89)
        Me.txtColumn_PinName_37.Name = "txtColumn_PinName_37"
        Me.txtColumn_PinName_37.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_37.TabIndex = 89
        Me.txtColumn_PinName_37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_36
        '
        Me.txtColumn_PinName_36.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_36.Location = New System.Drawing.Point(238, 67)
        Me.txtColumn_PinName_36.Name = "txtColumn_PinName_36"
        Me.txtColumn_PinName_36.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_36.TabIndex = 88
        Me.txtColumn_PinName_36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_35
        '
        Me.txtColumn_PinName_35.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_35.Location = New System.Drawing.Point(238, 45)
        Me.txtColumn_PinName_35.Name = "txtColumn_PinName_35"
        Me.txtColumn_PinName_35.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_35.TabIndex = 87
        Me.txtColumn_PinName_35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_34
        '
        Me.txtColumn_PinName_34.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_34.Location = New System.Drawing.Point(238, 23)
        Me.txtColumn_PinName_34.Name = "txtColumn_PinName_34"
        Me.txtColumn_PinName_34.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_34.TabIndex = 86
        Me.txtColumn_PinName_34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_33
        '
        Me.txtColumn_PinName_33.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_33.Location = New System.Drawing.Point(238, 1)
        Me.txtColumn_PinName_33.Name = "txtColumn_PinName_33"
        Me.txtColumn_PinName_33.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_33.TabIndex = 85
        Me.txtColumn_PinName_33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_32
        '
        Me.txtColumn_PinName_32.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_32.Location = New System.Drawing.Point(144, 331)
        Me.txtColumn_PinName_32.Name = "txtColumn_PinName_32"
        Me.txtColumn_PinName_32.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_32.TabIndex = 84
        Me.txtColumn_PinName_32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_31
        '
        Me.txtColumn_PinName_31.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_31.Location = New System.Drawing.Point(144, 309)
        Me.txtColumn_PinName_31.Name = "txtColumn_PinName_31"
        Me.txtColumn_PinName_31.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_31.TabIndex = 83
        Me.txtColumn_PinName_31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_30
        '
        Me.txtColumn_PinName_30.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_30.Location = New System.Drawing.Point(144, 287)
        Me.txtColumn_PinName_30.Name = "txtColumn_PinName_30"
        Me.txtColumn_PinName_30.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_30.TabIndex = 82
        Me.txtColumn_PinName_30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_29
        '
        Me.txtColumn_PinName_29.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_29.Location = New System.Drawing.Point(144, 265)
        Me.txtColumn_PinName_29.Name = "txtColumn_PinName_29"
        Me.txtColumn_PinName_29.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_29.TabIndex = 81
        Me.txtColumn_PinName_29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_28
        '
        Me.txtColumn_PinName_28.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_28.Location = New System.Drawing.Point(144, 243)
        Me.txtColumn_PinName_28.Name = "txtColumn_PinName_28"
        Me.txtColumn_PinName_28.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_28.TabIndex = 80
        Me.txtColumn_PinName_28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_27
        '
        Me.txtColumn_PinName_27.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_27.Location = New System.Drawing.Point(144, 221)
        Me.txtColumn_PinName_27.Name = "txtColumn_PinName_27"
        Me.txtColumn_PinName_27.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_27.TabIndex = 79
        Me.txtColumn_PinName_27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_26
        '
        Me.txtColumn_PinName_26.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_26.Location = New System.Drawing.Point(144, 199)
        Me.txtColumn_PinName_26.Name = "txtColumn_PinName_26"
        Me.txtColumn_PinName_26.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_26.TabIndex = 78
        Me.txtColumn_PinName_26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_25
        '
        Me.txtColumn_PinName_25.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_25.Location = New System.Drawing.Point(144, 177)
        Me.txtColumn_PinName_25.Name = "txtColumn_PinName_25"
        Me.txtColumn_PinName_25.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_25.TabIndex = 77
        Me.txtColumn_PinName_25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_24
        '
        Me.txtColumn_PinName_24.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_24.Location = New System.Drawing.Point(144, 155)
        Me.txtColumn_PinName_24.Name = "txtColumn_PinName_24"
        Me.txtColumn_PinName_24.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_24.TabIndex = 76
        Me.txtColumn_PinName_24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_23
        '
        Me.txtColumn_PinName_23.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_23.Location = New System.Drawing.Point(144, 133)
        Me.txtColumn_PinName_23.Name = "txtColumn_PinName_23"
        Me.txtColumn_PinName_23.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_23.TabIndex = 75
        Me.txtColumn_PinName_23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_22
        '
        Me.txtColumn_PinName_22.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_22.Location = New System.Drawing.Point(144, 111)
        Me.txtColumn_PinName_22.Name = "txtColumn_PinName_22"
        Me.txtColumn_PinName_22.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_22.TabIndex = 74
        Me.txtColumn_PinName_22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_21
        '
        Me.txtColumn_PinName_21.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_21.Location = New System.Drawing.Point(144, 89)
        Me.txtColumn_PinName_21.Name = "txtColumn_PinName_21"
        Me.txtColumn_PinName_21.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_21.TabIndex = 73
        Me.txtColumn_PinName_21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_20
        '
        Me.txtColumn_PinName_20.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_20.Location = New System.Drawing.Point(144, 67)
        Me.txtColumn_PinName_20.Name = "txtColumn_PinName_20"
        Me.txtColumn_PinName_20.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_20.TabIndex = 72
        Me.txtColumn_PinName_20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_19
        '
        Me.txtColumn_PinName_19.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_19.Location = New System.Drawing.Point(144, 45)
        Me.txtColumn_PinName_19.Name = "txtColumn_PinName_19"
        Me.txtColumn_PinName_19.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_19.TabIndex = 71
        Me.txtColumn_PinName_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_18
        '
        Me.txtColumn_PinName_18.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_18.Location = New System.Drawing.Point(144, 23)
        Me.txtColumn_PinName_18.Name = "txtColumn_PinName_18"
        Me.txtColumn_PinName_18.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_18.TabIndex = 70
        Me.txtColumn_PinName_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_17
        '
        Me.txtColumn_PinName_17.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_17.Location = New System.Drawing.Point(144, 1)
        Me.txtColumn_PinName_17.Name = "txtColumn_PinName_17"
        Me.txtColumn_PinName_17.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_17.TabIndex = 69
        Me.txtColumn_PinName_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_16
        '
        Me.txtColumn_PinName_16.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_16.Location = New System.Drawing.Point(50, 330)
        Me.txtColumn_PinName_16.Name = "txtColumn_PinName_16"
        Me.txtColumn_PinName_16.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_16.TabIndex = 68
        Me.txtColumn_PinName_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_15
        '
        Me.txtColumn_PinName_15.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_15.Location = New System.Drawing.Point(50, 308)
        Me.txtColumn_PinName_15.Name = "txtColumn_PinName_15"
        Me.txtColumn_PinName_15.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_15.TabIndex = 67
        Me.txtColumn_PinName_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_14
        '
        Me.txtColumn_PinName_14.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_14.Location = New System.Drawing.Point(50, 286)
        Me.txtColumn_PinName_14.Name = "txtColumn_PinName_14"
        Me.txtColumn_PinName_14.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_14.TabIndex = 66
        Me.txtColumn_PinName_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_13
        '
        Me.txtColumn_PinName_13.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_13.Location = New System.Drawing.Point(50, 264)
        Me.txtColumn_PinName_13.Name = "txtColumn_PinName_13"
        Me.txtColumn_PinName_13.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_13.TabIndex = 65
        Me.txtColumn_PinName_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_12
        '
        Me.txtColumn_PinName_12.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_12.Location = New System.Drawing.Point(50, 242)
        Me.txtColumn_PinName_12.Name = "txtColumn_PinName_12"
        Me.txtColumn_PinName_12.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_12.TabIndex = 64
        Me.txtColumn_PinName_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_11
        '
        Me.txtColumn_PinName_11.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_11.Location = New System.Drawing.Point(50, 220)
        Me.txtColumn_PinName_11.Name = "txtColumn_PinName_11"
        Me.txtColumn_PinName_11.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_11.TabIndex = 63
        Me.txtColumn_PinName_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_10
        '
        Me.txtColumn_PinName_10.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_10.Location = New System.Drawing.Point(50, 198)
        Me.txtColumn_PinName_10.Name = "txtColumn_PinName_10"
        Me.txtColumn_PinName_10.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_10.TabIndex = 62
        Me.txtColumn_PinName_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_9
        '
        Me.txtColumn_PinName_9.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_9.Location = New System.Drawing.Point(50, 176)
        Me.txtColumn_PinName_9.Name = "txtColumn_PinName_9"
        Me.txtColumn_PinName_9.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_9.TabIndex = 61
        Me.txtColumn_PinName_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_8
        '
        Me.txtColumn_PinName_8.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_8.Location = New System.Drawing.Point(50, 154)
        Me.txtColumn_PinName_8.Name = "txtColumn_PinName_8"
        Me.txtColumn_PinName_8.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_8.TabIndex = 60
        Me.txtColumn_PinName_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_7
        '
        Me.txtColumn_PinName_7.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_7.Location = New System.Drawing.Point(50, 132)
        Me.txtColumn_PinName_7.Name = "txtColumn_PinName_7"
        Me.txtColumn_PinName_7.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_7.TabIndex = 59
        Me.txtColumn_PinName_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_6
        '
        Me.txtColumn_PinName_6.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_6.Location = New System.Drawing.Point(50, 110)
        Me.txtColumn_PinName_6.Name = "txtColumn_PinName_6"
        Me.txtColumn_PinName_6.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_6.TabIndex = 58
        Me.txtColumn_PinName_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_5
        '
        Me.txtColumn_PinName_5.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_5.Location = New System.Drawing.Point(50, 88)
        Me.txtColumn_PinName_5.Name = "txtColumn_PinName_5"
        Me.txtColumn_PinName_5.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_5.TabIndex = 57
        Me.txtColumn_PinName_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_4
        '
        Me.txtColumn_PinName_4.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_4.Location = New System.Drawing.Point(50, 66)
        Me.txtColumn_PinName_4.Name = "txtColumn_PinName_4"
        Me.txtColumn_PinName_4.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_4.TabIndex = 56
        Me.txtColumn_PinName_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_3
        '
        Me.txtColumn_PinName_3.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_3.Location = New System.Drawing.Point(50, 44)
        Me.txtColumn_PinName_3.Name = "txtColumn_PinName_3"
        Me.txtColumn_PinName_3.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_3.TabIndex = 55
        Me.txtColumn_PinName_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_2
        '
        Me.txtColumn_PinName_2.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_2.Location = New System.Drawing.Point(50, 22)
        Me.txtColumn_PinName_2.Name = "txtColumn_PinName_2"
        Me.txtColumn_PinName_2.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_2.TabIndex = 54
        Me.txtColumn_PinName_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtColumn_PinName_1
        '
        Me.txtColumn_PinName_1.BackColor = System.Drawing.Color.LightGreen
        Me.txtColumn_PinName_1.Location = New System.Drawing.Point(50, 0)
        Me.txtColumn_PinName_1.Name = "txtColumn_PinName_1"
        Me.txtColumn_PinName_1.Size = New System.Drawing.Size(45, 20)
        Me.txtColumn_PinName_1.TabIndex = 53
        Me.txtColumn_PinName_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblColumnNumber_48
        '
        Me.lblColumnNumber_48.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_48.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_48.Location = New System.Drawing.Point(191, 330)
        Me.lblColumnNumber_48.Name = "lblColumnNumber_48"
        Me.lblColumnNumber_48.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_48.TabIndex = 52
        Me.lblColumnNumber_48.Text = "48"
        Me.lblColumnNumber_48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_47
        '
        Me.lblColumnNumber_47.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_47.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_47.Location = New System.Drawing.Point(191, 308)
        Me.lblColumnNumber_47.Name = "lblColumnNumber_47"
        Me.lblColumnNumber_47.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_47.TabIndex = 51
        Me.lblColumnNumber_47.Text = "47"
        Me.lblColumnNumber_47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_46
        '
        Me.lblColumnNumber_46.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_46.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_46.Location = New System.Drawing.Point(191, 286)
        Me.lblColumnNumber_46.Name = "lblColumnNumber_46"
        Me.lblColumnNumber_46.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_46.TabIndex = 50
        Me.lblColumnNumber_46.Text = "46"
        Me.lblColumnNumber_46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_45
        '
        Me.lblColumnNumber_45.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_45.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_45.Location = New System.Drawing.Point(191, 264)
        Me.lblColumnNumber_45.Name = "lblColumnNumber_45"
        Me.lblColumnNumber_45.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_45.TabIndex = 49
        Me.lblColumnNumber_45.Text = "45"
        Me.lblColumnNumber_45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_44
        '
        Me.lblColumnNumber_44.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_44.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_44.Location = New System.Drawing.Point(191, 242)
        Me.lblColumnNumber_44.Name = "lblColumnNumber_44"
        Me.lblColumnNumber_44.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_44.TabIndex = 48
        Me.lblColumnNumber_44.Text = "44"
        Me.lblColumnNumber_44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_43
        '
        Me.lblColumnNumber_43.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_43.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_43.Location = New System.Drawing.Point(191, 220)
        Me.lblColumnNumber_43.Name = "lblColumnNumber_43"
        Me.lblColumnNumber_43.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_43.TabIndex = 47
        Me.lblColumnNumber_43.Text = "43"
        Me.lblColumnNumber_43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_42
        '
        Me.lblColumnNumber_42.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_42.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_42.Location = New System.Drawing.Point(191, 198)
        Me.lblColumnNumber_42.Name = "lblColumnNumber_42"
        Me.lblColumnNumber_42.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_42.TabIndex = 46
        Me.lblColumnNumber_42.Text = "42"
        Me.lblColumnNumber_42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_41
        '
        Me.lblColumnNumber_41.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_41.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_41.Location = New System.Drawing.Point(191, 176)
        Me.lblColumnNumber_41.Name = "lblColumnNumber_41"
        Me.lblColumnNumber_41.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_41.TabIndex = 45
        Me.lblColumnNumber_41.Text = "41"
        Me.lblColumnNumber_41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_40
        '
        Me.lblColumnNumber_40.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_40.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_40.Location = New System.Drawing.Point(191, 154)
        Me.lblColumnNumber_40.Name = "lblColumnNumber_40"
        Me.lblColumnNumber_40.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_40.TabIndex = 44
        Me.lblColumnNumber_40.Text = "40"
        Me.lblColumnNumber_40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_39
        '
        Me.lblColumnNumber_39.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_39.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_39.Location = New System.Drawing.Point(191, 132)
        Me.lblColumnNumber_39.Name = "lblColumnNumber_39"
        Me.lblColumnNumber_39.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_39.TabIndex = 43
        Me.lblColumnNumber_39.Text = "39"
        Me.lblColumnNumber_39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_38
        '
        Me.lblColumnNumber_38.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_38.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_38.Location = New System.Drawing.Point(191, 110)
        Me.lblColumnNumber_38.Name = "lblColumnNumber_38"
        Me.lblColumnNumber_38.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_38.TabIndex = 42
        Me.lblColumnNumber_38.Text = "38"
        Me.lblColumnNumber_38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_37
        '
        Me.lblColumnNumber_37.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_37.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_37.Location = New System.Drawing.Point(191, 88)
        Me.lblColumnNumber_37.Name = "lblColumnNumber_37"
        Me.lblColumnNumber_37.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_37.TabIndex = 41
        Me.lblColumnNumber_37.Text = "37"
        Me.lblColumnNumber_37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_36
        '
        Me.lblColumnNumber_36.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_36.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_36.Location = New System.Drawing.Point(191, 66)
        Me.lblColumnNumber_36.Name = "lblColumnNumber_36"
        Me.lblColumnNumber_36.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_36.TabIndex = 40
        Me.lblColumnNumber_36.Text = "36"
        Me.lblColumnNumber_36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_35
        '
        Me.lblColumnNumber_35.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_35.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_35.Location = New System.Drawing.Point(191, 44)
        Me.lblColumnNumber_35.Name = "lblColumnNumber_35"
        Me.lblColumnNumber_35.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_35.TabIndex = 39
        Me.lblColumnNumber_35.Text = "35"
        Me.lblColumnNumber_35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_34
        '
        Me.lblColumnNumber_34.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_34.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_34.Location = New System.Drawing.Point(191, 22)
        Me.lblColumnNumber_34.Name = "lblColumnNumber_34"
        Me.lblColumnNumber_34.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_34.TabIndex = 38
        Me.lblColumnNumber_34.Text = "34"
        Me.lblColumnNumber_34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_33
        '
        Me.lblColumnNumber_33.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_33.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_33.Location = New System.Drawing.Point(191, 0)
        Me.lblColumnNumber_33.Name = "lblColumnNumber_33"
        Me.lblColumnNumber_33.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_33.TabIndex = 37
        Me.lblColumnNumber_33.Text = "33"
        Me.lblColumnNumber_33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_32
        '
        Me.lblColumnNumber_32.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_32.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_32.Location = New System.Drawing.Point(97, 330)
        Me.lblColumnNumber_32.Name = "lblColumnNumber_32"
        Me.lblColumnNumber_32.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_32.TabIndex = 36
        Me.lblColumnNumber_32.Text = "32"
        Me.lblColumnNumber_32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_31
        '
        Me.lblColumnNumber_31.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_31.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_31.Location = New System.Drawing.Point(97, 308)
        Me.lblColumnNumber_31.Name = "lblColumnNumber_31"
        Me.lblColumnNumber_31.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_31.TabIndex = 35
        Me.lblColumnNumber_31.Text = "31"
        Me.lblColumnNumber_31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_30
        '
        Me.lblColumnNumber_30.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_30.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_30.Location = New System.Drawing.Point(97, 286)
        Me.lblColumnNumber_30.Name = "lblColumnNumber_30"
        Me.lblColumnNumber_30.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_30.TabIndex = 34
        Me.lblColumnNumber_30.Text = "30"
        Me.lblColumnNumber_30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_29
        '
        Me.lblColumnNumber_29.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_29.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_29.Location = New System.Drawing.Point(97, 264)
        Me.lblColumnNumber_29.Name = "lblColumnNumber_29"
        Me.lblColumnNumber_29.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_29.TabIndex = 33
        Me.lblColumnNumber_29.Text = "29"
        Me.lblColumnNumber_29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_28
        '
        Me.lblColumnNumber_28.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_28.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_28.Location = New System.Drawing.Point(97, 242)
        Me.lblColumnNumber_28.Name = "lblColumnNumber_28"
        Me.lblColumnNumber_28.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_28.TabIndex = 32
        Me.lblColumnNumber_28.Text = "28"
        Me.lblColumnNumber_28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_27
        '
        Me.lblColumnNumber_27.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_27.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_27.Location = New System.Drawing.Point(97, 220)
        Me.lblColumnNumber_27.Name = "lblColumnNumber_27"
        Me.lblColumnNumber_27.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_27.TabIndex = 31
        Me.lblColumnNumber_27.Text = "27"
        Me.lblColumnNumber_27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_26
        '
        Me.lblColumnNumber_26.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_26.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_26.Location = New System.Drawing.Point(97, 198)
        Me.lblColumnNumber_26.Name = "lblColumnNumber_26"
        Me.lblColumnNumber_26.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_26.TabIndex = 30
        Me.lblColumnNumber_26.Text = "26"
        Me.lblColumnNumber_26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_25
        '
        Me.lblColumnNumber_25.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_25.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_25.Location = New System.Drawing.Point(97, 176)
        Me.lblColumnNumber_25.Name = "lblColumnNumber_25"
        Me.lblColumnNumber_25.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_25.TabIndex = 29
        Me.lblColumnNumber_25.Text = "25"
        Me.lblColumnNumber_25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_24
        '
        Me.lblColumnNumber_24.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_24.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_24.Location = New System.Drawing.Point(97, 154)
        Me.lblColumnNumber_24.Name = "lblColumnNumber_24"
        Me.lblColumnNumber_24.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_24.TabIndex = 28
        Me.lblColumnNumber_24.Text = "24"
        Me.lblColumnNumber_24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_23
        '
        Me.lblColumnNumber_23.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_23.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_23.Location = New System.Drawing.Point(97, 132)
        Me.lblColumnNumber_23.Name = "lblColumnNumber_23"
        Me.lblColumnNumber_23.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_23.TabIndex = 27
        Me.lblColumnNumber_23.Text = "23"
        Me.lblColumnNumber_23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_22
        '
        Me.lblColumnNumber_22.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_22.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_22.Location = New System.Drawing.Point(97, 110)
        Me.lblColumnNumber_22.Name = "lblColumnNumber_22"
        Me.lblColumnNumber_22.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_22.TabIndex = 26
        Me.lblColumnNumber_22.Text = "22"
        Me.lblColumnNumber_22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_21
        '
        Me.lblColumnNumber_21.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_21.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_21.Location = New System.Drawing.Point(97, 88)
        Me.lblColumnNumber_21.Name = "lblColumnNumber_21"
        Me.lblColumnNumber_21.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_21.TabIndex = 25
        Me.lblColumnNumber_21.Text = "21"
        Me.lblColumnNumber_21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_20
        '
        Me.lblColumnNumber_20.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_20.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_20.Location = New System.Drawing.Point(97, 66)
        Me.lblColumnNumber_20.Name = "lblColumnNumber_20"
        Me.lblColumnNumber_20.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_20.TabIndex = 24
        Me.lblColumnNumber_20.Text = "20"
        Me.lblColumnNumber_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_19
        '
        Me.lblColumnNumber_19.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_19.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_19.Location = New System.Drawing.Point(97, 44)
        Me.lblColumnNumber_19.Name = "lblColumnNumber_19"
        Me.lblColumnNumber_19.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_19.TabIndex = 23
        Me.lblColumnNumber_19.Text = "19"
        Me.lblColumnNumber_19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_18
        '
        Me.lblColumnNumber_18.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_18.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_18.Location = New System.Drawing.Point(97, 22)
        Me.lblColumnNumber_18.Name = "lblColumnNumber_18"
        Me.lblColumnNumber_18.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_18.TabIndex = 22
        Me.lblColumnNumber_18.Text = "18"
        Me.lblColumnNumber_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_17
        '
        Me.lblColumnNumber_17.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_17.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_17.Location = New System.Drawing.Point(97, 0)
        Me.lblColumnNumber_17.Name = "lblColumnNumber_17"
        Me.lblColumnNumber_17.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_17.TabIndex = 21
        Me.lblColumnNumber_17.Text = "17"
        Me.lblColumnNumber_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_16
        '
        Me.lblColumnNumber_16.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_16.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_16.Location = New System.Drawing.Point(3, 330)
        Me.lblColumnNumber_16.Name = "lblColumnNumber_16"
        Me.lblColumnNumber_16.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_16.TabIndex = 20
        Me.lblColumnNumber_16.Text = "16"
        Me.lblColumnNumber_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_15
        '
        Me.lblColumnNumber_15.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_15.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_15.Location = New System.Drawing.Point(3, 308)
        Me.lblColumnNumber_15.Name = "lblColumnNumber_15"
        Me.lblColumnNumber_15.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_15.TabIndex = 19
        Me.lblColumnNumber_15.Text = "15"
        Me.lblColumnNumber_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_14
        '
        Me.lblColumnNumber_14.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_14.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_14.Location = New System.Drawing.Point(3, 286)
        Me.lblColumnNumber_14.Name = "lblColumnNumber_14"
        Me.lblColumnNumber_14.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_14.TabIndex = 18
        Me.lblColumnNumber_14.Text = "14"
        Me.lblColumnNumber_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_13
        '
        Me.lblColumnNumber_13.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_13.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_13.Location = New System.Drawing.Point(3, 264)
        Me.lblColumnNumber_13.Name = "lblColumnNumber_13"
        Me.lblColumnNumber_13.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_13.TabIndex = 17
        Me.lblColumnNumber_13.Text = "13"
        Me.lblColumnNumber_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_12
        '
        Me.lblColumnNumber_12.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_12.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_12.Location = New System.Drawing.Point(3, 242)
        Me.lblColumnNumber_12.Name = "lblColumnNumber_12"
        Me.lblColumnNumber_12.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_12.TabIndex = 16
        Me.lblColumnNumber_12.Text = "12"
        Me.lblColumnNumber_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_11
        '
        Me.lblColumnNumber_11.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_11.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_11.Location = New System.Drawing.Point(3, 220)
        Me.lblColumnNumber_11.Name = "lblColumnNumber_11"
        Me.lblColumnNumber_11.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_11.TabIndex = 15
        Me.lblColumnNumber_11.Text = "11"
        Me.lblColumnNumber_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_10
        '
        Me.lblColumnNumber_10.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_10.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_10.Location = New System.Drawing.Point(3, 198)
        Me.lblColumnNumber_10.Name = "lblColumnNumber_10"
        Me.lblColumnNumber_10.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_10.TabIndex = 14
        Me.lblColumnNumber_10.Text = "10"
        Me.lblColumnNumber_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_9
        '
        Me.lblColumnNumber_9.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_9.Location = New System.Drawing.Point(3, 176)
        Me.lblColumnNumber_9.Name = "lblColumnNumber_9"
        Me.lblColumnNumber_9.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_9.TabIndex = 13
        Me.lblColumnNumber_9.Text = "9"
        Me.lblColumnNumber_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_8
        '
        Me.lblColumnNumber_8.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_8.Location = New System.Drawing.Point(3, 154)
        Me.lblColumnNumber_8.Name = "lblColumnNumber_8"
        Me.lblColumnNumber_8.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_8.TabIndex = 12
        Me.lblColumnNumber_8.Text = "8"
        Me.lblColumnNumber_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_7
        '
        Me.lblColumnNumber_7.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_7.Location = New System.Drawing.Point(3, 132)
        Me.lblColumnNumber_7.Name = "lblColumnNumber_7"
        Me.lblColumnNumber_7.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_7.TabIndex = 11
        Me.lblColumnNumber_7.Text = "7"
        Me.lblColumnNumber_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_6
        '
        Me.lblColumnNumber_6.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_6.Location = New System.Drawing.Point(3, 110)
        Me.lblColumnNumber_6.Name = "lblColumnNumber_6"
        Me.lblColumnNumber_6.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_6.TabIndex = 10
        Me.lblColumnNumber_6.Text = "6"
        Me.lblColumnNumber_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_5
        '
        Me.lblColumnNumber_5.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_5.Location = New System.Drawing.Point(3, 88)
        Me.lblColumnNumber_5.Name = "lblColumnNumber_5"
        Me.lblColumnNumber_5.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_5.TabIndex = 9
        Me.lblColumnNumber_5.Text = "5"
        Me.lblColumnNumber_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_4
        '
        Me.lblColumnNumber_4.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_4.Location = New System.Drawing.Point(3, 66)
        Me.lblColumnNumber_4.Name = "lblColumnNumber_4"
        Me.lblColumnNumber_4.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_4.TabIndex = 8
        Me.lblColumnNumber_4.Text = "4"
        Me.lblColumnNumber_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_3
        '
        Me.lblColumnNumber_3.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_3.Location = New System.Drawing.Point(3, 44)
        Me.lblColumnNumber_3.Name = "lblColumnNumber_3"
        Me.lblColumnNumber_3.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_3.TabIndex = 7
        Me.lblColumnNumber_3.Text = "3"
        Me.lblColumnNumber_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_2
        '
        Me.lblColumnNumber_2.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_2.Location = New System.Drawing.Point(3, 22)
        Me.lblColumnNumber_2.Name = "lblColumnNumber_2"
        Me.lblColumnNumber_2.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_2.TabIndex = 6
        Me.lblColumnNumber_2.Text = "2"
        Me.lblColumnNumber_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColumnNumber_1
        '
        Me.lblColumnNumber_1.BackColor = System.Drawing.Color.Cornsilk
        Me.lblColumnNumber_1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblColumnNumber_1.Location = New System.Drawing.Point(3, 0)
        Me.lblColumnNumber_1.Name = "lblColumnNumber_1"
        Me.lblColumnNumber_1.Size = New System.Drawing.Size(45, 20)
        Me.lblColumnNumber_1.TabIndex = 5
        Me.lblColumnNumber_1.Text = "1"
        Me.lblColumnNumber_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SetupFPGA_BGA_Numbering
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(651, 787)
        Me.Controls.Add(Me.pnlDetails)
        Me.Controls.Add(Me.pnlHeaders)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.pnlPicture)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SetupFPGA_BGA_Numbering"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Setup FPGA / BGA Numbering"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.pnlPicture.ResumeLayout(False)
        Me.pnlPicture.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlHeaders.ResumeLayout(False)
        Me.pnlDetails.ResumeLayout(False)
        Me.pnlDetails_Right.ResumeLayout(False)
        Me.pnlDetails_Right.PerformLayout()
        Me.pnlDetails_Left.ResumeLayout(False)
        Me.pnlDetails_Left.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class

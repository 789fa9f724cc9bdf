<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetupComponentOrientation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetupComponentOrientation))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.pnlSetOrigin = New System.Windows.Forms.Panel()
        Me.grpChooseComponentOrigin = New System.Windows.Forms.GroupBox()
        Me.optOriginIsAtPin1OfComponent = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.optOriginIsAtCenterOfComponent = New System.Windows.Forms.RadioButton()
        Me.pboxOriginAtCenter = New System.Windows.Forms.PictureBox()
        Me.pnlChooseZeroDegreeOrientation = New System.Windows.Forms.Panel()
        Me.grpChooseZeroDegreeOrientation = New System.Windows.Forms.GroupBox()
        Me.optZeroDegrees_UpperRight = New System.Windows.Forms.RadioButton()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.optZeroDegrees_LowerRight = New System.Windows.Forms.RadioButton()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.optZeroDegrees_LowerLeft = New System.Windows.Forms.RadioButton()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.optZeroDegrees_UpperLeft = New System.Windows.Forms.RadioButton()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optOrientationDirection_Clockwise = New System.Windows.Forms.RadioButton()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.optOrientationDirection_Counterclockwise = New System.Windows.Forms.RadioButton()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnlSetOrigin.SuspendLayout()
        Me.grpChooseComponentOrigin.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxOriginAtCenter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlChooseZeroDegreeOrientation.SuspendLayout()
        Me.grpChooseZeroDegreeOrientation.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(341, 510)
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
        'pnlSetOrigin
        '
        Me.pnlSetOrigin.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlSetOrigin.Controls.Add(Me.grpChooseComponentOrigin)
        Me.pnlSetOrigin.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSetOrigin.Location = New System.Drawing.Point(10, 10)
        Me.pnlSetOrigin.Name = "pnlSetOrigin"
        Me.pnlSetOrigin.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlSetOrigin.Size = New System.Drawing.Size(487, 167)
        Me.pnlSetOrigin.TabIndex = 1
        '
        'grpChooseComponentOrigin
        '
        Me.grpChooseComponentOrigin.Controls.Add(Me.optOriginIsAtPin1OfComponent)
        Me.grpChooseComponentOrigin.Controls.Add(Me.PictureBox1)
        Me.grpChooseComponentOrigin.Controls.Add(Me.optOriginIsAtCenterOfComponent)
        Me.grpChooseComponentOrigin.Controls.Add(Me.pboxOriginAtCenter)
        Me.grpChooseComponentOrigin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpChooseComponentOrigin.ForeColor = System.Drawing.Color.Black
        Me.grpChooseComponentOrigin.Location = New System.Drawing.Point(10, 10)
        Me.grpChooseComponentOrigin.Name = "grpChooseComponentOrigin"
        Me.grpChooseComponentOrigin.Size = New System.Drawing.Size(467, 147)
        Me.grpChooseComponentOrigin.TabIndex = 0
        Me.grpChooseComponentOrigin.TabStop = False
        Me.grpChooseComponentOrigin.Text = "Choose Component Origin"
        '
        'optOriginIsAtPin1OfComponent
        '
        Me.optOriginIsAtPin1OfComponent.AutoSize = True
        Me.optOriginIsAtPin1OfComponent.Location = New System.Drawing.Point(239, 105)
        Me.optOriginIsAtPin1OfComponent.Name = "optOriginIsAtPin1OfComponent"
        Me.optOriginIsAtPin1OfComponent.Size = New System.Drawing.Size(101, 30)
        Me.optOriginIsAtPin1OfComponent.TabIndex = 3
        Me.optOriginIsAtPin1OfComponent.TabStop = True
        Me.optOriginIsAtPin1OfComponent.Text = "Origin is at Pin 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of Component"
        Me.optOriginIsAtPin1OfComponent.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(239, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 80)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'optOriginIsAtCenterOfComponent
        '
        Me.optOriginIsAtCenterOfComponent.AutoSize = True
        Me.optOriginIsAtCenterOfComponent.Location = New System.Drawing.Point(127, 105)
        Me.optOriginIsAtCenterOfComponent.Name = "optOriginIsAtCenterOfComponent"
        Me.optOriginIsAtCenterOfComponent.Size = New System.Drawing.Size(108, 30)
        Me.optOriginIsAtCenterOfComponent.TabIndex = 1
        Me.optOriginIsAtCenterOfComponent.TabStop = True
        Me.optOriginIsAtCenterOfComponent.Text = "Origin is at Center" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of Component"
        Me.optOriginIsAtCenterOfComponent.UseVisualStyleBackColor = True
        '
        'pboxOriginAtCenter
        '
        Me.pboxOriginAtCenter.Image = CType(resources.GetObject("pboxOriginAtCenter.Image"), System.Drawing.Image)
        Me.pboxOriginAtCenter.Location = New System.Drawing.Point(127, 19)
        Me.pboxOriginAtCenter.Name = "pboxOriginAtCenter"
        Me.pboxOriginAtCenter.Size = New System.Drawing.Size(100, 80)
        Me.pboxOriginAtCenter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxOriginAtCenter.TabIndex = 0
        Me.pboxOriginAtCenter.TabStop = False
        '
        'pnlChooseZeroDegreeOrientation
        '
        Me.pnlChooseZeroDegreeOrientation.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlChooseZeroDegreeOrientation.Controls.Add(Me.grpChooseZeroDegreeOrientation)
        Me.pnlChooseZeroDegreeOrientation.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlChooseZeroDegreeOrientation.Location = New System.Drawing.Point(10, 177)
        Me.pnlChooseZeroDegreeOrientation.Name = "pnlChooseZeroDegreeOrientation"
        Me.pnlChooseZeroDegreeOrientation.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlChooseZeroDegreeOrientation.Size = New System.Drawing.Size(487, 166)
        Me.pnlChooseZeroDegreeOrientation.TabIndex = 2
        '
        'grpChooseZeroDegreeOrientation
        '
        Me.grpChooseZeroDegreeOrientation.Controls.Add(Me.optZeroDegrees_UpperRight)
        Me.grpChooseZeroDegreeOrientation.Controls.Add(Me.PictureBox4)
        Me.grpChooseZeroDegreeOrientation.Controls.Add(Me.optZeroDegrees_LowerRight)
        Me.grpChooseZeroDegreeOrientation.Controls.Add(Me.PictureBox5)
        Me.grpChooseZeroDegreeOrientation.Controls.Add(Me.optZeroDegrees_LowerLeft)
        Me.grpChooseZeroDegreeOrientation.Controls.Add(Me.PictureBox2)
        Me.grpChooseZeroDegreeOrientation.Controls.Add(Me.optZeroDegrees_UpperLeft)
        Me.grpChooseZeroDegreeOrientation.Controls.Add(Me.PictureBox3)
        Me.grpChooseZeroDegreeOrientation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpChooseZeroDegreeOrientation.ForeColor = System.Drawing.Color.Black
        Me.grpChooseZeroDegreeOrientation.Location = New System.Drawing.Point(10, 10)
        Me.grpChooseZeroDegreeOrientation.Name = "grpChooseZeroDegreeOrientation"
        Me.grpChooseZeroDegreeOrientation.Size = New System.Drawing.Size(467, 146)
        Me.grpChooseZeroDegreeOrientation.TabIndex = 1
        Me.grpChooseZeroDegreeOrientation.TabStop = False
        Me.grpChooseZeroDegreeOrientation.Text = "Choose The Zero Degree Orientation"
        '
        'optZeroDegrees_UpperRight
        '
        Me.optZeroDegrees_UpperRight.AutoSize = True
        Me.optZeroDegrees_UpperRight.Location = New System.Drawing.Point(351, 105)
        Me.optZeroDegrees_UpperRight.Name = "optZeroDegrees_UpperRight"
        Me.optZeroDegrees_UpperRight.Size = New System.Drawing.Size(104, 30)
        Me.optZeroDegrees_UpperRight.TabIndex = 7
        Me.optZeroDegrees_UpperRight.TabStop = True
        Me.optZeroDegrees_UpperRight.Text = "Zero Degrees" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is at Upper Right"
        Me.optZeroDegrees_UpperRight.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(351, 19)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(100, 80)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 6
        Me.PictureBox4.TabStop = False
        '
        'optZeroDegrees_LowerRight
        '
        Me.optZeroDegrees_LowerRight.AutoSize = True
        Me.optZeroDegrees_LowerRight.Location = New System.Drawing.Point(239, 105)
        Me.optZeroDegrees_LowerRight.Name = "optZeroDegrees_LowerRight"
        Me.optZeroDegrees_LowerRight.Size = New System.Drawing.Size(104, 30)
        Me.optZeroDegrees_LowerRight.TabIndex = 5
        Me.optZeroDegrees_LowerRight.TabStop = True
        Me.optZeroDegrees_LowerRight.Text = "Zero Degrees" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is at Lower Right"
        Me.optZeroDegrees_LowerRight.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(239, 19)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(100, 80)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 4
        Me.PictureBox5.TabStop = False
        '
        'optZeroDegrees_LowerLeft
        '
        Me.optZeroDegrees_LowerLeft.AutoSize = True
        Me.optZeroDegrees_LowerLeft.Location = New System.Drawing.Point(127, 105)
        Me.optZeroDegrees_LowerLeft.Name = "optZeroDegrees_LowerLeft"
        Me.optZeroDegrees_LowerLeft.Size = New System.Drawing.Size(97, 30)
        Me.optZeroDegrees_LowerLeft.TabIndex = 3
        Me.optZeroDegrees_LowerLeft.TabStop = True
        Me.optZeroDegrees_LowerLeft.Text = "Zero Degrees" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is at Lower Left"
        Me.optZeroDegrees_LowerLeft.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(127, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 80)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'optZeroDegrees_UpperLeft
        '
        Me.optZeroDegrees_UpperLeft.AutoSize = True
        Me.optZeroDegrees_UpperLeft.Location = New System.Drawing.Point(15, 105)
        Me.optZeroDegrees_UpperLeft.Name = "optZeroDegrees_UpperLeft"
        Me.optZeroDegrees_UpperLeft.Size = New System.Drawing.Size(97, 30)
        Me.optZeroDegrees_UpperLeft.TabIndex = 1
        Me.optZeroDegrees_UpperLeft.TabStop = True
        Me.optZeroDegrees_UpperLeft.Text = "Zero Degrees" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is at Upper Left"
        Me.optZeroDegrees_UpperLeft.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(15, 19)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(100, 80)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(10, 343)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Size = New System.Drawing.Size(487, 151)
        Me.Panel1.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optOrientationDirection_Clockwise)
        Me.GroupBox1.Controls.Add(Me.PictureBox6)
        Me.GroupBox1.Controls.Add(Me.optOrientationDirection_Counterclockwise)
        Me.GroupBox1.Controls.Add(Me.PictureBox7)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(467, 131)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Choose Orientation Direction - To Go To 90 Degrees From Zero Degrees Rotate:"
        '
        'optOrientationDirection_Clockwise
        '
        Me.optOrientationDirection_Clockwise.AutoSize = True
        Me.optOrientationDirection_Clockwise.Location = New System.Drawing.Point(256, 105)
        Me.optOrientationDirection_Clockwise.Name = "optOrientationDirection_Clockwise"
        Me.optOrientationDirection_Clockwise.Size = New System.Drawing.Size(76, 17)
        Me.optOrientationDirection_Clockwise.TabIndex = 3
        Me.optOrientationDirection_Clockwise.TabStop = True
        Me.optOrientationDirection_Clockwise.Text = "ClockWise"
        Me.optOrientationDirection_Clockwise.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(239, 19)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(100, 80)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 2
        Me.PictureBox6.TabStop = False
        '
        'optOrientationDirection_Counterclockwise
        '
        Me.optOrientationDirection_Counterclockwise.AutoSize = True
        Me.optOrientationDirection_Counterclockwise.Location = New System.Drawing.Point(127, 105)
        Me.optOrientationDirection_Counterclockwise.Name = "optOrientationDirection_Counterclockwise"
        Me.optOrientationDirection_Counterclockwise.Size = New System.Drawing.Size(113, 17)
        Me.optOrientationDirection_Counterclockwise.TabIndex = 1
        Me.optOrientationDirection_Counterclockwise.TabStop = True
        Me.optOrientationDirection_Counterclockwise.Text = "CounterClockWise"
        Me.optOrientationDirection_Counterclockwise.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(127, 19)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(100, 80)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 0
        Me.PictureBox7.TabStop = False
        '
        'SetupComponentOrientation
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(507, 552)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlChooseZeroDegreeOrientation)
        Me.Controls.Add(Me.pnlSetOrigin)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SetupComponentOrientation"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Setup Component Orientation"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.pnlSetOrigin.ResumeLayout(False)
        Me.grpChooseComponentOrigin.ResumeLayout(False)
        Me.grpChooseComponentOrigin.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxOriginAtCenter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlChooseZeroDegreeOrientation.ResumeLayout(False)
        Me.grpChooseZeroDegreeOrientation.ResumeLayout(False)
        Me.grpChooseZeroDegreeOrientation.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents pnlSetOrigin As System.Windows.Forms.Panel
    Friend WithEvents grpChooseComponentOrigin As System.Windows.Forms.GroupBox
    Friend WithEvents optOriginIsAtPin1OfComponent As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents optOriginIsAtCenterOfComponent As System.Windows.Forms.RadioButton
    Friend WithEvents pboxOriginAtCenter As System.Windows.Forms.PictureBox
    Friend WithEvents pnlChooseZeroDegreeOrientation As System.Windows.Forms.Panel
    Friend WithEvents grpChooseZeroDegreeOrientation As System.Windows.Forms.GroupBox
    Friend WithEvents optZeroDegrees_UpperRight As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents optZeroDegrees_LowerRight As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents optZeroDegrees_LowerLeft As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents optZeroDegrees_UpperLeft As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optOrientationDirection_Clockwise As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents optOrientationDirection_Counterclockwise As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
End Class

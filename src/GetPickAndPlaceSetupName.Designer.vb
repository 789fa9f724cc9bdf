<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GetPickAndPlaceSetupName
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
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.pnlExistingPickAndPlaceSetupNames = New System.Windows.Forms.Panel()
        Me.lstExistingPickAndPlaceSetupNames = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEnterNewPickAndPlaceSetupName = New System.Windows.Forms.TextBox()
        Me.pnlBottom.SuspendLayout()
        Me.pnlExistingPickAndPlaceSetupNames.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnCancel)
        Me.pnlBottom.Controls.Add(Me.btnOK)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 494)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(435, 40)
        Me.pnlBottom.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(267, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(348, 5)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'pnlExistingPickAndPlaceSetupNames
        '
        Me.pnlExistingPickAndPlaceSetupNames.Controls.Add(Me.lstExistingPickAndPlaceSetupNames)
        Me.pnlExistingPickAndPlaceSetupNames.Controls.Add(Me.Label1)
        Me.pnlExistingPickAndPlaceSetupNames.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlExistingPickAndPlaceSetupNames.Location = New System.Drawing.Point(0, 0)
        Me.pnlExistingPickAndPlaceSetupNames.Name = "pnlExistingPickAndPlaceSetupNames"
        Me.pnlExistingPickAndPlaceSetupNames.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlExistingPickAndPlaceSetupNames.Size = New System.Drawing.Size(212, 494)
        Me.pnlExistingPickAndPlaceSetupNames.TabIndex = 2
        '
        'lstExistingPickAndPlaceSetupNames
        '
        Me.lstExistingPickAndPlaceSetupNames.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstExistingPickAndPlaceSetupNames.FormattingEnabled = True
        Me.lstExistingPickAndPlaceSetupNames.Location = New System.Drawing.Point(10, 23)
        Me.lstExistingPickAndPlaceSetupNames.Name = "lstExistingPickAndPlaceSetupNames"
        Me.lstExistingPickAndPlaceSetupNames.Size = New System.Drawing.Size(192, 461)
        Me.lstExistingPickAndPlaceSetupNames.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(185, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Existing Pick and Place Setup Names"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(218, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(194, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Enter New Pick and Place Setup Name"
        '
        'txtEnterNewPickAndPlaceSetupName
        '
        Me.txtEnterNewPickAndPlaceSetupName.Location = New System.Drawing.Point(218, 26)
        Me.txtEnterNewPickAndPlaceSetupName.Name = "txtEnterNewPickAndPlaceSetupName"
        Me.txtEnterNewPickAndPlaceSetupName.Size = New System.Drawing.Size(205, 20)
        Me.txtEnterNewPickAndPlaceSetupName.TabIndex = 0
        '
        'GetPickAndPlaceSetupName
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 534)
        Me.Controls.Add(Me.txtEnterNewPickAndPlaceSetupName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.pnlExistingPickAndPlaceSetupNames)
        Me.Controls.Add(Me.pnlBottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GetPickAndPlaceSetupName"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pick and Place Setup Names"
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlExistingPickAndPlaceSetupNames.ResumeLayout(False)
        Me.pnlExistingPickAndPlaceSetupNames.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents pnlExistingPickAndPlaceSetupNames As System.Windows.Forms.Panel
    Friend WithEvents lstExistingPickAndPlaceSetupNames As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEnterNewPickAndPlaceSetupName As System.Windows.Forms.TextBox
End Class

' Declares the designer-held members that the other partial file uses: the component container,
' the column pin-name text boxes 9 to 19, the Save As and Delete buttons, and backing fields for
' the row-or-column choice, the profile strings and the selected profile name.
Imports System.Collections.Specialized

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class SetupFPGA_BGA_Numbering
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtColumn_PinName_19 As TextBox
    Friend WithEvents txtColumn_PinName_18 As TextBox
    Friend WithEvents txtColumn_PinName_17 As TextBox
    Friend WithEvents txtColumn_PinName_16 As TextBox
    Friend WithEvents txtColumn_PinName_15 As TextBox
    Friend WithEvents txtColumn_PinName_14 As TextBox
    Friend WithEvents txtColumn_PinName_13 As TextBox
    Friend WithEvents txtColumn_PinName_12 As TextBox
    Friend WithEvents txtColumn_PinName_11 As TextBox
    Friend WithEvents txtColumn_PinName_10 As TextBox
    Friend WithEvents txtColumn_PinName_9 As TextBox
    Friend WithEvents btnSaveProfileAs As Button
    Friend WithEvents btnDeleteProfile As Button

    Private m_ColumnOrRowFirst As String

    ''' <summary>
    ''' Once the property is set, this is the caller's collection itself, not a copy.
    ''' </summary>
    Private m_FPGA_BGA_PinNumbering As StringCollection

    Private m_SelectedPinProfile As String

End Class

' Stores settings as independent read/write properties, each backed by one private field. There is
' a layer number for five kinds of layer on each of the top and bottom sides, plus three
' auto-convert switches and an animation switch. Four origin and orientation choices are kept as
' free text, along with pin-numbering data and a chosen profile. No property validates or derives
' anything, so a value read back is exactly the last one set, or the field's default if none was.
Imports System.Collections.Specialized
Public Class Setup
	''' <summary>
	''' Top-side layer numbers; all five default to 0 until set, and nothing here checks them
	''' against a range or against each other.
	''' </summary>
	Private m_SilkScreenLayer_Top As Integer = 0
	Private m_SolderPasteLayer_Top As Integer = 0
	Private m_StencilLayer_Top As Integer = 0
	Private m_SolderMaskLayer_Top As Integer = 0
	Private m_CopperLayer_Top As Integer = 0

	''' <summary>
	''' Bottom-side counterparts of the top fields, kept separately so each side can be set on its
	''' own; they also default to 0.
	''' </summary>
	Private m_SilkScreenLayer_Bottom As Integer = 0
	Private m_SolderPasteLayer_Bottom As Integer = 0
	Private m_StencilLayer_Bottom As Integer = 0
	Private m_SolderMaskLayer_Bottom As Integer = 0
	Private m_CopperLayer_Bottom As Integer = 0

	''' <summary>
	''' All four switches start False and change only through their setters.
	''' </summary>
	Private m_AutoConvertResistors As Boolean = False
	Private m_AutoConvertCapacitors As Boolean = False
	Private m_AutoConvertInductors As Boolean = False
	Private m_TurnConversionAnimationOff As Boolean = False

	''' <summary>
	''' These choices are plain strings that default to empty; any text is accepted, so matching
	''' against expected values is left to the code that reads them.
	''' </summary>
	Private m_ComponentOrigin As String = ""
	Private m_ZeroDegreeOrientation As String = ""
	Private m_OrientationDirection As String = ""
	Private m_ColumnOrRowFirst As String = ""

	''' <summary>
	''' Created with each instance, so the getter returns a usable collection unless a caller
	''' assigns Nothing through the setter.
	''' </summary>
	Private m_FPGA_BGA_PinNumbering As New StringCollection
	''' <summary>
	''' Set independently of FPGA_BGA_PinNumbering; nothing here ties the chosen profile to that
	''' collection's contents.
	''' </summary>
	Private m_SelectedPinProfile As String = ""
	Private m_ICType As String = ""


	Public Property SilkScreenLayer_Top() As Integer
		Get
			Return Me.m_SilkScreenLayer_Top
		End Get
		Set(ByVal value As Integer)
			Me.m_SilkScreenLayer_Top = value
		End Set
	End Property
	Public Property SolderPasteLayer_Top() As Integer
		Get
			Return Me.m_SolderPasteLayer_Top
		End Get
		Set(ByVal value As Integer)
			Me.m_SolderPasteLayer_Top = value
		End Set
	End Property
	Public Property StencilLayer_Top() As Integer
		Get
			Return Me.m_StencilLayer_Top
		End Get
		Set(ByVal value As Integer)
			Me.m_StencilLayer_Top = value
		End Set
	End Property
	Public Property SolderMaskLayer_Top() As Integer
		Get
			Return Me.m_SolderMaskLayer_Top
		End Get
		Set(ByVal value As Integer)
			Me.m_SolderMaskLayer_Top = value
		End Set
	End Property
	Public Property CopperLayer_Top() As Integer
		Get
			Return Me.m_CopperLayer_Top
		End Get
		Set(ByVal value As Integer)
			Me.m_CopperLayer_Top = value
		End Set
	End Property

	Public Property SilkScreenLayer_Bottom() As Integer
		Get
			Return Me.m_SilkScreenLayer_Bottom
		End Get
		Set(ByVal value As Integer)
			Me.m_SilkScreenLayer_Bottom = value
		End Set
	End Property
	Public Property SolderPasteLayer_Bottom() As Integer
		Get
			Return Me.m_SolderPasteLayer_Bottom
		End Get
		Set(ByVal value As Integer)
			Me.m_SolderPasteLayer_Bottom = value
		End Set
	End Property
	Public Property StencilLayer_Bottom() As Integer
		Get
			Return Me.m_StencilLayer_Bottom
		End Get
		Set(ByVal value As Integer)
			Me.m_StencilLayer_Bottom = value
		End Set
	End Property
	Public Property SolderMaskLayer_Bottom() As Integer
		Get
			Return Me.m_SolderMaskLayer_Bottom
		End Get
		Set(ByVal value As Integer)
			Me.m_SolderMaskLayer_Bottom = value
		End Set
	End Property
	Public Property CopperLayer_Bottom() As Integer
		Get
			Return Me.m_CopperLayer_Bottom
		End Get
		Set(ByVal value As Integer)
			Me.m_CopperLayer_Bottom = value
		End Set
	End Property

	Public Property AutoConvertResistors() As Boolean
		Get
			Return Me.m_AutoConvertResistors
		End Get
		Set(ByVal value As Boolean)
			Me.m_AutoConvertResistors = value
		End Set
	End Property
	Public Property AutoConvertCapacitors() As Boolean
		Get
			Return Me.m_AutoConvertCapacitors
		End Get
		Set(ByVal value As Boolean)
			Me.m_AutoConvertCapacitors = value
		End Set
	End Property
	Public Property AutoConvertInductors() As Boolean
		Get
			Return Me.m_AutoConvertInductors
		End Get
		Set(ByVal value As Boolean)
			Me.m_AutoConvertInductors = value
		End Set
	End Property
	Public Property TurnConversionAnimationOff() As Boolean
		Get
			Return Me.m_TurnConversionAnimationOff
		End Get
		Set(ByVal value As Boolean)
			Me.m_TurnConversionAnimationOff = value
		End Set
	End Property

	Public Property ComponentOrigin() As String
		Get
			Return Me.m_ComponentOrigin
		End Get
		Set(ByVal value As String)
			Me.m_ComponentOrigin = value
		End Set
	End Property
	Public Property ZeroDegreeOrientation() As String
		Get
			Return Me.m_ZeroDegreeOrientation
		End Get
		Set(ByVal value As String)
			Me.m_ZeroDegreeOrientation = value
		End Set
	End Property
	Public Property OrientationDirection() As String
		Get
			Return Me.m_OrientationDirection
		End Get
		Set(ByVal value As String)
			Me.m_OrientationDirection = value
		End Set
	End Property
	Public Property ColumnOrRowFirst() As String
		Get
			Return Me.m_ColumnOrRowFirst
		End Get
		Set(ByVal value As String)
			Me.m_ColumnOrRowFirst = value
		End Set
	End Property

	''' <summary>
	''' Returns the stored collection itself, so items added or removed through it change this
	''' Setup; the setter replaces the whole collection.
	''' </summary>
	Public Property FPGA_BGA_PinNumbering() As StringCollection
		Get
			Return Me.m_FPGA_BGA_PinNumbering
		End Get
		Set(ByVal value As StringCollection)
			Me.m_FPGA_BGA_PinNumbering = value
		End Set
	End Property
	Public Property SelectedPinProfile() As String
		Get
			Return Me.m_SelectedPinProfile
		End Get
		Set(ByVal value As String)
			Me.m_SelectedPinProfile = value
		End Set
	End Property
	Public Property ICType() As String
		Get
			Return Me.m_ICType
		End Get
		Set(ByVal value As String)
			Me.m_ICType = value
		End Set
	End Property
End Class

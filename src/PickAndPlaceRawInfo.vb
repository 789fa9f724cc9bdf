''' <summary>
''' Holds one row of a pick-and-place file as plain read/write properties with no validation.
''' PickAndPlaceParser fills REF, Location_X, Location_Y, ORIENTATION and SIDE from the columns a
''' PickAndPlaceSetup names, converting coordinates with a mil or mm suffix to the units CAM
''' reports. It sets FOOTPRINT only when a footprint column is given, so otherwise that stays empty.
''' A row is kept only if SIDE reads T, TOP, B or BOTTOM in any case. The parser sets no Size_X,
''' Size_Y, PartNumber, Index or TotalFootprintQty, so they keep 0, 0, empty, -1 and -1.
''' </summary>
Public Class PickAndPlaceRawInfo
	Private m_REF As String = ""
	Private m_Location_X As Double = 0#
	Private m_Location_Y As Double = 0#
	Private m_ORIENTATION As Double = 0#
	Private m_SIDE As String = ""
	Private m_FOOTPRINT As String = ""

	Private m_Size_X As Double = 0#
	Private m_Size_Y As Double = 0#

	Private m_PartNumber As String = ""
	Private m_Index As Integer = -1

	Private m_TotalFootprintQty As Integer = -1

	Public Property REF() As String
		Get
			Return m_REF
		End Get
		Set(ByVal Value As String)
			m_REF = Value
		End Set
	End Property

	Public Property Location_X() As Double
		Get
			Return m_Location_X
		End Get
		Set(ByVal Value As Double)
			m_Location_X = Value
		End Set
	End Property

	Public Property Location_Y() As Double
		Get
			Return m_Location_Y
		End Get
		Set(ByVal Value As Double)
			m_Location_Y = Value
		End Set
	End Property

	Public Property ORIENTATION() As Double
		Get
			Return m_ORIENTATION
		End Get
		Set(ByVal Value As Double)
			m_ORIENTATION = Value
		End Set
	End Property

	Public Property SIDE() As String
		Get
			Return m_SIDE
		End Get
		Set(ByVal Value As String)
			m_SIDE = Value
		End Set
	End Property
	Public Property FOOTPRINT() As String
		Get
			Return m_FOOTPRINT
		End Get
		Set(ByVal Value As String)
			m_FOOTPRINT = Value
		End Set
	End Property

	'Property that will have not appeared during the assembly default feature
	Public Property Size_X() As Double
		Get
			Return m_Size_X
		End Get
		Set(ByVal Value As Double)
			m_Size_X = Value
		End Set
	End Property
	Public Property Size_Y() As Double
		Get
			Return m_Size_Y
		End Get
		Set(ByVal Value As Double)
			m_Size_Y = Value
		End Set
	End Property
	Public Property PartNumber() As String
		Get
			Return m_PartNumber
		End Get
		Set(ByVal Value As String)
			m_PartNumber = Value
		End Set
	End Property
	Public Property Index() As Integer
		Get
			Return m_Index
		End Get
		Set(ByVal Value As Integer)
			m_Index = Value
		End Set
	End Property
	Public Property TotalFootprintQty() As Integer
		Get
			Return m_TotalFootprintQty
		End Get
		Set(ByVal Value As Integer)
			m_TotalFootprintQty = Value
		End Set
	End Property
End Class

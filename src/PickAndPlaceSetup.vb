''' <summary>
''' Describes the layout of a delimited pick-and-place file: which zero-based field holds each
''' value, the separator, and whether the first line is a header to skip. PickAndPlaceParser treats
''' an empty Name as no setup and takes one from the PickAndPlaceIdentify dialog instead. "Space" or
''' " " splits on spaces and drops empty fields. "Comma" or "," splits on commas, and any other
''' string splits on its first character; both keep empty fields, so "R5,,3" puts "3" at index 2.
''' Indexes default to -1, and a FootprintIndex of -1 means no footprint column. The parser never
''' reads PartNumberIndex, Header or FirstRow.
''' </summary>
Public Class PickAndPlaceSetup
	Private m_Name As String = ""
	Private m_Header As String = ""
	Private m_FirstRow As String = ""

	Private m_ReferenceIndex As Integer = -1
	Private m_XIndex As Integer = -1
	Private m_YIndex As Integer = -1
	Private m_OrientationIndex As Integer = -1
	Private m_SideIndex As Integer = -1
	Private m_PartNumberIndex As Integer = -1
	Private m_FootprintIndex As Integer = -1

	Private m_SeparationCharacter As String = ","

	Private m_HasHeaderRow As Boolean = True

	Public Property Name() As String
		Get
			Return Me.m_Name
		End Get
		Set(ByVal value As String)
			Me.m_Name = value
		End Set
	End Property
	Public Property Header() As String
		Get
			Return Me.m_Header
		End Get
		Set(ByVal value As String)
			Me.m_Header = value
		End Set
	End Property
	Public Property FirstRow() As String
		Get
			Return Me.m_FirstRow
		End Get
		Set(ByVal value As String)
			Me.m_FirstRow = value
		End Set
	End Property
	Public Property ReferenceIndex() As Integer
		Get
			Return Me.m_ReferenceIndex
		End Get
		Set(ByVal value As Integer)
			Me.m_ReferenceIndex = value
		End Set
	End Property
	Public Property XIndex() As Integer
		Get
			Return Me.m_XIndex
		End Get
		Set(ByVal value As Integer)
			Me.m_XIndex = value
		End Set
	End Property
	Public Property YIndex() As Integer
		Get
			Return Me.m_YIndex
		End Get
		Set(ByVal value As Integer)
			Me.m_YIndex = value
		End Set
	End Property
	Public Property OrientationIndex() As Integer
		Get
			Return Me.m_OrientationIndex
		End Get
		Set(ByVal value As Integer)
			Me.m_OrientationIndex = value
		End Set
	End Property
	Public Property SideIndex() As Integer
		Get
			Return Me.m_SideIndex
		End Get
		Set(ByVal value As Integer)
			Me.m_SideIndex = value
		End Set
	End Property
	Public Property FootprintIndex() As Integer
		Get
			Return Me.m_FootprintIndex
		End Get
		Set(ByVal value As Integer)
			Me.m_FootprintIndex = value
		End Set
	End Property
	Public Property PartNumberIndex() As Integer
		Get
			Return Me.m_PartNumberIndex
		End Get
		Set(ByVal value As Integer)
			Me.m_PartNumberIndex = value
		End Set
	End Property
	Public Property SeparationCharacter() As String
		Get
			Return Me.m_SeparationCharacter
		End Get
		Set(ByVal value As String)
			Me.m_SeparationCharacter = value
		End Set
	End Property
	Public Property HasHeaderRow() As Boolean
		Get
			Return Me.m_HasHeaderRow
		End Get
		Set(ByVal value As Boolean)
			Me.m_HasHeaderRow = value
		End Set
	End Property
End Class

' Wraps one collection of pick-and-place rows; the getter hands out the stored collection itself,
' and the setter swaps in another.
Imports System.Collections.ObjectModel

Public Class PickAndPlace
	Private m_PickAndPlaceInfo As New Collection(Of PickAndPlaceRawInfo)

	Public Property PickAndPlaceInfo() As Collection(Of PickAndPlaceRawInfo)
		Get
			Return Me.m_PickAndPlaceInfo
		End Get
		Set(ByVal value As Collection(Of PickAndPlaceRawInfo))
			Me.m_PickAndPlaceInfo = value
		End Set
	End Property
End Class

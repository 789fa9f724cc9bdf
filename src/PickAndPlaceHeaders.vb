''' <summary>
''' Carries a single title string, readable and settable only within this assembly.
''' </summary>
Public Class PickAndPlaceHeaders
	Private m_Title As String

	Friend Property Title() As String
		Get
			Return Me.m_Title
		End Get
		Set(ByVal value As String)
			Me.m_Title = value
		End Set
	End Property
End Class

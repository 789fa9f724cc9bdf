Imports System.Collections.ObjectModel
Imports PentaLogix

''' <summary>
''' Turns raw pick-and-place lines into top and bottom row lists, using a saved column setup or one
''' the user picks.
''' </summary>
Public Class PickAndPlaceParser
	Private strMessage As String = ""
	Private strCaption As String = ""
	''' <summary>
	''' Copied from the culture name when the parser is built, so later thread culture changes do
	''' not affect number parsing here.
	''' </summary>
	Private ciCurrentCulture As New System.Globalization.CultureInfo(System.Globalization.CultureInfo.CurrentCulture.Name)
	Private GC As New GlobalizationClasses()

	Private m_PickAndPlaceInfo_Original_Top As New Collection(Of PickAndPlaceRawInfo)
	Private m_PickAndPlaceInfo_Original_Bottom As New Collection(Of PickAndPlaceRawInfo)
	Private m_PickAndPlaceInfo As New Collection(Of PickAndPlaceRawInfo)
	Private m_PickAndPlaceHeaders As New Collection(Of String)

	''' <summary>
	''' Must be set before a coordinate with a mil or mm suffix is parsed, since Convert2Double
	''' reads its Units.
	''' </summary>
	Private m_CAM As ViewMatePro.Tool = Nothing

	Public Property PickAndPlaceInfo_Original_Top() As Collection(Of PickAndPlaceRawInfo)
		Get
			Return Me.m_PickAndPlaceInfo_Original_Top
		End Get
		Set(ByVal value As Collection(Of PickAndPlaceRawInfo))
			Me.m_PickAndPlaceInfo_Original_Top = value
		End Set
	End Property
	Public Property PickAndPlaceInfo_Original_Bottom() As Collection(Of PickAndPlaceRawInfo)
		Get
			Return Me.m_PickAndPlaceInfo_Original_Bottom
		End Get
		Set(ByVal value As Collection(Of PickAndPlaceRawInfo))
			Me.m_PickAndPlaceInfo_Original_Bottom = value
		End Set
	End Property

	Public Property PickAndPlaceInfo() As Collection(Of PickAndPlaceRawInfo)
		Get
			Return Me.m_PickAndPlaceInfo
		End Get
		Set(ByVal value As Collection(Of PickAndPlaceRawInfo))
			Me.m_PickAndPlaceInfo = value
		End Set
	End Property

	Public Property CAM() As ViewMatePro.Tool
		Get
			Return Me.m_CAM
		End Get
		Set(ByVal value As ViewMatePro.Tool)
			Me.m_CAM = value
		End Set
	End Property
	''' <summary>
	''' Returns "OK", "Cancel" when the column dialog is dismissed, or "Error" at the first bad row;
	''' rows added before an error stay in the lists.
	''' </summary>
	Public Function ParsePickAndPlaceFileContents(ByVal cstrPickAndPlaceFileContents As Collection(Of String), ByVal PPS As PickAndPlaceSetup) As String
		'Make certain the ORIGINAL collections are empty
		If (Me.PickAndPlaceInfo_Original_Top.Count <> 0) Then
			Me.PickAndPlaceInfo_Original_Top.Clear()
		End If

		If (Me.PickAndPlaceInfo_Original_Bottom.Count <> 0) Then
			Me.PickAndPlaceInfo_Original_Bottom.Clear()
		End If

		Dim strReturnCode As String = "OK"

		Dim intREFIndex As Integer = PPS.ReferenceIndex
		Dim intXIndex As Integer = PPS.XIndex
		Dim intYIndex As Integer = PPS.YIndex
		Dim intOrientationIndex As Integer = PPS.OrientationIndex
		Dim intSideIndex As Integer = PPS.SideIndex
		Dim intFootprintIndex As Integer = PPS.FootprintIndex

		Dim intStartThisLoopAt As Integer

		' An empty Name means no saved layout, so the user picks columns and every index is
		' re-read from the dialog's setup.
		If (PPS.Name = "") Then
			Dim dlgIdentifier As New PickAndPlaceIdentify()
			dlgIdentifier.PickAndPlaceContents = cstrPickAndPlaceFileContents
			Dim dlrResult As DialogResult = dlgIdentifier.ShowDialog

			If (dlrResult = Windows.Forms.DialogResult.OK) Then
				PPS = dlgIdentifier.PPS

				intREFIndex = PPS.ReferenceIndex
				intXIndex = PPS.XIndex
				intYIndex = PPS.YIndex
				intOrientationIndex = PPS.OrientationIndex
				intSideIndex = PPS.SideIndex
				intFootprintIndex = PPS.FootprintIndex
			Else
				Return "Cancel"
			End If
		End If

		intStartThisLoopAt = 0
		If (PPS.HasHeaderRow = True) Then
			intStartThisLoopAt = 1
		End If

		For i As Integer = intStartThisLoopAt To cstrPickAndPlaceFileContents.Count - 1
			If (cstrPickAndPlaceFileContents(i) <> vbNullString) Then
				Dim delimiter As Char
				' The setup may name the separator ("Space", "Comma") or hold the character
				' itself; any other string goes through CChar.
				Select Case PPS.SeparationCharacter
					Case "Space", " "
						delimiter = " "c
					Case "Comma", ","
						delimiter = ","c
					Case Else
						delimiter = CChar(PPS.SeparationCharacter)
				End Select

				Dim RawData() As String = cstrPickAndPlaceFileContents(i).Split(delimiter)

				' Only a space separator drops empty fields, which runs of spaces give. Other
				' separators keep them, as PickAndPlaceIdentify counts its columns: "R1,,10,20"
				' split on comma has "" at index 1 and "10" at index 2.
				Dim NonNullData As New Collection(Of String)

				For j As Integer = 0 To RawData.GetUpperBound(0)
					If (RawData(j).Trim <> "" OrElse delimiter <> " "c) Then
						NonNullData.Add(RawData(j).Trim)
					End If
				Next

				Dim PNPData As New PickAndPlaceRawInfo
				' A column index of -1 or past the end throws here and lands in the Catch.
				Try
					PNPData.REF = NonNullData.Item(intREFIndex)
					PNPData.Location_X = Me.Convert2Double(NonNullData.Item(intXIndex))
					PNPData.Location_Y = Me.Convert2Double(NonNullData.Item(intYIndex))
					PNPData.ORIENTATION = GC.c2dbl(NonNullData.Item(intOrientationIndex), Me.ciCurrentCulture)
					PNPData.SIDE = NonNullData.Item(intSideIndex)

					' -1 means the file has no footprint column; FOOTPRINT then stays "".
					If (intFootprintIndex = -1) Then
					Else
						PNPData.FOOTPRINT = NonNullData.Item(intFootprintIndex)
					End If

					' Side is matched case-insensitively; a row with any other side value is
					' dropped without an error.
					Select Case (PNPData.SIDE.ToUpper)
						Case "T", "TOP"
							Me.PickAndPlaceInfo_Original_Top.Add(PNPData)
						Case "B", "BOTTOM"
							Me.PickAndPlaceInfo_Original_Bottom.Add(PNPData)
					End Select
				Catch ex As Exception
					' Errors on a row whose REF is "$" are ignored and the loop goes on to later
					' rows. Row numbers shown are 1-based and count the header row.
					If (PNPData.REF <> "$") Then
						'$ is often used in pick and place files to denote the end of the file
						Windows.Forms.MessageBox.Show(ex.Message & vbCrLf & vbCrLf & "Error found at row number " & (i + 1).ToString & ".", "Error in Pick and Place File", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)

						PNPData.REF = "Error"
						Return "Error"
					End If
				End Try
			End If
		Next

		Return strReturnCode
	End Function
	''' <summary>
	''' Parses a coordinate; a plain number is returned as read, while a mil or mm suffix converts
	''' it into the CAM viewer's units.
	''' </summary>
	Private Function Convert2Double(ByVal strDoubleToConvert As String) As Double
		Dim dblReturn As Double = -1000D

		Try
			dblReturn = GC.c2dbl(strDoubleToConvert, Me.ciCurrentCulture)
			' An infinite result is not taken as a number and falls through to suffix handling.
			If (dblReturn <> Double.PositiveInfinity) Then
				Return dblReturn
			End If
		Catch ex As Exception

		End Try

		'This is *not* a pure number or number with units extension
		Dim charArray As Char() = strDoubleToConvert.ToCharArray
		strDoubleToConvert = ""

		'There are some units that need to be removed in order to convert
		'to double; however, there should also be built in logic for 
		'converting these cases when they are encountered
		For i As Integer = 0 To charArray.GetUpperBound(0)
			If (charArray(i) <> Chr(34)) Then 'Inch remover
				strDoubleToConvert += charArray(i)
			End If
		Next

		Dim TestChars As Char() = strDoubleToConvert.ToCharArray

		'Loop through the characters in the string of data and see if it
		'has a unit extension on a number of some kind
		'Ex: 102th, 12310nm, 192.192mm(or any other unit extension)
		For i As Integer = 0 To TestChars.GetUpperBound(0)
			'If this is not a number, but is not punctuation, 
			If (Char.IsNumber(TestChars(i)) = False AndAlso Char.IsPunctuation(TestChars(i)) = False) Then
				'Then we have something that might have a units extension
				'Extract the units and gather just the number
				Dim ChopIntoPieces As String() = strDoubleToConvert.Split(TestChars(i))
				' The suffix is everything from the first character that is neither digit nor
				' punctuation. Minus and decimal point count as punctuation, so "-1.5mm" splits at
				' "m". Matching is exact and case-sensitive, so "MM" or " mm" reach Case Else.
				Dim ExtractedWordsLetters As String = strDoubleToConvert.Substring(i)

				dblReturn = GC.c2dbl(ChopIntoPieces(0).Trim, Me.ciCurrentCulture)
				'Do we have a mm or mil extension?

				Select Case (ExtractedWordsLetters)
					Case "mil"
						'Return in inches
						Dim strUnits As String = CAM.Units
						' Example: "100mil" gives 0.1 inch, 2.54 mm or 0.254 cm; an unlisted
						' CAM unit leaves the value unchanged.
						Select Case strUnits
							Case "inch"
								'VM Pro is in inches
								dblReturn /= 1000.0

							Case "mil"
								'VM Pro is in mils

							Case "cm"
								'VM Pro is in centimeters
								dblReturn *= 0.00254
							Case "mm"
								'VM Pro is in mm
								dblReturn *= 0.0254
						End Select

						Return dblReturn

					Case "mm"
						'Return in millimeters
						Dim strUnits As String = CAM.Units
						' Example: "2.54mm" gives 0.1 inch, 100 mil or 0.254 cm; an unlisted
						' CAM unit leaves the value unchanged.
						Select Case strUnits
							Case "inch"
								'VM Pro is in inches
								dblReturn /= 25.4

							Case "mil"
								'VM Pro is in mils
								dblReturn *= 39.37007874015748#

							Case "cm"
								'VM Pro is in centimeters
								dblReturn /= 10.0#

							Case "mm"
								'VM Pro is in mm
						End Select

						Return dblReturn
					Case Else
						MessageBox.Show("Additional cases need to be handled in PickAndPlaceParser; Convert2Double", "Alert to Programmer!", MessageBoxButtons.OK, MessageBoxIcon.Error)
				End Select

			End If
		Next

		' Reached when no mil or mm suffix matched, so the text is no coordinate; the row is
		' reported as an error.
		Throw New InvalidNumberFormatException()
	End Function
End Class

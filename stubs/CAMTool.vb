' Stand-in for the running CAM program behind the COM tools, which can't be had here (see
' README.md). It runs in process and does the program's part for real on a board of pads: every
' tool object shares one document, read when the first one is made from the *.gbr files in the
' folder that the environment variable CAM_BOARD names, one layer a file in file-name order. Nothing
' is drawn: a renderer isn't rebuilt.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions

Namespace CAMStandIn
    ''' <summary>
    ''' One flashed pad: its centre and the D code of its aperture.
    ''' </summary>
    Public Class Flash
        Public X As Double
        Public Y As Double
        Public DCode As Integer
    End Class

    ''' <summary>
    ''' An aperture: "C" with Width the diameter, or "R" and "O" with Width and Height. Two are Equal
    ''' when their shape and sizes are.
    ''' </summary>
    Public Structure Aperture
        Public Shape As String
        Public Width As Double
        Public Height As Double
    End Structure

    Public Class Layer
        Public Name As String
        Public Flashes As New List(Of Flash)
    End Class

    Public Class CAMTool
        Implements ILinkedTool

        Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
        Private Shared Layers As List(Of Layer) = Nothing
        Private Shared ReadOnly Apertures As New Dictionary(Of Integer, Aperture)
        Private Shared ReadOnly Selection As New List(Of Flash)
        Private Shared ReadOnly VisibleLayers As New List(Of Integer)
        Private Shared m_Units As String = "inch"

        ' One running program: its cursor, current layer and modes are the same for every tool.
        Public Shared Property CursorX As Double = 0
        Public Shared Property CursorY As Double = 0
        Public Shared Property CurrentLayer As Integer = 1
        ''' <summary>
        ''' 1: selections work on the current layer only; 0: on the visible layers.
        ''' </summary>
        Public Shared Property OnlyCurrentLayer As Integer = 0
        ''' <summary>
        ''' Kept and read back; ZoomOnFrame draws nothing.
        ''' </summary>
        Public Shared Property Frame As String = ""
        Public Shared Property CrosshairDragged As Integer = 0
        Public Shared Property MessagesMode As String = "Interactive"

        Public Sub New()
            If Layers Is Nothing Then ReadBoard(Environment.GetEnvironmentVariable("CAM_BOARD"))
        End Sub

        Private Shared Sub ReadBoard(ByVal strFolder As String)
            Layers = New List(Of Layer)
            If String.IsNullOrEmpty(strFolder) OrElse Not Directory.Exists(strFolder) Then Return
            Dim astrFiles() As String = Directory.GetFiles(strFolder, "*.gbr")
            Array.Sort(astrFiles, StringComparer.Ordinal)
            For Each strFile As String In astrFiles
                Dim L As New Layer With {.Name = Path.GetFileNameWithoutExtension(strFile)}
                ReadGerber(File.ReadAllText(strFile), L)
                Layers.Add(L)
                VisibleLayers.Add(Layers.Count)
            Next
        End Sub

        ''' <summary>
        ''' RS-274X, only what a board of pads needs: units, coordinate format, C, R and O
        ''' apertures, aperture selection and flashes. Other commands are skipped. The board has one
        ''' aperture table: a number that an earlier file holds with another aperture gets a free
        ''' number for this file's pads, and a number the file selects without defining it is kept.
        ''' </summary>
        Private Shared Sub ReadGerber(ByVal strText As String, ByVal L As Layer)
            Dim intDecimals As Integer = 4
            Dim intDCode As Integer = -1
            Dim FileNumbers As New Dictionary(Of Integer, Integer)
            For Each M As Match In Regex.Matches(strText, "%([^%]*)%|([^*%]+)\*")
                Dim astrCommands() As String = If(M.Groups(1).Success, M.Groups(1).Value.Split("*"c), {M.Groups(2).Value})
                For Each strRaw As String In astrCommands
                    Dim strCommand As String = Regex.Replace(strRaw, "\s", "")
                    Dim F As Match = Regex.Match(strCommand, "^FS[LTAI]*X\d(\d)Y\d\d")
                    Dim A As Match = Regex.Match(strCommand, "^ADD(\d+)([CRO]),([\d.]+)(?:X([\d.]+))?")
                    Dim D As Match = Regex.Match(strCommand, "^(?:G54)?D(\d+)$")
                    Dim P As Match = Regex.Match(strCommand, "^X([+-]?\d+)Y([+-]?\d+)D0?3$")
                    If strCommand = "MOIN" Then
                        m_Units = "inch"
                    ElseIf strCommand = "MOMM" Then
                        m_Units = "mm"
                    ElseIf F.Success Then
                        intDecimals = CInt(F.Groups(1).Value)
                    ElseIf A.Success Then
                        Dim dblWidth As Double = Double.Parse(A.Groups(3).Value, Inv)
                        Dim NewAperture As New Aperture With {.Shape = A.Groups(2).Value, .Width = dblWidth,
                            .Height = If(A.Groups(4).Success, Double.Parse(A.Groups(4).Value, Inv), dblWidth)}
                        Dim intNumber As Integer = CInt(A.Groups(1).Value)
                        FileNumbers(intNumber) = If(Apertures.ContainsKey(intNumber) AndAlso Not Apertures(intNumber).Equals(NewAperture), Apertures.Keys.Max + 1, intNumber)
                        Apertures(FileNumbers(intNumber)) = NewAperture
                    ElseIf D.Success AndAlso CInt(D.Groups(1).Value) >= 10 Then
                        intDCode = CInt(D.Groups(1).Value)
                        If FileNumbers.ContainsKey(intDCode) Then intDCode = FileNumbers(intDCode)
                    ElseIf P.Success Then
                        L.Flashes.Add(New Flash With {.X = CLng(P.Groups(1).Value) / 10 ^ intDecimals,
                                                      .Y = CLng(P.Groups(2).Value) / 10 ^ intDecimals, .DCode = intDCode})
                    End If
                Next
            Next
        End Sub

        Private Shared Function Num(ByVal dblValue As Double) As String
            Return Math.Round(dblValue, 6).ToString(Inv)
        End Function

        ''' <summary>
        ''' The pads that selections work on: the current layer's, or the visible layers'.
        ''' </summary>
        Private Shared Function PadsWithinReach() As List(Of Flash)
            Dim cPads As New List(Of Flash)
            For n As Integer = 1 To Layers.Count
                If If(OnlyCurrentLayer <> 0, n = CurrentLayer, VisibleLayers.Contains(n)) Then cPads.AddRange(Layers(n - 1).Flashes)
            Next
            Return cPads
        End Function

        Private Shared Sub SelectPads(ByVal strMode As String, ByVal cPads As IEnumerable(Of Flash))
            If strMode = "New" Then Selection.Clear()
            For Each P As Flash In cPads
                If Not Selection.Contains(P) Then Selection.Add(P)
            Next
        End Sub

        Public Sub Minimize(ByVal Flag As Integer) Implements ILinkedTool.Minimize
        End Sub

        ''' <summary>
        ''' The stand-in runs in this process, so its id is this process's.
        ''' </summary>
        Public Function GetProcessID() As Integer Implements ILinkedTool.GetProcessID
            Return Process.GetCurrentProcess.Id
        End Function

        Public ReadOnly Property Units As String Implements ILinkedTool.Units
            Get
                Return m_Units
            End Get
        End Property

        Public Function GetHighestLoadedLayer() As Integer
            Return Layers.Count
        End Function

        Public Function LayerName(ByVal intLayer As Integer) As String
            If intLayer < 1 OrElse intLayer > Layers.Count Then Return ""
            Return Layers(intLayer - 1).Name
        End Function

        ''' <summary>
        ''' Takes "3", "2-5" or "1,4".
        ''' </summary>
        Public Sub MakeOnlyVisibleLayers(ByVal strLayers As String)
            VisibleLayers.Clear()
            For Each strPart As String In strLayers.Split(","c)
                Dim astrEnds() As String = strPart.Split("-"c)
                Dim intFirst As Integer = CInt(astrEnds(0).Trim)
                Dim intLast As Integer = CInt(astrEnds(astrEnds.Length - 1).Trim)
                For n As Integer = Math.Min(intFirst, intLast) To Math.Max(intFirst, intLast)
                    VisibleLayers.Add(n)
                Next
            Next
        End Sub

        ''' <summary>
        ''' Selects the pad nearest the cursor and moves the cursor to its centre.
        ''' </summary>
        Public Sub SelectClosest(ByVal strMode As String)
            SelectClosestAndInfo(strMode)
        End Sub

        Public Function SelectClosestAndInfo(ByVal strMode As String) As String
            Dim Closest As Flash = Nothing
            For Each P As Flash In PadsWithinReach()
                If Closest Is Nothing OrElse (P.X - CursorX) ^ 2 + (P.Y - CursorY) ^ 2 < (Closest.X - CursorX) ^ 2 + (Closest.Y - CursorY) ^ 2 Then Closest = P
            Next
            If Closest Is Nothing Then Return ""
            SelectPads(strMode, {Closest})
            CursorX = Closest.X
            CursorY = Closest.Y
            Return "Flash,D" & Closest.DCode.ToString & "," & Num(Closest.X) & "," & Num(Closest.Y)
        End Function

        ''' <summary>
        ''' Selects the pads whose centres lie in the window.
        ''' </summary>
        Public Sub [Select](ByVal strMode As String, ByVal X1 As Double, ByVal Y1 As Double, ByVal X2 As Double, ByVal Y2 As Double)
            Const Tolerance As Double = 0.000000001
            SelectPads(strMode, PadsWithinReach().Where(Function(P) P.X >= Math.Min(X1, X2) - Tolerance AndAlso P.X <= Math.Max(X1, X2) + Tolerance AndAlso
                                                                     P.Y >= Math.Min(Y1, Y2) - Tolerance AndAlso P.Y <= Math.Max(Y1, Y2) + Tolerance))
        End Sub

        Public Sub SelectGlobalEx(ByVal strMode As String)
            SelectPads(strMode, PadsWithinReach())
        End Sub

        ''' <summary>
        ''' "" when nothing is selected, else "lines,arcs,flashes".
        ''' </summary>
        Public Function GetSelectionElementCounts() As String
            If Selection.Count = 0 Then Return ""
            Return "0,0," & Selection.Count.ToString
        End Function

        ''' <summary>
        ''' "minX,minY,maxX,maxY" of the selected pads' outlines, "" when nothing is selected.
        ''' </summary>
        Public Function GetSelectionDimensions(ByVal Flag1 As Integer, ByVal Flag2 As Integer) As String
            If Selection.Count = 0 Then Return ""
            Dim dblMinX As Double = Double.MaxValue, dblMinY As Double = Double.MaxValue
            Dim dblMaxX As Double = Double.MinValue, dblMaxY As Double = Double.MinValue
            For Each P As Flash In Selection
                Dim A As Aperture = Apertures(P.DCode)
                dblMinX = Math.Min(dblMinX, P.X - A.Width / 2)
                dblMinY = Math.Min(dblMinY, P.Y - A.Height / 2)
                dblMaxX = Math.Max(dblMaxX, P.X + A.Width / 2)
                dblMaxY = Math.Max(dblMaxY, P.Y + A.Height / 2)
            Next
            Return Num(dblMinX) & "," & Num(dblMinY) & "," & Num(dblMaxX) & "," & Num(dblMaxY)
        End Function

        Public Function DCodeShape(ByVal intDCode As Integer) As String
            If Not Apertures.ContainsKey(intDCode) Then Return ""
            Dim A As Aperture = Apertures(intDCode)
            If A.Shape = "C" Then Return "C,D=" & Num(A.Width)
            Return A.Shape & ",X=" & Num(A.Width) & ",Y=" & Num(A.Height)
        End Function

        ''' <summary>
        ''' Copies the selection onto layer n, making the layer when it is new.
        ''' </summary>
        Public Sub ReplicateSelected(ByVal intLayer As Integer)
            Do While Layers.Count < intLayer
                Layers.Add(New Layer With {.Name = "Layer" & (Layers.Count + 1).ToString})
            Loop
            For Each P As Flash In Selection
                Layers(intLayer - 1).Flashes.Add(New Flash With {.X = P.X, .Y = P.Y, .DCode = P.DCode})
            Next
        End Sub

        Public Sub DeleteSelected()
            For Each L As Layer In Layers
                L.Flashes.RemoveAll(Function(P) Selection.Contains(P))
            Next
            Selection.Clear()
        End Sub

        Public Sub LayerDelete(ByVal intLayer As Integer, ByVal strWhat As String, ByVal Flag As Integer)
            If intLayer < 1 OrElse intLayer > Layers.Count Then Return
            Selection.RemoveAll(Function(P) Layers(intLayer - 1).Flashes.Contains(P))
            Layers.RemoveAt(intLayer - 1)
            VisibleLayers.Remove(intLayer)
        End Sub

        Public Sub ZoomOnFrame()
        End Sub
    End Class
End Namespace

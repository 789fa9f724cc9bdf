' Converts between strings and doubles under a given culture and appends tagged entries to a daily
' log file for the add-on selected by the shared CurrentAddon property. Log2File takes the folder
' name and file prefix from the appPrefixFile entry for CurrentAddon, serializes writes with a
' named mutex, then prunes old log files. Its file and mutex failures are swallowed rather than
' raised to the caller.
Option Strict On

Imports System.IO

Public Class GlobalizationClasses
    ''' <summary>
    ''' Shared across all instances, so setting it once selects the log folder and file prefix that
    ''' every later Log2File call uses.
    ''' </summary>
    Public Shared Property CurrentAddon As AddonType = AddonType.EMSMAGICIAN

    Private Shared ReadOnly _logLock As New Object()
    ''' <summary>
    ''' Maps each add-on to a tuple of its log folder name (Item1) and log file name prefix (Item2).
    ''' </summary>
    Private appPrefixFile As New Dictionary(Of AddonType, Tuple(Of String, String)) From {
        {AddonType.EMSMAGICIAN, Tuple.Create("EMS Magician", "EMS-Magician_")},
        {AddonType.SMARTDFM, Tuple.Create("Smart DFM", "Smart-DFM_")},
        {AddonType.PCBNAVIGATOR, Tuple.Create("PCB Navigator", "PCB-Navigator_")},
        {AddonType.LAYERORGANIZER, Tuple.Create("Layer Organizer", "Layer-Organizer_")},
        {AddonType.PANELIZER, Tuple.Create("Panelizer", "Panelizer_")},
        {AddonType.QUICKDFM, Tuple.Create("Quick DFM", "Quick-DFM_")},
        {AddonType.ThreeDAssembly, Tuple.Create("3D Assembly", "3D-Assembly_")}
    }

    Public Function c2dbl(strDoubleToConvert As String, ciCI As System.Globalization.CultureInfo) As Double
        Dim bConversionSuccess As Boolean = True
        Dim bValueIsValid As Boolean = False

        Validator.ValidateDecimalFormat(strDoubleToConvert, ciCI)
        ' NumberStyles.Number accepts group separators and a sign, so with de-DE the text
        ' "1.234,5" yields 1234.5.
        bValueIsValid = Double.TryParse(strDoubleToConvert, Globalization.NumberStyles.Number, ciCI, c2dbl)

        If bValueIsValid = False Then
            ' Unparseable text returns positive infinity instead of throwing, so callers must test
            ' for that value.
            c2dbl = Double.PositiveInfinity
        ElseIf bValueIsValid = bConversionSuccess Then
            'no need to do anything here since conversion was successful and c2dbl contains the converted value to be returned at the end of the function
        End If


    End Function
    Public Function dbl2c(doubleToConvert As Double, ciCI As System.Globalization.CultureInfo) As String

        Return dbl2c(doubleToConvert, ciCI, 4)
    End Function

    Public Function dbl2c(doubleToConvert As Double, ciCI As System.Globalization.CultureInfo, decimals As Integer) As String
        ' Fixed-point format with the given number of decimals, so 3.14159 with four decimals and
        ' the invariant culture gives "3.1416".
        Return doubleToConvert.ToString("F" & decimals.ToString(), ciCI)
    End Function

    Public Sub Log2File(Tag As String, Message As String, Description As String)
        Dim appFolderName As String = appPrefixFile(CurrentAddon).Item1
        Dim appFilePrefix As String = appPrefixFile(CurrentAddon).Item2
        Dim logFolderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\TeldeVan\" & appFolderName & "\Log"
        ' One file per day, named prefix plus yyyy-MM-dd, so entries written on the same day
        ' append to the same file.
        Dim logFile = logFolderPath & "\" & appFilePrefix & DateTime.Now.ToString("yyyy-MM-dd") & ".log"

        Try
            Directory.CreateDirectory(logFolderPath)
        Catch ex As Exception
        End Try

        ' A null or empty Tag skips writing but still runs the cleanup below.
        If Not String.IsNullOrEmpty(Tag) Then
            ' Use a named mutex instead of lock
            Dim mutexName As String = "Local\TeldeVan_Log_" & appFolderName & "_" & appFilePrefix
            Using logMutex As New Threading.Mutex(False, mutexName)
                Dim acquired As Boolean = False
                Try
                    Try
                        logMutex.WaitOne()
                        acquired = True
                    Catch ex As Threading.AbandonedMutexException
                        ' An abandoned mutex still passes ownership to this thread, so it must
                        ' also be released in Finally.
                        acquired = True
                    End Try

                    ' FileShare.Read lets other readers open the log while this entry is written.
                    Using writer As New StreamWriter(File.Open(logFile, FileMode.Append, FileAccess.Write, FileShare.Read))
                        writer.WriteLine(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " [" & Tag.ToUpper() & "]: " & Message)
                        writer.WriteLine(Description)
                    End Using

                Catch ex As Exception
                Finally
                    If acquired Then
                        logMutex.ReleaseMutex()
                    End If
                End Try
            End Using
        End If

        Try
            ' Keep only 10 files
            Dim files = New DirectoryInfo(logFolderPath).GetFiles(appFilePrefix & "*.log")
            If files.Length > 10 Then
                Array.Sort(files, Function(x, y) DateTime.Compare(x.LastWriteTime, y.LastWriteTime))
                ' With files sorted oldest first, deleting indices 0 through Length-11 keeps the
                ' ten newest; with 13 files, indices 0 to 2 are deleted.
                For i As Integer = 0 To files.Length - 11
                    Try
                        files(i).Delete()
                    Catch ex As Exception
                    End Try
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class

' Creates a 64-bit CAMMaster tool through COM and checks that its process can be brought to the
' front. StartCAM records the tool's process ID and gives it to LinkUp on a separate instance.
' LinkUp either activates that process and returns its ID, or kills it, starts its executable
' again and returns the new ID, which is -1 if that fails. A returned ID different from the
' recorded one makes StartCAM create a new AccessCAM and tool object.
Imports PentaLogix.COMConnect
Imports System.Collections.ObjectModel
Imports System.Text
Imports System

Public Class LinkToCAMMaster64
    Private AC As New AccessCAM
    Private CAM As CAMMaster64.ToolClass = Nothing

    Private IsTrue As Integer = 1
    Private IsFalse As Integer = 0

    Private intCAMProcessID As Integer = 0

    Private textEncoding As Encoding = Encoding.UTF8

    Private cstrCAMProcesses As New Collection(Of Process)

    Friend Function StartCAM() As CAMMaster64.ToolClass
        CAM = New CAMMaster64.ToolClass
        CAM.Minimize(Me.IsFalse)

        ' This ID is what LinkUp must return unchanged for StartCAM to keep the tool it just
        ' created.
        Me.intCAMProcessID = CAM.GetProcessID
        Try
            Dim LinkTo As New LinkToCAMMaster64

            'Does the current instance of CAM, respond to Me.IntCAMProcessID
            If (LinkTo.LinkUp(intCAMProcessID) <> Me.intCAMProcessID) Then
                Me.AC = New PentaLogix.COMConnect.AccessCAM
                Me.CAM = New CAMMaster64.ToolClass
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return Me.CAM
    End Function
    Friend Function LinkUp(ByVal intDesiredCAMMaster64ID As Integer) As Integer
        Dim intReturn As Integer = -1

        Try
            AppActivate(intDesiredCAMMaster64ID)
            Return intDesiredCAMMaster64ID
        Catch ex As Exception
            ' Only reached after AppActivate fails; the second attempt below then activates
            ' whatever ID the restart produced.
            intReturn = KillCAMMaster64AndStartNew(intDesiredCAMMaster64ID)
        End Try

        Try
            AppActivate(intReturn)
        Catch ex As Exception
            MessageBox.Show("Unable to link to CAMMaster64. Please contact PentaLogix Technical Support")
        End Try

        Return intReturn
    End Function

    Private Function KillCAMMaster64AndStartNew(ByVal intCAMID As Integer) As Integer
        Dim intReturn As Integer = -1

        Dim pProc As Process = Process.GetProcessById(intCAMID)

        Try
            ' Taken before Kill so the relaunch starts the same executable; the started process's
            ' ID becomes the result.
            Dim strCAMPath As String = pProc.MainModule.FileName
            pProc.Kill()
            intReturn = System.Diagnostics.Process.Start(strCAMPath).Id
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return intReturn
    End Function
End Class

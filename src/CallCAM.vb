''' <summary>
''' Links to CAMMaster Designer
''' </summary>
Public Class LinkToCAMMasterDesigner
    'Public Variable Dimensions
    Dim AC As New PentaLogix.COMConnect.AccessCAM
    Dim CAM As CAMMasterDesigner.ToolClass = Nothing
    Dim IsTrue As Integer = 1
    Dim IsFalse As Integer = 0
    Dim intCAMProcessID As Integer = 0
    Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
    Dim cstrCAMProcesses As New System.Collections.ObjectModel.Collection(Of System.Diagnostics.Process)()
    ''' <summary>
    ''' Calls CAM software.  If CAM software open and CAM software is minimized, it just tries to allow select the minimized program
    ''' If no CAM software instance open, it launches it.
    ''' </summary>
    ''' <returns>CAM process object</returns>
    ''' <remarks></remarks>
    Friend Function StartCAM() As CAMMasterDesigner.ToolClass
        ' Each call creates a new tool object and replaces whatever CAM held before.
        CAM = New CAMMasterDesigner.ToolClass
        ' The flag is passed as the integer 0 held in IsFalse, not as a Boolean.
        CAM.Minimize(IsFalse)
        ' This id is passed to LinkUp to find and bring forward the running window.
        intCAMProcessID = CAM.GetProcessID()
        Try
            Dim LinkTo As New LinkToCAMMaster
            If LinkTo.LinkUp(intCAMProcessID) <> intCAMProcessID Then
                AC = New PentaLogix.COMConnect.AccessCAM
                CAM = New CAMMasterDesigner.ToolClass
            End If
        Catch ex As Exception
            ' Errors are shown, not rethrown, and CAM is still returned to the caller.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
        Return CAM
    End Function
    ''' <summary>
    ''' Links to CAM Software on desktop, return null if no CAM software instances exist
    ''' </summary>
    ''' <param name="intDesiredCAMMasterID">Existing software instance ID to use (if it exists)</param>
    ''' <returns>ID of existing or started CAM software application</returns>
    ''' <remarks>Good to pass existing CAM software "guess" to test for being in CAM Software Designer</remarks>
    Friend Function LinkUp(ByVal intDesiredCAMMasterID As Integer) As Integer
        Dim intNewCAMProcessID As Integer = -1
        Try
            ' AppActivate throws when no window of this process id can be activated, and that
            ' exception is what triggers the restart path.
            AppActivate(intDesiredCAMMasterID)
            ' On success the input id comes back unchanged, so a caller can compare it with what
            ' it passed to learn whether a restart happened.
            Return intDesiredCAMMasterID
        Catch ex As Exception
            ' If GetProcessById fails inside the restart, the exception leaves this Catch block
            ' and escapes LinkUp. StartCAM's Try then catches it.
            intNewCAMProcessID = KillCAMMasterDesignerAndStartNew(intDesiredCAMMasterID)
        End Try
        Try
            ' A failed second activation only shows a message, and the id is returned anyway.
            AppActivate(intNewCAMProcessID)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Unable to link to CAMMaster. Please contact PentaLogix Technical Support")
        End Try
        ' This is -1 when the restart could not read the path, kill or start.
        Return intNewCAMProcessID
    End Function
    Private Function KillCAMMasterDesignerAndStartNew(ByVal intCAMID As Integer) As Integer
        Dim intReturn As Integer = -1
        ' This lookup sits outside the Try, so an id with no running process throws to the caller
        ' instead of returning -1.
        Dim pProc As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessById(intCAMID)
        Try
            ' The path is read before Kill, while the process and its main module can still be
            ' queried.
            Dim strCAMPath As String = pProc.MainModule.FileName
            ' Kill returns without waiting for the process to end, and the start follows at once.
            pProc.Kill()
            intReturn = System.Diagnostics.Process.Start(strCAMPath).Id
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
        ' Stays -1 if reading the path, killing or starting threw.
        Return intReturn
    End Function
End Class
''' <summary>
''' Links to Viewmate Business CAM
''' </summary>
Public Class LinkToViewMateBusiness
    'Public Variable Dimensions
    Dim AC As New PentaLogix.COMConnect.AccessCAM
    ''' <summary>
    ''' A Tool is created by the field initializer whenever this class is constructed.
    ''' </summary>
    Dim CAM As ViewMateBusiness.Tool = New ViewMateBusiness.Tool
    Dim IsTrue As Integer = 1
    Dim IsFalse As Integer = 0
    Dim intCAMProcessID As Integer = 0
    Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
    Dim cstrCAMProcesses As New System.Collections.ObjectModel.Collection(Of System.Diagnostics.Process)()
    ''' <summary>
    ''' Calls CAM software.  If CAM software open and CAM software is minimized, it just tries to allow select the minimized program
    ''' If no CAM software instance open, it launches it.
    ''' </summary>
    ''' <returns>CAM process object</returns>
    ''' <remarks></remarks>
    Friend Function StartCAM() As ViewMateBusiness.Tool
        'Start ViewMate Business
        CAM.Minimize(IsFalse)
        intCAMProcessID = CAM.GetProcessID()
        Try
            ' Constructing a second instance runs its field initializers too, creating another
            ' Tool, though only its LinkUp is used here.
            Dim LinkTo As New LinkToViewMateBusiness
            ' A different id means the first activation failed and a restart was tried, or -1 came
            ' back.
            If LinkTo.LinkUp(intCAMProcessID) <> intCAMProcessID Then
                AC = New PentaLogix.COMConnect.AccessCAM
                CAM = New ViewMateBusiness.Tool
            End If
        Catch ex As Exception
            ' Errors are shown, and the current CAM object is still returned.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
        Return CAM
    End Function
    ''' <summary>
    ''' Links to CAM Software on desktop, return null if no CAM software instances exist
    ''' </summary>
    ''' <param name="intDesiredViewMateBusinessID">Existing software instance ID to use (if it exists)</param>
    ''' <returns>ID of existing or started CAM software application</returns>
    ''' <remarks>Good to pass existing CAM software "guess" to test for being in CAM Software Designer</remarks>
    Friend Function LinkUp(ByVal intDesiredViewMateBusinessID As Integer) As Integer
        Dim intNewViewMateBusinessProcessID As Integer = -1
        Try
            ' Throws when no window of this id can be activated, which sends control to the
            ' restart.
            AppActivate(intDesiredViewMateBusinessID)
            Return intDesiredViewMateBusinessID
        Catch ex As Exception
            intNewViewMateBusinessProcessID = KillViewMateBusinessAndStartNew(intDesiredViewMateBusinessID)
        End Try
        Try
            ' Failure here only shows a message, and the id is still returned.
            AppActivate(intNewViewMateBusinessProcessID)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Unable to link to ViewMate Business. Please contact PentaLogix Technical Support")
        End Try
        Return intNewViewMateBusinessProcessID
    End Function
    Private Function KillViewMateBusinessAndStartNew(ByVal intCAMID As Integer) As Integer
        Dim intReturn As Integer = -1
        ' Outside the Try, so a missing process throws out of LinkUp rather than returning -1.
        Dim pProc As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessById(intCAMID)
        Try
            ' Read before Kill, while the module can still be queried.
            Dim strCAMPath As String = pProc.MainModule.FileName
            pProc.Kill()
            intReturn = System.Diagnostics.Process.Start(strCAMPath).Id
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
        ' -1 if any step in the Try threw.
        Return intReturn
    End Function
End Class
''' <summary>
''' Links to ViewMate Deluxe CAM
''' </summary>
Public Class LinkToViewMateDeluxe
    'Public Variable Dimensions
    Dim AC As New PentaLogix.COMConnect.AccessCAM
    Dim CAM As ViewMateDeluxe.Tool = New ViewMateDeluxe.Tool
    Dim IsTrue As Integer = 1
    Dim IsFalse As Integer = 0
    Dim intCAMProcessID As Integer = 0
    Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
    Dim cstrCAMProcesses As New System.Collections.ObjectModel.Collection(Of System.Diagnostics.Process)()
    ''' <summary>
    ''' Calls CAM software.  If CAM software open and CAM software is minimized, it just tries to allow select the minimized program
    ''' If no CAM software instance open, it launches it.
    ''' </summary>
    ''' <returns>CAM process object</returns>
    ''' <remarks></remarks>
    Friend Function StartCAM() As ViewMateDeluxe.Tool
        'Start ViewMate Deluxe
        CAM.Minimize(IsFalse)
        intCAMProcessID = CAM.GetProcessID()
        Try
            ' Its field initializer creates another ViewMateDeluxe.Tool as well.
            Dim LinkTo As New LinkToViewMateDeluxe
            ' A mismatch means activation of the read id failed and a restart was tried.
            If LinkTo.LinkUp(intCAMProcessID) <> intCAMProcessID Then
                AC = New PentaLogix.COMConnect.AccessCAM
                CAM = New ViewMateDeluxe.Tool
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
        Return CAM
    End Function
    ''' <summary>
    ''' Links to CAM Software on desktop, return null if no CAM software instances exist
    ''' </summary>
    ''' <param name="intDesiredViewMateDeluxeID">Existing software instance ID to use (if it exists)</param>
    ''' <returns>ID of existing or started CAM software application</returns>
    ''' <remarks>Good to pass existing CAM software "guess" to test for being in CAM Software Designer</remarks>
    Friend Function LinkUp(ByVal intDesiredViewMateDeluxeID As Integer) As Integer
        Dim intNewViewMateDeluxeProcessID As Integer = -1
        Try
            ' An exception here is what triggers kill and restart.
            AppActivate(intDesiredViewMateDeluxeID)
            Return intDesiredViewMateDeluxeID
        Catch ex As Exception
            intNewViewMateDeluxeProcessID = KillViewMateDeluxeAndStartNew(intDesiredViewMateDeluxeID)
        End Try
        Try
            AppActivate(intNewViewMateDeluxeProcessID)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Unable to link to ViewMate Deluxe. Please contact PentaLogix Technical Support")
        End Try
        Return intNewViewMateDeluxeProcessID
    End Function
    Private Function KillViewMateDeluxeAndStartNew(ByVal intCAMID As Integer) As Integer
        Dim intReturn As Integer = -1
        ' Not in the Try, so an unknown id throws to the caller.
        Dim pProc As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessById(intCAMID)
        Try
            ' Taken before Kill, while the process is still alive.
            Dim strCAMPath As String = pProc.MainModule.FileName
            pProc.Kill()
            intReturn = System.Diagnostics.Process.Start(strCAMPath).Id
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
        ' -1 if reading, killing or starting threw.
        Return intReturn
    End Function
End Class
''' <summary>
''' Links to CAM Software Professional CAM
''' </summary>
Friend Class LinkToViewMatePRO
    'Public Variable Dimensions
    Dim AC As New PentaLogix.COMConnect.AccessCAM
    Dim CAM As ViewMatePro.ToolClass = New ViewMatePro.ToolClass
    Dim IsTrue As Integer = 1
    Dim IsFalse As Integer = 0
    Dim intCAMProcessID As Integer = 0
    Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
    Dim cstrCAMProcesses As New System.Collections.ObjectModel.Collection(Of System.Diagnostics.Process)()
    ''' <summary>
    ''' Calls CAM software.  If CAM software open and CAM software is minimized, it just tries to allow select the minimized program
    ''' If no CAM software instance open, it launches it.
    ''' </summary>
    ''' <returns>CAM process object</returns>
    ''' <remarks></remarks>
    Friend Function StartCAM() As ViewMatePro.ToolClass
        'Start ViewMate Professional
        CAM.Minimize(IsFalse)
        intCAMProcessID = CAM.GetProcessID()
        Try
            ' Its field initializer creates another ViewMatePro.ToolClass.
            Dim LinkTo As New LinkToViewMatePRO
            ' Differs only when the first activation failed and a restart was tried.
            If LinkTo.LinkUp(intCAMProcessID) <> intCAMProcessID Then
                AC = New PentaLogix.COMConnect.AccessCAM
                CAM = New ViewMatePro.Tool
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
        Return CAM
    End Function
    ''' <summary>
    ''' Links to CAM Software on desktop, return null if no CAM software instances exist
    ''' </summary>
    ''' <param name="intDesiredViewMatePROID">Existing software instance ID to use (if it exists)</param>
    ''' <returns>ID of existing or started CAM software application</returns>
    ''' <remarks>Good to pass existing CAM software "guess" to test for being in CAM Software Designer</remarks>
    Friend Function LinkUp(ByVal intDesiredViewMatePROID As Integer) As Integer
        Dim intNewViewMatePROProcessID As Integer = -1
        Try
            ' Throws when the window cannot be activated, leading to the restart.
            AppActivate(intDesiredViewMatePROID)
            Return intDesiredViewMatePROID
        Catch ex As Exception
            intNewViewMatePROProcessID = KillViewMatePROAndStartNew(intDesiredViewMatePROID)
        End Try
        Try
            AppActivate(intNewViewMatePROProcessID)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Unable to link to ViewMatePRO. Please contact PentaLogix Technical Support")
        End Try
        Return intNewViewMatePROProcessID
    End Function
    Private Function KillViewMatePROAndStartNew(ByVal intCAMID As Integer) As Integer
        Dim intReturn As Integer = -1
        ' Outside the Try, so a vanished process throws out of LinkUp.
        Dim pProc As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessById(intCAMID)
        Try
            ' Must be read while the process still runs.
            Dim strCAMPath As String = pProc.MainModule.FileName
            pProc.Kill()
            intReturn = System.Diagnostics.Process.Start(strCAMPath).Id
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
        ' -1 if any step threw.
        Return intReturn
    End Function
End Class
''' <summary>
''' Links to Viewmate Professional64 CAM not working correctly
''' </summary>
Public Class LinkToViewMateProfessional64
    'Public Variable Dimensions
    Dim AC As New PentaLogix.COMConnect.AccessCAM
    Dim CAM As ViewMateProfessional64.ToolClass = New ViewMateProfessional64.ToolClass
    Dim IsFalse As Integer = 0
    Dim intCAMProcessID As Integer = 0
    ''' <summary>
    ''' Calls CAM software.  If CAM software open and CAM software is minimized, it just tries to allow select the minimized program
    ''' If no CAM software instance open, it launches it.
    ''' </summary>
    ''' <returns>CAM process object</returns>
    ''' <remarks></remarks>
    Friend Function StartCAM() As ViewMateProfessional64.ToolClass
        'Start CAM and set CAMMaster process ID
        CAM.Minimize(IsFalse)
        intCAMProcessID = CAM.GetProcessID()
        ' Errors are shown, not rethrown, and CAM is returned as it stands.
        Try
            Dim LinkTo As New LinkToViewMateProfessional64
            If LinkTo.LinkUp(intCAMProcessID) <> intCAMProcessID Then
                AC = New PentaLogix.COMConnect.AccessCAM
                CAM = New ViewMateProfessional64.Tool
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
        Return CAM
    End Function
    ''' <summary>
    ''' Links to CAM Software on desktop, return null if no CAM software instances exist
    ''' </summary>
    ''' <param name="intDesiredViewMateProfessionalID">Existing software instance ID to use (if it exists)</param>
    ''' <returns>ID of existing or started CAM software application</returns>
    ''' <remarks>Good to pass existing CAM software "guess" to test for being in CAM Software Designer</remarks>
    Friend Function LinkUp(ByVal intDesiredViewMateProfessionalID As Integer) As Integer
        Dim intNewViewMateProfessionalProcessID As Integer = -1
        Try
            AppActivate(intDesiredViewMateProfessionalID)
            Return intDesiredViewMateProfessionalID
        Catch ex As Exception
            intNewViewMateProfessionalProcessID = KillViewMateProfessionalAndStartNew(intDesiredViewMateProfessionalID)
        End Try
        ' A failed activation is ignored, and the id is still returned.
        Try
            AppActivate(intNewViewMateProfessionalProcessID)
        Catch ex As Exception
        End Try
        Return intNewViewMateProfessionalProcessID
    End Function
    Private Function KillViewMateProfessionalAndStartNew(ByVal intCAMID As Integer) As Integer
        Dim intReturn As Integer = -1
        ' Outside the Try, so an unknown id throws past LinkUp to StartCAM, whose Catch shows
        ' it.
        Dim pProc As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessById(intCAMID)
        Try
            Dim strCAMPath As String = pProc.MainModule.FileName
            pProc.Kill()
            ' Blocks until the old instance has ended before the same executable is started again.
            pProc.WaitForExit()
            ' The id comes from the Process object returned by Start.
            intReturn = System.Diagnostics.Process.Start(strCAMPath).Id
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
        ' -1 if any step threw.
        Return intReturn
    End Function
End Class
''' <summary>
''' Links to Viewmate Professional CAM not working correctly
''' </summary>
Public Class LinkToViewMateProfessionals
    'Public Variable Dimensions
    Dim AC As New PentaLogix.COMConnect.AccessCAM
    Dim CAM As ViewMateProfessional.ToolClass = New ViewMateProfessional.ToolClass
    Dim IsFalse As Integer = 0
    Dim intCAMProcessID As Integer = 0
    ''' <summary>
    ''' Calls CAM software.  If CAM software open and CAM software is minimized, it just tries to allow select the minimized program
    ''' If no CAM software instance open, it launches it.
    ''' </summary>
    ''' <returns>CAM process object</returns>
    ''' <remarks></remarks>
    Friend Function StartCAM() As ViewMateProfessional.ToolClass
        'Start CAM and set CAMMaster process ID
        CAM.Minimize(IsFalse)
        intCAMProcessID = CAM.GetProcessID()
        Try
            ' Its field initializer creates another ViewMateProfessional.ToolClass.
            Dim LinkTo As New LinkToViewMateProfessionals
            ' A mismatch means the first activation failed and a restart was tried.
            If LinkTo.LinkUp(intCAMProcessID) <> intCAMProcessID Then
                AC = New PentaLogix.COMConnect.AccessCAM
                CAM = New ViewMateProfessional.Tool
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
        Return CAM
    End Function
    ''' <summary>
    ''' Links to CAM Software on desktop, return null if no CAM software instances exist
    ''' </summary>
    ''' <param name="intDesiredViewMateProfessionalID">Existing software instance ID to use (if it exists)</param>
    ''' <returns>ID of existing or started CAM software application</returns>
    ''' <remarks>Good to pass existing CAM software "guess" to test for being in CAM Software Designer</remarks>
    Friend Function LinkUp(ByVal intDesiredViewMateProfessionalID As Integer) As Integer
        Dim intNewViewMateProfessionalProcessID As Integer = -1
        Try
            ' An exception here leads to the restart.
            AppActivate(intDesiredViewMateProfessionalID)
            Return intDesiredViewMateProfessionalID
        Catch ex As Exception
            intNewViewMateProfessionalProcessID = KillViewMateProfessionalAndStartNew(intDesiredViewMateProfessionalID)
        End Try
        ' Failure is ignored, and no message is shown.
        Try
            AppActivate(intNewViewMateProfessionalProcessID)
        Catch ex As Exception
        End Try
        Return intNewViewMateProfessionalProcessID
    End Function
    Private Function KillViewMateProfessionalAndStartNew(ByVal intCAMID As Integer) As Integer
        Dim intReturn As Integer = -1
        ' Outside the Try, so an unknown id throws past LinkUp.
        Dim pProc As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessById(intCAMID)
        Try
            ' Read before Kill, while the module can still be queried.
            Dim strCAMPath As String = pProc.MainModule.FileName
            pProc.Kill()
            intReturn = System.Diagnostics.Process.Start(strCAMPath).Id
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
        ' -1 if any step threw.
        Return intReturn
    End Function
End Class
''' <summary>
''' Links to the CAM program named by its tool's namespace and returns the tool that its LinkTo
''' class starts, or Nothing for a name with no LinkTo class.
''' </summary>
Friend Module CallCAM
    Friend Function LinkToCallingProgram(ByVal strCallingProgramName As String) As Object
        Select Case strCallingProgramName
            Case "CAMMaster"
                Return New LinkToCAMMaster().StartCAM()
            Case "CAMMaster64"
                Return New LinkToCAMMaster64().StartCAM()
            Case "CAMMasterDesigner"
                Return New LinkToCAMMasterDesigner().StartCAM()
            Case "ViewMateBusiness"
                Return New LinkToViewMateBusiness().StartCAM()
            Case "ViewMateDeluxe"
                Return New LinkToViewMateDeluxe().StartCAM()
            Case "ViewMatePro"
                Return New LinkToViewMatePRO().StartCAM()
            Case "ViewMateProfessional"
                Return New LinkToViewMateProfessionals().StartCAM()
            Case "ViewMateProfessional64"
                Return New LinkToViewMateProfessional64().StartCAM()
            Case Else
                System.Windows.Forms.MessageBox.Show("Additional cases need to be handled in CallCAM; LinkToCallingProgram", "Alert to Programmer!", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Return Nothing
        End Select
    End Function
End Module

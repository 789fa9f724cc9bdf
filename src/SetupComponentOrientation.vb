''' <summary>
''' A modal dialog for choosing how a component's orientation is described: the origin point, the
''' corner at zero degrees, and the rotation direction. The caller assigns the three string
''' properties, and each setter stores the value and checks the matching radio button. Once the form
''' has loaded, every radio button feeds one CheckedChanged handler that writes the user's pick back
''' into the same backing fields, so the getters return the final choice. OK and Cancel set
''' DialogResult and close the form, and closing saves the application settings.
''' </summary>
Public Class SetupComponentOrientation

    ''' <summary>
    ''' Stays "" until assigned. Later it holds "Center", or whatever string a caller assigned.
    ''' </summary>
    Private m_ComponentOrigin As String = ""
    Property ComponentOrigin() As String
        Set(ByVal value As String)
            m_ComponentOrigin = value
            ' Any value other than exactly "Center", including "", selects the Pin1 option. After
            ' load, that check is refused by the handler and reverted to Center.
            If m_ComponentOrigin = "Center" Then
                optOriginIsAtCenterOfComponent.Checked = True
            Else
                optOriginIsAtPin1OfComponent.Checked = True
            End If
        End Set
        Get
            Return m_ComponentOrigin
        End Get
    End Property
    ''' <summary>
    ''' Holds "UpperLeft", "LowerLeft", "LowerRight" or "UpperRight" when set by the radio buttons,
    ''' and "" before any assignment.
    ''' </summary>
    Private m_ZeroDegreeOrientation As String = ""
    Property ZeroDegreeOrientation() As String
        Set(ByVal value As String)
            m_ZeroDegreeOrientation = value
            Select Case m_ZeroDegreeOrientation
                Case "UpperLeft"
                    optZeroDegrees_UpperLeft.Checked = True
                Case "LowerLeft"
                    optZeroDegrees_LowerLeft.Checked = True
                Case "LowerRight"
                    optZeroDegrees_LowerRight.Checked = True
                Case "UpperRight"
                    optZeroDegrees_UpperRight.Checked = True
                ' An unrecognized value is still stored in the field, but no radio button changes
                ' and only an error box is shown.
                Case Else
                    MessageBox.Show("Additional cases need to be handled in SetupComponentOrientation; " &
                                    "ComponentOrientation", "Alert to Programmer!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select

        End Set
        Get
            Return m_ZeroDegreeOrientation
        End Get
    End Property
    Private m_OrientationDirection As String = ""
    Property OrientationDirection() As String
        Set(ByVal value As String)
            m_OrientationDirection = value
            ' Only the exact string "ClockWise" selects clockwise. The handler writes
            ' "CounterClockWise" for the other option.
            If m_OrientationDirection = "ClockWise" Then
                optOrientationDirection_Clockwise.Checked = True
            Else
                optOrientationDirection_Counterclockwise.Checked = True
            End If
        End Set
        Get
            Return m_OrientationDirection
        End Get
    End Property

    ''' <summary>
    ''' Both buttons share one click handler and all eight radio buttons share one CheckedChanged
    ''' handler. Each handler dispatches on the control's Name, so renaming a control sends it to
    ''' the Case Else alert.
    ''' </summary>
    Private Sub AddEventHandlers()
        AddHandler btnOK.Click, AddressOf btnButton_Click
        AddHandler btnCancel.Click, AddressOf btnButton_Click
        AddHandler optOriginIsAtCenterOfComponent.CheckedChanged, AddressOf optRadioButton_CheckedChanged
        AddHandler optOriginIsAtPin1OfComponent.CheckedChanged, AddressOf optRadioButton_CheckedChanged
        AddHandler optZeroDegrees_UpperLeft.CheckedChanged, AddressOf optRadioButton_CheckedChanged
        AddHandler optZeroDegrees_LowerLeft.CheckedChanged, AddressOf optRadioButton_CheckedChanged
        AddHandler optZeroDegrees_LowerRight.CheckedChanged, AddressOf optRadioButton_CheckedChanged
        AddHandler optZeroDegrees_UpperRight.CheckedChanged, AddressOf optRadioButton_CheckedChanged
        AddHandler optOrientationDirection_Counterclockwise.CheckedChanged, AddressOf optRadioButton_CheckedChanged
        AddHandler optOrientationDirection_Clockwise.CheckedChanged, AddressOf optRadioButton_CheckedChanged
    End Sub

    Private Sub btnButton_Click(ByVal sender As Object, ByVal ea As EventArgs)
        Select Case CType(sender, Button).Name
            Case "btnOK"
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Case "btnCancel"
                Me.DialogResult = DialogResult.Cancel
                Me.Close()
            Case Else
                MessageBox.Show("Additional cases need to be handled in SetupComponentOrientation; " &
                                "btnButton_Click", "Alert to Programmer!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
    End Sub

    Private Sub optRadioButton_CheckedChanged(ByVal sender As Object, ByVal ea As EventArgs)
        Dim rb As RadioButton = CType(sender, RadioButton)
        ' Switching options raises CheckedChanged on the button losing the check and on the one
        ' gaining it. This guard handles only the newly checked button, so each pick updates its
        ' field once.
        If rb.Checked Then
            Select Case rb.Name
                Case "optZeroDegrees_UpperLeft"
                    m_ZeroDegreeOrientation = "UpperLeft"
                Case "optZeroDegrees_LowerLeft"
                    m_ZeroDegreeOrientation = "LowerLeft"
                Case "optZeroDegrees_LowerRight"
                    m_ZeroDegreeOrientation = "LowerRight"
                Case "optZeroDegrees_UpperRight"
                    m_ZeroDegreeOrientation = "UpperRight"
                Case "optOriginIsAtCenterOfComponent"
                    m_ComponentOrigin = "Center"
                Case "optOriginIsAtPin1OfComponent"
                    ' Pin1 is refused. Re-checking Center re-enters this handler and sets
                    ' m_ComponentOrigin to "Center", and Exit Sub then stops this call.
                    MessageBox.Show("This is a feature that is not yet implemented.", "Not Yet Availalbe",
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                    optOriginIsAtCenterOfComponent.Checked = True
                    Exit Sub
                Case "optOrientationDirection_Counterclockwise"
                    m_OrientationDirection = "CounterClockWise"
                Case "optOrientationDirection_Clockwise"
                    m_OrientationDirection = "ClockWise"
                Case Else
                    MessageBox.Show("Additional cases need to be handled in SetupComponentOrientation; " &
                                    "optRadioButton_CheckedChanged", "Alert to Programmer!", MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Handlers are attached here, so property setters called before the form loads change Checked
    ''' without running optRadioButton_CheckedChanged.
    ''' </summary>
    Private Sub SetupComponentOrientation_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        AddEventHandlers()
    End Sub

    ''' <summary>
    ''' Runs on every close, whether through OK, Cancel or the window's close box, so settings are
    ''' saved regardless of DialogResult.
    ''' </summary>
    Public Overridable Sub SetupComponentOrientation_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        'Save any settings that were potentially changed.
        My.Settings.Save()
    End Sub
End Class

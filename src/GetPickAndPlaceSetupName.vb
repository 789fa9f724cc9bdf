' Shows a modal dialog that collects a new pick-and-place setup name while listing the names
' already saved. On load, one click handler is attached to both buttons, and the list is filled
' from My.Settings.PickAndPlaceSetups, using the text before the first "|" of each stored entry.
' OK rejects an empty name or one containing "|", because that character splits stored entries
' into fields. A valid name goes into PickAndPlaceSetupName and the dialog closes with
' DialogResult.OK, while Cancel closes with DialogResult.Cancel.
Imports System.Resources

Public Class GetPickAndPlaceSetupName
    Private strMessage As String = ""
    Private strCaption As String = ""

    Private m_PickAndPlaceSetupName As String = ""

    ''' <summary>
    ''' Read this after ShowDialog returns. The click handler writes it only when OK passes both
    ''' checks, so after Cancel it keeps its previous value, which is "" by default.
    ''' </summary>
    Friend Property PickAndPlaceSetupName As String
        Get
            Return m_PickAndPlaceSetupName
        End Get
        Set(value As String)
            m_PickAndPlaceSetupName = value
        End Set
    End Property

    Private Sub AddEventHandlers()
        ' Both buttons share one handler that tells them apart by control Name, so renaming either
        ' button would make its clicks do nothing.
        AddHandler btnOK.Click, AddressOf btnButton_Click
        AddHandler btnCancel.Click, AddressOf btnButton_Click
    End Sub

    Private Sub btnButton_Click(sender As Object, ea As System.EventArgs)
        Dim btnName As String = CType(sender, Button).Name

        Select Case btnName
            Case "btnOK"
                ' A name of only spaces has a nonzero length and passes this check.
                If txtEnterNewPickAndPlaceSetupName.TextLength = 0 Then
                    strMessage = "The ""Pick And Place Setup Name"" cannot be blank."
                    strCaption = "Invalid Pick And Place Setup Name"
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtEnterNewPickAndPlaceSetupName.Focus()
                    Exit Sub
                End If
                If txtEnterNewPickAndPlaceSetupName.Text.Contains("|") Then
                    strMessage = "The Pick And Place Setup Name" & vbNewLine
                    strMessage += "cannot contain the ""|"" character." & vbNewLine & vbNewLine
                    strMessage += "Please try again."
                    strCaption = "Illegal Character"
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtEnterNewPickAndPlaceSetupName.SelectAll()
                    txtEnterNewPickAndPlaceSetupName.Focus()
                    Exit Sub
                End If

                ' The name is stored only after both checks pass, so the property never holds a
                ' rejected entry.
                m_PickAndPlaceSetupName = txtEnterNewPickAndPlaceSetupName.Text

                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

            Case "btnCancel"
                DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()

        End Select

    End Sub

    Private Sub GetPickAndPlaceSetupName_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddEventHandlers()
        LoadPickAndPlaceNames()
    End Sub

    Private Sub LoadPickAndPlaceNames()
        Dim strArrPickAndPlaceNames(0) As String

        ' Clearing first keeps names from appearing twice if the list is loaded again.
        If lstExistingPickAndPlaceSetupNames.Items.Count <> 0 Then
            lstExistingPickAndPlaceSetupNames.Items.Clear()
        End If

        For Each pickAndPlaceSetup As String In My.Settings.PickAndPlaceSetups
            strArrPickAndPlaceNames = pickAndPlaceSetup.Split("|"c)
            ' Split returns the whole string when it holds no "|", so element 0 always exists. For
            ' example, "Board A |rest" gives "Board A ", which Trim turns into "Board A".
            lstExistingPickAndPlaceSetupNames.Items.Add(strArrPickAndPlaceNames(0).Trim)
        Next

    End Sub

End Class

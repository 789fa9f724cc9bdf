''' <summary>
''' Shows a modal dialog that asks for a single separation character. On load, OK and Cancel are
''' wired to one handler that tells them apart by button Name. OK closes with DialogResult.OK only
''' when the text box holds exactly one character, and any other entry shows an error and returns
''' focus to the box. No property is filled here, so the accepted character remains in
''' txtEnterNewSeparationCharacter.
''' </summary>
Public Class GetSeparationCharacter
    Private strMessage As String = ""
    Private strCaption As String = ""

    Private Sub AddEventHandlers()
        AddHandler btnOK.Click, AddressOf btnButton_Click
        AddHandler btnCancel.Click, AddressOf btnButton_Click
    End Sub

    Private Sub btnButton_Click(sender As Object, ea As System.EventArgs)
        ' The cast succeeds because only the two buttons are attached to this handler.
        Dim btnName As String = CType(sender, Button).Name

        Select Case btnName
            Case "btnOK"
                ' Empty input is tested first, so the next check only sees lengths of two or more.
                ' For example, "ab" has length 2 and gets the "Too Many Characters" message.
                If txtEnterNewSeparationCharacter.TextLength = 0 Then
                    strMessage = "The ""Enter New Separation Character" & vbNewLine
                    strMessage += "text box cannot be blank." & vbNewLine & vbNewLine
                    strMessage += "Please enter a single character."
                    strCaption = "Invalid Entry"
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    txtEnterNewSeparationCharacter.Focus()
                    Exit Sub
                End If
                If txtEnterNewSeparationCharacter.TextLength <> 1 Then
                    strMessage = "You have entered more than one" & vbNewLine
                    strMessage += "character. Please enter only" & vbNewLine
                    strMessage += "a single character."
                    strCaption = "Too Many Characters"
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    ' Selecting the text lets the next keystroke replace the whole rejected entry.
                    txtEnterNewSeparationCharacter.SelectAll()
                    txtEnterNewSeparationCharacter.Focus()
                    Exit Sub
                End If
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

            Case "btnCancel"
                DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()

        End Select
    End Sub

    Private Sub GetSeparationCharacter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Handlers are attached here instead of through Handles clauses, so the buttons respond
        ' only once the form has loaded.
        AddEventHandlers()
    End Sub
End Class

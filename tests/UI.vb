''' <summary>
''' Drives modal dialogs and message boxes from a WinForms timer: each step waits until the form on
''' top is of its kind, then acts on it. Message boxes are answered by a button's text and their
''' captions kept, in order, in Captions.
''' </summary>
Friend Class UI
    Implements IDisposable

    Private ReadOnly Steps As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    Private WithEvents Ticker As New Timer With {.Interval = 50}
    Public ReadOnly Captions As New List(Of String)

    Public Sub New()
        Ticker.Start()
    End Sub

    Public ReadOnly Property Pending As Integer
        Get
            Return Steps.Count
        End Get
    End Property

    Public Function Answer(ByVal strButton As String) As UI
        Steps.Enqueue(New KeyValuePair(Of String, Action(Of Form))("MessageBoxForm",
            Sub(f)
                Captions.Add(f.Text)
                Click(f, strButton)
            End Sub))
        Return Me
    End Function

    Public Function [When](Of T As Form)(ByVal Act As Action(Of T)) As UI
        Steps.Enqueue(New KeyValuePair(Of String, Action(Of Form))(GetType(T).Name, Sub(f) Act(DirectCast(f, T))))
        Return Me
    End Function

    ''' <summary>
    ''' Clicks the button with this text anywhere on the form.
    ''' </summary>
    Public Shared Sub Click(ByVal ctlParent As Control, ByVal strButton As String)
        For Each ctl As Control In ctlParent.Controls
            If TypeOf ctl Is Button AndAlso ctl.Text.Replace("&", "") = strButton Then
                DirectCast(ctl, Button).PerformClick()
                Return
            End If
            Click(ctl, strButton)
        Next
    End Sub

    ''' <summary>
    ''' Clicks a label, such as a column drawn on a form, by its name.
    ''' </summary>
    Public Shared Sub ClickLabel(ByVal ctlParent As Control, ByVal strName As String)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctlParent.Controls(strName), {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' A step runs after the tick, so that the message boxes it opens are answered by later ticks.
    ''' </summary>
    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        If blnStarting OrElse Application.OpenForms.Count = 0 Then Return
        Dim frmTop As Form = Application.OpenForms(Application.OpenForms.Count - 1)
        If Not frmTop.Visible OrElse Not frmTop.Modal Then Return
        If Steps.Count = 0 OrElse frmTop.GetType.Name <> Steps.Peek.Key Then
            ' A modal form that no step answers is closed after five seconds, so that the test
            ' fails instead of hanging.
            intWaitingTicks += 1
            If intWaitingTicks >= 100 Then
                intWaitingTicks = 0
                Captions.Add("Unanswered: " & frmTop.Text)
                frmTop.Close()
            End If
            Return
        End If
        intWaitingTicks = 0
        Dim Act As Action(Of Form) = Steps.Dequeue.Value
        If frmTop.GetType.Name <> "MessageBoxForm" AndAlso Not Dialogs.Contains(frmTop) Then Dialogs.Add(frmTop)
        blnStarting = True
        frmTop.BeginInvoke(Sub()
                               blnStarting = False
                               Act(frmTop)
                           End Sub)
    End Sub
    Private blnStarting As Boolean = False
    Private intWaitingTicks As Integer = 0

    ''' <summary>
    ''' Also disposes the dialogs that the steps answered, which the library leaves to the garbage
    ''' collector: Mono's WinForms hangs when a finalizer disposes a form.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
        For Each frmDialog As Form In Dialogs
            frmDialog.Dispose()
        Next
    End Sub
    Private ReadOnly Dialogs As New List(Of Form)
End Class

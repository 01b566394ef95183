Imports System.Reflection

''' <summary>
''' Answers, in order, the modal dialogs that an action opens, as a user would: each answer gets
''' the next dialog that shows, the dialogs an answer opens included. Dialogs still open after 10
''' seconds are cancelled and fail the test.
''' </summary>
Friend Class Dialogs
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private ReadOnly answered As New List(Of Form)
    Private ReadOnly started As Date = Now
    Private leftOpen As Boolean
    Private WithEvents timer As New Timer With {.Interval = 50}

    Public Shared Sub Run(ByVal action As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim dialogs As New Dialogs
        For Each answer In answers
            dialogs.answers.Enqueue(answer)
        Next
        dialogs.timer.Start()
        Try
            action()
        Finally
            dialogs.timer.Dispose()
        End Try
        Assert.That(dialogs.leftOpen, Iz.False, "a dialog was left open")
        Assert.That(dialogs.answers.Count, Iz.EqualTo(0), "dialogs that did not open")
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        Dim open = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToArray()
        If (Now - started).TotalSeconds > 10 Then
            leftOpen = True
            For Each dialog In open
                dialog.DialogResult = DialogResult.Cancel
            Next
            Return
        End If
        Dim unanswered = open.LastOrDefault(Function(f) Not answered.Contains(f))
        If unanswered Is Nothing OrElse answers.Count = 0 Then Return
        answered.Add(unanswered)
        ' Answered from the message loop, so that the timer goes on answering the dialogs the
        ' answer itself opens.
        unanswered.BeginInvoke(answers.Dequeue(), unanswered)
    End Sub

    ''' <summary>Clicks the button that shows this text.</summary>
    Public Shared Function Click(ByVal text As String) As Action(Of Form)
        Return Sub(dialog) Find(Of Button)(dialog).First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Function

    ''' <summary>Types the text into the dialog's text box and clicks OK.</summary>
    Public Shared Function Type(ByVal text As String) As Action(Of Form)
        Return Sub(dialog)
                   Find(Of TextBox)(dialog).First().Text = text
                   Click("OK")(dialog)
               End Sub
    End Function

    ''' <summary>Types the path as the file name of a file dialog and opens or saves it.</summary>
    Public Shared Function ChooseFile(ByVal path As String) As Action(Of Form)
        Return Sub(dialog)
                   Find(Of ComboBox)(dialog).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   Find(Of Button)(dialog).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>Notes the message box's caption and text, then clicks OK.</summary>
    Public Shared Function Message(ByVal shown As List(Of String)) As Action(Of Form)
        Return Sub(dialog)
                   shown.Add(dialog.Text & ": " & CStr(dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)))
                   Click("OK")(dialog)
               End Sub
    End Function

    ''' <summary>Moves the slider as a user would: its value changes and it raises Scroll.</summary>
    Public Shared Sub Slide(ByVal slider As TrackBar, ByVal value As Integer)
        slider.Value = value
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(slider, {EventArgs.Empty})
    End Sub

    Public Shared Iterator Function Find(Of T As Control)(ByVal parent As Control) As IEnumerable(Of T)
        For Each child As Control In parent.Controls
            If TypeOf child Is T Then Yield DirectCast(child, T)
            For Each grandChild In Find(Of T)(child)
                Yield grandChild
            Next
        Next
    End Function
End Class

' The jobs of the About box and the log viewer, driven through their controls under Xvfb.
Public Class FormTests

    ''' <summary>
    ''' Searches nested controls too and takes the first match, so a name the form lacks throws here
    ''' instead of returning Nothing.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ' Pumps the form's messages, so that Tail's Invoke runs, until the condition holds or 5 s pass.
    Private Shared Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Now.AddSeconds(5)
        While Not condition() AndAlso Now < deadline
            Application.DoEvents()
            ' The short sleep keeps the wait from spinning while still pumping messages about
            ' fifty times a second.
            Threading.Thread.Sleep(20)
        End While
        ' The condition is checked once more after the loop, so one that comes true right at the
        ' deadline still counts; a timeout returns False and fails the caller's Assert.
        Return condition()
    End Function

    Private Shared Function OpenViewer(ByVal text As String) As SPMLogViewer
        ' GetTempFileName creates the file, so it already exists when the viewer starts following
        ' it.
        Dim path As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(path, text)
        Dim viewer As New SPMLogViewer With {.FileName = path}
        viewer.Show()
        Dim box As RichTextBox = Find(Of RichTextBox)(viewer, "txtLogViewer")
        ' Trim drops the trailing line feed, so the check holds whichever way the box ends its
        ' last line; the box text is the failure message.
        Assert.True(WaitFor(Function() box.Text.Contains(text.Trim())), box.Text)
        Return viewer
    End Function

    <Fact>
    Public Sub About_ShowsItsLinesAndOkClosesIt()
        Dim about As New SPMAbout()
        about.Show()
        ' Three lines are expected, and the third, index 2, must begin with "Version".
        Assert.Equal(3, Find(Of TextBox)(about, "txtAbout").Lines.Length)
        Assert.StartsWith("Version", Find(Of TextBox)(about, "txtAbout").Lines(2))
        Find(Of Button)(about, "OK_Button").PerformClick()
        Assert.Equal(DialogResult.OK, about.DialogResult)
        ' The OK click alone must both set the result and close the form, which disposes it
        ' because it was opened with Show.
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub MonitorLog_ShowsTheFileThenWhatIsAppended()
        Dim viewer As SPMLogViewer = OpenViewer("first line" & vbLf & "second line" & vbLf)
        IO.File.AppendAllText(viewer.FileName, "appended line" & vbLf)
        Dim box As RichTextBox = Find(Of RichTextBox)(viewer, "txtLogViewer")
        Assert.True(WaitFor(Function() box.Text.Contains("appended")), box.Text)
        ' The appended line must come after what the file already held, not replace or precede it.
        Assert.True(box.Text.IndexOf("second line") < box.Text.IndexOf("appended line"))
        viewer.Close()
    End Sub

    <Fact>
    Public Sub CloseLogViewer_StopsTheTailAndClosesTheForm()
        Dim viewer As SPMLogViewer = OpenViewer("a line" & vbLf)
        Dim tail As Tail = GetType(SPMLogViewer).GetField("_tail", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(viewer)
        Dim raised As Boolean = False
        AddHandler tail.DataReceived, Sub(sender, data) raised = True
        Find(Of Button)(viewer, "btnCloseLogViewer").PerformClick()
        Assert.True(viewer.IsDisposed)
        IO.File.AppendAllText(viewer.FileName, "after close" & vbLf)
        ' 400 ms spans four of Tail's 100 ms polls, enough for a Tail still running to have raised
        ' the event.
        Threading.Thread.Sleep(400)
        Assert.False(raised)
    End Sub

    <Fact>
    Public Sub SearchLogs_FiltersTheLinesThatHoldThePattern()
        Dim viewer As SPMLogViewer = OpenViewer("INVITE sip:a" & vbCrLf & "REGISTER sip:b" & vbCrLf & "INVITE sip:c" & vbCrLf)
        Dim tabs As TabControl = Find(Of TabControl)(viewer, "tabLogViewer")
        Dim filter As Button = Find(Of Button)(viewer, "btnFilter")
        Dim pattern As TextBox = Find(Of TextBox)(viewer, "txtLogFilter")

        ' The filter button is enabled only on tab 1 with a non-empty pattern; each step below
        ' checks one side of that rule.
        tabs.SelectedIndex = 1
        Assert.False(filter.Enabled)
        pattern.Text = "INVITE"
        tabs.SelectedIndex = 0
        Assert.False(filter.Enabled)
        tabs.SelectedIndex = 1
        Assert.True(filter.Enabled)

        filter.PerformClick()
        ' Of the three lines, the two holding INVITE stay in their order with their CRLF endings,
        ' and the REGISTER line is dropped.
        Assert.Equal("INVITE sip:a" & vbCrLf & "INVITE sip:c" & vbCrLf, Find(Of RichTextBox)(viewer, "txtFilteredViewer").Text)
        Assert.False(Find(Of ProgressBar)(viewer, "barFilterProgress").Visible)

        ' Matching is case-sensitive: lowercase "invite" matches none of the lines, so the
        ' filtered box ends up empty.
        pattern.Text = "invite"
        filter.PerformClick()
        Assert.Equal("", Find(Of RichTextBox)(viewer, "txtFilteredViewer").Text)
        pattern.Text = ""
        Assert.False(filter.Enabled)
        viewer.Close()
    End Sub

End Class

' Choosing the COM port, Start and Stop, and reading and typing tags from a reader on it.
Public Class ReaderTests
    Inherits WedgeTest

    <Fact>
    Public Sub PortListShowsTheReaderAndStartNeedsAPort()
        Dim wedge = OpenWedge()
        ' No /dev/COMn link exists yet, so no port can be chosen and Start stays disabled.
        Assert.Equal("Not Available", wedge.portStatus.Text)
        Assert.False(wedge.StartReader.Enabled)

        ReaderOn("COM9")
        ' COM9 is made after Load, so the list is dropped down again before looking for it.
        wedge.port.DroppedDown = True
        Assert.Contains("COM9", wedge.port.Items.Cast(Of String)())
        wedge.port.SelectedItem = "COM9"
        wedge.port.DroppedDown = False

        Assert.Equal("COM9", wedge.port.Text)
        Assert.Equal("", wedge.portStatus.Text)
        Assert.True(wedge.StartReader.Enabled)
    End Sub

    <Fact>
    Public Sub StartOpensThePortAndAGonePortIsNotAvailable()
        Dim device = ReaderOn("COM9")
        Dim wedge = OpenWedge()

        Click(wedge.StartReader)
        Assert.Equal("Active", wedge.status.Text)
        Assert.True(wedge.StopReader.Enabled)
        ' The Or is False only when every one of these controls is disabled while the port is
        ' open.
        Assert.False(wedge.StartReader.Enabled Or wedge.port.Enabled Or wedge.baud.Enabled Or wedge.handshake.Enabled)

        Click(wedge.StopReader)
        ' Disposing the reader kills socat and waits until the link is gone, so the next Start
        ' finds no port.
        device.Dispose()
        Click(wedge.StartReader)
        Assert.Equal("Not Available", wedge.portStatus.Text)
        Assert.Equal("Not Active", wedge.status.Text)
    End Sub

    <Fact>
    Public Sub StopClosesThePortAndEnablesTheSetup()
        Dim device = ReaderOn("COM9")
        Dim wedge = OpenWedge()
        Click(wedge.StartReader)
        device.Send("123456789012345" & vbCrLf)
        Threading.Thread.Sleep(500) ' the line arrives while the form is busy

        ' Stop must drop both the first line, still waiting to be handled, and any line sent
        ' afterwards.
        Click(wedge.StopReader)
        device.Send("987654321012345" & vbCrLf)
        ' Unless text wrongly shows up, this waits out the full five seconds, giving the late line
        ' time to arrive.
        WaitFor(Function() wedge.viewraw.Text <> "")

        Assert.Equal("", wedge.viewraw.Text)
        Assert.Equal("Not Active", wedge.status.Text)
        Assert.False(wedge.StopReader.Enabled)
        Assert.True(wedge.StartReader.Enabled And wedge.port.Enabled And wedge.baud.Enabled And wedge.handshake.Enabled)
    End Sub

    <Fact>
    Public Sub TagLinesShowWithLeadAndTrailAndOtherLinesAreOnlyLogged()
        Dim device = ReaderOn("COM9")
        Dim wedge = OpenWedge()
        wedge.LeadStr.Text = "<"
        wedge.TrailStr.Text = ">"
        Click(wedge.StartReader)

        ' "98765" has no line end, so it is held until "4321" and CRLF complete it as 987654321.
        device.Send("123456789012345" & vbCrLf & "Low Battery" & vbCrLf & "98765")
        WaitFor(Function() wedge.viewraw.Text.Contains("Low Battery"))
        device.Send("4321" & vbCrLf)
        WaitFor(Function() wedge.viewraw.Text.Contains("4321"))

        ' viewtag holds only the last tag, without lead or trail. viewraw logs tag lines wrapped
        ' in lead and trail, other lines bare, and each line ends in CRLF.
        Assert.Equal("987654321", wedge.viewtag.Text)
        Assert.Equal("<123456789012345>" & vbCrLf & "Low Battery" & vbCrLf & "<987654321>" & vbCrLf, wedge.viewraw.Text)
    End Sub

    <Fact>
    Public Sub BlankNulAndAvidLinesAreNotTags()
        Dim device = ReaderOn("COM9")
        Dim wedge = OpenWedge()
        wedge.TrailStr.Text = "{#}"
        Click(wedge.StartReader)

        ' Three lines are sent: an empty one, one with a NUL before 12345, and one starting
        ' "AVID/". None of them counts as a tag, so viewtag stays empty and the {#} in the trail
        ' never advances the counter.
        device.Send(vbLf & Chr(0) & "12345" & vbCrLf & "AVID/1.0" & vbCrLf)
        WaitFor(Function() wedge.viewraw.Text.Contains("AVID/"))

        Assert.StartsWith(" " & vbCrLf, wedge.viewraw.Text)
        Assert.EndsWith(vbCrLf & "AVID/1.0" & vbCrLf, wedge.viewraw.Text)
        Assert.Equal("", wedge.viewtag.Text)
        Assert.Equal(0S, wedge.Counter)
    End Sub

    <Fact>
    Public Sub LogIsTrimmedPast32000Characters()
        Dim device = ReaderOn("COM9")
        Dim wedge = OpenWedge()
        Click(wedge.StartReader)
        ' 330 lines of 98 x's plus CRLF make 33000 characters, over the 32000 limit.
        wedge.viewraw.Text = String.Concat(Enumerable.Repeat(New String("x"c, 98) & vbCrLf, 330))

        device.Send("4321" & vbCrLf)
        WaitFor(Function() wedge.viewraw.Text.EndsWith("4321~" & vbCrLf))

        ' Worked through: the 33000 characters lose 2100 from the start, and the tag line "4321~"
        ' with CRLF adds 7, giving 30907. Because 2100 is exactly 21 whole lines, the log still
        ' begins with a full x line.
        Assert.Equal(33000 - 2100 + Len("4321~" & vbCrLf), wedge.viewraw.Text.Length)
        Assert.StartsWith(New String("x"c, 98) & vbCrLf, wedge.viewraw.Text)
    End Sub

    <Fact>
    Public Sub EachTypedTextAdvancesTheCounterOnce()
        Dim device = ReaderOn("COM9")
        Dim wedge = OpenWedge()
        ' The lead holds one counter field and the trail two, so each typed text carries three of
        ' them.
        wedge.Counter = 5
        wedge.LeadStr.Text = "{##}"
        wedge.TrailStr.Text = "{#}-{#}~"
        Click(wedge.StartReader)

        device.Send("123456789012345" & vbCrLf & "Low Battery" & vbCrLf & "4321" & vbCrLf)
        WaitFor(Function() wedge.viewraw.Text.Contains("4321"))

        ' Two tag lines take the counter from 5 to 7: it advances once per typed text however many
        ' fields lead and trail hold, and "Low Battery" adds nothing.
        Assert.Equal(7S, wedge.Counter)
    End Sub
End Class

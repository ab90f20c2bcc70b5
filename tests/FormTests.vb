' The main window, its saved settings and the counter dialog.
Public Class FormTests
    Inherits WedgeTest

    <Fact>
    Public Sub LoadShowsTheTabsHandshakesAndSavedSettings()
        ' Each value goes under the "Startup" section that Load reads back. The handshake is saved
        ' as an index, so "1" must come back as the second item, "Xon/Xoff".
        SaveSetting(AppName, "Startup", "baud", "2400")
        SaveSetting(AppName, "Startup", "handshake", "1")
        SaveSetting(AppName, "Startup", "leadstring", "<")
        SaveSetting(AppName, "Startup", "trailstring", ">~")
        SaveSetting(AppName, "Startup", "Counter", "7")

        ' The WedgeTest constructor has already deleted every setting of the app, so only the five
        ' saved above are found when Load runs.
        Dim wedge = OpenWedge()

        Assert.Equal(3, wedge.Tabs.TabCount)
        Assert.Equal({"None", "Xon/Xoff", "RTS", "RTSXonXoff"}, wedge.handshake.Items.Cast(Of String)())
        Assert.Equal("2400", wedge.baud.Text)
        Assert.Equal("Xon/Xoff", wedge.handshake.Text)
        Assert.Equal("<", wedge.LeadStr.Text)
        Assert.Equal(">~", wedge.TrailStr.Text)
        Assert.Equal(7S, wedge.Counter)
    End Sub

    <Fact>
    Public Sub SaveSettingsStoresLeadTrailAndCounter()
        Dim wedge = OpenWedge()
        wedge.Tabs.SelectedIndex = 1
        wedge.LeadStr.Text = "{NOW} "
        wedge.TrailStr.Text = "{#}~"
        wedge.Counter = 41

        ' Click moves focus to the button first, so the text boxes left behind are validated
        ' before Save runs.
        Click(wedge.save)

        Assert.Equal("{NOW} ", GetSetting(AppName, "Startup", "leadstring"))
        Assert.Equal("{#}~", GetSetting(AppName, "Startup", "trailstring"))
        ' The counter is stored as its decimal text, so 41 becomes "41".
        Assert.Equal("41", GetSetting(AppName, "Startup", "Counter"))
    End Sub

    <Fact>
    Public Sub CounterDialogShowsTheNextValueRefusesBelowOneAndStoresOneLess()
        Dim wedge = OpenWedge()
        wedge.Tabs.SelectedIndex = 1
        wedge.Counter = 3
        ' This is My.Forms' default instance, the same object the main window shows, so the steps
        ' can reach its controls while it is open modally.
        Dim dialog = CALRALIX.My.MyProject.Forms.CounterDlg
        Dim shown As String = Nothing
        Dim refused As New Collections.Generic.List(Of String)
        ' The first step runs once the dialog is open and records the value it offers.
        Dim steps As New Collections.Generic.List(Of Action) From {Sub() shown = dialog.CounterValue.Text}
        ' Each bad value gets two steps. One enters it and presses OK. On the next timer tick the
        ' other finds the message box titled "Invalid Counter Value", notes the value and closes
        ' the box, so the dialog stays open for the next try.
        For Each value In {"0", "many"}
            steps.Add(Sub()
                          dialog.CounterValue.Text = value
                          dialog.CounterValue.Focus()
                          Click(dialog.OKButton)
                      End Sub)
            steps.Add(Sub()
                          ' OpenForms is copied first, since closing a form takes it out of the
                          ' collection being walked.
                          For Each message As Form In New Collections.ArrayList(Application.OpenForms)
                              If message.Text = "Invalid Counter Value" Then
                                  refused.Add(value)
                                  message.Close()
                              End If
                          Next
                      End Sub)
        Next
        steps.Add(Sub()
                      dialog.CounterValue.Text = "5"
                      Click(dialog.OKButton)
                  End Sub)

        ' RunSteps only starts a timer. The steps run once CounterBtn below has opened the modal
        ' dialog, whose message loop handles the ticks. Click returns after the dialog hides.
        RunSteps(wedge, steps.ToArray())
        Click(wedge.CounterBtn)

        ' With the counter at 3 the dialog offers 4, and entering 5 stores 4. The dialog shows and
        ' takes the next value, one above what the counter holds.
        Assert.Equal("4", shown)
        Assert.Equal({"0", "many"}, refused)
        Assert.Equal(4S, wedge.Counter)
        Assert.False(dialog.Visible)
    End Sub

    <Fact>
    Public Sub CounterDialogCancelClosesWithoutChecking()
        Dim wedge = OpenWedge()
        wedge.Tabs.SelectedIndex = 1
        wedge.Counter = 3
        Dim dialog = CALRALIX.My.MyProject.Forms.CounterDlg

        ' Cancel is clicked while focus sits in the box holding the invalid 0, yet no message box
        ' may follow.
        RunSteps(wedge, Sub()
                            dialog.CounterValue.Text = "0"
                            dialog.CounterValue.Focus()
                            Click(dialog.CancelBtn)
                        End Sub)
        Click(wedge.CounterBtn)

        ' Only the main window is left open, and it is enabled again once the modal dialog has
        ' hidden.
        Assert.Equal(1, Application.OpenForms.Count)
        Assert.True(wedge.Enabled)
        Assert.Equal(3S, wedge.Counter)
    End Sub

    <Fact>
    Public Sub ClosingSavesPortBaudAndHandshakeForTheNextStart()
        ' Two reader links are made so that COM9 is a choice in the list and not its only entry.
        ReaderOn("COM8")
        ReaderOn("COM9")
        Dim wedge = OpenWedge()
        wedge.port.SelectedItem = "COM9"
        wedge.baud.SelectedItem = "19200"
        wedge.handshake.SelectedIndex = 2
        ' Closing the form saves the port as its number, so COM9 is stored as "9".
        wedge.Close()

        Assert.Equal("9", GetSetting(AppName, "Startup", "port"))
        ' The same default instance is shown again, so Load runs once more and reads the saved
        ' port, baud and handshake.
        wedge = OpenWedge()
        Assert.Equal("COM9", wedge.port.Text)
        Assert.Equal("19200", wedge.baud.Text)
        Assert.Equal("RTS", wedge.handshake.Text)
    End Sub
End Class

''' <summary>
''' Covers the About window, debug mode and the debug ping presets. OnShown(name) takes a handler
''' that the tests give a window of that name, and they use it to inspect or change the dialog
''' before checking the main form once PerformClick returns. Debug mode lets the timer interval be
''' changed and opens a correlation chart, and the debug menu items load address sets whose replies
''' or drops are awaited with Pump.
''' </summary>
Public Class WindowTests
    Inherits ProgramTest

    <Fact>
    Public Sub AboutShowsVersionAndItsCheckboxTurnsDebugModeOnAndOff()
        Dim form = Start()
        Dim about As Global.PingTest.AboutWindow = Nothing
        ' chk_Debug is focused before Checked is set, as a user's click would do; once
        ' PerformClick returns, the dialog is already hidden and debug mode, title and debug menu
        ' have been applied.
        OnShown("AboutWindow") = Sub(w)
                                     about = w
                                     Assert.Contains("Version 10", about.rchtxt_About1.Text)
                                     Assert.Contains("Build Date 02/04/2017", about.rchtxt_About1.Text)
                                     Assert.NotEmpty(about.RichTextBox1.Text)
                                     about.chk_Debug.Focus()
                                     about.chk_Debug.Checked = True
                                 End Sub
        form.ToolStripMenuItem1.PerformClick()
        Assert.False(about.Visible)
        Assert.True(form.DebugModeOn)
        Assert.Equal("Ping Test (DEBUG)", form.Text)
        Assert.True(form.Menu_Debug.Visible)

        ' On this opening the box must already be ticked because debug mode is on, and unticking
        ' it restores the plain title.
        OnShown("AboutWindow") = Sub(w)
                                     about = w
                                     Assert.True(about.chk_Debug.Checked)
                                     about.chk_Debug.Focus()
                                     about.chk_Debug.Checked = False
                                 End Sub
        form.ToolStripMenuItem1.PerformClick()
        Assert.False(form.DebugModeOn)
        Assert.Equal("Ping Test", form.Text)
    End Sub

    <Fact>
    Public Sub DebugModeSetsTimerSpeedAndOpensComparisonGraph()
        Dim form = Start()
        form.DebugMode()
        Assert.Equal("Timer speed: 2000", form.lbl_TimerSpeed.Text)
        ' Index 0 of the speed list gives a 100 ms interval, and the label follows the new
        ' interval.
        form.Menu_Debug_SpeedInMS.SelectedIndex = 0
        Assert.Equal(100, form.PingTimer.Interval)
        Assert.Equal("Timer speed: 100", form.lbl_TimerSpeed.Text)

        Dim points As Integer = 0
        OnShown("Correlation") = Sub(w)
                                     points = CType(w, Global.PingTest.Correlation).Chart1.Series("Series1").Points.Count
                                     w.Close()
                                 End Sub
        form.OpenComparisonToolStripMenuItem.PerformClick()
        Assert.Equal(2, points)
    End Sub

    <Fact>
    Public Sub DebugPingsReachOnlyTheTestNetworksOwnAddresses()
        ' tests/run puts 8.8.8.8 and 8.8.4.4 on the loopback of a network namespace of its own.
        Assert.Equal("1", Environment.GetEnvironmentVariable("PINGTEST_NETNS"))
        Dim form = Start()
        form.DebugMode()
        form.Menu_Debug_4Pings.PerformClick()
        ' Pump waits until every panel from 1 to 4 has at least one good reply before all panels
        ' are started.
        Pump(Function() Enumerable.Range(1, 4).All(Function(i) form.NumGood(i) >= 1))
        form.Menu_StartAll.PerformClick()
        Assert.Contains(": Reply from 8.8.4.4: ", form.rch_A4_results.Text)

        form.Menu_Debug_4Bad.PerformClick()
        Assert.Equal("3.3.3.3", form.combo_A3.Text)
        Pump(Function() Enumerable.Range(1, 4).All(Function(i) form.NumBad(i) >= 1))
        form.Menu_StartAll.PerformClick()
        Assert.Contains(": NO RESPONSE", form.rch_A3_results.Text)

        ' The threaded bad ping must add exactly one drop to panel 1, so the count is taken first
        ' and compared against afterwards.
        Dim drops = form.NumBad(1)
        form.Menu_Debug_PingBadThreaded.PerformClick()
        Pump(Function() form.NumBad(1) = drops + 1)
        form.Menu_Debug_PingBadNonThreaded.PerformClick()
        ' The non-threaded bad ping writes into panel 1 before PerformClick returns, so no Pump is
        ' needed; its logged result is -1 after the host line.
        Assert.EndsWith("Pinging fakewebsite.com:" & vbLf & "-1" & vbLf, form.rch_A1_results.Text.Replace(vbCr, ""))
    End Sub
End Class

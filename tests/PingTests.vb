Imports System.ComponentModel
Imports System.Reflection

Public Class PingTests
    Inherits ProgramTest

    <Fact>
    Public Sub OneTargetRepliesStopsAndIsKeptInHistory()
        Dim form = Start()
        form.txt_Description1.Text = "Loopback"
        form.combo_A1.Text = "127.0.0.1"
        form.btn_A1_Ping.PerformClick()
        ' While pinging, the button reads STOP and the address box and clear button are locked.
        Assert.Equal("STOP", form.btn_A1_Ping.Text)
        Assert.False(form.combo_A1.Enabled)
        Assert.False(form.btn_A1_clear.Enabled)
        Pump(Function() form.NumGood(1) >= 2)
        form.btn_A1_Ping.PerformClick()
        Assert.Equal("PING", form.btn_A1_Ping.Text)
        Assert.False(form.PingTimer.Enabled)

        ' Blank lines are dropped. Each reply shows its time, with a 0 ms reply shown as <1ms, and
        ' a dashed line closes the run when it stops.
        Dim lines = form.rch_A1_results.Lines.Where(Function(l) l <> "").ToArray()
        Assert.Matches(": Reply from 127.0.0.1: <?\d+ms$", lines(0))
        Assert.Equal("--------------------------", lines.Last())
        Assert.Equal(form.NumGood(1).ToString, form.lbl_A1_success.Text)
        Assert.Equal("0", form.lbl_A1_drops.Text)
        Assert.Equal("Uptime: 100%", form.lbl_A1_percent.Text)
        Assert.Matches("^Avg. Latency: \d+ms$", form.lbl_A1_AvgLat.Text)
        Assert.False(form.lbl_DownSince1.Visible)
        ' The address is kept with its description as address;description, and another panel uses
        ' that entry to fill in its own description.
        Assert.Contains("127.0.0.1;Loopback", File.ReadAllLines(Path.Combine(form.ProgramDir, "IPHistory.txt")))

        form.combo_A2.SelectedItem = "127.0.0.1"
        Assert.Equal("Loopback", form.txt_Description2.Text)
    End Sub

    <Fact>
    Public Sub UnresolvableTargetDropsWithDropListDownSinceAndLog()
        Dim form = Start()
        PingUntil(form, 1, "nosuchhost.invalid", Function() form.NumBad(1) >= 1)
        Assert.Contains(": NO RESPONSE", form.rch_A1_results.Text)
        Assert.Equal(form.NumBad(1).ToString, form.lbl_A1_drops.Text)
        Assert.Equal("Uptime: 0%", form.lbl_A1_percent.Text)
        Assert.Equal("Avg. Latency:", form.lbl_A1_AvgLat.Text)
        Dim drops = form.rch_A1_drops.Lines.Where(Function(l) l <> "").ToArray()
        Assert.Equal("Drops for nosuchhost.invalid:", drops(0))
        ' A header line plus one line per drop.
        Assert.Equal(form.NumBad(1) + 1, drops.Length)
        Assert.True(form.lbl_DownSince1.Visible)
        Assert.StartsWith("Down Since: " & Today.ToShortDateString, form.lbl_DownSince1.Text)
        ' Logging is on by default, so the drops are also written, line for line the same, to a
        ' log named from Timestamp(1) and the address.
        Dim log = Path.Combine(form.LogDir, "Log - " & form.Timestamp(1) & " - nosuchhost.invalid.txt")
        Assert.Equal(drops, File.ReadAllLines(log).Where(Function(l) l <> ""))
    End Sub

    <Fact>
    Public Sub SeveralTargetsStartStopAndClear()
        Dim form = Start()
        form.NumPings4.PerformClick()
        Assert.True(form.Panel4.Visible)
        ' Four panels widen the form by three PanelWidths over FormBaseWidth, and one panel leaves
        ' it at the base width.
        Assert.Equal(form.FormBaseWidth + 3 * form.PanelWidth, form.Width)
        Assert.True(form.Menu_StartAll.Visible)
        form.combo_A1.Text = "127.0.0.1"
        form.combo_A2.Text = "localhost"
        form.combo_A4.Text = "127.0.0.1"
        form.Menu_StartAll.PerformClick()
        ' Index 0 is unused. Targets 1, 2 and 4 have addresses and start, while target 3 is empty
        ' and stays off.
        Assert.Equal({False, True, True, False, True}, form.PingOn)
        Assert.Equal("  STOP ALL   ", form.Menu_StartAll.Text)
        Assert.False(form.Menu_ClearAll.Enabled)
        Pump(Function() form.NumGood(2) >= 1 And form.NumGood(4) >= 1)
        form.Menu_StartAll.PerformClick()
        Assert.Equal({False, False, False, False, False}, form.PingOn)
        Assert.Equal("  START ALL  ", form.Menu_StartAll.Text)
        Assert.Contains(": Reply from localhost: ", form.rch_A2_results.Text)

        ' Clear ends an outage: a later reply of any target does not bring its Down Since back.
        form.UpdateOutage(2, False)
        form.UpdateOutage(4, False)
        ' Clearing a panel empties its fields and counters and blanks its uptime label, leaving
        ' the other panels alone.
        form.btn_A2_clear.PerformClick()
        Assert.Equal("", form.combo_A2.Text & form.txt_Description2.Text & form.rch_A2_results.Text & form.rch_A2_drops.Text)
        Assert.Equal({"0", "0", ""}, {form.lbl_A2_success.Text, form.lbl_A2_drops.Text, form.lbl_A2_percent.Text})
        Assert.Equal(0, form.NumGood(2))
        Assert.NotEqual("", form.rch_A4_results.Text)
        form.Menu_ClearAll.PerformClick()
        Assert.Equal("", form.combo_A4.Text & form.rch_A4_results.Text & form.rch_A1_results.Text)
        Assert.Equal(0, form.NumGood(4))
        form.UpdateOutage(1, True)
        Assert.False(form.lbl_DownSince2.Visible Or form.lbl_DownSince4.Visible)

        ' A target whose panel is hidden does not start.
        form.NumPings2.PerformClick()
        Assert.False(form.Panel3.Visible)
        Assert.Equal(form.FormBaseWidth + form.PanelWidth, form.Width)
        form.combo_A1.Text = "127.0.0.1"
        form.combo_A3.Text = "127.0.0.1"
        form.Menu_StartAll.PerformClick()
        ' Target 3 has an address but its panel is hidden, so only target 1 starts.
        Assert.Equal({False, True, False, False, False}, form.PingOn)
        form.Menu_StartAll.PerformClick()
        form.NumPings1.PerformClick()
        Assert.False(form.Menu_StartAll.Visible)
        Assert.Equal(form.FormBaseWidth, form.Width)
    End Sub

    <Fact>
    Public Sub RepliesKeepARunningAverageAndShowSubMillisecondReplies()
        Dim form = Start()
        ' The private handler is called through reflection so that chosen results can be fed in
        ' without a network. Each result is a time in milliseconds, with -1 for a drop.
        Dim complete = GetType(Global.PingTest.Form1).GetMethod("BG_Complete_Ping2", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Names longer than 15 characters are cut to 14 and end in ~, as in a-rather-long-~, while
        ' a 15-character name stays whole.
        form.ShortName(2) = form.GenerateShortName("a-rather-long-name.invalid")
        form.PingTimer.Enabled = True
        For Each result In {0.0, 20.0, -1.0, 40.0}
            complete.Invoke(form, {form.BGW2, New RunWorkerCompletedEventArgs(result, Nothing, False)})
        Next
        form.PingTimer.Enabled = False
        Dim lines = form.rch_A2_results.Lines
        Assert.EndsWith(": Reply from a-rather-long-~: <1ms", lines(0))
        Assert.EndsWith(": Reply from a-rather-long-~: 20ms", lines(1))
        Assert.EndsWith(": NO RESPONSE", lines(2))
        Assert.EndsWith(": 40ms", lines(3))
        ' Worked example: replies of 0, 20 and 40 average 20ms, with the drop left out, and 3
        ' replies out of 4 results give 75%.
        Assert.Equal("Avg. Latency: 20ms", form.lbl_A2_AvgLat.Text)
        Assert.Equal("Uptime: 75%", form.lbl_A2_percent.Text)
        Assert.Equal("exactly-15-char", form.GenerateShortName("exactly-15-char"))
    End Sub

    <Fact>
    Public Sub DownSinceMarksTheFirstDropUntilAReplyAndFollowsTheMenu()
        Dim form = Start()
        form.UpdateOutage(1, False)
        Dim since = form.lbl_DownSince1.Text
        Assert.True(form.lbl_DownSince1.Visible)
        ' After more than a second a rewritten time would differ, so an equal text shows that the
        ' first drop's time is kept.
        Wait(1.1)
        form.UpdateOutage(1, False)
        Assert.Equal(since, form.lbl_DownSince1.Text)
        form.UpdateOutage(1, True)
        Assert.False(form.lbl_DownSince1.Visible)

        ' With the menu unchecked a drop no longer shows the label, and once it is checked again
        ' the next drop does.
        form.Menu_ShowDownSince.PerformClick()
        Assert.False(form.Menu_ShowDownSince.Checked)
        form.UpdateOutage(1, False)
        Assert.False(form.lbl_DownSince1.Visible)
        form.Menu_ShowDownSince.PerformClick()
        form.UpdateOutage(1, False)
        Assert.True(form.lbl_DownSince1.Visible)
    End Sub
End Class

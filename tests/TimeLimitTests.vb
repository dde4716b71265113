''' <summary>
''' Checks that choosing the first stop-after option, instead of the default "3 Days", while pinging
''' sets an end time about 0.0083 hours ahead and shows it in the menu and the label. The timer then
''' stops by itself and logs why, and clicking the stop-pinging text afterwards hides the label and
''' disables the option.
''' </summary>
Public Class TimeLimitTests
    Inherits ProgramTest

    <Fact>
    Public Sub ShortestLimitEndsThePingsAndShowsTheEndTime()
        Dim form = Start()
        Assert.Equal("3 Days", form.menu_StopPingCombo.Text)
        form.menu_StopPingCombo.SelectedIndex = 0
        form.combo_A1.Text = "127.0.0.1"
        form.btn_A1_Ping.PerformClick()
        ' 0.0083 hours is about 29.9 seconds; the two-second window on either side absorbs the
        ' time between the click and this line.
        Dim expected = Now.AddHours(0.0083)
        Assert.InRange(form.EndTime, expected.AddSeconds(-2), expected.AddSeconds(2))
        Dim shown = form.EndTime.ToShortTimeString & " on " & form.EndTime.Month & "/" & form.EndTime.Day
        Assert.Equal("     End at: " & shown, form.menu_EndTime.Text)
        Assert.Equal("Ping until " & shown, form.LabelPingEndTime.Text)

        Pump(Function() Not form.PingTimer.Enabled, 40)
        Assert.Equal("PING", form.btn_A1_Ping.Text)
        Assert.EndsWith("--------------------------" & vbLf & "Ping tests stopped per time limit" & vbLf,
                        form.rch_A1_results.Text.Replace(vbCr, ""))

        form.menu_StopPingingText.PerformClick()
        Assert.False(form.LabelPingEndTime.Visible)
        Assert.False(form.menu_StopPingCombo.Enabled)
    End Sub
End Class

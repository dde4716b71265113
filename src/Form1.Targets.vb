' Runs up to four independent ping targets on the main form. Each target has its own
' BackgroundWorker, results and drop logs, statistics labels and chart. A worker's DoWork calls
' PingABitch, which returns a round-trip time or -1. The completion handler then runs on the UI
' thread and updates that target's controls and its slot, 1 to 4, in the shared arrays (NumGood,
' NumBad, AvgLatency, ShortName, Timestamp, PingOn). The PING/STOP buttons flip PingOn and then
' call StartOrStopTimer, and a result that arrives after the timer stopped or the worker was
' cancelled is ignored. The other handlers clear, export and save drop logs, toggle graphs and
' description placeholders, and apply menu-wide settings by setting each target's checkbox in
' turn.
Imports System.IO
Imports System.Net.NetworkInformation
Imports System.Reflection
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the UI thread when target 2's worker finishes. The guard drops a result that arrives
    ''' after the ping timer stopped or after STOP called CancelAsync, so a late reply never changes
    ''' the counters or logs of a stopped target.
    ''' </summary>
    Private Sub BG_Complete_Ping2(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW2.RunWorkerCompleted
        If PingTimer.Enabled And BGW2.CancellationPending = False Then
            Dim TimePrefix As String
            ' e.Result holds the Double returned by PingABitch: a round-trip time in milliseconds,
            ' or -1 when the ping failed or threw.
            Dim Results As Double = e.Result
            If Results >= 0 Then
                'Good Ping
                If Results < 1 Then
                    ' A sub-millisecond reply comes back as 0 and is counted as 1 ms in the average
                    ' and the graph, and logged as "<1ms".
                    Results = 1
                    TimePrefix = "<"
                Else
                    TimePrefix = ""
                End If
                rch_A2_results.AppendText(DateTime.Now & ": Reply from " & ShortName(2) & ": " & TimePrefix & Results.ToString & "ms" & vbNewLine)
                ' This is a running mean that needs no stored list of times. For example, an
                ' average of 12 over 4 replies plus a new reply of 22 gives (48 + 22) / 5 = 14. It
                ' must run before NumGood is incremented. When NumGood is 0, as after a clear, the
                ' old average is multiplied away and the mean restarts at the new reply.
                AvgLatency(2) = (AvgLatency(2) * NumGood(2) + Results) / (NumGood(2) + 1)
                NumGood(2) += 1
                Notifications_Count(2, "UP")

                lbl_A2_AvgLat.Text = "Avg. Latency: " & Math.Round(AvgLatency(2)).ToString & "ms"
                UpdateOutage(2, True)
            Else
                'Bad Ping
                rch_A2_results.AppendText(DateTime.Now & ": NO RESPONSE" & vbNewLine)
                NumBad(2) += 1
                Notifications_Count(2, "DOWN")
                ' A drop adds only a timestamp line to the drop log, under the "Drops for" header
                ' written when the target text changed.
                rch_A2_drops.AppendText(DateTime.Now & vbNewLine)
                If chk_AutoScroll2.Checked Then rch_A2_drops.ScrollToCaret()

                If chk_MakeLogfile2.Checked Then
                    ' The whole drop log is written again to the same file on every drop. The name
                    ' uses Timestamp(2), which is fixed when pinging starts, so one run keeps one
                    ' log file that always holds every drop so far.
                    rch_A2_drops.SaveFile(LogDir & "\" & "Log - " & Timestamp(2) & " - " & combo_A2.Text & ".txt", RichTextBoxStreamType.PlainText)
                End If

                UpdateOutage(2, False)
            End If
            If chk_AutoScroll2.Checked Then rch_A2_results.ScrollToCaret()

            lbl_A2_success.Text = NumGood(2).ToString
            lbl_A2_drops.Text = NumBad(2).ToString
            ' For example, 3 replies and 1 drop give 3 / 4 * 100 = 75. The denominator is never
            ' zero here, because one of the two counters was just incremented.
            lbl_A2_percent.Text = "Uptime: " & Math.Round(NumGood(2) / (NumGood(2) + NumBad(2)) * 100, 2).ToString & "%"
            If Chart2.Enabled = True Then
                ' X is the total ping count, so points are spaced one per ping. A drop plots
                ' Results unchanged as -1, which sits below every reply because replies are raised
                ' to at least 1.
                Chart2.Series("Series1").Points.AddXY(NumBad(2) + NumGood(2), Results)
                ' Once 20 points exist, both axis limits move up one step per new point and the
                ' view scrolls to the new maximum. This keeps the visible span the same width and
                ' slides it over the most recent pings, rather than squeezing the whole history
                ' in.
                If Chart2.Series("Series1").Points.Count() >= 20 Then
                    Chart2.ChartAreas("ChartArea1").AxisX.Maximum += 1
                    Chart2.ChartAreas("ChartArea1").AxisX.Minimum += 1
                    Chart2.ChartAreas("ChartArea1").AxisX.ScaleView.Scroll(Chart2.ChartAreas("ChartArea1").AxisX.Maximum)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it only pings and returns the time. All control
    ''' updates wait for the completion handler. e.Argument is the address that was passed to
    ''' RunWorkerAsync.
    ''' </summary>
    Private Sub BG_Work_Ping3(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGW3.DoWork
        e.Result = PingABitch(e.Argument)
    End Sub
    ''' <summary>
    ''' Same steps as target 2's completion handler, applied to target 3's controls and slot 3 of
    ''' the shared arrays. A change to one of these handlers has to be made in all of them.
    ''' </summary>
    Private Sub BG_Complete_Ping3(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW3.RunWorkerCompleted
        If PingTimer.Enabled And BGW3.CancellationPending = False Then
            Dim TimePrefix As String
            Dim Results As Double = e.Result
            If Results >= 0 Then
                'Good Ping
                If Results < 1 Then
                    Results = 1
                    TimePrefix = "<"
                Else
                    TimePrefix = ""
                End If
                rch_A3_results.AppendText(DateTime.Now & ": Reply from " & ShortName(3) & ": " & TimePrefix & Results.ToString & "ms" & vbNewLine)
                AvgLatency(3) = (AvgLatency(3) * NumGood(3) + Results) / (NumGood(3) + 1)
                NumGood(3) += 1
                Notifications_Count(3, "UP")

                lbl_A3_AvgLat.Text = "Avg. Latency: " & Math.Round(AvgLatency(3)).ToString & "ms"
                UpdateOutage(3, True)
            Else
                'Bad Ping
                rch_A3_results.AppendText(DateTime.Now & ": NO RESPONSE" & vbNewLine)
                NumBad(3) += 1
                Notifications_Count(3, "DOWN")
                rch_A3_drops.AppendText(DateTime.Now & vbNewLine)
                If chk_AutoScroll3.Checked Then rch_A3_drops.ScrollToCaret()

                If chk_MakeLogfile3.Checked Then
                    rch_A3_drops.SaveFile(LogDir & "\" & "Log - " & Timestamp(3) & " - " & combo_A3.Text & ".txt", RichTextBoxStreamType.PlainText)
                End If

                UpdateOutage(3, False)
            End If
            If chk_AutoScroll3.Checked Then rch_A3_results.ScrollToCaret()

            lbl_A3_success.Text = NumGood(3).ToString
            lbl_A3_drops.Text = NumBad(3).ToString
            lbl_A3_percent.Text = "Uptime: " & Math.Round(NumGood(3) / (NumGood(3) + NumBad(3)) * 100, 2).ToString & "%"
            If Chart3.Enabled = True Then
                Chart3.Series("Series1").Points.AddXY(NumBad(3) + NumGood(3), Results)
                If Chart3.Series("Series1").Points.Count() >= 20 Then
                    Chart3.ChartAreas("ChartArea1").AxisX.Maximum += 1
                    Chart3.ChartAreas("ChartArea1").AxisX.Minimum += 1
                    Chart3.ChartAreas("ChartArea1").AxisX.ScaleView.Scroll(Chart3.ChartAreas("ChartArea1").AxisX.Maximum)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same as target 3's DoWork, for target 4's worker.
    ''' </summary>
    Private Sub BG_Work_Ping4(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGW4.DoWork
        e.Result = PingABitch(e.Argument)
    End Sub
    ''' <summary>
    ''' Same steps as target 2's completion handler, applied to target 4's controls and slot 4 of
    ''' the shared arrays.
    ''' </summary>
    Private Sub BG_Complete_Ping4(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW4.RunWorkerCompleted
        If PingTimer.Enabled And BGW4.CancellationPending = False Then
            Dim TimePrefix As String
            Dim Results As Double = e.Result
            If Results >= 0 Then
                'Good Ping
                If Results < 1 Then
                    Results = 1
                    TimePrefix = "<"
                Else
                    TimePrefix = ""
                End If
                rch_A4_results.AppendText(DateTime.Now & ": Reply from " & ShortName(4) & ": " & TimePrefix & Results.ToString & "ms" & vbNewLine)

                AvgLatency(4) = (AvgLatency(4) * NumGood(4) + Results) / (NumGood(4) + 1)
                NumGood(4) += 1
                Notifications_Count(4, "UP")

                lbl_A4_AvgLat.Text = "Avg. Latency: " & Math.Round(AvgLatency(4)).ToString & "ms"
                UpdateOutage(4, True)
            Else
                'Bad Ping
                rch_A4_results.AppendText(DateTime.Now & ": NO RESPONSE" & vbNewLine)
                NumBad(4) += 1
                Notifications_Count(4, "DOWN")
                rch_A4_drops.AppendText(DateTime.Now & vbNewLine)
                If chk_AutoScroll4.Checked Then rch_A4_drops.ScrollToCaret()

                If chk_MakeLogfile4.Checked Then
                    rch_A4_drops.SaveFile(LogDir & "\" & "Log - " & Timestamp(4) & " - " & combo_A4.Text & ".txt", RichTextBoxStreamType.PlainText)
                End If

                UpdateOutage(4, False)
            End If
            If chk_AutoScroll4.Checked Then rch_A4_results.ScrollToCaret()

            lbl_A4_success.Text = NumGood(4).ToString
            lbl_A4_drops.Text = NumBad(4).ToString
            lbl_A4_percent.Text = "Uptime: " & Math.Round(NumGood(4) / (NumGood(4) + NumBad(4)) * 100, 2).ToString & "%"
            If Chart4.Enabled = True Then
                Chart4.Series("Series1").Points.AddXY(NumBad(4) + NumGood(4), Results)
                If Chart4.Series("Series1").Points.Count() >= 20 Then
                    Chart4.ChartAreas("ChartArea1").AxisX.Maximum += 1
                    Chart4.ChartAreas("ChartArea1").AxisX.Minimum += 1
                    Chart4.ChartAreas("ChartArea1").AxisX.ScaleView.Scroll(Chart4.ChartAreas("ChartArea1").AxisX.Maximum)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' PING and STOP share one button, and PingOn(1) records which one it currently is. Starting
    ''' fixes the short name and log timestamp for the run, then locks the target box and the Clear
    ''' button so the address, and the log file name built from it, stay the same during the run.
    ''' StartOrStopTimer runs last in both branches, after PingOn has been updated.
    ''' </summary>
    Private Sub Ping1() Handles btn_A1_Ping.Click
        If PingOn(1) = False Then
            ShortName(1) = GenerateShortName(combo_A1.Text)
            PingOn(1) = True
            btn_A1_Ping.Text = "STOP"
            btn_A1_Ping.ForeColor = Color.Red
            combo_A1.Enabled = False
            btn_A1_clear.Enabled = False
            ' The timestamp has minute resolution, so two runs started on the same target within
            ' the same minute write to the same log file name.
            Timestamp(1) = DateTime.Now.ToString("yyyyMMdd HHmm")
            SaveHistory()
        Else
            ' CancelAsync does not abort a ping already in flight. It only sets
            ' CancellationPending, which the completion handler checks so it can throw that last
            ' result away.
            BGW1.CancelAsync()
            PingOn(1) = False
            btn_A1_Ping.Text = "PING"
            btn_A1_Ping.ForeColor = Color.Green
            combo_A1.Enabled = True
            ' The dashed line marks in the results log where a run was stopped.
            rch_A1_results.AppendText("--------------------------" & vbNewLine)
            btn_A1_clear.Enabled = True
        End If
        StartOrStopTimer()
    End Sub

    ''' <summary>
    ''' The target text is offered as the default file name. Only the drop log is written, not the
    ''' results log, and cancelling the dialog writes nothing.
    ''' </summary>
    Private Sub Export1() Handles btn_A1_Export.Click
        SaveFileDialog1.FileName = "PingResults-" & combo_A1.Text
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            rch_A1_drops.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.PlainText)
        End If
    End Sub

    ''' <summary>
    ''' Writes the drop log into LogDir under "Results-" plus the target text, with no file
    ''' extension, overwriting any earlier file of that name.
    ''' </summary>
    Private Sub QuickSave1()
        rch_A1_drops.SaveFile(LogDir & "\" & "Results-" & combo_A1.Text, RichTextBoxStreamType.PlainText)
    End Sub

    ''' <summary>
    ''' Any change to the target text, typed or picked from the list, replaces the whole drop log
    ''' with a new header. Drops recorded for an earlier target are lost unless they were saved
    ''' first.
    ''' </summary>
    Private Sub A1Change() Handles combo_A1.TextChanged
        rch_A1_drops.Text = "Drops for " & combo_A1.Text & ":" & vbNewLine
    End Sub

    Private Sub Clear1() Handles btn_A1_clear.Click
        'Clear all data in target 1 area
        combo_A1.Text = ""
        txt_Description1.Text = ""
        rch_A1_results.Clear()
        ' The combo reset above may already have fired A1Change and written a fresh header, so
        ' clearing here afterwards leaves the drop log empty.
        rch_A1_drops.Clear()
        lbl_A1_drops.Text = "0"
        lbl_A1_success.Text = "0"
        lbl_A1_percent.Text = ""
        lbl_A1_AvgLat.Text = "Avg. Latency: "
        ' Only the counters are reset, but the running mean in the completion handler restarts
        ' anyway because NumGood is now 0.
        NumGood(1) = 0
        NumBad(1) = 0
        Chart1.Series("Series1").Points.Clear()
        ' The X values start at 1 again, so the axis limits go back to automatic.
        Chart1.ChartAreas("ChartArea1").AxisX.Minimum = Double.NaN
        Chart1.ChartAreas("ChartArea1").AxisX.Maximum = Double.NaN
        lbl_DownSince1.Visible = False
        ' The outage flags are reset along with hiding the label, so the next run starts as if the
        ' last ping had been good.
        LastPingGood(1) = True
        DownSinceVisible(1) = False
    End Sub
    ''' <summary>
    ''' Same start/stop toggle as Ping1, for target 2 and BGW2.
    ''' </summary>
    Private Sub Ping2() Handles btn_A2_Ping.Click
        If PingOn(2) = False Then
            ShortName(2) = GenerateShortName(combo_A2.Text)
            PingOn(2) = True
            btn_A2_Ping.Text = "STOP"
            btn_A2_Ping.ForeColor = Color.Red
            combo_A2.Enabled = False
            btn_A2_clear.Enabled = False
            Timestamp(2) = DateTime.Now.ToString("yyyyMMdd HHmm")
            SaveHistory()
        Else
            BGW2.CancelAsync()
            PingOn(2) = False
            btn_A2_Ping.Text = "PING"
            btn_A2_Ping.ForeColor = Color.Green
            combo_A2.Enabled = True
            rch_A2_results.AppendText("--------------------------" & vbNewLine)
            btn_A2_clear.Enabled = True
        End If
        StartOrStopTimer()
    End Sub

    ''' <summary>
    ''' Same as Export1, for target 2's drop log.
    ''' </summary>
    Private Sub Export2() Handles btn_A2_Export.Click
        SaveFileDialog1.FileName = "PingResults-" & combo_A2.Text
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            rch_A2_drops.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.PlainText)
        End If
    End Sub

    Private Sub A2Change() Handles combo_A2.TextChanged
        rch_A2_drops.Text = "Drops for " & combo_A2.Text & ":" & vbNewLine
    End Sub

    ''' <summary>
    ''' Same reset as Clear1, for target 2; the drop log is cleared after the combo reset for the
    ''' same reason.
    ''' </summary>
    Private Sub Clear2() Handles btn_A2_clear.Click
        'Clear all data in target 2 area
        combo_A2.Text = ""
        txt_Description2.Text = ""
        rch_A2_results.Clear()
        rch_A2_drops.Clear()
        lbl_A2_drops.Text = "0"
        lbl_A2_success.Text = "0"
        lbl_A2_percent.Text = ""
        lbl_A2_AvgLat.Text = "Avg. Latency: "
        NumGood(2) = 0
        NumBad(2) = 0
        Chart2.Series("Series1").Points.Clear()
        Chart2.ChartAreas("ChartArea1").AxisX.Minimum = Double.NaN
        Chart2.ChartAreas("ChartArea1").AxisX.Maximum = Double.NaN
        lbl_DownSince2.Visible = False
        LastPingGood(2) = True
        DownSinceVisible(2) = False
    End Sub

    ''' <summary>
    ''' Same start/stop toggle as Ping1, for target 3 and BGW3.
    ''' </summary>
    Private Sub Ping3() Handles btn_A3_Ping.Click
        If PingOn(3) = False Then
            ShortName(3) = GenerateShortName(combo_A3.Text)
            PingOn(3) = True
            btn_A3_Ping.Text = "STOP"
            btn_A3_Ping.ForeColor = Color.Red
            combo_A3.Enabled = False
            btn_A3_clear.Enabled = False
            Timestamp(3) = DateTime.Now.ToString("yyyyMMdd HHmm")
            SaveHistory()
        Else
            BGW3.CancelAsync()
            PingOn(3) = False
            btn_A3_Ping.Text = "PING"
            btn_A3_Ping.ForeColor = Color.Green
            combo_A3.Enabled = True
            rch_A3_results.AppendText("--------------------------" & vbNewLine)
            btn_A3_clear.Enabled = True
        End If
        StartOrStopTimer()
    End Sub

    Private Sub Export3() Handles btn_A3_Export.Click
        SaveFileDialog1.FileName = "PingResults-" & combo_A3.Text
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            rch_A3_drops.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.PlainText)
        End If
    End Sub

    Private Sub A3Change() Handles combo_A3.TextChanged
        rch_A3_drops.Text = "Drops for " & combo_A3.Text & ":" & vbNewLine
    End Sub

    ''' <summary>
    ''' Same reset as Clear1, for target 3.
    ''' </summary>
    Private Sub Clear3() Handles btn_A3_clear.Click
        'Clear all data in target 3 area
        combo_A3.Text = ""
        txt_Description3.Text = ""
        rch_A3_results.Clear()
        rch_A3_drops.Clear()
        lbl_A3_drops.Text = "0"
        lbl_A3_success.Text = "0"
        lbl_A3_percent.Text = ""
        lbl_A3_AvgLat.Text = "Avg. Latency: "
        NumGood(3) = 0
        NumBad(3) = 0
        Chart3.Series("Series1").Points.Clear()
        Chart3.ChartAreas("ChartArea1").AxisX.Minimum = Double.NaN
        Chart3.ChartAreas("ChartArea1").AxisX.Maximum = Double.NaN
        lbl_DownSince3.Visible = False
        LastPingGood(3) = True
        DownSinceVisible(3) = False
    End Sub

    ''' <summary>
    ''' Same start/stop toggle as Ping1, for target 4 and BGW4.
    ''' </summary>
    Private Sub Ping4() Handles btn_A4_Ping.Click
        If PingOn(4) = False Then
            ShortName(4) = GenerateShortName(combo_A4.Text)
            PingOn(4) = True
            btn_A4_Ping.Text = "STOP"
            btn_A4_Ping.ForeColor = Color.Red
            combo_A4.Enabled = False
            btn_A4_clear.Enabled = False
            Timestamp(4) = DateTime.Now.ToString("yyyyMMdd HHmm")
            SaveHistory()
        Else
            BGW4.CancelAsync()
            PingOn(4) = False
            btn_A4_Ping.Text = "PING"
            btn_A4_Ping.ForeColor = Color.Green
            combo_A4.Enabled = True
            rch_A4_results.AppendText("--------------------------" & vbNewLine)
            btn_A4_clear.Enabled = True
        End If
        StartOrStopTimer()
    End Sub

    Private Sub Export4() Handles btn_A4_Export.Click
        SaveFileDialog1.FileName = "PingResults-" & combo_A4.Text
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            rch_A4_drops.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.PlainText)
        End If
    End Sub

    Private Sub A4Change() Handles combo_A4.TextChanged
        rch_A4_drops.Text = "Drops for " & combo_A4.Text & ":" & vbNewLine
    End Sub

    ''' <summary>
    ''' Same reset as Clear1, for target 4.
    ''' </summary>
    Private Sub Clear4() Handles btn_A4_clear.Click
        'Clear all data in target 4 area
        combo_A4.Text = ""
        txt_Description4.Text = ""
        rch_A4_results.Clear()
        rch_A4_drops.Clear()
        lbl_A4_drops.Text = "0"
        lbl_A4_success.Text = "0"
        lbl_A4_percent.Text = ""
        lbl_A4_AvgLat.Text = "Avg. Latency: "
        NumGood(4) = 0
        NumBad(4) = 0
        Chart4.Series("Series1").Points.Clear()
        Chart4.ChartAreas("ChartArea1").AxisX.Minimum = Double.NaN
        Chart4.ChartAreas("ChartArea1").AxisX.Maximum = Double.NaN
        lbl_DownSince4.Visible = False
        LastPingGood(4) = True
        DownSinceVisible(4) = False
    End Sub

    '------------------------------------------------------------------------------------

    Public Function GenerateShortName(longname As String) As String
        ' Names longer than MaxAddressLength (15) become their first 14 characters plus "~", 15 in
        ' all. A name of exactly 15 characters is kept as is. A Nothing name would throw here.
        If longname.Length > MaxAddressLength Then
            Return longname.Substring(0, MaxAddressLength - 1) & "~"
        Else
            Return longname
        End If
    End Function

    ''' <summary>
    ''' While the timer runs, this stops every target that is on, since each Ping handler toggles.
    ''' Otherwise it starts every target that has an address. Targets 2 to 4 also need their panel
    ''' to be visible; target 1 has no panel check.
    ''' </summary>
    Private Sub StartStopAll() Handles btn_PingAll.Click, Menu_StartAll.Click
        If PingTimer.Enabled Then
            If PingOn(1) Then Ping1()
            If PingOn(2) Then Ping2()
            If PingOn(3) Then Ping3()
            If PingOn(4) Then Ping4()
        Else
            If combo_A1.Text <> "" Then Ping1()
            If Panel2.Visible And combo_A2.Text <> "" Then Ping2()
            If Panel3.Visible And combo_A3.Text <> "" Then Ping3()
            If Panel4.Visible And combo_A4.Text <> "" Then Ping4()
        End If
    End Sub

    '------------------------------------------------------------------------------------

    Private Sub ToggleGraph1() Handles chk_Graph1.CheckedChanged
        ' The graph state is taken from Chart1.Enabled, not from the checkbox, and each
        ' CheckedChanged flips it. Enabled also gates plotting in the completion handler, so pings
        ' that arrive while the graph is hidden are not added to it.
        If Chart1.Enabled = True Then
            Chart1.Enabled = False
            Chart1.Visible = False
            ' With the chart gone, the stats group and drop log grow into its space and both
            ' buttons move down to one shared spot. The other branch puts back the smaller sizes.
            grp_Stats1.Height = 331
            rch_A1_drops.Height = 306
            btn_A1_Export.Location = New Point(225, 302)
            btn_A1_clear.Location = New Point(225, 302)
        Else
            Chart1.Enabled = True
            Chart1.Visible = True
            grp_Stats1.Height = 248
            rch_A1_drops.Height = 220
            btn_A1_Export.Location = New Point(225, 216)
            btn_A1_clear.Location = New Point(225, 216)
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as ToggleGraph1, for target 2's chart and layout.
    ''' </summary>
    Private Sub ToggleGraph2() Handles chk_Graph2.CheckedChanged
        If Chart2.Enabled = True Then
            Chart2.Enabled = False
            Chart2.Visible = False
            grp_Stats2.Height = 331
            rch_A2_drops.Height = 306
            btn_A2_Export.Location = New Point(225, 302)
            btn_A2_clear.Location = New Point(225, 302)
        Else
            Chart2.Enabled = True
            Chart2.Visible = True
            grp_Stats2.Height = 248
            rch_A2_drops.Height = 220
            btn_A2_Export.Location = New Point(225, 216)
            btn_A2_clear.Location = New Point(225, 216)
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as ToggleGraph1, for target 3's chart and layout.
    ''' </summary>
    Private Sub ToggleGraph3() Handles chk_Graph3.CheckedChanged
        If Chart3.Enabled = True Then
            Chart3.Enabled = False
            Chart3.Visible = False
            grp_Stats3.Height = 331
            rch_A3_drops.Height = 306
            btn_A3_Export.Location = New Point(225, 302)
            btn_A3_clear.Location = New Point(225, 302)
        Else
            Chart3.Enabled = True
            Chart3.Visible = True
            grp_Stats3.Height = 248
            rch_A3_drops.Height = 220
            btn_A3_Export.Location = New Point(225, 216)
            btn_A3_clear.Location = New Point(225, 216)
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as ToggleGraph1, for target 4's chart and layout.
    ''' </summary>
    Private Sub ToggleGraph4() Handles chk_Graph4.CheckedChanged
        If Chart4.Enabled = True Then
            Chart4.Enabled = False
            Chart4.Visible = False
            grp_Stats4.Height = 331
            rch_A4_drops.Height = 306
            btn_A4_Export.Location = New Point(225, 302)
            btn_A4_clear.Location = New Point(225, 302)
        Else
            Chart4.Enabled = True
            Chart4.Visible = True
            grp_Stats4.Height = 248
            rch_A4_drops.Height = 220
            btn_A4_Export.Location = New Point(225, 216)
            btn_A4_clear.Location = New Point(225, 216)
        End If
    End Sub

    '------------------------------------------------------------------------------------

    Private Sub PickAnAddress1() Handles combo_A1.SelectedIndexChanged
        ' The combo item order must match the IPHistory_description order, since the index is used
        ' directly. An index of -1, no item picked, leaves the description as it is.
        If combo_A1.SelectedIndex >= 0 Then txt_Description1.Text = IPHistory_description(combo_A1.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Same index mapping into IPHistory_description as target 1, for targets 2 to 4.
    ''' </summary>
    Private Sub PickAnAddress2() Handles combo_A2.SelectedIndexChanged
        If combo_A2.SelectedIndex >= 0 Then txt_Description2.Text = IPHistory_description(combo_A2.SelectedIndex)
    End Sub
    Private Sub PickAnAddress3() Handles combo_A3.SelectedIndexChanged
        If combo_A3.SelectedIndex >= 0 Then txt_Description3.Text = IPHistory_description(combo_A3.SelectedIndex)
    End Sub
    Private Sub PickAnAddress4() Handles combo_A4.SelectedIndexChanged
        If combo_A4.SelectedIndex >= 0 Then txt_Description4.Text = IPHistory_description(combo_A4.SelectedIndex)
    End Sub

    '------------------------------------------------------------------------------------

    Private Sub CloseMe() Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    '------------------------------------------------------------------------------------

    Private Sub txt_Description1_TextChanged() Handles txt_Description1.TextChanged
        ' Together with the focus handlers below, this makes DescriptionDefaultText act as a
        ' placeholder. It shows in italics, is removed when the box gets focus, and is put back
        ' when the box loses focus while empty. Typing exactly the default text also turns the
        ' font italic.
        If txt_Description1.Text = DescriptionDefaultText Then
            txt_Description1.Font = Font_Ital
        Else
            txt_Description1.Font = Font_Reg
        End If
    End Sub
    Private Sub txt_Description1_GotFocus() Handles txt_Description1.GotFocus
        If txt_Description1.Text = DescriptionDefaultText Then
            txt_Description1.Text = ""
        End If
    End Sub
    Private Sub txt_Description1_ClickAway() Handles txt_Description1.LostFocus
        If txt_Description1.Text = "" Then
            txt_Description1.Text = DescriptionDefaultText
        End If
    End Sub

    ''' <summary>
    ''' Same placeholder handling as target 1's description box; the next two handlers match as
    ''' well.
    ''' </summary>
    Private Sub txt_Description2_TextChanged() Handles txt_Description2.TextChanged
        If txt_Description2.Text = DescriptionDefaultText Then
            txt_Description2.Font = Font_Ital
        Else
            txt_Description2.Font = Font_Reg
        End If
    End Sub
    Private Sub txt_Description2_GotFocus() Handles txt_Description2.GotFocus
        If txt_Description2.Text = DescriptionDefaultText Then
            txt_Description2.Text = ""
        End If
    End Sub
    Private Sub txt_Description2_ClickAway() Handles txt_Description2.LostFocus
        If txt_Description2.Text = "" Then
            txt_Description2.Text = DescriptionDefaultText
        End If
    End Sub

    Private Sub txt_Description3_TextChanged() Handles txt_Description3.TextChanged
        If txt_Description3.Text = DescriptionDefaultText Then
            txt_Description3.Font = Font_Ital
        Else
            txt_Description3.Font = Font_Reg
        End If
    End Sub
    Private Sub txt_Description3_GotFocus() Handles txt_Description3.GotFocus
        If txt_Description3.Text = DescriptionDefaultText Then
            txt_Description3.Text = ""
        End If
    End Sub
    Private Sub txt_Description3_ClickAway() Handles txt_Description3.LostFocus
        If txt_Description3.Text = "" Then
            txt_Description3.Text = DescriptionDefaultText
        End If
    End Sub

    Private Sub txt_Description4_TextChanged() Handles txt_Description4.TextChanged
        If txt_Description4.Text = DescriptionDefaultText Then
            txt_Description4.Font = Font_Ital
        Else
            txt_Description4.Font = Font_Reg
        End If
    End Sub
    Private Sub txt_Description4_GotFocus() Handles txt_Description4.GotFocus
        If txt_Description4.Text = DescriptionDefaultText Then
            txt_Description4.Text = ""
        End If
    End Sub
    Private Sub txt_Description4_ClickAway() Handles txt_Description4.LostFocus
        If txt_Description4.Text = "" Then
            txt_Description4.Text = DescriptionDefaultText
        End If
    End Sub

    '------------------------------------------------------------------------------------

    Private Sub ShowAboutWindow() Handles ToolStripMenuItem1.Click
        'Custom about screen
        Dim NewAboutWindow As New AboutWindow()
        ' ShowDialog is modal, so the main form waits until the about window is closed.
        NewAboutWindow.ShowDialog()
    End Sub

    '------------------------------------------------------------------------------------

    Private Sub EditIPHistory() Handles EditIPHistoryToolStripMenuItem.Click

        ' The history file is looked up as ProgramDir, a backslash, then HistoryFile.
        If File.Exists(ProgramDir & "\" & HistoryFile) Then
            ' Process.Start returns at once without waiting for Notepad. The modal message box is
            ' what holds back the reload until the user clicks OK, so clicking OK before saving
            ' reloads the old content.
            Process.Start("notepad.exe", ProgramDir & "\" & HistoryFile)
            MsgBox("Edit, save, and close the history file first." & vbCr & vbCr & "Then click OK to refresh the drop down boxes.", MsgBoxStyle.Information, "You CAN Change History")
            ReadIPHistoryFile()
        Else
            CouldNotOpenFile("Target History file is missing.")
        End If
    End Sub

    Private Sub ReloadFromHistoryFile() Handles ReloadFromHistoryFileToolStripMenuItem.Click
        ReadIPHistoryFile()
    End Sub

    '------------------------------------------------------------------------------------

    Private Sub SaveAllResults() Handles Menu_ExportAll.Click
        'Loop through all target's individual drop logs and save them.
        Dim NothingSaved As Boolean = True
        ' Names for unused targets stay empty; only FileList is shown to the user.
        Dim File1 As String = ""
        Dim File2 As String = ""
        Dim File3 As String = ""
        Dim File4 As String = ""
        Dim FileList As String = ""

        ' The header written on a target change, plus its trailing newline, counts as two lines.
        ' More than two lines therefore means at least one drop timestamp was appended; for
        ' example, a header and one drop give three lines.
        If rch_A1_drops.Lines.Length > 2 Then
            'A1 has been used
            File1 = "Log - " & Timestamp(1) & " - " & combo_A1.Text & ".txt"
            ' This uses the same name pattern as the automatic log in the completion handler, so
            ' for an auto-logged run it writes over that file with the same content.
            rch_A1_drops.SaveFile(LogDir & "\" & File1, RichTextBoxStreamType.PlainText)
            FileList &= vbCr & File1
            NothingSaved = False
        End If
        If rch_A2_drops.Lines.Length > 2 Then
            'A2 has been used
            File2 = "Log - " & Timestamp(2) & " - " & combo_A2.Text & ".txt"
            rch_A2_drops.SaveFile(LogDir & "\" & File2, RichTextBoxStreamType.PlainText)
            FileList &= vbCr & File2
            NothingSaved = False
        End If
        If rch_A3_drops.Lines.Length > 2 Then
            'A3 has been used
            File3 = "Log - " & Timestamp(3) & " - " & combo_A3.Text & ".txt"
            rch_A3_drops.SaveFile(LogDir & "\" & File3, RichTextBoxStreamType.PlainText)
            FileList &= vbCr & File3
            NothingSaved = False
        End If
        If rch_A4_drops.Lines.Length > 2 Then
            'A4 has been used
            File4 = "Log - " & Timestamp(4) & " - " & combo_A4.Text & ".txt"
            rch_A4_drops.SaveFile(LogDir & "\" & File4, RichTextBoxStreamType.PlainText)
            FileList &= vbCr & File4
            NothingSaved = False
        End If
        If NothingSaved Then
            MsgBox("Nothing to save", MsgBoxStyle.Exclamation, "Zero, Zip, Zilch")
        Else
            ' Each entry in FileList begins with vbCr, so the saved names appear one per line.
            MsgBox("The following log files have been saved:" & vbCr & FileList & vbCr & vbCr & "In folder " & LogDir, MsgBoxStyle.Information, "Your test results are in")
        End If
    End Sub

    '------------------------------------------------------------------------------------

    Private Sub DebugSaveHistory() Handles btn_Save.Click
        ' Saves the history on demand, using the same SaveHistory that runs on every start.
        SaveHistory()
    End Sub

    ''' <summary>
    ''' Each Checked assignment below fires ChangeAutoSaveChecks, which updates the menu tick, so
    ''' this handler never sets the tick itself. If only some boxes are ticked, all four end up
    ''' ticked.
    ''' </summary>
    Private Sub Menu_AutoSaveAll_Click() Handles Menu_AutoSaveAll.Click
        ' Auto-save everything checks or unchecks all the boxes
        If chk_MakeLogfile1.Checked And chk_MakeLogfile2.Checked And chk_MakeLogfile3.Checked And chk_MakeLogfile4.Checked Then
            'uncheck all
            chk_MakeLogfile1.Checked = False
            chk_MakeLogfile2.Checked = False
            chk_MakeLogfile3.Checked = False
            chk_MakeLogfile4.Checked = False
        Else
            'check all
            chk_MakeLogfile1.Checked = True
            chk_MakeLogfile2.Checked = True
            chk_MakeLogfile3.Checked = True
            chk_MakeLogfile4.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all four boxes. The menu item is ticked only while every box is ticked.
    ''' </summary>
    Private Sub ChangeAutoSaveChecks() Handles chk_MakeLogfile1.CheckedChanged, chk_MakeLogfile2.CheckedChanged, chk_MakeLogfile3.CheckedChanged, chk_MakeLogfile4.CheckedChanged
        'Check or uncheck the Auto Save all menu option
        If chk_MakeLogfile1.Checked And chk_MakeLogfile2.Checked And chk_MakeLogfile3.Checked And chk_MakeLogfile4.Checked Then
            Menu_AutoSaveAll.Checked = True
        Else
            Menu_AutoSaveAll.Checked = False
        End If
    End Sub

    '------------------------------------------------------------------------------------

    Private Sub ClearAllResults() Handles Menu_ClearAll.Click
        ' Calls the four Clear handlers directly, so every target is reset whether or not its
        ' Clear button is currently enabled.
        Clear1()
        Clear2()
        Clear3()
        Clear4()
    End Sub

    '------------------------------------------------------------------------------------

    Private Sub ShowOrHideAllGraphs() Handles Menu_ShowGraphs.Click
        ' A graph checkbox fires CheckedChanged only when its value actually changes, so
        ' ToggleGraph runs only for targets whose box was not already at the new value.
        If Menu_ShowGraphs.Checked Then
            Menu_ShowGraphs.Checked = False
            chk_Graph1.Checked = False
            chk_Graph2.Checked = False
            chk_Graph3.Checked = False
            chk_Graph4.Checked = False
        Else
            Menu_ShowGraphs.Checked = True
            chk_Graph1.Checked = True
            chk_Graph2.Checked = True
            chk_Graph3.Checked = True
            chk_Graph4.Checked = True
        End If
    End Sub

    '------------------------------------------------------------------------------------

    Private Sub StartOrStopScrolling() Handles Menu_ScrollResults.Click
        ' The completion handlers read the auto-scroll boxes on every result, so a change here
        ' takes effect from the next ping.
        If Menu_ScrollResults.Checked Then
            Menu_ScrollResults.Checked = False
            chk_AutoScroll1.Checked = False
            chk_AutoScroll2.Checked = False
            chk_AutoScroll3.Checked = False
            chk_AutoScroll4.Checked = False
        Else
            Menu_ScrollResults.Checked = True
            chk_AutoScroll1.Checked = True
            chk_AutoScroll2.Checked = True
            chk_AutoScroll3.Checked = True
            chk_AutoScroll4.Checked = True
        End If
    End Sub

    '------------------------------------------------------------------------------------

    Public Function PingABitch(ByVal TheAddress As String) As Double
        ' Called on worker threads. A new Ping is created for each call and disposed in Finally on
        ' every path.
        Dim Ping As New System.Net.NetworkInformation.Ping

        Try
            ' Send blocks the worker until a reply arrives or the library's default timeout
            ' passes. A host name is resolved first, and a name that cannot be resolved throws and
            ' is caught below.
            Dim reply As PingReply = Ping.Send(TheAddress)
            If reply.Status = IPStatus.Success Then
                ' RoundtripTime is a whole number of milliseconds, widened to Double. A very fast
                ' reply reports 0, which the completion handlers log as "<1ms".
                PingABitch = reply.RoundtripTime
            Else
                ' A timeout, an unreachable host or any other non-success status returns -1, the
                ' same as an exception. Callers therefore get one drop signal and no reason.
                PingABitch = -1
            End If
        Catch ex As Exception
            PingABitch = -1
        Finally
            Ping.Dispose()
        End Try

    End Function

    Private Sub Menu_ExpandAllResults_Click() Handles Menu_ExpandAllResults.Click
        If Menu_ExpandAllResults.Checked = True Then

            ' In a VB assignment only the first = assigns; the rest compare from left to right, so
            ' the value is Not ((R2 = R3) = R4). For example, with all three True it is (True =
            ' True) = True, which is True, and Not makes it False.
            ResultsExpanded(1) = Not (ResultsExpanded(2) = ResultsExpanded(3) = ResultsExpanded(4))
            ExpandResults1(0)
            ExpandResults2(0)
            ExpandResults3(0)
            ExpandResults4(0)
            ' The menu tick is flipped by hand here, since this handler keeps the expand-all state
            ' itself.
            Menu_ExpandAllResults.Checked = False
        Else

            ' Parsed the same way as in the other branch, without the Not.
            ResultsExpanded(1) = ResultsExpanded(2) = ResultsExpanded(3) = ResultsExpanded(4)
            ExpandResults1(1)
            ExpandResults2(1)
            ExpandResults3(1)
            ExpandResults4(1)
            Menu_ExpandAllResults.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Passes 0 when target 1 is already expanded and 1 otherwise, so each click switches between
    ''' the two settings.
    ''' </summary>
    Private Sub Expand1() Handles btn_A1_Expand.Click

        Dim WhichSetting As Integer = 1
        If ResultsExpanded(1) = True Then
            WhichSetting = 0
        End If
        ExpandResults1(WhichSetting)
    End Sub

End Class

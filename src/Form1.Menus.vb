Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Net.Mail
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Controls"
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#End Region

#Region "EXPAND / COLLAPSE"
    Private Sub Expand2() Handles btn_A2_Expand.Click
        Dim WhichSetting = 1
        If ResultsExpanded(2) = True Then
            WhichSetting = 0
        End If
        ExpandResults2(WhichSetting)
    End Sub

    Private Sub Expand3() Handles btn_A3_Expand.Click
        Dim WhichSetting = 1
        If ResultsExpanded(3) = True Then
            WhichSetting = 0
        End If
        ExpandResults3(WhichSetting)
    End Sub

    Private Sub Expand4() Handles btn_A4_Expand.Click
        Dim WhichSetting = 1
        If ResultsExpanded(4) = True Then
            WhichSetting = 0
        End If
        ExpandResults4(WhichSetting)
    End Sub

    Private Sub ExpandResults1(ByVal Direction As Integer) 'Expansion of group 1
        If Direction = 1 Then
            'We expand
            ResultsExpanded(1) = True
            btn_A1_Expand.Text = ExpandBtnText_Up
            rch_A1_results.Height = Me.Height - rch_A1_results.Location.Y - ResultHeight_BufferMin
            grp_Stats1.Location = New Point(grp_Stats1.Location.X, Me.Height - grp_Stats_BufferMin)
        Else
            'We collapse
            ResultsExpanded(1) = False
            btn_A1_Expand.Text = ExpandBtnText_Down
            rch_A1_results.Height = Me.Height - rch_A1_results.Location.Y - ResultHeight_BufferMax
            grp_Stats1.Location = New Point(grp_Stats1.Location.X, Me.Height - grp_Stats_BufferMax)
        End If
        'Change location of button directly under rch_A1_results
        btn_A1_Expand.Location = New Point(ExpandBtn1_DefaultX, rch_A1_results.Location.Y + rch_A1_results.Height)

        chk_Graph1.Location = New Point(chk_Graph1.Location.X, loc_chk_Graph1(Direction))
        btn_A1_clear.Location = New Point(btn_A1_clear.Location.X, loc_btn_A1_clear(Direction))
        grp_Stats1.Height = size_grp_Stats1(Direction)
        rch_A1_drops.Height = size_rch_A1_drops(Direction)

        chk_AutoScroll1.Location = New Point(chk_AutoScroll1.Location.X, btn_A1_Expand.Location.Y + 6)
        chk_MakeLogfile1.Location = New Point(chk_MakeLogfile1.Location.X, btn_A1_Expand.Location.Y + 6)
        btn_A1_Expand.BringToFront()
        rch_A1_results.BringToFront()
        lbl_DownSince1.BringToFront()
    End Sub

    Private Sub ExpandResults2(ByVal Direction As Integer) 'Expansion of group 2
        If Direction = 1 Then
            'We expand
            ResultsExpanded(2) = True
            btn_A2_Expand.Text = ExpandBtnText_Up
            rch_A2_results.Height = Me.Height - rch_A2_results.Location.Y - ResultHeight_BufferMin
            grp_Stats2.Location = New Point(grp_Stats2.Location.X, Me.Height - grp_Stats_BufferMin)
        Else
            'We collapse
            ResultsExpanded(2) = False
            btn_A2_Expand.Text = ExpandBtnText_Down
            rch_A2_results.Height = Me.Height - rch_A2_results.Location.Y - ResultHeight_BufferMax
            grp_Stats2.Location = New Point(grp_Stats2.Location.X, Me.Height - grp_Stats_BufferMax)
        End If
        'Change location of button directly under rch_A2_results
        btn_A2_Expand.Location = New Point(ExpandBtn1_DefaultX, rch_A2_results.Location.Y + rch_A2_results.Height)

        chk_Graph2.Location = New Point(chk_Graph1.Location.X, loc_chk_Graph1(Direction))
        btn_A2_clear.Location = New Point(btn_A2_clear.Location.X, loc_btn_A1_clear(Direction))
        grp_Stats2.Height = size_grp_Stats1(Direction)
        rch_A2_drops.Height = size_rch_A1_drops(Direction)

        chk_AutoScroll2.Location = New Point(chk_AutoScroll2.Location.X, btn_A2_Expand.Location.Y + 6)
        chk_MakeLogfile2.Location = New Point(chk_MakeLogfile2.Location.X, btn_A2_Expand.Location.Y + 6)
        btn_A2_Expand.BringToFront()
        rch_A2_results.BringToFront()
        lbl_DownSince2.BringToFront()
    End Sub

    Private Sub ExpandResults3(ByVal Direction As Integer) 'Expansion of group 3
        If Direction = 1 Then
            'We expand
            ResultsExpanded(3) = True
            btn_A3_Expand.Text = ExpandBtnText_Up
            rch_A3_results.Height = Me.Height - rch_A3_results.Location.Y - ResultHeight_BufferMin
            grp_Stats3.Location = New Point(grp_Stats3.Location.X, Me.Height - grp_Stats_BufferMin)
        Else
            'We collapse
            ResultsExpanded(3) = False
            btn_A3_Expand.Text = ExpandBtnText_Down
            rch_A3_results.Height = Me.Height - rch_A3_results.Location.Y - ResultHeight_BufferMax
            grp_Stats3.Location = New Point(grp_Stats3.Location.X, Me.Height - grp_Stats_BufferMax)
        End If
        'Change location of button directly under rch_A3_results
        btn_A3_Expand.Location = New Point(ExpandBtn1_DefaultX, rch_A3_results.Location.Y + rch_A3_results.Height)

        chk_Graph3.Location = New Point(chk_Graph1.Location.X, loc_chk_Graph1(Direction))
        btn_A3_clear.Location = New Point(btn_A3_clear.Location.X, loc_btn_A1_clear(Direction))
        grp_Stats3.Height = size_grp_Stats1(Direction)
        rch_A3_drops.Height = size_rch_A1_drops(Direction)

        chk_AutoScroll3.Location = New Point(chk_AutoScroll3.Location.X, btn_A3_Expand.Location.Y + 6)
        chk_MakeLogfile3.Location = New Point(chk_MakeLogfile3.Location.X, btn_A3_Expand.Location.Y + 6)
        btn_A3_Expand.BringToFront()
        rch_A3_results.BringToFront()
        lbl_DownSince3.BringToFront()
    End Sub

    Private Sub ExpandResults4(ByVal Direction As Integer) 'Expansion of group 4
        If Direction = 1 Then
            'We expand
            ResultsExpanded(4) = True
            btn_A4_Expand.Text = ExpandBtnText_Up
            rch_A4_results.Height = Me.Height - rch_A4_results.Location.Y - ResultHeight_BufferMin
            grp_Stats4.Location = New Point(grp_Stats4.Location.X, Me.Height - grp_Stats_BufferMin)
        Else
            'We collapse
            ResultsExpanded(4) = False
            btn_A4_Expand.Text = ExpandBtnText_Down
            rch_A4_results.Height = Me.Height - rch_A4_results.Location.Y - ResultHeight_BufferMax
            grp_Stats4.Location = New Point(grp_Stats4.Location.X, Me.Height - grp_Stats_BufferMax)
        End If
        'Change location of button directly under rch_A4_results
        btn_A4_Expand.Location = New Point(ExpandBtn1_DefaultX, rch_A4_results.Location.Y + rch_A4_results.Height)

        chk_Graph4.Location = New Point(chk_Graph1.Location.X, loc_chk_Graph1(Direction))
        btn_A4_clear.Location = New Point(btn_A4_clear.Location.X, loc_btn_A1_clear(Direction))
        grp_Stats4.Height = size_grp_Stats1(Direction)
        rch_A4_drops.Height = size_rch_A1_drops(Direction)

        chk_AutoScroll4.Location = New Point(chk_AutoScroll4.Location.X, btn_A4_Expand.Location.Y + 6)
        chk_MakeLogfile4.Location = New Point(chk_MakeLogfile4.Location.X, btn_A4_Expand.Location.Y + 6)
        btn_A4_Expand.BringToFront()
        rch_A4_results.BringToFront()
        lbl_DownSince4.BringToFront()
    End Sub

    Private Sub ShowOrHideDownSince() Handles Menu_ShowDownSince.Click
    End Sub

#End Region

#Region "STOP AFTER [in X hours]"
    'Pull stop-after options into the combo drop down, triggered during startup
    Private Sub FillInStopAfterCombo()
        menu_StopPingCombo.Items.Clear()

        For i = 0 To StopAfterHours.Length - 1 'loop through each hour object into the drop down
            If StopAfterHours(i) <= 24 Then
                menu_StopPingCombo.Items.Add(StopAfterHours(i).ToString & " Hours")
            Else
                menu_StopPingCombo.Items.Add((StopAfterHours(i) / 24).ToString & " Days")
            End If
        Next

        menu_StopPingCombo.SelectedIndex = StopAfterDefault
    End Sub

    'Set EndTime variable, triggered when a ping is initiated
    Private Sub CalculateEndTime()
        EndTime = Now().AddHours(StopAfterHours(menu_StopPingCombo.SelectedIndex))

        Dim StopTime = EndTime.ToShortTimeString & " on " & EndTime.Month.ToString & "/" & EndTime.Day.ToString
        menu_EndTime.Text = "     End at: " & StopTime
        LabelPingEndTime.Text = "Ping until " & StopTime
    End Sub

    'Hit to toggle the bool variable "menu_StopPingingText" (don't stop / stop pinging after XX hours)
    Private Sub menu_StopPingingText_Click() Handles menu_StopPingingText.CheckedChanged, menu_StopPingCombo.SelectedIndexChanged
        If menu_StopPingingText.Checked Then
            'Enable menu that shows half the text:
            menu_StopPingCombo.Enabled = True
            menu_EndTime.Visible = True
            LabelPingEndTime.Visible = True
            CalculateEndTime()
        Else
            'Disable menu that shows half the text:
            menu_StopPingCombo.Enabled = False
            menu_EndTime.Visible = False
            LabelPingEndTime.Visible = False
        End If
    End Sub

#End Region

#Region "DEBUG MODE"
    Sub DebugMode() Handles Menu_DisableDebug.Click
        If DebugModeOn Then
            'Disable debug
            Me.Text = "Ping Test"
            Me.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
            lbl_TimerSpeed.Visible = False
            PingTimer.Interval = DefaultTimerInterval
            Menu_NumPings.Text = "▼ Number of Ping Checks"
        Else
            'Enable debug
            Me.Text = "Ping Test (DEBUG)"
            Me.ForeColor = Color.Maroon
            lbl_TimerSpeed.Visible = True
            lbl_TimerSpeed.Text = "Timer speed: " & PingTimer.Interval.ToString
            Menu_Debug_SpeedInMS.SelectedIndex = 3
            Menu_NumPings.Text = "▼ # of Ping Checks"
        End If
        'Switch variable
        DebugModeOn = Not DebugModeOn

        'Toggle visibility of buttons / menu
        Menu_Debug.Visible = Not Menu_Debug.Visible
        btn_TestDown.Visible = Not btn_TestDown.Visible
        btn_TestUp.Visible = Not btn_TestUp.Visible
        lbl_SentEmail.Visible = Not lbl_SentEmail.Visible
    End Sub

    Private Sub InstantPingTest() Handles Menu_Debug_4Pings.Click
        'Fill in parameters and 4 pings on Debug
        SetPingsTo4()
        combo_A1.Text = "8.8.8.8"
        combo_A2.Text = "8.8.4.4"
        combo_A3.Text = "8.8.8.8"
        combo_A4.Text = "8.8.4.4"

        'Trigger the button
        StartStopAll()
    End Sub

    Private Sub InstantBadTest() Handles Menu_Debug_4Bad.Click
        'Fill in parameters and 4 pings on Debug
        SetPingsTo4()
        combo_A1.Text = "1.1.1.1"
        combo_A2.Text = "2.2.2.2"
        combo_A3.Text = "3.3.3.3"
        combo_A4.Text = "4.4.4.4"

        'Trigger the button
        StartStopAll()
    End Sub

    Private Sub PingABadThreaded() Handles Menu_Debug_PingBadThreaded.Click
        rch_A1_results.AppendText("Pinging fakewebsite.com:" & vbCrLf)
        DebugOverride = True
        BGW1.RunWorkerAsync("fakewebsite.com")
    End Sub

    Private Sub PingABadNonThreaded() Handles Menu_Debug_PingBadNonThreaded.Click
        rch_A1_results.AppendText("Pinging fakewebsite.com:" & vbCrLf)
        Update()
        rch_A1_results.AppendText(PingABitch("fakewebsite.com").ToString & vbCrLf)
    End Sub


    Private Sub ChangePingSpeed() Handles Menu_Debug_SpeedInMS.SelectedIndexChanged
        PingTimer.Interval = Me.Menu_Debug_SpeedInMS.SelectedItem
        lbl_TimerSpeed.Text = "Timer speed: " & PingTimer.Interval.ToString
    End Sub

    Private Sub OpenComparisonToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenComparisonToolStripMenuItem.Click
        Dim ComparisonWindow As New Correlation
        ComparisonWindow.ShowDialog()
    End Sub

    Private Sub TESTUP() Handles btn_TestUp.Click
        Notifications_Count(1, "UP")
    End Sub

    Private Sub TESTDOWN() Handles btn_TestDown.Click
        Notifications_Count(1, "DOWN")
    End Sub

#End Region

#Region "UI Interaction"
    Private Sub rch_A1_results_getfocus() Handles rch_A1_results.GotFocus
        chk_AutoScroll1.Checked = False
    End Sub

    Private Sub rch_A1_results_lostfocus() Handles rch_A1_results.LostFocus
        chk_AutoScroll1.Checked = True
    End Sub

#End Region

#Region "Emailing"

    ' Mails asked for while another is being sent, as {theTarget, subject, body}.
    Private WaitingEmails As New Queue(Of String())

    Public Sub SendEmail(theTarget As String, subject As String, Optional body As String = "")
        If BGWEmail.IsBusy = False Then
            Dim email As New EmailMessage
            email.Sender = EmailSender
            email.Recipient = EmailRecipient
            email.Subject = theTarget & subject
            email.Body = body

            BGWEmail.RunWorkerAsync(email)
        Else
            WaitingEmails.Enqueue({theTarget, subject, body})
        End If
    End Sub

    Private Sub BGWEmail_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) _
    Handles BGWEmail.DoWork
        'background worker that does its thing but avoids permission errors
        Try
            Dim mail As New MailMessage(e.Argument.Sender, e.Argument.Recipient, e.Argument.Subject, e.Argument.Body)
            Dim smtp As New SmtpClient
            smtp.Host = EmailHost
            smtp.DeliveryMethod = SmtpDeliveryMethod.Network 'required for gmail smtp
            smtp.Credentials = CredentialCache.DefaultNetworkCredentials
            smtp.Port = EmailPort 'Required for gmail: 25 [may be set to 465 instead for ssl, might be available if port 25 is blocked or something]
            smtp.Send(mail)
            smtp.Dispose()
            mail.Dispose()
            mail = Nothing
            SuccessfulTest = True
        Catch ex As Exception
            SuccessfulTest = False
            If e.Argument.Subject = TestEmailSubject Then
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Could not send email")
            End If
        End Try
    End Sub
    Private Sub BG_Complete_Email(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWEmail.RunWorkerCompleted
        'e.Result holds any results to pass back. This isn't used in any way.
        'Sends the next mail that waited for this one
        If WaitingEmails.Count > 0 Then
            Dim waiting = WaitingEmails.Dequeue()
            SendEmail(waiting(0), waiting(1), waiting(2))
        End If
    End Sub

    'Always run when email settings are opened
    Private Sub Menu_EmailSettings_Click(sender As Object, e As EventArgs) Handles Menu_EmailSettings.Click
        Dim NewForm As New EmailSettings
        NewForm.Show()
    End Sub

    'Triggered by "enable email notifications"
    Private Sub Menu_SendEmails_Click() Handles Menu_SendEmailNotifications.CheckedChanged
        If Menu_SendEmailNotifications.Checked Then
            'The unconditional version, works on startup:
            If CheckForSuccessfulTest() Then
                MsgBox("You gonna get emails now", MsgBoxStyle.Information, "")
            End If
        End If
    End Sub

    'returns whether or not the test email was successful. Can be used to see if email notifications are allowed
    Public Function CheckForSuccessfulTest() As Boolean
        If SuccessfulTest Then
            'If test email sent successfully, we good.
            CheckForSuccessfulTest = True
        Else
            MsgBox("Before enabling notifications, " & vbCr & "please go to Options -> Email Settings" & vbCr & "to configure and test outbound email", MsgBoxStyle.Exclamation, "Not so fast")
            Menu_SendEmailNotifications.Checked = False
            CheckForSuccessfulTest = False
        End If
    End Function

    'Update error count for each ping. Called by each target when it finishes the bg work in BG1
    Private Sub Notifications_Count(ByVal WhichPing As Integer, ByVal Status As String)
        If Menu_SendEmailNotifications.Checked Then
            If Status = "UP" Then
                'A ping target is UP

                'Increment the up variable
                EMailCount_Up(WhichPing) += 1
                EmailCount_Down(WhichPing) = 0 'reset the down count

                'Update the labels to show the counters
                btn_TestUp.Text = "UP: " & EMailCount_Up(WhichPing).ToString
                btn_TestDown.Text = "Down: " & EmailCount_Down(WhichPing).ToString

                If MetThreshold_Down(WhichPing) = True And SentEmail_Up(WhichPing) = False And EMailCount_Up(WhichPing) = Threshold_Up Then
                    'Reset met throlshold variable, then curent target must've met the threshold on an up event, so trigger an email
                    MetThreshold_Up(WhichPing) = True
                    MetThreshold_Down(WhichPing) = False
                    SendNotification(WhichPing, " is back up")
                    lbl_SentEmail.Text = "NOTIFY UP"
                    SentEmail_Up(WhichPing) = True 'reset so we don't spam down notifications again
                    SentEmail_Down(WhichPing) = False
                End If
            Else
                'A ping target is DOWN
                'Reset the up count
                EMailCount_Up(WhichPing) = 0

                'Increment the down variable
                EmailCount_Down(WhichPing) += 1

                'Update the labels to show the counters
                btn_TestUp.Text = "UP: " & EMailCount_Up(WhichPing).ToString
                btn_TestDown.Text = "Down: " & EmailCount_Down(WhichPing).ToString

                If SentEmail_Down(WhichPing) = False And EmailCount_Down(WhichPing) = Threshold_Down Then
                    'Meets threshold and  has not yet emailed down event
                    MetThreshold_Down(WhichPing) = True
                    MetThreshold_Up(WhichPing) = False
                    SendNotification(WhichPing, " is down")
                    lbl_SentEmail.Text = "NOTIFY DOWN"
                    SentEmail_Up(WhichPing) = False 'reset 
                    SentEmail_Down(WhichPing) = True 'so we don't spam down notifications
                End If
            End If
        End If
    End Sub

    Private Sub SendNotification(ByVal WhichPing As Integer, ByVal Status As String)
        'Pull the name and IP address of selected ping target and send outbound email
        Dim Description As String = ""
        Dim Target As String = ""

        If WhichPing = 1 Then
            Description = combo_A1.Text
            Target = combo_A1.Text
            If txt_Description1.Text <> "" And txt_Description1.Text <> "Optional Description" Then
                Description = txt_Description1.Text
                Target = Target & " (" & txt_Description1.Text & ")"
            End If
        ElseIf WhichPing = 2 Then
            Description = combo_A2.Text
            Target = combo_A2.Text
            If txt_Description2.Text <> "" And txt_Description2.Text <> "Optional Description" Then
                Description = txt_Description2.Text
                Target = Target & " (" & txt_Description2.Text & ")"
            End If
        ElseIf WhichPing = 3 Then
            Description = combo_A3.Text
            Target = combo_A3.Text
            If txt_Description3.Text <> "" And txt_Description3.Text <> "Optional Description" Then
                Description = txt_Description3.Text
                Target = Target & " (" & txt_Description3.Text & ")"
            End If
        ElseIf WhichPing = 4 Then
            Description = combo_A4.Text
            Target = combo_A4.Text
            If txt_Description4.Text <> "" And txt_Description4.Text <> "Optional Description" Then
                Description = txt_Description4.Text
                Target = Target & " (" & txt_Description4.Text & ")"
            End If
        End If

        Dim body As String = "Target " & Target & Status & vbCr & vbCr & "Reported by Ping Test running on" & vbCr & HostName & " (" & HostIPAddress & ")"
        SendEmail(Description, Status, body)
    End Sub

    Private Sub ClearLabel() Handles lbl_SentEmail.Click
        lbl_SentEmail.Text = "Waiting"
    End Sub

#End Region

#Region "Menu"

    'Opens the log file location:
    Private Sub OpenLogFileLocation() Handles Menu_OpenSaveLocation.Click
        Process.Start(LogDir)
    End Sub

#End Region

#Region "Update Checking (Via GitLab)"

    Private Sub MenuCheckForUpdates() Handles menu_CheckForUpdates.Click
        CheckForNewVersions(False)
    End Sub
    Private Sub QuietCheckForUpdates() Handles QuietCheckForUpdatesToolStripMenuItem.Click
        CheckForNewVersions(True)
    End Sub

    'Check for updates, triggered at end of startup (silent = true) or by clicking "check for updates" in the menu (silent = false)
    Private Sub CheckForNewVersions(SilentCheck As Boolean)
        'Disable menu button and display 'checking for updates':
        menu_CheckForUpdates.Text = "Checking for updates..."
        menu_CheckForUpdates.Enabled = False
        If BGWUpdate.IsBusy = False Then
            BGWUpdate.RunWorkerAsync(SilentCheck)
        End If
    End Sub

    'These background workers do each branch of the process.
    Private Sub BGWUpdate_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWUpdate.DoWork
        'coming in, I need SilentCheck (true/false) to see if i'm displaying an error or not
        Dim NewestVersionStr As String = "0"
        Dim NewestVersionDbl As Double = 0
        Dim WebsiteResults As String = ""
        Dim DownloadLocation As String = ""

        'Get my web results
        Try
            Dim myWebRequest As WebRequest = WebRequest.Create(UpdateSiteDomain & "/version.html")
            Dim myHttpResponse As HttpWebResponse = myWebRequest.GetResponse()
            Dim myData As Stream = myHttpResponse.GetResponseStream()
            Dim myWebReader As New StreamReader(myData)
            WebsiteResults = myWebReader.ReadToEnd() 'dumps Version-file into the websiteresults object
            myWebReader.Close()
            myData.Close()
            myHttpResponse.Close()
        Catch ex As Exception
            'Cannot get webpage data, quit and display error
            If e.Argument = False Then
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error when checking for updates")
            End If
        End Try

        'Get release numbers from my results
        Try
            If WebsiteResults <> "" Then
                NewestVersionStr = WebsiteResults.Substring(WebsiteResults.IndexOf("CurrentVersion=") + 15, 4)
                NewestVersionDbl = NewestVersionStr
                DownloadLocation = WebsiteResults.Substring(WebsiteResults.IndexOf("CurrentDownloadSite=") + 20)
            End If
        Catch ex As Exception
            'The arguments in my version-data file did not parse correctly, print that I feel like it cannot be read
            If e.Argument = False Then
                MsgBox("The update site reported an non-numeric version number:" & vbCr & vbCr & NewestVersionStr, MsgBoxStyle.OkOnly, "Cannot determine newest version")
            End If
        End Try

        'Compare values for update now
        If NewestVersionDbl > VersionNum Then
            'There's an update, ask the user if they want to download it now
            If MsgBox("Version " & NewestVersionDbl.ToString & " is now available." & vbCr & vbCr & "Click OK to close the program and update.", MsgBoxStyle.OkCancel, "Update Found") = MsgBoxResult.Ok Then
                Invoke(Sub() UpdateNow(NewestVersionDbl, DownloadLocation))
            End If
        End If
    End Sub

    Private Sub BGWUpdate_Complete(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWUpdate.RunWorkerCompleted
        'Reset text on menu and enable button, in case there was an error
        menu_CheckForUpdates.Text = "Check for Updates"
        menu_CheckForUpdates.Enabled = True
    End Sub

    'download file from specific location, unzip, replace in app dir, relauch
    Private Sub UpdateNow(NewVersion As Double, DownloadSite As String)
        If NewVersion > 0 Then 'Don't update if no new version
            'Jackpot - got an update; let's put out a new file and install
            My.Computer.Network.DownloadFile(DownloadSite, ExecutableDirectory & "\pingtest-temp.exe", "", "", True, 10000, True)

            'Unsure if the following method works, besides being a workaround if the file permissions aren't working properly
            rch_UpdateScript.SaveFile(ExecutableDirectory + "\UpdateScript.bat", RichTextBoxStreamType.PlainText)
            Process.Start(ExecutableDirectory & "\UpdateScript.bat", EXEName & " " & VersionNum.ToString & " " & NewVersion.ToString)
            Close() 'Close the app
        End If
    End Sub

#End Region

End Class

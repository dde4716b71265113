Public Class EmailTests
    Inherits ProgramTest

    ''' <summary>
    ''' A fresh address per test instance, since xUnit builds one instance per test. MailsTo matches
    ''' on the To line, so mails left in the shared mail folder by other tests are never counted.
    ''' </summary>
    Private ReadOnly Recipient As String = Guid.NewGuid().ToString("N") & "@example.test"

    ' Options > Email Settings, with the local SMTP server entered.
    Private Function OpenSettings(form As Global.PingTest.Form1) As Global.PingTest.EmailSettings
        form.Menu_EmailSettings.PerformClick()
        ' Single fails unless the menu click left exactly one EmailSettings window open, so the
        ' dialog must be shown without blocking PerformClick.
        Dim settings = Application.OpenForms.OfType(Of Global.PingTest.EmailSettings)().Single()
        settings.txt_Sender.Text = "pingtest@example.test"
        settings.txt_Recipient.Text = Recipient
        settings.txt_Server.Text = "127.0.0.1"
        settings.num_Port.Value = 2525
        settings.TabControl1.SelectedTab = settings.TabPage1
        Return settings
    End Function

    <Fact>
    Public Sub TestEmailIsDeliveredAndSaveWritesTheSettings()
        Dim form = Start()
        Dim settings = OpenSettings(form)
        Assert.Equal(form.HostName, settings.lbl_HostName.Text)
        settings.btn_SendTestEmail.PerformClick()
        ' Waiting for BGWEmail to finish, as well as for the mail, makes sure its completion has
        ' run before SuccessfulTest is read.
        Pump(Function() MailsTo(Recipient).Count = 1 And Not form.BGWEmail.IsBusy)
        Dim mail = MailsTo(Recipient)(0)
        Assert.Contains("Subject: Test ping notification", mail)
        Assert.Contains("From: pingtest@example.test", mail)
        Assert.True(form.SuccessfulTest)
        Assert.Empty(Boxes)

        settings.num_ThresholdDown.Value = 4
        settings.btn_Save.PerformClick()
        ' Save writes key=value lines, and the threshold was changed first so that its line proves
        ' the values come from the dialog.
        Dim saved = File.ReadAllLines(Path.Combine(form.ProgramDir, "Settings.txt"))
        Assert.Contains("EmailRecipient=" & Recipient, saved)
        Assert.Contains("EmailPort=2525", saved)
        Assert.Contains("Threshold_Down=4", saved)
        Assert.Contains("SuccessfulTest=True", saved)
    End Sub

    <Fact>
    Public Sub UnreachableServerSaysCouldNotSendEmail()
        Dim form = Start()
        Dim settings = OpenSettings(form)
        ' With port 2 the send is expected to fail, and the failure arrives as a message box that
        ' Answer records and confirms.
        settings.num_Port.Value = 2
        settings.btn_SendTestEmail.PerformClick()
        Pump(Function() Boxes.Count = 1)
        Assert.Equal("Could not send email", Boxes(0))
        Assert.False(form.SuccessfulTest)
    End Sub

    <Fact>
    Public Sub EmptyFieldTurnsLabelRedAndRevertRestoresStoredValues()
        Dim form = Start()
        Dim settings = OpenSettings(form)
        settings.txt_Sender.Text = ""
        ' Validation runs as the text changes, so no pumping is needed before the label and both
        ' buttons reflect the empty sender.
        Assert.Equal(Color.Red, settings.lbl_Sender.ForeColor)
        Assert.False(settings.btn_Save.Enabled)
        Assert.False(settings.btn_SendTestEmail.Enabled)

        settings.num_ThresholdDown.Value = 50
        settings.num_ThresholdUp.Value = 60
        settings.btn_Revert.PerformClick()
        ' Revert brings back the defaults written to this fresh folder at Start, not the dialog's
        ' edits, for both the dialog and the Form1 fields, and it also writes them to
        ' Settings.txt.
        Assert.Equal("Notifications@PingTest.example", settings.txt_Sender.Text)
        Assert.Equal("smtp.charter.net", form.EmailHost)
        Assert.Equal(25, form.EmailPort)
        Assert.Equal(10, form.Threshold_Down)
        Assert.Equal(10, form.Threshold_Up)
        Assert.True(settings.btn_Save.Enabled)
        Assert.Contains("Threshold_Up=10", File.ReadAllLines(Path.Combine(form.ProgramDir, "Settings.txt")))
    End Sub

    <Fact>
    Public Sub NotificationsNeedATestMailThenSendDownAndBackUpOnce()
        Dim form = Start()
        form.Menu_SendEmailNotifications.PerformClick()
        ' Notifications stay off until a test mail has succeeded.
        Assert.Equal({"Not so fast"}, Boxes)
        Assert.False(form.Menu_SendEmailNotifications.Checked)

        Dim settings = OpenSettings(form)
        settings.num_ThresholdDown.Value = 3
        settings.num_ThresholdUp.Value = 3
        settings.btn_SendTestEmail.PerformClick()
        Pump(Function() form.SuccessfulTest And Not form.BGWEmail.IsBusy)
        form.Menu_SendEmailNotifications.PerformClick()
        Assert.True(form.Menu_SendEmailNotifications.Checked)

        form.combo_A1.Text = "127.0.0.1"
        form.txt_Description1.Text = "Loopback"
        form.DebugMode()
        ' All at once: "is back up" is asked for while "is down" is still being sent.
        For Each button In {form.btn_TestDown, form.btn_TestDown, form.btn_TestDown, form.btn_TestDown,
                            form.btn_TestUp, form.btn_TestUp, form.btn_TestUp, form.btn_TestUp}
            button.PerformClick()
        Next
        ' Three mails are expected: the test mail plus one down and one back-up notice, although
        ' each test button is clicked four times. The half second gives any extra mail time to
        ' arrive before the count is checked.
        Pump(Function() MailsTo(Recipient).Count = 3)
        Wait(0.5)
        Dim mails = MailsTo(Recipient)
        Assert.Equal(3, mails.Count)
        Assert.Single(mails, Function(m) m.Contains("Subject: Loopback is down") And m.Contains("Target 127.0.0.1 (Loopback) is down"))
        Assert.Single(mails, Function(m) m.Contains("Subject: Loopback is back up"))
    End Sub
End Class

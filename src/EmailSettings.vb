''' <summary>
''' Edits the email and threshold settings held on Form1. On load, Form1's values are copied into
''' the controls and kept as originals. Save and the test email copy the controls back to Form1,
''' while save and revert also call Form1.UpdateSettingsFile. Each edit to a text field re-checks
''' the required fields and enables or disables save and test. After loading, an edit also relabels
''' the Close button as Cancel.
''' </summary>
Public Class EmailSettings
    Dim ChangeSinceLastSave As Boolean = False
    Dim OriginalEmailSender As String
    Dim OriginalEmailRecipient As String
    Dim OriginalEmailHost As String
    Dim OriginalEmailPort As Int32
    Dim OriginalThreshold_Down As Int32
    Dim OriginalThreshold_Up As Int32
    ''' <summary>
    ''' True only during EmailSettings_Load, so TextChanged events raised while the controls are
    ''' filled do not count as user edits.
    ''' </summary>
    Dim StillLoadingChillOut As Boolean
    Private Sub EmailSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StillLoadingChillOut = True
        ' Fills the controls before CheckForEmptyFields runs, so the label colours and button
        ' states match the loaded values.
        LoadFromMain()
        CheckForEmptyFields()
        StillLoadingChillOut = False
    End Sub
    Private Sub LoadFromMain()
        lbl_HostName.Text = Form1.HostName
        lbl_HostIP.Text = Form1.HostIPAddress
        txt_Sender.Text = Form1.EmailSender
        txt_Recipient.Text = Form1.EmailRecipient
        txt_Server.Text = Form1.EmailHost
        num_Port.Value = Form1.EmailPort
        num_ThresholdDown.Value = Form1.Threshold_Down
        num_ThresholdUp.Value = Form1.Threshold_Up
        OriginalEmailSender = Form1.EmailSender
        OriginalEmailRecipient = Form1.EmailRecipient
        OriginalEmailHost = Form1.EmailHost
        OriginalEmailPort = Form1.EmailPort
        OriginalThreshold_Down = Form1.Threshold_Down
        OriginalThreshold_Up = Form1.Threshold_Up
    End Sub
    Private Sub SaveBackToMain()
        Form1.EmailSender = txt_Sender.Text
        Form1.EmailRecipient = txt_Recipient.Text
        Form1.EmailHost = txt_Server.Text
        Form1.EmailPort = num_Port.Value
        Form1.Threshold_Down = num_ThresholdDown.Value
        Form1.Threshold_Up = num_ThresholdUp.Value
    End Sub
    Private Sub SaveButton() Handles btn_Save.Click
        SaveBackToMain()
        Form1.UpdateSettingsFile()
        ' Nothing is pending after a save, so the button reads Close until the next edit turns it
        ' back into Cancel.
        btn_Close.Text = "Close"
    End Sub
    Private Sub SendTestEmail() Handles btn_SendTestEmail.Click
        ' The test email uses the current, unsaved control values: they go to Form1 but not to the
        ' settings file.
        SaveBackToMain()
        Form1.SendEmail("", Form1.TestEmailSubject, "")
    End Sub
    
    ''' <summary>
    ''' Restores sender, recipient, server, port and thresholds as they were when the window opened,
    ''' and saves them.
    ''' </summary>
    Private Sub btn_Revert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Revert.Click
        ' Setting these texts raises TextChanged, which relabels the button Cancel because loading
        ' has finished; the last line of this method resets it to Close.
        txt_Sender.Text = OriginalEmailSender
        txt_Recipient.Text = OriginalEmailRecipient
        txt_Server.Text = OriginalEmailHost
        num_Port.Value = OriginalEmailPort
        num_ThresholdDown.Value = OriginalThreshold_Down
        num_ThresholdUp.Value = OriginalThreshold_Up
        SaveBackToMain()
        Form1.UpdateSettingsFile()
        btn_Close.Text = "Close"
    End Sub

    ''' <summary>
    ''' txt_Subject also triggers this check, but only recipient, sender and server must be
    ''' non-empty.
    ''' </summary>
    Private Sub CheckForEmptyFields() Handles txt_Recipient.TextChanged, txt_Sender.TextChanged, txt_Server.TextChanged, txt_Subject.TextChanged
        If txt_Recipient.Text = "" Then
            lbl_Recipient.ForeColor = Color.Red
        Else
            lbl_Recipient.ForeColor = Color.Black
        End If
        If txt_Sender.Text = "" Then
            lbl_Sender.ForeColor = Color.Red
        Else
            lbl_Sender.ForeColor = Color.Black
        End If
        If txt_Server.Text = "" Then
            lbl_server.ForeColor = Color.Red
        Else
            lbl_server.ForeColor = Color.Black
        End If
        ' The label colours set above serve as the result: all three black means every required
        ' field has text.
        If lbl_Recipient.ForeColor = Color.Black And lbl_Sender.ForeColor = Color.Black And lbl_server.ForeColor = Color.Black Then
            btn_SendTestEmail.Enabled = True
            btn_Save.Enabled = True
        Else
            btn_SendTestEmail.Enabled = False
            btn_Save.Enabled = False
        End If
        If StillLoadingChillOut = True Then Exit Sub
        ChangeSinceLastSave = True
        btn_Close.Text = "Cancel"
    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' Closes without copying the controls to Form1, so unsaved edits are dropped.
        Close()
    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmailSettings
    Inherits System.Windows.Forms.Form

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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmailSettings))
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.lbl_Sender = New System.Windows.Forms.Label()
        Me.lbl_Recipient = New System.Windows.Forms.Label()
        Me.lbl_Subject = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl_server = New System.Windows.Forms.Label()
        Me.txt_Recipient = New System.Windows.Forms.TextBox()
        Me.txt_Sender = New System.Windows.Forms.TextBox()
        Me.txt_Subject = New System.Windows.Forms.TextBox()
        Me.txt_Body = New System.Windows.Forms.TextBox()
        Me.txt_Server = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_Period = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.combo_Period = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.num_Port = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.num_ThresholdDown = New System.Windows.Forms.NumericUpDown()
        Me.num_ThresholdUp = New System.Windows.Forms.NumericUpDown()
        Me.btn_SendTestEmail = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btn_Revert = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbl_HostIP = New System.Windows.Forms.Label()
        Me.lbl_HostName = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.num_Port, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_ThresholdDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_ThresholdUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(258, 310)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 22)
        Me.btn_Save.TabIndex = 0
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(361, 310)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 22)
        Me.btn_Close.TabIndex = 1
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'lbl_Sender
        '
        Me.lbl_Sender.AutoSize = True
        Me.lbl_Sender.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Sender.ForeColor = System.Drawing.Color.Black
        Me.lbl_Sender.Location = New System.Drawing.Point(6, 17)
        Me.lbl_Sender.Name = "lbl_Sender"
        Me.lbl_Sender.Size = New System.Drawing.Size(84, 13)
        Me.lbl_Sender.TabIndex = 2
        Me.lbl_Sender.Text = "Sender address:"
        '
        'lbl_Recipient
        '
        Me.lbl_Recipient.AutoSize = True
        Me.lbl_Recipient.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Recipient.ForeColor = System.Drawing.Color.Black
        Me.lbl_Recipient.Location = New System.Drawing.Point(40, 57)
        Me.lbl_Recipient.Name = "lbl_Recipient"
        Me.lbl_Recipient.Size = New System.Drawing.Size(55, 13)
        Me.lbl_Recipient.TabIndex = 3
        Me.lbl_Recipient.Text = "Recipient:"
        '
        'lbl_Subject
        '
        Me.lbl_Subject.AutoSize = True
        Me.lbl_Subject.Enabled = False
        Me.lbl_Subject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Subject.ForeColor = System.Drawing.Color.Black
        Me.lbl_Subject.Location = New System.Drawing.Point(16, 383)
        Me.lbl_Subject.Name = "lbl_Subject"
        Me.lbl_Subject.Size = New System.Drawing.Size(78, 13)
        Me.lbl_Subject.TabIndex = 4
        Me.lbl_Subject.Text = "Subject line:"
        Me.lbl_Subject.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(16, 426)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Email body:"
        Me.Label4.Visible = False
        '
        'lbl_server
        '
        Me.lbl_server.AutoSize = True
        Me.lbl_server.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_server.ForeColor = System.Drawing.Color.Black
        Me.lbl_server.Location = New System.Drawing.Point(21, 130)
        Me.lbl_server.Name = "lbl_server"
        Me.lbl_server.Size = New System.Drawing.Size(72, 13)
        Me.lbl_server.TabIndex = 6
        Me.lbl_server.Text = "SMTP server:"
        '
        'txt_Recipient
        '
        Me.txt_Recipient.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Recipient.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_Recipient.Location = New System.Drawing.Point(111, 54)
        Me.txt_Recipient.Name = "txt_Recipient"
        Me.txt_Recipient.Size = New System.Drawing.Size(315, 20)
        Me.txt_Recipient.TabIndex = 7
        '
        'txt_Sender
        '
        Me.txt_Sender.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Sender.Location = New System.Drawing.Point(111, 14)
        Me.txt_Sender.Name = "txt_Sender"
        Me.txt_Sender.Size = New System.Drawing.Size(315, 20)
        Me.txt_Sender.TabIndex = 8
        '
        'txt_Subject
        '
        Me.txt_Subject.Enabled = False
        Me.txt_Subject.Location = New System.Drawing.Point(237, 380)
        Me.txt_Subject.Name = "txt_Subject"
        Me.txt_Subject.Size = New System.Drawing.Size(199, 20)
        Me.txt_Subject.TabIndex = 9
        Me.txt_Subject.Visible = False
        '
        'txt_Body
        '
        Me.txt_Body.Enabled = False
        Me.txt_Body.Location = New System.Drawing.Point(121, 423)
        Me.txt_Body.Name = "txt_Body"
        Me.txt_Body.Size = New System.Drawing.Size(315, 20)
        Me.txt_Body.TabIndex = 10
        Me.txt_Body.Visible = False
        '
        'txt_Server
        '
        Me.txt_Server.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Server.Location = New System.Drawing.Point(111, 127)
        Me.txt_Server.Name = "txt_Server"
        Me.txt_Server.Size = New System.Drawing.Size(315, 20)
        Me.txt_Server.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(59, 223)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Port #:"
        '
        'txt_Period
        '
        Me.txt_Period.Enabled = False
        Me.txt_Period.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Period.Location = New System.Drawing.Point(174, 23)
        Me.txt_Period.Name = "txt_Period"
        Me.txt_Period.Size = New System.Drawing.Size(45, 20)
        Me.txt_Period.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(6, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Max email frequency:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(137, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "1 per"
        '
        'combo_Period
        '
        Me.combo_Period.Enabled = False
        Me.combo_Period.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combo_Period.FormattingEnabled = True
        Me.combo_Period.Items.AddRange(New Object() {"Minute(s)", "Hour(s)"})
        Me.combo_Period.Location = New System.Drawing.Point(225, 22)
        Me.combo_Period.Name = "combo_Period"
        Me.combo_Period.Size = New System.Drawing.Size(63, 21)
        Me.combo_Period.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(6, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Thresholds"
        Me.ToolTip1.SetToolTip(Me.Label9, "This is the number of ""down"" responses preceeding a number of ""up"" responses befo" & _
        "re triggering an all clear email." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This limits spam if the co" & _
        "nnection is constantly bouncing.")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Crimson
        Me.Label10.Location = New System.Drawing.Point(77, 98)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "failures"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Green
        Me.Label11.Location = New System.Drawing.Point(77, 145)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "successes"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Enabled = False
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(9, 173)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(439, 41)
        Me.RichTextBox1.TabIndex = 23
        Me.RichTextBox1.Text = "Numbers larger than 5 are recommended to prevent email spam during bouncing."
        '
        'num_Port
        '
        Me.num_Port.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.num_Port.Location = New System.Drawing.Point(111, 220)
        Me.num_Port.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.num_Port.Name = "num_Port"
        Me.num_Port.Size = New System.Drawing.Size(56, 20)
        Me.num_Port.TabIndex = 24
        Me.num_Port.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(294, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(103, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Not implemented yet"
        '
        'num_ThresholdDown
        '
        Me.num_ThresholdDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.num_ThresholdDown.Location = New System.Drawing.Point(9, 96)
        Me.num_ThresholdDown.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.num_ThresholdDown.Name = "num_ThresholdDown"
        Me.num_ThresholdDown.Size = New System.Drawing.Size(56, 20)
        Me.num_ThresholdDown.TabIndex = 26
        Me.num_ThresholdDown.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'num_ThresholdUp
        '
        Me.num_ThresholdUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.num_ThresholdUp.Location = New System.Drawing.Point(9, 143)
        Me.num_ThresholdUp.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.num_ThresholdUp.Name = "num_ThresholdUp"
        Me.num_ThresholdUp.Size = New System.Drawing.Size(56, 20)
        Me.num_ThresholdUp.TabIndex = 27
        Me.num_ThresholdUp.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'btn_SendTestEmail
        '
        Me.btn_SendTestEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SendTestEmail.Location = New System.Drawing.Point(199, 218)
        Me.btn_SendTestEmail.Name = "btn_SendTestEmail"
        Me.btn_SendTestEmail.Size = New System.Drawing.Size(124, 22)
        Me.btn_SendTestEmail.TabIndex = 28
        Me.btn_SendTestEmail.Text = "Send Test Email"
        Me.btn_SendTestEmail.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(108, 77)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(187, 13)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "Comma separate for multiple recipients"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Enabled = False
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(118, 383)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 13)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "[address/server name]"
        Me.Label14.Visible = False
        '
        'btn_Revert
        '
        Me.btn_Revert.Location = New System.Drawing.Point(19, 309)
        Me.btn_Revert.Name = "btn_Revert"
        Me.btn_Revert.Size = New System.Drawing.Size(108, 23)
        Me.btn_Revert.TabIndex = 32
        Me.btn_Revert.Text = "Revert to Saved"
        Me.btn_Revert.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 0
        Me.ToolTip1.InitialDelay = 250
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(6, 7)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(459, 296)
        Me.TabControl1.TabIndex = 35
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.RichTextBox2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(451, 267)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Information"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Email Notifications"
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox2.Location = New System.Drawing.Point(31, 57)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.Size = New System.Drawing.Size(395, 173)
        Me.RichTextBox2.TabIndex = 24
        Me.RichTextBox2.Text = resources.GetString("RichTextBox2.Text")
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.lbl_HostIP)
        Me.TabPage1.Controls.Add(Me.lbl_HostName)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.lbl_Sender)
        Me.TabPage1.Controls.Add(Me.lbl_Recipient)
        Me.TabPage1.Controls.Add(Me.num_Port)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.lbl_server)
        Me.TabPage1.Controls.Add(Me.txt_Server)
        Me.TabPage1.Controls.Add(Me.btn_SendTestEmail)
        Me.TabPage1.Controls.Add(Me.txt_Recipient)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txt_Sender)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(451, 267)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Server Settings"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Enabled = False
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(108, 150)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(308, 13)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Many ISPs have public SMTP servers, such as smtp.charter.net"
        '
        'lbl_HostIP
        '
        Me.lbl_HostIP.AutoSize = True
        Me.lbl_HostIP.Enabled = False
        Me.lbl_HostIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_HostIP.Location = New System.Drawing.Point(310, 184)
        Me.lbl_HostIP.Name = "lbl_HostIP"
        Me.lbl_HostIP.Size = New System.Drawing.Size(106, 13)
        Me.lbl_HostIP.TabIndex = 35
        Me.lbl_HostIP.Text = "ThisServerIPAddress"
        '
        'lbl_HostName
        '
        Me.lbl_HostName.AutoSize = True
        Me.lbl_HostName.Enabled = False
        Me.lbl_HostName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_HostName.Location = New System.Drawing.Point(310, 168)
        Me.lbl_HostName.Name = "lbl_HostName"
        Me.lbl_HostName.Size = New System.Drawing.Size(86, 13)
        Me.lbl_HostName.TabIndex = 34
        Me.lbl_HostName.Text = "ThisServerName"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Enabled = False
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(108, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(196, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "Alternatively, enable Exchange relay for:"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.txt_Period)
        Me.TabPage2.Controls.Add(Me.RichTextBox1)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.num_ThresholdDown)
        Me.TabPage2.Controls.Add(Me.combo_Period)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.num_ThresholdUp)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(451, 267)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Preferences"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(132, 145)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(153, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "before sending ""all clear"" email"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(115, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "before sending ""target is down"" email"
        '
        'EmailSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(463, 344)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_Revert)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.lbl_Subject)
        Me.Controls.Add(Me.txt_Body)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txt_Subject)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "EmailSettings"
        Me.ShowIcon = False
        Me.Text = "Email Settings"
        Me.TopMost = True
        CType(Me.num_Port, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_ThresholdDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_ThresholdUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents lbl_Sender As System.Windows.Forms.Label
    Friend WithEvents lbl_Recipient As System.Windows.Forms.Label
    Friend WithEvents lbl_Subject As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_server As System.Windows.Forms.Label
    Friend WithEvents txt_Recipient As System.Windows.Forms.TextBox
    Friend WithEvents txt_Sender As System.Windows.Forms.TextBox
    Friend WithEvents txt_Subject As System.Windows.Forms.TextBox
    Friend WithEvents txt_Body As System.Windows.Forms.TextBox
    Friend WithEvents txt_Server As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_Period As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents combo_Period As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents num_Port As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents num_ThresholdDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_ThresholdUp As System.Windows.Forms.NumericUpDown
    Friend WithEvents btn_SendTestEmail As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btn_Revert As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents lbl_HostIP As System.Windows.Forms.Label
    Friend WithEvents lbl_HostName As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class

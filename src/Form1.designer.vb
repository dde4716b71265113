Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.btn_A1_Ping = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rch_A1_results = New System.Windows.Forms.RichTextBox()
        Me.PingTimer = New System.Windows.Forms.Timer(Me.components)
        Me.rch_A1_drops = New System.Windows.Forms.RichTextBox()
        Me.lbl_A1_SuccessStatic = New System.Windows.Forms.Label()
        Me.lbl_A1_dropStatic = New System.Windows.Forms.Label()
        Me.lbl_A1_percent = New System.Windows.Forms.Label()
        Me.grp_Stats1 = New System.Windows.Forms.GroupBox()
        Me.lbl_SentEmail = New System.Windows.Forms.Label()
        Me.btn_TestDown = New System.Windows.Forms.Button()
        Me.btn_TestUp = New System.Windows.Forms.Button()
        Me.rch_SettingsDefault = New System.Windows.Forms.RichTextBox()
        Me.chk_Graph1 = New System.Windows.Forms.CheckBox()
        Me.lbl_A1_AvgLat = New System.Windows.Forms.Label()
        Me.btn_A1_clear = New System.Windows.Forms.Button()
        Me.lbl_A1_drops = New System.Windows.Forms.Label()
        Me.lbl_A1_success = New System.Windows.Forms.Label()
        Me.btn_A1_Export = New System.Windows.Forms.Button()
        Me.lbl_TimerSpeed = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rch_UpdateScript = New System.Windows.Forms.RichTextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl_DownSince1 = New System.Windows.Forms.Label()
        Me.btn_A1_Expand = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.txt_Description1 = New System.Windows.Forms.TextBox()
        Me.chk_MakeLogfile1 = New System.Windows.Forms.CheckBox()
        Me.chk_AutoScroll1 = New System.Windows.Forms.CheckBox()
        Me.combo_A1 = New System.Windows.Forms.ComboBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.rch_DefaultIPHistory = New System.Windows.Forms.RichTextBox()
        Me.LabelPingEndTime = New System.Windows.Forms.Label()
        Me.panel_top = New System.Windows.Forms.Panel()
        Me.btn_PingAll = New System.Windows.Forms.Button()
        Me.combo_NumChecks = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_CheckForUpdates = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuietCheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Debug = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_DisableDebug = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Debug_Speed = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Debug_SpeedInMS = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Debug_4Pings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Debug_4Bad = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Debug_PingBadThreaded = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Debug_PingBadNonThreaded = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenComparisonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_TimeLimitMain = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_StopPingingText = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_StopPingCombo = New System.Windows.Forms.ToolStripComboBox()
        Me.menu_EndTime = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_SendEmailSummary = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.EmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SendEmailNotifications = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_EmailSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditIPHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReloadFromHistoryFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_AutoSaveAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ExportAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_OpenSaveLocation = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ClearAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_View = New System.Windows.Forms.ToolStripMenuItem()
        Me.GraphsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ShowGraphs = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SizeLayout = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SlimFast = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ExpandAllResults = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ScrollResults = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatisticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ShowDownSince = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_NumPings = New System.Windows.Forms.ToolStripMenuItem()
        Me.NumPings1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NumPings2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NumPings3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NumPings4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_StartAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_A2_Expand = New System.Windows.Forms.Button()
        Me.lbl_DownSince2 = New System.Windows.Forms.Label()
        Me.txt_Description2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chk_MakeLogfile2 = New System.Windows.Forms.CheckBox()
        Me.chk_AutoScroll2 = New System.Windows.Forms.CheckBox()
        Me.combo_A2 = New System.Windows.Forms.ComboBox()
        Me.grp_Stats2 = New System.Windows.Forms.GroupBox()
        Me.lbl_A2_dropStatic = New System.Windows.Forms.Label()
        Me.chk_Graph2 = New System.Windows.Forms.CheckBox()
        Me.lbl_A2_SuccessStatic = New System.Windows.Forms.Label()
        Me.lbl_A2_AvgLat = New System.Windows.Forms.Label()
        Me.btn_A2_clear = New System.Windows.Forms.Button()
        Me.lbl_A2_drops = New System.Windows.Forms.Label()
        Me.lbl_A2_success = New System.Windows.Forms.Label()
        Me.btn_A2_Export = New System.Windows.Forms.Button()
        Me.lbl_A2_percent = New System.Windows.Forms.Label()
        Me.rch_A2_drops = New System.Windows.Forms.RichTextBox()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.rch_A2_results = New System.Windows.Forms.RichTextBox()
        Me.btn_A2_Ping = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btn_A3_Expand = New System.Windows.Forms.Button()
        Me.lbl_DownSince3 = New System.Windows.Forms.Label()
        Me.grp_Stats3 = New System.Windows.Forms.GroupBox()
        Me.lbl_A3_dropStatic = New System.Windows.Forms.Label()
        Me.chk_Graph3 = New System.Windows.Forms.CheckBox()
        Me.lbl_A3_SuccessStatic = New System.Windows.Forms.Label()
        Me.lbl_A3_AvgLat = New System.Windows.Forms.Label()
        Me.btn_A3_clear = New System.Windows.Forms.Button()
        Me.lbl_A3_drops = New System.Windows.Forms.Label()
        Me.lbl_A3_success = New System.Windows.Forms.Label()
        Me.btn_A3_Export = New System.Windows.Forms.Button()
        Me.lbl_A3_percent = New System.Windows.Forms.Label()
        Me.rch_A3_drops = New System.Windows.Forms.RichTextBox()
        Me.txt_Description3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chk_MakeLogfile3 = New System.Windows.Forms.CheckBox()
        Me.chk_AutoScroll3 = New System.Windows.Forms.CheckBox()
        Me.combo_A3 = New System.Windows.Forms.ComboBox()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.rch_A3_results = New System.Windows.Forms.RichTextBox()
        Me.btn_A3_Ping = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btn_A4_Expand = New System.Windows.Forms.Button()
        Me.lbl_DownSince4 = New System.Windows.Forms.Label()
        Me.grp_Stats4 = New System.Windows.Forms.GroupBox()
        Me.lbl_A4_dropStatic = New System.Windows.Forms.Label()
        Me.chk_Graph4 = New System.Windows.Forms.CheckBox()
        Me.lbl_A4_SuccessStatic = New System.Windows.Forms.Label()
        Me.lbl_A4_AvgLat = New System.Windows.Forms.Label()
        Me.btn_A4_clear = New System.Windows.Forms.Button()
        Me.lbl_A4_drops = New System.Windows.Forms.Label()
        Me.lbl_A4_success = New System.Windows.Forms.Label()
        Me.btn_A4_Export = New System.Windows.Forms.Button()
        Me.lbl_A4_percent = New System.Windows.Forms.Label()
        Me.rch_A4_drops = New System.Windows.Forms.RichTextBox()
        Me.txt_Description4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chk_MakeLogfile4 = New System.Windows.Forms.CheckBox()
        Me.chk_AutoScroll4 = New System.Windows.Forms.CheckBox()
        Me.Chart4 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.combo_A4 = New System.Windows.Forms.ComboBox()
        Me.rch_A4_results = New System.Windows.Forms.RichTextBox()
        Me.btn_A4_Ping = New System.Windows.Forms.Button()
        Me.lbl_version = New System.Windows.Forms.Label()
        Me.lbl_Copyright = New System.Windows.Forms.Label()
        Me.BGW1 = New System.ComponentModel.BackgroundWorker()
        Me.BGW2 = New System.ComponentModel.BackgroundWorker()
        Me.BGW3 = New System.ComponentModel.BackgroundWorker()
        Me.BGW4 = New System.ComponentModel.BackgroundWorker()
        Me.BGWEmail = New System.ComponentModel.BackgroundWorker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BGWUpdate = New System.ComponentModel.BackgroundWorker()
        Me.grp_Stats1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_top.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.grp_Stats2.SuspendLayout()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.grp_Stats3.SuspendLayout()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.grp_Stats4.SuspendLayout()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_A1_Ping
        '
        Me.btn_A1_Ping.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_A1_Ping.ForeColor = System.Drawing.Color.Green
        Me.btn_A1_Ping.Location = New System.Drawing.Point(238, 12)
        Me.btn_A1_Ping.Name = "btn_A1_Ping"
        Me.btn_A1_Ping.Size = New System.Drawing.Size(98, 47)
        Me.btn_A1_Ping.TabIndex = 1
        Me.btn_A1_Ping.Text = "PING"
        Me.btn_A1_Ping.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Address:"
        '
        'rch_A1_results
        '
        Me.rch_A1_results.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rch_A1_results.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rch_A1_results.Location = New System.Drawing.Point(12, 65)
        Me.rch_A1_results.Name = "rch_A1_results"
        Me.rch_A1_results.Size = New System.Drawing.Size(324, 182)
        Me.rch_A1_results.TabIndex = 6
        Me.rch_A1_results.Text = ""
        '
        'PingTimer
        '
        Me.PingTimer.Interval = 2000
        '
        'rch_A1_drops
        '
        Me.rch_A1_drops.Location = New System.Drawing.Point(9, 19)
        Me.rch_A1_drops.Name = "rch_A1_drops"
        Me.rch_A1_drops.Size = New System.Drawing.Size(207, 214)
        Me.rch_A1_drops.TabIndex = 7
        Me.rch_A1_drops.Text = ""
        '
        'lbl_A1_SuccessStatic
        '
        Me.lbl_A1_SuccessStatic.AutoSize = True
        Me.lbl_A1_SuccessStatic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_A1_SuccessStatic.ForeColor = System.Drawing.Color.Green
        Me.lbl_A1_SuccessStatic.Location = New System.Drawing.Point(222, 22)
        Me.lbl_A1_SuccessStatic.Name = "lbl_A1_SuccessStatic"
        Me.lbl_A1_SuccessStatic.Size = New System.Drawing.Size(16, 19)
        Me.lbl_A1_SuccessStatic.TabIndex = 27
        Me.lbl_A1_SuccessStatic.Text = "↑"
        '
        'lbl_A1_dropStatic
        '
        Me.lbl_A1_dropStatic.AutoSize = True
        Me.lbl_A1_dropStatic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_A1_dropStatic.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_A1_dropStatic.Location = New System.Drawing.Point(222, 44)
        Me.lbl_A1_dropStatic.Name = "lbl_A1_dropStatic"
        Me.lbl_A1_dropStatic.Size = New System.Drawing.Size(16, 19)
        Me.lbl_A1_dropStatic.TabIndex = 28
        Me.lbl_A1_dropStatic.Text = "↓"
        '
        'lbl_A1_percent
        '
        Me.lbl_A1_percent.AutoSize = True
        Me.lbl_A1_percent.ForeColor = System.Drawing.Color.Blue
        Me.lbl_A1_percent.Location = New System.Drawing.Point(222, 75)
        Me.lbl_A1_percent.Name = "lbl_A1_percent"
        Me.lbl_A1_percent.Size = New System.Drawing.Size(43, 13)
        Me.lbl_A1_percent.TabIndex = 29
        Me.lbl_A1_percent.Text = "Uptime:"
        '
        'grp_Stats1
        '
        Me.grp_Stats1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grp_Stats1.Controls.Add(Me.lbl_SentEmail)
        Me.grp_Stats1.Controls.Add(Me.btn_TestDown)
        Me.grp_Stats1.Controls.Add(Me.btn_TestUp)
        Me.grp_Stats1.Controls.Add(Me.rch_SettingsDefault)
        Me.grp_Stats1.Controls.Add(Me.chk_Graph1)
        Me.grp_Stats1.Controls.Add(Me.lbl_A1_AvgLat)
        Me.grp_Stats1.Controls.Add(Me.btn_A1_clear)
        Me.grp_Stats1.Controls.Add(Me.lbl_A1_drops)
        Me.grp_Stats1.Controls.Add(Me.lbl_A1_success)
        Me.grp_Stats1.Controls.Add(Me.btn_A1_Export)
        Me.grp_Stats1.Controls.Add(Me.lbl_A1_percent)
        Me.grp_Stats1.Controls.Add(Me.lbl_A1_dropStatic)
        Me.grp_Stats1.Controls.Add(Me.rch_A1_drops)
        Me.grp_Stats1.Controls.Add(Me.lbl_A1_SuccessStatic)
        Me.grp_Stats1.Location = New System.Drawing.Point(3, 276)
        Me.grp_Stats1.Name = "grp_Stats1"
        Me.grp_Stats1.Size = New System.Drawing.Size(333, 239)
        Me.grp_Stats1.TabIndex = 30
        Me.grp_Stats1.TabStop = False
        Me.grp_Stats1.Text = "Statistics"
        '
        'lbl_SentEmail
        '
        Me.lbl_SentEmail.AutoSize = True
        Me.lbl_SentEmail.Location = New System.Drawing.Point(160, 77)
        Me.lbl_SentEmail.Name = "lbl_SentEmail"
        Me.lbl_SentEmail.Size = New System.Drawing.Size(43, 13)
        Me.lbl_SentEmail.TabIndex = 45
        Me.lbl_SentEmail.Text = "Waiting"
        Me.lbl_SentEmail.Visible = False
        '
        'btn_TestDown
        '
        Me.btn_TestDown.Location = New System.Drawing.Point(68, 95)
        Me.btn_TestDown.Name = "btn_TestDown"
        Me.btn_TestDown.Size = New System.Drawing.Size(75, 23)
        Me.btn_TestDown.TabIndex = 44
        Me.btn_TestDown.Text = "DOWN"
        Me.btn_TestDown.UseVisualStyleBackColor = True
        Me.btn_TestDown.Visible = False
        '
        'btn_TestUp
        '
        Me.btn_TestUp.Location = New System.Drawing.Point(68, 50)
        Me.btn_TestUp.Name = "btn_TestUp"
        Me.btn_TestUp.Size = New System.Drawing.Size(75, 23)
        Me.btn_TestUp.TabIndex = 43
        Me.btn_TestUp.Text = "UP"
        Me.btn_TestUp.UseVisualStyleBackColor = True
        Me.btn_TestUp.Visible = False
        '
        'rch_SettingsDefault
        '
        Me.rch_SettingsDefault.Location = New System.Drawing.Point(105, 186)
        Me.rch_SettingsDefault.Name = "rch_SettingsDefault"
        Me.rch_SettingsDefault.ReadOnly = True
        Me.rch_SettingsDefault.Size = New System.Drawing.Size(81, 38)
        Me.rch_SettingsDefault.TabIndex = 37
        Me.rch_SettingsDefault.WordWrap = False
        Me.rch_SettingsDefault.Text = "SettingsVersion=3.5" & Global.Microsoft.VisualBasic.ChrW(10) & "EmailSender=Notifications@PingTest.example" & Global.Microsoft.VisualBasic.ChrW(10) & "EmailRecipient=YourEma" & _
    "il@YourDomain.com" & Global.Microsoft.VisualBasic.ChrW(10) & "EmailHost=smtp.charter.net" & Global.Microsoft.VisualBasic.ChrW(10) & "EmailPort=25" & Global.Microsoft.VisualBasic.ChrW(10) & "Threshold_Down=10" & Global.Microsoft.VisualBasic.ChrW(10) & "Threshold_Up=10" & Global.Microsoft.VisualBasic.ChrW(10) & "SuccessfulTest=False"
        '
        'chk_Graph1
        '
        Me.chk_Graph1.AutoSize = True
        Me.chk_Graph1.Enabled = False
        Me.chk_Graph1.Location = New System.Drawing.Point(225, 173)
        Me.chk_Graph1.Name = "chk_Graph1"
        Me.chk_Graph1.Size = New System.Drawing.Size(55, 17)
        Me.chk_Graph1.TabIndex = 36
        Me.chk_Graph1.Text = "Graph"
        Me.chk_Graph1.UseVisualStyleBackColor = True
        Me.chk_Graph1.Visible = False
        '
        'lbl_A1_AvgLat
        '
        Me.lbl_A1_AvgLat.AutoSize = True
        Me.lbl_A1_AvgLat.Location = New System.Drawing.Point(222, 95)
        Me.lbl_A1_AvgLat.Name = "lbl_A1_AvgLat"
        Me.lbl_A1_AvgLat.Size = New System.Drawing.Size(73, 13)
        Me.lbl_A1_AvgLat.TabIndex = 35
        Me.lbl_A1_AvgLat.Text = "Avg. Latency:"
        '
        'btn_A1_clear
        '
        Me.btn_A1_clear.Enabled = False
        Me.btn_A1_clear.ForeColor = System.Drawing.Color.Red
        Me.btn_A1_clear.Location = New System.Drawing.Point(222, 209)
        Me.btn_A1_clear.Name = "btn_A1_clear"
        Me.btn_A1_clear.Size = New System.Drawing.Size(102, 23)
        Me.btn_A1_clear.TabIndex = 34
        Me.btn_A1_clear.Text = "Clear Results"
        Me.btn_A1_clear.UseVisualStyleBackColor = True
        '
        'lbl_A1_drops
        '
        Me.lbl_A1_drops.AutoSize = True
        Me.lbl_A1_drops.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_A1_drops.Location = New System.Drawing.Point(240, 48)
        Me.lbl_A1_drops.Name = "lbl_A1_drops"
        Me.lbl_A1_drops.Size = New System.Drawing.Size(13, 13)
        Me.lbl_A1_drops.TabIndex = 33
        Me.lbl_A1_drops.Text = "0"
        '
        'lbl_A1_success
        '
        Me.lbl_A1_success.AutoSize = True
        Me.lbl_A1_success.ForeColor = System.Drawing.Color.Green
        Me.lbl_A1_success.Location = New System.Drawing.Point(240, 26)
        Me.lbl_A1_success.Name = "lbl_A1_success"
        Me.lbl_A1_success.Size = New System.Drawing.Size(13, 13)
        Me.lbl_A1_success.TabIndex = 32
        Me.lbl_A1_success.Text = "0"
        '
        'btn_A1_Export
        '
        Me.btn_A1_Export.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_A1_Export.Location = New System.Drawing.Point(222, 209)
        Me.btn_A1_Export.Name = "btn_A1_Export"
        Me.btn_A1_Export.Size = New System.Drawing.Size(102, 23)
        Me.btn_A1_Export.TabIndex = 30
        Me.btn_A1_Export.Text = "Export..."
        Me.btn_A1_Export.UseVisualStyleBackColor = True
        Me.btn_A1_Export.Visible = False
        '
        'lbl_TimerSpeed
        '
        Me.lbl_TimerSpeed.AutoSize = True
        Me.lbl_TimerSpeed.Location = New System.Drawing.Point(3, 0)
        Me.lbl_TimerSpeed.Name = "lbl_TimerSpeed"
        Me.lbl_TimerSpeed.Size = New System.Drawing.Size(67, 13)
        Me.lbl_TimerSpeed.TabIndex = 37
        Me.lbl_TimerSpeed.Text = "Timer Speed"
        Me.lbl_TimerSpeed.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.rch_UpdateScript)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.lbl_DownSince1)
        Me.Panel1.Controls.Add(Me.lbl_TimerSpeed)
        Me.Panel1.Controls.Add(Me.btn_A1_Expand)
        Me.Panel1.Controls.Add(Me.btn_Save)
        Me.Panel1.Controls.Add(Me.txt_Description1)
        Me.Panel1.Controls.Add(Me.chk_MakeLogfile1)
        Me.Panel1.Controls.Add(Me.chk_AutoScroll1)
        Me.Panel1.Controls.Add(Me.combo_A1)
        Me.Panel1.Controls.Add(Me.grp_Stats1)
        Me.Panel1.Controls.Add(Me.rch_A1_results)
        Me.Panel1.Controls.Add(Me.Chart1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btn_A1_Ping)
        Me.Panel1.Controls.Add(Me.rch_DefaultIPHistory)
        Me.Panel1.Location = New System.Drawing.Point(-1, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(350, 612)
        Me.Panel1.TabIndex = 1
        '
        'rch_UpdateScript
        '
        Me.rch_UpdateScript.Location = New System.Drawing.Point(108, 99)
        Me.rch_UpdateScript.Name = "rch_UpdateScript"
        Me.rch_UpdateScript.Size = New System.Drawing.Size(111, 47)
        Me.rch_UpdateScript.TabIndex = 45
        Me.rch_UpdateScript.WordWrap = False
        Me.rch_UpdateScript.Text = resources.GetString("rch_UpdateScript.Text")
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(229, 217)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(93, 23)
        Me.Button3.TabIndex = 44
        Me.Button3.Text = "Web Download"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(134, 172)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 42
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Enabled = False
        Me.Label9.Location = New System.Drawing.Point(49, 188)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 13)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "Label9"
        Me.Label9.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Enabled = False
        Me.Label8.Location = New System.Drawing.Point(51, 161)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "Label8"
        Me.Label8.Visible = False
        '
        'lbl_DownSince1
        '
        Me.lbl_DownSince1.AutoSize = True
        Me.lbl_DownSince1.BackColor = System.Drawing.SystemColors.Info
        Me.lbl_DownSince1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_DownSince1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DownSince1.ForeColor = System.Drawing.Color.Red
        Me.lbl_DownSince1.Location = New System.Drawing.Point(70, 70)
        Me.lbl_DownSince1.Name = "lbl_DownSince1"
        Me.lbl_DownSince1.Size = New System.Drawing.Size(227, 15)
        Me.lbl_DownSince1.TabIndex = 39
        Me.lbl_DownSince1.Text = "Down since: 12/12/2012 12:12:12 PM"
        Me.lbl_DownSince1.Visible = False
        '
        'btn_A1_Expand
        '
        Me.btn_A1_Expand.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_A1_Expand.FlatAppearance.BorderSize = 0
        Me.btn_A1_Expand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_A1_Expand.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_A1_Expand.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_A1_Expand.Location = New System.Drawing.Point(122, 247)
        Me.btn_A1_Expand.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_A1_Expand.Name = "btn_A1_Expand"
        Me.btn_A1_Expand.Size = New System.Drawing.Size(82, 20)
        Me.btn_A1_Expand.TabIndex = 38
        Me.btn_A1_Expand.Text = "▼"
        Me.btn_A1_Expand.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_A1_Expand.UseCompatibleTextRendering = True
        Me.btn_A1_Expand.UseVisualStyleBackColor = False
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(228, 123)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 36
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        Me.btn_Save.Visible = False
        '
        'txt_Description1
        '
        Me.txt_Description1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Description1.Location = New System.Drawing.Point(12, 39)
        Me.txt_Description1.Name = "txt_Description1"
        Me.txt_Description1.Size = New System.Drawing.Size(218, 20)
        Me.txt_Description1.TabIndex = 2
        Me.txt_Description1.Text = "Optional Description"
        '
        'chk_MakeLogfile1
        '
        Me.chk_MakeLogfile1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk_MakeLogfile1.AutoSize = True
        Me.chk_MakeLogfile1.Checked = True
        Me.chk_MakeLogfile1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_MakeLogfile1.Location = New System.Drawing.Point(207, 253)
        Me.chk_MakeLogfile1.Name = "chk_MakeLogfile1"
        Me.chk_MakeLogfile1.Size = New System.Drawing.Size(129, 17)
        Me.chk_MakeLogfile1.TabIndex = 34
        Me.chk_MakeLogfile1.Text = "Autosave log of drops"
        Me.chk_MakeLogfile1.UseVisualStyleBackColor = True
        '
        'chk_AutoScroll1
        '
        Me.chk_AutoScroll1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk_AutoScroll1.AutoSize = True
        Me.chk_AutoScroll1.Checked = True
        Me.chk_AutoScroll1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AutoScroll1.Location = New System.Drawing.Point(12, 253)
        Me.chk_AutoScroll1.Name = "chk_AutoScroll1"
        Me.chk_AutoScroll1.Size = New System.Drawing.Size(108, 17)
        Me.chk_AutoScroll1.TabIndex = 33
        Me.chk_AutoScroll1.Text = "Auto scroll results"
        Me.chk_AutoScroll1.UseVisualStyleBackColor = True
        '
        'combo_A1
        '
        Me.combo_A1.BackColor = System.Drawing.SystemColors.Window
        Me.combo_A1.FormattingEnabled = True
        Me.combo_A1.Location = New System.Drawing.Point(71, 12)
        Me.combo_A1.Name = "combo_A1"
        Me.combo_A1.Size = New System.Drawing.Size(159, 21)
        Me.combo_A1.TabIndex = 1
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Chart1.BackColor = System.Drawing.SystemColors.Control
        Me.Chart1.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea1.AxisX.LabelStyle.Enabled = False
        ChartArea1.AxisX.MajorGrid.Enabled = False
        ChartArea1.AxisY.LineColor = System.Drawing.Color.DimGray
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.DimGray
        ChartArea1.AxisY.MajorTickMark.LineColor = System.Drawing.Color.DimGray
        ChartArea1.BackColor = System.Drawing.SystemColors.Control
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.AutoFitMinFontSize = 12
        Legend1.Enabled = False
        Legend1.Name = "Legend1"
        Legend1.TableStyle = System.Windows.Forms.DataVisualization.Charting.LegendTableStyle.Wide
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(-16, 520)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.Red
        Series1.IsVisibleInLegend = False
        Series1.IsXValueIndexed = True
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Series1.SmartLabelStyle.CalloutLineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Legend = "Legend1"
        Series2.Name = "Series2"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Size = New System.Drawing.Size(365, 90)
        Me.Chart1.TabIndex = 32
        Me.Chart1.Text = "Chart1"
        '
        'rch_DefaultIPHistory
        '
        Me.rch_DefaultIPHistory.Location = New System.Drawing.Point(248, 26)
        Me.rch_DefaultIPHistory.Name = "rch_DefaultIPHistory"
        Me.rch_DefaultIPHistory.Size = New System.Drawing.Size(101, 21)
        Me.rch_DefaultIPHistory.TabIndex = 34
        Me.rch_DefaultIPHistory.WordWrap = False
        Me.rch_DefaultIPHistory.Text = "# Add IP addresses or names, one per line (no blank lines)" & Global.Microsoft.VisualBasic.ChrW(10) & "# A description can be added after a semicolon" & Global.Microsoft.VisualBasic.ChrW(10) & "#"
        '
        'LabelPingEndTime
        '
        Me.LabelPingEndTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelPingEndTime.AutoSize = True
        Me.LabelPingEndTime.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelPingEndTime.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelPingEndTime.Location = New System.Drawing.Point(68, 646)
        Me.LabelPingEndTime.Name = "LabelPingEndTime"
        Me.LabelPingEndTime.Size = New System.Drawing.Size(113, 13)
        Me.LabelPingEndTime.TabIndex = 43
        Me.LabelPingEndTime.Text = "Pings will stop at (time)"
        '
        'panel_top
        '
        Me.panel_top.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.panel_top.Controls.Add(Me.btn_PingAll)
        Me.panel_top.Controls.Add(Me.combo_NumChecks)
        Me.panel_top.Controls.Add(Me.Label1)
        Me.panel_top.Controls.Add(Me.MenuStrip1)
        Me.panel_top.Location = New System.Drawing.Point(0, 0)
        Me.panel_top.Name = "panel_top"
        Me.panel_top.Size = New System.Drawing.Size(1400, 29)
        Me.panel_top.TabIndex = 32
        '
        'btn_PingAll
        '
        Me.btn_PingAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PingAll.ForeColor = System.Drawing.Color.Green
        Me.btn_PingAll.Location = New System.Drawing.Point(445, 2)
        Me.btn_PingAll.Name = "btn_PingAll"
        Me.btn_PingAll.Size = New System.Drawing.Size(173, 20)
        Me.btn_PingAll.TabIndex = 32
        Me.btn_PingAll.Text = "Start All"
        Me.btn_PingAll.UseVisualStyleBackColor = True
        '
        'combo_NumChecks
        '
        Me.combo_NumChecks.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_NumChecks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combo_NumChecks.FormattingEnabled = True
        Me.combo_NumChecks.ItemHeight = 13
        Me.combo_NumChecks.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.combo_NumChecks.Location = New System.Drawing.Point(856, 2)
        Me.combo_NumChecks.Name = "combo_NumChecks"
        Me.combo_NumChecks.Size = New System.Drawing.Size(64, 21)
        Me.combo_NumChecks.TabIndex = 1
        Me.combo_NumChecks.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(701, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Number of Ping Checks:"
        Me.Label1.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.Menu_Debug, Me.OptionsToolStripMenuItem, Me.menu_View, Me.Menu_NumPings, Me.Menu_StartAll})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1400, 24)
        Me.MenuStrip1.TabIndex = 33
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.menu_CheckForUpdates, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem, Me.QuietCheckForUpdatesToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.ToolStripMenuItem1.Text = "About"
        '
        'menu_CheckForUpdates
        '
        Me.menu_CheckForUpdates.Name = "menu_CheckForUpdates"
        Me.menu_CheckForUpdates.Size = New System.Drawing.Size(196, 22)
        Me.menu_CheckForUpdates.Text = "Check for Updates"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(193, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'QuietCheckForUpdatesToolStripMenuItem
        '
        Me.QuietCheckForUpdatesToolStripMenuItem.Name = "QuietCheckForUpdatesToolStripMenuItem"
        Me.QuietCheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.QuietCheckForUpdatesToolStripMenuItem.Text = "QuietCheckForUpdates"
        Me.QuietCheckForUpdatesToolStripMenuItem.Visible = False
        '
        'Menu_Debug
        '
        Me.Menu_Debug.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_DisableDebug, Me.ToolStripSeparator7, Me.Menu_Debug_Speed, Me.Menu_Debug_SpeedInMS, Me.ToolStripSeparator3, Me.Menu_Debug_4Pings, Me.ToolStripSeparator5, Me.Menu_Debug_4Bad, Me.ToolStripSeparator6, Me.Menu_Debug_PingBadThreaded, Me.Menu_Debug_PingBadNonThreaded, Me.ToolStripSeparator10, Me.OpenComparisonToolStripMenuItem})
        Me.Menu_Debug.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Debug.ForeColor = System.Drawing.Color.DarkRed
        Me.Menu_Debug.Name = "Menu_Debug"
        Me.Menu_Debug.Size = New System.Drawing.Size(56, 20)
        Me.Menu_Debug.Text = "Debug"
        '
        'Menu_DisableDebug
        '
        Me.Menu_DisableDebug.ForeColor = System.Drawing.Color.DarkRed
        Me.Menu_DisableDebug.Name = "Menu_DisableDebug"
        Me.Menu_DisableDebug.Size = New System.Drawing.Size(271, 22)
        Me.Menu_DisableDebug.Text = "Disable Debug Mode"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(268, 6)
        '
        'Menu_Debug_Speed
        '
        Me.Menu_Debug_Speed.Enabled = False
        Me.Menu_Debug_Speed.Name = "Menu_Debug_Speed"
        Me.Menu_Debug_Speed.Size = New System.Drawing.Size(271, 22)
        Me.Menu_Debug_Speed.Text = "Speed (ms between pings)"
        '
        'Menu_Debug_SpeedInMS
        '
        Me.Menu_Debug_SpeedInMS.Items.AddRange(New Object() {"100", "500", "1000", "2000", "3000", "5000", "10000"})
        Me.Menu_Debug_SpeedInMS.Name = "Menu_Debug_SpeedInMS"
        Me.Menu_Debug_SpeedInMS.Size = New System.Drawing.Size(121, 23)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(268, 6)
        '
        'Menu_Debug_4Pings
        '
        Me.Menu_Debug_4Pings.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Debug_4Pings.Name = "Menu_Debug_4Pings"
        Me.Menu_Debug_4Pings.Size = New System.Drawing.Size(271, 22)
        Me.Menu_Debug_4Pings.Text = "Four good pings"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(268, 6)
        '
        'Menu_Debug_4Bad
        '
        Me.Menu_Debug_4Bad.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Debug_4Bad.Name = "Menu_Debug_4Bad"
        Me.Menu_Debug_4Bad.Size = New System.Drawing.Size(271, 22)
        Me.Menu_Debug_4Bad.Text = "Four bad pings"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(268, 6)
        '
        'Menu_Debug_PingBadThreaded
        '
        Me.Menu_Debug_PingBadThreaded.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Debug_PingBadThreaded.Name = "Menu_Debug_PingBadThreaded"
        Me.Menu_Debug_PingBadThreaded.Size = New System.Drawing.Size(271, 22)
        Me.Menu_Debug_PingBadThreaded.Text = "Ping one bad address (threaded)"
        '
        'Menu_Debug_PingBadNonThreaded
        '
        Me.Menu_Debug_PingBadNonThreaded.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Debug_PingBadNonThreaded.Name = "Menu_Debug_PingBadNonThreaded"
        Me.Menu_Debug_PingBadNonThreaded.Size = New System.Drawing.Size(271, 22)
        Me.Menu_Debug_PingBadNonThreaded.Text = "Ping one bad address (non-threaded)"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(268, 6)
        '
        'OpenComparisonToolStripMenuItem
        '
        Me.OpenComparisonToolStripMenuItem.Name = "OpenComparisonToolStripMenuItem"
        Me.OpenComparisonToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.OpenComparisonToolStripMenuItem.Text = "Open Comparison"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_TimeLimitMain, Me.menu_StopPingingText, Me.menu_StopPingCombo, Me.menu_EndTime, Me.menu_SendEmailSummary, Me.ToolStripSeparator12, Me.EmailToolStripMenuItem, Me.Menu_SendEmailNotifications, Me.Menu_EmailSettings, Me.ToolStripSeparator11, Me.ToolStripMenuItem2, Me.EditIPHistoryToolStripMenuItem, Me.ReloadFromHistoryFileToolStripMenuItem, Me.ToolStripSeparator2, Me.ToolStripMenuItem3, Me.Menu_AutoSaveAll, Me.Menu_ExportAll, Me.Menu_OpenSaveLocation, Me.ToolStripSeparator4, Me.ToolStripMenuItem5, Me.Menu_ClearAll})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'Menu_TimeLimitMain
        '
        Me.Menu_TimeLimitMain.Enabled = False
        Me.Menu_TimeLimitMain.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_TimeLimitMain.Name = "Menu_TimeLimitMain"
        Me.Menu_TimeLimitMain.Size = New System.Drawing.Size(221, 22)
        Me.Menu_TimeLimitMain.Text = "Time Limit"
        '
        'menu_StopPingingText
        '
        Me.menu_StopPingingText.CheckOnClick = True
        Me.menu_StopPingingText.Name = "menu_StopPingingText"
        Me.menu_StopPingingText.Size = New System.Drawing.Size(221, 22)
        Me.menu_StopPingingText.Text = "     Stop Pinging After:"
        '
        'menu_StopPingCombo
        '
        Me.menu_StopPingCombo.Margin = New System.Windows.Forms.Padding(30, 2, 2, 2)
        Me.menu_StopPingCombo.Name = "menu_StopPingCombo"
        Me.menu_StopPingCombo.Size = New System.Drawing.Size(121, 23)
        '
        'menu_EndTime
        '
        Me.menu_EndTime.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menu_EndTime.Name = "menu_EndTime"
        Me.menu_EndTime.Size = New System.Drawing.Size(221, 22)
        Me.menu_EndTime.Text = "     End time: "
        '
        'menu_SendEmailSummary
        '
        Me.menu_SendEmailSummary.CheckOnClick = True
        Me.menu_SendEmailSummary.Name = "menu_SendEmailSummary"
        Me.menu_SendEmailSummary.Size = New System.Drawing.Size(221, 22)
        Me.menu_SendEmailSummary.Text = "     Send Email Summary"
        Me.menu_SendEmailSummary.Visible = False
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(218, 6)
        '
        'EmailToolStripMenuItem
        '
        Me.EmailToolStripMenuItem.Enabled = False
        Me.EmailToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailToolStripMenuItem.Name = "EmailToolStripMenuItem"
        Me.EmailToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.EmailToolStripMenuItem.Text = "Email   [BETA]"
        '
        'Menu_SendEmailNotifications
        '
        Me.Menu_SendEmailNotifications.CheckOnClick = True
        Me.Menu_SendEmailNotifications.Name = "Menu_SendEmailNotifications"
        Me.Menu_SendEmailNotifications.Size = New System.Drawing.Size(221, 22)
        Me.Menu_SendEmailNotifications.Text = "     Send Email Notifications"
        '
        'Menu_EmailSettings
        '
        Me.Menu_EmailSettings.Name = "Menu_EmailSettings"
        Me.Menu_EmailSettings.Size = New System.Drawing.Size(221, 22)
        Me.Menu_EmailSettings.Text = "     Email Settings"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(218, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem2.Enabled = False
        Me.ToolStripMenuItem2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(221, 22)
        Me.ToolStripMenuItem2.Text = "Address History"
        '
        'EditIPHistoryToolStripMenuItem
        '
        Me.EditIPHistoryToolStripMenuItem.Name = "EditIPHistoryToolStripMenuItem"
        Me.EditIPHistoryToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.EditIPHistoryToolStripMenuItem.Text = "     Edit History Directly"
        '
        'ReloadFromHistoryFileToolStripMenuItem
        '
        Me.ReloadFromHistoryFileToolStripMenuItem.Name = "ReloadFromHistoryFileToolStripMenuItem"
        Me.ReloadFromHistoryFileToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.ReloadFromHistoryFileToolStripMenuItem.Text = "     Reload from File"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(218, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Enabled = False
        Me.ToolStripMenuItem3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(221, 22)
        Me.ToolStripMenuItem3.Text = "Save Drop Results"
        '
        'Menu_AutoSaveAll
        '
        Me.Menu_AutoSaveAll.Name = "Menu_AutoSaveAll"
        Me.Menu_AutoSaveAll.Size = New System.Drawing.Size(221, 22)
        Me.Menu_AutoSaveAll.Text = "     Autosave All During Ping"
        '
        'Menu_ExportAll
        '
        Me.Menu_ExportAll.Name = "Menu_ExportAll"
        Me.Menu_ExportAll.Size = New System.Drawing.Size(221, 22)
        Me.Menu_ExportAll.Text = "     Export All Now"
        '
        'Menu_OpenSaveLocation
        '
        Me.Menu_OpenSaveLocation.Name = "Menu_OpenSaveLocation"
        Me.Menu_OpenSaveLocation.Size = New System.Drawing.Size(221, 22)
        Me.Menu_OpenSaveLocation.Text = "     Open Save Location"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(218, 6)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Enabled = False
        Me.ToolStripMenuItem5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(221, 22)
        Me.ToolStripMenuItem5.Text = "Reset"
        '
        'Menu_ClearAll
        '
        Me.Menu_ClearAll.Enabled = False
        Me.Menu_ClearAll.Name = "Menu_ClearAll"
        Me.Menu_ClearAll.Size = New System.Drawing.Size(221, 22)
        Me.Menu_ClearAll.Text = "     Clear All Results"
        '
        'menu_View
        '
        Me.menu_View.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GraphsToolStripMenuItem, Me.Menu_ShowGraphs, Me.Menu_SizeLayout, Me.Menu_SlimFast, Me.Menu_ExpandAllResults, Me.ToolStripSeparator8, Me.ResultsToolStripMenuItem, Me.Menu_ScrollResults, Me.ToolStripSeparator9, Me.StatisticsToolStripMenuItem, Me.Menu_ShowDownSince})
        Me.menu_View.Name = "menu_View"
        Me.menu_View.Size = New System.Drawing.Size(44, 20)
        Me.menu_View.Text = "View"
        '
        'GraphsToolStripMenuItem
        '
        Me.GraphsToolStripMenuItem.Enabled = False
        Me.GraphsToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GraphsToolStripMenuItem.Name = "GraphsToolStripMenuItem"
        Me.GraphsToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.GraphsToolStripMenuItem.Text = "Graphs"
        Me.GraphsToolStripMenuItem.Visible = False
        '
        'Menu_ShowGraphs
        '
        Me.Menu_ShowGraphs.Name = "Menu_ShowGraphs"
        Me.Menu_ShowGraphs.Size = New System.Drawing.Size(215, 22)
        Me.Menu_ShowGraphs.Text = "     Show All Graphs"
        Me.Menu_ShowGraphs.Visible = False
        '
        'Menu_SizeLayout
        '
        Me.Menu_SizeLayout.Enabled = False
        Me.Menu_SizeLayout.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_SizeLayout.Name = "Menu_SizeLayout"
        Me.Menu_SizeLayout.Size = New System.Drawing.Size(215, 22)
        Me.Menu_SizeLayout.Text = "Size + Layout"
        '
        'Menu_SlimFast
        '
        Me.Menu_SlimFast.Name = "Menu_SlimFast"
        Me.Menu_SlimFast.Size = New System.Drawing.Size(215, 22)
        Me.Menu_SlimFast.Text = "     Skinny Mode"
        Me.Menu_SlimFast.Visible = False
        '
        'Menu_ExpandAllResults
        '
        Me.Menu_ExpandAllResults.Name = "Menu_ExpandAllResults"
        Me.Menu_ExpandAllResults.Size = New System.Drawing.Size(215, 22)
        Me.Menu_ExpandAllResults.Text = "     Expand All Results"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(212, 6)
        '
        'ResultsToolStripMenuItem
        '
        Me.ResultsToolStripMenuItem.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.ResultsToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ResultsToolStripMenuItem.Enabled = False
        Me.ResultsToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultsToolStripMenuItem.Name = "ResultsToolStripMenuItem"
        Me.ResultsToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ResultsToolStripMenuItem.Text = "Results"
        '
        'Menu_ScrollResults
        '
        Me.Menu_ScrollResults.Checked = True
        Me.Menu_ScrollResults.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Menu_ScrollResults.Name = "Menu_ScrollResults"
        Me.Menu_ScrollResults.Size = New System.Drawing.Size(215, 22)
        Me.Menu_ScrollResults.Text = "     Scroll All Results"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(212, 6)
        '
        'StatisticsToolStripMenuItem
        '
        Me.StatisticsToolStripMenuItem.Enabled = False
        Me.StatisticsToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatisticsToolStripMenuItem.Name = "StatisticsToolStripMenuItem"
        Me.StatisticsToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.StatisticsToolStripMenuItem.Text = "Statistics"
        '
        'Menu_ShowDownSince
        '
        Me.Menu_ShowDownSince.Checked = True
        Me.Menu_ShowDownSince.CheckOnClick = True
        Me.Menu_ShowDownSince.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Menu_ShowDownSince.Name = "Menu_ShowDownSince"
        Me.Menu_ShowDownSince.Size = New System.Drawing.Size(215, 22)
        Me.Menu_ShowDownSince.Text = "     Show ""Down Since"" stat"
        '
        'Menu_NumPings
        '
        Me.Menu_NumPings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NumPings1, Me.NumPings2, Me.NumPings3, Me.NumPings4})
        Me.Menu_NumPings.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_NumPings.Name = "Menu_NumPings"
        Me.Menu_NumPings.Size = New System.Drawing.Size(162, 20)
        Me.Menu_NumPings.Text = "▼ Number of Ping Checks"
        '
        'NumPings1
        '
        Me.NumPings1.Name = "NumPings1"
        Me.NumPings1.Size = New System.Drawing.Size(81, 22)
        Me.NumPings1.Text = "1"
        '
        'NumPings2
        '
        Me.NumPings2.Name = "NumPings2"
        Me.NumPings2.Size = New System.Drawing.Size(81, 22)
        Me.NumPings2.Text = "2"
        '
        'NumPings3
        '
        Me.NumPings3.Name = "NumPings3"
        Me.NumPings3.Size = New System.Drawing.Size(81, 22)
        Me.NumPings3.Text = "3"
        '
        'NumPings4
        '
        Me.NumPings4.Name = "NumPings4"
        Me.NumPings4.Size = New System.Drawing.Size(81, 22)
        Me.NumPings4.Text = "4"
        '
        'Menu_StartAll
        '
        Me.Menu_StartAll.BackColor = System.Drawing.Color.ForestGreen
        Me.Menu_StartAll.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_StartAll.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Menu_StartAll.Name = "Menu_StartAll"
        Me.Menu_StartAll.Size = New System.Drawing.Size(90, 20)
        Me.Menu_StartAll.Text = "  START ALL  "
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "txt"
        Me.SaveFileDialog1.FileName = "PingResults"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btn_A2_Expand)
        Me.Panel2.Controls.Add(Me.lbl_DownSince2)
        Me.Panel2.Controls.Add(Me.txt_Description2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.chk_MakeLogfile2)
        Me.Panel2.Controls.Add(Me.chk_AutoScroll2)
        Me.Panel2.Controls.Add(Me.combo_A2)
        Me.Panel2.Controls.Add(Me.grp_Stats2)
        Me.Panel2.Controls.Add(Me.Chart2)
        Me.Panel2.Controls.Add(Me.rch_A2_results)
        Me.Panel2.Controls.Add(Me.btn_A2_Ping)
        Me.Panel2.Location = New System.Drawing.Point(349, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(350, 612)
        Me.Panel2.TabIndex = 32
        '
        'btn_A2_Expand
        '
        Me.btn_A2_Expand.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_A2_Expand.FlatAppearance.BorderSize = 0
        Me.btn_A2_Expand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_A2_Expand.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_A2_Expand.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_A2_Expand.Location = New System.Drawing.Point(122, 247)
        Me.btn_A2_Expand.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_A2_Expand.Name = "btn_A2_Expand"
        Me.btn_A2_Expand.Size = New System.Drawing.Size(82, 20)
        Me.btn_A2_Expand.TabIndex = 43
        Me.btn_A2_Expand.Text = "▼"
        Me.btn_A2_Expand.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_A2_Expand.UseCompatibleTextRendering = True
        Me.btn_A2_Expand.UseVisualStyleBackColor = False
        '
        'lbl_DownSince2
        '
        Me.lbl_DownSince2.AutoSize = True
        Me.lbl_DownSince2.BackColor = System.Drawing.SystemColors.Info
        Me.lbl_DownSince2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_DownSince2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DownSince2.ForeColor = System.Drawing.Color.Red
        Me.lbl_DownSince2.Location = New System.Drawing.Point(70, 70)
        Me.lbl_DownSince2.Name = "lbl_DownSince2"
        Me.lbl_DownSince2.Size = New System.Drawing.Size(227, 15)
        Me.lbl_DownSince2.TabIndex = 40
        Me.lbl_DownSince2.Text = "Down since: 12/12/2012 12:12:12 PM"
        Me.lbl_DownSince2.Visible = False
        '
        'txt_Description2
        '
        Me.txt_Description2.Location = New System.Drawing.Point(14, 39)
        Me.txt_Description2.Name = "txt_Description2"
        Me.txt_Description2.Size = New System.Drawing.Size(218, 20)
        Me.txt_Description2.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Address:"
        '
        'chk_MakeLogfile2
        '
        Me.chk_MakeLogfile2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk_MakeLogfile2.AutoSize = True
        Me.chk_MakeLogfile2.Checked = True
        Me.chk_MakeLogfile2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_MakeLogfile2.Location = New System.Drawing.Point(207, 253)
        Me.chk_MakeLogfile2.Name = "chk_MakeLogfile2"
        Me.chk_MakeLogfile2.Size = New System.Drawing.Size(129, 17)
        Me.chk_MakeLogfile2.TabIndex = 35
        Me.chk_MakeLogfile2.Text = "Autosave log of drops"
        Me.chk_MakeLogfile2.UseVisualStyleBackColor = True
        '
        'chk_AutoScroll2
        '
        Me.chk_AutoScroll2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk_AutoScroll2.AutoSize = True
        Me.chk_AutoScroll2.Checked = True
        Me.chk_AutoScroll2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AutoScroll2.Location = New System.Drawing.Point(12, 253)
        Me.chk_AutoScroll2.Name = "chk_AutoScroll2"
        Me.chk_AutoScroll2.Size = New System.Drawing.Size(108, 17)
        Me.chk_AutoScroll2.TabIndex = 38
        Me.chk_AutoScroll2.Text = "Auto scroll results"
        Me.chk_AutoScroll2.UseVisualStyleBackColor = True
        '
        'combo_A2
        '
        Me.combo_A2.FormattingEnabled = True
        Me.combo_A2.Location = New System.Drawing.Point(73, 12)
        Me.combo_A2.Name = "combo_A2"
        Me.combo_A2.Size = New System.Drawing.Size(159, 21)
        Me.combo_A2.TabIndex = 3
        '
        'grp_Stats2
        '
        Me.grp_Stats2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grp_Stats2.Controls.Add(Me.lbl_A2_dropStatic)
        Me.grp_Stats2.Controls.Add(Me.chk_Graph2)
        Me.grp_Stats2.Controls.Add(Me.lbl_A2_SuccessStatic)
        Me.grp_Stats2.Controls.Add(Me.lbl_A2_AvgLat)
        Me.grp_Stats2.Controls.Add(Me.btn_A2_clear)
        Me.grp_Stats2.Controls.Add(Me.lbl_A2_drops)
        Me.grp_Stats2.Controls.Add(Me.lbl_A2_success)
        Me.grp_Stats2.Controls.Add(Me.btn_A2_Export)
        Me.grp_Stats2.Controls.Add(Me.lbl_A2_percent)
        Me.grp_Stats2.Controls.Add(Me.rch_A2_drops)
        Me.grp_Stats2.Location = New System.Drawing.Point(3, 276)
        Me.grp_Stats2.Name = "grp_Stats2"
        Me.grp_Stats2.Size = New System.Drawing.Size(333, 239)
        Me.grp_Stats2.TabIndex = 30
        Me.grp_Stats2.TabStop = False
        Me.grp_Stats2.Text = "Statistics"
        '
        'lbl_A2_dropStatic
        '
        Me.lbl_A2_dropStatic.AutoSize = True
        Me.lbl_A2_dropStatic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_A2_dropStatic.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_A2_dropStatic.Location = New System.Drawing.Point(222, 40)
        Me.lbl_A2_dropStatic.Name = "lbl_A2_dropStatic"
        Me.lbl_A2_dropStatic.Size = New System.Drawing.Size(16, 19)
        Me.lbl_A2_dropStatic.TabIndex = 47
        Me.lbl_A2_dropStatic.Text = "↓"
        '
        'chk_Graph2
        '
        Me.chk_Graph2.AutoSize = True
        Me.chk_Graph2.Enabled = False
        Me.chk_Graph2.Location = New System.Drawing.Point(225, 173)
        Me.chk_Graph2.Name = "chk_Graph2"
        Me.chk_Graph2.Size = New System.Drawing.Size(55, 17)
        Me.chk_Graph2.TabIndex = 37
        Me.chk_Graph2.Text = "Graph"
        Me.chk_Graph2.UseVisualStyleBackColor = True
        Me.chk_Graph2.Visible = False
        '
        'lbl_A2_SuccessStatic
        '
        Me.lbl_A2_SuccessStatic.AutoSize = True
        Me.lbl_A2_SuccessStatic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_A2_SuccessStatic.ForeColor = System.Drawing.Color.Green
        Me.lbl_A2_SuccessStatic.Location = New System.Drawing.Point(222, 22)
        Me.lbl_A2_SuccessStatic.Name = "lbl_A2_SuccessStatic"
        Me.lbl_A2_SuccessStatic.Size = New System.Drawing.Size(16, 19)
        Me.lbl_A2_SuccessStatic.TabIndex = 46
        Me.lbl_A2_SuccessStatic.Text = "↑"
        '
        'lbl_A2_AvgLat
        '
        Me.lbl_A2_AvgLat.AutoSize = True
        Me.lbl_A2_AvgLat.Location = New System.Drawing.Point(222, 95)
        Me.lbl_A2_AvgLat.Name = "lbl_A2_AvgLat"
        Me.lbl_A2_AvgLat.Size = New System.Drawing.Size(73, 13)
        Me.lbl_A2_AvgLat.TabIndex = 36
        Me.lbl_A2_AvgLat.Text = "Avg. Latency:"
        '
        'btn_A2_clear
        '
        Me.btn_A2_clear.Enabled = False
        Me.btn_A2_clear.ForeColor = System.Drawing.Color.Red
        Me.btn_A2_clear.Location = New System.Drawing.Point(225, 209)
        Me.btn_A2_clear.Name = "btn_A2_clear"
        Me.btn_A2_clear.Size = New System.Drawing.Size(102, 23)
        Me.btn_A2_clear.TabIndex = 34
        Me.btn_A2_clear.Text = "Clear Results"
        Me.btn_A2_clear.UseVisualStyleBackColor = True
        '
        'lbl_A2_drops
        '
        Me.lbl_A2_drops.AutoSize = True
        Me.lbl_A2_drops.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_A2_drops.Location = New System.Drawing.Point(240, 48)
        Me.lbl_A2_drops.Name = "lbl_A2_drops"
        Me.lbl_A2_drops.Size = New System.Drawing.Size(13, 13)
        Me.lbl_A2_drops.TabIndex = 33
        Me.lbl_A2_drops.Text = "0"
        '
        'lbl_A2_success
        '
        Me.lbl_A2_success.AutoSize = True
        Me.lbl_A2_success.ForeColor = System.Drawing.Color.Green
        Me.lbl_A2_success.Location = New System.Drawing.Point(240, 26)
        Me.lbl_A2_success.Name = "lbl_A2_success"
        Me.lbl_A2_success.Size = New System.Drawing.Size(13, 13)
        Me.lbl_A2_success.TabIndex = 32
        Me.lbl_A2_success.Text = "0"
        '
        'btn_A2_Export
        '
        Me.btn_A2_Export.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_A2_Export.Location = New System.Drawing.Point(225, 210)
        Me.btn_A2_Export.Name = "btn_A2_Export"
        Me.btn_A2_Export.Size = New System.Drawing.Size(102, 23)
        Me.btn_A2_Export.TabIndex = 30
        Me.btn_A2_Export.Text = "Export..."
        Me.btn_A2_Export.UseVisualStyleBackColor = True
        Me.btn_A2_Export.Visible = False
        '
        'lbl_A2_percent
        '
        Me.lbl_A2_percent.AutoSize = True
        Me.lbl_A2_percent.ForeColor = System.Drawing.Color.Blue
        Me.lbl_A2_percent.Location = New System.Drawing.Point(222, 75)
        Me.lbl_A2_percent.Name = "lbl_A2_percent"
        Me.lbl_A2_percent.Size = New System.Drawing.Size(43, 13)
        Me.lbl_A2_percent.TabIndex = 29
        Me.lbl_A2_percent.Text = "Uptime:"
        '
        'rch_A2_drops
        '
        Me.rch_A2_drops.Location = New System.Drawing.Point(9, 19)
        Me.rch_A2_drops.Name = "rch_A2_drops"
        Me.rch_A2_drops.Size = New System.Drawing.Size(207, 214)
        Me.rch_A2_drops.TabIndex = 7
        Me.rch_A2_drops.Text = ""
        '
        'Chart2
        '
        Me.Chart2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Chart2.BackColor = System.Drawing.SystemColors.Control
        Me.Chart2.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea2.AxisX.LabelStyle.Enabled = False
        ChartArea2.AxisX.MajorGrid.Enabled = False
        ChartArea2.AxisY.LineColor = System.Drawing.Color.DimGray
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.DimGray
        ChartArea2.AxisY.MajorTickMark.LineColor = System.Drawing.Color.DimGray
        ChartArea2.BackColor = System.Drawing.SystemColors.Control
        ChartArea2.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Legend2.AutoFitMinFontSize = 12
        Legend2.Enabled = False
        Legend2.Name = "Legend1"
        Legend2.TableStyle = System.Windows.Forms.DataVisualization.Charting.LegendTableStyle.Wide
        Me.Chart2.Legends.Add(Legend2)
        Me.Chart2.Location = New System.Drawing.Point(-16, 520)
        Me.Chart2.Name = "Chart2"
        Me.Chart2.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Color = System.Drawing.Color.Red
        Series3.IsVisibleInLegend = False
        Series3.IsXValueIndexed = True
        Series3.Legend = "Legend1"
        Series3.Name = "Series1"
        Series3.SmartLabelStyle.CalloutLineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Legend = "Legend1"
        Series4.Name = "Series2"
        Me.Chart2.Series.Add(Series3)
        Me.Chart2.Series.Add(Series4)
        Me.Chart2.Size = New System.Drawing.Size(365, 90)
        Me.Chart2.TabIndex = 37
        Me.Chart2.Text = "Chart2"
        '
        'rch_A2_results
        '
        Me.rch_A2_results.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rch_A2_results.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rch_A2_results.Location = New System.Drawing.Point(12, 65)
        Me.rch_A2_results.Name = "rch_A2_results"
        Me.rch_A2_results.Size = New System.Drawing.Size(324, 182)
        Me.rch_A2_results.TabIndex = 6
        Me.rch_A2_results.Text = ""
        '
        'btn_A2_Ping
        '
        Me.btn_A2_Ping.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_A2_Ping.ForeColor = System.Drawing.Color.Green
        Me.btn_A2_Ping.Location = New System.Drawing.Point(238, 12)
        Me.btn_A2_Ping.Name = "btn_A2_Ping"
        Me.btn_A2_Ping.Size = New System.Drawing.Size(98, 47)
        Me.btn_A2_Ping.TabIndex = 1
        Me.btn_A2_Ping.Text = "PING"
        Me.btn_A2_Ping.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btn_A3_Expand)
        Me.Panel3.Controls.Add(Me.lbl_DownSince3)
        Me.Panel3.Controls.Add(Me.grp_Stats3)
        Me.Panel3.Controls.Add(Me.txt_Description3)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.chk_MakeLogfile3)
        Me.Panel3.Controls.Add(Me.chk_AutoScroll3)
        Me.Panel3.Controls.Add(Me.combo_A3)
        Me.Panel3.Controls.Add(Me.Chart3)
        Me.Panel3.Controls.Add(Me.rch_A3_results)
        Me.Panel3.Controls.Add(Me.btn_A3_Ping)
        Me.Panel3.Location = New System.Drawing.Point(699, 28)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(350, 612)
        Me.Panel3.TabIndex = 33
        '
        'btn_A3_Expand
        '
        Me.btn_A3_Expand.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_A3_Expand.FlatAppearance.BorderSize = 0
        Me.btn_A3_Expand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_A3_Expand.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_A3_Expand.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_A3_Expand.Location = New System.Drawing.Point(122, 247)
        Me.btn_A3_Expand.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_A3_Expand.Name = "btn_A3_Expand"
        Me.btn_A3_Expand.Size = New System.Drawing.Size(82, 20)
        Me.btn_A3_Expand.TabIndex = 44
        Me.btn_A3_Expand.Text = "▼"
        Me.btn_A3_Expand.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_A3_Expand.UseCompatibleTextRendering = True
        Me.btn_A3_Expand.UseVisualStyleBackColor = False
        '
        'lbl_DownSince3
        '
        Me.lbl_DownSince3.AutoSize = True
        Me.lbl_DownSince3.BackColor = System.Drawing.SystemColors.Info
        Me.lbl_DownSince3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_DownSince3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DownSince3.ForeColor = System.Drawing.Color.Red
        Me.lbl_DownSince3.Location = New System.Drawing.Point(70, 70)
        Me.lbl_DownSince3.Name = "lbl_DownSince3"
        Me.lbl_DownSince3.Size = New System.Drawing.Size(227, 15)
        Me.lbl_DownSince3.TabIndex = 41
        Me.lbl_DownSince3.Text = "Down since: 12/12/2012 12:12:12 PM"
        Me.lbl_DownSince3.Visible = False
        '
        'grp_Stats3
        '
        Me.grp_Stats3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grp_Stats3.Controls.Add(Me.lbl_A3_dropStatic)
        Me.grp_Stats3.Controls.Add(Me.chk_Graph3)
        Me.grp_Stats3.Controls.Add(Me.lbl_A3_SuccessStatic)
        Me.grp_Stats3.Controls.Add(Me.lbl_A3_AvgLat)
        Me.grp_Stats3.Controls.Add(Me.btn_A3_clear)
        Me.grp_Stats3.Controls.Add(Me.lbl_A3_drops)
        Me.grp_Stats3.Controls.Add(Me.lbl_A3_success)
        Me.grp_Stats3.Controls.Add(Me.btn_A3_Export)
        Me.grp_Stats3.Controls.Add(Me.lbl_A3_percent)
        Me.grp_Stats3.Controls.Add(Me.rch_A3_drops)
        Me.grp_Stats3.Location = New System.Drawing.Point(3, 276)
        Me.grp_Stats3.Name = "grp_Stats3"
        Me.grp_Stats3.Size = New System.Drawing.Size(333, 239)
        Me.grp_Stats3.TabIndex = 30
        Me.grp_Stats3.TabStop = False
        Me.grp_Stats3.Text = "Statistics"
        '
        'lbl_A3_dropStatic
        '
        Me.lbl_A3_dropStatic.AutoSize = True
        Me.lbl_A3_dropStatic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_A3_dropStatic.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_A3_dropStatic.Location = New System.Drawing.Point(222, 44)
        Me.lbl_A3_dropStatic.Name = "lbl_A3_dropStatic"
        Me.lbl_A3_dropStatic.Size = New System.Drawing.Size(16, 19)
        Me.lbl_A3_dropStatic.TabIndex = 45
        Me.lbl_A3_dropStatic.Text = "↓"
        '
        'chk_Graph3
        '
        Me.chk_Graph3.AutoSize = True
        Me.chk_Graph3.Enabled = False
        Me.chk_Graph3.Location = New System.Drawing.Point(225, 173)
        Me.chk_Graph3.Name = "chk_Graph3"
        Me.chk_Graph3.Size = New System.Drawing.Size(55, 17)
        Me.chk_Graph3.TabIndex = 38
        Me.chk_Graph3.Text = "Graph"
        Me.chk_Graph3.UseVisualStyleBackColor = True
        Me.chk_Graph3.Visible = False
        '
        'lbl_A3_SuccessStatic
        '
        Me.lbl_A3_SuccessStatic.AutoSize = True
        Me.lbl_A3_SuccessStatic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_A3_SuccessStatic.ForeColor = System.Drawing.Color.Green
        Me.lbl_A3_SuccessStatic.Location = New System.Drawing.Point(222, 22)
        Me.lbl_A3_SuccessStatic.Name = "lbl_A3_SuccessStatic"
        Me.lbl_A3_SuccessStatic.Size = New System.Drawing.Size(16, 19)
        Me.lbl_A3_SuccessStatic.TabIndex = 44
        Me.lbl_A3_SuccessStatic.Text = "↑"
        '
        'lbl_A3_AvgLat
        '
        Me.lbl_A3_AvgLat.AutoSize = True
        Me.lbl_A3_AvgLat.Location = New System.Drawing.Point(222, 95)
        Me.lbl_A3_AvgLat.Name = "lbl_A3_AvgLat"
        Me.lbl_A3_AvgLat.Size = New System.Drawing.Size(73, 13)
        Me.lbl_A3_AvgLat.TabIndex = 37
        Me.lbl_A3_AvgLat.Text = "Avg. Latency:"
        '
        'btn_A3_clear
        '
        Me.btn_A3_clear.Enabled = False
        Me.btn_A3_clear.ForeColor = System.Drawing.Color.Red
        Me.btn_A3_clear.Location = New System.Drawing.Point(225, 210)
        Me.btn_A3_clear.Name = "btn_A3_clear"
        Me.btn_A3_clear.Size = New System.Drawing.Size(102, 23)
        Me.btn_A3_clear.TabIndex = 34
        Me.btn_A3_clear.Text = "Clear Results"
        Me.btn_A3_clear.UseVisualStyleBackColor = True
        '
        'lbl_A3_drops
        '
        Me.lbl_A3_drops.AutoSize = True
        Me.lbl_A3_drops.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_A3_drops.Location = New System.Drawing.Point(240, 48)
        Me.lbl_A3_drops.Name = "lbl_A3_drops"
        Me.lbl_A3_drops.Size = New System.Drawing.Size(13, 13)
        Me.lbl_A3_drops.TabIndex = 33
        Me.lbl_A3_drops.Text = "0"
        '
        'lbl_A3_success
        '
        Me.lbl_A3_success.AutoSize = True
        Me.lbl_A3_success.ForeColor = System.Drawing.Color.Green
        Me.lbl_A3_success.Location = New System.Drawing.Point(240, 26)
        Me.lbl_A3_success.Name = "lbl_A3_success"
        Me.lbl_A3_success.Size = New System.Drawing.Size(13, 13)
        Me.lbl_A3_success.TabIndex = 32
        Me.lbl_A3_success.Text = "0"
        '
        'btn_A3_Export
        '
        Me.btn_A3_Export.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_A3_Export.Location = New System.Drawing.Point(225, 210)
        Me.btn_A3_Export.Name = "btn_A3_Export"
        Me.btn_A3_Export.Size = New System.Drawing.Size(102, 23)
        Me.btn_A3_Export.TabIndex = 30
        Me.btn_A3_Export.Text = "Export..."
        Me.btn_A3_Export.UseVisualStyleBackColor = True
        Me.btn_A3_Export.Visible = False
        '
        'lbl_A3_percent
        '
        Me.lbl_A3_percent.AutoSize = True
        Me.lbl_A3_percent.ForeColor = System.Drawing.Color.Blue
        Me.lbl_A3_percent.Location = New System.Drawing.Point(222, 75)
        Me.lbl_A3_percent.Name = "lbl_A3_percent"
        Me.lbl_A3_percent.Size = New System.Drawing.Size(43, 13)
        Me.lbl_A3_percent.TabIndex = 29
        Me.lbl_A3_percent.Text = "Uptime:"
        '
        'rch_A3_drops
        '
        Me.rch_A3_drops.Location = New System.Drawing.Point(9, 19)
        Me.rch_A3_drops.Name = "rch_A3_drops"
        Me.rch_A3_drops.Size = New System.Drawing.Size(207, 214)
        Me.rch_A3_drops.TabIndex = 7
        Me.rch_A3_drops.Text = ""
        '
        'txt_Description3
        '
        Me.txt_Description3.Location = New System.Drawing.Point(14, 39)
        Me.txt_Description3.Name = "txt_Description3"
        Me.txt_Description3.Size = New System.Drawing.Size(218, 20)
        Me.txt_Description3.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Address:"
        '
        'chk_MakeLogfile3
        '
        Me.chk_MakeLogfile3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk_MakeLogfile3.AutoSize = True
        Me.chk_MakeLogfile3.Checked = True
        Me.chk_MakeLogfile3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_MakeLogfile3.Location = New System.Drawing.Point(207, 253)
        Me.chk_MakeLogfile3.Name = "chk_MakeLogfile3"
        Me.chk_MakeLogfile3.Size = New System.Drawing.Size(129, 17)
        Me.chk_MakeLogfile3.TabIndex = 39
        Me.chk_MakeLogfile3.Text = "Autosave log of drops"
        Me.chk_MakeLogfile3.UseVisualStyleBackColor = True
        '
        'chk_AutoScroll3
        '
        Me.chk_AutoScroll3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk_AutoScroll3.AutoSize = True
        Me.chk_AutoScroll3.Checked = True
        Me.chk_AutoScroll3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AutoScroll3.Location = New System.Drawing.Point(12, 253)
        Me.chk_AutoScroll3.Name = "chk_AutoScroll3"
        Me.chk_AutoScroll3.Size = New System.Drawing.Size(108, 17)
        Me.chk_AutoScroll3.TabIndex = 39
        Me.chk_AutoScroll3.Text = "Auto scroll results"
        Me.chk_AutoScroll3.UseVisualStyleBackColor = True
        '
        'combo_A3
        '
        Me.combo_A3.FormattingEnabled = True
        Me.combo_A3.Location = New System.Drawing.Point(73, 12)
        Me.combo_A3.Name = "combo_A3"
        Me.combo_A3.Size = New System.Drawing.Size(159, 21)
        Me.combo_A3.TabIndex = 5
        '
        'Chart3
        '
        Me.Chart3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Chart3.BackColor = System.Drawing.SystemColors.Control
        Me.Chart3.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea3.AxisX.LabelStyle.Enabled = False
        ChartArea3.AxisX.MajorGrid.Enabled = False
        ChartArea3.AxisY.LineColor = System.Drawing.Color.DimGray
        ChartArea3.AxisY.MajorGrid.LineColor = System.Drawing.Color.DimGray
        ChartArea3.AxisY.MajorTickMark.LineColor = System.Drawing.Color.DimGray
        ChartArea3.BackColor = System.Drawing.SystemColors.Control
        ChartArea3.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea3)
        Legend3.AutoFitMinFontSize = 12
        Legend3.Enabled = False
        Legend3.Name = "Legend1"
        Legend3.TableStyle = System.Windows.Forms.DataVisualization.Charting.LegendTableStyle.Wide
        Me.Chart3.Legends.Add(Legend3)
        Me.Chart3.Location = New System.Drawing.Point(-8, 520)
        Me.Chart3.Name = "Chart3"
        Me.Chart3.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Color = System.Drawing.Color.Red
        Series5.IsVisibleInLegend = False
        Series5.IsXValueIndexed = True
        Series5.Legend = "Legend1"
        Series5.Name = "Series1"
        Series5.SmartLabelStyle.CalloutLineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Legend = "Legend1"
        Series6.Name = "Series2"
        Me.Chart3.Series.Add(Series5)
        Me.Chart3.Series.Add(Series6)
        Me.Chart3.Size = New System.Drawing.Size(357, 90)
        Me.Chart3.TabIndex = 38
        Me.Chart3.Text = "Chart3"
        '
        'rch_A3_results
        '
        Me.rch_A3_results.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rch_A3_results.Location = New System.Drawing.Point(12, 65)
        Me.rch_A3_results.Name = "rch_A3_results"
        Me.rch_A3_results.Size = New System.Drawing.Size(324, 182)
        Me.rch_A3_results.TabIndex = 6
        Me.rch_A3_results.Text = ""
        '
        'btn_A3_Ping
        '
        Me.btn_A3_Ping.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_A3_Ping.ForeColor = System.Drawing.Color.Green
        Me.btn_A3_Ping.Location = New System.Drawing.Point(238, 12)
        Me.btn_A3_Ping.Name = "btn_A3_Ping"
        Me.btn_A3_Ping.Size = New System.Drawing.Size(98, 47)
        Me.btn_A3_Ping.TabIndex = 1
        Me.btn_A3_Ping.Text = "PING"
        Me.btn_A3_Ping.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btn_A4_Expand)
        Me.Panel4.Controls.Add(Me.lbl_DownSince4)
        Me.Panel4.Controls.Add(Me.grp_Stats4)
        Me.Panel4.Controls.Add(Me.txt_Description4)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.chk_MakeLogfile4)
        Me.Panel4.Controls.Add(Me.chk_AutoScroll4)
        Me.Panel4.Controls.Add(Me.Chart4)
        Me.Panel4.Controls.Add(Me.combo_A4)
        Me.Panel4.Controls.Add(Me.rch_A4_results)
        Me.Panel4.Controls.Add(Me.btn_A4_Ping)
        Me.Panel4.Location = New System.Drawing.Point(1049, 28)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(350, 612)
        Me.Panel4.TabIndex = 34
        '
        'btn_A4_Expand
        '
        Me.btn_A4_Expand.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_A4_Expand.FlatAppearance.BorderSize = 0
        Me.btn_A4_Expand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_A4_Expand.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_A4_Expand.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_A4_Expand.Location = New System.Drawing.Point(122, 247)
        Me.btn_A4_Expand.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_A4_Expand.Name = "btn_A4_Expand"
        Me.btn_A4_Expand.Size = New System.Drawing.Size(82, 20)
        Me.btn_A4_Expand.TabIndex = 45
        Me.btn_A4_Expand.Text = "▼"
        Me.btn_A4_Expand.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_A4_Expand.UseCompatibleTextRendering = True
        Me.btn_A4_Expand.UseVisualStyleBackColor = False
        '
        'lbl_DownSince4
        '
        Me.lbl_DownSince4.AutoSize = True
        Me.lbl_DownSince4.BackColor = System.Drawing.SystemColors.Info
        Me.lbl_DownSince4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_DownSince4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DownSince4.ForeColor = System.Drawing.Color.Red
        Me.lbl_DownSince4.Location = New System.Drawing.Point(70, 70)
        Me.lbl_DownSince4.Name = "lbl_DownSince4"
        Me.lbl_DownSince4.Size = New System.Drawing.Size(227, 15)
        Me.lbl_DownSince4.TabIndex = 41
        Me.lbl_DownSince4.Text = "Down since: 12/12/2012 12:12:12 PM"
        Me.lbl_DownSince4.Visible = False
        '
        'grp_Stats4
        '
        Me.grp_Stats4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grp_Stats4.Controls.Add(Me.lbl_A4_dropStatic)
        Me.grp_Stats4.Controls.Add(Me.chk_Graph4)
        Me.grp_Stats4.Controls.Add(Me.lbl_A4_SuccessStatic)
        Me.grp_Stats4.Controls.Add(Me.lbl_A4_AvgLat)
        Me.grp_Stats4.Controls.Add(Me.btn_A4_clear)
        Me.grp_Stats4.Controls.Add(Me.lbl_A4_drops)
        Me.grp_Stats4.Controls.Add(Me.lbl_A4_success)
        Me.grp_Stats4.Controls.Add(Me.btn_A4_Export)
        Me.grp_Stats4.Controls.Add(Me.lbl_A4_percent)
        Me.grp_Stats4.Controls.Add(Me.rch_A4_drops)
        Me.grp_Stats4.Location = New System.Drawing.Point(3, 276)
        Me.grp_Stats4.Name = "grp_Stats4"
        Me.grp_Stats4.Size = New System.Drawing.Size(333, 239)
        Me.grp_Stats4.TabIndex = 30
        Me.grp_Stats4.TabStop = False
        Me.grp_Stats4.Text = "Statistics"
        '
        'lbl_A4_dropStatic
        '
        Me.lbl_A4_dropStatic.AutoSize = True
        Me.lbl_A4_dropStatic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_A4_dropStatic.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_A4_dropStatic.Location = New System.Drawing.Point(222, 44)
        Me.lbl_A4_dropStatic.Name = "lbl_A4_dropStatic"
        Me.lbl_A4_dropStatic.Size = New System.Drawing.Size(16, 19)
        Me.lbl_A4_dropStatic.TabIndex = 47
        Me.lbl_A4_dropStatic.Text = "↓"
        '
        'chk_Graph4
        '
        Me.chk_Graph4.AutoSize = True
        Me.chk_Graph4.Enabled = False
        Me.chk_Graph4.Location = New System.Drawing.Point(225, 173)
        Me.chk_Graph4.Name = "chk_Graph4"
        Me.chk_Graph4.Size = New System.Drawing.Size(55, 17)
        Me.chk_Graph4.TabIndex = 39
        Me.chk_Graph4.Text = "Graph"
        Me.chk_Graph4.UseVisualStyleBackColor = True
        Me.chk_Graph4.Visible = False
        '
        'lbl_A4_SuccessStatic
        '
        Me.lbl_A4_SuccessStatic.AutoSize = True
        Me.lbl_A4_SuccessStatic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_A4_SuccessStatic.ForeColor = System.Drawing.Color.Green
        Me.lbl_A4_SuccessStatic.Location = New System.Drawing.Point(222, 22)
        Me.lbl_A4_SuccessStatic.Name = "lbl_A4_SuccessStatic"
        Me.lbl_A4_SuccessStatic.Size = New System.Drawing.Size(16, 19)
        Me.lbl_A4_SuccessStatic.TabIndex = 46
        Me.lbl_A4_SuccessStatic.Text = "↑"
        '
        'lbl_A4_AvgLat
        '
        Me.lbl_A4_AvgLat.AutoSize = True
        Me.lbl_A4_AvgLat.Location = New System.Drawing.Point(222, 95)
        Me.lbl_A4_AvgLat.Name = "lbl_A4_AvgLat"
        Me.lbl_A4_AvgLat.Size = New System.Drawing.Size(73, 13)
        Me.lbl_A4_AvgLat.TabIndex = 38
        Me.lbl_A4_AvgLat.Text = "Avg. Latency:"
        '
        'btn_A4_clear
        '
        Me.btn_A4_clear.Enabled = False
        Me.btn_A4_clear.ForeColor = System.Drawing.Color.Red
        Me.btn_A4_clear.Location = New System.Drawing.Point(225, 210)
        Me.btn_A4_clear.Name = "btn_A4_clear"
        Me.btn_A4_clear.Size = New System.Drawing.Size(102, 23)
        Me.btn_A4_clear.TabIndex = 34
        Me.btn_A4_clear.Text = "Clear Results"
        Me.btn_A4_clear.UseVisualStyleBackColor = True
        '
        'lbl_A4_drops
        '
        Me.lbl_A4_drops.AutoSize = True
        Me.lbl_A4_drops.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_A4_drops.Location = New System.Drawing.Point(240, 48)
        Me.lbl_A4_drops.Name = "lbl_A4_drops"
        Me.lbl_A4_drops.Size = New System.Drawing.Size(13, 13)
        Me.lbl_A4_drops.TabIndex = 33
        Me.lbl_A4_drops.Text = "0"
        '
        'lbl_A4_success
        '
        Me.lbl_A4_success.AutoSize = True
        Me.lbl_A4_success.ForeColor = System.Drawing.Color.Green
        Me.lbl_A4_success.Location = New System.Drawing.Point(240, 26)
        Me.lbl_A4_success.Name = "lbl_A4_success"
        Me.lbl_A4_success.Size = New System.Drawing.Size(13, 13)
        Me.lbl_A4_success.TabIndex = 32
        Me.lbl_A4_success.Text = "0"
        '
        'btn_A4_Export
        '
        Me.btn_A4_Export.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_A4_Export.Location = New System.Drawing.Point(225, 210)
        Me.btn_A4_Export.Name = "btn_A4_Export"
        Me.btn_A4_Export.Size = New System.Drawing.Size(102, 23)
        Me.btn_A4_Export.TabIndex = 30
        Me.btn_A4_Export.Text = "Export..."
        Me.btn_A4_Export.UseVisualStyleBackColor = True
        Me.btn_A4_Export.Visible = False
        '
        'lbl_A4_percent
        '
        Me.lbl_A4_percent.AutoSize = True
        Me.lbl_A4_percent.ForeColor = System.Drawing.Color.Blue
        Me.lbl_A4_percent.Location = New System.Drawing.Point(222, 75)
        Me.lbl_A4_percent.Name = "lbl_A4_percent"
        Me.lbl_A4_percent.Size = New System.Drawing.Size(43, 13)
        Me.lbl_A4_percent.TabIndex = 29
        Me.lbl_A4_percent.Text = "Uptime:"
        '
        'rch_A4_drops
        '
        Me.rch_A4_drops.Location = New System.Drawing.Point(9, 19)
        Me.rch_A4_drops.Name = "rch_A4_drops"
        Me.rch_A4_drops.Size = New System.Drawing.Size(207, 214)
        Me.rch_A4_drops.TabIndex = 7
        Me.rch_A4_drops.Text = ""
        '
        'txt_Description4
        '
        Me.txt_Description4.Location = New System.Drawing.Point(14, 39)
        Me.txt_Description4.Name = "txt_Description4"
        Me.txt_Description4.Size = New System.Drawing.Size(218, 20)
        Me.txt_Description4.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "Address:"
        '
        'chk_MakeLogfile4
        '
        Me.chk_MakeLogfile4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk_MakeLogfile4.AutoSize = True
        Me.chk_MakeLogfile4.Checked = True
        Me.chk_MakeLogfile4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_MakeLogfile4.Location = New System.Drawing.Point(207, 253)
        Me.chk_MakeLogfile4.Name = "chk_MakeLogfile4"
        Me.chk_MakeLogfile4.Size = New System.Drawing.Size(129, 17)
        Me.chk_MakeLogfile4.TabIndex = 40
        Me.chk_MakeLogfile4.Text = "Autosave log of drops"
        Me.chk_MakeLogfile4.UseVisualStyleBackColor = True
        '
        'chk_AutoScroll4
        '
        Me.chk_AutoScroll4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk_AutoScroll4.AutoSize = True
        Me.chk_AutoScroll4.Checked = True
        Me.chk_AutoScroll4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AutoScroll4.Location = New System.Drawing.Point(12, 253)
        Me.chk_AutoScroll4.Name = "chk_AutoScroll4"
        Me.chk_AutoScroll4.Size = New System.Drawing.Size(108, 17)
        Me.chk_AutoScroll4.TabIndex = 40
        Me.chk_AutoScroll4.Text = "Auto scroll results"
        Me.chk_AutoScroll4.UseVisualStyleBackColor = True
        '
        'Chart4
        '
        Me.Chart4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Chart4.BackColor = System.Drawing.SystemColors.Control
        Me.Chart4.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea4.AxisX.LabelStyle.Enabled = False
        ChartArea4.AxisX.MajorGrid.Enabled = False
        ChartArea4.AxisY.LineColor = System.Drawing.Color.DimGray
        ChartArea4.AxisY.MajorGrid.LineColor = System.Drawing.Color.DimGray
        ChartArea4.AxisY.MajorTickMark.LineColor = System.Drawing.Color.DimGray
        ChartArea4.BackColor = System.Drawing.SystemColors.Control
        ChartArea4.Name = "ChartArea1"
        Me.Chart4.ChartAreas.Add(ChartArea4)
        Legend4.AutoFitMinFontSize = 12
        Legend4.Enabled = False
        Legend4.Name = "Legend1"
        Legend4.TableStyle = System.Windows.Forms.DataVisualization.Charting.LegendTableStyle.Wide
        Me.Chart4.Legends.Add(Legend4)
        Me.Chart4.Location = New System.Drawing.Point(-8, 520)
        Me.Chart4.Name = "Chart4"
        Me.Chart4.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.Color = System.Drawing.Color.Red
        Series7.IsVisibleInLegend = False
        Series7.IsXValueIndexed = True
        Series7.Legend = "Legend1"
        Series7.Name = "Series1"
        Series7.SmartLabelStyle.CalloutLineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series8.Legend = "Legend1"
        Series8.Name = "Series2"
        Me.Chart4.Series.Add(Series7)
        Me.Chart4.Series.Add(Series8)
        Me.Chart4.Size = New System.Drawing.Size(357, 90)
        Me.Chart4.TabIndex = 39
        Me.Chart4.Text = "Chart4"
        '
        'combo_A4
        '
        Me.combo_A4.FormattingEnabled = True
        Me.combo_A4.Location = New System.Drawing.Point(73, 12)
        Me.combo_A4.Name = "combo_A4"
        Me.combo_A4.Size = New System.Drawing.Size(159, 21)
        Me.combo_A4.TabIndex = 7
        '
        'rch_A4_results
        '
        Me.rch_A4_results.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rch_A4_results.Location = New System.Drawing.Point(12, 65)
        Me.rch_A4_results.Name = "rch_A4_results"
        Me.rch_A4_results.Size = New System.Drawing.Size(324, 182)
        Me.rch_A4_results.TabIndex = 6
        Me.rch_A4_results.Text = ""
        '
        'btn_A4_Ping
        '
        Me.btn_A4_Ping.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_A4_Ping.ForeColor = System.Drawing.Color.Green
        Me.btn_A4_Ping.Location = New System.Drawing.Point(238, 12)
        Me.btn_A4_Ping.Name = "btn_A4_Ping"
        Me.btn_A4_Ping.Size = New System.Drawing.Size(98, 47)
        Me.btn_A4_Ping.TabIndex = 1
        Me.btn_A4_Ping.Text = "PING"
        Me.btn_A4_Ping.UseVisualStyleBackColor = True
        '
        'lbl_version
        '
        Me.lbl_version.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_version.AutoSize = True
        Me.lbl_version.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_version.Location = New System.Drawing.Point(12, 646)
        Me.lbl_version.Name = "lbl_version"
        Me.lbl_version.Size = New System.Drawing.Size(48, 13)
        Me.lbl_version.TabIndex = 35
        Me.lbl_version.Text = "version"
        '
        'lbl_Copyright
        '
        Me.lbl_Copyright.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Copyright.AutoSize = True
        Me.lbl_Copyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Copyright.Location = New System.Drawing.Point(1304, 646)
        Me.lbl_Copyright.Name = "lbl_Copyright"
        Me.lbl_Copyright.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Copyright.Size = New System.Drawing.Size(81, 13)
        Me.lbl_Copyright.TabIndex = 36
        Me.lbl_Copyright.Text = "XX/YYZ 2016"
        Me.lbl_Copyright.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BGW1
        '
        Me.BGW1.WorkerSupportsCancellation = True
        '
        'BGW2
        '
        Me.BGW2.WorkerSupportsCancellation = True
        '
        'BGW3
        '
        Me.BGW3.WorkerSupportsCancellation = True
        '
        'BGW4
        '
        Me.BGW4.WorkerSupportsCancellation = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 250
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.Tag = "Blah blah"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(1399, 664)
        Me.Controls.Add(Me.lbl_Copyright)
        Me.Controls.Add(Me.LabelPingEndTime)
        Me.Controls.Add(Me.lbl_version)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panel_top)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Ping Test"
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        Me.grp_Stats1.ResumeLayout(False)
        Me.grp_Stats1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_top.ResumeLayout(False)
        Me.panel_top.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.grp_Stats2.ResumeLayout(False)
        Me.grp_Stats2.PerformLayout()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.grp_Stats3.ResumeLayout(False)
        Me.grp_Stats3.PerformLayout()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.grp_Stats4.ResumeLayout(False)
        Me.grp_Stats4.PerformLayout()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

' Runs the ping-monitoring form: startup, settings and target-history files, window sizing for one
' to four target panels, and the timed dispatch and display of ping results. Form1_Load creates
' the data folders, resets the per-target counters, loads settings and history from text files,
' and sizes the window for one panel. Each PingTimer tick starts a background worker for every
' enabled target, and that worker's completion handler updates the counters, average latency,
' outage label, drop log and chart on the UI thread. Per-target arrays have slots 0 to 4, but the
' shown handlers use only 1 to 4. UnableToWrite and DirectoryIsReadOnly are shared by every file
' write, so once DirectoryIsReadOnly is set, later write failures give no further warning.
Imports System.IO
Imports System.Net.Mail
Imports System.Threading
Imports Microsoft.Win32
Imports System.Net.NetworkInformation
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    'Initializations

    '=========================================Version info
    Public ProgramName As String = "Ping Test"
    ''' <summary>
    ''' Shown in the version label and also written as SettingsVersion by UpdateSettingsFile, so a
    ''' file this program saves carries 9.9, which passes the 3.5 minimum check on the next load.
    ''' </summary>
    Public VersionNum As Double = 9.9
    Public VersionSubNum As String = ""
    Public BuildDate As String = "02/04/2017"
    Public Copyright As String = "JD / KR / 2014-2017"

    Public Copyright_Short As String = "JD/KR 2017"

    '=========================================Settings info
    Public SettingsVersion As Double = 0
    ''' <summary>
    ''' ReadSettingsFile rebuilds the settings file from defaults when the stored version is below
    ''' this. A file with no SettingsVersion line, or one whose value can't be converted, leaves
    ''' SettingsVersion at 0, so it is rebuilt.
    ''' </summary>
    Public MinimumSettingsVersion As Double = 3.5

    '=========================================Updates
    Public UpdateSiteDomain As String = "http://pingupdates.example"
    Public UpdateSiteTopLevel As String = ""
    ''' <summary>
    ''' Both paths come from the current working directory when the form is constructed, not from
    ''' where the executable lives. All settings, history and logs go under the PING subfolder.
    ''' </summary>
    Public ExecutableDirectory As String = Directory.GetCurrentDirectory
    Public ProgramDir As String = Directory.GetCurrentDirectory + "\PING"

    ''' <summary>
    ''' Created on load if missing. Drop logs from the results handler are saved here.
    ''' </summary>
    Public LogDir As String = ProgramDir + "\Logs"
    Public HistoryFile As String = "IPHistory.txt"
    Public SettingsFile As String = "Settings.txt"
    Public DirectoryIsReadOnly As Boolean = False

    ''' <summary>
    ''' Written at the top of the history file. ReadIPHistoryFile skips any line starting with "#",
    ''' so these lines never become targets.
    ''' </summary>
    Public IPHistoryComments() As String = {"# Add IP addresses or names, one per line (no blank lines)", _
                                  "# A description can be added after a semicolon", _
                                  "#"}

    'These shouldn't be initialized to anything
    Public IPHistory_address() As String = {"8.8.8.8", "8.8.4.4"}
    ''' <summary>
    ''' These two arrays are parallel and must stay the same length. AddToHistoryArray grows both
    ''' together, and BuildIPHistoryFile indexes the description array by the address array's
    ''' length. The defaults are written out only when no history file exists; ReadIPHistoryFile
    ''' replaces them.
    ''' </summary>
    Public IPHistory_description() As String = {"Google DNS", "Google DNS 2"}

    '=========================================Notifications
    Public DescriptionDefaultText As String = "Optional Description"
    ''' <summary>
    ''' Values are in hours. The first entry is about 30 seconds (0.0083 × 3600 ≈ 29.9 s).
    ''' </summary>
    Public StopAfterHours() As Double = {0.0083, 0.5, 1, 2, 4, 8, 12, 24, 48, 72, 96, 120, 144, 168}
    Public StopAfterDefault As Integer = 9
    Public TestEmailSubject As String = "Test ping notification"

    Public SuccessfulTest As Boolean = False
    ''' <summary>
    ''' Each array is declared with upper bound 4, so it has five slots, one per possible target
    ''' plus slot 0.
    ''' </summary>
    Public EmailCount_Down(4) As Integer
    Public EMailCount_Up(4) As Integer
    Public MetThreshold_Down(4) As Boolean
    Public MetThreshold_Up(4) As Boolean
    Public SentEmail_Down(4) As Boolean
    Public SentEmail_Up(4) As Boolean

    '=========================================Results window
    Public FormBaseWidth As Integer = 360
    Public TopPanelBaseWidth As Integer = 360
    Public PanelWidth As Integer = 350
    Public MinHeight As Integer = 525
    Public MaxHeight As Integer = 1200
    Public ResultSize_Default As Integer = 182
    Public ResultHeight_BufferMax As Integer = 456
    Public ResultHeight_BufferMin As Integer = 293
    Public DropSize_Default As Integer = 214
    Public DropSize_Max As Integer = 300
    Public DropSize_Min As Integer = 150
    Public ResultsExpanded(4) As Boolean
    Public ExpandBtn1_DefaultX As Integer = 122
    Public ExpandBtn1_DefaultY As Integer = 247
    Public ExpandBtn1_MovedY As Integer = 465

    Public ExpandBtnText_Down As String = "▼"
    Public ExpandBtnText_Up As String = "▲"
    Public ExpandBtnText_Left As String = "◄"
    Public ExpandBtnText_Right As String = "►"

    Public size_grp_Stats1() As Integer = {331, 168}
    Public grp_Stats_BufferMax As Integer = 427
    Public grp_Stats_BufferMin As Integer = 264
    Public size_rch_A1_drops() As Integer = {306, 142}

    Public loc_grp_Stats1() As Integer = {276, 346}
    Public loc_chk_Graph1() As Integer = {173, 120}
    Public loc_btn_A1_clear() As Integer = {302, 138}

    '=========================================Ping tracking
    Public NumGood(4) As Integer
    Public NumBad(4) As Integer
    Public AvgLatency(4) As Double
    Public Timestamp(4) As String
    Public FirstOutage(4) As DateTime
    Public LastPingGood(4) As Boolean
    Public DownSinceVisible(4) As Boolean
    ''' <summary>
    ''' 1000 rows by 3 columns: address, timestamp text and up/down text. ExportMaster fills every
    ''' row before writing.
    ''' </summary>
    Public MasterList(999, 2) As Object
    Public MaxPingsBeforeRollover As Integer = 100

    Public PingOn(4) As Boolean
    Public MaxResponseWidth As Integer = 57
    Public MaxAddressLength As Integer = 15
    Public ShortName(4) As String

    '=========================================Font styles
    Public Font_Ital As New Font("Microsoft Sans Serif", 8.25, FontStyle.Italic)
    Public Font_Reg As New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
    Public Font_Bold As New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)

    '=========================================Ping interval timer
    Public DefaultTimerInterval As Integer = 2000

    '=========================================Debug mode
    Public DebugModeOn As Boolean = False
    ''' <summary>
    ''' Lets BG_Complete_Ping1 process one result while PingTimer is off. The handler clears it on
    ''' first use, so it covers a single result.
    ''' </summary>
    Public DebugOverride As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first so that every control exists before Form1_Load touches
    ''' it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "SHIT TO RUN ON STARTUP------------------------------------------"
    ''' <summary>
    ''' The order matters. Folders are created before settings and history are read or written.
    ''' Counters are reset before any ping can run. LoadSettings runs before LoadHistory, so a
    ''' failed settings write has already set DirectoryIsReadOnly and silences the history-write
    ''' warning. SetPingsTo1 fixes the one-panel layout before the labels are placed.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Initializes the graphs and tooltip thingies
        rch_A1_results.ScrollBars = RichTextBoxScrollBars.ForcedVertical
        ToolTip1.SetToolTip(lbl_A1_dropStatic, "Drops")
        ToolTip1.SetToolTip(lbl_A1_SuccessStatic, "Replies")

        Me.Text = ProgramName
        lbl_version.Text = "v" + VersionNum.ToString + VersionSubNum
        lbl_Copyright.Text = Copyright_Short

        'Get form back to square 1
        Me.MaxSize = New System.Drawing.Size(FormBaseWidth, MaxHeight)
        Me.MaximumSize = Me.MaxSize

        'Create the program file if it doesn't exist
        Try
            If Not Directory.Exists(ProgramDir) Then
                Directory.CreateDirectory(ProgramDir)
            End If

            If Not Directory.Exists(LogDir) Then
                Directory.CreateDirectory(LogDir)
            End If
        Catch ex As Exception
            UnableToWrite("Could not create folder " + LogDir)
        End Try

        Menu_StartAll.Visible = False

        ' LastPingGood starts True, so the first failed ping counts as an up-to-down transition
        ' and sets the Down Since label.
        For I = 0 To 4
            PingOn(I) = False
            NumGood(I) = 0
            NumBad(I) = 0
            AvgLatency(I) = 0
            LastPingGood(I) = True
            DownSinceVisible(I) = False
        Next

        ToggleGraph1()
        ToggleGraph2()
        ToggleGraph3()
        ToggleGraph4()
        LoadSettings()
        LoadHistory()

        ' The hidden rich text boxes serve as buffers that SaveFile writes to disk. They are
        ' shrunk and sent back so they are never seen.
        rch_DefaultIPHistory.Width = 10

        rch_SettingsDefault.SendToBack()
        rch_UpdateScript.Width = 10
        rch_UpdateScript.Height = 10
        rch_UpdateScript.SendToBack()

        SetPingsTo1()

        InitShit()
        StartTime = Now
        FillInStopAfterCombo()
        menu_StopPingingText.Checked = True
        CalculateEndTime()
        Menu_Debug.Visible = False
        GetHostInfo()

        Dim fullexepath As String = Application.ExecutablePath
        ' Keeps only the text after the last backslash, for example "...\Tools\Ping.exe" becomes
        ' "Ping.exe".
        Me.EXEName = fullexepath.Substring(fullexepath.LastIndexOf("\") + 1)

        CheckForNewVersions(False)
    End Sub

    ''' <summary>
    ''' Keeps the last IPv4 address in the order the DNS call returns them. If there is none,
    ''' HostIPAddress keeps whatever value it had.
    ''' </summary>
    Private Sub GetHostInfo()
        HostName = System.Net.Dns.GetHostName
        Dim ips() As System.Net.IPAddress = System.Net.Dns.GetHostAddresses(System.Net.Dns.GetHostName())
        For Each ip As Net.IPAddress In ips
            If ip.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                HostIPAddress = ip.ToString
            End If
        Next
    End Sub

    Private Sub PlaceLabels()
        If Panel2.Visible = False And Panel3.Visible = False And Panel4.Visible = False Then
            lbl_Copyright.Text = Copyright_Short
        Else
            lbl_Copyright.Text = Copyright
        End If
        lbl_Copyright.Location = New System.Drawing.Point(Me.Width - lbl_Copyright.Width - 30, lbl_Copyright.Location.Y)
    End Sub

    ''' <summary>
    ''' The placeholder text set here is what AddToHistoryArray later treats as "no description".
    ''' Every chart's Y axis is fixed at 0 to 50.
    ''' </summary>
    Private Sub InitShit()
        txt_Description1.Text = DescriptionDefaultText
        txt_Description2.Text = DescriptionDefaultText
        txt_Description3.Text = DescriptionDefaultText
        txt_Description4.Text = DescriptionDefaultText

        Chart1.ChartAreas("ChartArea1").AxisY.Maximum = 50
        Chart1.ChartAreas("ChartArea1").AxisY.Minimum = 0

        Chart2.ChartAreas("ChartArea1").AxisY.Maximum = 50
        Chart2.ChartAreas("ChartArea1").AxisY.Minimum = 0

        Chart3.ChartAreas("ChartArea1").AxisY.Maximum = 50
        Chart3.ChartAreas("ChartArea1").AxisY.Minimum = 0

        Chart4.ChartAreas("ChartArea1").AxisY.Maximum = 50
        Chart4.ChartAreas("ChartArea1").AxisY.Minimum = 0
    End Sub
#End Region

    'Settings file management
#Region "Settings------------------------------------"
    ''' <summary>
    ''' A missing file is created from the default template in rch_SettingsDefault, and
    ''' BuildNewSettingsFile then reads it back. An existing file is read directly.
    ''' </summary>
    Private Sub LoadSettings()
        If Not File.Exists(ProgramDir + "\" + SettingsFile) Then
            BuildNewSettingsFile()
        Else
            ReadSettingsFile()
        End If
    End Sub

    Private Sub BuildNewSettingsFile()
        Try
            ' A save error gives the warning and keeps what was read, so an older file that can't
            ' be replaced is not read again. Otherwise whether the file exists afterwards decides
            ' between a warning and a reread.
            rch_SettingsDefault.SaveFile(ProgramDir + "\" + SettingsFile, RichTextBoxStreamType.PlainText)
        Catch ex As Exception
            UnableToWrite("Could not save settings file in " + ProgramDir)
            Exit Sub
        End Try

        If Not File.Exists(ProgramDir + "\" + SettingsFile) Then
            UnableToWrite("Could not save settings file in " + ProgramDir)
            Exit Sub
        Else
            ReadSettingsFile()
        End If
    End Sub

    ''' <summary>
    ''' Only the first call shows a message. Setting the flag makes every later call silent, and no
    ''' shown code clears it.
    ''' </summary>
    Public Sub UnableToWrite(WhatsBroken As String)
        If Not DirectoryIsReadOnly Then
            DirectoryIsReadOnly = True
            MsgBox(WhatsBroken + vbCr + vbCr + "That directory may be read-only or have permissions issues." + vbCr + vbCr + _
                   "The program will work, but will not save any logs, settings, or target history.", _
                   MsgBoxStyle.Exclamation, "Error writing file or folder")
        End If
    End Sub

    ''' <summary>
    ''' Keys are matched by prefix with StartsWith, and the value is everything after the first "=".
    ''' For example, "EmailHost=a=b" gives "a=b". Lines starting with "#", empty lines and lines
    ''' without "=" are skipped.
    ''' </summary>
    Private Sub ReadSettingsFile()
        Dim SettingsFromFile = File.ReadAllLines(ProgramDir + "\" + SettingsFile)
        Dim TheLine As String
        Dim VarContents As String = ""
        For Each TheLine In SettingsFromFile
            If Not TheLine.StartsWith("#") And TheLine <> "" And TheLine.Contains("=") Then
                VarContents = TheLine.Substring(TheLine.IndexOf("=") + 1)
                If TheLine.StartsWith("EmailSender") Then
                    EmailSender = VarContents
                ElseIf TheLine.StartsWith("EmailRecipient") Then
                    EmailRecipient = VarContents
                ElseIf TheLine.StartsWith("EmailHost") Then
                    EmailHost = VarContents
                ElseIf TheLine.StartsWith("EmailPort") Then
                    EmailPort = VarContents
                ElseIf TheLine.StartsWith("Threshold_Down") Then
                    Threshold_Down = VarContents
                ElseIf TheLine.StartsWith("Threshold_Up") Then
                    Threshold_Up = VarContents
                ElseIf TheLine.StartsWith("SuccessfulTest") Then
                    SuccessfulTest = VarContents
                ElseIf TheLine.StartsWith("SettingsVersion") Then
                    ' Only this assignment is wrapped in a Try. A value that can't be converted
                    ' leaves SettingsVersion unchanged, which can fall below the minimum and
                    ' trigger a rebuild.
                    Try
                        SettingsVersion = VarContents
                    Catch
                    End Try
                End If
            End If
        Next

        ' The rebuild saves the template and reads it again, so the version check is repeated on
        ' the fresh file.
        If SettingsVersion < MinimumSettingsVersion Then
            BuildNewSettingsFile()
        End If

    End Sub

    ''' <summary>
    ''' Replaces the contents of rch_SettingsDefault with the current values. Any later
    ''' BuildNewSettingsFile therefore saves these values rather than the original template.
    ''' SettingsVersion is written as VersionNum. Nothing here catches a save exception, so one
    ''' reaches the caller.
    ''' </summary>
    Public Sub UpdateSettingsFile()
        rch_SettingsDefault.Clear()
        rch_SettingsDefault.AppendText("EmailSender=" + EmailSender + vbCr)
        rch_SettingsDefault.AppendText("EmailRecipient=" + EmailRecipient + vbCr)
        rch_SettingsDefault.AppendText("EmailHost=" + EmailHost + vbCr)
        rch_SettingsDefault.AppendText("EmailPort=" + EmailPort.ToString + vbCr)
        rch_SettingsDefault.AppendText("Threshold_Down=" + Threshold_Down.ToString + vbCr)
        rch_SettingsDefault.AppendText("Threshold_Up=" + Threshold_Up.ToString + vbCr)
        rch_SettingsDefault.AppendText("SuccessfulTest=" + SuccessfulTest.ToString + vbCr)
        rch_SettingsDefault.AppendText("SettingsVersion=" + VersionNum.ToString + vbCr)

        rch_SettingsDefault.SaveFile(ProgramDir + "\" + SettingsFile, RichTextBoxStreamType.PlainText)
    End Sub
#End Region

#Region "Picklists--------------------------------"
    ''' <summary>
    ''' When no file exists, the default addresses are written out and then loaded into the combo
    ''' boxes. Otherwise the file replaces them.
    ''' </summary>
    Private Sub LoadHistory()
        If Not File.Exists(ProgramDir + "\" + HistoryFile) Then
            BuildIPHistoryFile()
            UpdateComboBoxes()
        Else
            ReadIPHistoryFile()
        End If
    End Sub

    Private Sub ReadIPHistoryFile()

        Try
            Dim ItemsFromFile = File.ReadAllLines(ProgramDir + "\" + HistoryFile)

            ReDim IPHistory_address(-1)
            ReDim IPHistory_description(-1)

            For Each TheLine In ItemsFromFile
                If Not TheLine.StartsWith("#") And TheLine <> "" Then
                    If TheLine.Contains(";") Then
                        AddToHistoryArray(TheLine.Substring(0, TheLine.IndexOf(";")), _
                                          TheLine.Substring(TheLine.IndexOf(";") + 1))
                    Else
                        AddToHistoryArray(TheLine, "")
                    End If
                End If
            Next

            UpdateComboBoxes()

        Catch ex As Exception
            CouldNotOpenFile(ex.Message)
        End Try

    End Sub

    Public Sub CouldNotOpenFile(TheError As String)
        MsgBox(TheError + vbCr + vbCr + "Please make sure it is not locked." + vbCr + _
               "If it's missing, close and re-open the program.", MsgBoxStyle.Exclamation)
    End Sub

    'Saves the files if everything validates
    Private Sub SaveHistory()

        If combo_A1.Text <> "" And Not AlreadyInHistory(combo_A1.Text) Then
            AddToHistoryArray(combo_A1.Text, txt_Description1.Text)
        End If

        If combo_A2.Text <> "" And Not AlreadyInHistory(combo_A2.Text) Then
            AddToHistoryArray(combo_A2.Text, txt_Description2.Text)
        End If

        If combo_A3.Text <> "" And Not AlreadyInHistory(combo_A3.Text) Then
            AddToHistoryArray(combo_A3.Text, txt_Description3.Text)
        End If

        If combo_A4.Text <> "" And Not AlreadyInHistory(combo_A4.Text) Then
            AddToHistoryArray(combo_A4.Text, txt_Description4.Text)
        End If

        UpdateComboBoxes()
        BuildIPHistoryFile()

    End Sub

    ''' <summary>
    ''' The placeholder description is stored as empty, so it is never written to the file. Both
    ''' arrays grow by one slot together, which keeps them parallel.
    ''' </summary>
    Private Sub AddToHistoryArray(theaddress As String, thedescription As String)
        If thedescription = DescriptionDefaultText Then
            thedescription = ""
        End If

        Array.Resize(IPHistory_address, IPHistory_address.Length + 1)
        Array.Resize(IPHistory_description, IPHistory_description.Length + 1)
        IPHistory_address(IPHistory_address.Length - 1) = theaddress
        IPHistory_description(IPHistory_description.Length - 1) = thedescription
    End Sub

    ''' <summary>
    ''' All four combo boxes get the same full list, in the order the history is stored.
    ''' </summary>
    Private Sub UpdateComboBoxes()
        combo_A1.Items.Clear()
        combo_A2.Items.Clear()
        combo_A3.Items.Clear()
        combo_A4.Items.Clear()

        combo_A1.Items.AddRange(IPHistory_address)
        combo_A2.Items.AddRange(IPHistory_address)
        combo_A3.Items.AddRange(IPHistory_address)
        combo_A4.Items.AddRange(IPHistory_address)
    End Sub

    ''' <summary>
    ''' A linear scan comparing each stored address to the given text with "=". Only addresses are
    ''' compared, not descriptions.
    ''' </summary>
    Private Function AlreadyInHistory(theaddress As String) As Boolean
        For Each thing In IPHistory_address
            If thing = (theaddress) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Writes the comment header, then one line per target: the address alone, or
    ''' "address;description". Lines end with vbCr only; File.ReadAllLines treats a lone CR as a
    ''' line break, so ReadIPHistoryFile splits them back correctly.
    ''' </summary>
    Private Sub BuildIPHistoryFile()
        rch_DefaultIPHistory.Clear()

        For Each comment In IPHistoryComments
            rch_DefaultIPHistory.AppendText(comment + vbCr)
        Next

        For i = 0 To IPHistory_address.Length - 1
            If IPHistory_description(i) = "" Then
                rch_DefaultIPHistory.AppendText(IPHistory_address(i) + vbCr)
            Else
                rch_DefaultIPHistory.AppendText(IPHistory_address(i) + ";" + IPHistory_description(i) + vbCr)
            End If
        Next

        Try
            rch_DefaultIPHistory.SaveFile(ProgramDir + "\" + HistoryFile, RichTextBoxStreamType.PlainText)
        Catch ex As Exception
            UnableToWrite("Could not save target history in " + ProgramDir)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Button1's click runs the CSV export.
    ''' </summary>
    Public Sub TestExportMaster() Handles Button1.Click
        ExportMaster()
    End Sub

    ''' <summary>
    ''' Fills MasterList with 1000 rows one second apart, alternating True and False. It then
    ''' appends them to "test.csv", a relative path that resolves against the working directory, so
    ''' each click adds another 1000 rows.
    ''' </summary>
    Public Sub ExportMaster()
        Label8.Text = Date.Today

        Label9.Text = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")

        Dim IsUp As Boolean = True

        For i = 0 To 999
            MasterList(i, 0) = "Test IP"
            MasterList(i, 1) = DateTime.Now.AddSeconds(i).ToString("yyyy-MM-dd HH:mm:ss")
            MasterList(i, 2) = IsUp.ToString
            IsUp = Not IsUp
        Next


        Dim RowText As String = ""
        Dim Separator As String = ""

        Using outFile As StreamWriter = File.AppendText("test.csv")
            For i = 0 To 999
                RowText = ""
                Separator = ","
                ' The separator is dropped before the last column, so each row reads "Test
                ' IP,<timestamp>,True" with no trailing comma.
                For j = 0 To 2
                    If j = 2 Then Separator = ""
                    RowText += MasterList(i, j) + Separator
                Next
                outFile.WriteLine(RowText)
            Next
            outFile.Close()
        End Using
    End Sub

#Region "Panel & Window Resizing"
    Private Sub combo_NumChecks_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_NumChecks.SelectedIndexChanged
        Panel2.Visible = False
        Panel3.Visible = False
        Panel4.Visible = False

        Me.panel_top.Width = TopPanelBaseWidth
        Me.Width = FormBaseWidth
        Me.btn_PingAll.Visible = False
        Me.Menu_StartAll.Visible = False

        If combo_NumChecks.SelectedIndex = 1 Then
            Panel2.Visible = True
            Me.panel_top.Width = TopPanelBaseWidth + PanelWidth
            Me.Width = FormBaseWidth + PanelWidth
            Menu_StartAll.Visible = True
        ElseIf combo_NumChecks.SelectedIndex = 2 Then
            Panel2.Visible = True
            Panel3.Visible = True
            Me.panel_top.Width = TopPanelBaseWidth + 2 * PanelWidth
            Me.Width = FormBaseWidth + 2 * PanelWidth
            Menu_StartAll.Visible = True
        ElseIf combo_NumChecks.SelectedIndex = 3 Then
            Panel2.Visible = True
            Panel3.Visible = True
            Panel4.Visible = True
            Me.panel_top.Width = TopPanelBaseWidth + 3 * PanelWidth
            Me.Width = FormBaseWidth + 3 * PanelWidth
            Menu_StartAll.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Also called from Form1_Load to set the one-panel layout at startup.
    ''' </summary>
    Private Sub SetPingsTo1() Handles NumPings1.Click
        Me.MaxSize = New System.Drawing.Size(FormBaseWidth, MaxHeight)
        Me.MinSize = New System.Drawing.Size(FormBaseWidth, MinHeight)
        Me.MaximumSize = Me.MaxSize
        Me.MinimumSize = Me.MinSize

        Panel2.Visible = False
        Panel3.Visible = False
        Panel4.Visible = False
        Me.panel_top.Width = TopPanelBaseWidth
        Me.Width = FormBaseWidth
        Me.btn_PingAll.Visible = False
        Me.Menu_StartAll.Visible = False

        NumPings1.Checked = True
        NumPings2.Checked = False
        NumPings3.Checked = False
        NumPings4.Checked = False

        PlaceLabels()
    End Sub

    Private Sub SetPingsTo2() Handles NumPings2.Click
        ' Minimum and maximum widths are equal, so only the height can be resized (525 to 1200).
        ' Example: 360 + 350 = 710 for two panels.
        Me.MaxSize = New System.Drawing.Size(FormBaseWidth + 1 * PanelWidth, MaxHeight)
        Me.MinSize = New System.Drawing.Size(FormBaseWidth + 1 * PanelWidth, MinHeight)
        Me.MaximumSize = Me.MaxSize
        Me.MinimumSize = Me.MinSize

        Panel2.Visible = True
        Panel3.Visible = False
        Panel4.Visible = False
        Me.panel_top.Width = TopPanelBaseWidth + PanelWidth
        Me.Width = FormBaseWidth + PanelWidth
        Menu_StartAll.Visible = True

        NumPings1.Checked = False
        NumPings2.Checked = True
        NumPings3.Checked = False
        NumPings4.Checked = False

        PlaceLabels()
    End Sub

    ''' <summary>
    ''' Width is fixed at 360 + 2 × 350 = 1060.
    ''' </summary>
    Private Sub SetPingsTo3() Handles NumPings3.Click
        Me.MaxSize = New System.Drawing.Size(FormBaseWidth + 2 * PanelWidth, MaxHeight)
        Me.MinSize = New System.Drawing.Size(FormBaseWidth + 2 * PanelWidth, MinHeight)
        Me.MaximumSize = Me.MaxSize
        Me.MinimumSize = Me.MinSize

        Panel2.Visible = True
        Panel3.Visible = True
        Panel4.Visible = False
        Me.panel_top.Width = TopPanelBaseWidth + 2 * PanelWidth
        Me.Width = FormBaseWidth + 2 * PanelWidth
        Menu_StartAll.Visible = True

        NumPings1.Checked = False
        NumPings2.Checked = False
        NumPings3.Checked = True
        NumPings4.Checked = False

        PlaceLabels()
    End Sub

    ''' <summary>
    ''' Width is fixed at 360 + 3 × 350 = 1410.
    ''' </summary>
    Private Sub SetPingsTo4() Handles NumPings4.Click
        Me.MaxSize = New System.Drawing.Size(FormBaseWidth + 3 * PanelWidth, MaxHeight)
        Me.MinSize = New System.Drawing.Size(FormBaseWidth + 3 * PanelWidth, MinHeight)
        Me.MaximumSize = Me.MaxSize
        Me.MinimumSize = Me.MinSize

        Panel2.Visible = True
        Panel3.Visible = True
        Panel4.Visible = True
        Me.panel_top.Width = TopPanelBaseWidth + 3 * PanelWidth
        Me.Width = FormBaseWidth + 3 * PanelWidth
        Menu_StartAll.Visible = True

        NumPings1.Checked = False
        NumPings2.Checked = False
        NumPings3.Checked = False
        NumPings4.Checked = True

        PlaceLabels()
    End Sub
#End Region

    ''' <summary>
    ''' Acts only on a change of state: it stops the timer when it is running and no target is on,
    ''' and starts it when it is stopped and at least one target is on. Starting resets StartTime
    ''' and recalculates the end time, so the stop limit counts from each restart. Slot 0 is
    ''' ignored.
    ''' </summary>
    Private Sub StartOrStopTimer()
        If PingTimer.Enabled And Not (PingOn(1) Or PingOn(2) Or PingOn(3) Or PingOn(4)) Then
            PingTimer.Enabled = False
            btn_PingAll.Text = "Start All"
            btn_PingAll.ForeColor = Color.Green
            Menu_StartAll.Text = "  START ALL  "
            Menu_StartAll.BackColor = Color.ForestGreen
            Menu_ClearAll.Enabled = True
        ElseIf Not PingTimer.Enabled And (PingOn(1) Or PingOn(2) Or PingOn(3) Or PingOn(4)) Then
            StartTime = Now
            CalculateEndTime()
            PingTimer.Enabled = True
            btn_PingAll.Text = "Stop All"
            btn_PingAll.ForeColor = Color.Red
            Menu_StartAll.Text = "  STOP ALL   "
            Menu_StartAll.BackColor = Color.Crimson
            Menu_ClearAll.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A worker that is still busy is skipped for this tick rather than queued, so a slow reply
    ''' delays that target's next ping instead of stacking runs. The current combo text is passed in
    ''' as the address.
    ''' </summary>
    Private Sub PINGEVERYTHING() Handles PingTimer.Tick
        If PingOn(1) Then ' checkbox is checked
            If Not BGW1.IsBusy Then BGW1.RunWorkerAsync(combo_A1.Text)
        End If
        If PingOn(2) Then ' checkbox is checked
            If Not BGW2.IsBusy Then BGW2.RunWorkerAsync(combo_A2.Text)
        End If
        If PingOn(3) Then ' checkbox is checked
            If Not BGW3.IsBusy Then BGW3.RunWorkerAsync(combo_A3.Text)
        End If
        If PingOn(4) Then ' checkbox is checked
            If Not BGW4.IsBusy Then BGW4.RunWorkerAsync(combo_A4.Text)
        End If

        ' The time limit is checked on every tick after dispatch, and only while the stop-after
        ' menu item is checked.
        If menu_StopPingingText.Checked And _
        Now > EndTime Then
            StartStopAll()
            rch_A1_results.AppendText("Ping tests stopped per time limit" & vbNewLine)
        End If
    End Sub

#Region "Notification Email Types"
    ''' <summary>
    ''' Acts only on transitions. Going from good to bad stamps the Down Since label with the
    ''' current time. Going from bad to good hides it. Repeated results of the same kind change
    ''' nothing. Any value other than 1, 2 or 3 takes the fourth branch.
    ''' </summary>
    Public Sub UpdateOutage(ThePing As Integer, GoodResult As Boolean)
        Dim DownSinceText As String = "Down Since: "
        If ThePing = 1 Then
            If LastPingGood(ThePing) = True And GoodResult = False Then
                lbl_DownSince1.Text = DownSinceText & Date.Now
                DownSinceVisible(1) = True
            ElseIf LastPingGood(ThePing) = False And GoodResult = True Then
                DownSinceVisible(1) = False
            End If
        ElseIf ThePing = 2 Then
            If LastPingGood(ThePing) = True And GoodResult = False Then
                lbl_DownSince2.Text = DownSinceText & Date.Now
                DownSinceVisible(2) = True
            ElseIf LastPingGood(ThePing) = False And GoodResult = True Then
                DownSinceVisible(2) = False
            End If
        ElseIf ThePing = 3 Then
            If LastPingGood(ThePing) = True And GoodResult = False Then
                lbl_DownSince3.Text = DownSinceText & Date.Now
                DownSinceVisible(3) = True
            ElseIf LastPingGood(ThePing) = False And GoodResult = True Then
                DownSinceVisible(3) = False
            End If
        Else
            If LastPingGood(ThePing) = True And GoodResult = False Then
                lbl_DownSince4.Text = DownSinceText & Date.Now
                DownSinceVisible(4) = True
            ElseIf LastPingGood(ThePing) = False And GoodResult = True Then
                DownSinceVisible(4) = False
            End If
        End If

        ' Visibility is recomputed for all four labels on every call, so changing the menu option
        ' takes effect at the next ping result.
        lbl_DownSince1.Visible = (DownSinceVisible(1) And Menu_ShowDownSince.Checked)
        lbl_DownSince2.Visible = (DownSinceVisible(2) And Menu_ShowDownSince.Checked)
        lbl_DownSince3.Visible = (DownSinceVisible(3) And Menu_ShowDownSince.Checked)
        lbl_DownSince4.Visible = (DownSinceVisible(4) And Menu_ShowDownSince.Checked)

        ' Stored last, so the next call compares against this result.
        LastPingGood(ThePing) = GoodResult
    End Sub

    Public Sub UpdateMasterStats(TheIP As String, HowSoonIsNow As Date, IsUp As Boolean)

    End Sub
#End Region

    ''' <summary>
    ''' Runs on a worker thread. Its result reaches BG_Complete_Ping1 through e.Result.
    ''' </summary>
    Private Sub BG_Work_Ping1(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW1.DoWork
        e.Result = PingABitch(e.Argument)
    End Sub

    Private Sub BG_Complete_Ping1(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW1.RunWorkerCompleted
        ' A result that arrives after the timer is stopped or the worker is cancelled is dropped,
        ' unless DebugOverride is set.
        If (PingTimer.Enabled Or DebugOverride) And Not BGW1.CancellationPending Then
            DebugOverride = False
            'this is the end of the asyncronous routine to run a ping after the bg core does its thing.
            Dim TimePrefix As String
            Dim PingTime As Double = e.Result
            ' A negative result means no reply. A reply under 1 ms is recorded as 1 and shown as
            ' "<1ms".
            If PingTime >= 0 Then 'if it does have a good ping time in MS
                If PingTime < 1 Then
                    PingTime = 1
                    TimePrefix = "<"
                Else
                    TimePrefix = ""
                End If
                rch_A1_results.AppendText(Now & ": Reply from " & ShortName(1) & ": " & TimePrefix & PingTime.ToString & "ms" & vbNewLine)
                ' Running mean over good replies only. With an average of 10 over 3 replies and a
                ' new reply of 30, the result is (30 + 30) / 4 = 15.
                AvgLatency(1) = ((AvgLatency(1) * NumGood(1)) + PingTime) / (NumGood(1) + 1)
                NumGood(1) += 1
                Notifications_Count(1, "UP")
                lbl_A1_AvgLat.Text = "Avg. Latency: " & Math.Round(AvgLatency(1)).ToString & "ms"
                UpdateOutage(1, True)
            Else 'if there was not a response it records that
                rch_A1_results.AppendText(Now & ": NO RESPONSE" & vbNewLine)
                NumBad(1) += 1
                Notifications_Count(1, "DOWN")
                rch_A1_drops.AppendText(Now + vbNewLine)
                If chk_AutoScroll1.Checked Then rch_A1_drops.ScrollToCaret()
                ' The whole drop list is saved on each drop, overwriting the same file. The file
                ' is named from Timestamp(1) and the target text.
                If chk_MakeLogfile1.Checked Then rch_A1_drops.SaveFile(LogDir + "\" + "Log - " + Timestamp(1) + " - " + combo_A1.Text + ".txt", RichTextBoxStreamType.PlainText)
                UpdateOutage(1, False)
            End If

            If chk_AutoScroll1.Checked Then rch_A1_results.ScrollToCaret()
            lbl_A1_success.Text = NumGood(1)
            lbl_A1_drops.Text = NumBad(1)
            ' Both counts were just updated, so the divisor is at least 1. For example, 9 good and
            ' 1 bad gives 90%.
            lbl_A1_percent.Text = "Uptime: " & Math.Round((NumGood(1) / (NumGood(1) + NumBad(1))) * 100, 2).ToString & "%"

            'Update the graph
            If Chart1.Enabled Then
                ' X is the running ping count, and failed pings are plotted at their negative
                ' value. Once there are 20 points, each new point shifts the X axis by one, which
                ' keeps the view sliding.
                Chart1.Series("Series1").Points.AddXY(NumBad(1) + NumGood(1), PingTime)
                If Chart1.Series("Series1").Points.Count >= 20 Then
                    Chart1.ChartAreas("ChartArea1").AxisX.Maximum += 1
                    Chart1.ChartAreas("ChartArea1").AxisX.Minimum += 1
                    Chart1.ChartAreas("ChartArea1").AxisX.ScaleView.Scroll(Chart1.ChartAreas("ChartArea1").AxisX.Maximum)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same worker body as target 1, for target 2's address.
    ''' </summary>
    Private Sub BG_Work_Ping2(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW2.DoWork
        e.Result = PingABitch(e.Argument)
    End Sub

End Class

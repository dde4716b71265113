Imports System.IO
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Setup"
#Region "Declarations"


    ' Global application settings..............................................................................
    ''' <summary>
    ''' A Date field holds #1/1/0001# until assigned, so a duration taken from StartTime before any
    ''' test has started spans more than two thousand years.
    ''' </summary>
    Public StartTime As Date    'Tracks when test was started (timer was enabled)
    Public EndTime As Date      'Tracks when test was stopped (timer was disabled)
    Public HostName As String   'Tracks the hostname (retrieved if IP address is unknown)
    Public HostIPAddress As String  'Tracks the host IP address (retrieved at runtime if not known from trace route/IP history)
    Public EmailSender As String   'Tracks email address of the last test email sender (debug mode)
    Public EmailRecipient As String 'Tracks email address of the last recipient (debug mode)
    Public EmailHost As String   ' Trakcs the email host of the last test email sender (debug mode)
    Public EmailPort As Integer ' Tracks the port which the program will connect to for the SMTP server
    Public Threshold_Down As Integer    'Number of successive pings on DOWN the app must see in order to send an email notifying that the app is off
    Public Threshold_Up As Integer      'Number of successive pings on Up the app must see in oder to send an email notifyiting that the app is online
    Public MaxPingDuration As Integer   ' Tracks the maximum amount of time that the program will wait for a ping to return (ms)
    Public EXEName As String    ' Tracks the name the the program itself.  Usability prvoision in case the name is ever changed


    ' UI-related settings......................................................................................
    ' General Size settings
    ''' <summary>
    ''' Size is a structure, so MaxSize and MinSize start as (0, 0) rather than Nothing.
    ''' </summary>
    Private MaxSize As Size             ' The maximum FORM size
    Private MinSize As Size             ' THe minimum FORM size
    ' Settings for the data arrays for each PingSet
    Private MasterIP() As ArrayList
    Private MasterTime() As ArrayList
    Private MasterResult() As ArrayList


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this field. Assigning a different control to the
    ''' field unhooks the handlers from the old control and hooks them to the new one.
    ''' </summary>
    Friend WithEvents btn_A1_Ping As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rch_A1_results As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so ticks never overlap, and any blocking
    ''' work done inside Tick freezes the form until it returns.
    ''' </summary>
    Friend WithEvents PingTimer As System.Windows.Forms.Timer
    Friend WithEvents rch_A1_drops As System.Windows.Forms.RichTextBox
    Friend WithEvents lbl_A1_SuccessStatic As System.Windows.Forms.Label
    Friend WithEvents lbl_A1_dropStatic As System.Windows.Forms.Label
    Friend WithEvents lbl_A1_percent As System.Windows.Forms.Label
    Friend WithEvents grp_Stats1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_A1_Export As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents panel_top As System.Windows.Forms.Panel
    Friend WithEvents combo_A1 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_A1_drops As System.Windows.Forms.Label
    Friend WithEvents lbl_A1_success As System.Windows.Forms.Label
    Friend WithEvents combo_NumChecks As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btn_A1_clear As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents combo_A2 As System.Windows.Forms.ComboBox
    Friend WithEvents grp_Stats2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_A2_clear As System.Windows.Forms.Button
    Friend WithEvents lbl_A2_drops As System.Windows.Forms.Label
    Friend WithEvents lbl_A2_success As System.Windows.Forms.Label
    Friend WithEvents btn_A2_Export As System.Windows.Forms.Button
    Friend WithEvents lbl_A2_percent As System.Windows.Forms.Label
    Friend WithEvents rch_A2_drops As System.Windows.Forms.RichTextBox
    Friend WithEvents rch_A2_results As System.Windows.Forms.RichTextBox
    Friend WithEvents btn_A2_Ping As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents combo_A3 As System.Windows.Forms.ComboBox
    Friend WithEvents grp_Stats3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_A3_clear As System.Windows.Forms.Button
    Friend WithEvents lbl_A3_drops As System.Windows.Forms.Label
    Friend WithEvents lbl_A3_success As System.Windows.Forms.Label
    Friend WithEvents btn_A3_Export As System.Windows.Forms.Button
    Friend WithEvents lbl_A3_percent As System.Windows.Forms.Label
    Friend WithEvents rch_A3_drops As System.Windows.Forms.RichTextBox
    Friend WithEvents rch_A3_results As System.Windows.Forms.RichTextBox
    Friend WithEvents btn_A3_Ping As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents combo_A4 As System.Windows.Forms.ComboBox
    Friend WithEvents grp_Stats4 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_A4_clear As System.Windows.Forms.Button
    Friend WithEvents lbl_A4_drops As System.Windows.Forms.Label
    Friend WithEvents lbl_A4_success As System.Windows.Forms.Label
    Friend WithEvents btn_A4_Export As System.Windows.Forms.Button
    Friend WithEvents lbl_A4_percent As System.Windows.Forms.Label
    Friend WithEvents rch_A4_drops As System.Windows.Forms.RichTextBox
    Friend WithEvents rch_A4_results As System.Windows.Forms.RichTextBox
    Friend WithEvents btn_A4_Ping As System.Windows.Forms.Button
    Friend WithEvents btn_PingAll As System.Windows.Forms.Button
    Friend WithEvents lbl_version As System.Windows.Forms.Label
    Friend WithEvents lbl_Copyright As System.Windows.Forms.Label
    Friend WithEvents lbl_A1_AvgLat As System.Windows.Forms.Label
    Friend WithEvents lbl_A2_AvgLat As System.Windows.Forms.Label
    Friend WithEvents lbl_A3_AvgLat As System.Windows.Forms.Label
    Friend WithEvents lbl_A4_AvgLat As System.Windows.Forms.Label
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart3 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart4 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chk_Graph1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Graph2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Graph3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Graph4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_AutoScroll1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_AutoScroll2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_AutoScroll3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_AutoScroll4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_MakeLogfile1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_MakeLogfile2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_MakeLogfile3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_MakeLogfile4 As System.Windows.Forms.CheckBox
    Friend WithEvents txt_Description1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Description2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_Description3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_Description4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditIPHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents rch_DefaultIPHistory As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReloadFromHistoryFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_NumPings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumPings1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumPings2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumPings3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumPings4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_StartAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_AutoSaveAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ExportAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_A1_Expand As System.Windows.Forms.Button
    Friend WithEvents Menu_Debug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_DisableDebug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Debug_4Pings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ClearAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_TestUp As System.Windows.Forms.Button
    Friend WithEvents lbl_SentEmail As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_A2_dropStatic As System.Windows.Forms.Label
    Friend WithEvents lbl_A2_SuccessStatic As System.Windows.Forms.Label
    Friend WithEvents lbl_A3_dropStatic As System.Windows.Forms.Label
    Friend WithEvents lbl_A3_SuccessStatic As System.Windows.Forms.Label
    Friend WithEvents lbl_A4_dropStatic As System.Windows.Forms.Label
    Friend WithEvents lbl_A4_SuccessStatic As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents rch_UpdateScript As System.Windows.Forms.RichTextBox
    Friend WithEvents menu_CheckForUpdates As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The same threading rules apply: DoWork must leave the controls alone.
    ''' </summary>
    Friend WithEvents BGWUpdate As System.ComponentModel.BackgroundWorker
    Friend WithEvents QuietCheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
#End Region
#End Region

End Class

Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Debug_PingBadThreaded As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BGW1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGW2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGW3 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGW4 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Menu_Debug_4Bad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Debug_Speed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Debug_PingBadNonThreaded As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl_TimerSpeed As System.Windows.Forms.Label
    Friend WithEvents Menu_Debug_SpeedInMS As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents menu_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SizeLayout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SlimFast As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ExpandAllResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ResultsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ScrollResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GraphsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ShowGraphs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl_DownSince1 As System.Windows.Forms.Label
    Friend WithEvents lbl_DownSince2 As System.Windows.Forms.Label
    Friend WithEvents lbl_DownSince3 As System.Windows.Forms.Label
    Friend WithEvents lbl_DownSince4 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenComparisonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_A2_Expand As System.Windows.Forms.Button
    Friend WithEvents btn_A3_Expand As System.Windows.Forms.Button
    Friend WithEvents btn_A4_Expand As System.Windows.Forms.Button
    Friend WithEvents StatisticsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ShowDownSince As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EmailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_EmailSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SendEmailNotifications As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BGWEmail As System.ComponentModel.BackgroundWorker
    Friend WithEvents rch_SettingsDefault As System.Windows.Forms.RichTextBox
    Friend WithEvents Menu_TimeLimitMain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_StopPingingText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menu_SendEmailSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_StopPingCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents menu_EndTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelPingEndTime As System.Windows.Forms.Label
    Friend WithEvents Menu_OpenSaveLocation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_TestDown As System.Windows.Forms.Button

End Class

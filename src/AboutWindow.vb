''' <summary>
''' Shows Form1's version and build date and lets the user switch Form1's debug mode with a checkbox
''' whose caption appears only while hovered. Checking calls Form1.DebugMode only if debug is off,
''' but unchecking calls it regardless.
''' </summary>
Public Class AboutWindow

    Private Sub AboutWindow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rchtxt_About1.AppendText(vbCrLf & "Version " & Form1.VersionNum.ToString & Form1.VersionSubNum & vbCrLf)
        rchtxt_About1.AppendText("Build Date " & Form1.BuildDate)
        lbl_Debug.Text = ""
        ' Setting Checked here raises CheckedChanged, whose check of DebugModeOn skips calling
        ' DebugMode again.
        If Form1.DebugModeOn = True Then
            chk_Debug.Checked = True
        End If
    End Sub

    Private Sub chk_Debug_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Debug.CheckedChanged
        If chk_Debug.Checked = True Then
            chk_Debug.ForeColor = Color.Red
            lbl_Debug.Text = "Debug mode on"
            If Form1.DebugModeOn = False Then
                Form1.DebugMode()
            End If
        Else
            chk_Debug.ForeColor = Color.FromKnownColor(KnownColor.ActiveCaption)
            lbl_Debug.Text = ""
            Form1.DebugMode()
        End If
        ' A user click focuses the box, so the window closes after a manual toggle.
        If chk_Debug.Focused = True Then
            Me.Close()
        End If
    End Sub

    Private Sub HoverDebug() Handles chk_Debug.MouseHover
        chk_Debug.Text = "Debug"
    End Sub

    Private Sub HoverGone() Handles chk_Debug.MouseLeave
        ' Spaces hide the caption when not hovered.
        chk_Debug.Text = "     "
    End Sub

    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

End Class

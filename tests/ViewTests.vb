''' <summary>
''' Drives display controls. The per-panel and all-panel expand toggles keep state in
''' ResultsExpanded and change the result box height and arrow glyph, and the scroll menu item flips
''' all four auto-scroll checkboxes together. The description box shows an italic placeholder that
''' focus removes and leaving it empty restores, and the exit item disposes the form.
''' </summary>
Public Class ViewTests
    Inherits ProgramTest

    <Fact>
    Public Sub ExpandCollapseAndScrollAllResults()
        Dim form = Start()
        Dim before = form.rch_A1_results.Height
        form.btn_A1_Expand.PerformClick()
        Assert.True(form.ResultsExpanded(1))
        Assert.Equal("▲", form.btn_A1_Expand.Text)
        Dim expanded = form.rch_A1_results.Height
        Assert.True(expanded > before)
        form.btn_A1_Expand.PerformClick()
        Assert.False(form.ResultsExpanded(1))
        Assert.Equal("▼", form.btn_A1_Expand.Text)
        Assert.True(form.rch_A1_results.Height < expanded)

        form.Menu_ExpandAllResults.PerformClick()
        ' ResultsExpanded is indexed from 1, so Skip(1) drops element 0 and leaves exactly the
        ' four panels.
        Assert.Equal({True, True, True, True}, form.ResultsExpanded.Skip(1))
        Assert.True(form.Menu_ExpandAllResults.Checked)
        form.Menu_ExpandAllResults.PerformClick()
        Assert.Equal({False, False, False, False}, form.ResultsExpanded.Skip(1))

        form.Menu_ScrollResults.PerformClick()
        Assert.Equal({False, False, False, False}, {form.chk_AutoScroll1.Checked, form.chk_AutoScroll2.Checked, form.chk_AutoScroll3.Checked, form.chk_AutoScroll4.Checked})
        form.Menu_ScrollResults.PerformClick()
        Assert.Equal({True, True, True, True}, {form.chk_AutoScroll1.Checked, form.chk_AutoScroll2.Checked, form.chk_AutoScroll3.Checked, form.chk_AutoScroll4.Checked})
    End Sub

    <Fact>
    Public Sub DescriptionPlaceholderClearsOnFocusAndReturnsWhenLeftEmpty()
        Dim form = Start()
        Dim box = form.txt_Description1
        Assert.Equal("Optional Description", box.Text)
        Assert.True(box.Font.Italic)
        ' The assertions right after each Focus call expect the placeholder swap and font change
        ' to have happened already, without any Pump.
        box.Focus()
        Assert.Equal("", box.Text)
        Assert.False(box.Font.Italic)
        form.combo_A1.Focus()
        Assert.Equal("Optional Description", box.Text)
        Assert.True(box.Font.Italic)
        ' Text entered before leaving is kept; only a box left empty gets the placeholder back.
        box.Focus()
        box.Text = "Router"
        form.combo_A1.Focus()
        Assert.Equal("Router", box.Text)
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgram()
        Dim form = Start()
        form.ExitToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class

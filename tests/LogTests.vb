''' <summary>
''' Checks the Export All and Auto Save All menus. Export All with no drops answers with a box
''' instead of files. With autosave off a drop writes no log, and once it is back on, Export All
''' writes each log to LogDir under a name built from the target's Timestamp and address.
''' </summary>
Public Class LogTests
    Inherits ProgramTest

    <Fact>
    Public Sub AutosaveAllAndExportAllNow()
        Dim form = Start()
        form.Menu_ExportAll.PerformClick()
        Assert.Equal({"Zero, Zip, Zilch"}, Boxes)
        Assert.Equal({"Nothing to save"}, BoxTexts)

        ' Every target saves its drops at start, so the menu first turns them all off.
        form.Menu_AutoSaveAll.PerformClick()
        Assert.Equal({False, False, False, False}, {form.chk_MakeLogfile1.Checked, form.chk_MakeLogfile2.Checked, form.chk_MakeLogfile3.Checked, form.chk_MakeLogfile4.Checked})
        Assert.False(form.Menu_AutoSaveAll.Checked)
        PingUntil(form, 1, "nosuchhost.invalid", Function() form.NumBad(1) >= 1)
        Assert.Empty(Directory.GetFiles(form.LogDir))

        form.Menu_AutoSaveAll.PerformClick()
        Assert.Equal({True, True, True, True}, {form.chk_MakeLogfile1.Checked, form.chk_MakeLogfile2.Checked, form.chk_MakeLogfile3.Checked, form.chk_MakeLogfile4.Checked})
        Assert.True(form.Menu_AutoSaveAll.Checked)

        form.Menu_ExportAll.PerformClick()
        Dim name = "Log - " & form.Timestamp(1) & " - nosuchhost.invalid.txt"
        Assert.Equal("Your test results are in", Boxes(1))
        Assert.Contains(name, BoxTexts(1))
        Assert.DoesNotContain("localhost", BoxTexts(1))
        ' The log opens with the same header as the drop list.
        Assert.Equal("Drops for nosuchhost.invalid:", File.ReadAllLines(Path.Combine(form.LogDir, name))(0))
    End Sub
End Class

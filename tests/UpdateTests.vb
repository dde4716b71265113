''' <summary>
''' Runs the update check by clicking a menu item, and CheckNow treats menu_CheckForUpdates becoming
''' enabled again as the end of a check. A raised VersionNum leads to a downloaded exe identical to
''' the stub site's file and a written batch script. An unchanged version or an unreachable host
''' produces no exe, and the error box appears only for the non-quiet item.
''' </summary>
Public Class UpdateTests
    Inherits ProgramTest

    Private Shared Sub CheckNow(form As Global.PingTest.Form1, item As ToolStripMenuItem)
        item.PerformClick()
        Pump(Function() form.menu_CheckForUpdates.Enabled)
    End Sub

    <Fact>
    Public Sub NewerVersionIsDownloadedWithTheUpdateScript()
        Dim form = Start()
        form.VersionNum = 9.9
        CheckNow(form, form.menu_CheckForUpdates)
        Assert.Equal({"Update Found"}, Boxes)
        Dim folder = Directory.GetCurrentDirectory()
        Assert.Equal(File.ReadAllBytes(Path.Combine(RepoRoot, "stubs/update-site/pingtest-new.exe")),
                     File.ReadAllBytes(Path.Combine(folder, "pingtest-temp.exe")))
        Dim script = File.ReadAllText(Path.Combine(folder, "UpdateScript.bat"))
        Assert.Equal(form.rch_UpdateScript.Text, script)
        Assert.Contains("move /y pingtest-temp.exe %1", script)
    End Sub

    <Fact>
    Public Sub VersionNotNewerOrSiteUnreachable()
        Dim form = Start()
        CheckNow(form, form.menu_CheckForUpdates)
        Assert.Empty(Boxes)
        Assert.False(File.Exists("pingtest-temp.exe"))

        ' The .invalid top-level domain is reserved and never resolves, so the check is guaranteed
        ' to fail to reach the site.
        form.UpdateSiteDomain = "http://nosuchhost.invalid"
        CheckNow(form, form.QuietCheckForUpdatesToolStripMenuItem)
        Assert.Empty(Boxes)
        CheckNow(form, form.menu_CheckForUpdates)
        Assert.Equal({"Error when checking for updates"}, Boxes)
    End Sub
End Class

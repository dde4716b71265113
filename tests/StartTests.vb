''' <summary>
''' Checks what Start finds and writes in the program folder: defaults on a first start, what a
''' second start reads back, how Settings.txt is parsed and when it is rebuilt, and how a folder
''' that cannot be written is handled. Tests that start twice call Finish between starts and reuse
''' the same folder, and Dispose finishes the second start.
''' </summary>
Public Class StartTests
    Inherits ProgramTest

    <Fact>
    Public Sub FirstStartWritesDefaultsAndSecondStartReadsThem()
        Dim form = Start()
        ' Start made the new folder the working directory, so it is read back here.
        Dim folder = Directory.GetCurrentDirectory()
        Assert.True(Directory.Exists(Path.Combine(folder, "PING", "Logs")))
        Dim settings = File.ReadAllLines(Path.Combine(folder, "PING", "Settings.txt"))
        Assert.Contains("EmailHost=smtp.charter.net", settings)
        Assert.Contains("SuccessfulTest=False", settings)
        Dim history = File.ReadAllLines(Path.Combine(folder, "PING", "IPHistory.txt"))
        Assert.Contains("8.8.8.8;Google DNS", history)
        Assert.Equal({"8.8.8.8", "8.8.4.4"}, form.combo_A1.Items.Cast(Of String)())
        Assert.Equal(10, form.Threshold_Down)
        Assert.Equal("v10", form.lbl_version.Text)
        ' Start sets VersionNum to the version the update site names, so no update box appears.
        Assert.Empty(Boxes)
        Finish()

        File.WriteAllText(Path.Combine(folder, "PING", "IPHistory.txt"), "127.0.0.1;Me" & vbCrLf & "localhost")
        form = Start(folder)
        Assert.Equal({"127.0.0.1", "localhost"}, form.combo_A4.Items.Cast(Of String)())
        ' A second start leaves the settings file exactly as the first one wrote it.
        Assert.Equal(settings, File.ReadAllLines(Path.Combine(folder, "PING", "Settings.txt")))
    End Sub

    <Fact>
    Public Sub SettingsFileSkipsCommentsKeepsEqualsAndRebuildsAnOldVersion()
        Dim folder = NewFolder()
        Dim settingsFile = Path.Combine(folder, "PING", "Settings.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(settingsFile))
        ' Comments and blank lines are skipped, and a value keeps everything after the first =.
        ' With SettingsVersion 9.9 the file is read but left untouched.
        Dim mine = {"# mine", "", "EmailSender=a=b@example.test", "EmailPort=2525", "Threshold_Up=7", "SuccessfulTest=True", "SettingsVersion=9.9"}
        File.WriteAllLines(settingsFile, mine)
        Dim form = Start(folder)
        Assert.Equal("a=b@example.test", form.EmailSender)
        Assert.Equal(2525, form.EmailPort)
        Assert.Equal(7, form.Threshold_Up)
        Assert.True(form.SuccessfulTest)
        Assert.Equal(mine, File.ReadAllLines(settingsFile))
        Finish()

        ' SettingsVersion 3.4 counts as outdated, so the file is rebuilt with defaults, dropping
        ' the old sender, and stamped 3.5.
        File.WriteAllLines(settingsFile, {"EmailSender=old@example.test", "SettingsVersion=3.4"})
        form = Start(folder)
        Assert.Equal("Notifications@PingTest.example", form.EmailSender)
        Assert.Contains("SettingsVersion=3.5", File.ReadAllLines(settingsFile))
    End Sub

    ' chattr +i: not even root, who runs the tests, can write there.
    Private Shared Sub Unwritable(writable As Boolean, ParamArray paths As String())
        ' WaitForExit makes the flag take effect before the program starts.
        Process.Start("chattr", If(writable, "-i ", "+i ") & String.Join(" ", paths)).WaitForExit()
    End Sub

    <Fact>
    Public Sub FolderThatCannotBeWrittenWarnsOnceAndStartsWithWhatItHas()
        Dim folder = NewFolder()
        Directory.CreateDirectory(folder)
        ' PING cannot be created here, so the program warns once and falls back on its built-in
        ' target list.
        Unwritable(False, folder)
        Try
            Dim form = Start(folder)
            Assert.Equal({"Error writing file or folder"}, Boxes)
            Assert.Equal({"8.8.8.8", "8.8.4.4"}, form.combo_A1.Items.Cast(Of String)())
            Finish()
        Finally
            ' Writability is restored in Finally so that the second part can create PING inside
            ' the folder.
            Unwritable(True, folder)
        End Try

        ' An older settings file that can't be replaced is kept as read; no history file is made.
        Dim ping = Path.Combine(folder, "PING")
        Directory.CreateDirectory(ping)
        File.WriteAllLines(Path.Combine(ping, "Settings.txt"), {"EmailSender=old@example.test", "SettingsVersion=3.4"})
        ' Both the folder and the file are locked, so the outdated settings cannot be rebuilt and
        ' no history file can be written.
        Unwritable(False, ping, Path.Combine(ping, "Settings.txt"))
        Try
            Dim form = Start(folder)
            Assert.Equal({"Error writing file or folder"}, Boxes)
            Assert.Equal("old@example.test", form.EmailSender)
            Assert.Equal({"8.8.8.8", "8.8.4.4"}, form.combo_A1.Items.Cast(Of String)())
            Assert.Equal("v10", form.lbl_version.Text)
        Finally
            Unwritable(True, ping, Path.Combine(ping, "Settings.txt"))
        End Try
    End Sub
End Class

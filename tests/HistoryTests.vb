''' <summary>
''' Tests the target history kept in IPHistory.txt under ProgramDir: editing it in an outside
''' editor, reloading it from disk, and adding pinged addresses. The editor test sets VISUAL, so
''' Dispose clears it before Finish to keep it out of later tests.
''' </summary>
Public Class HistoryTests
    Inherits ProgramTest

    Public Overrides Sub Dispose()
        Environment.SetEnvironmentVariable("VISUAL", Nothing)
        MyBase.Dispose()
    End Sub

    Private Shared Function HistoryFile(form As Global.PingTest.Form1) As String
        Return Path.Combine(form.ProgramDir, "IPHistory.txt")
    End Function

    <Fact>
    Public Sub EditHistoryDirectlyOpensTheEditorThenReloads()
        Dim form = Start()
        ' The editor that stubs/notepad/notepad.exe starts for this test.
        Environment.SetEnvironmentVariable("VISUAL", "sed -i s/8.8.4.4/localhost/")
        ' Takes the place of the usual OK answer for this one box. It waits up to five seconds for
        ' the editor to change the file, then closes the box with OK so the program reloads the
        ' list.
        OnShown("MessageBoxForm") = Sub(box)
                                        Assert.Equal("You CAN Change History", box.Text)
                                        Dim deadline = Now.AddSeconds(5)
                                        Do Until File.ReadAllText(HistoryFile(form)).Contains("localhost") Or Now > deadline
                                            Threading.Thread.Sleep(50)
                                        Loop
                                        box.DialogResult = DialogResult.OK
                                    End Sub
        form.EditIPHistoryToolStripMenuItem.PerformClick()
        Assert.Equal({"8.8.8.8", "localhost"}, form.combo_A1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub ReloadFromFileSplitsDescriptionsAndSaysWhenTheFileIsMissing()
        Dim form = Start()
        ' Lines starting with # are skipped, and each line splits at its first semicolon, so the
        ' rest, semicolons included, becomes the description. A line without a semicolon gets an
        ' empty description.
        File.WriteAllLines(HistoryFile(form), {"# comment", "127.0.0.1;Me;and more", "localhost"})
        form.ReloadFromHistoryFileToolStripMenuItem.PerformClick()
        Assert.Equal({"127.0.0.1", "localhost"}, form.combo_A3.Items.Cast(Of String)())
        form.combo_A3.SelectedItem = "127.0.0.1"
        Assert.Equal("Me;and more", form.txt_Description3.Text)
        form.combo_A3.SelectedItem = "localhost"
        Assert.Equal("", form.txt_Description3.Text)

        File.WriteAllLines(HistoryFile(form), {"# only", "# comments"})
        form.ReloadFromHistoryFileToolStripMenuItem.PerformClick()
        Assert.Empty(form.combo_A1.Items)

        File.Delete(HistoryFile(form))
        form.ReloadFromHistoryFileToolStripMenuItem.PerformClick()
        form.EditIPHistoryToolStripMenuItem.PerformClick()
        ' One box comes from the failed reload, then one from the edit command, in that order.
        Assert.Equal(2, BoxTexts.Count)
        Assert.Contains("Please make sure it is not locked.", BoxTexts(0))
        Assert.StartsWith("Target History file is missing.", BoxTexts(1))
    End Sub

    <Fact>
    Public Sub PingingStoresEachAddressOnceWithoutThePlaceholder()
        Dim form = Start()
        PingUntil(form, 1, "localhost", Function() form.NumGood(1) >= 1)
        ' NumGood keeps counting across runs, so the second run waits for a second reply.
        PingUntil(form, 1, "localhost", Function() form.NumGood(1) >= 2)
        Dim lines = File.ReadAllLines(HistoryFile(form))
        Assert.Single(lines, "localhost")
        Assert.DoesNotContain(lines, Function(l) l.Contains(form.DescriptionDefaultText))
        Assert.Equal({"8.8.8.8", "8.8.4.4", "localhost"}, form.combo_A2.Items.Cast(Of String)())
    End Sub
End Class

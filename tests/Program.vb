' Starts Ping Test as My.Application does, in an empty working folder of its own, and drives it:
' pumps the message loop, and answers the message boxes that the program shows.
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Program
    ' The update site stand-in (stubs/update-site), served on 127.0.0.1 by tests/run.
    Public Const UpdateSite As String = "http://127.0.0.1"
    ' The version that the stand-in names, so that a start finds no newer one.
    Public Const SiteVersion As Double = 10.0
    Public ReadOnly RepoRoot As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../.."))

    ' Captions and texts of the message boxes answered since the last Start.
    Public ReadOnly Boxes As New List(Of String)
    Public ReadOnly BoxTexts As New List(Of String)
    ' What to do, once, with the next window of a form class (by name) when it shows.
    Public ReadOnly OnShown As New Dictionary(Of String, Action(Of Form))
    ' The first failure inside such an action; Finish throws it.
    Private Failure As Exception

    Private WithEvents Answerer As Windows.Forms.Timer
    Private ReadOnly Answered As New HashSet(Of Form)

    ' A new, empty working folder.
    Public Function NewFolder() As String
        Return Path.Combine(Path.GetTempPath(), "pingtest-" & Guid.NewGuid().ToString("N"))
    End Function

    ' In a new working folder unless one is given, the Form1 default instance shown, its Load done.
    Public Function Start(Optional folder As String = Nothing) As Global.PingTest.Form1
        If folder Is Nothing Then folder = NewFolder()
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        Boxes.Clear()
        BoxTexts.Clear()
        OnShown.Clear()
        Answerer = New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
        Dim form = Global.PingTest.My.MyProject.Forms.Form1
        form.UpdateSiteDomain = UpdateSite
        form.VersionNum = SiteVersion
        form.Show()
        Pump(Function() form.menu_CheckForUpdates.Enabled)
        Return form
    End Function

    ' Closes every window and drops the Form1 default instance.
    Public Sub Finish()
        Dim form = Global.PingTest.My.MyProject.Forms.m_Form1
        For Each window In Application.OpenForms.Cast(Of Form).ToList()
            window.Close()
        Next
        If form IsNot Nothing Then Pump(Function() form.IsDisposed)
        Global.PingTest.My.MyProject.Forms.Form1 = Nothing
        Answerer.Dispose()
        Dim failed = Failure
        Failure = Nothing
        If failed IsNot Nothing Then Throw failed
    End Sub

    ' The messages that the SMTP server started by tests/run received for this recipient.
    Public Function MailsTo(recipient As String) As List(Of String)
        Dim folder = Path.Combine(Environment.GetEnvironmentVariable("PINGTEST_MAILDIR"), "new")
        If Not Directory.Exists(folder) Then Return New List(Of String)
        Return Directory.GetFiles(folder).Select(Function(f) File.ReadAllText(f)).Where(Function(m) m.Contains("To: " & recipient)).ToList()
    End Function

    ' Pings a target of Form1 (1 to 4) with its PING button until the condition holds, then STOP.
    Public Sub PingUntil(form As Global.PingTest.Form1, target As Integer, address As String, condition As Func(Of Boolean))
        Dim button = CType(form.Controls.Find("btn_A" & target & "_Ping", True)(0), Button)
        form.Controls.Find("combo_A" & target, True)(0).Text = address
        button.PerformClick()
        Pump(condition)
        button.PerformClick()
    End Sub

    ' Pumps the message loop until the condition holds; fails after the timeout.
    Public Sub Pump(condition As Func(Of Boolean), Optional seconds As Double = 10)
        Dim deadline = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > deadline Then Throw New TimeoutException("Condition not met in " & seconds & " s")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ' Pumps the message loop for the given time.
    Public Sub Wait(seconds As Double)
        Dim deadline = Now.AddSeconds(seconds)
        Pump(Function() Now > deadline, seconds + 1)
    End Sub

    ' Answers every open message box with OK, on whichever thread it runs, and hands each
    ' window awaited in OnShown to its action.
    Private Sub Answer() Handles Answerer.Tick
        For Each box In Application.OpenForms.Cast(Of Form).ToList()
            Dim action As Action(Of Form) = Nothing
            If box.Visible AndAlso OnShown.TryGetValue(box.GetType().Name, action) Then
                OnShown.Remove(box.GetType().Name)
                Try
                    action(box)
                Catch ex As Exception
                    If Failure Is Nothing Then Failure = ex
                    box.Close()
                End Try
            ElseIf box.GetType().Name = "MessageBoxForm" AndAlso box.Visible AndAlso Answered.Add(box) Then
                Boxes.Add(box.Text)
                BoxTexts.Add(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                box.BeginInvoke(Sub() box.DialogResult = DialogResult.OK)
            End If
        Next
    End Sub
End Module

' Every test class closes the program and its windows after each of its tests.
Public MustInherit Class ProgramTest
    Implements IDisposable

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub
End Class

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test for each job, through the program's own forms on the display (Xvfb under Mono).
''' Form1's Finished button runs End, which ends the whole process, so it is left to a run by hand.
''' </summary>
Public Class JobTests
    Implements IDisposable

    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private ReadOnly CopyPath As String = Path.Combine(Path.GetTempPath(), "x10t" & Process.GetCurrentProcess().Id)
    Private ReadOnly Started As New List(Of Process)
    Private ReadOnly Messages As New List(Of String)
    Private ReadOnly Answerer As New Timer With {.Interval = 100}

    ''' <summary>
    ''' Starts a copy of /bin/sleep under a name that nothing else on the machine has; as another user (65533) through
    ''' a shell that waits for it, so that Mono lists it under that name and the copy is reaped once it ends.
    ''' </summary>
    Private Sub StartCopy(Optional asOtherUser As Boolean = False)
        If Not File.Exists(CopyPath) Then Process.Start("cp", "/bin/sleep " & CopyPath).WaitForExit()
        If Not asOtherUser Then
            Started.Add(Process.Start(CopyPath, "300"))
        Else
            Dim shell = Process.Start(New ProcessStartInfo("sh", "-c ""setpriv --reuid=65533 --regid=65533 --clear-groups " & CopyPath & " 300 & echo $!; wait""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim id = shell.StandardOutput.ReadLine()
            'Mono names the copy by its full path if it first looks at it before setpriv has become the copy.
            While Not File.ReadAllText("/proc/" & id & "/cmdline").StartsWith(CopyPath)
                Threading.Thread.Sleep(10)
            End While
            Started.Add(Process.GetProcessById(id))
        End If
    End Sub

    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function capget(header As Integer(), data As Integer()) As Integer
    End Function

    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function capset(header As Integer(), data As Integer()) As Integer
    End Function

    ''' <summary>
    ''' Takes from this thread, or gives back, the right to end other users' processes (CAP_KILL, bit 5).
    ''' </summary>
    Private Shared Sub SetRightToKillOthers(allowed As Boolean)
        Dim header = {&H20080522, 0}
        Dim data(5) As Integer
        capget(header, data)
        data(0) = If(allowed, data(0) Or 32, data(0) And Not 32)
        capset(header, data)
    End Sub

    Private Function OpenForm1() As Form1
        Dim main = Global.Task_Manager_X10.My.MyProject.Forms.Form1
        main.Show()
        Return main
    End Function

    Private Function Rows(main As Form1) As Integer
        Return main.ListBox1.Items.Cast(Of String)().Count(Function(name) name = Path.GetFileName(CopyPath))
    End Function

    ''' <summary>
    ''' Answers each message box that opens: records its text (kept by Mono's message box in msgbox_text) and closes it.
    ''' </summary>
    Private Sub AnswerMessages()
        AddHandler Answerer.Tick, Sub()
                                      For Each open As Form In Application.OpenForms
                                          Dim text = open.GetType().GetField("msgbox_text", Hidden)
                                          If text IsNot Nothing Then
                                              Messages.Add(text.GetValue(open))
                                              open.Close()
                                              Exit For
                                          End If
                                      Next
                                  End Sub
        Answerer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Dispose()
        For Each open In Application.OpenForms.Cast(Of Form)().ToList()
            open.Dispose()
        Next
        'Handles what closing the forms left pending, which would otherwise end the next test's message box at once.
        Application.DoEvents()
        For Each copy In Started.Where(Function(p) Not p.HasExited)
            copy.Kill()
        Next
        File.Delete(CopyPath)
    End Sub

    <Fact>
    Public Sub StartFillsTheSplashByTwoATickThenShowsForm1AndCloses()
        Dim app = Global.Task_Manager_X10.My.MyProject.Application
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim splash As Loading_Page = app.GetType().GetProperty("MainForm", Hidden).GetValue(app)
        Assert.Equal(ApplicationServices.ShutdownMode.AfterAllFormsClose, app.GetType().GetProperty("ShutdownStyle", Hidden).GetValue(app))
        splash.Show()
        Dim tick = GetType(Timer).GetMethod("OnTick", Hidden)
        For count = 1 To 49
            tick.Invoke(splash.Timer1, {EventArgs.Empty})
            Assert.Equal(2 * count, splash.ProgressBar1.Value)
        Next
        Assert.Empty(Application.OpenForms.OfType(Of Form1)())
        Assert.False(splash.IsDisposed)
        tick.Invoke(splash.Timer1, {EventArgs.Empty})
        Assert.True(Application.OpenForms.OfType(Of Form1)().Single().Visible)
        Assert.True(splash.IsDisposed)
    End Sub

    <Fact>
    Public Sub Form1ListsOneRowForEachRunningCopy()
        StartCopy()
        StartCopy()
        Assert.Equal(2, Rows(OpenForm1()))
    End Sub

    <Fact>
    Public Sub RefreshListsAProcessStartedAfterLoad()
        Dim main = OpenForm1()
        StartCopy()
        Assert.Equal(0, Rows(main))
        main.Button1.PerformClick()
        Assert.Equal(1, Rows(main))
    End Sub

    <Fact>
    Public Sub RefreshPassesOverProcessesThatEndWhileTheListIsRead()
        Dim main = OpenForm1()
        Started.Add(Process.Start("sh", "-c ""while :; do /bin/true; done"""))
        For count = 1 To 50
            main.Button1.PerformClick()
        Next
        Assert.NotEmpty(main.ListBox1.Items)
    End Sub

    <Fact>
    Public Sub KillEndsEveryCopyOfTheSelectedNameOrAsksForASelection()
        StartCopy()
        StartCopy()
        Dim main = OpenForm1()
        AnswerMessages()
        main.Button2.PerformClick()
        Assert.Equal({"There Is No Item Selected Please Try Again"}, Messages)
        Assert.All(Started, Sub(copy) Assert.False(copy.HasExited))
        main.ListBox1.SelectedItem = Path.GetFileName(CopyPath)
        main.Button2.PerformClick()
        Assert.Equal("Process Killed", Messages.Last())
        Assert.All(Started, Sub(copy) Assert.True(copy.WaitForExit(5000)))
        Assert.Equal(0, Rows(main))
    End Sub

    <Fact>
    Public Sub KillEndsTheOtherCopiesAndSaysWhyWhenOneCannotBeEnded()
        StartCopy(asOtherUser:=True)
        StartCopy()
        Dim main = OpenForm1()
        AnswerMessages()
        main.ListBox1.SelectedItem = Path.GetFileName(CopyPath)
        SetRightToKillOthers(False)
        Try
            main.Button2.PerformClick()
        Finally
            SetRightToKillOthers(True)
        End Try
        Assert.StartsWith("Failed" & vbNewLine, Messages.Single())
        Assert.True(Started(1).WaitForExit(5000))
        Assert.False(Started(0).HasExited)
        Assert.Equal(1, Rows(main))
    End Sub

    <Fact>
    Public Sub AboutShowsTheAboutWindowAndFinishedClosesIt()
        OpenForm1().Button3.PerformClick()
        Dim about = Application.OpenForms.OfType(Of About_Task_Manager_X10)().Single()
        about.Button2.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub VisitWebsiteRunsTheBrowserWithTheAddress()
        Dim opened = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("BROWSER_STAND_IN_LOG", opened)
        Dim about = Global.Task_Manager_X10.My.MyProject.Forms.About_Task_Manager_X10
        about.Show()
        about.Button1.PerformClick()
        Dim waited = Stopwatch.StartNew()
        While File.ReadAllText(opened) = "" AndAlso waited.ElapsedMilliseconds < 5000
            Threading.Thread.Sleep(50)
        End While
        Assert.Equal("www.northwindtools.example" & vbLf, File.ReadAllText(opened))
        Assert.True(about.Visible)
        File.Delete(opened)
    End Sub
End Class

''' <summary>
''' Drives the main form's Info menu items, the unlock form and the reminder form through their
''' controls, then checks the outcome in control text, open forms, the registry, the windows list
''' file and a captured output file. The unlock test puts the stubs folder first on PATH so that the
''' log-off runs the shutdown found there. It also points standard output at a file through libc dup
''' and dup2 for the fifth click only.
''' </summary>
Public Class InfoMenuTests
    Inherits FormTest

    ''' <summary>
    ''' dup copies descriptor 1 so that standard output can be restored later, and dup2 makes
    ''' descriptor 1 refer to another open file.
    ''' </summary>
    Private Declare Function dup Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (ByVal fd As Integer, ByVal target As Integer) As Integer

    <Fact>
    Public Sub OrderPausesAndOpensTheOrderPage()
        Dim main As ColdStop = LoadedColdStop()
        main.mnuOrder.PerformClick()
        Assert.Equal("Resume", main.Pausebtn.Text)
        ' Pump polls the windows list for up to five seconds rather than reading it once.
        Assert.True(Pump(Function() Lines(Windows).Contains("www.vendor.example/cold.html")))
    End Sub

    <Fact>
    Public Sub UnlockCountsWrongCodesAndTheFifthLogsOff()
        ' The path climbs four folders from the test output folder set by the base class, and the
        ' assert fails early if shutdown is not there.
        Dim stubs As String = Path.GetFullPath("../../../../stubs")
        Assert.True(File.Exists(Path.Combine(stubs, "shutdown")))
        ' Prepending puts this shutdown ahead of any other on PATH.
        Environment.SetEnvironmentVariable("PATH", stubs & ":" & Environment.GetEnvironmentVariable("PATH"))
        LoadedColdStop().mnuUnlock.PerformClick()
        Dim unlock As nocrypt = OpenForm(Of nocrypt)()
        unlock.codeentrybox.Text = "wrong"
        ' Four wrong codes leave the counter at 4 and no Username key, so the fifth click is the
        ' one that logs off.
        For tries As Integer = 1 To 4
            unlock.Button1.PerformClick()
        Next
        Assert.Equal("4", unlock.counttries.Text)
        Assert.False(KeyExists("Username"))
        ' The log-off prints to standard output: send it to a file for the fifth try.
        Using said As New FileStream("shutdown.out", FileMode.Create, FileAccess.Write, FileShare.ReadWrite)
            ' The saved copy restores descriptor 1 right after the click, while Using keeps the
            ' file open until then.
            Dim stdout As Integer = dup(1)
            dup2(said.SafeFileHandle.DangerousGetHandle().ToInt32(), 1)
            unlock.Button1.PerformClick()
            dup2(stdout, 1)
        End Using
        ' The file is polled, since the log-off's output may arrive after the click returns.
        Assert.True(Pump(Function() File.ReadAllText("shutdown.out").Contains("logs off (-l -t 00)")))
    End Sub

    <Fact>
    Public Sub UnlockCancelClearsTheCodeAndHides()
        ' The unlock form is built directly, so no main form is loaded.
        Dim unlock As New nocrypt()
        unlock.Show()
        unlock.codeentrybox.Text = "wrong"
        unlock.Button2.PerformClick()
        Assert.Equal("", unlock.codeentrybox.Text)
        Assert.False(unlock.Visible)
    End Sub

    <Fact>
    Public Sub UnpaidReminderShowsAt32AndEvery300SecondsAndCountsDownToClose()
        Dim main As ColdStop = LoadedColdStop()
        main.usrTxt.Text = "32"
        Dim reminder As remind = OpenForm(Of remind)()
        ' One second left on the countdown lets the reminder close itself within Pump's five
        ' seconds.
        reminder.txtTime.Text = "1"
        Assert.True(Pump(Function() reminder.IsDisposed))
        ' 333 is 300 past 33, and the reminder shows again while the text is set back to 33.
        main.usrTxt.Text = "333"
        Assert.NotNull(OpenForm(Of remind)())
        Assert.Equal("33", main.usrTxt.Text)
    End Sub

    <Fact>
    Public Sub HelpOpensQuickHelp()
        LoadedColdStop().mnuHelp.PerformClick()
        Assert.NotNull(OpenForm(Of Qhelp)())
    End Sub

    <Fact>
    Public Sub ClosingAsksAndNoKeepsTheWindowOpen()
        Dim main As ColdStop = LoadedColdStop()
        ' The exit question is answered No, and the form still being visible shows that No cancels
        ' the close.
        Assert.Equal("Do you want to exit now?", AnswerMsgBox("No", Sub() main.Close()))
        Assert.True(main.Visible)
    End Sub
End Class

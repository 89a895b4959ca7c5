Imports System.Reflection

''' <summary>
''' Each test writes addresses into the windows list file and lets the main form's timer act on
''' them, then checks which lines remain, which sound played and what the labels show.
''' </summary>
Public Class PopupTests
    Inherits FormTest

    ' The sound that the program's My.Computer.Audio last played.
    Private Shared Function LastSound() As Media.SoundPlayer
        ' Reading the non-public m_Player field by reflection gives the player instance, so
        ' comparing it before and after with Assert.Same tells whether a new sound played.
        Dim player As FieldInfo = GetType(Devices.Audio).GetField("m_Player", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return DirectCast(player.GetValue(Global.ColdStop.My.MyProject.Computer.Audio), Media.SoundPlayer)
    End Function

    <Fact>
    Public Sub SecondWindowIsClosedAndFirstStaysWithNoSound()
        Dim main As ColdStop = LoadedColdStop()
        Dim sound As Media.SoundPlayer = LastSound()
        ' The first window stays and the second, on a site missing from the trusted list, is quit,
        ' which removes its line.
        File.WriteAllLines(Windows, {"http://www.news.com/index.html", "http://ads.popup.com/x.asp"})
        Assert.True(Pump(Function() Lines(Windows).Length = 1))
        Assert.Equal({"http://www.news.com/index.html"}, Lines(Windows))
        Assert.Same(sound, LastSound())
        ' The hidden list of open windows keeps one entry for the one window as the timer ticks on.
        Assert.False(Pump(Function() main.Combo1.Items.Count > 1, 0.5))
    End Sub

    <Fact>
    Public Sub PausedClosesNoneUntilResumed()
        Dim main As ColdStop = LoadedColdStop()
        main.Pausebtn.PerformClick()
        Assert.Equal(" Coldstop Paused", main.Label2.Text)
        File.WriteAllLines(Windows, {"http://www.news.com/index.html", "http://ads.popup.com/x.asp"})
        ' While paused both lines remain, so Pump reaches its one-second deadline and returns
        ' False.
        Assert.False(Pump(Function() Lines(Windows).Length = 1, 1))
        main.Pausebtn.PerformClick()
        Assert.Equal("Pause", main.Pausebtn.Text)
        Assert.True(Pump(Function() Lines(Windows).Length = 1))
    End Sub

    <Fact>
    Public Sub TrustedWwwSiteKeepsItsPopup()
        LoadedColdStop()
        File.WriteAllLines(Windows, {"http://www.example.com/index.html", "http://www.example.com/popup.html"})
        Assert.False(Pump(Function() Lines(Windows).Length = 1, 1))
    End Sub

    <Fact>
    Public Sub CurrentSiteShowsUnderTheList()
        Dim main As ColdStop = LoadedColdStop()
        File.WriteAllLines(Windows, {"http://www.news.com/index.html"})
        Assert.True(Pump(Function() main.currentIEBox.Text = "http://www.news.com"))
    End Sub

    <Fact>
    Public Sub ChosenSoundPlaysFromBesideTheProgram()
        ' The item text must match the combo's entry exactly, leading space included.
        LoadedColdStop().Combo2.SelectedItem = " Dog Bark"
        File.WriteAllLines(Windows, {"http://www.news.com/index.html", "http://ads.popup.com/x.asp"})
        Assert.True(Pump(Function() Lines(Windows).Length = 1))
        ' The expected location joins StartupPath and the file name with a backslash.
        Assert.Equal(Application.StartupPath & "\Dog Bark.wav", LastSound().SoundLocation)
        ' The test host's StartupPath is not the program's: the sound ships beside ColdStop.exe.
        Assert.True(File.Exists("Dog Bark.wav"))
    End Sub
End Class

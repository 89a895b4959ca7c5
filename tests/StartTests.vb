''' <summary>
''' Checks what a fresh start shows: a ColdStop main form, the trusted list read from the shipped
''' SiteLinks.txt, and the notice, along with the notice's registry opt-out and the description
''' window. StartProbe subclasses the generated application class to call its protected
''' OnCreateMainForm and return the MainForm that call sets, so the start is checked without running
''' the application.
''' </summary>
Public Class StartTests
    Inherits FormTest

    ' The start as My.MyApplication makes it.
    Friend Class StartProbe
        Inherits Global.ColdStop.My.MyApplication

        Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub StartOpensColdStopWithTrustedSitesAndNotice()
        Dim main As Form = New StartProbe().CreateMainForm()
        Assert.IsType(Of ColdStop)(main)
        main.Show()
        Assert.Equal({"http://www.example.com"}, DirectCast(main, ColdStop).recordsite.Items.Cast(Of String)())
        Assert.NotNull(OpenForm(Of notefy)())
    End Sub

    <Fact>
    Public Sub DontShowAgainWritesNotifyKeyAndNextLoadShowsNoNotice()
        LoadedColdStop()
        Dim notice As notefy = OpenForm(Of notefy)()
        Assert.Equal("This warning message is disabled.", AnswerMsgBox("OK", Sub() notice.CheckBox1.Checked = True))
        Assert.True(KeyExists("Notify"))
        notice.YesButton.PerformClick()
        Assert.Null(OpenForm(Of notefy)())
        LoadedColdStop()
        Assert.Null(OpenForm(Of notefy)())
    End Sub

    <Fact>
    Public Sub WhatsThisOpensTheDescription()
        LoadedColdStop().mnuWhat.PerformClick()
        Assert.StartsWith("What is ColdStop", OpenForm(Of What)().RichTextBox1.Text)
    End Sub
End Class

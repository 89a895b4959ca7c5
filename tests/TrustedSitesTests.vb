''' <summary>
''' Tests for the main form's trusted-site list, starting from the single address that FormTest's
''' constructor writes to SiteLinks. Each test checks both the form's recordsite list and the saved
''' file, and reads refusals from the message box that AnswerMsgBox answers.
''' </summary>
Public Class TrustedSitesTests
    Inherits FormTest

    <Fact>
    Public Sub AddToListSavesAndTheNextStartLoadsIt()
        Dim main As ColdStop = LoadedColdStop()
        main.currentIEBox.Text = "http://www.news.com"
        main.addtolistButton.PerformClick()
        Assert.Equal({"http://www.example.com", "http://www.news.com"}, main.recordsite.Items.Cast(Of String)())
        Assert.Equal({"http://www.example.com", "http://www.news.com"}, Lines(SiteLinks))
        ' A second freshly loaded form reads SiteLinks again, so seeing both addresses here shows
        ' the add was saved, not just kept in memory.
        Assert.Equal({"http://www.example.com", "http://www.news.com"}, LoadedColdStop().recordsite.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub AddToListRefusesAnEmptyBoxAndAListedAddress()
        Dim main As ColdStop = LoadedColdStop()
        ' Nothing has been typed into currentIEBox yet, so this first click expects the empty-box
        ' refusal.
        Assert.Equal("No site url entered", AnswerMsgBox("OK", Sub() main.addtolistButton.PerformClick()))
        main.currentIEBox.Text = "http://www.example.com"
        Assert.Equal("List already contains this address!", AnswerMsgBox("OK", Sub() main.addtolistButton.PerformClick()))
        ' The count stays at the one seeded entry because neither refused click added anything.
        Assert.Equal(1, main.recordsite.Items.Count)
        Assert.Equal({"http://www.example.com"}, Lines(SiteLinks))
    End Sub

    <Fact>
    Public Sub RemoveFromListNeedsASelectionThenRemovesAndSaves()
        Dim main As ColdStop = LoadedColdStop()
        Assert.Equal("Click on an entry to select it first!", AnswerMsgBox("OK", Sub() main.removefromButton.PerformClick()))
        Assert.Equal(1, main.recordsite.Items.Count)
        main.recordsite.SelectedIndex = 0
        Assert.Equal("http://www.example.com has been deleted", AnswerMsgBox("OK", Sub() main.removefromButton.PerformClick()))
        Assert.Empty(main.recordsite.Items)
        ' Lines gives an empty array whether the file is left empty or removed, so either outcome
        ' passes.
        Assert.Empty(Lines(SiteLinks))
    End Sub
End Class

''' <summary>
''' Opens the form on one tagged mp3 and checks the tab captions in order, that the file is counted
''' and shown in the grid's first row, and that Label6 holds some text.
''' </summary>
Public Class StartTests
    Inherits SinglesChecksFixture

    <Fact>
    Public Sub OpensWithItsTabsAndListsTheMusicFolder()
        Mp3("Beatles - Help.mp3", 10, Text("TIT2", "Help"))
        OpenForm()

        Assert.Equal({"Input", "Check1", "Check2", "Check3", "ListTags", "LyricLanguage", "DeleteFrame", "PlayLists", "About"},
                     Checks.TabControl1.TabPages.Cast(Of TabPage)().Select(Function(tab) tab.Text))
        Assert.Equal("1", Checks.NbrOfFilesLabel.Text)
        Assert.Equal("Beatles - Help.mp3", Checks.SinglesDirGrid.Rows(0).Cells(0).Value)
        Assert.NotEmpty(Checks.Label6.Text)
    End Sub
End Class

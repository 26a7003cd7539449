''' <summary>
''' Drives the Input tab of a newly opened form over a temporary music folder and checks what it
''' lists and what survives closing it. Grid flattens the file grid into "name|folder" strings, so a
''' whole listing is compared in one assertion. One test toggles the subfolder box and points the
''' input folder at a missing path; the other changes settings, closes the form, reloads the
''' settings and reopens.
''' </summary>
Public Class InputTests
    Inherits SinglesChecksFixture

    Private Function Grid() As String()
        ' Each row becomes its first two cells joined by "|", kept in grid order, so the
        ' assertions also fix the sorting.
        Return Checks.SinglesDirGrid.Rows.Cast(Of DataGridViewRow)().Select(Function(row) CStr(row.Cells(0).Value & "|" & row.Cells(1).Value)).ToArray()
    End Function

    <Fact>
    Public Sub ListsTheMp3FilesWithOrWithoutSubdirectories()
        Save("c.mp3", {0})
        Save("b.mp3", {0})
        Save(Path.Combine("sub", "a.mp3"), {0})
        Save("d.txt", {0})
        OpenForm()

        ' a.mp3 from sub comes first, ahead of the top-level b and c, and d.txt is absent, so only
        ' mp3 files are expected.
        Assert.Equal({"a.mp3|" & Path.Combine(Music, "sub"), "b.mp3|" & Music, "c.mp3|" & Music}, Grid())
        Assert.Equal("3", Checks.NbrOfFilesLabel.Text)

        Checks.CheckBoxInclSubDir.Checked = False
        Assert.Equal({"b.mp3|" & Music, "c.mp3|" & Music}, Grid())
        Assert.Equal("2", Checks.NbrOfFilesLabel.Text)

        Checks.LabelInvoerFolder.Text = Path.Combine(Music, "missing")
        Checks.CheckBoxInclSubDir.Checked = True
        Assert.Equal("Please select a folder!", Checks.LabelInvoerFolder.Text)
    End Sub

    <Fact>
    Public Sub SavesTheFormsSettingsWhenItCloses()
        OpenForm()
        Checks.CheckBoxInclSubDir.Checked = False
        Checks.TextBoxPlaylistPrefix.Text = "Singles"
        Checks.CheckBoxDeleteFrameLyricsSynced.Checked = True
        Checks.CheckBoxDeleteFrameTitle.Checked = False
        Checks.CheckBoxPlaylistRandomize.Checked = False
        Checks.Close()

        Global.SinglesUtil.My.Settings.Reload()
        OpenForm()
        Assert.False(Checks.CheckBoxInclSubDir.Checked)
        Assert.Equal(PlayLists, Checks.LabelPlaylistFolder.Text)
        Assert.Equal("Singles", Checks.TextBoxPlaylistPrefix.Text)
        Assert.True(Checks.CheckBoxDeleteFrameLyricsSynced.Checked)
        Assert.False(Checks.CheckBoxDeleteFrameTitle.Checked)
        Assert.False(Checks.CheckBoxPlaylistRandomize.Checked)
    End Sub
End Class

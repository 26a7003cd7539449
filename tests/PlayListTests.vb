Imports System.Text

''' <summary>
''' Generates playlists from the ID3v2.3 tags of three files and checks which files are written and
''' the relative paths inside them, then tests RelPathRef on its own. Popm builds a rating frame
''' from an email, a rating byte and a counter. PlayList reads a playlist back sorted, so the order
''' of its lines does not matter.
''' </summary>
Public Class PlayListTests
    Inherits SinglesChecksFixture

    Private Shared Function Popm(ByVal rating As Byte) As Byte()
        ' After the ASCII email come a zero terminator, the rating byte and a four-byte counter of
        ' 1.
        Return Frame("POPM", Encoding.ASCII.GetBytes("a@b").Concat({0, rating, 0, 0, 0, 1}).ToArray())
    End Function

    Private Function PlayList(ByVal name As String) As String()
        Return IO.File.ReadAllLines(Path.Combine(PlayLists, name)).OrderBy(Function(line) line).ToArray()
    End Function

    <Fact>
    Public Sub WritesThePlayListsOfTheTagsRelativeToThePlayListFolder()
        Mp3("Beatles - Help.mp3", 20, Text("TYER", "1965"), Text("TCON", "Pop"), Text("TLAN", "eng"), Popm(196))
        ' This TCON has encoding byte 1 with a little-endian byte-order mark and UTF-16 "Rock", so
        ' the genre is also read from a Unicode frame.
        Mp3(Path.Combine("sub", "Kinks - Lola.mp3"), 20, Text("TYER", "1970"), _
            Frame("TCON", 1, &HFF, &HFE, AscW("R"c), 0, AscW("o"c), 0, AscW("c"c), 0, AscW("k"c), 0), Popm(128))
        Mp3("Unknown - Year.mp3", 20, Text("TYER", "abcd"), Text("TCON", "Rock/Pop"))
        ' Rating 196 is expected in the 4star and 4-5star lists, 128 in 3star, and both in
        ' 3-5star.
        Global.SinglesUtil.My.Settings.UserSettingsPlayListCheckBoxHigherRating = True
        OpenForm()
        Click(Checks.TabPlayLists, Checks.ButtonGeneratePlaylists)

        ' Entries are relative to the pl folder inside the music folder, so each path starts with
        ' "..".
        Dim help As String = Path.Combine("..", "Beatles - Help.mp3")
        Dim lola As String = Path.Combine("..", "sub", "Kinks - Lola.mp3")
        ' Ordinal order puts "1965" before "196X" before "1970", because the uppercase X sorts
        ' after the digits.
        Assert.Equal({"PlaylistGenrePop.m3u", "PlaylistGenreRock.m3u", "PlaylistLanguageeng.m3u", "PlaylistRating3-5star.m3u", _
                      "PlaylistRating3star.m3u", "PlaylistRating4-5star.m3u", "PlaylistRating4star.m3u", _
                      "PlaylistYear1965.m3u", "PlaylistYear196X.m3u", "PlaylistYear1970.m3u", "PlaylistYear197X.m3u"}, _
                     Directory.GetFiles(PlayLists).Select(Function(file) Path.GetFileName(file)).OrderBy(Function(name) name, StringComparer.Ordinal))
        For Each name In {"PlaylistYear1965.m3u", "PlaylistYear196X.m3u", "PlaylistGenrePop.m3u", "PlaylistLanguageeng.m3u", "PlaylistRating4star.m3u", "PlaylistRating4-5star.m3u"}
            Assert.Equal({help}, PlayList(name))
        Next
        For Each name In {"PlaylistYear1970.m3u", "PlaylistYear197X.m3u", "PlaylistGenreRock.m3u", "PlaylistRating3star.m3u"}
            Assert.Equal({lola}, PlayList(name))
        Next
        Assert.Equal({help, lola}, PlayList("PlaylistRating3-5star.m3u"))
        Assert.Contains("Unknown - Year.mp3 : Skipped invalid Year data (TYER): abcd", Lines(Checks.ListBoxPlaylist))
        Assert.Contains("Unknown - Year.mp3 : Skipped invalid genre data (TCON): Rock/Pop", Lines(Checks.ListBoxPlaylist))

        'With no playlist ticked there is no entry, and the run still ends.
        For Each box In {Checks.CheckBoxPlaylistYear, Checks.CheckBoxPlaylistDecade, Checks.CheckBoxPlaylistRating, Checks.CheckBoxPlaylistGenre, Checks.CheckBoxPlaylistLanguage}
            box.Checked = False
        Next
        Checks.ButtonGeneratePlaylists.PerformClick()
        Assert.Equal("Done!", Checks.TextBoxAction.Text)
    End Sub

    Private Shared Function Folder(ByVal ParamArray segments As String()) As String
        Return String.Join(Path.DirectorySeparatorChar, segments)
    End Function

    <Fact>
    Public Sub RelPathRefClimbsToTheCommonFolder()
        ' The first argument is the target and the second the folder it is relative to: /m/a from
        ' /m/b gives ../a/ with a trailing separator, /m/a/b from /m gives a/b/, and a target on
        ' another drive comes back unchanged.
        Assert.Equal("", GeneralFunctions.RelPathRef(Folder("", "m", "a"), Folder("", "m", "a")))
        Assert.Equal(Folder("..", "a", ""), GeneralFunctions.RelPathRef(Folder("", "m", "a"), Folder("", "m", "b")))
        Assert.Equal(Folder("a", "b", ""), GeneralFunctions.RelPathRef(Folder("", "m", "a", "b"), Folder("", "m")))
        Assert.Equal(Folder("c:", "m"), GeneralFunctions.RelPathRef(Folder("c:", "m"), Folder("d:", "m")))
    End Sub
End Class

Imports System.Text

''' <summary>
''' Exercises the tag tabs: listing frames, rewriting the lyrics language and deleting frames, each
''' on files built by the fixture. Untagged saves b.mp3, holding only the audio bytes, each time a
''' test instance is created, so these runs also meet a file without a tag. Lyrics builds a frame
''' from an encoding byte, a language code and two text bytes.
''' </summary>
Public Class TagTests
    Inherits SinglesChecksFixture

    Private ReadOnly Untagged As String = Save("b.mp3", Audio)

    Private Shared Function Lyrics(ByVal id As String, ByVal coding As Byte, ByVal language As String) As Byte()
        Return Frame(id, New Byte() {coding}.Concat(Encoding.ASCII.GetBytes(language & "la")).ToArray())
    End Function

    <Fact>
    Public Sub ListTagsListsFramesSizesAndPaddingAndWritesTheOutputFile()
        Mp3("a.mp3", 30, Text("TIT2", "Help"), Text("TPE1", "Beatles" & Chr(0)))
        OpenForm()
        Click(Checks.TabListTags, Checks.Check4Button)

        ' The tag size of 64 is TIT2 (a 10-byte header, the encoding byte and 4 letters, 15
        ' bytes), plus TPE1 (10+1+8, 19 bytes), plus 30 bytes of padding. The sizes 5 and 9 are
        ' the frames' data lengths, and TPE1's trailing nul gives the count of 1 in the file.
        Dim listed As String() = {"a.mp3;Info:ID3v2.3 length (bytes)=64, Info: Padding bytes=30;;TIT2;5;0;TPE1;9;0", _
                                  "b.mp3;, Info: file has no IDV2.3 header;"}
        Assert.Equal(listed, Lines(Checks.SinglesCheck4ListBox))
        Assert.Equal(listed.Concat({"Number of nul terminated strings in any frame = 1"}), _
                     IO.File.ReadAllLines(Path.Combine(PlayLists, "ListTags.txt")))
    End Sub

    <Fact>
    Public Sub LyricLanguageRewritesTheCodeOfTheLyricsFrames()
        Dim file As String = Mp3("a.mp3", 10, Text("TIT2", "dut"), Lyrics("USLT", 0, "dut"), Lyrics("SYLT", 1, "dut"))
        OpenForm()
        Checks.LanguageInput.Text = "fra"
        Click(Checks.TabLyricsLanguage, Checks.LyricLanExecuteButton)

        ' Only USLT and SYLT change to "fra"; TIT2, whose text is also "dut", must stay as it is,
        ' and the whole file is compared byte for byte.
        Assert.Equal(Tagged(10, Text("TIT2", "dut"), Lyrics("USLT", 0, "fra"), Lyrics("SYLT", 1, "fra")), IO.File.ReadAllBytes(file))
        Assert.Equal(Audio, IO.File.ReadAllBytes(Untagged))
    End Sub

    <Fact>
    Public Sub LanguageCodeBecomesEngWhenTheBoxIsLeftWithABadCode()
        OpenForm()
        Checks.TabControl1.SelectedTab = Checks.TabLyricsLanguage
        For Each code In {"fr", "fr1"}
            Checks.LanguageInput.Focus()
            Checks.LanguageInput.Text = code
            Checks.LyricLanExecuteButton.Focus()
            Assert.Equal("eng", Checks.LanguageInput.Text)
        Next
    End Sub

    <Fact>
    Public Sub DeleteFrameRemovesTheFramesNotKeptAndPadsTheTag()
        Dim txxx As Byte() = Text("TXXX", "x")
        Dim sylt As Byte() = Lyrics("SYLT", 0, "eng")
        Dim priv As Byte() = Frame("PRIV", 1, 2, 3)
        Dim file As String = Mp3("a.mp3", 10, Text("TIT2", "Help"), txxx, priv, sylt, Text("TALB", "Help!"))
        Dim unpadded As String = Mp3("c.mp3", 0, Text("TIT2", "Help"), txxx)
        OpenForm()
        Checks.TextBoxAdditionalFramesToKeep.Text = "priv"
        Click(Checks.TabDeleteFrame, Checks.RemoveTagsExecuteButton)

        ' The bytes of the removed TXXX and SYLT frames are added to the padding of 10, so the tag
        ' keeps its size; PRIV survives because of the extra-frames box.
        Assert.Equal(Tagged(10 + txxx.Length + sylt.Length, Text("TIT2", "Help"), priv, Text("TALB", "Help!")), IO.File.ReadAllBytes(file))
        Assert.Equal("a.mp3; Removed:TXXX; Removed:SYLT", Lines(Checks.SinglesCheckRemoveTagsListBox)(0))
        Assert.Equal(Tagged(txxx.Length, Text("TIT2", "Help")), IO.File.ReadAllBytes(unpadded))
        Assert.Equal(Audio, IO.File.ReadAllBytes(Untagged))
    End Sub
End Class

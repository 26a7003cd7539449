Imports System.Reflection

''' <summary>
''' Runs the three name checks and the clipboard copy on mp3 files whose names alone carry the test
''' data. Mp3Files writes each as a tagged file with ten bytes of padding and only then opens the
''' form, because the form reads the folder when it opens. Each check button is clicked with its tab
''' selected, and the list box is read back line by line.
''' </summary>
Public Class NameCheckTests
    Inherits SinglesChecksFixture

    Private Sub Mp3Files(ByVal ParamArray names As String())
        For Each name In names
            Mp3(name, 10)
        Next
        OpenForm()
    End Sub

    <Fact>
    Public Sub Check1ListsLowerCaseWordsAndTheIgnoredOnes()
        Mp3Files("Abba ft Queen - Song.mp3", "Beatles - help.mp3", "Cher - t'Amour.mp3")
        Click(Checks.TabCheck1, Checks.Check1Button)
        Dim found As String = "Found : 'help.mp3' in : Beatles - help.mp3 folder : " & Music
        ' The "ft" name and the "t'" name are reported as ignored, and only the lower-case word
        ' "help" is reported as found.
        Assert.Equal({"Ignoring 'ft' and/or 'vs': Abba ft Queen - Song.mp3", found, "Ignoring : t' in : Cher - t'Amour.mp3"}, _
                     Lines(Checks.SinglesCheck1ListBox))

        Checks.CheckBoxCheck1SurpressIgnore.Checked = True
        Checks.Check1Button.PerformClick()
        Assert.Equal({found}, Lines(Checks.SinglesCheck1ListBox))
    End Sub

    <Fact>
    Public Sub Check2PairsArtistWithTheArtist()
        Mp3Files("Abba - z.mp3", "Beatles - x.mp3", "Intro.mp3", "The Beatles - y.mp3")
        Click(Checks.TabCheck2, Checks.Check2Button)
        Assert.Equal({"Beatles - x.mp3 <-> The Beatles - y.mp3"}, Lines(Checks.SinglesCheck2ListBox))
    End Sub

    <Fact>
    Public Sub Check3ListsLikelyMisspelledArtists()
        Mp3Files("Madonna - a.mp3", "Madona - b.mp3", "Intro.mp3", "Metallica - c.mp3")
        Click(Checks.TabCheck3, Checks.Check3Button)
        Assert.Equal({"Madona ? Madonna (Madona - b.mp3 ; Madonna - a.mp3"}, Lines(Checks.SinglesCheck3ListBox))
    End Sub

    <Fact>
    Public Sub EnterCopiesTheSelectedLinesToTheClipboard()
        Mp3Files("Beatles - help.mp3", "Beatles - me.mp3", "Beatles - now.mp3")
        Click(Checks.TabCheck1, Checks.Check1Button)
        Dim list As ListBox = Checks.SinglesCheck1ListBox
        list.ClearSelected()
        list.SetSelected(0, True)
        list.SetSelected(2, True)
        ' OnKeyDown is protected, so reflection raises Enter on the list box directly; the
        ' clipboard should then hold two newlines followed by items 0 and 2 joined by a newline.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {New KeyEventArgs(Keys.Enter)})

        Dim nl As String = Environment.NewLine
        Assert.Equal(nl & nl & list.Items(0) & nl & list.Items(2), Clipboard.GetText())
    End Sub
End Class

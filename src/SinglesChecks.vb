Imports System.IO

''' <summary>
''' Windows form whose buttons run separate passes over the mp3 list in SinglesDirGrid. Some passes
''' check only the file names. Others read each file's ID3v2.3 tag, and two of those rewrite bytes
''' inside the tag in place. Readmp3Files fills the grid and sets Totalmp3Files, and every pass
''' indexes grid rows 0 to Totalmp3Files - 1, so it relies on that pairing. Control states come from
''' user settings on Load and go back to them on Closed.
''' </summary>
Public Class SinglesChecks
    ''' <summary>
    ''' Result of the last successful directory scan. Readmp3Files copies each entry's name and
    ''' directory into the grid, and the passes then read the grid, not this array.
    ''' </summary>
    Private SinglesDirList As FileInfo()
    Private SinglesDirectoryInfo As DirectoryInfo
    ''' <summary>
    ''' Row count every pass loops over. It keeps its previous value when the chosen folder does not
    ''' exist, because Readmp3Files only updates it when a scan succeeds.
    ''' </summary>
    Private Totalmp3Files As Integer
    ''' <summary>
    ''' Scanned folder as loaded or last picked. Playlist generation falls back to it when
    ''' PlayListFolderStr is empty.
    ''' </summary>
    Private InvoerFolderStr As String
    ''' <summary>
    ''' Folder that receives the generated playlists and Check4's tag listing. Closed saves this
    ''' field, not the label, to settings.
    ''' </summary>
    Private PlayListFolderStr As String
    ''' <summary>
    ''' Characters accepted in each of the three positions of a language code by
    ''' ValidateLanguageInput.
    ''' </summary>
    Private Const ValidLanguageCodeChars As String = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ"
    Private Const DebugMode As Boolean = False


    ''' <summary>
    ''' Copies saved settings into the controls and then scans the folder. The folder label is set
    ''' first because assigning CheckBoxInclSubDir.Checked raises CheckedChanged whenever the value
    ''' differs, and that handler already scans using the label's text. The Readmp3Files call at the
    ''' end covers the case where no event fired.
    ''' </summary>
    Private Sub SinglesChecks_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelInvoerFolder.Text = My.Settings.UserSettingsMusicFolder


        CheckBoxInclSubDir.Checked = My.Settings.UserSettingsIncludeSubDir
        CheckBoxCheck1SurpressIgnore.Checked = My.Settings.UserSettingsSurpressIgnoreCheck1
        TextBoxAdditionalFramesToKeep.Text = My.Settings.UserSettingsAdditionalFramesToKeep
        CheckBoxDeleteFrameTitle.Checked = My.Settings.UserSettingsDeleteFrameCheckBoxTitle
        CheckBoxDeleteFrameArtist.Checked = My.Settings.UserSettingsDeleteFrameCheckBoxArtist
        CheckBoxDeleteFrameAlbum.Checked = My.Settings.UserSettingsDeleteFrameCheckBoxAlbum
        CheckBoxDeleteFrameYear.Checked = My.Settings.UserSettingsDeleteFrameCheckBoxYear
        CheckBoxDeleteFrameGenre.Checked = My.Settings.UserSettingsDeleteFrameCheckBoxGenre
        CheckBoxDeleteFrameComment.Checked = My.Settings.UserSettingsDeleteFrameCheckBoxComment
        CheckBoxDeleteFrameTrack.Checked = My.Settings.UserSettingsDeleteFrameCheckBoxTrack
        CheckBoxDeleteFrameLyricsUnSynced.Checked = My.Settings.UserSettingsDeleteFrameCheckBoxLyricsUnSynced
        CheckBoxDeleteFrameLyricsSynced.Checked = My.Settings.UserSettingsDeleteFrameCheckBoxLyricsSynced
        CheckBoxDeleteFrameContentGroup.Checked = My.Settings.UserSettingsDeleteFrameCheckBoxContentGroup
        CheckBoxDeleteFramePicture.Checked = My.Settings.UserSettingsDeleteFrameCheckBoxPicture
        CheckBoxDeleteFrameLanguage.Checked = My.Settings.UserSettingsDeleteFrameCheckBoxLanguage
        CheckBoxDeleteFrameRating.Checked = My.Settings.UserSettingsDeleteFrameCheckBoxRating
        ' Assigning these raises the CheckedChanged handlers below when the value changes, which
        ' enable or disable the decade and higher-rating boxes to match.
        CheckBoxPlaylistYear.Checked = My.Settings.UserSettingsPlayListCheckBoxYear
        CheckBoxPlaylistDecade.Checked = My.Settings.UserSettingsPlayListCheckBoxDecade
        CheckBoxPlaylistRating.Checked = My.Settings.UserSettingsPlayListCheckBoxRating
        CheckBoxPlayListHigherRating.Checked = My.Settings.UserSettingsPlayListCheckBoxHigherRating
        CheckBoxPlaylistGenre.Checked = My.Settings.UserSettingsPlayListCheckBoxGenre
        CheckBoxPlaylistLanguage.Checked = My.Settings.UserSettingsPlayListCheckBoxLanguage
        CheckBoxPlaylistRandomize.Checked = My.Settings.UserSettingsPlayListCheckBoxRandomize
        CheckBoxPlaylistUnkownEntries.Checked = My.Settings.UserSettingsPlayListCheckBoxUnknownEntries
        LabelPlaylistFolder.Text = My.Settings.UserSettingsPlayListFolder
        PlayListFolderStr = LabelPlaylistFolder.Text
        TextBoxPlaylistPrefix.Text = My.Settings.UserSettingsPlayListPrefix
        InvoerFolderStr = LabelInvoerFolder.Text

        Readmp3Files()

    End Sub


    ''' <summary>
    ''' Writes every control's state back to user settings and saves them. The playlist folder comes
    ''' from PlayListFolderStr, which playlist generation may have set to the music folder.
    ''' </summary>
    Private Sub SinglesChecks_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        My.Settings.UserSettingsMusicFolder = LabelInvoerFolder.Text
        My.Settings.UserSettingsIncludeSubDir = CheckBoxInclSubDir.Checked
        My.Settings.UserSettingsSurpressIgnoreCheck1 = CheckBoxCheck1SurpressIgnore.Checked
        My.Settings.UserSettingsAdditionalFramesToKeep = TextBoxAdditionalFramesToKeep.Text
        My.Settings.UserSettingsDeleteFrameCheckBoxTitle = CheckBoxDeleteFrameTitle.Checked
        My.Settings.UserSettingsDeleteFrameCheckBoxArtist = CheckBoxDeleteFrameArtist.Checked
        My.Settings.UserSettingsDeleteFrameCheckBoxAlbum = CheckBoxDeleteFrameAlbum.Checked
        My.Settings.UserSettingsDeleteFrameCheckBoxYear = CheckBoxDeleteFrameYear.Checked
        My.Settings.UserSettingsDeleteFrameCheckBoxGenre = CheckBoxDeleteFrameGenre.Checked
        My.Settings.UserSettingsDeleteFrameCheckBoxComment = CheckBoxDeleteFrameComment.Checked
        My.Settings.UserSettingsDeleteFrameCheckBoxTrack = CheckBoxDeleteFrameTrack.Checked
        My.Settings.UserSettingsDeleteFrameCheckBoxLyricsUnSynced = CheckBoxDeleteFrameLyricsUnSynced.Checked
        My.Settings.UserSettingsDeleteFrameCheckBoxLyricsSynced = CheckBoxDeleteFrameLyricsSynced.Checked
        My.Settings.UserSettingsDeleteFrameCheckBoxContentGroup = CheckBoxDeleteFrameContentGroup.Checked
        My.Settings.UserSettingsDeleteFrameCheckBoxPicture = CheckBoxDeleteFramePicture.Checked
        My.Settings.UserSettingsDeleteFrameCheckBoxLanguage = CheckBoxDeleteFrameLanguage.Checked
        My.Settings.UserSettingsDeleteFrameCheckBoxRating = CheckBoxDeleteFrameRating.Checked
        My.Settings.UserSettingsPlayListPrefix = TextBoxPlaylistPrefix.Text
        My.Settings.UserSettingsPlayListFolder = PlayListFolderStr
        My.Settings.UserSettingsPlayListPrefix = TextBoxPlaylistPrefix.Text
        My.Settings.UserSettingsPlayListCheckBoxYear = CheckBoxPlaylistYear.Checked
        My.Settings.UserSettingsPlayListCheckBoxDecade = CheckBoxPlaylistDecade.Checked
        My.Settings.UserSettingsPlayListCheckBoxRating = CheckBoxPlaylistRating.Checked
        My.Settings.UserSettingsPlayListCheckBoxHigherRating = CheckBoxPlayListHigherRating.Checked
        My.Settings.UserSettingsPlayListCheckBoxGenre = CheckBoxPlaylistGenre.Checked
        My.Settings.UserSettingsPlayListCheckBoxLanguage = CheckBoxPlaylistLanguage.Checked
        My.Settings.UserSettingsPlayListCheckBoxRandomize = CheckBoxPlaylistRandomize.Checked
        My.Settings.UserSettingsPlayListCheckBoxUnknownEntries = CheckBoxPlaylistUnkownEntries.Checked

        ' Without Save the assignments above would last only for this run of the program.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Lets the user pick the music folder by clicking the folder label or any of the three other
    ''' labels wired to this handler. The dialog is preset to the current folder and its result is
    ''' not checked. Whatever path it holds afterwards becomes the folder, and the grid is rebuilt
    ''' from it.
    ''' </summary>
    Private Sub LabelInvoerFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelInvoerFolder.Click, _
        Label1.Click, NbrOfFilesLabel.Click, Label2.Click
        FolderBrowserDialogInvoer.SelectedPath = LabelInvoerFolder.Text
        FolderBrowserDialogInvoer.ShowDialog()
        InvoerFolderStr = FolderBrowserDialogInvoer.SelectedPath
        LabelInvoerFolder.Text = InvoerFolderStr
        ' Rebuilding the grid also resets Totalmp3Files, so later button passes work on the new
        ' folder.
        Readmp3Files()
    End Sub

    Private Sub CheckBoxInclSubDir_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxInclSubDir.CheckedChanged
        Readmp3Files()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the folder named on LabelInvoerFolder: one row per mp3 file, with the
    ''' file name in cell 0 and its directory in cell 1. Every pass reads that layout back. When the
    ''' folder does not exist, the grid, Totalmp3Files and SinglesDirList keep their previous
    ''' contents and only the label changes.
    ''' </summary>
    Private Sub Readmp3Files()
        Dim DirRowCounter As Integer

        If Directory.Exists(LabelInvoerFolder.Text) Then
            SinglesDirectoryInfo = New DirectoryInfo(LabelInvoerFolder.Text)
            ' With subfolders included, files from different directories can share a name. The
            ' directory cell keeps each row openable.
            If CheckBoxInclSubDir.Checked Then
                SinglesDirList = SinglesDirectoryInfo.GetFiles("*.mp3", SearchOption.AllDirectories)
            Else
                SinglesDirList = SinglesDirectoryInfo.GetFiles("*.mp3")
            End If
            Totalmp3Files = SinglesDirList.Length
            NbrOfFilesLabel.Text = Totalmp3Files.ToString

            ' Rows are cleared before refilling, so rows from an earlier scan never mix with the
            ' new list.
            SinglesDirGrid.SelectAll()
            SinglesDirGrid.Rows.Clear()
            For DirRowCounter = 0 To Totalmp3Files - 1
                SinglesDirGrid.Rows.Add(SinglesDirList(DirRowCounter).Name, SinglesDirList(DirRowCounter).DirectoryName)
            Next
            ' Check2 stops searching at the first larger name, and Check3 skips a repeated artist
            ' only when the rows are adjacent. Both rely on the rows being in this sorted order.
            If Totalmp3Files > 1 Then
                SinglesDirGrid.Sort(SinglesDirGrid.Columns("SingleTrack"), System.ComponentModel.ListSortDirection.Ascending)
            End If
        Else
            ' This text is not a directory, so any later scan started from the label also ends
            ' here until a real folder is chosen.
            LabelInvoerFolder.Text = "Please select a folder!"
        End If
    End Sub

    ''' <summary>
    ''' Reports words in each file name that start with a lower-case letter, splitting the name on
    ''' spaces. The words 'ft' and 'vs', and any word beginning with d', h', n' or t', are exempt;
    ''' each exemption is listed too unless the suppress box is checked. For 'Artist - the Song.mp3'
    ''' the words are 'Artist', '-', 'the' and 'Song.mp3'. Only 'the' is reported, because '-' is
    ''' not a letter.
    ''' </summary>
    Private Sub Check1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check1Button.Click
        Dim TestTrackName As String
        Dim TestElementName As String
        Dim TestDirectoryName As String
        Dim TestElementDiminutive As String

        Dim RowCounter As Integer
        Dim TempChar As Char
        Dim ElementCounter As Integer
        Dim IgnoreElement As Boolean
        Dim EndOfElements As Boolean

        ' A one-character string converts to a one-element Char array, so Split cuts at every
        ' single space. Two spaces in a row give an empty word.
        Dim TestSplit As Char() = " "

        SinglesCheck1ListBox.Items.Clear()
        SinglesCheck1ListBox.Refresh()
        ' With no files there is nothing to do, and the Maximum set below would be -1, which a
        ' progress bar rejects.
        If Totalmp3Files = 0 Then
            Exit Sub
        End If
        ' Values run from 0 to Totalmp3Files - 1, one step per row.
        Check1ProgressBar.Maximum = Totalmp3Files - 1

        For RowCounter = 0 To Totalmp3Files - 1
            Check1ProgressBar.Value = RowCounter
            ' Cells 0 and 1 hold the file name and directory as Readmp3Files added them. Row order
            ' is the grid's sorted order, not the directory listing's.
            TestTrackName = SinglesDirGrid.Rows(RowCounter).Cells(0).Value
            TestDirectoryName = SinglesDirGrid.Rows(RowCounter).Cells(1).Value
            ElementCounter = 0
            ' Words are taken by index, and the name is split again on each pass. The loop has no
            ' length test: it ends when the index passes the last word, the array access throws,
            ' and the Catch marks the end.
            Do
                IgnoreElement = False
                EndOfElements = False
                Try
                    TestElementName = TestTrackName.Split(TestSplit)(ElementCounter)

                    If TestElementName = "ft" OrElse TestElementName = "vs" Then
                        If Not CheckBoxCheck1SurpressIgnore.Checked Then
                            SinglesCheck1ListBox.Items.Add("Ignoring 'ft' and/or 'vs': " & TestTrackName)
                            SinglesCheck1ListBox.Refresh()
                        End If
                        IgnoreElement = True
                    End If

                    TestElementDiminutive = TestElementName
                    ' Only the first two characters are compared, so "d'Artagnan" matches "d'".
                    ' Words shorter than two characters are compared whole.
                    If TestElementDiminutive.Length >= 2 Then
                        TestElementDiminutive = TestElementDiminutive.Substring(0, 2)
                    End If
                    If TestElementDiminutive = "d'" OrElse TestElementDiminutive = "h'" _
                        OrElse TestElementDiminutive = "n'" OrElse TestElementDiminutive = "t'" Then
                        If Not CheckBoxCheck1SurpressIgnore.Checked Then
                            SinglesCheck1ListBox.Items.Add("Ignoring : " + TestElementDiminutive + " in : " + TestTrackName)
                            SinglesCheck1ListBox.Refresh()
                        End If
                        IgnoreElement = True
                    End If

                    ' Without the empty-word test, indexing character 0 of an empty word would
                    ' throw, and the Catch would end the scan of this name early.
                    If Not IgnoreElement And TestElementName <> "" Then
                        TempChar = TestElementName(0)
                        ' Char.IsLower tests Unicode lower case, so accented lower-case letters
                        ' are reported too.
                        If Char.IsLetter(TempChar) And Char.IsLower(TempChar) Then
                            SinglesCheck1ListBox.Items.Add("Found : " + "'" + TestElementName + "' in : " + TestTrackName + " folder : " + TestDirectoryName)
                            SinglesCheck1ListBox.Refresh()
                        End If
                    End If
                Catch ex As Exception
                    ' Any exception, not only running past the last word, ends the scan of this
                    ' name.
                    EndOfElements = True
                End Try
                ElementCounter += 1
            Loop Until EndOfElements

        Next

    End Sub

    ''' <summary>
    ''' Lists pairs where one file's artist is 'The X' and another file's name starts with the word
    ''' X, e.g. 'Beatles - Help.mp3' &lt;-&gt; 'The Beatles - Yesterday.mp3'. The artist is the text
    ''' before the first ' - '. Only the first space-separated word of the other file is used, so an
    ''' artist with two or more words after 'The' never matches.
    ''' </summary>
    Private Sub Check2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check2Button.Click
        Dim Counter_i As Integer
        Dim Counter_j As Integer
        Dim ArtistEnd As Integer

        Dim TestTrackName As String
        Dim CompareTrackName As String
        Dim CompareTrackNameShort As String

        Dim StartsWithThe As Boolean
        Dim EndOfList As Boolean
        Dim EndOfSearch As Boolean

        Dim TestSplit As String = " - "

        SinglesCheck2ListBox.Items.Clear()
        SinglesCheck2ListBox.Refresh()
        ' With one row, the first pass sets EndOfList, runs one search and leaves.
        If Totalmp3Files = 0 Then
            Exit Sub
        End If
        Check2ProgressBar.Maximum = Totalmp3Files - 1

        Counter_i = 0
        Counter_j = 0
        Do
            ' For a name without ' - ', IndexOf gives -1 and Math.Max turns it into 0. The artist
            ' is then empty and the row is not treated as a 'The' artist.
            CompareTrackName = SinglesDirGrid.Rows(Counter_j).Cells(0).Value
            ArtistEnd = CompareTrackName.IndexOf(TestSplit)
            CompareTrackNameShort = CompareTrackName.Substring(0, Math.Max(0, ArtistEnd))
            StartsWithThe = CompareTrackNameShort.StartsWith("The ")

            Check2ProgressBar.Value = Counter_j
            Counter_j += 1
            ' EndOfList is true while the last row is being handled.
            EndOfList = Counter_j > Totalmp3Files - 1

            ' The last row enters this block even without 'The' so that the Exit Do below is
            ' reached. That Exit Do is the outer loop's only way out.
            If StartsWithThe Or EndOfList Then
                EndOfSearch = False
                ' Each search starts again from the first row.
                Counter_i = 0
                Do
                    TestTrackName = SinglesDirGrid.Rows(Counter_i).Cells(0).Value
                    ' Putting 'The ' before the candidate's first word makes it directly
                    ' comparable to the artist. With rows sorted ascending, candidates before a
                    ' match compare smaller, so the first larger one ends the search.
                    Select Case "The " + TestTrackName.Split(" "c)(0)
                        Case Is < CompareTrackNameShort
                            Counter_i += 1
                        ' Only the first equal candidate is listed, because a match also ends the
                        ' search.
                        Case Is = CompareTrackNameShort
                            SinglesCheck2ListBox.Items.Add(TestTrackName + " <-> " + CompareTrackName)
                            SinglesCheck2ListBox.Refresh()
                            EndOfSearch = True
                            Counter_i += 1
                        Case Is > CompareTrackNameShort
                            EndOfSearch = True
                    End Select
                    If Counter_i > Totalmp3Files - 1 Then
                        EndOfSearch = True
                    End If
                Loop Until EndOfSearch
                If EndOfList Then
                    Exit Do
                End If
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Lists pairs of artist names that differ only in a short stretch, to catch spelling variants
    ''' such as 'Blur' and 'Blue'. Each artist is the text before ' - ' with a leading 'The '
    ''' removed. Names shorter than four characters, names whose lengths differ by more than two,
    ''' and identical names are not compared. Each row is compared only with the rows after it, so
    ''' every pair is met once, from its earlier row.
    ''' </summary>
    Private Sub Check3Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check3Button.Click
        Dim Counter_i As Integer
        Dim Counter_j As Integer
        Dim ArtistEnd As Integer
        Dim Counter_l As Integer
        Dim Counter_m As Integer

        Dim TestTrackName As String
        Dim CompareTrackName As String
        Dim TestArtistName As String
        Dim CompareArtistName As String
        Dim LongArtistName As String
        Dim ShortArtistName As String
        Dim LengthDifference As Integer

        Dim SkipCompare As Boolean
        Dim EndOfScan As Boolean
        Dim Last_CompareArtistName As String

        Dim TestSplit As String = " - "

        SinglesCheck3ListBox.Items.Clear()
        SinglesCheck3ListBox.Refresh()
        ' At least two rows are needed: the outer loop stops at the second-to-last row, and the
        ' inner loop starts one row later.
        If Totalmp3Files < 2 Then
            Exit Sub
        End If
        ' Counter_j runs from 0 to Totalmp3Files - 2, since the last row has no later row to
        ' compare with.
        Check3ProgressBar.Maximum = Totalmp3Files - 2

        Counter_j = 0
        Last_CompareArtistName = ""
        Do
            TestTrackName = SinglesDirGrid.Rows(Counter_j).Cells(0).Value
            ArtistEnd = TestTrackName.IndexOf(TestSplit)
            TestArtistName = TestTrackName.Substring(0, Math.Max(0, ArtistEnd))

            If TestArtistName.StartsWith("The ") Then
                TestArtistName = TestArtistName.Remove(0, 4)
            End If

            Check3ProgressBar.Value = Counter_j
            ' Consecutive rows with the same artist are searched only once. An artist of three
            ' characters or fewer is not searched at all.
            If TestArtistName <> Last_CompareArtistName And TestArtistName.Length > 3 Then
                Last_CompareArtistName = TestArtistName
                Counter_i = Counter_j + 1
                Do
                    SkipCompare = False
                    ' Same artist extraction as for the test row: the text before ' - ', minus a
                    ' leading 'The '.
                    CompareTrackName = SinglesDirGrid.Rows(Counter_i).Cells(0).Value
                    ArtistEnd = CompareTrackName.IndexOf(TestSplit)
                    CompareArtistName = CompareTrackName.Substring(0, Math.Max(0, ArtistEnd))
                    If CompareArtistName.StartsWith("The ") Then
                        CompareArtistName = CompareArtistName.Remove(0, 4)
                    End If
                    If CompareArtistName.Length < 4 Then
                        SkipCompare = True
                    End If
                    ' A length gap over two is not treated as a near spelling. This also keeps
                    ' LengthDifference at 0, 1 or 2 below.
                    If TestArtistName.Length - CompareArtistName.Length > 2 Then
                        SkipCompare = True
                    End If
                    If CompareArtistName.Length - TestArtistName.Length > 2 Then
                        SkipCompare = True
                    End If
                    If TestArtistName = CompareArtistName Then
                        SkipCompare = True
                    End If
                    If Not SkipCompare Then
                        ' LongArtistName gets the longer name, so indexes into ShortArtistName
                        ' stay in range. With equal lengths, the test name is taken as the long
                        ' one.
                        LongArtistName = TestArtistName
                        ShortArtistName = CompareArtistName
                        If CompareArtistName.Length > TestArtistName.Length Then
                            ShortArtistName = TestArtistName
                            LongArtistName = CompareArtistName
                        End If
                        LengthDifference = LongArtistName.Length - ShortArtistName.Length
                        Counter_l = 0
                        EndOfScan = False
                        ' Counter_l ends at the first mismatching index from the front, or at
                        ' ShortArtistName.Length - 1 if no mismatch comes before it.
                        Do
                            If LongArtistName(Counter_l) <> ShortArtistName(Counter_l) Then
                                EndOfScan = True
                            End If
                            If Not EndOfScan Then
                                Counter_l += 1
                            End If
                            If Counter_l >= ShortArtistName.Length - 1 Then
                                EndOfScan = True
                            End If
                        Loop Until EndOfScan

                        'check last characters
                        Counter_m = LongArtistName.Length - 1

                        EndOfScan = False
                        ' Counter_m ends at the first mismatching index from the back, counted in
                        ' the long name, comparing it with the short name's character at Counter_m
                        ' - LengthDifference. It stops no lower than LengthDifference, which keeps
                        ' the short index at zero or above.
                        Do
                            If LongArtistName(Counter_m) <> ShortArtistName(Counter_m - LengthDifference) Then
                                EndOfScan = True
                            End If
                            If Not EndOfScan Then
                                Counter_m -= 1
                            End If
                            If Counter_m <= LengthDifference Then
                                EndOfScan = True
                            End If
                        Loop Until EndOfScan

                        ' A result under two means the mismatches found from the front and the
                        ' back overlap or nearly meet. For 'Blur' and 'Blue' both scans stop at 3,
                        ' giving 0, so the pair is listed; 'Madona' and 'Madonna' give 4 - 5 = -1.
                        ' 'Abba' and 'Acdc' give 3 - 1 = 2 and are not listed.
                        If Counter_m - Counter_l < 2 Then
                            SinglesCheck3ListBox.Items.Add(TestArtistName + " ? " + CompareArtistName + " (" + TestTrackName + " ; " + CompareTrackName)
                            SinglesCheck3ListBox.Refresh()
                        End If
                    End If

                    Counter_i += 1
                Loop Until Counter_i = Totalmp3Files


            End If
            Counter_j += 1

        Loop Until Counter_j = Totalmp3Files - 1

    End Sub

    ''' <summary>
    ''' Lists the frames of each file's ID3v2.3 tag as ID, size and flags, both in the list box and
    ''' in a text file in the playlist folder. It also checks that the declared tag length matches
    ''' where the frames and padding end and the audio begins. Across all files it counts frames
    ''' whose text ends with a NUL terminator, and writes that total as the file's last line.
    ''' </summary>
    Private Sub Check4Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check4Button.Click
        Dim Counter_i As Integer
        Dim TestFileName As String
        Dim ReadFileStream As FileStream
        Dim ListSeperator As Char = ";"
        Dim Testbyte As Byte
        Dim FrameId As String
        Dim FrameList As String
        Dim TagLength As Integer
        Dim SizeOfFrame As Integer
        Dim FrameFlags As Integer

        Dim StartPosFrameSize As Integer

        Dim EndOfFrames As Boolean
        Dim EndOfFileList As Boolean
        Dim ListOutput As String

        Dim NbrOfNulTerminatedStr As Integer = 0

        Dim OutputFileName As String = My.Settings.UserSettingsListTagsOutputFile

        SinglesCheck4ListBox.Items.Clear()
        SinglesCheck4ListBox.Refresh()
        If Totalmp3Files = 0 Then
            Exit Sub
        End If
        Check4ProgressBar.Maximum = Totalmp3Files - 1

        ' The output file is named by a setting and placed in the playlist folder. Deleting it
        ' first makes each run a fresh listing, and File.Delete does not fail when the file is
        ' absent.
        OutputFileName = PlayListFolderStr + "\" + OutputFileName
        File.Delete(OutputFileName)
        Dim LogSw = File.CreateText(OutputFileName)
        ' AutoFlush writes each line as it goes, so the lines for files already handled are on
        ' disk even if a later file raises an exception.
        LogSw.AutoFlush = True


        Counter_i = 0
        Do
            Check4ProgressBar.Value = Counter_i
            TestFileName = SinglesDirGrid.Rows(Counter_i).Cells(0).Value

            FrameList = ""
            ListOutput = ""

            ' The path is rebuilt from the grid's two cells, so files from subfolders open too.
            ' Read access is enough, since nothing is written.
            ReadFileStream = File.Open(CStr(SinglesDirGrid.Rows(Counter_i).Cells(1).Value) + "\" + TestFileName, FileMode.Open, FileAccess.Read)

            ' The ten-byte header must be 'ID3', major version 3, revision 0 and flags 0, followed
            ' by four size bytes below 0x80. ReadByte returns -1 past the end of the file, and
            ' CByte(-1) raises OverflowException, so a file shorter than ten bytes raises an
            ' exception here.
            Dim HasID3v2 As Boolean = True
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H49 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H44 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H33 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H3 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H0 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H0 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte > &H7FS Then
                HasID3v2 = False
            End If
            ' The size is synchsafe: seven bits per byte, most significant first. Bytes 00 00 02
            ' 01 give 2 * 128 + 1 = 257. It excludes the header, so the tag ends at byte offset
            ' TagLength + 10.
            TagLength = Testbyte * 128 * 128 * 128
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte > &H7FS Then
                HasID3v2 = False
            End If
            TagLength = TagLength + (Testbyte * 128 * 128)
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte > &H7FS Then
                HasID3v2 = False
            End If
            TagLength = TagLength + (Testbyte * 128)
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte > &H7FS Then
                HasID3v2 = False
            End If
            TagLength = TagLength + Testbyte

            If HasID3v2 Then
                ListOutput = "Info:ID3v2.3 length (bytes)=" + Convert.ToString(TagLength)

                EndOfFrames = False
                Do
                    ' Each frame header is a four-character ID, a four-byte size using all eight
                    ' bits of each byte, and two flag bytes. The size counts only the data after
                    ' this ten-byte header. Bytes 00 00 01 2C give 300.
                    FrameId = Chr(ReadFileStream.ReadByte) + Chr(ReadFileStream.ReadByte) + Chr(ReadFileStream.ReadByte) + _
                    Chr(ReadFileStream.ReadByte)

                    Testbyte = CByte(ReadFileStream.ReadByte)
                    SizeOfFrame = Testbyte * 256 * 256 * 256
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    SizeOfFrame = SizeOfFrame + (Testbyte * 256 * 256)
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    SizeOfFrame = SizeOfFrame + (Testbyte * 256)
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    SizeOfFrame = SizeOfFrame + Testbyte
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    FrameFlags = Testbyte * 256
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    FrameFlags = FrameFlags + Testbyte

                    ' FrameList starts each frame with a separator, so every frame adds
                    ' ;ID;size;flags.
                    FrameList = FrameList + ListSeperator + FrameId + ListSeperator + Convert.ToString(SizeOfFrame) + ListSeperator + Convert.ToString(FrameFlags)

                    ' For text frames the first data byte is the encoding. Every branch below
                    ' leaves the stream at the first byte after the frame's data; after this read
                    ' the position is data start + 1.
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    Select Case Testbyte
                        Case &H0
                            ' For encoding 0 the jump lands on the last data byte, and a NUL there
                            ' counts as a terminated string.
                            ReadFileStream.Position += SizeOfFrame - 2
                            Testbyte = CByte(ReadFileStream.ReadByte)
                            If Testbyte = 0 Then
                                NbrOfNulTerminatedStr += 1
                            End If
                        Case &H1
                            ' For encoding 1 the jump lands on the second-to-last byte. The count
                            ' rises only when both of the last two bytes are 0, and the second
                            ' byte is read either way, so the position ends past the frame.
                            ReadFileStream.Position += SizeOfFrame - 3
                            Testbyte = CByte(ReadFileStream.ReadByte)
                            If Testbyte = &H0 Then
                                Testbyte = CByte(ReadFileStream.ReadByte)
                            Else
                                ReadFileStream.ReadByte()
                            End If
                            If Testbyte = &H0 Then
                                NbrOfNulTerminatedStr += 1
                            End If
                        Case Else
                            ReadFileStream.Position += SizeOfFrame - 1
                    End Select

                    ' A 0 byte where a frame ID would start is taken as padding, and 0xFF as the
                    ' start of the audio. Any other byte is put back by stepping back one position
                    ' and read as the next frame ID.
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    If Testbyte = &H0 Or Testbyte = &HFFS Then
                        ' After that read, the position is one past the marker byte.
                        StartPosFrameSize = CInt(ReadFileStream.Position)
                        If StartPosFrameSize > TagLength + 10 Then
                            ListOutput = ListOutput + ", Error: TagLen <= End of last frame!"
                        End If
                        If Testbyte = &H0 Then
                            ' Padding is counted from the marker byte to the tag end. With
                            ' TagLength 1000 and the marker at offset 900, the position is 901,
                            ' and 1000 + 10 - 901 + 1 = 110 bytes, offsets 900 to 1009.
                            ListOutput = ListOutput + ", Info: Padding bytes=" + Convert.ToString(TagLength + 10 - StartPosFrameSize + 1)
                            ' The audio should begin right after the tag, where an MPEG frame
                            ' starts with 0xFF.
                            ReadFileStream.Position = TagLength + 10
                            Testbyte = CByte(ReadFileStream.ReadByte)
                            If Testbyte <> &HFFS Then
                                ListOutput = ListOutput + ", Error: Start mp3 not at TagLen+10!"
                            End If
                        End If
                        EndOfFrames = True
                    Else
                        ReadFileStream.Position -= 1
                    End If
                Loop Until EndOfFrames
            Else
                ListOutput = ListOutput + ", Info: file has no IDV2.3 header"
            End If

            ' Each line reads name;info;;ID;size;flags;... The doubled separator comes from
            ' FrameList starting with one.
            TestFileName = TestFileName + ListSeperator + ListOutput + ListSeperator + FrameList

            SinglesCheck4ListBox.Items.Add(TestFileName)
            ' Lines are added in file order, so this index selects the line just added and keeps
            ' it in view.
            SinglesCheck4ListBox.SelectedIndex = Counter_i
            SinglesCheck4ListBox.Refresh()
            LogSw.WriteLine(TestFileName)
            ReadFileStream.Close()
            Counter_i += 1
            If Counter_i > Totalmp3Files - 1 Then
                EndOfFileList = True
            End If
        Loop Until EndOfFileList

        ' The count covers every file handled in this run, not just the last one.
        LogSw.WriteLine("Number of nul terminated strings in any frame = " + Convert.ToString(NbrOfNulTerminatedStr))
        LogSw.Close()

    End Sub

    ''' <summary>
    ''' Writes the three-letter code from LanguageInput into every USLT and SYLT frame of each
    ''' file's ID3v2.3 tag, in place, and lists each frame's position and old code. The file size
    ''' never changes, since only the three language bytes after the encoding byte are overwritten.
    ''' </summary>
    Private Sub LyricLanExecuteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LyricLanExecuteButton.Click
        Dim Counter_i As Integer
        Dim TestFileName As String
        Dim ReadFileStream As FileStream
        Dim ListSeperator As String = "; "
        Dim Testbyte As Byte
        Dim FrameId As String
        Dim TagLength As Integer
        Dim SizeOfFrame As Integer
        Dim FrameFlags As Integer

        Dim StartPosFrameData As Integer
        Dim EndOfFrames As Boolean
        Dim EndOfFileList As Boolean
        Dim LanguageCode As String
        Dim InputLanguageStr As String
        Dim LanguageBytes As Byte()

        SinglesCheckLyricsLanListBox.Items.Clear()
        SinglesCheckLyricsLanListBox.Refresh()
        If Totalmp3Files = 0 Then
            Exit Sub
        End If
        CheckLyricsLanProgressBar.Maximum = Totalmp3Files - 1

        Counter_i = 0
        Dim ListOutput = ""
        Do
            CheckLyricsLanProgressBar.Value = Counter_i
            TestFileName = SinglesDirGrid.Rows(Counter_i).Cells(0).Value
            ListOutput = TestFileName
            ' ReadWrite access is needed because the language bytes are overwritten through this
            ' same stream.
            ReadFileStream = File.Open(CStr(SinglesDirGrid.Rows(Counter_i).Cells(1).Value) + "\" + TestFileName, _
                                       FileMode.Open, FileAccess.ReadWrite)

            Dim HasID3v2 As Boolean = True
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H49 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H44 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H33 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H3 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H0 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H0 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte > &H7FS Then
                HasID3v2 = False
            End If
            TagLength = Testbyte * 128 * 128 * 128
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte > &H7FS Then
                HasID3v2 = False
            End If
            TagLength = TagLength + (Testbyte * 128 * 128)
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte > &H7FS Then
                HasID3v2 = False
            End If
            TagLength = TagLength + (Testbyte * 128)
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte > &H7FS Then
                HasID3v2 = False
            End If
            TagLength = TagLength + Testbyte

            If HasID3v2 Then
                EndOfFrames = False
                Do
                    FrameId = Chr(ReadFileStream.ReadByte) + Chr(ReadFileStream.ReadByte) + Chr(ReadFileStream.ReadByte) + _
                    Chr(ReadFileStream.ReadByte)

                    Testbyte = CByte(ReadFileStream.ReadByte)
                    SizeOfFrame = Testbyte * &H100 * &H100 * &H100
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    SizeOfFrame = SizeOfFrame + Testbyte * &H100 * &H100
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    SizeOfFrame = SizeOfFrame + Testbyte * &H100
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    SizeOfFrame = SizeOfFrame + Testbyte

                    Testbyte = CByte(ReadFileStream.ReadByte)
                    FrameFlags = Testbyte * &H100
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    FrameFlags = FrameFlags + Testbyte

                    ' StartPosFrameData marks the start of the data. The next frame is found from
                    ' it plus SizeOfFrame, not from wherever reading inside the frame stopped.
                    StartPosFrameData = CInt(ReadFileStream.Position)

                    If FrameId = "USLT" Or FrameId = "SYLT" Then
                        If FrameId = "USLT" Then
                            ListOutput = ListOutput + ListSeperator + "USLT frame found at position " + _
                                Convert.ToString(ReadFileStream.Position)
                        ElseIf FrameId = "SYLT" Then
                            ListOutput = ListOutput + ListSeperator + "SYLT frame found at position " + _
                                Convert.ToString(ReadFileStream.Position)
                        End If

                        Testbyte = CByte(ReadFileStream.ReadByte)
                        Select Case Testbyte
                            ' Encodings 0 and 1 both place the three language bytes straight after
                            ' the encoding byte, at data start + 1 to + 3. Other encodings are
                            ' only reported.
                            Case 0 To 1
                                LanguageCode = Chr(ReadFileStream.ReadByte) + Chr(ReadFileStream.ReadByte) + Chr(ReadFileStream.ReadByte)
                                ListOutput = ListOutput + ListSeperator + "language code:" + LanguageCode
                                InputLanguageStr = LanguageInput.Text
                                ' ValidateLanguageInput keeps the box at three letters, which
                                ' encode to exactly three ASCII bytes; the Write below needs at
                                ' least three.
                                LanguageBytes = System.Text.Encoding.ASCII.GetBytes(InputLanguageStr)
                                ' Stepping back three bytes puts the new code exactly over the old
                                ' one.
                                ReadFileStream.Position -= 3
                                ReadFileStream.Write(LanguageBytes, 0, 3)
                                ListOutput = ListOutput + ListSeperator + "-> changed to " + InputLanguageStr
                            Case Else
                                ListOutput = ListOutput + ListSeperator + "Unsupported text coding:" + _
                                    Convert.ToString(Testbyte)
                        End Select
                    End If
                    ' This jump also moves past the three bytes just written.
                    ReadFileStream.Position = StartPosFrameData + SizeOfFrame
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    ' Same end test as in Check4: padding or the audio's 0xFF ends the frame list.
                    If Testbyte = &H0 Or Testbyte = &HFFS Then
                        EndOfFrames = True
                    Else
                        ReadFileStream.Position -= 1
                    End If
                Loop Until EndOfFrames

            Else
                ListOutput = ListOutput + ListSeperator + "Info: file has no IDV2.3 header"
            End If

            SinglesCheckLyricsLanListBox.Items.Add(ListOutput)
            SinglesCheckLyricsLanListBox.SelectedIndex = Counter_i
            SinglesCheckLyricsLanListBox.Refresh()
            ReadFileStream.Close()
            Counter_i += 1
            If Counter_i > Totalmp3Files - 1 Then
                EndOfFileList = True
            End If
        Loop Until EndOfFileList
    End Sub

    ''' <summary>
    ''' Resets LanguageInput to 'eng' unless it holds exactly three letters from
    ''' ValidLanguageCodeChars. 'de' and 'd3u' become 'eng', while 'deu' and 'DEU' stay. A valid
    ''' code moves the focus to Label11.
    ''' </summary>
    Private Sub ValidateLanguageInput()

        If LanguageInput.Text.Length <> 3 Then
            LanguageInput.Text = "eng"
        ElseIf InStr(ValidLanguageCodeChars, LanguageInput.Text(0), CompareMethod.Text) = 0 Or
            InStr(ValidLanguageCodeChars, LanguageInput.Text(1), CompareMethod.Text) = 0 Or
            InStr(ValidLanguageCodeChars, LanguageInput.Text(2), CompareMethod.Text) = 0 Then
            LanguageInput.Text = "eng"
        Else
            Label11.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Validation runs on Enter, on losing focus and on Validating, so the code is checked however
    ''' the user leaves the box.
    ''' </summary>
    Private Sub LanguageInput_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LanguageInput.KeyDown
        If e.KeyCode = Keys.Enter Then
            ValidateLanguageInput()
        End If
    End Sub

    Private Sub LanguageInput_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LanguageInput.LostFocus
        ValidateLanguageInput()
    End Sub

    Private Sub LanguageInput_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles LanguageInput.Validating
        ValidateLanguageInput()
    End Sub

    ''' <summary>
    ''' Cuts frames out of each file's ID3v2.3 tag in place. A frame survives only when its ID is in
    ''' TagListToBeRemoved, which lists the IDs to keep: one per checked box plus those typed in
    ''' TextBoxAdditionalFramesToKeep. Each removed frame is closed up by shifting the rest of the
    ''' tag left. The tag length in the header, the file size and the audio stay unchanged.
    ''' </summary>
    Private Sub RemoveTagsExecuteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveTagsExecuteButton.Click
        Dim Counter_i As Integer
        Dim TestFileName As String
        Dim ReadFileStream As FileStream
        Dim ListSeperator As String = ";"
        Dim Testbyte As Byte
        Dim FrameId As String
        Dim TagLength As Integer
        Dim StartPosFrame As Integer
        Dim EndPosFrame As Integer
        Dim EndOfFrames As Boolean
        Dim EndOfFileList As Boolean
        Dim TagListToBeRemoved As String


        SinglesCheckRemoveTagsListBox.Items.Clear()
        SinglesCheckRemoveTagsListBox.Refresh()
        If Totalmp3Files = 0 Then
            Exit Sub
        End If
        RemoveTagsProgressBar.Maximum = Totalmp3Files - 1

        Counter_i = 0
        Dim ListOutput As String = ""
        ' The list is built as ;ID;ID;... so that looking up ';' + ID + ';' matches whole IDs
        ' only.
        TagListToBeRemoved = ListSeperator
        ' CheckState <> Unchecked counts an indeterminate box as checked too. The first four
        ' characters of each box's caption are taken as the frame ID.
        If CheckBoxDeleteFrameContentGroup.CheckState <> CheckState.Unchecked Then
            TagListToBeRemoved = TagListToBeRemoved + Microsoft.VisualBasic.Left(CheckBoxDeleteFrameContentGroup.Text, 4) + ListSeperator
        End If
        If CheckBoxDeleteFrameTitle.CheckState <> CheckState.Unchecked Then
            TagListToBeRemoved = TagListToBeRemoved + Microsoft.VisualBasic.Left(CheckBoxDeleteFrameTitle.Text, 4) + ListSeperator
        End If
        If CheckBoxDeleteFrameTrack.CheckState <> CheckState.Unchecked Then
            TagListToBeRemoved = TagListToBeRemoved + Microsoft.VisualBasic.Left(CheckBoxDeleteFrameTrack.Text, 4) + ListSeperator
        End If
        If CheckBoxDeleteFrameComment.CheckState <> CheckState.Unchecked Then
            TagListToBeRemoved = TagListToBeRemoved + Microsoft.VisualBasic.Left(CheckBoxDeleteFrameComment.Text, 4) + ListSeperator
        End If
        If CheckBoxDeleteFrameGenre.CheckState <> CheckState.Unchecked Then
            TagListToBeRemoved = TagListToBeRemoved + Microsoft.VisualBasic.Left(CheckBoxDeleteFrameGenre.Text, 4) + ListSeperator
        End If
        If CheckBoxDeleteFrameAlbum.CheckState <> CheckState.Unchecked Then
            TagListToBeRemoved = TagListToBeRemoved + Microsoft.VisualBasic.Left(CheckBoxDeleteFrameAlbum.Text, 4) + ListSeperator
        End If
        If CheckBoxDeleteFrameArtist.CheckState <> CheckState.Unchecked Then
            TagListToBeRemoved = TagListToBeRemoved + Microsoft.VisualBasic.Left(CheckBoxDeleteFrameArtist.Text, 4) + ListSeperator
        End If
        If CheckBoxDeleteFrameYear.CheckState <> CheckState.Unchecked Then
            TagListToBeRemoved = TagListToBeRemoved + Microsoft.VisualBasic.Left(CheckBoxDeleteFrameYear.Text, 4) + ListSeperator
        End If
        If CheckBoxDeleteFrameLyricsSynced.CheckState <> CheckState.Unchecked Then
            TagListToBeRemoved = TagListToBeRemoved + Microsoft.VisualBasic.Left(CheckBoxDeleteFrameLyricsSynced.Text, 4) + ListSeperator
        End If
        If CheckBoxDeleteFrameLyricsUnSynced.CheckState <> CheckState.Unchecked Then
            TagListToBeRemoved = TagListToBeRemoved + Microsoft.VisualBasic.Left(CheckBoxDeleteFrameLyricsUnSynced.Text, 4) + ListSeperator
        End If
        If CheckBoxDeleteFramePicture.CheckState <> CheckState.Unchecked Then
            TagListToBeRemoved = TagListToBeRemoved + Microsoft.VisualBasic.Left(CheckBoxDeleteFramePicture.Text, 4) + ListSeperator
        End If
        If CheckBoxDeleteFrameLanguage.CheckState <> CheckState.Unchecked Then
            TagListToBeRemoved = TagListToBeRemoved + Microsoft.VisualBasic.Left(CheckBoxDeleteFrameLanguage.Text, 4) + ListSeperator
        End If
        If CheckBoxDeleteFrameRating.CheckState <> CheckState.Unchecked Then
            TagListToBeRemoved = TagListToBeRemoved + Microsoft.VisualBasic.Left(CheckBoxDeleteFrameRating.Text, 4) + ListSeperator
        End If

        ' Typed IDs are upper-cased and wrapped in separators, so 'tcop;tenc' adds ';TCOP;TENC;'
        ' and both are kept. A blank box only adds ';;'.
        TagListToBeRemoved = TagListToBeRemoved + ListSeperator + UCase(TextBoxAdditionalFramesToKeep.Text) + ListSeperator

        Do
            RemoveTagsProgressBar.Value = Counter_i
            TestFileName = SinglesDirGrid.Rows(Counter_i).Cells(0).Value
            ListOutput = TestFileName
            ReadFileStream = File.Open(CStr(SinglesDirGrid.Rows(Counter_i).Cells(1).Value) + "\" + TestFileName, _
                FileMode.Open, FileAccess.ReadWrite)

            Dim HasID3v2 As Boolean = True
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H49 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H44 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H33 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H3 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H0 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H0 Then
                HasID3v2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte > &H7FS Then
                HasID3v2 = False
            End If
            TagLength = Testbyte * 128 * 128 * 128
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte > &H7FS Then
                HasID3v2 = False
            End If
            TagLength = TagLength + (Testbyte * 128 * 128)
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte > &H7FS Then
                HasID3v2 = False
            End If
            TagLength = TagLength + (Testbyte * 128)
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte > &H7FS Then
                HasID3v2 = False
            End If
            TagLength = TagLength + Testbyte

            If HasID3v2 Then
                EndOfFrames = False
                Do
                    ' StartPosFrame marks the frame header; a removal shifts the following bytes
                    ' to this position.
                    StartPosFrame = CInt(ReadFileStream.Position)

                    FrameId = Chr(ReadFileStream.ReadByte) + Chr(ReadFileStream.ReadByte) + Chr(ReadFileStream.ReadByte) + _
                    Chr(ReadFileStream.ReadByte)

                    Testbyte = CByte(ReadFileStream.ReadByte)
                    Dim SizeOfFrame As Integer = Testbyte * &H100 * &H100 * &H100
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    SizeOfFrame = SizeOfFrame + Testbyte * &H100 * &H100
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    SizeOfFrame = SizeOfFrame + Testbyte * &H100
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    SizeOfFrame = SizeOfFrame + Testbyte

                    Testbyte = CByte(ReadFileStream.ReadByte)
                    Dim FrameFlags As Short = Testbyte * &H100
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    FrameFlags = FrameFlags + Testbyte

                    ' EndPosFrame is the first byte after this frame's data.
                    EndPosFrame = CInt(ReadFileStream.Position) + SizeOfFrame

                    ' InStr returns 0 when the wrapped ID is absent from the keep list, and such a
                    ' frame is removed.
                    If InStr(TagListToBeRemoved, ListSeperator + FrameId + ListSeperator) = 0 Then
                        ' RemainingLen covers the bytes from the frame's end to the tag's end at
                        ' TagLength + 10. With TagLength 1000 and a frame at offset 10 with size
                        ' 20, EndPosFrame is 40 and RemainingLen is 970. Bytes 40 to 1009 move to
                        ' 10 to 979, and 30 zero bytes fill 980 to 1009.
                        Dim RemainingLen As Integer = (TagLength + 10 - EndPosFrame)
                        ' New Byte(n) has n + 1 elements; only the first RemainingLen are read and
                        ' written.
                        Dim RemainingBytes = New Byte(RemainingLen) {}
                        ReadFileStream.Position = EndPosFrame
                        ReadFileStream.Read(RemainingBytes, 0, RemainingLen)
                        ReadFileStream.Position = StartPosFrame
                        ReadFileStream.Write(RemainingBytes, 0, RemainingLen)
                        'The bytes freed at the end of the tag become padding.
                        ReadFileStream.Write(New Byte(EndPosFrame - StartPosFrame - 1) {}, 0, EndPosFrame - StartPosFrame)
                        ' After the shift, the next frame begins where this one did, so the end
                        ' test reads from here rather than from EndPosFrame.
                        ReadFileStream.Position = StartPosFrame

                        Testbyte = CByte(ReadFileStream.ReadByte)
                        If Testbyte = &H0 Or Testbyte = &HFFS Then
                            EndOfFrames = True
                        Else
                            ReadFileStream.Position -= 1
                        End If
                        ListOutput = ListOutput + "; Removed:" + FrameId
                    Else
                        ' A kept frame is stepped over unchanged.
                        ReadFileStream.Position = EndPosFrame
                        Testbyte = CByte(ReadFileStream.ReadByte)
                        If Testbyte = &H0 Or Testbyte = &HFFS Then
                            EndOfFrames = True
                        Else
                            ReadFileStream.Position -= 1
                        End If
                    End If
                Loop Until EndOfFrames

                ' Zeroes everything from just past the end marker to the tag's last byte at
                ' TagLength + 9. When the marker was the audio's first byte at TagLength + 10, the
                ' range is empty.
                For i As Long = ReadFileStream.Position To TagLength + 10 - 1
                    ReadFileStream.WriteByte(0)
                Next i

            Else
                ListOutput = ListOutput + ListSeperator + "Info: file has no IDV2.3 header"
            End If

            ' One line per file, listing each removed frame ID after the file name.
            SinglesCheckRemoveTagsListBox.Items.Add(ListOutput)
            SinglesCheckRemoveTagsListBox.SelectedIndex = Counter_i
            SinglesCheckRemoveTagsListBox.Refresh()
            ReadFileStream.Close()
            Counter_i += 1
            If Counter_i > Totalmp3Files - 1 Then
                EndOfFileList = True
            End If
        Loop Until EndOfFileList
    End Sub

    ''' <summary>
    ''' Builds .m3u playlists from tags in three steps. It reads TYER, TCON, TLAN and POPM from each
    ''' file's ID3v2.3 tag into entries, shuffles them if asked, then appends each file to its
    ''' playlist in the playlist folder. A file yields one entry per playlist it belongs to:
    ''' FileNameOutput row 0 holds the playlist name, row 1 the file, and DirNameOutput the
    ''' directory at the same index.
    ''' </summary>
    Private Sub ButtonGeneratePlaylists_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGeneratePlaylists.Click
        Const PlaylistExt As String = ".m3u"

        Dim Counter_i As Integer
        Dim FileName As String
        Dim DirectoryName As String
        Dim RelPathName As String
        Dim ReadFileStream As FileStream
        Dim Testbyte As Byte
        Dim TagLength As Integer

        Dim IsID3V2 As Boolean
        Dim EndOfFrames As Boolean
        Dim EndOfFileList As Boolean

        Dim FrameId As String
        Dim TagValue As String
        Dim StartPosFrameData As Integer
        Dim SizeOfFrame As Integer
        Dim TestInteger As Integer
        Dim FileNameOutput(1, 1) As String
        Dim PlaylistEntry As String
        Const NbrOfHighestRating As Integer = 5
        Dim DirNameOutput(1) As String
        ' ArrayOfRatings(r) becomes True once any file is rated r stars, for r from 1 to
        ' NbrOfHighestRating.
        Dim ArrayOfRatings(NbrOfHighestRating) As Boolean

        ListBoxPlaylist.Items.Clear()
        If Totalmp3Files = 0 Then
            Exit Sub
        End If
        ListBoxPlaylist.Items.Add("STEP 1/3: Reading ID2v3 tags from mp3 files ...")
        ListBoxPlaylist.Refresh()
        TextBoxAction.Text = "Reading tags ..."
        TextBoxAction.Refresh()

        ProgressBarPlaylists.Minimum = 0
        ProgressBarPlaylists.Maximum = Totalmp3Files - 1

        ' The arrays start with room for Totalmp3Files + 1 entries and are grown below as needed.
        ReDim FileNameOutput(1, Totalmp3Files)
        ReDim DirNameOutput(Totalmp3Files)
        Dim NbrOfEntries As Integer = 0
        Counter_i = 0
        Do
            ProgressBarPlaylists.Value = Counter_i
            FileName = SinglesDirGrid.Rows(Counter_i).Cells(0).Value
            DirectoryName = SinglesDirGrid.Rows(Counter_i).Cells(1).Value
            ReadFileStream = File.Open(DirectoryName + "\" + FileName, FileMode.Open, FileAccess.ReadWrite)
            IsID3V2 = True
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H49 Then
                IsID3V2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H44 Then
                IsID3V2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H33 Then
                IsID3V2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H3 Then
                IsID3V2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H0 Then
                IsID3V2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte <> &H0 Then
                IsID3V2 = False
            End If
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte > &H7FS Then
                IsID3V2 = False
            End If
            TagLength = Testbyte * 128 * 128 * 128
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte > &H7FS Then
                IsID3V2 = False
            End If
            TagLength += (Testbyte * 128 * 128)
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte > &H7FS Then
                IsID3V2 = False
            End If
            TagLength += (Testbyte * 128)
            Testbyte = CByte(ReadFileStream.ReadByte)
            If Testbyte > &H7FS Then
                IsID3V2 = False
            End If
            TagLength += Testbyte

            If IsID3V2 Then
                EndOfFrames = False
                Do
                    FrameId = Chr(ReadFileStream.ReadByte) + Chr(ReadFileStream.ReadByte) + Chr(ReadFileStream.ReadByte) + _
                    Chr(ReadFileStream.ReadByte)
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    SizeOfFrame = Testbyte * &H100 * &H100 * &H100
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    SizeOfFrame += (Testbyte * &H100 * &H100)
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    SizeOfFrame += (Testbyte * &H100)
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    SizeOfFrame += Testbyte
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    Dim FrameFlags As Integer = Testbyte * &H100
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    FrameFlags += Testbyte

                    ' Recorded before any data is read, so the seek at the end of the frame does
                    ' not depend on how much the decoding consumed.
                    StartPosFrameData = ReadFileStream.Position

                    TagValue = ""
                    If FrameId = "TYER" OrElse FrameId = "TCON" OrElse FrameId = "TLAN" Then
                        Testbyte = CByte(ReadFileStream.ReadByte)
                        Select Case Testbyte
                            ' Reads SizeOfFrame - 1 bytes after the encoding byte as single-byte
                            ' characters, dropping NULs such as the terminator.
                            Case &H0 'ASCII
                                For TestInteger = 1 To SizeOfFrame - 1
                                    Testbyte = CByte(ReadFileStream.ReadByte)
                                    If Testbyte > 0 Then
                                        TagValue = TagValue + Chr(Testbyte)
                                    End If
                                Next
                            ' The data starts with a two-byte byte order mark, and only its second
                            ' byte is kept in Testbyte. The remaining SizeOfFrame - 3 bytes are
                            ' read as two-byte units: a frame of size 7 holds two characters, read
                            ' at TestInteger 1 and 3.
                            Case &H1 'Unicode
                                Testbyte = CByte(ReadFileStream.ReadByte)
                                Testbyte = CByte(ReadFileStream.ReadByte)
                                For TestInteger = 1 To SizeOfFrame - 3 Step 2
                                    ' Each unit is first assembled little-endian. After FF FE,
                                    ' bytes 41 00 give 0x0041 'A' directly. After the other mark,
                                    ' bytes 00 41 give 0x4100, and swapping the halves yields
                                    ' 0x0041.
                                    Dim CharCode As Integer = ReadFileStream.ReadByte + ReadFileStream.ReadByte * &H100
                                    If Testbyte = &HFFS Then 'byte order mark FE FF: big-endian
                                        CharCode = (CharCode And &HFF) * &H100 + (CharCode >> 8)
                                    End If
                                    If CharCode > 0 Then
                                        TagValue = TagValue + ChrW(CharCode)
                                    End If
                                Next


                            Case Else
                                ListBoxPlaylist.Items.Add(FileName + " : Skipped unsupported encoding in frame : " + FrameId)
                                ListBoxPlaylist.Refresh()
                        End Select
                    ElseIf FrameId = "POPM" Then
                        ' The POPM data begins with a NUL-terminated string, skipped here,
                        ' followed by the rating byte.
                        Do
                            Testbyte = CByte(ReadFileStream.ReadByte)
                        Loop Until Testbyte = &H0
                        Testbyte = CByte(ReadFileStream.ReadByte)
                        ' The rating byte maps to stars in bands: 0–31, 32–95, 96–159, 160–223 and
                        ' 224–255, so 128 gives '3'. Every byte value falls in a band, so TagValue
                        ' is never empty for POPM.
                        Select Case Testbyte
                            Case 0 To 31
                                TagValue = "1"
                            Case 32 To 95
                                TagValue = "2"
                            Case 96 To 159
                                TagValue = "3"
                            Case 160 To 223
                                TagValue = "4"
                            Case 224 To 255
                                TagValue = "5"
                        End Select
                    End If

                    TestInteger = UBound(FileNameOutput, 2)

                    ' Ensures room before this frame stores anything. If NbrOfEntries + 1 <
                    ' UBound, indexes NbrOfEntries and NbrOfEntries + 1 both lie below UBound, and
                    ' two is the most one frame adds: a year plus its decade. Each growth adds
                    ' Totalmp3Files slots.
                    If NbrOfEntries + 1 >= TestInteger Then
                        ReDim Preserve FileNameOutput(1, TestInteger + Totalmp3Files)
                        ReDim Preserve DirNameOutput(TestInteger + Totalmp3Files)
                    End If

                    Select Case FrameId
                        Case "TYER"
                            If CheckBoxPlaylistYear.CheckState <> CheckState.Unchecked _
                                Or CheckBoxPlaylistDecade.CheckState <> CheckState.Unchecked Then
                                ' Val reads the leading number, so '1987abc' gives 1987. The value
                                ' must lie between 1900 and 3000, exclusive, and contain no path
                                ' separator, since it becomes part of a file name.
                                If Val(TagValue) > 1900 And Val(TagValue) < 3000 And TagValue <> "" And Path.GetFileName(TagValue) = TagValue Then
                                    ' CheckState converts to True for both Checked and
                                    ' Indeterminate, matching the <> Unchecked tests elsewhere.
                                    If CheckBoxPlaylistYear.CheckState Then
                                        PlaylistEntry = TextBoxPlaylistPrefix.Text + "Year" + TagValue + PlaylistExt
                                        FileNameOutput(0, NbrOfEntries) = PlaylistEntry
                                        FileNameOutput(1, NbrOfEntries) = FileName
                                        DirNameOutput(NbrOfEntries) = DirectoryName
                                        NbrOfEntries += 1
                                    End If
                                    If CheckBoxPlaylistDecade.CheckState Then
                                        ' The decade keeps the first three characters and adds
                                        ' 'X': '1987' becomes '198X', giving prefix +
                                        ' 'Year198X.m3u'.
                                        TagValue = Mid(TagValue, 1, 3) + "X"
                                        PlaylistEntry = TextBoxPlaylistPrefix.Text + "Year" + TagValue + PlaylistExt
                                        FileNameOutput(0, NbrOfEntries) = PlaylistEntry
                                        FileNameOutput(1, NbrOfEntries) = FileName
                                        DirNameOutput(NbrOfEntries) = DirectoryName
                                        NbrOfEntries += 1
                                    End If
                                Else
                                    ListBoxPlaylist.Items.Add(FileName + " : Skipped invalid Year data (TYER): " + TagValue)
                                    ListBoxPlaylist.Refresh()
                                End If
                            End If
                        Case "TCON"
                            If CheckBoxPlaylistGenre.CheckState <> CheckState.Unchecked Then
                                ' The genre text is used as is, so a numeric genre such as '(17)'
                                ' becomes its own playlist name. A value containing a path
                                ' separator is skipped.
                                If TagValue <> "" And Path.GetFileName(TagValue) = TagValue Then
                                    PlaylistEntry = TextBoxPlaylistPrefix.Text + "Genre" + TagValue + PlaylistExt
                                    FileNameOutput(0, NbrOfEntries) = PlaylistEntry
                                    FileNameOutput(1, NbrOfEntries) = FileName
                                    DirNameOutput(NbrOfEntries) = DirectoryName
                                    NbrOfEntries += 1
                                Else
                                    ListBoxPlaylist.Items.Add(FileName + " : Skipped invalid genre data (TCON): " + TagValue)
                                    ListBoxPlaylist.Refresh()
                                End If
                            End If
                        Case "TLAN"
                            If CheckBoxPlaylistLanguage.CheckState <> CheckState.Unchecked Then
                                If TagValue <> "" And Path.GetFileName(TagValue) = TagValue Then
                                    PlaylistEntry = TextBoxPlaylistPrefix.Text + "Language" + TagValue + PlaylistExt
                                    FileNameOutput(0, NbrOfEntries) = PlaylistEntry
                                    FileNameOutput(1, NbrOfEntries) = FileName
                                    DirNameOutput(NbrOfEntries) = DirectoryName
                                    NbrOfEntries += 1
                                Else
                                    ListBoxPlaylist.Items.Add(FileName + " : Skipped invalid language data : (TLAN)" + TagValue)
                                    ListBoxPlaylist.Refresh()
                                End If
                            End If
                        Case "POPM"
                            If CheckBoxPlaylistRating.CheckState And TagValue <> "" Then
                                PlaylistEntry = TextBoxPlaylistPrefix.Text + "Rating" + TagValue + "star" + PlaylistExt
                                FileNameOutput(0, NbrOfEntries) = PlaylistEntry
                                FileNameOutput(1, NbrOfEntries) = FileName
                                DirNameOutput(NbrOfEntries) = DirectoryName
                                ' Int(TagValue) is 1 to 5 here, within ArrayOfRatings' bounds.
                                ArrayOfRatings(Int(TagValue)) = True
                                NbrOfEntries += 1
                            End If
                    End Select

                    ReadFileStream.Position = StartPosFrameData + SizeOfFrame
                    Testbyte = CByte(ReadFileStream.ReadByte)
                    If Testbyte = &H0 Or Testbyte = &HFFS Then
                        EndOfFrames = True
                    Else
                        ReadFileStream.Position -= 1
                    End If
                Loop Until EndOfFrames


            End If
            ' Every file is closed before the next opens, tagged or not.
            ReadFileStream.Close()
            Counter_i += 1
            If Counter_i > Totalmp3Files - 1 Then
                EndOfFileList = True
            End If
        Loop Until EndOfFileList
        ' Trims the arrays to the entries actually stored. With none stored, the upper bound
        ' becomes -1 and the loops below run zero times.
        ReDim Preserve FileNameOutput(1, NbrOfEntries - 1)
        ReDim Preserve DirNameOutput(NbrOfEntries - 1)

        TestInteger = UBound(FileNameOutput, 2)
        ProgressBarPlaylists.Maximum = Math.Max(0, TestInteger)

        ' Randomize seeds Rnd from the system timer, so each run shuffles differently.
        Randomize()
        If CheckBoxPlaylistRandomize.CheckState <> CheckState.Unchecked Then
            ListBoxPlaylist.Items.Add("STEP 2/3: Randomizing entries for playlists ...")
            TextBoxAction.Text = "Randomizing ..."
            TextBoxAction.Refresh()
            'Randomizing
            For NbrOfEntries = 0 To TestInteger
                ' Each entry swaps with a random index from 0 to TestInteger. Since every playlist
                ' is written in entry order, shuffling the whole list also shuffles the order
                ' inside each playlist.
                ProgressBarPlaylists.Value = NbrOfEntries
                Dim TempPlaylistName As String = FileNameOutput(0, NbrOfEntries)
                Dim TempFileName As String = FileNameOutput(1, NbrOfEntries)
                Dim TempDirName As String = DirNameOutput(NbrOfEntries)
                Dim RandomNbr As Integer = CInt(Rnd() * TestInteger)
                FileNameOutput(0, NbrOfEntries) = FileNameOutput(0, RandomNbr)
                FileNameOutput(1, NbrOfEntries) = FileNameOutput(1, RandomNbr)
                DirNameOutput(NbrOfEntries) = DirNameOutput(RandomNbr)
                FileNameOutput(0, RandomNbr) = TempPlaylistName
                FileNameOutput(1, RandomNbr) = TempFileName
                DirNameOutput(RandomNbr) = TempDirName
            Next
        End If

        ProgressBarPlaylists.Value = 0
        TestInteger = UBound(FileNameOutput, 2)
        ProgressBarPlaylists.Maximum = Math.Max(0, TestInteger)
        ListBoxPlaylist.Items.Add("STEP 3/3: Creating playlist files ...")
        TextBoxAction.Text = "Writing playlists ..."
        TextBoxAction.Refresh()
        For NbrOfEntries = 0 To TestInteger
            ProgressBarPlaylists.Value = NbrOfEntries
            PlaylistEntry = FileNameOutput(0, NbrOfEntries)
            FileName = FileNameOutput(1, NbrOfEntries)
            ' An empty playlist folder falls back to the scanned folder. The field keeps that
            ' value, and Closed saves it.
            If PlayListFolderStr = "" Then
                PlayListFolderStr = InvoerFolderStr
            End If
            DirectoryName = DirNameOutput(NbrOfEntries)
            ' IsInsideFolder rejects a tag-derived name that would resolve outside the playlist
            ' folder.
            If Not IsInsideFolder(PlayListFolderStr, PlaylistEntry) Then
                ListBoxPlaylist.Items.Add(FileName + " : Skipped invalid playlist name : " + PlaylistEntry)
                ListBoxPlaylist.Refresh()
                Continue For
            End If
            RelPathName = GeneralFunctions.RelPathRef(DirectoryName, PlayListFolderStr)

            ' AppendAllText creates a playlist on its first entry and appends after that. Nothing
            ' here empties an existing playlist, so running again adds the same lines once more.
            System.IO.File.AppendAllText( _
                PlayListFolderStr + "\" + PlaylistEntry, _
                RelPathName + FileName + Environment.NewLine, _
                System.Text.Encoding.UTF8)
            ListBoxPlaylist.Items.Add("Appended to file: " + PlayListFolderStr + "\" + PlaylistEntry + ", Entry:" + RelPathName + FileName)
            ListBoxPlaylist.SelectedIndex = ListBoxPlaylist.Items.Count - 1
            ListBoxPlaylist.Refresh()

            'populate higher ratings
            If CheckBoxPlayListHigherRating.Checked Then
                ' Only rating entries contain 'star.', and the digit just before it is the rating.
                ' TestInteger is reused here, but the enclosing For fixed its end value when it
                ' started.
                TestInteger = PlaylistEntry.IndexOf("star.")
                If TestInteger >= 0 Then
                    ' A file rated r goes into 'Rating j-5star' for each j from 1 to r that some
                    ' file was rated with, so that list gathers files rated j or more. A 4-star
                    ' file, when ratings 2 and 4 exist, is appended to Rating2-5star.m3u and
                    ' Rating4-5star.m3u.
                    For j As Integer = 1 To CInt(Int(PlaylistEntry.Substring(TestInteger - 1, 1)))
                        If ArrayOfRatings(j) Then
                            PlaylistEntry = TextBoxPlaylistPrefix.Text + "Rating" + CStr(j) + "-5star" + PlaylistExt
                            System.IO.File.AppendAllText( _
                                PlayListFolderStr + "\" + PlaylistEntry, _
                                RelPathName + FileName + Environment.NewLine, _
                                System.Text.Encoding.UTF8)
                        End If
                    Next
                End If
            End If

        Next

        TextBoxAction.Text = "Done!"
        TextBoxAction.Refresh()
    End Sub


    ''' <summary>
    ''' True when Folder\Entry, after GetFullPath resolves any '..' parts, lies strictly below
    ''' Folder. With Folder D:\Lists, 'Year1987.m3u' resolves to D:\Lists\Year1987.m3u and passes,
    ''' while '..\x.m3u' resolves to D:\x.m3u and fails. The length test rejects an entry that
    ''' resolves to the folder itself.
    ''' </summary>
    Private Function IsInsideFolder(ByVal Folder As String, ByVal Entry As String) As Boolean
        Dim FolderFull As String = Path.GetFullPath(Folder + "\")
        Dim EntryFull As String = Path.GetFullPath(Folder + "\" + Entry)
        Return EntryFull.StartsWith(FolderFull, StringComparison.OrdinalIgnoreCase) AndAlso EntryFull.Length > FolderFull.Length
    End Function

    ''' <summary>
    ''' Picks the playlist folder with the same dialog as the music folder, preset to the current
    ''' playlist folder. As there, the dialog's result is not checked.
    ''' </summary>
    Private Sub LabelPlaylistFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelPlaylistFolder.Click
        FolderBrowserDialogInvoer.SelectedPath = PlayListFolderStr
        FolderBrowserDialogInvoer.ShowDialog()
        PlayListFolderStr = FolderBrowserDialogInvoer.SelectedPath
        LabelPlaylistFolder.Text = PlayListFolderStr
    End Sub


    ''' <summary>
    ''' Enter in any of the result list boxes copies its selected lines to the clipboard, one per
    ''' line after leading line breaks. sender is used late-bound, which needs Option Strict Off.
    ''' </summary>
    Private Sub ListBoxPlaylist_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SinglesCheck1ListBox.KeyDown, _
        SinglesCheck2ListBox.KeyDown, SinglesCheck3ListBox.KeyDown, SinglesCheck4ListBox.KeyDown, ListBoxPlaylist.KeyDown, _
        SinglesCheckLyricsLanListBox.KeyDown, SinglesCheckRemoveTagsListBox.KeyDown
        Dim Output As String = ""
        Dim SelectedText As String = ""
        If e.KeyCode = Keys.Enter And Not sender.SelectedIndex = -1 Then
            Output = Output + System.Environment.NewLine + SelectedText
            For Each SelectedText In sender.SelectedItems()
                Output = Output + System.Environment.NewLine + SelectedText
            Next
            My.Computer.Clipboard.SetText(Output)
        End If
    End Sub

    ''' <summary>
    ''' The decade box is usable only while the year box is checked.
    ''' </summary>
    Private Sub CheckBoxPlaylistYear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPlaylistYear.CheckedChanged
        CheckBoxPlaylistDecade.Enabled = CheckBoxPlaylistYear.Checked
    End Sub

    ''' <summary>
    ''' Higher-rating playlists are offered only while rating playlists are on, since they are
    ''' filled from rating entries.
    ''' </summary>
    Private Sub CheckBoxPlaylistRating_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPlaylistRating.CheckedChanged
        CheckBoxPlayListHigherRating.Enabled = CheckBoxPlaylistRating.Checked
    End Sub

    Private Sub TabControl1_Selected(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Selected
    End Sub
End Class

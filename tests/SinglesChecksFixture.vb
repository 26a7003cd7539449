Imports System.Text

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'Opens SinglesChecks on a music folder that each test makes, with settings kept apart from the user's.
Public MustInherit Class SinglesChecksFixture
    Implements IDisposable

    Protected ReadOnly Music As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected ReadOnly PlayLists As String = Path.Combine(Music, "pl")
    Protected Checks As SinglesChecks

    Shared Sub New()
        'Mono keeps user.config under XDG_DATA_HOME: the test run gets a folder of its own.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
    End Sub

    Protected Sub New()
        Directory.CreateDirectory(PlayLists)
        Global.SinglesUtil.My.Settings.Reset()
        Global.SinglesUtil.My.Settings.UserSettingsMusicFolder = Music
        Global.SinglesUtil.My.Settings.UserSettingsPlayListFolder = PlayLists
    End Sub

    Protected Sub OpenForm()
        Checks = New SinglesChecks()
        Checks.Show()
    End Sub

    'A button does nothing while its tab page is not the selected one.
    Protected Sub Click(ByVal tab As TabPage, ByVal button As Button)
        Checks.TabControl1.SelectedTab = tab
        button.PerformClick()
    End Sub

    Protected Shared Function Lines(ByVal list As ListBox) As String()
        Return list.Items.Cast(Of String)().ToArray()
    End Function

    'An mp3 file: an ID3v2.3 tag of the frames and the padding, then the start of an audio frame.
    Protected Function Mp3(ByVal name As String, ByVal padding As Integer, ByVal ParamArray frames As Byte()()) As String
        Return Save(name, Tagged(padding, frames))
    End Function

    Protected Shared Function Tagged(ByVal padding As Integer, ByVal ParamArray frames As Byte()()) As Byte()
        Dim tag As New List(Of Byte)
        For Each framed In frames
            tag.AddRange(framed)
        Next
        tag.AddRange(New Byte(padding - 1) {})
        Dim size As Integer = tag.Count
        Dim bytes As New List(Of Byte) From {&H49, &H44, &H33, 3, 0, 0, _
            CByte(size >> 21 And &H7F), CByte(size >> 14 And &H7F), CByte(size >> 7 And &H7F), CByte(size And &H7F)}
        bytes.AddRange(tag)
        bytes.AddRange(Audio)
        Return bytes.ToArray()
    End Function

    'The start of an audio frame, and all of a file without a tag.
    Protected Shared ReadOnly Audio As Byte() = {&HFF, &HFB, &H90, &H0, 0, 0, 0, 0, 0, 0, 0, 0}

    Protected Function Save(ByVal name As String, ByVal bytes As Byte()) As String
        Dim file As String = Path.Combine(Music, name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllBytes(file, bytes)
        Return file
    End Function

    Protected Shared Function Frame(ByVal id As String, ByVal ParamArray data As Byte()) As Byte()
        Dim size As Integer = data.Length
        Dim header As Byte() = Encoding.ASCII.GetBytes(id)
        Return header.Concat({CByte(size >> 24), CByte(size >> 16 And &HFF), CByte(size >> 8 And &HFF), CByte(size And &HFF), 0, 0}).Concat(data).ToArray()
    End Function

    'A text frame in ISO-8859-1 (encoding byte 0).
    Protected Shared Function Text(ByVal id As String, ByVal value As String) As Byte()
        Return Frame(id, New Byte() {0}.Concat(Encoding.ASCII.GetBytes(value)).ToArray())
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Checks IsNot Nothing Then Checks.Dispose()
        Directory.Delete(Music, True)
    End Sub
End Class

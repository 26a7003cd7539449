Imports System.Windows.Forms.Keys
Imports System.Windows.Forms.KeyEventArgs

Public Class GeneralFunctions
    'Calculates the relative path of a file, given a source and a destination path, such that if the objector being pointed to and the object doing the pointing were moved to other locations on the 
    'same computer or on another computer but where the two objects maintain the same relative source and destination addresses the link would still work -- except in the worst case scenario in which 
    'the topmost parent directory in the relative link is the same as the location of one of the parent objects (e.g., a file dropped into the top level directory of the drive).  In that rare case the 
    'relationship results in a fully qualified path being returned.
    'Testing shows that the relative path function works iff there are at least two common directories at the top of the 
    'directory string.
    Public Shared Function RelPathRef(ByVal SourcePath As String, ByVal TargetPath As String) As String
        Dim Separator As Char
        Separator = System.IO.Path.DirectorySeparatorChar
        Dim Source() As String = SourcePath.Split(Separator)
        Dim Target() As String = TargetPath.Split(Separator)

        Dim CommonSegsNum As Integer

        Dim SourceUBnd As Integer = UBound(Source)
        Dim TargetUBnd As Integer = UBound(Target)
        CommonSegsNum = -1
        ' Or evaluates both tests, and the loop stops at the last index of the shorter path, so
        ' CommonSegsNum never exceeds either upper bound.
        Do Until CommonSegsNum >= SourceUBnd Or CommonSegsNum >= TargetUBnd
            If Source(CommonSegsNum + 1) <> Target(CommonSegsNum + 1) Then
                Exit Do
            End If
            CommonSegsNum += 1
        Loop

        ' -1 means even the first segments differ, such as different drives, so the source path is
        ' returned unchanged.
        If CommonSegsNum = -1 Then
            RelPathRef = SourcePath
        Else
            Dim ParentDirs As String
            ParentDirs = String.Concat(Enumerable.Repeat(".." & Separator, TargetUBnd - CommonSegsNum))
            Dim NumParentDirs As Integer
            ' Each "..\" is three characters. For source C:\a\b\x and target C:\a\c\d, two
            ' segments match and 3*(3-1) gives six, so "..\..\": one for each level of the target.
            NumParentDirs = 3 * (TargetUBnd - CommonSegsNum)

            RelPathRef = Microsoft.VisualBasic.Strings.Left(ParentDirs, NumParentDirs)
            Dim i As Integer
            ' Each appended segment is followed by a separator, so a non-empty tail ends in "\".
            For i = (CommonSegsNum + 1) To SourceUBnd
                RelPathRef &= Source(i) & Separator
            Next
        End If
    End Function
    'Copies the selected list items from an arbitrary list box to the clipboard
    Public Shared Sub CopyListBoxSelectionToClipboard(ByVal lb As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim ClipString As String = ""
        Dim ClipItem As String = ""
        ' The list box is late-bound, and -1 means no item is selected.
        If e.KeyCode = Keys.Return And Not lb.SelectedIndex = -1 Then
            ClipString &= Environment.NewLine & ClipItem
            For Each ClipItem In lb.SelectedItems
                ClipString &= Environment.NewLine & ClipItem
            Next
            My.Computer.Clipboard.SetText(ClipString)
        End If
    End Sub
End Class

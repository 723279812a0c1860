''' <summary>Jobs 4 to 6: sorting, removing rows from the list and deleting replays from disk.</summary>
Public Class ListTests
    Inherits Harness

    <Fact>
    Public Sub Sort_ByTextNumberAndDateAndReversedOnTheSameColumn()
        Dim f = Open()
        ' Column 6 sorts by difficulty as text: Extra, Hard, Last Word, Normal.
        Raise(f.FileList_LView, "OnColumnClick", New ColumnClickEventArgs(6))
        Assert.Equal({"th8_03.rpy", "th8_04.rpy", "th8_02.rpy", "th8_01.rpy"}, Listed(f))
        ' By date, ascending: 04-30, 05-20, 08-14, 09-01.
        f.Sort_Date_MItem.PerformClick()
        Assert.Equal({"th8_04.rpy", "th8_03.rpy", "th8_01.rpy", "th8_02.rpy"}, Listed(f))
        f.Sort_Miss_MItem.PerformClick()
        ' Misses sort as numbers: 0 comes first and 12 comes after 3, where a text sort would put
        ' "12" before "3".
        Assert.Equal({"th8_02.rpy", "th8_04.rpy", "th8_01.rpy", "th8_03.rpy"}, Listed(f))
        Raise(f.FileList_LView, "OnColumnClick", New ColumnClickEventArgs(8))
        ' Column 8 holds the misses as well, so choosing it again on the already sorted column
        ' reverses the order.
        Assert.Equal({"th8_03.rpy", "th8_01.rpy", "th8_04.rpy", "th8_02.rpy"}, Listed(f))
    End Sub

    <Fact>
    Public Sub RemoveAndClear_TakeRowsOffTheListOnly()
        Dim f = Open()
        f.FileList_LView.Items(0).Selected = True
        f.FileList_LView.Items(2).Selected = True
        ' Rows 0 and 2 are selected, so th8_01 and th8_03 leave the list.
        f.Remove_MItem.PerformClick()
        Assert.Equal({"th8_02.rpy", "th8_04.rpy"}, Listed(f))
        ' Rows remain, so Remove stays enabled.
        Assert.True(f.Remove_MItem.Enabled)
        f.AllClear_MItem.PerformClick()
        Assert.Empty(Listed(f))
        Assert.Equal({False, False, False}, {f.Remove_MItem.Enabled, f.Delete_MItem.Enabled, f.AllClear_MItem.Enabled})
        ' All five files are still in replay/, so Remove and AllClear leave the disk alone.
        Assert.Equal(5, Directory.GetFiles(Path.Combine(Dir, "replay")).Length)
        Assert.Empty(Said)
    End Sub

    <Fact>
    Public Sub Delete_DeletesWritableFilesAndKeepsReadOnlyOrUndeletableOnes()
        Dim f = Open()
        File.SetAttributes(Replay("th8_01.rpy"), FileAttributes.ReadOnly)
        Pin(Replay("th8_03.rpy"))
        For i = 0 To 2
            f.FileList_LView.Items(i).Selected = True
        Next
        ' "Yes" answers the first dialog, the delete confirmation; after it come the read-only
        ' notice for th8_01 and a failure that names th8_03's path.
        Answers.Enqueue("Yes")
        f.Delete_MItem.PerformClick()
        Assert.Equal("読み取り専用に設定されているため削除できません", Said(1))
        Assert.Contains(Replay("th8_03.rpy"), Said(2))
        Assert.Equal(3, Said.Count)
        Assert.True(File.Exists(Replay("th8_01.rpy")))
        Assert.False(File.Exists(Replay("th8_02.rpy")))
        ' Only th8_02 is deleted and leaves the list; the two kept files keep their rows.
        Assert.Equal({"th8_01.rpy", "th8_03.rpy", "th8_04.rpy"}, Listed(f))
        Assert.True(f.FileList_LView.Enabled)
        ' The list and the run button are enabled again once deleting ends.
        Assert.True(f.Run_Button.Enabled)
    End Sub

    <Fact>
    Public Sub Delete_DropsTheRowOfAFileThatIsGone()
        Dim f = Open()
        File.Delete(Replay("th8_03.rpy"))
        f.FileList_LView.Items(2).Selected = True
        Answers.Enqueue("Yes")
        Answers.Enqueue("Yes")
        ' Deleting a file that is already gone shows two dialogs, and its row is dropped all the
        ' same.
        f.Delete_MItem.PerformClick()
        Assert.Equal(2, Said.Count)
        Assert.Equal({"th8_01.rpy", "th8_02.rpy", "th8_04.rpy"}, Listed(f))
    End Sub
End Class

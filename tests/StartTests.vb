''' <summary>Jobs 1 to 3: start, the replay list and the details of a row.</summary>
Public Class StartTests
    Inherits Harness

    <Fact>
    Public Sub Start_ListsTheValidReplaysWithTheirFields()
        Dim f = Open()
        Assert.Empty(Said)
        Assert.Equal({"th8_01.rpy", "th8_02.rpy", "th8_03.rpy", "th8_04.rpy"}, Listed(f))
        Assert.Equal({"th8_01.rpy", "ALICE", "2005/08/14 15:32", "霊夢＆紫", "Story / Practice", "123456780", "Normal",
                      "6A", "3", "5", "0.52", "65.21", "1.00d", Path.Combine(Dir, "replay", "th8_01.rpy")},
                     f.FileList_LView.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
        Assert.Equal(0, f.CodeSet_CBox.SelectedIndex)
    End Sub

    <Fact>
    Public Sub Reget_ListsTheFolderAgain()
        Dim f = Open()
        File.Copy(Path.Combine(Dir, "replay", "th8_01.rpy"), Path.Combine(Dir, "replay", "th8_09.rpy"))
        File.Delete(Path.Combine(Dir, "replay", "th8_02.rpy"))
        f.Reget_MItem.PerformClick()
        Assert.Equal({"th8_01.rpy", "th8_03.rpy", "th8_04.rpy", "th8_09.rpy"}, Listed(f))
    End Sub
End Class

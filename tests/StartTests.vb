''' <summary>Jobs 1 to 3: start, the replay list and the details of a row.</summary>
Public Class StartTests
    Inherits Harness

    <Fact>
    Public Sub Start_ListsTheValidReplaysWithTheirFields()
        Dim f = Open()
        ' A valid config.ini starts the form without any dialog.
        Assert.Empty(Said)
        ' replay/ holds five files and four are listed, in name order.
        Assert.Equal({"th8_01.rpy", "th8_02.rpy", "th8_03.rpy", "th8_04.rpy"}, Listed(f))
        ' Subitems are the name, the player, date and time joined, the characters, a short mode,
        ' the score without commas, difficulty, stage, misses, bombs, fps and human without "%",
        ' the version and then the full path.
        Assert.Equal({"th8_01.rpy", "ALICE", "2005/08/14 15:32", "霊夢＆紫", "Story / Practice", "123456780", "Normal",
                      "6A", "3", "5", "0.52", "65.21", "1.00d", Replay("th8_01.rpy")},
                     f.FileList_LView.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
        Assert.Equal(0, f.CodeSet_CBox.SelectedIndex)
    End Sub

    <Fact>
    Public Sub Start_WithoutConfigOrReplayFolderAsksForOne()
        ' With no config.ini, the first answer dismisses the request for a replay folder and the
        ' second cancels the folder dialog, whose title is "Browse For Folder".
        Answers.Enqueue("OK")
        Answers.Enqueue("Cancel")
        Dim f = Show()
        Assert.Equal({"リプレイフォルダを指定してください", "Browse For Folder", "キャンセルしました"}, Said)
        Assert.Equal("リプレイフォルダは選択されていません", f.RepFolderPath_Label.Text)
        Assert.Empty(Listed(f))
    End Sub

    <Fact>
    Public Sub List_KeepsTheLastWordDifficultyAndDropsThePercentSigns()
        Dim f = Open()
        Assert.Equal({"Normal", "Last Word", "Extra", "Hard"}, Column(f, 6))
        Assert.Equal({"0.52", "1.20", "3.75", "0.08"}, Column(f, 10))
        ' A replay without the human value shows "-------" in that column.
        Assert.Equal({"65.21", "48.50", "-------", "-------"}, Column(f, 11))
    End Sub

    <Fact>
    Public Sub Reget_ListsTheFolderAgain()
        Dim f = Open()
        File.Copy(Replay("th8_01.rpy"), Replay("th8_09.rpy"))
        File.Delete(Replay("th8_02.rpy"))
        ' Reget lists the folder anew: the new copy th8_09 appears, th8_02 is gone, and the names
        ' stay in order.
        f.Reget_MItem.PerformClick()
        Assert.Equal({"th8_01.rpy", "th8_03.rpy", "th8_04.rpy", "th8_09.rpy"}, Listed(f))
    End Sub

    <Fact>
    Public Sub ChoosingAFolder_ListsItsReplaysAndCancelKeepsTheList()
        Dim f = Open()
        Dim other = Path.Combine(Dir, "other")
        Directory.CreateDirectory(other)
        File.Copy(Replay("th8_02.rpy"), Path.Combine(other, "th8_02.rpy"))
        f.RepFolder_FBDialog.SelectedPath = other
        Answers.Enqueue("OK")
        f.RepFolderPath_Button.PerformClick()
        Assert.Equal({"th8_02.rpy"}, Listed(f))
        Assert.Equal(other, f.RepFolderPath_Label.Text)
        Answers.Enqueue("Cancel")
        ' The GetFile menu item opens the same folder dialog, and cancelling it leaves the list
        ' and the label as they were.
        f.GetFile_MItem.PerformClick()
        Assert.Equal({"Browse For Folder", "Browse For Folder", "キャンセルしました"}, Said)
        Assert.Equal({"th8_02.rpy"}, Listed(f))
    End Sub

    <Fact>
    Public Sub SelectingARow_ShowsItsDetails()
        Dim f = Open()
        ' The detail labels keep the commas and percent signs that the list drops, and Mode reads
        ' "SpellCardPractice" without spaces.
        f.FileList_LView.Items(1).Selected = True
        Assert.Equal({"th8_02.rpy", "2005/09/01 21:05", "MARISA", "No.210 夜符「長い夜明け」", "SpellCardPractice", "魔理沙＆アリス",
                      "98,765,430", "Last Word", "0", "0", "1.20%", "48.50%", "1.00d"},
                     {f.FileName_Label.Text, f.Date_Label.Text, f.PName_Label.Text, f.Spell_Label.Text, f.Mode_Label.Text, f.CharName_Label.Text,
                      f.Score_Label.Text, f.Difficulty_Label.Text, f.Miss_Label.Text, f.Bomb_Label.Text, f.Fps_Label.Text, f.Human_Label.Text, f.Version_Label.Text})
    End Sub
End Class

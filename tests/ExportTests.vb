''' <summary>Jobs 7, 8 and 11: the output folder, the export and the output file name.</summary>
Public Class ExportTests
    Inherits Harness

    ''' <summary>Fills the code boxes, names the output file and presses the run button; returns the file's path.</summary>
    Private Function Export(ByVal f As Form1, ByVal LoopCode As String, Optional ByVal Name As String = "t.html") As String
        f.Top_TBox.Text = "<top>"
        f.Loop_TBox.Text = LoopCode
        f.End_TBox.Text = "<end>"
        f.OutFileName_TBox.Text = Name
        ' The completion message is modal, so PerformClick returns only after the harness timer
        ' has answered it, and the file is complete by the time the path is returned.
        f.Run_Button.PerformClick()
        Return Path.Combine(Dir, "out", Name)
    End Function

    <Fact>
    Public Sub Export_WritesStartLoopAndEndInsideTheOutputFolder()
        Dim f = Open()
        Dim target = Export(f, "[\fname]")
        ' Top, then one Loop copy per listed replay in list order, then End, with nothing in
        ' between; the file is read as Shift_JIS because code set index 0 writes code page 932.
        Assert.Equal("<top>[th8_01.rpy][th8_02.rpy][th8_03.rpy][th8_04.rpy]<end>", File.ReadAllText(target, SJIS))
        Assert.Equal({"出力処理が完了しました"}, Said)
        Assert.True(f.Run_Button.Enabled)
    End Sub

    <Fact>
    Public Sub Export_ReplacesEveryMacro()
        Dim f = Open()
        Dim lines = File.ReadAllLines(Export(f, "\lcnt|\pname|\pmode|\pdate|\pday|\ptime|\pchar|\pscore2|\pscore|\pdef|\pcard|\pcno2|\pcno|" &
                                             "\pcname|\pend|\pcore|\pmiss|\pbomb|\pfps|\phuman|\pver|\fname|\fpath|\today|\now|\time" & vbCrLf), SJIS)
        ' A story replay gives empty \pcno2, \pcno and \pcname, repeats its stage in \pcard and
        ' \pend, and \pcore reads "mode [stage]"; \pscore2 is comma-grouped and \pscore has bare
        ' digits.
        Assert.StartsWith("<top>1|ALICE|Story/Practice Mode|2005/08/14|2005/08/14|15:32|霊夢＆紫|123,456,780|123456780|Normal|6A|||" &
                          "|6A|Story/Practice Mode [6A]|3|5|0.52%|65.21%|1.00d|th8_01.rpy|" & Replay("th8_01.rpy") & "|", lines(0))
        ' A spell practice replay is the reverse: \pcard and \pcore give the whole card, \pcno2
        ' the digits "210", \pcno "No.210", \pcname the card name, and \pend is empty.
        Assert.StartsWith("2|MARISA|SpellCard Practice|2005/09/01|2005/09/01|21:05|魔理沙＆アリス|98,765,430|98765430|Last Word|No.210 夜符「長い夜明け」|210|No.210|" &
                          "夜符「長い夜明け」||No.210 夜符「長い夜明け」|0|0|1.20%|48.50%|1.00d|th8_02.rpy|", lines(1))
        ' For the Extra replay \phuman is empty, while the list shows "-------" in that column.
        Assert.StartsWith("3|SAKUYA|Extra Mode|2005/05/20|2005/05/20|09:10|咲夜＆レミリア|45,000,000|45000000|Extra|Extra|||" &
                          "|Extra|Extra Mode [Extra]|12|7|3.75%||0.03|", lines(2))
        Assert.StartsWith("4|YOUMU|SpellCard Practice|2005/04/30|2005/04/30|23:59|妖夢＆幽々子|3,200,000|3200000|Hard|No.035 蛍符「小さな星」|035|No.035|", lines(3))
        Assert.Equal("<end>", lines(4))
        ' Splitting on "|" puts \today at index 23, after the 23 fields from \lcnt to \fpath,
        ' followed by \now and \time.
        Dim stamps = lines(0).Split("|"c).Skip(23).ToArray()
        Assert.Equal(CStr(Today), stamps(0))
        Assert.InRange(CDate(stamps(1)), Now.AddMinutes(-1), Now)
        ' The clock macros are checked against a one-minute window that ends at the time of the
        ' check.
        Assert.InRange(CDate(stamps(2)).TimeOfDay, Now.AddMinutes(-1).TimeOfDay, Now.TimeOfDay)
    End Sub

    <Fact>
    Public Sub Export_OnlyStoryOrOnlySpellPractice()
        Dim f = Open()
        f.OutRep_Story_RButton.Checked = True
        ' The story filter keeps th8_01 and the Extra replay th8_03, and the spell filter keeps
        ' th8_02 and th8_04.
        Assert.Equal("<top>th8_01.rpy,th8_03.rpy,<end>", File.ReadAllText(Export(f, "\fname,", "story.txt"), SJIS))
        f.OutRep_Spell_RButton.Checked = True
        Assert.Equal("<top>th8_02.rpy,th8_04.rpy,<end>", File.ReadAllText(Export(f, "\fname,", "spell.txt"), SJIS))
    End Sub

    <Fact>
    Public Sub Export_WritesTheChosenCodeSet()
        Dim f = Open()
        f.OutRep_Story_RButton.Checked = True
        ' Index to code page: 0 is Shift_JIS (932), 1 is UTF-16 (1200), 2 is UTF-8 (65001), 3 is
        ' EUC-JP (51932); the expected bytes start with each encoding's preamble, so any byte
        ' order mark must be written too.
        For Each pair In {({0, 932}), ({1, 1200}), ({2, 65001}), ({3, 51932})}
            f.CodeSet_CBox.SelectedIndex = pair(0)
            Dim encoding = System.Text.Encoding.GetEncoding(pair(1))
            Dim expected = encoding.GetPreamble().Concat(encoding.GetBytes("<top>霊夢＆紫;咲夜＆レミリア;<end>"))
            Assert.Equal(expected, File.ReadAllBytes(Export(f, "\pchar;", pair(0) & ".txt")))
        Next
    End Sub

    <Fact>
    Public Sub Export_AsksBeforeOverwritingAndReportsAnOldFileThatCannotBeDeleted()
        Dim f = Open()
        Dim target = Path.Combine(Dir, "out", "t.html")
        File.WriteAllText(target, "old")
        ' "No" to the overwrite question leaves the old file, shows no completion message and
        ' re-enables the run button.
        Answers.Enqueue("No")
        Export(f, "\fname")
        Assert.Equal("old", File.ReadAllText(target))
        Assert.True(f.Run_Button.Enabled)
        Answers.Enqueue("Yes")
        Export(f, "\fname")
        Dim table = "<top>th8_01.rpyth8_02.rpyth8_03.rpyth8_04.rpy<end>"
        Assert.Equal(table, File.ReadAllText(target, SJIS))
        Dim question = target & "は既に存在します" & vbCrLf & "上書きしますか？"
        Assert.Equal({question, question, "出力処理が完了しました"}, Said)
        ' Pinning makes deleting the old file fail, so after "Yes" the fifth message reports the
        ' failure and the file keeps the previous table.
        Pin(target)
        Answers.Enqueue("Yes")
        Export(f, "\fname")
        Assert.Equal(5, Said.Count)
        Assert.StartsWith("出力処理に失敗しました", Said(4))
        Assert.Equal(table, File.ReadAllText(target, SJIS))
        Assert.True(f.Run_Button.Enabled)
    End Sub

    <Fact>
    Public Sub Export_RefusesAnEmptyFileName()
        Dim f = Open()
        ' An empty name is refused before anything is written, so out/ stays empty.
        Export(f, "\fname", "")
        Assert.Equal({"出力ファイル名が設定されていません"}, Said)
        Assert.Empty(Directory.GetFiles(Path.Combine(Dir, "out")))
    End Sub

    <Fact>
    Public Sub Export_ReportsAndSkipsAReplayThatCannotBeRead()
        Dim f = Open()
        File.WriteAllText(Replay("th8_02.rpy"), "スコア" & vbTab & vbTab & "many" & vbCrLf, SJIS)
        File.Delete(Replay("th8_03.rpy"))
        ' The broken th8_02 and the missing th8_03 are each reported, in list order, then skipped,
        ' and the completion message makes the third dialog.
        Assert.Equal("<top>th8_01.rpy;th8_04.rpy;<end>", File.ReadAllText(Export(f, "\fname;"), SJIS))
        Assert.Equal(3, Said.Count)
        Assert.Contains("の状態が疑わしいです", Said(0))
        Assert.Contains("の存在が疑わしいです", Said(1))
    End Sub

    <Fact>
    Public Sub OutFolder_IsChosenInItsDialogAndKeptOnCancel()
        Dim f = Open()
        f.OutFolder_FBDialog.SelectedPath = Path.Combine(Dir, "style")
        Answers.Enqueue("OK")
        f.OutFolder_Button.PerformClick()
        Assert.Equal(Path.Combine(Dir, "style"), f.OutFolderPath_Label.Text)
        Answers.Enqueue("Cancel")
        f.OutFolder_Button.PerformClick()
        ' Cancel keeps the folder chosen before and then shows a cancel notice.
        Assert.Equal(Path.Combine(Dir, "style"), f.OutFolderPath_Label.Text)
        Assert.Equal("キャンセルしました", Said.Last())
        Export(f, "\fname")
        Assert.True(File.Exists(Path.Combine(Dir, "style", "t.html")))
    End Sub

    <Fact>
    Public Sub OutFileName_IsCleanedOnLeavingTheBox()
        Dim f = Open()
        ' Leaving the box strips the outer spaces and each of \ / : , ; * ? < > | and the double
        ' quote written as "" in the literal.
        f.OutFileName_TBox.Text = " a\b/c:d,e;f*g?h<i>j|k""l.txt "
        Raise(f.OutFileName_TBox, "OnLeave", EventArgs.Empty)
        Assert.Equal("abcdefghijkl.txt", f.OutFileName_TBox.Text)
    End Sub
End Class

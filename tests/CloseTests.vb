''' <summary>Job 12: closing saves the settings to config.ini.</summary>
Public Class CloseTests
    Inherits Harness

    <Fact>
    Public Sub Close_SavesEverySettingForTheNextStart()
        ' Open writes config.ini naming replay/ and out/ and shows the form, so the changes made
        ' below reach config.ini only when Close saves them.
        Dim f = Open()
        f.OutFileName_TBox.Text = "表.html"
        f.OutCode_Top_CBox.Checked = False
        f.OutCode_Loop_CBox.Checked = False
        f.OutRep_Spell_RButton.Checked = True
        f.AutoExtension_Off_CBox.Checked = True
        f.Close()
        ' No dialog is shown, so a close whose save succeeds asks nothing.
        Assert.Empty(Said)
        ' Show skips writing config.ini, so the new form reads back only what the close saved.
        Dim g = Show()
        Assert.Equal(Path.Combine(Dir, "replay"), g.RepFolderPath_Label.Text)
        Assert.Equal(Path.Combine(Dir, "out"), g.OutFolderPath_Label.Text)
        Assert.Equal("表.html", g.OutFileName_TBox.Text)
        ' End was never touched here and returns checked, while Top and Loop return unchecked as
        ' set.
        Assert.Equal({False, True, False}, {g.OutCode_Top_CBox.Checked, g.OutCode_End_CBox.Checked, g.OutCode_Loop_CBox.Checked})
        Assert.True(g.OutRep_Spell_RButton.Checked)
        Assert.True(g.AutoExtension_Off_CBox.Checked)
        Assert.Equal(4, g.FileList_LView.Items.Count)
    End Sub

    <Fact>
    Public Sub ReadOnlyConfig_IsReportedAndNoCancelsTheClose()
        Dim f = Open()
        Dim saved = File.ReadAllText("config.ini")
        File.SetAttributes("config.ini", FileAttributes.ReadOnly)
        ' With config.ini read-only, the first answer dismisses the report and the second answers
        ' the question whether to quit without saving; "No" keeps the form open.
        Answers.Enqueue("OK")
        Answers.Enqueue("No")
        f.Close()
        Assert.Equal({"config.iniは読み取り専用属性に設定されています", "設定を保存せずに終了しますか？"}, Said)
        Assert.False(f.IsDisposed)
        Answers.Enqueue("OK")
        ' "Yes" lets the form close, and config.ini keeps the text it had before, since nothing
        ' could be written.
        Answers.Enqueue("Yes")
        f.Close()
        Assert.True(f.IsDisposed)
        Assert.Equal(saved, File.ReadAllText("config.ini"))
    End Sub

    <Fact>
    Public Sub Close_IsRefusedWhileAnExportRuns()
        Dim f = Open()
        ' OnDialog runs before the completion message is answered, while the export handler is
        ' still running, so this Close request must be refused.
        OnDialog = Sub(text) f.Close()
        f.Run_Button.PerformClick()
        ' Only the completion message appears, so the refused close shows no dialog of its own.
        Assert.Equal({"出力処理が完了しました"}, Said)
        Assert.False(f.IsDisposed)
        f.Close()
        Assert.True(f.IsDisposed)
    End Sub
End Class

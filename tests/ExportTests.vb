''' <summary>Jobs 7, 8 and 11: the output folder, the export and the output file name.</summary>
Public Class ExportTests
    Inherits Harness

    ''' <summary>Fills the code boxes, names the output file and presses the run button; returns the file's path.</summary>
    Private Function Export(ByVal f As Form1, ByVal LoopCode As String, Optional ByVal Name As String = "t.html") As String
        f.Top_TBox.Text = "<top>"
        f.Loop_TBox.Text = LoopCode
        f.End_TBox.Text = "<end>"
        f.OutFileName_TBox.Text = Name
        f.Run_Button.PerformClick()
        Return Path.Combine(Dir, "out", Name)
    End Function

    <Fact>
    Public Sub Export_WritesStartLoopAndEndInsideTheOutputFolder()
        Dim f = Open()
        Dim target = Export(f, "[\fname]")
        Assert.Equal("<top>[th8_01.rpy][th8_02.rpy][th8_03.rpy][th8_04.rpy]<end>", File.ReadAllText(target, SJIS))
        Assert.Equal({"出力処理が完了しました"}, Said)
        Assert.True(f.Run_Button.Enabled)
    End Sub

    <Fact>
    Public Sub Export_ReplacesEveryMacro()
        Dim f = Open()
        Dim lines = File.ReadAllLines(Export(f, "\lcnt|\pname|\pmode|\pdate|\pday|\ptime|\pchar|\pscore2|\pscore|\pdef|\pcard|\pcno2|\pcno|" &
                                             "\pcname|\pend|\pcore|\pmiss|\pbomb|\pfps|\phuman|\pver|\fname|\fpath|\today" & vbCrLf), SJIS)
        Assert.Equal("<top>1|ALICE|Story/Practice Mode|2005/08/14|2005/08/14|15:32|霊夢＆紫|123,456,780|123456780|Normal|6A|||" &
                     "|6A|Story/Practice Mode [6A]|3|5|0.52%|65.21%|1.00d|th8_01.rpy|" & Path.Combine(Dir, "replay", "th8_01.rpy") & "|" & Today, lines(0))
        Assert.Equal("2|MARISA|SpellCard Practice|2005/09/01|2005/09/01|21:05|魔理沙＆アリス|98,765,430|98765430|Last Word|No.210 夜符「長い夜明け」|210|No.210|" &
                     "夜符「長い夜明け」||No.210 夜符「長い夜明け」|0|0|1.20%|48.50%|1.00d|th8_02.rpy|" & Path.Combine(Dir, "replay", "th8_02.rpy") & "|" & Today, lines(1))
        Assert.StartsWith("3|SAKUYA|Extra Mode|2005/05/20|2005/05/20|09:10|咲夜＆レミリア|45,000,000|45000000|Extra|Extra|||" &
                          "|Extra|Extra Mode [Extra]|12|7|3.75%||0.03|", lines(2))
        Assert.StartsWith("4|YOUMU|SpellCard Practice|2005/04/30|2005/04/30|23:59|妖夢＆幽々子|3,200,000|3200000|Hard|No.035 蛍符「小さな星」|035|No.035|", lines(3))
        Assert.Equal("<end>", lines(4))
    End Sub
End Class

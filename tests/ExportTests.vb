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
End Class

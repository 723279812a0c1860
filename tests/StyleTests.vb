''' <summary>Jobs 9 and 10: saving the code boxes as style/mystyle.rts and loading a style from the list.</summary>
Public Class StyleTests
    Inherits Harness

    <Fact>
    Public Sub Save_WritesMyStyleThatTheNextStartLoads()
        Dim f = Open()
        f.Top_TBox.Text = "<table>" & vbCrLf & "<tr><th>名前</th></tr>"
        f.Loop_TBox.Text = "<tr><td>\pname</td></tr>"
        f.End_TBox.Text = "</table>"
        ' Save writes style/mystyle.rts without any dialog.
        f.Save_Button.PerformClick()
        Assert.True(File.Exists(Path.Combine(Dir, "style", "mystyle.rts")))
        Assert.Empty(Said)
        ' A new form fills its boxes from mystyle.rts, while Style_CBox lists only table_html.rts,
        ' so mystyle.rts is not offered in the list.
        Dim g = Show()
        Assert.Equal(f.Top_TBox.Text, g.Top_TBox.Text)
        Assert.Equal(f.Loop_TBox.Text, g.Loop_TBox.Text)
        Assert.Equal(f.End_TBox.Text, g.End_TBox.Text)
        Assert.Equal({"table_html.rts"}, g.Style_CBox.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub ChosenStyle_FillsTheBoxesAndSetsTheExtension()
        Dim f = Open(Setting("OutFileName", "table.txt"))
        ' Choosing table_html.rts shows one dialog, fills the three boxes and turns the name's
        ' ".txt" into ".html".
        f.Style_CBox.SelectedIndex = 0
        Assert.Equal(1, Said.Count)
        Assert.Equal("<table>", f.Top_TBox.Text)
        Assert.Equal("<tr><td>\lcnt</td><td>\pname</td><td>\pchar</td><td>\pscore2</td><td>\pdef</td><td>\pcore</td></tr>", f.Loop_TBox.Text)
        Assert.Equal("</table>", f.End_TBox.Text)
        Assert.Equal("table.html", f.OutFileName_TBox.Text)
    End Sub

    <Fact>
    Public Sub AStyleThatCannotBeOpened_IsReported()
        Dim f = Open()
        ' FileShare.None keeps the style from being opened while it is selected, and the third
        ' dialog reports that the style file could not be read.
        Using File.Open(Path.Combine(Dir, "style", "table_html.rts"), FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            f.Style_CBox.SelectedIndex = 0
        End Using
        Assert.Equal(3, Said.Count)
        Assert.Equal("スタイルファイルの読み込みに失敗しました", Said(2))
    End Sub
End Class

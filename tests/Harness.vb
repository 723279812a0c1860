''' <summary>
''' Each test gets a fresh working directory holding replay/ (a copy of stubs/replay), style/ and
''' out/, with Form1 shown in it; message boxes and folder dialogs are answered by a timer.
''' </summary>
Public MustInherit Class Harness
    Implements IDisposable

    Protected ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "th8rtm-" & Guid.NewGuid().ToString("N"))
    ''' <summary>The text of every dialog shown, in order.</summary>
    Protected ReadOnly Said As New List(Of String)
    ''' <summary>The buttons to press, in order; with none left the first button is pressed.</summary>
    Protected ReadOnly Answers As New Queue(Of String)
    ''' <summary>Run with each dialog's text before it is answered, where a test sets it.</summary>
    Protected OnDialog As Action(Of String)
    Private WithEvents Clicker As New Timer With {.Interval = 20}
    Private ReadOnly Home As String = Environment.CurrentDirectory
    Private ReadOnly Pinned As New List(Of String)
    Protected Shared ReadOnly SJIS As Encoding = Encoding.GetEncoding(932)

    Protected Sub New()
        Directory.CreateDirectory(Path.Combine(Dir, "out"))
        For Each folder In {"replay", "style"}
            Directory.CreateDirectory(Path.Combine(Dir, folder))
            For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, folder))
                File.Copy(f, Path.Combine(Dir, folder, Path.GetFileName(f)))
            Next
        Next
        Environment.CurrentDirectory = Dir
        Clicker.Start()
    End Sub

    ''' <summary>The path of a file in the working directory's replay/.</summary>
    Protected Function Replay(ByVal Name As String) As String
        Return Path.Combine(Dir, "replay", Name)
    End Function

    ''' <summary>Makes a file that cannot be deleted (immutable) until the test ends, as a file that another program holds open on Windows.</summary>
    Protected Sub Pin(ByVal FilePath As String)
        Process.Start("chattr", "+i """ & FilePath & """").WaitForExit()
        Pinned.Add(FilePath)
    End Sub

    ''' <summary>A config.ini line as Form1_Closing writes it.</summary>
    Protected Shared Function Setting(ByVal Name As String, ByVal Value As String) As String
        Return "[" & Name.PadRight(15) & "]`" & Value
    End Function

    ''' <summary>Writes config.ini (replay/ and out/ of the working directory, then the lines given) and shows Form1.</summary>
    Protected Function Open(ByVal ParamArray Lines() As String) As Form1
        File.WriteAllLines("config.ini", {Setting("RepFolderPath", Path.Combine(Dir, "replay")),
                                          Setting("OutFolderPath", Path.Combine(Dir, "out"))}.Concat(Lines), SJIS)
        Return Show()
    End Function

    Protected Function Show() As Form1
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>One column of the replay list, in list order.</summary>
    Protected Shared Function Column(ByVal f As Form1, ByVal Index As Integer) As String()
        Return f.FileList_LView.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(Index).Text).ToArray()
    End Function

    ''' <summary>Names of the listed replays, in list order.</summary>
    Protected Shared Function Listed(ByVal f As Form1) As String()
        Return Column(f, 0)
    End Function

    ''' <summary>Raises a control's event the way Windows Forms does, through its protected On... method.</summary>
    Protected Shared Sub Raise(ByVal Target As Control, ByVal Name As String, ByVal e As EventArgs)
        Target.GetType().GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(Target, {e})
    End Sub

    Private Sub Clicker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clicker.Tick
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToList()
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            Said.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
            OnDialog?.Invoke(Said.Last())
            Dim buttons = f.Controls.OfType(Of Button).ToList()
            Dim wanted = If(Answers.Count > 0, Answers.Dequeue(), buttons(0).Text)
            buttons.First(Function(b) b.Text = wanted).PerformClick()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clicker.Stop()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Environment.CurrentDirectory = Home
        For Each f In Pinned
            Process.Start("chattr", "-i """ & f & """").WaitForExit()
        Next
        For Each f In Directory.GetFiles(Dir, "*", SearchOption.AllDirectories)
            File.SetAttributes(f, FileAttributes.Normal)
        Next
        Directory.Delete(Dir, True)
    End Sub
End Class

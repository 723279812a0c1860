' Handles the settings and list-menu actions of the main form: choosing the replay and output
' folders, saving the three output-code text boxes to style/mystyle.rts, loading style and config
' files back into the controls, and removing, deleting or sorting entries of the replay list. Each
' saved line carries a fixed-width tag plus a backtick before its text, and ReadFile strips that
' prefix by position, so within a file type the tags written and the tags matched must keep their
' length. Remove and Delete bracket their work with [Using](False) and [Using](True) and disable
' the Remove, Delete and All Clear items once the list is empty. FileWriter writes text to disk,
' and ListViewItemComparer orders list items by one column, flipping direction when the same
' column is chosen twice.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
    ' [ListViewItemComparerクラス]
    ' プログラムファイル＞Microsoft Visual Studio 2005＞Common＞Tools
    ' Utility classes to sort List View columns.htm に記載の
    ' ユーティリティを改変
    '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%

#Region " 設定保存とその補佐・各コントロール制御等のメイン処理 "
    '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
    ' 設定の保存と読み込み・各種ボタンの制御等のメイン処理です
    '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
#Region " マスタフォルダ・出力フォルダ選択ボタンクリック "
    ''' <summary>
    ''' The Browse button and the Get File menu item both go through RepFolderSelect, which also
    ''' reloads the list from the chosen folder.
    ''' </summary>
    Private Sub RepFolderPath_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepFolderPath_Button.Click
        RepFolderSelect()
    End Sub
    ''' <summary>
    ''' Stores the chosen output folder in OutFolderPath and shows it; a dialog result other than OK
    ''' or Cancel changes nothing.
    ''' </summary>
    Private Sub OutFolder_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutFolder_Button.Click
        Dim dr As DialogResult
        dr = OutFolder_FBDialog.ShowDialog()
        If dr = DialogResult.OK Then
            OutFolderPath = OutFolder_FBDialog.SelectedPath
            OutFolderPath_Label.Text = OutFolderPath
        ElseIf dr = DialogResult.Cancel Then
            ' Passing Nothing as the style gives style value zero, a plain OK-only box.
            MsgBox("キャンセルしました", Nothing, "東方永夜抄 ReplayTable Maker")
        End If
    End Sub
#End Region

#Region " 設定保存 "
    ''' <summary>
    ''' Writes the Top, Loop and End text boxes to style/mystyle.rts, relative to the working
    ''' directory. The old file is deleted first instead of being overwritten, and a read-only file
    ''' stops the save with a message. The Finally re-enables the button and calls [Using](True) on
    ''' every path, including after an exception.
    ''' </summary>
    Private Sub Save_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Button.Click
        Try
            [Using](False)
            Info_Label.Text = "設定を保存中です"
            ' DoEvents lets the status label repaint before the file work holds the UI thread.
            Application.DoEvents()

            ' Stays False only when an existing mystyle.rts has the read-only bit; every other
            ' branch sets it True.
            Dim Can_Write As Boolean = False
            'ストックデータの書き出し
            If FolderExist("style") Then
                '⇒あったらstyleファイルのread-only属性チェック
                If FileExist("style/mystyle.rts") Then
                    'ある場合
                    If ReadOnlyType("style/mystyle.rts") = False Then
                        '削除可能な場合
                        System.IO.File.Delete("style/mystyle.rts")
                        ' Removing the old file means an appending writer, such as
                        ' FileWriter.Ini_Writer, starts from an empty file instead of adding to
                        ' the previous style.
                        Can_Write = True
                    Else
                        '削除不可能な場合
                        Can_Write = False
                    End If
                Else
                    'ない場合は新規で書き込み
                    Can_Write = True
                End If
            Else
                '⇒無い場合はフォルダ生成しstyle書き出し
                System.IO.Directory.CreateDirectory("style")
                Can_Write = True
            End If

            If Can_Write Then
                ' Every line of every box becomes one tagged line, e.g. a Top line "<html>  " is
                ' written as "[Top ]`<html>". An empty box contributes no lines, so it stays empty
                ' when the file is loaded again.
                Dim er As Integer
                Dim All_Data As String = ""
                For er = 0 To Top_TBox.Lines.Length - 1
                    Dim S_Data As String = Top_TBox.Lines(er)
                    ' TrimEnd drops trailing spaces and tabs before saving; leading indentation is
                    ' kept.
                    S_Data = S_Data.TrimEnd
                    All_Data = All_Data & "[Top ]`" & S_Data & vbCrLf
                Next er
                For er = 0 To Loop_TBox.Lines.Length - 1
                    Dim S_Data As String = Loop_TBox.Lines(er)
                    S_Data = S_Data.TrimEnd
                    All_Data = All_Data & "[Loop]`" & S_Data & vbCrLf
                Next er
                For er = 0 To End_TBox.Lines.Length - 1
                    Dim S_Data As String = End_TBox.Lines(er)
                    S_Data = S_Data.TrimEnd
                    All_Data = All_Data & "[End ]`" & S_Data & vbCrLf
                Next er
                ' FileWriter.Ini_Writer ends with PrintLine, which adds one more line break after
                ' the trailing CrLf; the resulting blank line matches no tag in ReadFile and is
                ' skipped.
                Writer.Ini_Writer(All_Data, "style/mystyle.rts")
                Info_Label.Text = "設定の保存が完了しました"
            Else
                'READ-ONLY属性ファイルありの場合は書き込みを中断
                MsgBox("mystyle.rtsは読み取り専用属性に設定されています", MsgBoxStyle.Critical, "東方永夜抄 ReplayTable Maker")
                Info_Label.Text = "設定の保存に失敗しました"
            End If
        Catch ex As Exception
            ' Exceptions from the delete, CreateDirectory or the attribute check land here and
            ' leave the failure text in the status label.
            MsgBox("設定の保存に失敗しました", MsgBoxStyle.Critical, "東方永夜抄 ReplayTable Maker")
            Info_Label.Text = "設定の保存に失敗しました"
        Finally
            Save_Button.Enabled = True
            [Using](True)
        End Try
    End Sub
#End Region

#Region " マスタフォルダー選択補佐 "
    ''' <summary>
    ''' Returns True after a folder is chosen and the list reloaded with files matching th8_*.rpy,
    ''' False on Cancel; for any other dialog result the function ends without a Return and so
    ''' yields the default False.
    ''' </summary>
    Private Function RepFolderSelect() As Boolean
        Dim dr As DialogResult
        dr = RepFolder_FBDialog.ShowDialog()
        If dr = DialogResult.OK Then
            RepFolderPath = RepFolder_FBDialog.SelectedPath
            RepFolderPath_Label.Text = RepFolderPath
            GetAllFiles(RepFolderPath, "th8_*.rpy")
            Return True
        ElseIf dr = DialogResult.Cancel Then
            MsgBox("キャンセルしました", Nothing, "東方永夜抄 ReplayTable Maker")
            Return False
        End If
    End Function
#End Region


    ''' <summary>
    ''' Replaces the three code boxes with the chosen style file after confirmation. The boxes are
    ''' cleared before the existence check, so a missing file leaves them empty. The path is the
    ''' combo text under the style folder.
    ''' </summary>
    Private Sub Style_CBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Style_CBox.SelectedIndexChanged
        ' Any answer but OK abandons the load and keeps the current code.
        If MsgBox("スタイルファイルを読み込もうとしています" & vbCrLf & "現在の出力コードは破棄されますが続行しますか？", MsgBoxStyle.OkCancel, "東方永夜抄 ReplayTable Maker") = MsgBoxResult.Ok Then
            Top_TBox.Clear()
            Loop_TBox.Clear()
            End_TBox.Clear()
            If System.IO.File.Exists("style/" & Style_CBox.Text) Then
                ' ReadFile reports its own exception in a message box, so a failed read shows that
                ' message and then this one.
                If ReadFile("style/" & Style_CBox.Text, "style") = False Then
                    MsgBox("スタイルファイルの読み込みに失敗しました", MsgBoxStyle.Critical, "東方永夜抄 ReplayTable Maker")
                End If
            Else
                MsgBox(Style_CBox.Text & "は存在しません", MsgBoxStyle.Critical, "東方永夜抄 ReplayTable Maker")
            End If
        Else
            MsgBox("読み込みを中断しました", MsgBoxStyle.Information, "東方永夜抄 ReplayTable Maker")
        End If
    End Sub
#End Region

#Region " 全消去およびその補佐 "
    Private Sub Reget_MItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reget_MItem.Click
        ' Rescans RepFolderPath with the same pattern RepFolderSelect uses, without showing the
        ' folder dialog.
        GetAllFiles(RepFolderPath & "/", "th8_*.rpy")
    End Sub
    Private Sub OutFileName_TBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles OutFileName_TBox.Leave
        ' Strips characters Windows forbids in file names, plus comma and semicolon, then trims;
        ' e.g. "a:b?.txt " becomes "ab.txt". Dots stay, so a typed extension survives.
        OutFileName_TBox.Text = OutFileName_TBox.Text.Replace("\", "").Replace("/", "").Replace(":", "").Replace(",", "").Replace(";", "").Replace("*", "").Replace("?", "").Replace("<", "").Replace(">", "").Replace("|", "").Replace("""", "").Trim
    End Sub
    Private Sub AllClear_MItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllClear_MItem.Click
        ' Empties the list, disables the menu items that act on entries, and resets every detail
        ' label to its underscore placeholder.
        FileList_LView.Items.Clear()
        Remove_MItem.Enabled = False
        Delete_MItem.Enabled = False
        AllClear_MItem.Enabled = False
        FileName_Label.Text = "_____________________"
        Date_Label.Text = "___________________________________________________________________"
        Spell_Label.Text = "___________________________________________________________________"
        PName_Label.Text = "_____________________"
        CharName_Label.Text = "_____________________"
        Mode_Label.Text = "_____________________"
        Score_Label.Text = "_____________________"
        Difficulty_Label.Text = "_____________________"
        Miss_Label.Text = "_____________________"
        Bomb_Label.Text = "_____________________"
        Fps_Label.Text = "_____________________"
        Human_Label.Text = "_____________________"
        Version_Label.Text = "_____________________"
    End Sub
#End Region

#Region " リプレイファイル取得とその補佐 "
    Private Sub GetFile_MItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetFile_MItem.Click
        RepFolderSelect()
    End Sub
    Private Sub Remove_MItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Remove_MItem.Click
        ' Removes the selected entries from the list only; the files on disk stay.
        If FileList_LView.SelectedItems.Count > 0 Then
            [Using](False)
            For I As Integer = 0 To FileList_LView.SelectedItems.Count - 1
                ' Removing an item also drops it from the selection, so the next selected item
                ' moves to position 0; the For bound is read once, so the loop runs the original
                ' selection count. Example: selected indices 2, 5, 7 remove 2, then the former 5
                ' (now 4), then the former 7.
                FileList_LView.Items.RemoveAt(FileList_LView.SelectedIndices(0))
            Next
            If FileList_LView.Items.Count <= 0 Then
                Remove_MItem.Enabled = False
                Delete_MItem.Enabled = False
                AllClear_MItem.Enabled = False
            End If
        Else
            MsgBox("ファイルが選択されていません", Nothing, "東方永夜抄 ReplayTable Maker")
        End If
        [Using](True)
    End Sub
    Private Sub Delete_MItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Delete_MItem.Click
        ' Deletes the selected replay files from disk after one Yes/No confirmation listing their
        ' paths, removing each handled entry from the list. Read-only files, files whose delete
        ' throws, and missing files the user chooses to keep stay in the list and stay selected.
        If FileList_LView.SelectedItems.Count > 0 Then
            Application.DoEvents()
            [Using](False)
            Dim NameData As String = ""
            Dim count As Integer = 0
            Dim B_count As Integer = 0
            For I As Integer = 0 To FileList_LView.SelectedItems.Count - 1
                ' Column 13 holds the full file path; it is both shown here and used for the
                ' existence check and the delete.
                NameData = NameData & vbCrLf & FileList_LView.SelectedItems(I).SubItems(13).Text
            Next
            If MsgBox("以下のファイルをディスク上より削除しますか？(Y)/(N)" & vbCrLf & NameData, MsgBoxStyle.YesNo, "東方永夜抄 ReplayTable Maker") = MsgBoxResult.Yes Then
                ' count is the position, within the current selection, of the next entry to
                ' handle. A removed entry leaves the selection, so count stays put; a kept entry
                ' stays selected, so B_count (entries kept so far) moves count past it. Trace: A,
                ' B, C selected and A read-only: count becomes 1, B is deleted, the selection is
                ' now A, C, and count 1 points at C.
                For I As Integer = 0 To FileList_LView.SelectedItems.Count - 1
                    Dim _Path As String = FileList_LView.SelectedItems(count).SubItems(13).Text
                    If File.Exists(_Path) Then
                        '存在する場合のみ削除
                        If (FileAttributes.ReadOnly And File.GetAttributes(_Path)) = FileAttributes.ReadOnly Then
                            MsgBox("読み取り専用に設定されているため削除できません", MsgBoxStyle.Critical, "東方永夜抄 ReplayTable Maker")
                            B_count = B_count + 1
                            count = B_count
                        Else
                            Try
                                File.Delete(_Path)
                                ' The entry is removed only after File.Delete returns, so a
                                ' throwing delete leaves it in the list.
                                FileList_LView.Items.RemoveAt(FileList_LView.SelectedIndices(count))
                            Catch ex As Exception
                                ' A file that cannot be deleted is kept, like a read-only one.
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "東方永夜抄 ReplayTable Maker")
                                B_count = B_count + 1
                                count = B_count
                            End Try
                        End If

                    Else
                        ' Answering No keeps the entry in the list and the selection.
                        If MsgBox(_Path & vbCrLf & "上記のファイルは存在しません" & vbCrLf & "リストより削除しますか？", MsgBoxStyle.YesNo, "東方永夜抄 ReplayTable Maker") = MsgBoxResult.Yes Then
                            'はいの場合
                            FileList_LView.Items.RemoveAt(FileList_LView.SelectedIndices(count))
                        Else
                            'いいえの場合
                            B_count = B_count + 1
                            count = B_count
                        End If
                    End If
                Next
            Else
                MsgBox("削除を中止しました", Nothing, "東方永夜抄 ReplayTable Maker")
            End If

        Else
            MsgBox("ファイルが選択されていません", Nothing, "東方永夜抄 ReplayTable Maker")
        End If
        If FileList_LView.Items.Count <= 0 Then
            Remove_MItem.Enabled = False
            Delete_MItem.Enabled = False
            AllClear_MItem.Enabled = False
        End If
        [Using](True)
    End Sub
    ''' <summary>
    ''' Column is untyped, so it arrives as Object and is converted on assignment. ListView.Sort
    ''' orders items through the view's ListViewItemSorter; with a ListViewItemComparer, choosing
    ''' the same column again flips between ascending and descending.
    ''' </summary>
    Private Sub SortList(ByVal Column)
        listViewItemSorter.Column = Column
        FileList_LView.Sort()
    End Sub
    Private Sub Sort_FileName_MItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sort_FileName_MItem.Click
        ' The sort menu items map to columns 0 through 12 in this order; column 13, the file path,
        ' has no sort item.
        SortList(0)
    End Sub
    Private Sub Sort_PlayerName_MItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sort_PlayerName_MItem.Click
        SortList(1)
    End Sub
    Private Sub Sort_Date_MItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sort_Date_MItem.Click
        SortList(2)
    End Sub
    Private Sub Sort_Char_MItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sort_Char_MItem.Click
        SortList(3)
    End Sub
    Private Sub Mode_MItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mode_MItem.Click
        SortList(4)
    End Sub
    Private Sub Sort_Score_MItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sort_Score_MItem.Click
        SortList(5)
    End Sub
    Private Sub Sort_Difficulty_MItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sort_Difficulty_MItem.Click
        SortList(6)
    End Sub
    Private Sub Sort_Card_MItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sort_Card_MItem.Click
        SortList(7)
    End Sub
    Private Sub Sort_Miss_MItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sort_Miss_MItem.Click
        SortList(8)
    End Sub
    Private Sub Sort_Bomb_MItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sort_Bomb_MItem.Click
        SortList(9)
    End Sub
    Private Sub Sort_Fps_MItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sort_Fps_MItem.Click
        SortList(10)
    End Sub
    Private Sub Sort_Human_MItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sort_Human_MItem.Click
        SortList(11)
    End Sub
    Private Sub Sort_Version_MItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sort_Version_MItem.Click
        SortList(12)
    End Sub
#End Region

#Region " R/O属性・ファイル存在・フォルダ存在判定関数 "
    '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
    ' ファイルがreadonly属性になっているか調べる関数
    ' [エラーチェック]不明
    '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
    Private Function ReadOnlyType(ByVal FileName As String) As Boolean
        ' File.GetAttributes throws for a missing file, so Save_Button_Click calls FileExist
        ' before this check.
        Dim dt As Boolean = False
        If (FileAttributes.ReadOnly And File.GetAttributes(FileName)) = FileAttributes.ReadOnly Then
            dt = True
        Else
            dt = False
        End If
        Return dt
    End Function
    '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
    ' ファイルが存在するか調べる関数
    ' [エラーチェック]せず
    '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
    Private Function FileExist(ByVal FilePath As String) As Boolean
        ' Relative paths such as "style/mystyle.rts" resolve against the current working
        ' directory, not the executable's folder.
        Dim dt As Boolean = False
        If File.Exists(FilePath) Then
            dt = True
        Else
            dt = False
        End If
        Return dt
    End Function
    '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
    ' フォルダが存在するか調べる関数
    ' [エラーチェック]せず
    '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
    Private Function FolderExist(ByVal FolderPath As String) As Boolean
        Dim dt As Boolean = False
        ' Relative folder names like "style" resolve against the current working directory, as in
        ' FileExist.
        If Directory.Exists(FolderPath) Then
            dt = True
        Else
            dt = False
        End If
        Return dt



    End Function
#End Region

#Region " ファイル読み込み関数補佐 "
    '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
    '設定保存ファイルを開き、内容を照合し設定を復元していきます
    '引数：FileName・StyleData(Str)
    '戻値：StyleData(Str)
    '[エラーチェック]処理速度優先・power force
    '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
#Region " ファイルの読み込み "
    '[機能：プロファイルファイルを読み込む]
    Private Function ReadFile(ByVal FileName As String, ByVal ReadType As String) As Boolean
        ' Reads the file line by line in code page 932 (Shift_JIS) and applies each tagged line to
        ' controls: "config" restores folders, file name, check boxes and radio buttons, "style"
        ' appends text to the three code boxes and may change the output extension. Returns True
        ' only when the whole file is read without an exception; any other ReadType reads nothing
        ' and still returns True. The Finally closes the reader on every path.
        Dim sr As StreamReader = Nothing
        Dim RC As Boolean = False
        Try
            'スタイルの読み出し　存在チェックAlreadyCheck済みなので
            sr = New StreamReader(FileName, System.Text.Encoding.GetEncoding(932))
            '初期化
            Select Case ReadType
                Case "config"
                    Do While sr.Peek > -1
                        Dim Buff As String = sr.ReadLine
                        ' Only ItemName(0), the tag, is used; the value comes from Mid, so
                        ' backticks inside the value survive.
                        Dim ItemName() As String = Buff.Split("`")
                        ' Every config tag is 17 characters, e.g. "[OutFileName    ]"; with the
                        ' backtick that is 18, so the value starts at character 19. Mid gives ""
                        ' for a shorter line, and unknown tags or blank lines fall through the
                        ' Select unchanged.
                        Dim Item As String = Mid(Buff, 19)
                        Select Case ItemName(0)
                            Case "[RepFolderPath  ]"
                                RepFolderPath = Item
                                RepFolderPath_Label.Text = RepFolderPath
                            Case "[OutFolderPath  ]"
                                OutFolderPath = Item
                                OutFolderPath_Label.Text = OutFolderPath
                            Case "[OutFileName    ]"
                                OutFileName_TBox.Text = Item
                            Case "[OutCode_Top_YN ]"
                                ' Implicit String-to-Boolean conversion accepts "True", "False" or
                                ' numeric text; other text throws, the Catch reports it, and the
                                ' remaining lines are not read.
                                OutCode_Top_CBox.Checked = Item
                            Case "[OutCode_End_YN ]"
                                OutCode_End_CBox.Checked = Item
                            Case "[OutCode_Loop_YN]"
                                OutCode_Loop_CBox.Checked = Item
                            Case "[OutRepMode     ]"
                                ' Item is compared as a number: 1 checks OutRep_Spell_RButton, 2
                                ' OutRep_Story_RButton, any other number OutRep_All_RButton;
                                ' non-numeric text throws into the Catch.
                                If Item = 1 Then
                                    OutRep_Spell_RButton.Checked = True
                                ElseIf Item = 2 Then
                                    OutRep_Story_RButton.Checked = True
                                Else
                                    OutRep_All_RButton.Checked = True
                                End If
                            Case "[AutoExtension  ]"
                                ' 0 checks the Off box and any other number the On box.
                                If Item = 0 Then
                                    AutoExtension_Off_CBox.Checked = True
                                Else
                                    AutoExtension_On_CBox.Checked = True
                                End If
                        End Select
                    Loop
                Case "style"
                    Do While sr.Peek > -1
                        Dim Buff As String = sr.ReadLine
                        Dim ItemName() As String = Buff.Split("`")
                        ' A style tag plus backtick is 7 characters ("[Top ]`"), so Mid from 8
                        ' gives the stored text.
                        Dim Item As String = Mid(Buff, 8)
                        Select Case ItemName(0)
                            Case "[Top ]"
                                ' Lines are joined with CrLf, with none before the first,
                                ' rebuilding the multi-line text that was saved.
                                If Top_TBox.Text = "" Then
                                    Top_TBox.Text = Item
                                Else
                                    Top_TBox.Text = Top_TBox.Text & vbCrLf & Item
                                End If
                            Case "[Loop]"
                                If Loop_TBox.Text = "" Then
                                    Loop_TBox.Text = Item
                                Else
                                    Loop_TBox.Text = Loop_TBox.Text & vbCrLf & Item
                                End If
                            Case "[End ]"
                                If End_TBox.Text = "" Then
                                    End_TBox.Text = Item
                                Else
                                    End_TBox.Text = End_TBox.Text & vbCrLf & Item
                                End If
                        End Select
                    Loop
                    '[style]文字列の処理
                    '---------------------------------------------
                    If AutoExtension_On_CBox.Checked Then
                        Dim FN As String = System.IO.Path.GetFileNameWithoutExtension(FileName) '//拡張子抜き出し
                        Dim FN_Types() As String = FN.Split("_")
                        Dim FN_AutoEx As String = FN_Types(FN_Types.Length - 1)
                        Dim FN_TBox As String = System.IO.Path.GetFileNameWithoutExtension(OutFileName_TBox.Text)
                        Dim FN_TBoxType() As String = FN_TBox.Split(".")
                        Dim FN_TBox_FN As String = FN_TBoxType(0)
                        If FN_Types.Length > 1 Then
                            OutFileName_TBox.Text = FN_TBox_FN & "." & FN_AutoEx
                        End If
                    End If
            End Select
            RC = True
        Catch ex As Exception
            MsgBox(ex.Message, (Microsoft.VisualBasic.MsgBoxStyle.Critical Or Microsoft.VisualBasic.MsgBoxStyle.OkOnly), "東方永夜抄 ReplayTable Maker")
            RC = False
        Finally
            'ファイル閉じる
            If Not sr Is Nothing Then
                sr.Close()
            End If
        End Try
        Return RC
    End Function
#End Region
#End Region

End Class

''' <summary>
''' Writes text to files and reports failures in a message box instead of throwing, so callers carry
''' on after a failed write.
''' </summary>
Public Class FileWriter
#Region " Function & Sub "
    ''' <summary>
    ''' Appends Data and a line break to FileName through a VB file number, creating the file if
    ''' absent.
    ''' </summary>
    Public Sub Ini_Writer(ByVal Data As String, ByVal FileName As String)
        Dim FFN As Integer
        Dim FC As Boolean
        Try
            FFN = FreeFile()
            FileOpen(FFN, FileName, OpenMode.Append, OpenAccess.Default, OpenShare.Default)
            ' FC records that FileOpen succeeded, so FileClose runs only for a number that was
            ' opened.
            FC = True
            PrintLine(FFN, Data)
        Catch ex As Exception
            MsgBox(FileName & "が正常生成されませんでした" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "東方永夜抄 ReplayTable Maker")
        Finally
            'ファイルをクローズする
            If FC = True Then
                FileClose(FFN)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Writes Data with no added line break, in the given code page, appending or overwriting
    ''' according to AppendMode.
    ''' </summary>
    Public Sub OutText(ByVal FileNameData As String, ByVal Data As String, ByVal AppendMode As Boolean, ByVal CodeSet As Integer)
        Dim sw As System.IO.StreamWriter = Nothing
        Try
            sw = New System.IO.StreamWriter(FileNameData, AppendMode, System.Text.Encoding.GetEncoding(CodeSet))
            sw.Write(Data)
            sw.Close()
        Catch ex As Exception
            MsgBox("ログファイルが正常生成されませんでした" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "東方永夜抄 ReplayTable Maker")
        Finally
            If Not sw Is Nothing Then
                sw.Close()
            End If
        End Try
    End Sub
#End Region
End Class

''' <summary>
''' Orders ListView items by the text of one subitem, read as a string, number or date according to
''' the comparer mode.
''' </summary>
Public Class ListViewItemComparer
    Implements IComparer

    Private _column As Integer
    Private _order As SortOrder
    ''' <summary>
    ''' Mode used when no per-column entry applies; Compare overwrites it from _columnModes, so
    ''' after a sort it holds the last column's mode.
    ''' </summary>
    Private _mode As ComparerMode
    ''' <summary>
    ''' Optional per-column modes indexed by column number; columns beyond its length use _mode.
    ''' </summary>
    Private _columnModes() As ComparerMode

    Public Enum ComparerMode
        [String]
        [Integer]
        [Long]
        [Double]
        [DateTime]
    End Enum

    ''' <summary>
    ''' Setting the current column again flips Ascending and Descending; None stays None. Switching
    ''' to another column keeps the current order: column 3 descending, then column 5, sorts 5
    ''' descending.
    ''' </summary>
    Public Property Column() As Integer
        Set(ByVal Value As Integer)
            If _column = Value Then
                If _order = SortOrder.Ascending Then
                    _order = SortOrder.Descending
                ElseIf _order = SortOrder.Descending Then
                    _order = SortOrder.Ascending
                End If
            End If
            _column = Value
        End Set
        Get
            Return _column
        End Get
    End Property

    Public Property Order() As SortOrder
        Set(ByVal Value As SortOrder)
            _order = Value
        End Set
        Get
            Return _order
        End Get
    End Property

    Public Property Mode() As ComparerMode
        Set(ByVal Value As ComparerMode)
            _mode = Value
        End Set
        Get
            Return _mode
        End Get
    End Property

    Public WriteOnly Property ColumnModes() As ComparerMode()
        Set(ByVal Value As ComparerMode())
            _columnModes = Value
        End Set
    End Property

    Public Sub New(
            ByVal col As Integer,
            ByVal ord As SortOrder,
            ByVal cmod As ComparerMode)
        ' Sets the column without going through the property, so no direction flip happens here.
        _column = col
        _order = ord
        _mode = cmod
    End Sub

    ''' <summary>
    ''' Defaults: column 0, ascending, plain string comparison.
    ''' </summary>
    Public Sub New()
        _column = 0
        _order = SortOrder.Ascending
        _mode = ComparerMode.String
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
            Implements IComparer.Compare

        Dim result As Double = 0
        Dim listX As ListViewItem
        Dim listY As ListViewItem

        listX = CType(x, ListViewItem)
        listY = CType(y, ListViewItem)

        ' The per-column mode is copied into _mode before every comparison, so it wins over the
        ' Mode property.
        If Not _columnModes Is Nothing AndAlso _column < _columnModes.Length Then
            _mode = _columnModes(_column)
        End If

        Select Case _mode
            Case ComparerMode.String
                ' String.Compare is culture-sensitive and character by character, so "12" sorts
                ' before "3"; Integer mode gives 12 - 3 = 9, clamped to 1, so "3" comes first
                ' ascending.
                result = String.Compare(
                    listX.SubItems(_column).Text,
                    listY.SubItems(_column).Text)

            Case ComparerMode.Integer
                ' Parse throws on text that is not a number, such as an empty cell, and the
                ' exception leaves Compare.
                result = Integer.Parse(
                    listX.SubItems(_column).Text) - _
                    Integer.Parse(listY.SubItems(_column).Text)

            Case ComparerMode.Long
                result = Long.Parse(
                    listX.SubItems(_column).Text) - _
                    Long.Parse(listY.SubItems(_column).Text)

            Case ComparerMode.Double
                result = Double.Parse(
                    listX.SubItems(_column).Text) - _
                    Double.Parse(listY.SubItems(_column).Text)

            Case ComparerMode.DateTime
                result = DateTime.Compare(
                    DateTime.Parse(listX.SubItems(_column).Text),
                    DateTime.Parse(listY.SubItems(_column).Text))
        End Select

        ' The Double result is clamped to -1, 0 or 1, which keeps the negation below symmetric; it
        ' is converted to Integer on return.
        If result > 0 Then
            result = 1
        ElseIf result < 0 Then
            result = -1
        End If

        ' Descending negates the result; None makes every pair equal, leaving the order to the
        ' sort itself.
        If _order = SortOrder.Descending Then
            result = -result
        ElseIf _order = SortOrder.None Then
            result = 0
        End If

        Return result

    End Function
End Class ' ListViewItemComparer

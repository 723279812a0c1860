' Loads replay files from a folder into a sortable list view, previews the selected replay, and
' writes a text report by filling template placeholders with values parsed from each listed
' replay. Startup reads saved settings and a default style, then finds the replay folder. It tries
' the configured path, then a fixed install path, then asks the user. GetAllFiles turns each file
' into a 14-field tab-separated row through GetReplayFileDetail. Run_Button_Click parses every
' listed file again by the full path kept in column 13 and writes header, per-replay and footer
' text through Writer.OutText. [Using] locks the inputs and the FormCloseEnabled flag around that
' run, and the Closing handler reads that flag before saving settings back to config.ini.
Imports System.IO
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows Forms expects a single-threaded apartment, and visual styles must be enabled before
    ''' Run creates the first control for them to take effect.
    ''' </summary>
    <System.STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.EnableVisualStyles()
        System.Windows.Forms.Application.Run(New Form1())
    End Sub

    ''' <summary>
    ''' メインフォームの初期設定
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ListViewのソート機能を有効にする
        AddHandler FileList_LView.ColumnClick, AddressOf FileList_LView_ColumnClick

        ' ListViewItemSorterを作成する
        listViewItemSorter = New ListViewItemComparer()
        ' Each entry sets the comparison type for the column with the same index, so the 14
        ' entries must stay aligned with the 14 fields GetReplayFileDetail builds. Index 2 is the
        ' play-time text (DateTime) and 5 is the score (Long). Indexes 8 and 9 are the miss and
        ' bomb counts (Integer), and 10 and 11 are the two rates with percent signs stripped
        ' (Double).
        With listViewItemSorter
            ' ソート方法を決定するのに使うColumnModesを設定する
            ' 各要素が1列目から順に設定される
            .ColumnModes = New ListViewItemComparer.ComparerMode() _
                {ListViewItemComparer.ComparerMode.String, _
                 ListViewItemComparer.ComparerMode.String, _
                 ListViewItemComparer.ComparerMode.DateTime, _
                 ListViewItemComparer.ComparerMode.String, _
                 ListViewItemComparer.ComparerMode.String, _
                 ListViewItemComparer.ComparerMode.Long, _
                 ListViewItemComparer.ComparerMode.String, _
                 ListViewItemComparer.ComparerMode.String, _
                 ListViewItemComparer.ComparerMode.Integer, _
                 ListViewItemComparer.ComparerMode.Integer, _
                 ListViewItemComparer.ComparerMode.Double, _
                 ListViewItemComparer.ComparerMode.Double, _
                 ListViewItemComparer.ComparerMode.String, _
                 ListViewItemComparer.ComparerMode.String _
                 }

        End With

        '作成したComparerをListViewにセットする
        FileList_LView.ListViewItemSorter = listViewItemSorter


        ' ─────────────────────────────────────────────────────────────
        '多重起動をチェックする
        ' ─────────────────────────────────────────────────────────────
        If UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
            ' GetProcessesByName also returns this process, so an upper bound above 0 means at
            ' least one other instance with the same name is running. Startup stops before any
            ' settings are read.
            MsgBox("多重起動はできません。", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "東方永夜抄 ReplayTable Maker")
            ' Application.Exit returns to this handler, so Exit Sub is what keeps the remaining
            ' startup steps from running.
            Application.Exit()
            Exit Sub
        End If


        ' ─────────────────────────────────────────────────────────────
        ' iniファイルからの読み込み
        ' ─────────────────────────────────────────────────────────────
        If FileExist("config.ini") = True Then


            '-------------------------------
            'INIファイルからの読み込み
            '(INIファイルが適正でない場合はFalseを返すよう設定)
            If ReadFile("config.ini", "config") = False Then
                ' INIファイルが不正だった場合の警告表示
                MsgBox("config.iniの読み込みに失敗しました", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "東方永夜抄 ReplayTable Maker")
            End If
            '-------------------------------

        Else

            '例外：指定フォルダは存在するか？
            If FolderExist("C:\Program Files\上海アリス幻楽団\東方永夜抄\replay") = True Then
                'ある場合の処理
                RepFolderPath = "C:\Program Files\上海アリス幻楽団\東方永夜抄\replay"
                ' Used only when config.ini is missing. RepFolderPath is checked again below, so
                ' this becomes the folder the scan uses.
                RepFolderPath_Label.Text = RepFolderPath '設定されたパスを表示
            End If

        End If


        ' ─────────────────────────────────────────────────────────────
        ' リプレイファイルの読み込み
        ' ─────────────────────────────────────────────────────────────
        If FolderExist(RepFolderPath) = True Then

            'リストビューにすべてのリプレイを追加
            GetAllFiles(RepFolderPath, "th8_*.rpy")

        Else

            '例外：指定フォルダは存在するか？
            If FolderExist("C:\Program Files\上海アリス幻楽団\東方永夜抄\replay") = True Then
                'ある場合の処理
                RepFolderPath = "C:\Program Files\上海アリス幻楽団\東方永夜抄\replay"
                ' Reached when the configured folder no longer exists. The fixed install path
                ' replaces it, and the label is updated before the scan.
                RepFolderPath_Label.Text = RepFolderPath '設定されたパスを表示
                GetAllFiles(RepFolderPath, "th8_*.rpy")
            Else
                '存在しない場合の処理
                MsgBox("リプレイフォルダを指定してください", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "東方永夜抄 ReplayTable Maker")

                ' When RepFolderSelect returns False, the label says no replay folder is selected,
                ' and this method scans nothing in this branch.
                If RepFolderSelect() = False Then
                    RepFolderPath_Label.Text = "リプレイフォルダは選択されていません"
                End If
            End If

        End If

        ' ─────────────────────────────────────────────────────────────
        ' 出力先初期設定
        ' ─────────────────────────────────────────────────────────────
        If FolderExist(OutFolderPath) = False Or OutFolderPath = "" Then

            ' Or does not short-circuit, so both checks run. An output path that is not found or
            ' is empty falls back to the current user's desktop folder.
            OutFolderPath = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

            '描画
            OutFolderPath_Label.Text = OutFolderPath

        End If

        ' ─────────────────────────────────────────────────────────────
        'スタイルフォルダ探索
        ' ─────────────────────────────────────────────────────────────
        If FolderExist("style") = True Then
            ' mystyle.rts, if present, is loaded at startup as the active style and is left out of
            ' the combo box below.
            If FileExist("style/mystyle.rts") = True Then

                ' A False result only produces a warning, and startup carries on with the
                ' remaining steps.
                If ReadFile("style/mystyle.rts", "style") = False Then
                    MsgBox("mystyle.rtsの読み込みに失敗しました", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "東方永夜抄 ReplayTable Maker")
                End If

            End If

            ' GetFiles returns paths under the relative style folder, so what is found depends on
            ' the current working directory.
            Dim strStyleArray() As String = System.IO.Directory.GetFiles("style", "*.rts") 'rtsでぶっこ抜いてCBoxへ
            ' VB array sizes are upper bounds, so this holds Length + 1 slots and the last stays
            ' Nothing. For 3 style files, indices 0 to 3 exist but only 0 to 2 are filled.
            Dim strStyleName(strStyleArray.Length) As String

            For i As Integer = 0 To strStyleArray.Length - 1
                'プロパティ:フルパス --> 名前のみの処理
                strStyleName(i) = System.IO.Path.GetFileName(strStyleArray(i))
            Next i


            ' Stopping at Length - 2 skips that trailing Nothing slot. With 3 files this visits
            ' indices 0 to 2.
            For i As Integer = 0 To strStyleName.Length - 2
                ' The default style loaded above is excluded, so the combo box lists only the
                ' other style files, by file name without folder.
                If strStyleName(i) <> "mystyle.rts" Then
                    Style_CBox.Items.Add(strStyleName(i))
                End If
            Next

        End If

        ' ─────────────────────────────────────────────────────────────
        '文字コードの初期化
        ' ─────────────────────────────────────────────────────────────
        CodeSet_CBox.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' 閉じる時に設定ファイルを保存する
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' [Using](False) sets this flag to False for the length of an output run, so closing is
        ' refused with a beep until the run finishes.
        If FormCloseEnabled = False Then
            e.Cancel = True
            Beep()
            Exit Sub
        End If

        'イニファイル書き込み可能かを確認する
        Dim ini_writing As Boolean

        ' config.ini is deleted and rewritten rather than overwritten in place. A read-only file
        ' is left alone and ini_writing stays False, which leads to the prompt at the end.
        If FileExist("config.ini") = True Then
            If ReadOnlyType("config.ini") = False Then
                '読み取り専用じゃないなら削除
                File.Delete("config.ini")
                ini_writing = True
            Else
                ini_writing = False
            End If

        Else
            ini_writing = True
        End If

        ' The output-mode radio buttons are stored as 0 for all, 1 for spell card and 2 for any
        ' other choice. The auto-extension check box is stored as 1 or 0.
        Dim PrepTargetType As Integer
        Dim PrepAutoExtension As Integer

        If OutRep_All_RButton.Checked = True Then
            PrepTargetType = 0
        ElseIf OutRep_Spell_RButton.Checked = True Then
            PrepTargetType = 1
        Else : PrepTargetType = 2
        End If

        If AutoExtension_On_CBox.Checked = True Then
            PrepAutoExtension = 1
        Else
            PrepAutoExtension = 0
        End If

        If ini_writing = True Then

            Dim WriteDynamicText As String

            WriteDynamicText = ""
            ' Each setting is written as a bracketed, space-padded key, a backtick, then the
            ' value. Checked values concatenate as the text True or False, and the last entry has
            ' no trailing line break.
            WriteDynamicText += "[RepFolderPath  ]`" & RepFolderPath & vbCrLf
            WriteDynamicText += "[OutFolderPath  ]`" & OutFolderPath & vbCrLf
            WriteDynamicText += "[OutFileName    ]`" & OutFileName_TBox.Text & vbCrLf
            WriteDynamicText += "[OutCode_Top_YN ]`" & OutCode_Top_CBox.Checked & vbCrLf
            WriteDynamicText += "[OutCode_End_YN ]`" & OutCode_End_CBox.Checked & vbCrLf
            WriteDynamicText += "[OutCode_Loop_YN]`" & OutCode_Loop_CBox.Checked & vbCrLf
            WriteDynamicText += "[OutRepMode     ]`" & PrepTargetType & vbCrLf
            WriteDynamicText += "[AutoExtension  ]`" & PrepAutoExtension


            ' The whole text is handed over in one call. The handler then exits without
            ' cancelling, so the form closes.
            Writer.Ini_Writer(WriteDynamicText, "config.ini") '.ini書き込み

            '保存終了

            Exit Sub
        End If


        ' Reached only when config.ini exists and is read-only. The user can close without saving
        ' or keep the form open.
        MsgBox("config.iniは読み取り専用属性に設定されています", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "東方永夜抄 ReplayTable Maker")

        '読み取り専用だから書き込みを中断するか
        If MsgBox("設定を保存せずに終了しますか？", MsgBoxStyle.YesNo, "東方永夜抄 ReplayTable Maker") = MsgBoxResult.No Then

            '書き込みを中断する
            e.Cancel = True
            ' Answering No cancels the close. Answering Yes falls through, and the form closes
            ' without a new config.ini.
            Beep()
            Exit Sub

        End If
    End Sub

    ''' <summary>
    ''' リプレイファイルを解析して出力を開始します
    ''' </summary>
    Private Sub Run_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Run_Button.Click
        ' ─────────────────────────────────────────────────────────────
        ' 出力処理設定変数
        ' ─────────────────────────────────────────────────────────────
        Dim OutFilePath As String        '出力ファイルパス(フォルダパスの付随)

        ' ─────────────────────────────────────────────────────────────
        ' リプレイファイル解析用変数
        ' ─────────────────────────────────────────────────────────────
        Dim ReadFilePath As String       '対象ファイルパス

        ' ─────────────────────────────────────────────────────────────

        Dim PlayerName As String = ""    'プレイヤー名を保管する
        ' These per-replay values are declared outside the loop and reset for each file below.
        ' They are filled from label lines, then substituted into the loop template.
        Dim PlayCode As String = ""      '実行項目差定文字列
        Dim PlayDate As String = ""      '日本語式の年月日
        Dim PlayDay As String = ""       '日付
        Dim PlayTime As String = ""      '経過時間
        Dim CharName As String = ""

        ' Score is a Long so the parsed value can hold large scores and be formatted with group
        ' separators for \pscore2.
        Dim Score As Long = 0
        Dim Spell As String = ""
        Dim ScoreLevel As String = ""

        Dim Mode As String = ""
        Dim EndStage As String = ""

        Dim CardNo As String = ""
        Dim CardName As String = ""
        Dim CardCore As String = ""

        Dim MissCount As Integer = 0
        Dim BombCount As Integer = 0

        Dim FPS As String = ""          '処理落ちフレーム率
        Dim Human As String = ""        '人間率

        Dim PrepVersion As String = ""

        ' ─────────────────────────────────────────────────────────────
        ' 例外処理 文字列が設定されていない場合リターン
        ' ─────────────────────────────────────────────────────────────

        If OutFileName_TBox.Text = "" Then
            ' With no file name the output path would be only the folder plus a slash, so the run
            ' stops here, before the controls are locked.
            MsgBox("出力ファイル名が設定されていません", MsgBoxStyle.OkOnly + _
                   MsgBoxStyle.Exclamation, "東方永夜抄 ReplayTable Maker")
            '出力ファイル名を入力してください
            OutFileName_TBox.Focus()
            Exit Sub
        End If

        ' ─────────────────────────────────────────────────────────────
        '書き込み処理開始
        ' ─────────────────────────────────────────────────────────────

        '出力先のパスを設定する
        OutFilePath = OutFolderPath_Label.Text & "/" & OutFileName_TBox.Text.Trim
        ' Every exit after this point is inside the Try below, whose Finally calls [Using](True).
        [Using](False)    '連打防止
        ' ─────────────────────────────────────────────────────────────
        '後片付け/既にファイルがあるか確認
        ' ─────────────────────────────────────────────────────────────
            Dim ProgressCounter As Integer = 0

            Progress_PBar.Minimum = 0
            ' The counter is incremented before each file, so the bar reaches Maximum on the last
            ' item. It is reset once the loop ends.
            Progress_PBar.Maximum = FileList_LView.Items.Count

            Try
            '処理対象ファイルの有・無
            If FileExist(OutFilePath) = True Then

                '読み取り専用属性で無い場合
                If ReadOnlyType(OutFilePath) = False Then

                    ' Yes deletes the old file so the output starts fresh. No leaves it untouched
                    ' and returns.
                    Select Case MsgBox(OutFilePath & "は既に存在します" & vbCrLf & "上書きしますか？", _
                                       MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "東方永夜抄 ReplayTable Maker")

                        Case MsgBoxResult.Yes

                            File.Delete(OutFilePath)


                        Case MsgBoxResult.No

                            Exit Sub

                    End Select

                Else

                    MsgBox(OutFilePath & "は読み取り専用属性に設定されています", _
                           MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, _
                           "東方永夜抄 ReplayTable Maker")
                    Exit Sub

                End If
            End If

            '************************************************************************************************************************

                Dim EncodeValue As Integer

                ' Index 0, and any unexpected index, maps to code page 932 (Shift_JIS); 1, 2 and 3
                ' map to UTF-16 little-endian, UTF-8 and EUC-JP. The same number goes to every
                ' Writer.OutText call, so header, rows and footer share one encoding.
                Select Case CodeSet_CBox.SelectedIndex
                    Case 1
                        EncodeValue = 1200
                    Case 2
                        EncodeValue = 65001
                    Case 3
                        EncodeValue = 51932
                    Case Else 'SJISそのまま
                        EncodeValue = 932
                End Select


                '初回一度だけの操作
                If OutCode_Top_CBox.Checked = True Then
                    ' The header replaces \today, \now and \time with the current date, date-time
                    ' and time of day as text in the current culture. It is the only OutText call
                    ' here that passes False as the third argument.
                    Writer.OutText(OutFilePath, Top_TBox.Text.Replace("\today", Today).Replace _
                            ("\now", Now).Replace("\time", TimeOfDay), False, EncodeValue)
                End If

                '全体ファイル数を取得し、カウンターファイルにセットする
                Dim TargetFileCount As Integer = FileList_LView.Items.Count


                ' With the loop option unchecked, no replay rows are written and no completion
                ' message is shown; only the header and footer are produced.
                If OutCode_Loop_CBox.Checked = True Then
                    ' Files are visited in the list view's current item order, so a column sort
                    ' done beforehand sets the order of rows in the output.
                    For i As Integer = 0 To FileList_LView.Items.Count - 1 'LView行数に依存して動く(FC-1)
                        '***************************************************************************
                        Application.DoEvents() 'ボタン連打の判定を受け付ける
                        ProgressCounter += 1
                        Progress_PBar.Value = ProgressCounter
                        ' Column 13 holds the full path written by GetReplayFileDetail. The replay
                        ' is parsed again from disk rather than taken from the displayed columns.
                        ReadFilePath = FileList_LView.Items(i).SubItems(13).Text

                        Info_Label.Text = "出力中です　" & _
                                     " 全体( " & ProgressCounter & " / " & TargetFileCount & " )" & _
                                      Path.GetFileName(ReadFilePath)
                        '----------------------------------
                        'キャッシュの初期化

                        PlayerName = ""
                        ' Clearing every value per file matters because they live outside the
                        ' loop. A replay lacking some label line would otherwise inherit the
                        ' previous replay's value in its output row.
                        PlayCode = ""
                        PlayDate = ""
                        PlayDay = ""
                        PlayTime = ""

                        CharName = ""
                        ScoreLevel = ""
                        Score = 0
                        Spell = ""

                        Mode = ""
                        EndStage = ""

                        CardNo = ""
                        CardName = ""
                        CardCore = ""

                        MissCount = 0
                        BombCount = 0

                        FPS = ""
                        Human = ""

                        PrepVersion = ""

                        '----------------------------------
                        'ファイル操作
                        '--------

                        'ファイルが存在しない場合進行しない
                        If FileExist(ReadFilePath) = True Then

                            Dim sr As System.IO.StreamReader = Nothing
                            Try
                                ' Replay text is read as Shift_JIS (code page 932) whatever output
                                ' encoding was chosen.
                                sr = New System.IO.StreamReader(ReadFilePath, System.Text.Encoding.GetEncoding(932))

                                ' ─────────────────────────────────────────────────────────────
                                'スコアはタブ2つ
                                ' ─────────────────────────────────────────────────────────────

                                Do While (sr.Peek() > -1)
                                    ' Each line is split on tabs. The label is field 0 and its
                                    ' value is usually field 1, but score, difficulty and the
                                    ' human rate take field 2.
                                    Dim strLine As String = sr.ReadLine()
                                    Dim strArray() As String = strLine.Split(vbTab)    'オリジナルファイルを読む
                                    ' The player-name scan runs on every line from the last field
                                    ' backwards. If several fields end with the label, the
                                    ' rightmost one supplies the name from the field after it.
                                    For x As Integer = strArray.Length - 1 To 0 Step -1
                                        If strArray(x).EndsWith("プレイヤー名") Then
                                            PlayerName = strArray(x + 1).Trim() 'プレイヤー名
                                            Exit For
                                        End If
                                    Next
                                    ' Only field 0 is matched as a label. Lines with any other
                                    ' label are ignored apart from the player-name scan above.
                                    Select Case strArray(0)
                                        Case "プレイ時刻"
                                            PlayCode = strArray(1).Trim() 'フル出力
                                            ' The play-time value is split at spaces: for a value
                                            ' shaped as "<date> <time>", part 0 becomes PlayDate
                                            ' and PlayDay and part 1 becomes PlayTime. A value
                                            ' with no space makes index 1 throw, and the per-file
                                            ' Catch then skips the file.
                                            PlayDate = PlayCode.Split(" "c)(0) '解析して年月日時
                                            PlayDay = PlayDate '日付
                                            PlayTime = PlayCode.Split(" "c)(1)

                                        Case "キャラ名"
                                            CharName = strArray(1).Trim() 'キャラネーム

                                        Case "スコア"
                                            ' Non-numeric score text makes CLng throw, and the
                                            ' per-file Catch reports and skips the file.
                                            Score = CLng(strArray(2).Trim())

                                        Case "難易度"
                                            ScoreLevel = strArray(2).Trim() 'スコアレベル

                                        Case "カード名"
                                            ' Unless the Story option is chosen, the card value is
                                            ' split into a number part and a name part. With Story
                                            ' chosen, a file with this line is skipped.
                                            If OutRep_Story_RButton.Checked = False Then

                                                CardNo = strArray(1).Trim() 'スペルカード
                                                ' Mid is 1-based. For a card value "No.206 Name",
                                                ' CardCore is "No.206" (characters 1 to 6) and
                                                ' CardName is "Name" (from character 8, skipping
                                                ' character 7). \pcno2 later takes characters 4 to 6
                                                ' of CardCore, giving "206".
                                                CardCore = Mid(CardNo, 1, 6)
                                                CardName = Mid(CardNo, 8)
                                                Spell = CardNo
                                                Mode = "SpellCard Practice"

                                                '[Last Word]01～17
                                                For j As Integer = 206 To 222
                                                    ' Card numbers 206 through 222 overwrite the
                                                    ' difficulty with Last Word. This holds only if the
                                                    ' difficulty line came earlier in the file, since a
                                                    ' later difficulty line would replace it again.
                                                    If CardCore.StartsWith("No." & j) Then
                                                        ScoreLevel = "Last Word"
                                                        Exit For
                                                    End If
                                                Next

                                            Else
                                                ' Continue For leaves the Do loop and the inner Try
                                                ' together and moves to the next list row without
                                                ' writing one. The reader is closed first because
                                                ' this path reaches neither the Catch nor a Finally.
                                                sr.Close()
                                                Continue For
                                            End If

                                        Case "最終ステージ"
                                            ' Unless the Spell option is chosen, the final-stage
                                            ' value fills EndStage, the card fields and the mode
                                            ' text. With Spell chosen, the file is skipped in the
                                            ' same way as above.
                                            If OutRep_Spell_RButton.Checked = False Then

                                                ' Extra is recognised only if the difficulty line
                                                ' was read before this one. Otherwise ScoreLevel is
                                                ' still empty and the Story/Practice branch is
                                                ' taken.
                                                Select Case ScoreLevel
                                                    Case "Extra"
                                                        EndStage = "Extra"
                                                        Mode = "Extra Mode"
                                                        CardNo = strArray(1).Trim()
                                                        Spell = Mode & " [" & strArray(1).Trim() & "]"

                                                    Case Else
                                                        EndStage = strArray(1).Trim() 'スペルカード
                                                        Mode = "Story/Practice Mode"
                                                        CardNo = strArray(1).Trim()
                                                        Spell = Mode & " [" & strArray(1).Trim() & "]"

                                                End Select

                                            Else
                                                sr.Close()
                                                Continue For
                                            End If

                                        Case "ミス回数"
                                            MissCount = CInt(strArray(1).Trim()) 'ミス回数

                                        Case "ボム回数"
                                            BombCount = CInt(strArray(1).Trim()) 'ボム回数

                                        Case "処理落ち率"
                                            FPS = strArray(1).Trim() 'FPS

                                        Case "人間率"
                                            ' Only the human rate has its full-width percent sign
                                            ' converted to an ASCII one. The slowdown rate keeps
                                            ' its text as read.
                                            Human = strArray(2).Replace("％", "%").Trim() '人間率*1

                                        Case "ゲームのバージョン"
                                            PrepVersion = strArray(1).Trim()

                                    End Select
                                Loop

                                'テキストに出力
                                sr.Close()
                                ' Replacements run in order, so \pscore2 and \pcno2 are replaced
                                ' before \pscore and \pcno; the other way round, \pscore2 would
                                ' become the raw score followed by 2. \lcnt is the list row number
                                ' i + 1, so a skipped file leaves a gap in the numbering. \pscore2
                                ' uses N0, so 1234567 becomes 1,234,567 under comma group
                                ' separators.
                                Writer.OutText(OutFilePath, Loop_TBox.Text.Replace("\lcnt", (i + 1)).Replace("\today", Today).Replace _
                                        ("\now", Now).Replace("\time", TimeOfDay) _
                                        .Replace("\pname", PlayerName).Replace("\pmode", Mode).Replace("\pdate", PlayDate) _
                                        .Replace("\pday", PlayDay).Replace("\ptime", PlayTime) _
                                        .Replace("\pchar", CharName).Replace("\pscore2", Score.ToString("N0")).Replace("\pscore", Score) _
                                        .Replace("\pdef", ScoreLevel).Replace("\pcard", CardNo) _
                                        .Replace("\pcno2", Mid(CardCore, 4, 3).Trim()).Replace("\pcno", CardCore) _
                                        .Replace("\pcname", CardName) _
                                        .Replace("\pend", EndStage).Replace("\pcore", Spell) _
                                        .Replace("\pmiss", MissCount).Replace("\pbomb", BombCount) _
                                        .Replace("\pfps", FPS).Replace("\phuman", Human) _
                                        .Replace("\pver", PrepVersion).Replace("\fpath", ReadFilePath) _
                                        .Replace("\fname", System.IO.Path.GetFileName(ReadFilePath)), True, EncodeValue)

                            Catch ex As Exception

                                ' sr stays Nothing if opening the file failed, so it is closed
                                ' only when it was created. After the message the loop carries on
                                ' with the next row.
                                If Not sr Is Nothing Then
                                    sr.Close()
                                End If
                                MsgBox(ReadFilePath & vbCrLf & "の状態が疑わしいです" & _
                                "このファイルを無視して作業を続行します" & vbCrLf & ex.Message, _
                                MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "東方永夜抄 ReplayTable Maker")

                            End Try

                        Else
                            ' A row whose file is gone since the list was built is reported and
                            ' skipped. The counter and progress bar still advance for it.
                            MsgBox(ReadFilePath & vbCrLf & "の存在が疑わしいです" & _
                                   "このファイルを無視して作業を続行します", MsgBoxStyle.OkOnly, _
                                   "東方永夜抄 ReplayTable Maker")
                        End If
                    Next

                    ' The completion message comes before the footer is written, so a footer
                    ' failure is reported afterwards by the outer Catch.
                    MsgBox("出力処理が完了しました", MsgBoxStyle.OkOnly, "東方永夜抄 ReplayTable Maker")
                    Info_Label.Text = "出力処理は完了しました"
                    Progress_PBar.Value = 0


                End If


                ' The footer is appended whether or not the loop ran, using the same date and time
                ' placeholders as the header.
                If OutCode_End_CBox.Checked = True Then
                    Writer.OutText(OutFilePath, End_TBox.Text.Replace("\today", Today).Replace _
                            ("\now", Now).Replace("\time", TimeOfDay), True, EncodeValue)

                End If

            Catch ex As Exception
                ' Reached by failures outside the per-file catch, such as deleting the old file or
                ' writing the header or footer. The remaining output is abandoned.
                MsgBox("出力処理に失敗しました" & vbCrLf & "処理を中断します" & _
                       ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, _
                       "東方永夜抄 ReplayTable Maker")

            Finally
                ' The Finally also runs on the Exit Sub paths for a declined overwrite or a
                ' read-only output file, so the controls and the close lock are restored there
                ' too.
                [Using](True)
            End Try

            '************************************************************************************************************************

    End Sub

    ''' <summary>
    ''' ソート機能を有効にする
    ''' </summary>
    Private Sub FileList_LView_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs)

        ' The comparer is told which column was clicked before Sort reorders the items with it.
        listViewItemSorter.Column = e.Column

        'ListView1のカスタムソートを行う
        FileList_LView.Sort()
    End Sub


    ''' <summary>
    ''' リプレイファイルをリストビューに登録する
    ''' </summary>
    ''' <param name="folder">リプレイフォルダのパス</param>
    ''' <param name="searchPattern">検索文字列(例:*.*、test*.rps 等)</param>
    Private Sub GetAllFiles(ByVal folder As String, ByVal searchPattern As String)
        Dim MyReplayItem As String

        'ListView1を空にする
        FileList_LView.Items.Clear()

        ' Without a SearchOption argument GetFiles searches only the top folder. The list was
        ' cleared just above, so a rescan replaces the previous contents.
        Dim fileArray() As String = Directory.GetFiles(folder, searchPattern)

        For i As Integer = 0 To fileArray.Length - 1

            ' An unreadable or unrecognised replay comes back as an empty string. That string
            ' splits into a single field, fails the count check and is left out.
            MyReplayItem = GetReplayFileDetail(fileArray(i))
            Dim count As Integer
            Dim ReplayItemArray() As String = MyReplayItem.Split(vbTab)


            count = ReplayItemArray.Length()

            ' Exactly 14 fields are required, one per configured column. Field 13 is the full path
            ' the output run reads back.
            If count = 14 Then
                '下の列へ全ファイルを表示
                FileList_LView.Items.Add(New ListViewItem(New String() {ReplayItemArray(0), ReplayItemArray(1), _
                                        ReplayItemArray(2), ReplayItemArray(3), ReplayItemArray(4), _
                                        ReplayItemArray(5), ReplayItemArray(6), ReplayItemArray(7), _
                                        ReplayItemArray(8), ReplayItemArray(9), ReplayItemArray(10), _
                                        ReplayItemArray(11), ReplayItemArray(12), ReplayItemArray(13)}))
            End If

        Next
    End Sub

    ''' <summary>
    ''' リプレイファイルの詳細情報を取得する
    ''' </summary>
    ''' <param name="FilePath">対象ファイルのパス</param>
    ''' <returns>再構築された詳細な情報</returns>
    Private Function GetReplayFileDetail(ByVal FilePath As String) As String

        ' The list-editing menu items are enabled on each call, including for files that are later
        ' left out of the list.
        AllClear_MItem.Enabled = True
        Remove_MItem.Enabled = True
        Delete_MItem.Enabled = True

        Dim LabelCount As Integer = 0

        Dim ReadFilePath As String
        Dim MyReplayItem As String
        Dim PlayerName As String
        Dim PlayCode As String
        Dim CharName As String
        Dim ScoreLevel As String
        Dim Score As Long
        Dim Spell As String
        Dim CardName As String

        Dim MissCount As Integer
        Dim BombCount As Integer
        Dim FPS As String
        Dim Human As String

        Dim Version As String

        ReadFilePath = FilePath
        MyReplayItem = ""

        PlayerName = ""
        PlayCode = ""

        CharName = ""
        ScoreLevel = ""
        Score = 0
        Spell = ""

        CardName = ""

        MissCount = 0
        BombCount = 0


        ' These placeholders only remain if the line is absent, and then LabelCount is short as well.
        FPS = "-------"
        Human = "-------"



        ' Version starts empty, so a file without a version line, or one that does not exist,
        ' fails each StartsWith test below and yields an empty string.
        Version = ""

        If File.Exists(ReadFilePath) = True Then

            ' The Finally closes the reader even if an error escapes the per-line Try.
            Dim sr As New StreamReader(ReadFilePath, System.Text.Encoding.GetEncoding(932))
            Try

                Do While (sr.Peek() > -1)

                    ' A line that throws is ignored individually. Its label is then not counted in
                    ' LabelCount, so the file fails the version check rather than showing partial
                    ' data.
                    Try
                        Dim strLine As String = sr.ReadLine()

                        Dim strArray() As String = strLine.Split(vbTab)    'オリジナルファイルを読む

                        ' The player name found by this scan also adds 1 to LabelCount. A line
                        ' holding the player-name label in two fields still counts once because of
                        ' Exit For.
                        For x As Integer = strArray.Length - 1 To 0 Step -1
                            If strArray(x).EndsWith("プレイヤー名") Then
                                PlayerName = strArray(x + 1).Trim() 'プレイヤー名
                                LabelCount += 1
                                Exit For
                            End If
                        Next

                        Select Case strArray(0)
                            Case "プレイ時刻"
                                PlayCode = strArray(1).Trim() 'フル出力
                                LabelCount += 1
                                Continue Do

                            Case "キャラ名"
                                CharName = strArray(1).Trim() 'キャラネーム
                                LabelCount += 1
                                Continue Do

                            Case "スコア"
                                Score = CLng(strArray(2).Trim())
                                LabelCount += 1
                                Continue Do

                            Case "難易度"
                                ScoreLevel = strArray(2).Trim() 'スコアレベル
                                LabelCount += 1
                                Continue Do

                            Case "カード名"
                                CardName = strArray(1).Trim() 'スペルカード
                                ' Same Last Word rule as the output run: card numbers 206 to 222
                                ' replace the difficulty, provided the difficulty line was read
                                ' first.
                                For j As Integer = 206 To 222
                                    If CardName.StartsWith("No." & j) Then
                                        ScoreLevel = "Last Word"
                                        Exit For
                                    End If
                                Next
                                ' Spell here is the fixed mode text shown in column 4, not the
                                ' card value.
                                Spell = "SpellCardPractice"
                                LabelCount += 1
                                Continue Do
                            Case "最終ステージ"
                                ' Story replays put the final stage into the same CardName field
                                ' that spell-card replays use for the card, so column 7 holds
                                ' whichever one the file has.
                                CardName = strArray(1).Trim() 'スペルカード
                                Spell = "Story / Practice"
                                LabelCount += 1
                                Continue Do

                            Case "ミス回数"
                                MissCount = CInt(strArray(1).Trim()) 'ミス回数
                                LabelCount += 1
                                Continue Do

                            Case "ボム回数"
                                BombCount = CInt(strArray(1).Trim()) 'ボム回数
                                LabelCount += 1
                                Continue Do

                            Case "処理落ち率"
                                ' The rates are stored as read. Their percent signs are stripped
                                ' when the row is built below.
                                FPS = strArray(1).Trim() 'FPS
                                LabelCount += 1
                                Continue Do

                            Case "人間率"
                                Human = strArray(2).Trim() '人間率
                                LabelCount += 1
                                Continue Do


                            Case "ゲームのバージョン"
                                Version = strArray(1).Trim()
                                LabelCount += 1
                                Continue Do

                        End Select

                    Catch

                    End Try

                Loop

            Finally
                sr.Close()

            End Try

        End If

        ' And binds tighter than Or, so each version is paired with its own count. LabelCount counts
        ' recognised label lines: version 1.00 needs 11 and 0.02/0.03 need 10. A missing,
        ' unparseable or repeated label changes the count and the replay is dropped as an empty
        ' string.
        If Version.StartsWith("1.00") And LabelCount = 11 Or _
         Version.StartsWith("0.03") And LabelCount = 10 Or _
         Version.StartsWith("0.02") And LabelCount = 10 Then
            ' Field order must match ColumnModes and the SubItems indices used by the preview and
            ' the output run: 0 file name, 1 player, 2 play time, 3 character, 4 mode, 5 score, 6
            ' difficulty, 7 card or stage, 8 misses, 9 bombs, 10 slowdown rate, 11 human rate, 12
            ' version, 13 full path.
            MyReplayItem = Path.GetFileName(ReadFilePath)
            MyReplayItem += vbTab & PlayerName
            MyReplayItem += vbTab & PlayCode 'プレイ時刻のまま
            MyReplayItem += vbTab & CharName
            MyReplayItem += vbTab & Spell
            MyReplayItem += vbTab & Score
            MyReplayItem += vbTab & ScoreLevel
            MyReplayItem += vbTab & CardName
            MyReplayItem += vbTab & MissCount
            MyReplayItem += vbTab & BombCount
            ' FPS loses an ASCII % and Human a full-width ％, leaving plain numbers for the Double
            ' sort modes on columns 10 and 11.
            MyReplayItem += vbTab & FPS.Replace("%", "")
            MyReplayItem += vbTab & Human.Replace("％", "")
            MyReplayItem += vbTab & Version
            MyReplayItem += vbTab & ReadFilePath

        Else

            MyReplayItem = ""

        End If
        Return MyReplayItem

    End Function

    ''' <summary>
    ''' ListViewのフォーカスによってプレビューを表示する
    ''' </summary>
    ''' <param name="e">SubItemには[0]-[13]</param>
    Private Sub FileList_LView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileList_LView.SelectedIndexChanged

        Try

            ' The preview is left unchanged when the selection becomes empty, which the ListView
            ' also reports while selection moves from one item to another.
            If FileList_LView.SelectedItems.Count > 0 Then
                FileName_Label.Text = FileList_LView.SelectedItems(0).SubItems(0).Text
                Date_Label.Text = FileList_LView.SelectedItems(0).SubItems(2).Text
                PName_Label.Text = FileList_LView.SelectedItems(0).SubItems(1).Text
                Spell_Label.Text = FileList_LView.SelectedItems(0).SubItems(7).Text
                Mode_Label.Text = FileList_LView.SelectedItems(0).SubItems(4).Text 'モード
                CharName_Label.Text = FileList_LView.SelectedItems(0).SubItems(3).Text 'キャラ名

                ' The score column holds raw Long text, so it is parsed back and shown with group
                ' separators. A parse failure here, or a row with fewer than 14 sub-items, lands
                ' in the Catch.
                Score_Label.Text = CLng(FileList_LView.SelectedItems(0).SubItems(5).Text).ToString("N0")
                Difficulty_Label.Text = FileList_LView.SelectedItems(0).SubItems(6).Text

                Miss_Label.Text = FileList_LView.SelectedItems(0).SubItems(8).Text
                Bomb_Label.Text = FileList_LView.SelectedItems(0).SubItems(9).Text

                'パーセント標記
                Fps_Label.Text = FileList_LView.SelectedItems(0).SubItems(10).Text + "%"
                ' The rate columns were stored without percent signs for sorting, so the sign is
                ' added back for display only.
                Human_Label.Text = FileList_LView.SelectedItems(0).SubItems(11).Text + "%"
                Version_Label.Text = FileList_LView.SelectedItems(0).SubItems(12).Text

            End If
        Catch
            ' A failure while filling the preview only shows a message box. Labels already set
            ' before the failure keep their new text.
            MsgBox("imo")
        End Try
    End Sub

    ''' <summary>
    ''' The one flag enables or disables the listed input controls and sets FormCloseEnabled, which
    ''' the Closing handler checks. In both directions the preview labels are reset to underscores.
    ''' </summary>
    Private Sub [Using](ByVal Flag As Boolean)

        '連打防止処理コントロール部
        FileList_LView.Enabled = Flag
        OutFileName_TBox.Enabled = Flag
        Save_Button.Enabled = Flag
        Run_Button.Enabled = Flag
        OutFolder_Button.Enabled = Flag
        RepFolderPath_Button.Enabled = Flag
        Top_TBox.Enabled = Flag
        Loop_TBox.Enabled = Flag
        End_TBox.Enabled = Flag
        Style_CBox.Enabled = Flag
        OutCode_GBox.Enabled = Flag
        OutRepMode_GBox.Enabled = Flag
        AutoExtension_GBox.Enabled = Flag

        '連打防止フォームクローズロック
        FormCloseEnabled = Flag

        'リプレイ詳細情報処理リセット
        '連打防止犠牲フィールド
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

End Class

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    'メモ: 以下のプロシージャはフォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.Info_Label = New System.Windows.Forms.Label
        Me.RepFolderPath_Label = New System.Windows.Forms.Label
        Me.Run_Button = New System.Windows.Forms.Button
        Me.Save_Button = New System.Windows.Forms.Button
        Me.RepFolderPath_Button = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Mode_Label = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.PName_Label = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Version_Label = New System.Windows.Forms.Label
        Me.Human_Label = New System.Windows.Forms.Label
        Me.Fps_Label = New System.Windows.Forms.Label
        Me.Bomb_Label = New System.Windows.Forms.Label
        Me.Miss_Label = New System.Windows.Forms.Label
        Me.Difficulty_Label = New System.Windows.Forms.Label
        Me.Score_Label = New System.Windows.Forms.Label
        Me.CharName_Label = New System.Windows.Forms.Label
        Me.Spell_Label = New System.Windows.Forms.Label
        Me.Date_Label = New System.Windows.Forms.Label
        Me.FileName_Label = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.Reget_MItem = New System.Windows.Forms.MenuItem
        Me.AllClear_MItem = New System.Windows.Forms.MenuItem
        Me.Remove_MItem = New System.Windows.Forms.MenuItem
        Me.Delete_MItem = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.Sort_MItem = New System.Windows.Forms.MenuItem
        Me.Sort_FileName_MItem = New System.Windows.Forms.MenuItem
        Me.Sort_PlayerName_MItem = New System.Windows.Forms.MenuItem
        Me.Sort_Date_MItem = New System.Windows.Forms.MenuItem
        Me.Sort_Char_MItem = New System.Windows.Forms.MenuItem
        Me.Mode_MItem = New System.Windows.Forms.MenuItem
        Me.Sort_Score_MItem = New System.Windows.Forms.MenuItem
        Me.Sort_Difficulty_MItem = New System.Windows.Forms.MenuItem
        Me.Sort_Card_MItem = New System.Windows.Forms.MenuItem
        Me.Sort_Miss_MItem = New System.Windows.Forms.MenuItem
        Me.Sort_Bomb_MItem = New System.Windows.Forms.MenuItem
        Me.Sort_Fps_MItem = New System.Windows.Forms.MenuItem
        Me.Sort_Human_MItem = New System.Windows.Forms.MenuItem
        Me.Sort_Version_MItem = New System.Windows.Forms.MenuItem
        Me.GetFile_MItem = New System.Windows.Forms.MenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.FileList_LView = New System.Windows.Forms.ListView
        Me.FileName_CHeader = New System.Windows.Forms.ColumnHeader
        Me.Player_CHeader = New System.Windows.Forms.ColumnHeader
        Me.Date_CHeader = New System.Windows.Forms.ColumnHeader
        Me.Char_CHeader = New System.Windows.Forms.ColumnHeader
        Me.Mode_CHeader = New System.Windows.Forms.ColumnHeader
        Me.Score_CHeader = New System.Windows.Forms.ColumnHeader
        Me.Difficulty_CHeader = New System.Windows.Forms.ColumnHeader
        Me.Card_CHeader = New System.Windows.Forms.ColumnHeader
        Me.Miss_CHeader = New System.Windows.Forms.ColumnHeader
        Me.Bomb_CHeader = New System.Windows.Forms.ColumnHeader
        Me.FPS_CHeader = New System.Windows.Forms.ColumnHeader
        Me.Human_CHeader = New System.Windows.Forms.ColumnHeader
        Me.Version_CHeader = New System.Windows.Forms.ColumnHeader
        Me.FilePath_CHeader = New System.Windows.Forms.ColumnHeader
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Loop_TBox = New System.Windows.Forms.TextBox
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.End_TBox = New System.Windows.Forms.TextBox
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.Top_TBox = New System.Windows.Forms.TextBox
        Me.OutFolder_Button = New System.Windows.Forms.Button
        Me.OutFolderPath_Label = New System.Windows.Forms.Label
        Me.Progress_PBar = New System.Windows.Forms.ProgressBar
        Me.RepFolder_FBDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.OutFileName_TBox = New System.Windows.Forms.TextBox
        Me.OutFolder_FBDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Style_CBox = New System.Windows.Forms.ComboBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.OutRepMode_GBox = New System.Windows.Forms.GroupBox
        Me.OutRep_All_RButton = New System.Windows.Forms.RadioButton
        Me.OutRep_Spell_RButton = New System.Windows.Forms.RadioButton
        Me.OutRep_Story_RButton = New System.Windows.Forms.RadioButton
        Me.Guide_TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.AutoExtension_GBox = New System.Windows.Forms.GroupBox
        Me.AutoExtension_Off_CBox = New System.Windows.Forms.RadioButton
        Me.AutoExtension_On_CBox = New System.Windows.Forms.RadioButton
        Me.OutCode_GBox = New System.Windows.Forms.GroupBox
        Me.OutCode_Loop_CBox = New System.Windows.Forms.CheckBox
        Me.OutCode_End_CBox = New System.Windows.Forms.CheckBox
        Me.OutCode_Top_CBox = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.CodeSet_CBox = New System.Windows.Forms.ComboBox
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.OutRepMode_GBox.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.AutoExtension_GBox.SuspendLayout()
        Me.OutCode_GBox.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Info_Label
        '
        Me.Info_Label.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Info_Label.BackColor = System.Drawing.Color.Black
        Me.Info_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Info_Label.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Info_Label.ForeColor = System.Drawing.Color.Gainsboro
        Me.Info_Label.Location = New System.Drawing.Point(0, 327)
        Me.Info_Label.Name = "Info_Label"
        Me.Info_Label.Size = New System.Drawing.Size(632, 14)
        Me.Info_Label.TabIndex = 1
        Me.Info_Label.Text = "東方永夜抄 ReplayTable Maker ver.0.13β"
        Me.Guide_TTip.SetToolTip(Me.Info_Label, "インフォメーションバー")
        '
        'RepFolderPath_Label
        '
        Me.RepFolderPath_Label.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RepFolderPath_Label.BackColor = System.Drawing.Color.Black
        Me.RepFolderPath_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.RepFolderPath_Label.ForeColor = System.Drawing.Color.Gainsboro
        Me.RepFolderPath_Label.Location = New System.Drawing.Point(0, 314)
        Me.RepFolderPath_Label.Name = "RepFolderPath_Label"
        Me.RepFolderPath_Label.Size = New System.Drawing.Size(552, 14)
        Me.RepFolderPath_Label.TabIndex = 2
        Me.Guide_TTip.SetToolTip(Me.RepFolderPath_Label, "リプレイフォルダアドレス")
        '
        'Run_Button
        '
        Me.Run_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Run_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Run_Button.Location = New System.Drawing.Point(496, 271)
        Me.Run_Button.Name = "Run_Button"
        Me.Run_Button.Size = New System.Drawing.Size(128, 24)
        Me.Run_Button.TabIndex = 6
        Me.Run_Button.Text = "出力開始(&R)"
        Me.Guide_TTip.SetToolTip(Me.Run_Button, "ファイルの生成を開始")
        '
        'Save_Button
        '
        Me.Save_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Save_Button.Location = New System.Drawing.Point(368, 271)
        Me.Save_Button.Name = "Save_Button"
        Me.Save_Button.Size = New System.Drawing.Size(120, 24)
        Me.Save_Button.TabIndex = 5
        Me.Save_Button.Text = "出力コード保存(&S)"
        Me.Guide_TTip.SetToolTip(Me.Save_Button, "出力コードを保存")
        '
        'RepFolderPath_Button
        '
        Me.RepFolderPath_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RepFolderPath_Button.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RepFolderPath_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RepFolderPath_Button.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RepFolderPath_Button.Location = New System.Drawing.Point(552, 314)
        Me.RepFolderPath_Button.Name = "RepFolderPath_Button"
        Me.RepFolderPath_Button.Size = New System.Drawing.Size(80, 13)
        Me.RepFolderPath_Button.TabIndex = 8
        Me.RepFolderPath_Button.Text = "…"
        Me.Guide_TTip.SetToolTip(Me.RepFolderPath_Button, "リプレイフォルダの指定")
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Mode_Label)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.PName_Label)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.Version_Label)
        Me.GroupBox2.Controls.Add(Me.Human_Label)
        Me.GroupBox2.Controls.Add(Me.Fps_Label)
        Me.GroupBox2.Controls.Add(Me.Bomb_Label)
        Me.GroupBox2.Controls.Add(Me.Miss_Label)
        Me.GroupBox2.Controls.Add(Me.Difficulty_Label)
        Me.GroupBox2.Controls.Add(Me.Score_Label)
        Me.GroupBox2.Controls.Add(Me.CharName_Label)
        Me.GroupBox2.Controls.Add(Me.Spell_Label)
        Me.GroupBox2.Controls.Add(Me.Date_Label)
        Me.GroupBox2.Controls.Add(Me.FileName_Label)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(8, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 150)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "リプレイ詳細"
        Me.Guide_TTip.SetToolTip(Me.GroupBox2, "選択リプレイの詳細")
        '
        'Mode_Label
        '
        Me.Mode_Label.Location = New System.Drawing.Point(72, 128)
        Me.Mode_Label.Name = "Mode_Label"
        Me.Mode_Label.Size = New System.Drawing.Size(104, 16)
        Me.Mode_Label.TabIndex = 25
        Me.Mode_Label.Text = "_____________________"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(8, 128)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(64, 16)
        Me.Label43.TabIndex = 24
        Me.Label43.Text = "モード"
        '
        'PName_Label
        '
        Me.PName_Label.Location = New System.Drawing.Point(72, 64)
        Me.PName_Label.Name = "PName_Label"
        Me.PName_Label.Size = New System.Drawing.Size(104, 16)
        Me.PName_Label.TabIndex = 23
        Me.PName_Label.Text = "_____________________"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(8, 64)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(72, 16)
        Me.Label40.TabIndex = 22
        Me.Label40.Text = "プレイヤー名"
        '
        'Version_Label
        '
        Me.Version_Label.Location = New System.Drawing.Point(248, 128)
        Me.Version_Label.Name = "Version_Label"
        Me.Version_Label.Size = New System.Drawing.Size(80, 16)
        Me.Version_Label.TabIndex = 21
        Me.Version_Label.Text = "_____________________"
        '
        'Human_Label
        '
        Me.Human_Label.Location = New System.Drawing.Point(248, 112)
        Me.Human_Label.Name = "Human_Label"
        Me.Human_Label.Size = New System.Drawing.Size(80, 16)
        Me.Human_Label.TabIndex = 20
        Me.Human_Label.Text = "_____________________"
        '
        'Fps_Label
        '
        Me.Fps_Label.Location = New System.Drawing.Point(248, 96)
        Me.Fps_Label.Name = "Fps_Label"
        Me.Fps_Label.Size = New System.Drawing.Size(80, 16)
        Me.Fps_Label.TabIndex = 19
        Me.Fps_Label.Text = "_____________________"
        '
        'Bomb_Label
        '
        Me.Bomb_Label.Location = New System.Drawing.Point(248, 80)
        Me.Bomb_Label.Name = "Bomb_Label"
        Me.Bomb_Label.Size = New System.Drawing.Size(80, 16)
        Me.Bomb_Label.TabIndex = 18
        Me.Bomb_Label.Text = "_____________________"
        '
        'Miss_Label
        '
        Me.Miss_Label.Location = New System.Drawing.Point(248, 64)
        Me.Miss_Label.Name = "Miss_Label"
        Me.Miss_Label.Size = New System.Drawing.Size(80, 16)
        Me.Miss_Label.TabIndex = 17
        Me.Miss_Label.Text = "_____________________"
        '
        'Difficulty_Label
        '
        Me.Difficulty_Label.Location = New System.Drawing.Point(72, 112)
        Me.Difficulty_Label.Name = "Difficulty_Label"
        Me.Difficulty_Label.Size = New System.Drawing.Size(104, 16)
        Me.Difficulty_Label.TabIndex = 16
        Me.Difficulty_Label.Text = "_____________________"
        '
        'Score_Label
        '
        Me.Score_Label.Location = New System.Drawing.Point(72, 96)
        Me.Score_Label.Name = "Score_Label"
        Me.Score_Label.Size = New System.Drawing.Size(104, 16)
        Me.Score_Label.TabIndex = 15
        Me.Score_Label.Text = "_____________________"
        '
        'CharName_Label
        '
        Me.CharName_Label.Location = New System.Drawing.Point(72, 80)
        Me.CharName_Label.Name = "CharName_Label"
        Me.CharName_Label.Size = New System.Drawing.Size(104, 16)
        Me.CharName_Label.TabIndex = 14
        Me.CharName_Label.Text = "_____________________"
        '
        'Spell_Label
        '
        Me.Spell_Label.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Spell_Label.Location = New System.Drawing.Point(72, 48)
        Me.Spell_Label.Name = "Spell_Label"
        Me.Spell_Label.Size = New System.Drawing.Size(256, 16)
        Me.Spell_Label.TabIndex = 13
        Me.Spell_Label.Text = "___________________________________________________________________"
        '
        'Date_Label
        '
        Me.Date_Label.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Date_Label.Location = New System.Drawing.Point(72, 32)
        Me.Date_Label.Name = "Date_Label"
        Me.Date_Label.Size = New System.Drawing.Size(256, 16)
        Me.Date_Label.TabIndex = 12
        Me.Date_Label.Text = "___________________________________________________________________"
        '
        'FileName_Label
        '
        Me.FileName_Label.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileName_Label.Location = New System.Drawing.Point(72, 16)
        Me.FileName_Label.Name = "FileName_Label"
        Me.FileName_Label.Size = New System.Drawing.Size(256, 16)
        Me.FileName_Label.TabIndex = 11
        Me.FileName_Label.Text = "___________________________________________________________________"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(184, 128)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 16)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "バージョン"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(184, 112)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 16)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "人間率"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(184, 96)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 16)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "処理落ち率"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(184, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 16)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "ボム回数"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(184, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 16)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "ミス回数"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "カード/終了"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "難易度"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "スコア"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "キャラ名"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "プレイ時刻"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ファイル名"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Reget_MItem, Me.AllClear_MItem, Me.Remove_MItem, Me.Delete_MItem, Me.MenuItem2, Me.Sort_MItem, Me.GetFile_MItem})
        '
        'Reget_MItem
        '
        Me.Reget_MItem.Index = 0
        Me.Reget_MItem.Text = "リスト一覧の再取得"
        '
        'AllClear_MItem
        '
        Me.AllClear_MItem.Enabled = False
        Me.AllClear_MItem.Index = 1
        Me.AllClear_MItem.Text = "リスト一覧のクリア"
        '
        'Remove_MItem
        '
        Me.Remove_MItem.Enabled = False
        Me.Remove_MItem.Index = 2
        Me.Remove_MItem.Text = "選択ファイルを一覧より削除"
        '
        'Delete_MItem
        '
        Me.Delete_MItem.Enabled = False
        Me.Delete_MItem.Index = 3
        Me.Delete_MItem.Text = "選択ファイルをディスク上より削除"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 4
        Me.MenuItem2.Text = "-"
        '
        'Sort_MItem
        '
        Me.Sort_MItem.Index = 5
        Me.Sort_MItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Sort_FileName_MItem, Me.Sort_PlayerName_MItem, Me.Sort_Date_MItem, Me.Sort_Char_MItem, Me.Mode_MItem, Me.Sort_Score_MItem, Me.Sort_Difficulty_MItem, Me.Sort_Card_MItem, Me.Sort_Miss_MItem, Me.Sort_Bomb_MItem, Me.Sort_Fps_MItem, Me.Sort_Human_MItem, Me.Sort_Version_MItem})
        Me.Sort_MItem.Text = "並べ替え"
        '
        'Sort_FileName_MItem
        '
        Me.Sort_FileName_MItem.Index = 0
        Me.Sort_FileName_MItem.Text = "ファイル名順"
        '
        'Sort_PlayerName_MItem
        '
        Me.Sort_PlayerName_MItem.Index = 1
        Me.Sort_PlayerName_MItem.Text = "プレイヤー名順"
        '
        'Sort_Date_MItem
        '
        Me.Sort_Date_MItem.Index = 2
        Me.Sort_Date_MItem.Text = "プレイ時刻順"
        '
        'Sort_Char_MItem
        '
        Me.Sort_Char_MItem.Index = 3
        Me.Sort_Char_MItem.Text = "キャラ名順"
        '
        'Mode_MItem
        '
        Me.Mode_MItem.Index = 4
        Me.Mode_MItem.Text = "プレイモード順"
        '
        'Sort_Score_MItem
        '
        Me.Sort_Score_MItem.Index = 5
        Me.Sort_Score_MItem.Text = "スコア順"
        '
        'Sort_Difficulty_MItem
        '
        Me.Sort_Difficulty_MItem.Index = 6
        Me.Sort_Difficulty_MItem.Text = "難易度順"
        '
        'Sort_Card_MItem
        '
        Me.Sort_Card_MItem.Index = 7
        Me.Sort_Card_MItem.Text = "カード名/終了地点順"
        '
        'Sort_Miss_MItem
        '
        Me.Sort_Miss_MItem.Index = 8
        Me.Sort_Miss_MItem.Text = "ミス回数順"
        '
        'Sort_Bomb_MItem
        '
        Me.Sort_Bomb_MItem.Index = 9
        Me.Sort_Bomb_MItem.Text = "ボム回数順"
        '
        'Sort_Fps_MItem
        '
        Me.Sort_Fps_MItem.Index = 10
        Me.Sort_Fps_MItem.Text = "処理落ち率順"
        '
        'Sort_Human_MItem
        '
        Me.Sort_Human_MItem.Index = 11
        Me.Sort_Human_MItem.Text = "人間率順"
        '
        'Sort_Version_MItem
        '
        Me.Sort_Version_MItem.Index = 12
        Me.Sort_Version_MItem.Text = "ゲームのバージョン順"
        '
        'GetFile_MItem
        '
        Me.GetFile_MItem.Index = 6
        Me.GetFile_MItem.Text = "リプレイフォルダを指定して読込"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(360, 285)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.FileList_LView)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(352, 260)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "リプレイ一覧"
        '
        'FileList_LView
        '
        Me.FileList_LView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileList_LView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FileName_CHeader, Me.Player_CHeader, Me.Date_CHeader, Me.Char_CHeader, Me.Mode_CHeader, Me.Score_CHeader, Me.Difficulty_CHeader, Me.Card_CHeader, Me.Miss_CHeader, Me.Bomb_CHeader, Me.FPS_CHeader, Me.Human_CHeader, Me.Version_CHeader, Me.FilePath_CHeader})
        Me.FileList_LView.ContextMenu = Me.ContextMenu1
        Me.FileList_LView.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FileList_LView.FullRowSelect = True
        Me.FileList_LView.GridLines = True
        Me.FileList_LView.Location = New System.Drawing.Point(8, 160)
        Me.FileList_LView.Name = "FileList_LView"
        Me.FileList_LView.Size = New System.Drawing.Size(336, 97)
        Me.FileList_LView.TabIndex = 1
        Me.FileList_LView.View = System.Windows.Forms.View.Details
        '
        'FileName_CHeader
        '
        Me.FileName_CHeader.Text = "ファイル名"
        Me.FileName_CHeader.Width = 90
        '
        'Player_CHeader
        '
        Me.Player_CHeader.Text = "プレイヤー名"
        Me.Player_CHeader.Width = 80
        '
        'Date_CHeader
        '
        Me.Date_CHeader.Text = "プレイ時刻"
        Me.Date_CHeader.Width = 120
        '
        'Char_CHeader
        '
        Me.Char_CHeader.Text = "キャラ名"
        Me.Char_CHeader.Width = 90
        '
        'Mode_CHeader
        '
        Me.Mode_CHeader.Text = "モード"
        Me.Mode_CHeader.Width = 110
        '
        'Score_CHeader
        '
        Me.Score_CHeader.Text = "スコア"
        Me.Score_CHeader.Width = 80
        '
        'Difficulty_CHeader
        '
        Me.Difficulty_CHeader.Text = "難易度"
        Me.Difficulty_CHeader.Width = 65
        '
        'Card_CHeader
        '
        Me.Card_CHeader.Text = "カード/終了"
        Me.Card_CHeader.Width = 250
        '
        'Miss_CHeader
        '
        Me.Miss_CHeader.Text = "ミス回数"
        '
        'Bomb_CHeader
        '
        Me.Bomb_CHeader.Text = "ボム回数"
        '
        'FPS_CHeader
        '
        Me.FPS_CHeader.Text = "処理落ち率(%)"
        Me.FPS_CHeader.Width = 100
        '
        'Human_CHeader
        '
        Me.Human_CHeader.Text = "人間率(%)"
        Me.Human_CHeader.Width = 100
        '
        'Version_CHeader
        '
        Me.Version_CHeader.Text = "バージョン"
        '
        'FilePath_CHeader
        '
        Me.FilePath_CHeader.Text = "FilePath"
        Me.FilePath_CHeader.Width = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.Splitter1)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(352, 260)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "出力コード"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Loop_TBox)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(0, 155)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(352, 105)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "ループ部 中央コード（全マクロ使用可）"
        '
        'Loop_TBox
        '
        Me.Loop_TBox.AcceptsReturn = True
        Me.Loop_TBox.AcceptsTab = True
        Me.Loop_TBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Loop_TBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Loop_TBox.Location = New System.Drawing.Point(3, 15)
        Me.Loop_TBox.Multiline = True
        Me.Loop_TBox.Name = "Loop_TBox"
        Me.Loop_TBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Loop_TBox.Size = New System.Drawing.Size(346, 87)
        Me.Loop_TBox.TabIndex = 1
        Me.Loop_TBox.Text = ""
        Me.Loop_TBox.WordWrap = False
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 152)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(352, 3)
        Me.Splitter1.TabIndex = 5
        Me.Splitter1.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.End_TBox)
        Me.GroupBox4.Controls.Add(Me.Splitter2)
        Me.GroupBox4.Controls.Add(Me.Top_TBox)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(352, 152)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "非ループ部 先頭/最後コード（一部マクロ使用可）"
        '
        'End_TBox
        '
        Me.End_TBox.AcceptsReturn = True
        Me.End_TBox.AcceptsTab = True
        Me.End_TBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.End_TBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.End_TBox.Location = New System.Drawing.Point(3, 83)
        Me.End_TBox.Multiline = True
        Me.End_TBox.Name = "End_TBox"
        Me.End_TBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.End_TBox.Size = New System.Drawing.Size(346, 66)
        Me.End_TBox.TabIndex = 2
        Me.End_TBox.Text = ""
        Me.End_TBox.WordWrap = False
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(3, 80)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(346, 3)
        Me.Splitter2.TabIndex = 3
        Me.Splitter2.TabStop = False
        '
        'Top_TBox
        '
        Me.Top_TBox.AcceptsReturn = True
        Me.Top_TBox.AcceptsTab = True
        Me.Top_TBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.Top_TBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Top_TBox.Location = New System.Drawing.Point(3, 15)
        Me.Top_TBox.Multiline = True
        Me.Top_TBox.Name = "Top_TBox"
        Me.Top_TBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Top_TBox.Size = New System.Drawing.Size(346, 65)
        Me.Top_TBox.TabIndex = 1
        Me.Top_TBox.Text = ""
        Me.Top_TBox.WordWrap = False
        '
        'OutFolder_Button
        '
        Me.OutFolder_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutFolder_Button.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OutFolder_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OutFolder_Button.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OutFolder_Button.Location = New System.Drawing.Point(552, 301)
        Me.OutFolder_Button.Name = "OutFolder_Button"
        Me.OutFolder_Button.Size = New System.Drawing.Size(80, 13)
        Me.OutFolder_Button.TabIndex = 7
        Me.OutFolder_Button.Text = "…"
        Me.Guide_TTip.SetToolTip(Me.OutFolder_Button, "出力先フォルダの指定")
        '
        'OutFolderPath_Label
        '
        Me.OutFolderPath_Label.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutFolderPath_Label.BackColor = System.Drawing.Color.Black
        Me.OutFolderPath_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.OutFolderPath_Label.ForeColor = System.Drawing.Color.Gainsboro
        Me.OutFolderPath_Label.Location = New System.Drawing.Point(0, 301)
        Me.OutFolderPath_Label.Name = "OutFolderPath_Label"
        Me.OutFolderPath_Label.Size = New System.Drawing.Size(552, 14)
        Me.OutFolderPath_Label.TabIndex = 9
        Me.Guide_TTip.SetToolTip(Me.OutFolderPath_Label, "出力先フォルダアドレス")
        '
        'Progress_PBar
        '
        Me.Progress_PBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Progress_PBar.Location = New System.Drawing.Point(0, 285)
        Me.Progress_PBar.Name = "Progress_PBar"
        Me.Progress_PBar.Size = New System.Drawing.Size(360, 16)
        Me.Progress_PBar.TabIndex = 12
        Me.Guide_TTip.SetToolTip(Me.Progress_PBar, "処理進行状況")
        '
        'OutFileName_TBox
        '
        Me.OutFileName_TBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutFileName_TBox.AutoSize = False
        Me.OutFileName_TBox.Location = New System.Drawing.Point(448, 245)
        Me.OutFileName_TBox.Name = "OutFileName_TBox"
        Me.OutFileName_TBox.Size = New System.Drawing.Size(88, 20)
        Me.OutFileName_TBox.TabIndex = 4
        Me.OutFileName_TBox.Text = "SpellCard.html"
        Me.Guide_TTip.SetToolTip(Me.OutFileName_TBox, "出力ファイル名")
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 185)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "マクロ一覧"
        Me.Guide_TTip.SetToolTip(Me.GroupBox1, "ループ部コードで使用できるマクロ一覧")
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Label66)
        Me.Panel1.Controls.Add(Me.Label67)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Controls.Add(Me.Label69)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.Label64)
        Me.Panel1.Controls.Add(Me.Label65)
        Me.Panel1.Controls.Add(Me.Label63)
        Me.Panel1.Controls.Add(Me.Label62)
        Me.Panel1.Controls.Add(Me.Label61)
        Me.Panel1.Controls.Add(Me.Label60)
        Me.Panel1.Controls.Add(Me.Label59)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Me.Label53)
        Me.Panel1.Controls.Add(Me.Label52)
        Me.Panel1.Controls.Add(Me.Label51)
        Me.Panel1.Controls.Add(Me.Label50)
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Controls.Add(Me.Label48)
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Location = New System.Drawing.Point(5, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(256, 161)
        Me.Panel1.TabIndex = 29
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(104, 272)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(48, 16)
        Me.Label66.TabIndex = 53
        Me.Label66.Text = "\pday"
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(104, 288)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(48, 16)
        Me.Label67.TabIndex = 51
        Me.Label67.Text = "\ptime"
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(152, 272)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(72, 16)
        Me.Label68.TabIndex = 54
        Me.Label68.Text = "：プレイ日付"
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(152, 288)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(64, 16)
        Me.Label69.TabIndex = 52
        Me.Label69.Text = "：プレイ時間"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(104, 240)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(48, 16)
        Me.Label41.TabIndex = 27
        Me.Label41.Text = "\pname"
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(48, 144)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(160, 16)
        Me.Label64.TabIndex = 50
        Me.Label64.Text = "：スペルカードナンバー(X)"
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(0, 144)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(56, 16)
        Me.Label65.TabIndex = 49
        Me.Label65.Text = "\pcno2"
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(48, 160)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(144, 16)
        Me.Label63.TabIndex = 48
        Me.Label63.Text = "：スペルカード名"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(0, 160)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(56, 16)
        Me.Label62.TabIndex = 47
        Me.Label62.Text = "\pcname"
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(48, 128)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(160, 16)
        Me.Label61.TabIndex = 46
        Me.Label61.Text = "：スペルカードナンバー(No.XXX)"
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(0, 128)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(56, 16)
        Me.Label60.TabIndex = 45
        Me.Label60.Text = "\pcno"
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(48, 192)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(184, 16)
        Me.Label59.TabIndex = 44
        Me.Label59.Text = "：モード名(Extra時は「Extra Mode」)"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(0, 192)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(56, 16)
        Me.Label58.TabIndex = 43
        Me.Label58.Text = "\pmode"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(0, 256)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(48, 16)
        Me.Label34.TabIndex = 23
        Me.Label34.Text = "\fpath"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(48, 256)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 16)
        Me.Label35.TabIndex = 24
        Me.Label35.Text = "：フルパス"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(48, 240)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 16)
        Me.Label33.TabIndex = 22
        Me.Label33.Text = "：ファイル名"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(48, 96)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(120, 16)
        Me.Label57.TabIndex = 42
        Me.Label57.Text = "：スコア(コンマ有り)"
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(0, 96)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(56, 16)
        Me.Label56.TabIndex = 41
        Me.Label56.Text = "\pscore2"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(48, 208)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(176, 32)
        Me.Label55.TabIndex = 40
        Me.Label55.Text = "：Story系時はモード名+終了地点　　：スペプラ時はスペルカード"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(0, 208)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(56, 16)
        Me.Label54.TabIndex = 39
        Me.Label54.Text = "\pcore"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(48, 176)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(160, 16)
        Me.Label53.TabIndex = 38
        Me.Label53.Text = "：終了地点(スペプラ時は空白)"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(0, 176)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(56, 16)
        Me.Label52.TabIndex = 37
        Me.Label52.Text = "\pend"
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(0, 64)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(235, 16)
        Me.Label51.TabIndex = 36
        Me.Label51.Text = "---ループ部コードのみで使用できるマクロ-----"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(48, 32)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(152, 16)
        Me.Label50.TabIndex = 35
        Me.Label50.Text = "：現在時刻(hh:mm:ss)"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(48, 48)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(184, 16)
        Me.Label49.TabIndex = 34
        Me.Label49.Text = "：現在日付(yyyy/mm/dd)"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(48, 16)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(191, 16)
        Me.Label48.TabIndex = 33
        Me.Label48.Text = "：現在時刻(yyyy/mm/dd/ hh:mm:ss)"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(0, 32)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(40, 16)
        Me.Label47.TabIndex = 32
        Me.Label47.Text = "\time"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(0, 48)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(48, 16)
        Me.Label46.TabIndex = 31
        Me.Label46.Text = "\today"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(0, 16)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(40, 16)
        Me.Label45.TabIndex = 30
        Me.Label45.Text = "\now"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(0, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(235, 16)
        Me.Label44.TabIndex = 29
        Me.Label44.Text = "---全コードで使用できるマクロ-------------"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(48, 80)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(96, 16)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "：スコア(コンマ無し)"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(104, 256)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 16)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "\pdate"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(0, 240)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(48, 16)
        Me.Label32.TabIndex = 21
        Me.Label32.Text = "\fname"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(152, 304)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(64, 16)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "：ミス回数"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(0, 304)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 16)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "\pdef"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(0, 272)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(48, 16)
        Me.Label36.TabIndex = 25
        Me.Label36.Text = "\lcnt"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(152, 240)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(72, 16)
        Me.Label42.TabIndex = 28
        Me.Label42.Text = "：プレイヤー名"
        '
        'Label31
        '
        Me.Label31.AccessibleDescription = ""
        Me.Label31.Location = New System.Drawing.Point(152, 336)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(64, 16)
        Me.Label31.TabIndex = 20
        Me.Label31.Text = "：バージョン"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(104, 336)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(56, 16)
        Me.Label30.TabIndex = 19
        Me.Label30.Text = "\pver"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(48, 336)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(56, 16)
        Me.Label29.TabIndex = 18
        Me.Label29.Text = "：人間率"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(0, 336)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(64, 16)
        Me.Label28.TabIndex = 17
        Me.Label28.Text = "\phuman"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(152, 320)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(64, 16)
        Me.Label27.TabIndex = 16
        Me.Label27.Text = "：処理落率"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(104, 320)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 16)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "\pfps"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(48, 320)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(56, 16)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "：ボム回数"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(0, 320)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 16)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "\pbomb"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(104, 304)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(56, 16)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "\pmiss"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(48, 272)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(64, 16)
        Me.Label37.TabIndex = 26
        Me.Label37.Text = "：連番"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(48, 288)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 16)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "：キャラ名"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(0, 288)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 16)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "\pchar"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(152, 256)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 16)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "：プレイ時刻"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(48, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "：スペルカード(Story系時は空白)"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(0, 80)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 16)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "\pscore"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "\pcard"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(48, 304)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 16)
        Me.Label22.TabIndex = 10
        Me.Label22.Text = "：難易度"
        '
        'Style_CBox
        '
        Me.Style_CBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Style_CBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Style_CBox.Location = New System.Drawing.Point(448, 220)
        Me.Style_CBox.Name = "Style_CBox"
        Me.Style_CBox.Size = New System.Drawing.Size(176, 20)
        Me.Style_CBox.TabIndex = 3
        Me.Guide_TTip.SetToolTip(Me.Style_CBox, "スタイルファイル")
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.Location = New System.Drawing.Point(368, 249)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(80, 16)
        Me.Label38.TabIndex = 16
        Me.Label38.Text = "出力ファイル名"
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.Location = New System.Drawing.Point(368, 224)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(80, 16)
        Me.Label39.TabIndex = 17
        Me.Label39.Text = "スタイルファイル"
        '
        'OutRepMode_GBox
        '
        Me.OutRepMode_GBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutRepMode_GBox.Controls.Add(Me.OutRep_All_RButton)
        Me.OutRepMode_GBox.Controls.Add(Me.OutRep_Spell_RButton)
        Me.OutRepMode_GBox.Controls.Add(Me.OutRep_Story_RButton)
        Me.OutRepMode_GBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OutRepMode_GBox.Location = New System.Drawing.Point(0, 72)
        Me.OutRepMode_GBox.Name = "OutRepMode_GBox"
        Me.OutRepMode_GBox.Size = New System.Drawing.Size(264, 72)
        Me.OutRepMode_GBox.TabIndex = 2
        Me.OutRepMode_GBox.TabStop = False
        Me.OutRepMode_GBox.Text = "出力ファイル"
        Me.Guide_TTip.SetToolTip(Me.OutRepMode_GBox, "出力リプレイの種類")
        '
        'OutRep_All_RButton
        '
        Me.OutRep_All_RButton.Checked = True
        Me.OutRep_All_RButton.Location = New System.Drawing.Point(8, 16)
        Me.OutRep_All_RButton.Name = "OutRep_All_RButton"
        Me.OutRep_All_RButton.Size = New System.Drawing.Size(128, 16)
        Me.OutRep_All_RButton.TabIndex = 1
        Me.OutRep_All_RButton.TabStop = True
        Me.OutRep_All_RButton.Text = "全てのリプレイファイル"
        '
        'OutRep_Spell_RButton
        '
        Me.OutRep_Spell_RButton.Location = New System.Drawing.Point(8, 48)
        Me.OutRep_Spell_RButton.Name = "OutRep_Spell_RButton"
        Me.OutRep_Spell_RButton.Size = New System.Drawing.Size(216, 16)
        Me.OutRep_Spell_RButton.TabIndex = 3
        Me.OutRep_Spell_RButton.Text = "SpellCardPracticeのリプレイファイルのみ"
        '
        'OutRep_Story_RButton
        '
        Me.OutRep_Story_RButton.Location = New System.Drawing.Point(8, 32)
        Me.OutRep_Story_RButton.Name = "OutRep_Story_RButton"
        Me.OutRep_Story_RButton.Size = New System.Drawing.Size(208, 16)
        Me.OutRep_Story_RButton.TabIndex = 2
        Me.OutRep_Story_RButton.Text = "Story/Practiceのリプレイファイルのみ"
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Location = New System.Drawing.Point(360, 0)
        Me.TabControl2.Multiline = True
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(272, 217)
        Me.TabControl2.TabIndex = 2
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.AutoExtension_GBox)
        Me.TabPage3.Controls.Add(Me.OutCode_GBox)
        Me.TabPage3.Controls.Add(Me.OutRepMode_GBox)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(264, 189)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "出力設定"
        '
        'AutoExtension_GBox
        '
        Me.AutoExtension_GBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AutoExtension_GBox.Controls.Add(Me.AutoExtension_Off_CBox)
        Me.AutoExtension_GBox.Controls.Add(Me.AutoExtension_On_CBox)
        Me.AutoExtension_GBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.AutoExtension_GBox.Location = New System.Drawing.Point(0, 144)
        Me.AutoExtension_GBox.Name = "AutoExtension_GBox"
        Me.AutoExtension_GBox.Size = New System.Drawing.Size(264, 40)
        Me.AutoExtension_GBox.TabIndex = 3
        Me.AutoExtension_GBox.TabStop = False
        Me.AutoExtension_GBox.Text = "拡張子の同期"
        '
        'AutoExtension_Off_CBox
        '
        Me.AutoExtension_Off_CBox.Location = New System.Drawing.Point(128, 16)
        Me.AutoExtension_Off_CBox.Name = "AutoExtension_Off_CBox"
        Me.AutoExtension_Off_CBox.Size = New System.Drawing.Size(96, 16)
        Me.AutoExtension_Off_CBox.TabIndex = 2
        Me.AutoExtension_Off_CBox.Text = "人為的に設定"
        '
        'AutoExtension_On_CBox
        '
        Me.AutoExtension_On_CBox.Checked = True
        Me.AutoExtension_On_CBox.Location = New System.Drawing.Point(8, 16)
        Me.AutoExtension_On_CBox.Name = "AutoExtension_On_CBox"
        Me.AutoExtension_On_CBox.Size = New System.Drawing.Size(96, 16)
        Me.AutoExtension_On_CBox.TabIndex = 1
        Me.AutoExtension_On_CBox.TabStop = True
        Me.AutoExtension_On_CBox.Text = "自動的に設定"
        '
        'OutCode_GBox
        '
        Me.OutCode_GBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutCode_GBox.Controls.Add(Me.OutCode_Loop_CBox)
        Me.OutCode_GBox.Controls.Add(Me.OutCode_End_CBox)
        Me.OutCode_GBox.Controls.Add(Me.OutCode_Top_CBox)
        Me.OutCode_GBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OutCode_GBox.Location = New System.Drawing.Point(0, 0)
        Me.OutCode_GBox.Name = "OutCode_GBox"
        Me.OutCode_GBox.Size = New System.Drawing.Size(264, 72)
        Me.OutCode_GBox.TabIndex = 1
        Me.OutCode_GBox.TabStop = False
        Me.OutCode_GBox.Text = "出力コード"
        '
        'OutCode_Loop_CBox
        '
        Me.OutCode_Loop_CBox.Checked = True
        Me.OutCode_Loop_CBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OutCode_Loop_CBox.Location = New System.Drawing.Point(8, 48)
        Me.OutCode_Loop_CBox.Name = "OutCode_Loop_CBox"
        Me.OutCode_Loop_CBox.Size = New System.Drawing.Size(136, 16)
        Me.OutCode_Loop_CBox.TabIndex = 3
        Me.OutCode_Loop_CBox.Text = "ループ部 中央コード"
        '
        'OutCode_End_CBox
        '
        Me.OutCode_End_CBox.Checked = True
        Me.OutCode_End_CBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OutCode_End_CBox.Location = New System.Drawing.Point(8, 32)
        Me.OutCode_End_CBox.Name = "OutCode_End_CBox"
        Me.OutCode_End_CBox.Size = New System.Drawing.Size(136, 16)
        Me.OutCode_End_CBox.TabIndex = 2
        Me.OutCode_End_CBox.Text = "非ループ部 最後コード"
        '
        'OutCode_Top_CBox
        '
        Me.OutCode_Top_CBox.Checked = True
        Me.OutCode_Top_CBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OutCode_Top_CBox.Location = New System.Drawing.Point(8, 16)
        Me.OutCode_Top_CBox.Name = "OutCode_Top_CBox"
        Me.OutCode_Top_CBox.Size = New System.Drawing.Size(136, 16)
        Me.OutCode_Top_CBox.TabIndex = 1
        Me.OutCode_Top_CBox.Text = "非ループ部 先頭コード"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(264, 189)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "マクロ一覧"
        '
        'CodeSet_CBox
        '
        Me.CodeSet_CBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CodeSet_CBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CodeSet_CBox.Items.AddRange(New Object() {"Shift-JIS", "UTF-16", "UTF-8", "EUC-JP"})
        Me.CodeSet_CBox.Location = New System.Drawing.Point(544, 245)
        Me.CodeSet_CBox.Name = "CodeSet_CBox"
        Me.CodeSet_CBox.Size = New System.Drawing.Size(80, 20)
        Me.CodeSet_CBox.TabIndex = 18
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(632, 350)
        Me.Controls.Add(Me.CodeSet_CBox)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.Progress_PBar)
        Me.Controls.Add(Me.OutFolder_Button)
        Me.Controls.Add(Me.OutFolderPath_Label)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.RepFolderPath_Button)
        Me.Controls.Add(Me.Save_Button)
        Me.Controls.Add(Me.Run_Button)
        Me.Controls.Add(Me.RepFolderPath_Label)
        Me.Controls.Add(Me.Info_Label)
        Me.Controls.Add(Me.OutFileName_TBox)
        Me.Controls.Add(Me.Style_CBox)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label39)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(640, 384)
        Me.Name = "Form1"
        Me.Text = "東方永夜抄 ReplayTable Maker"
        Me.GroupBox2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.OutRepMode_GBox.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.AutoExtension_GBox.ResumeLayout(False)
        Me.OutCode_GBox.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

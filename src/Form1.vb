Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

#Region " 開発元フォーム"
    ''' <summary>
    ''' Declared without an instance, so it stays Nothing until something assigns it; any code that
    ''' reads it before then must allow for Nothing.
    ''' </summary>
    Private listViewItemSorter As ListViewItemComparer
    ''' <summary>
    ''' Field initializers in VB run right after the MyBase.New() call in the constructor and before
    ''' the rest of its body, so this FileWriter exists before InitializeComponent runs. Each Form1
    ''' instance owns its own FileWriter for as long as the form lives.
    ''' </summary>
    Private Writer As New FileWriter                       '//Mainフォーム貸出し用オブジェクト(DB込み)
    ''' <summary>
    ''' This field and the two path fields below start as Nothing, not as a string with no
    ''' characters, until code assigns them. Any comparison or path join that uses them must allow
    ''' for Nothing.
    ''' </summary>
    Private FileName As String
    Private RepFolderPath As String
    Private OutFolderPath As String
    ''' <summary>
    ''' At class level, Dim declares a Private field, the same as the fields above. It starts as
    ''' True.
    ''' </summary>
    Dim FormCloseEnabled As Boolean = True
#End Region

    ''' <summary>
    ''' The constructor calls MyBase.New() first, then the field initializers run, then
    ''' InitializeComponent. Until InitializeComponent has run, every control field below is
    ''' Nothing, so any setup that touches controls must come after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' These Friend WithEvents fields can be reached from anywhere in the assembly. Assigning a new
    ''' object to a WithEvents field detaches the Handles-clause handlers from the old object and
    ''' attaches them to the new one.
    ''' </summary>
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is one of two ComboBox fields, along with Style_CBox. Its items and selection come from
    ''' code outside this declaration.
    ''' </summary>
    Friend WithEvents CodeSet_CBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is a classic System.Windows.Forms.MenuItem, not a ToolStripMenuItem. It belongs to the
    ''' older ContextMenu model that ContextMenu1 also uses.
    ''' </summary>
    Friend WithEvents Sort_MItem As System.Windows.Forms.MenuItem
    Friend WithEvents Save_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OutCode_Top_CBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' TabControl1 and TabControl2 are separate controls, and each holds its own TabPages. Which
    ''' TabPage belongs to which control depends on the Controls collections they are added to, not
    ''' on the order of these fields.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Top_TBox As System.Windows.Forms.TextBox
    Friend WithEvents Loop_TBox As System.Windows.Forms.TextBox
    Friend WithEvents OutCode_End_CBox As System.Windows.Forms.CheckBox
    Friend WithEvents End_TBox As System.Windows.Forms.TextBox
    Friend WithEvents Info_Label As System.Windows.Forms.Label
    Friend WithEvents Progress_PBar As System.Windows.Forms.ProgressBar


    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, which means Dispose was
        ' called explicitly and not from the finalizer. If disposing is False, other managed
        ' objects may already be finalized.
        If disposing Then
            ' This check allows for the case where components was never assigned because the form
            ' has no container-held components.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base class Dispose runs on both paths, whether disposing is True or False. This is
        ' the call that disposes the form's child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents OutCode_Loop_CBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents FileName_Label As System.Windows.Forms.Label
    Friend WithEvents Date_Label As System.Windows.Forms.Label
    Friend WithEvents Spell_Label As System.Windows.Forms.Label
    Friend WithEvents CharName_Label As System.Windows.Forms.Label
    Friend WithEvents Score_Label As System.Windows.Forms.Label
    Friend WithEvents Difficulty_Label As System.Windows.Forms.Label
    Friend WithEvents Miss_Label As System.Windows.Forms.Label
    Friend WithEvents Bomb_Label As System.Windows.Forms.Label
    Friend WithEvents Fps_Label As System.Windows.Forms.Label
    Friend WithEvents Human_Label As System.Windows.Forms.Label
    Friend WithEvents OutCode_GBox As System.Windows.Forms.GroupBox
    Friend WithEvents Version_Label As System.Windows.Forms.Label
    ''' <summary>
    ''' Both FolderBrowserDialog fields, this one and OutFolder_FBDialog, are kept on the form
    ''' rather than created per use. So each dialog keeps its SelectedPath between showings while
    ''' the form lives.
    ''' </summary>
    Friend WithEvents RepFolder_FBDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents RepFolderPath_Label As System.Windows.Forms.Label
    Friend WithEvents RepFolderPath_Button As System.Windows.Forms.Button
    Friend WithEvents OutFileName_TBox As System.Windows.Forms.TextBox
    Friend WithEvents OutFolder_Button As System.Windows.Forms.Button
    Friend WithEvents OutFolder_FBDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OutFolderPath_Label As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite the CBox suffix, this is a RadioButton, and so is AutoExtension_Off_CBox.
    ''' RadioButtons that share a parent container are mutually exclusive, so checking one unchecks
    ''' the other.
    ''' </summary>
    Friend WithEvents AutoExtension_On_CBox As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents AutoExtension_Off_CBox As System.Windows.Forms.RadioButton
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like CodeSet_CBox, this is a ComboBox whose contents are set outside this declaration.
    ''' </summary>
    Friend WithEvents Style_CBox As System.Windows.Forms.ComboBox
    Friend WithEvents AutoExtension_GBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    ''' <summary>
    ''' The three OutRep RadioButtons are mutually exclusive with each other when they share a
    ''' parent container, so at most one of them is checked at a time.
    ''' </summary>
    Friend WithEvents OutRep_Story_RButton As System.Windows.Forms.RadioButton
    Friend WithEvents OutRep_Spell_RButton As System.Windows.Forms.RadioButton
    Friend WithEvents OutRep_All_RButton As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' This is a classic ContextMenu, and the MenuItem fields such as Reget_MItem and the Sort
    ''' items are its entries or sub-entries. Where each item sits depends on the MenuItems
    ''' collections it is added to.
    ''' </summary>
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents Reget_MItem As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A ToolTip is a component, not a control, so it is not in any Controls collection. It
    ''' attaches text to controls through SetToolTip.
    ''' </summary>
    Friend WithEvents Guide_TTip As System.Windows.Forms.ToolTip
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents PName_Label As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents OutRepMode_GBox As System.Windows.Forms.GroupBox
    Friend WithEvents AllClear_MItem As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Each ListViewItem's SubItems are shown under the ColumnHeaders by index. So the order of the
    ''' headers in the Columns collection decides which value appears under which heading.
    ''' </summary>
    Friend WithEvents FileList_LView As System.Windows.Forms.ListView
    ''' <summary>
    ''' The display order of a ColumnHeader comes from the order it is added to
    ''' FileList_LView.Columns, not from the order of these field declarations.
    ''' </summary>
    Friend WithEvents FileName_CHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents Card_CHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents Date_CHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents Player_CHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents Char_CHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents Score_CHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents Difficulty_CHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents Miss_CHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents Bomb_CHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents FPS_CHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Human_CHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents Version_CHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents FilePath_CHeader As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Like the other MenuItem fields, this one reaches its handler either through a Handles clause
    ''' on the WithEvents field or through an explicit AddHandler.
    ''' </summary>
    Friend WithEvents GetFile_MItem As System.Windows.Forms.MenuItem
    Friend WithEvents Run_Button As System.Windows.Forms.Button
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Remove_MItem As System.Windows.Forms.MenuItem
    Friend WithEvents Delete_MItem As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The Sort_ menu items are separate MenuItem objects. Each one needs its own Click handler or
    ''' a handler shared through several Handles clauses.
    ''' </summary>
    Friend WithEvents Sort_FileName_MItem As System.Windows.Forms.MenuItem
    Friend WithEvents Sort_PlayerName_MItem As System.Windows.Forms.MenuItem
    Friend WithEvents Sort_Date_MItem As System.Windows.Forms.MenuItem
    Friend WithEvents Sort_Char_MItem As System.Windows.Forms.MenuItem
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Sort_Score_MItem As System.Windows.Forms.MenuItem
    Friend WithEvents Sort_Difficulty_MItem As System.Windows.Forms.MenuItem
    Friend WithEvents Sort_Card_MItem As System.Windows.Forms.MenuItem
    Friend WithEvents Sort_Miss_MItem As System.Windows.Forms.MenuItem
    Friend WithEvents Sort_Bomb_MItem As System.Windows.Forms.MenuItem
    Friend WithEvents Sort_Version_MItem As System.Windows.Forms.MenuItem
    Friend WithEvents Sort_Fps_MItem As System.Windows.Forms.MenuItem
    Friend WithEvents Sort_Human_MItem As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' This column header is declared after the other headers, but its position in the list is
    ''' still set by its place in the Columns collection.
    ''' </summary>
    Friend WithEvents Mode_CHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents Mode_MItem As System.Windows.Forms.MenuItem
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Mode_Label As System.Windows.Forms.Label
    ''' <summary>
    ''' TabPage3 is declared after TabPage4. The order in which tabs are shown follows their order
    ''' in the owning TabControl's TabPages collection.
    ''' </summary>
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl

#End Region

#Region " Windows Control code "

#End Region

#Region " Windows フォーム デザイナ で生成されたコード "


#End Region

End Class

''' <summary>
''' Holds the application's shared state as module-level globals: open-form flags and form handles,
''' references to controls on particular forms, two parallel sets of record fields, and the settings
''' loaded from the environment-settings table. The GF_TK_環境設定_READ functions read the first row of
''' that table through clsTK_環境設定 and copy it into globals or into the backup form's text boxes.
''' Each returns "OK", "ERR" or "DBERR" to tell the caller which path ran. The connection-string and
''' folder helpers build paths from Application.StartupPath or from folders those reads store, so
''' the reads must run before the helpers that depend on them. The remaining helpers turn control
''' text, raw values or DBNull into typed results, substituting 0, an empty string or Nothing, and
''' every Catch block resets the cursor before it shows the exception message.
''' </summary>
Module MD_変数宣言
#Region "Form"
    Public G_Form_Msg As Form
    Public G_Form_Tree_Msg As Form
#End Region
#Region "レコード"
    ''' <summary>
    ''' The upper bound of 500 gives 501 slots, indices 0 to 500. The index, minimum and maximum
    ''' declared next are separate globals and are not tied to the array by any code here.
    ''' </summary>
    Public G_Scan_データ管理ID(500) As Long
    Public G_Scan_データ管理ID_Index As Integer
    Public G_Scan_データ管理ID_Min As Long
    Public G_Scan_データ管理ID_Max As Long
#End Region
#Region "処理状況"
    Public FZ_処理状況_ProgressBar1 As ProgressBar
    Public FZ_処理状況_Label1 As Label
    ''' <summary>
    ''' Typed Object, so its members are resolved by late binding, and a wrong object surfaces only
    ''' at run time.
    ''' </summary>
    Public FZ_処理状況_B_中止 As Object
    Public FZ_処理状況_Timer1 As Timer

    Public G_初期_環境設定 As String
    Public G_中止 As String

#End Region
#Region "画面・写真・イメージ"
    Public G_購入数 As Integer
    Public G_fm_Edit_処理 As String
    Public G_画像編集 As String
    Public G_拡張子_処理 As String
    Public G_拡張子 As String
    Public G_拡張子_データ種類 As String
    Public G_拡張子_処理可能 As Boolean
    Public G_拡張子_office_Ver As String
    Public G_拡張子_印刷ボタン表示 As Boolean
    Public G_拡張子_データ種類ID As Long
    ''' <summary>
    ''' Read by F_照会_Tree's layout: False shows the 音源・楽譜の再生 button under the tree. Nothing sets it.
    ''' </summary>
    Public G_Movie As Boolean
    ''' <summary>
    ''' Drive kinds that Scripting.Drive.DriveType returns.
    ''' </summary>
    Public Enum FsoDriveTypes
        DrvUnknown = 0
        DrvRemovable = 1
        DrvFixed = 2
        DrvRemote = 3
        DrvCDRom = 4
        DrvRamDisk = 5
    End Enum
    Public G_拡張子ID As Long
    Public G_RectTop As Long
    Public G_RectLeft As Long
    Public G_RectRight As Long
    Public G_RectBottom As Long
    Public G_角度 As Double
    Public G_Scroll_Color_Value_0 As Integer
    Public G_Scroll_Color_Value_4 As Integer
    Public G_fm_File_SW As String
#End Region '画面

#Region "説明・P_"
    Public G_P_Txt説明 As String
    Public G_P_分類ID01 As Long
    Public G_P_分類ID02 As Long
    Public G_P_分類ID03 As Long
    Public G_P_分類ID04 As Long
    Public G_P_分類ID05 As Long
    Public G_P_グループ01 As String
    Public G_P_グループ02 As String
    Public G_P_グループ03 As String
    Public G_P_グループ04 As String
    Public G_P_グループ05 As String
    Public G_P_グループ As String

    ''' <summary>
    ''' Declared without an As clause, so each constant takes the type of its literal, which is
    ''' Integer for these two.
    ''' </summary>
    Public Const G_ASC = 0
    Public Const G_DESC = 1
    Public G_TabIndex As Integer
    Public G_Help_Name As String
    Public G_Help_ボタン As String

    Public Const G_新規画像サイズ_横 = 3264
    Public Const G_新規画像サイズ_縦 = 2448
    Public Const G_Resize_縦 = 200
    ''' <summary>
    ''' Declared with an upper bound of 2, so this array and the next each have three slots, indices
    ''' 0 to 2.
    ''' </summary>
    Public G_P_Txt縦横(2) As String
    Public G_P_フォーム(2) As String
    ''' <summary>
    ''' With no As clause, the report width is a Double (from 29.7) and the height an Integer (from
    ''' 21), following their literals.
    ''' </summary>
    Public Const G_レポート_横 = 29.7
    Public Const G_レポート_縦 = 21
#End Region

#Region "FORMオープン制御"
    ''' <summary>
    ''' Each G_Open_ flag in this region has a G_Form_ variable with the same suffix in the Form
    ''' V100 region. Add or remove both together when a form is added or removed.
    ''' </summary>
    Public G_Open_F_AboutBox As Boolean
    Public G_Open_fm_Scan_Disp As Boolean
    Public G_Open_FZ_説明入力 As Boolean
    Public G_Open_FZ_説明表示 As Boolean
    Public G_Open_FZ_説明表示_Help As Boolean
    Public G_Open_F_データ種類登録 As Boolean
    Public G_Open_F_照会_Tree As Boolean
    Public G_Open_F_分類登録 As Boolean
    Public G_Open_F_アイコン選択 As Boolean
    Public G_Open_F_分類選択 As Boolean
    Public G_Open_F_データ種類選択 As Boolean
    Public G_Open_fm_Scan As Boolean
    Public G_Open_fm_Scan_並び替え As Boolean
    Public G_Open_F_分類_データ種類_備考一括変更 As Boolean
    Public G_Open_F_保管場所_フォルダ一括変更 As Boolean
    Public G_Open_fm_Photo_Read As Boolean
    Public G_Open_fm_Photo_Edit As Boolean
    Public G_Open_fm_Edit As Boolean
    Public G_Open_fm_File As Boolean
    Public G_Open_fm_Paint As Boolean
    Public G_Open_fm_Paint_Edit As Boolean
    Public G_Open_fm_Disp As Boolean
    Public G_Open_F_フォルダ一括登録 As Boolean
    Public G_Open_F_分類毎登録解除 As Boolean
    Public G_Open_F_楽器練習_楽譜01 As Boolean
    Public G_Open_F_楽器練習_楽譜02 As Boolean
    Public G_Open_F_環境設定 As Boolean
    Public G_Open_F_音源_楽譜_登録 As Boolean
    Public G_Open_FX_初回起動エラー As Boolean
    Public G_Open_FZ_処理状況 As Boolean
    Public G_Open_FZ_使用許諾契約書_表示 As Boolean
    Public G_Open_FZ_使用許諾契約書 As Boolean
    Public G_Open_F_ご注文 As Boolean
    Public G_Open_F_バックアップ As Boolean
    Public G_Open_F_復元 As Boolean
    Public G_Open_F_パスワード As Boolean
    Public G_Open_FZ_システム変更履歴登録 As Boolean
    Public G_Open_FZ_システム変更履歴表示 As Boolean
    Public G_Open_FP_カレンダー入力 As Boolean
    Public G_Open_F_コード譜入力 As Boolean
    Public G_Open_F_コード譜登録 As Boolean
    Public G_Open_F_コード譜表示 As Boolean
#End Region
#Region "画面追番"
#End Region
    Public G_画面追番 As Integer
    Public G_ERR As String

#Region "表題色"
    '白
    Public Const G_色_表題 = 16777215
    '水色
    Public Const G_色_表題_影 = 16752706
    Public Const G_色_現借主 = 16752706
    Public Const G_色_現借主_影 = 16777215
    Public Const G_色_予定借主 = 16737843
    Public Const G_色_予定借主_影 = 16737843
    'ネイビーパープル
    Public Const G_色_退去借主1 = 8388736
    Public Const G_色_退去借主1_影 = 13209
#End Region

    ''' <summary>
    ''' Both splitter constants hold the same value but are independent: changing one does not
    ''' change the other.
    ''' </summary>
    Public Const G_SplitterDistance_STD = 45
    Public Const G_SplitterDistance_Menu = 45

    ''' <summary>
    ''' The G_Object_ fields are typed Object, so whatever is stored in them is used through late
    ''' binding.
    ''' </summary>
    Public G_Object_カレンダー日付 As Object
    Public G_Object_分類_選択用 As Object
    Public G_Object_データ種類_選択用 As Object

    Public G_Form_画像_画像サイズ1TextBox As Object
    Public G_Form_画像_ImageKit1 As Object
    Public G_Form_画像_画像サイズ2TextBox As Object
    Public G_Form_画像_ImageKit2 As Object
    Public G_アイコン種類 As String
    ''' <summary>
    ''' Filled by GF_TK_環境設定_READ and GF_TK_環境設定_READ_バックアップ. GF_ConnectionString_RVSet builds its
    ''' data source from this value, so one of those reads must run first.
    ''' </summary>
    Public G_バックアップフォルダ As String
    ''' <summary>
    ''' Set by GF_TK_環境設定_READ, GF_TK_環境設定_READ_バックアップ and GF_TK_環境設定_READ_復元. GF_PHOTOフォルダ appends
    ''' its subfolder to this value.
    ''' </summary>
    Public G_メインDBフォルダ As String
    ''' <summary>
    ''' GF_TK_環境設定_READ sets this to the same file that GF_ConnectionString_SBSet opens. It is
    ''' assigned before the table is read, so it is set even when the read then fails.
    ''' </summary>
    Public G_環境DB_バックアップ用 As String
    ''' <summary>
    ''' Filled only by GF_TK_環境設定_READ_バックアップ and GF_TK_環境設定_READ_復元; GF_TK_環境設定_READ never sets it.
    ''' </summary>
    Public G_WORKDB As String
    ''' <summary>
    ''' GF_TK_環境設定_READ copies these two flags from the table, or sets False and True respectively
    ''' when getTK_環境設定 reports failure.
    ''' </summary>
    Public G_サーバー機利用 As Boolean
    Public G_初回起動 As Boolean
    Public G_環境設定_ERR As String
    ''' <summary>
    ''' The weekday values hold the column passed through GF_年月日_変換. They are an empty string when
    ''' the column is DBNull or when GF_TK_環境設定_READ falls back to defaults.
    ''' </summary>
    Public G_SUN1 As String
    Public G_MON1 As String
    Public G_TUE1 As String
    Public G_WED1 As String
    Public G_THU1 As String
    Public G_FRI1 As String
    Public G_SAT1 As String
    ''' <summary>
    ''' Only GF_TK_環境設定_READ sets 設定01. 設定02 below is set both by that function and by
    ''' GF_TK_環境設定_READ_設定02.
    ''' </summary>
    Public G_設定01 As String
    Public G_設定02 As String
#Region "複写"
    ''' <summary>
    ''' The _OLD group here and the _NEW group below carry the same eight field names, one variable
    ''' per combo or text box in each group. Keep the two groups in step when a field is added.
    ''' </summary>
    Public G_複写_Cmb分類名01_OLD As String
    Public G_複写_Cmb分類名02_OLD As String
    Public G_複写_Cmb分類名03_OLD As String
    Public G_複写_Cmb分類名04_OLD As String
    Public G_複写_Cmb分類名05_OLD As String
    Public G_複写_Cmbデータ種類_OLD As String
    Public G_複写_Txt説明_OLD As String
    Public G_複写_Txt備考_OLD As String

    Public G_複写_Cmb分類名01_NEW As String
    Public G_複写_Cmb分類名02_NEW As String
    Public G_複写_Cmb分類名03_NEW As String
    Public G_複写_Cmb分類名04_NEW As String
    Public G_複写_Cmb分類名05_NEW As String
    Public G_複写_Cmbデータ種類_NEW As String
    Public G_複写_Txt説明_NEW As String
    Public G_複写_Txt備考_NEW As String
#End Region


#Region "  V100_データ管理"
#Region "Form V100"
    Public G_Form_F_AboutBox As Form
    Public G_Form_fm_Scan_Disp As Form
    Public G_Form_fm_Disp As Form
    Public G_Form_fm_File As Form
    Public G_Form_fm_Paint As Form
    Public G_Form_fm_Paint_Edit As Form
    Public G_Form_fm_Photo_Edit As Form
    Public G_Form_fm_Edit As Form
    Public G_Form_fm_Photo_Read As Form
    Public G_Form_FZ_説明入力 As Form
    Public G_Form_FZ_説明表示 As Form
    Public G_Form_FZ_説明表示_Help As Form
    Public G_Form_F_データ種類登録 As Form
    Public G_Form_F_照会_Tree As Form
    Public G_Form_F_分類登録 As Form
    Public G_Form_F_アイコン選択 As Form
    Public G_Form_F_分類選択 As Form
    Public G_Form_F_データ種類選択 As Form
    Public G_Form_fm_Scan As Form
    Public G_Form_fm_Scan_並び替え As Form
    Public G_Form_F_分類_データ種類_備考一括変更 As Form
    Public G_Form_F_保管場所_フォルダ一括変更 As Form
    Public G_Form_F_フォルダ一括登録 As Form
    Public G_Form_F_分類毎登録解除 As Form
    Public G_Form_F_楽器練習_楽譜01 As Form
    Public G_Form_F_楽器練習_楽譜02 As Form
    Public G_Form_F_環境設定 As Form
    Public G_Form_F_音源_楽譜_登録 As Form
    Public G_Form_FX_初回起動エラー As Form
    Public G_Form_FZ_処理状況 As Form
    Public G_Form_FZ_使用許諾契約書_表示 As Form
    Public G_Form_FZ_使用許諾契約書 As Form
    Public G_Form_F_ご注文 As Form
    Public G_Form_F_バックアップ As Form
    Public G_Form_F_復元 As Form
    Public G_Form_F_パスワード As Form
    Public G_Form_FZ_システム変更履歴登録 As Form
    Public G_Form_FZ_システム変更履歴表示 As Form
    Public G_Form_FP_カレンダー入力 As Form
    Public G_Form_F_コード譜入力 As Form
    Public G_Form_F_コード譜登録 As Form
    Public G_Form_F_コード譜表示 As Form
#End Region

#End Region
#Region "表示項目"
#Region "環境設定"
    ''' <summary>
    ''' GF_TK_環境設定_READ_バックアップ writes directly into these text box references, so the backup form
    ''' must assign them before calling it. An unassigned reference throws, and the function then
    ''' returns "DBERR".
    ''' </summary>
    Public F_バックアップ_Txtバックアップフォルダ As TextBox
    Public F_バックアップ_TxtメインDB As TextBox
    Public F_バックアップ_TxtSUN1 As TextBox
    Public F_バックアップ_TxtMON1 As TextBox
    Public F_バックアップ_TxtTUE1 As TextBox
    Public F_バックアップ_TxtWED1 As TextBox
    Public F_バックアップ_TxtTHU1 As TextBox
    Public F_バックアップ_TxtFRI1 As TextBox
    Public F_バックアップ_TxtSAT1 As TextBox
#End Region
    Public F_フォルダ一括登録_Cmbデータ種類 As ComboBox
    Public F_フォルダ一括登録_Cmb分類名01 As ComboBox
    Public F_フォルダ一括登録_Cmb分類名02 As ComboBox
    Public F_フォルダ一括登録_Cmb分類名03 As ComboBox
    Public F_フォルダ一括登録_Cmb分類名04 As ComboBox
    Public F_フォルダ一括登録_Cmb分類名05 As ComboBox
    Public F_フォルダ一括登録_Txt備考 As TextBox
    Public F_フォルダ一括登録_Txt説明 As TextBox

    Public F_音源_楽譜_登録_Txt音源 As TextBox
    Public F_音源_楽譜_登録_Txtデータ管理ID_音源 As TextBox
    Public F_音源_楽譜_登録_Txt楽譜1 As TextBox
    Public F_音源_楽譜_登録_Txtデータ管理ID_楽譜1 As TextBox
    Public F_音源_楽譜_登録_Txt楽譜2 As TextBox
    Public F_音源_楽譜_登録_Txtデータ管理ID_楽譜2 As TextBox
    Public F_音源_楽譜_登録_Txt説明 As TextBox

    Public F_コード譜登録_Txt音源 As TextBox
    Public F_コード譜登録_Txtデータ管理ID_音源 As TextBox
    Public F_コード譜登録_Txt楽譜1 As TextBox
    Public F_コード譜登録_Txtデータ管理ID_楽譜1 As TextBox
    Public F_コード譜登録_Txt楽譜2 As TextBox
    Public F_コード譜登録_Txtデータ管理ID_楽譜2 As TextBox
    Public F_コード譜登録_Txt説明 As TextBox


#Region "環境設定"
    Public F_復元_Txtバックアップファイル As TextBox
    Public F_復元_Txtバックアップフォルダ As TextBox
    Public F_復元_TxtSUN1 As TextBox
    Public F_復元_TxtMON1 As TextBox
    Public F_復元_TxtTUE1 As TextBox
    Public F_復元_TxtWED1 As TextBox
    Public F_復元_TxtTHU1 As TextBox
    Public F_復元_TxtFRI1 As TextBox
    Public F_復元_TxtSAT1 As TextBox

#End Region
#Region "画面"
    ''' <summary>
    ''' The ImageKit references here are typed Object and are used through late binding.
    ''' </summary>
    Public fm_Edit_ImageKit1 As Object
    Public fm_Edit_ImageKit2 As Object
    Public fm_Edit_Option1_0 As RadioButton
    Public fm_Edit__Scroll_Color_0 As HScrollBar
    Public fm_Edit__Scroll_Color_4 As HScrollBar
    Public fm_Edit_角度 As TextBox
    Public fm_Paint_ImageKit1 As Object
    Public fm_Paint_Edit_ImageKit1 As Object
    Public fm_Paint_Edit_Option1_0 As RadioButton

    Public fm_Photo_Edit_ImageKit1 As Object

    Public F_照会_Tree_Cmbデータ種類 As ComboBox
    Public F_照会_Tree_lstDirList As Object
    Public F_照会_Tree_表示 As 照会_Tree_表示
    Public F_照会_Tree_TreeView1 As TreeView
    Public F_照会_Tree_階層表示 As CheckBox
    Public F_照会_Tree_保管場所表示 As CheckBox
    Public F_照会_Tree_Chk登録ファイル As CheckBox
    Public F_照会_Tree_Cmb分類名01 As ComboBox
    Public F_照会_Tree_Cmb分類名02 As ComboBox
    Public F_照会_Tree_Cmb分類名03 As ComboBox
    Public F_照会_Tree_Cmb分類名04 As ComboBox
    Public F_照会_Tree_Cmb分類名05 As ComboBox
    Public F_照会_Tree_画像サイズTextBox As Label
    Public F_照会_Tree_WebBrowser As Object
    Public F_照会_Tree_AxWindowsMediaPlayer1 As Object
    Public F_照会_Tree_PictureBox1 As PictureBox
    Public F_照会_Tree_ImageKit1 As Object
    Public F_照会_Tree_B_Web印刷設定 As Button
    Public F_照会_Tree_B_Web印刷 As Button
    Public F_照会_Tree_B_画像表示 As Button
    Public F_照会_Tree_Chk虫眼鏡 As CheckBox
    Public F_照会_Tree_Txt保管場所 As TextBox
    Public F_照会_Tree_Chk入力 As CheckBox
    Public F_照会_Tree_Chkスキャナー取り込み区分 As CheckBox
    Public F_照会_Tree_B_画像編集 As Button
    Public F_照会_Tree_B_印刷A4 As Button
    Public F_照会_Tree_B_印刷B5 As Button
    Public F_照会_Tree_B_印刷B4 As Button
    Public F_照会_Tree_B_印刷A3 As Button
    Public F_照会_Tree_ListBox1 As ListBox
    Public F_照会_Tree_Lbl_AddCheng As Label
    Public F_照会_Tree_B_登録 As Button
    Public F_照会_Tree_保管場所 As TextBox
    Public F_照会_Tree_B_保管場所 As Button
    Public F_照会_Tree_Cmb第一分類名 As ComboBox
    Public F_照会_Tree_TxtアイコンID As TextBox
    Public F_照会_Tree_Txtデータ管理ID As TextBox
    Public F_照会_Tree_Chk分類01 As CheckBox
    Public F_照会_Tree_Chk分類02 As CheckBox
    Public F_照会_Tree_Chk分類03 As CheckBox
    Public F_照会_Tree_Chk分類04 As CheckBox
    Public F_照会_Tree_Chk分類05 As CheckBox
    Public F_照会_Tree_Chkデータ種類 As CheckBox
    Public F_照会_Tree_Chk備考 As CheckBox
    Public F_照会_Tree_Txt備考 As TextBox
    Public F_照会_Tree_Txt追番 As TextBox
    Public F_照会_Tree_Txt説明 As TextBox
    Public F_照会_Tree_Txt画像縦横 As TextBox
    Public F_照会_Tree_Txtグループ As TextBox
    Public F_照会_Tree_Txt画像サイズ As TextBox
    Public F_照会_Tree_Chk画像削除 As CheckBox
    Public F_照会_Tree_Chk画像編集 As CheckBox
    Public F_照会_Tree_ImageList1 As ImageList

    Public F_照会_Tree_Txt音源 As TextBox
    Public F_照会_Tree_Txtデータ管理ID_音源 As TextBox
    Public F_照会_Tree_Txt楽譜1 As TextBox
    Public F_照会_Tree_Txtデータ管理ID_楽譜1 As TextBox
    Public F_照会_Tree_Txt楽譜2 As TextBox
    Public F_照会_Tree_Txtデータ管理ID_楽譜2 As TextBox
    Public F_照会_Tree_Txt説明_音源 As TextBox
    Public F_照会_Tree_Txt説明_楽譜1 As TextBox

    Public F_照会_Tree_Txt文字検索 As TextBox
    Public G_W_RectTop As Long
    Public G_W_RectLeft As Long
    Public G_W_RectRight As Long
    Public G_W_RectBottom As Long
#End Region
#End Region


#Region "読込みレコード項目 1.標準01"
    ''' <summary>
    ''' Holds one record's columns as globals. The identifiers 分類ID and データ種類ID are Double, while
    ''' データ管理ID and アイコンID are Long. The G_02 region below repeats these names and types field for
    ''' field, so a column added here needs its twin there.
    ''' </summary>
    Public G_01_データ管理ID As Long
    Public G_01_データ種類ID As Double
    Public G_01_データ種類 As String
    Public G_01_説明 As String
    Public G_01_保管場所 As String
    Public G_01_備考 As String
    Public G_01_分類ID01 As Double
    Public G_01_分類ID02 As Double
    Public G_01_分類ID03 As Double
    Public G_01_分類ID04 As Double
    Public G_01_分類ID05 As Double
    Public G_01_分類名01 As String
    Public G_01_分類名02 As String
    Public G_01_分類名03 As String
    Public G_01_分類名04 As String
    Public G_01_分類名05 As String
    Public G_01_グループ01 As String
    Public G_01_グループ02 As String
    Public G_01_グループ03 As String
    Public G_01_グループ04 As String
    Public G_01_グループ05 As String
    Public G_01_グループ As String
    Public G_01_追番 As Double
    Public G_01_スキャナー取り込み区分 As Boolean
    Public G_01_保管フォルダ As String
    Public G_01_画像縦横 As String
    Public G_01_文字項目01 As String
    Public G_01_文字項目02 As String
    Public G_01_文字項目03 As String
    Public G_01_文字項目04 As String
    Public G_01_文字項目05 As String
    Public G_01_文字項目06 As String
    Public G_01_文字項目07 As String
    Public G_01_文字項目08 As String
    Public G_01_文字項目09 As String
    Public G_01_文字項目10 As String
    Public G_01_文字項目11 As String
    Public G_01_文字項目12 As String
    Public G_01_文字項目13 As String
    Public G_01_文字項目14 As String
    Public G_01_文字項目15 As String
    Public G_01_文字項目16 As String
    Public G_01_文字項目17 As String
    Public G_01_文字項目18 As String
    Public G_01_文字項目19 As String
    Public G_01_文字項目20 As String
    Public G_01_数字項目01 As Double
    Public G_01_数字項目02 As Double
    Public G_01_数字項目03 As Double
    Public G_01_数字項目04 As Double
    Public G_01_数字項目05 As Double
    Public G_01_数字項目06 As Double
    Public G_01_数字項目07 As Double
    Public G_01_数字項目08 As Double
    Public G_01_数字項目09 As Double
    Public G_01_数字項目10 As Double
    Public G_01_チェック項目01 As Boolean
    Public G_01_チェック項目02 As Boolean
    Public G_01_チェック項目03 As Boolean
    Public G_01_チェック項目04 As Boolean
    Public G_01_チェック項目05 As Boolean
    Public G_01_チェック項目06 As Boolean
    Public G_01_チェック項目07 As Boolean
    Public G_01_チェック項目08 As Boolean
    Public G_01_チェック項目09 As Boolean
    Public G_01_チェック項目10 As Boolean
    Public G_01_日付項目01 As DateTime
    Public G_01_日付項目02 As DateTime
    Public G_01_日付項目03 As DateTime
    Public G_01_日付項目04 As DateTime
    Public G_01_日付項目05 As DateTime
    Public G_01_新規作成日 As Date
    Public G_01_更新日 As Date
    Public G_01_アイコンID As Long
#End Region

#Region "読込みレコード項目 2.READ用"
    ''' <summary>
    ''' Mirrors the G_01 set under a separate prefix, so assigning these fields leaves the values
    ''' held in G_01 untouched.
    ''' </summary>
    Public G_02_データ管理ID As Long
    Public G_02_データ種類ID As Double
    Public G_02_データ種類 As String
    Public G_02_説明 As String
    Public G_02_保管場所 As String
    Public G_02_備考 As String
    Public G_02_分類ID01 As Double
    Public G_02_分類ID02 As Double
    Public G_02_分類ID03 As Double
    Public G_02_分類ID04 As Double
    Public G_02_分類ID05 As Double
    Public G_02_分類名01 As String
    Public G_02_分類名02 As String
    Public G_02_分類名03 As String
    Public G_02_分類名04 As String
    Public G_02_分類名05 As String
    Public G_02_グループ01 As String
    Public G_02_グループ02 As String
    Public G_02_グループ03 As String
    Public G_02_グループ04 As String
    Public G_02_グループ05 As String
    Public G_02_グループ As String
    Public G_02_追番 As Double
    Public G_02_スキャナー取り込み区分 As Boolean
    Public G_02_保管フォルダ As String
    Public G_02_画像縦横 As String
    Public G_02_文字項目01 As String
    Public G_02_文字項目02 As String
    Public G_02_文字項目03 As String
    Public G_02_文字項目04 As String
    Public G_02_文字項目05 As String
    Public G_02_文字項目06 As String
    Public G_02_文字項目07 As String
    Public G_02_文字項目08 As String
    Public G_02_文字項目09 As String
    Public G_02_文字項目10 As String
    Public G_02_文字項目11 As String
    Public G_02_文字項目12 As String
    Public G_02_文字項目13 As String
    Public G_02_文字項目14 As String
    Public G_02_文字項目15 As String
    Public G_02_文字項目16 As String
    Public G_02_文字項目17 As String
    Public G_02_文字項目18 As String
    Public G_02_文字項目19 As String
    Public G_02_文字項目20 As String
    Public G_02_数字項目01 As Double
    Public G_02_数字項目02 As Double
    Public G_02_数字項目03 As Double
    Public G_02_数字項目04 As Double
    Public G_02_数字項目05 As Double
    Public G_02_数字項目06 As Double
    Public G_02_数字項目07 As Double
    Public G_02_数字項目08 As Double
    Public G_02_数字項目09 As Double
    Public G_02_数字項目10 As Double
    Public G_02_チェック項目01 As Boolean
    Public G_02_チェック項目02 As Boolean
    Public G_02_チェック項目03 As Boolean
    Public G_02_チェック項目04 As Boolean
    Public G_02_チェック項目05 As Boolean
    Public G_02_チェック項目06 As Boolean
    Public G_02_チェック項目07 As Boolean
    Public G_02_チェック項目08 As Boolean
    Public G_02_チェック項目09 As Boolean
    Public G_02_チェック項目10 As Boolean
    Public G_02_日付項目01 As DateTime
    Public G_02_日付項目02 As DateTime
    Public G_02_日付項目03 As DateTime
    Public G_02_日付項目04 As DateTime
    Public G_02_日付項目05 As DateTime
    Public G_02_新規作成日 As Date
    Public G_02_更新日 As Date
    Public G_02_アイコンID As Long
#End Region
#Region "  V100_データ管理"
#Region "Form V100"
#End Region
#End Region

#Region "環境設定"
    ''' <summary>
    ''' Reads only the 設定02 column of the first settings row into G_設定02 and leaves every other
    ''' global alone. It returns "OK" on success, and "ERR" with G_設定02 cleared when getTK_環境設定
    ''' returns False. It returns "DBERR" when anything throws; in that case G_設定02 keeps its
    ''' previous value, and the first-start error form opens before the message box.
    ''' </summary>
    Function GF_TK_環境設定_READ_設定02() As String

        Try
            ' Every settings read in this module constructs clsTK_環境設定 with this same argument.
            Dim clsTK_環境設定 As New clsTK_環境設定(9999999)
            Dim tblGetList As New DataTable
            Dim L_Result As Boolean
            ' getTK_環境設定 fills tblGetList, and its Boolean result chooses between the row-reading
            ' branch and the "ERR" branch.
            L_Result = clsTK_環境設定.getTK_環境設定(tblGetList)
            If L_Result = True Then
                GF_TK_環境設定_READ_設定02 = "OK"
                ' A DBNull column becomes an empty string, so callers can compare G_設定02 with ""
                ' without testing for DBNull.
                If tblGetList.Rows(0).Item("設定02") Is DBNull.Value Then
                    G_設定02 = ""
                Else
                    G_設定02 = tblGetList.Rows(0).Item("設定02")
                End If
            Else
                GF_TK_環境設定_READ_設定02 = "ERR"
                G_設定02 = ""
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_TK_環境設定_READ_設定02 = "DBERR"
            FX_初回起動エラー.Show()
            MessageBox.Show(ex.Message, "GF_TK_環境設定_READ_設定02", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    ''' <summary>
    ''' Loads the first settings row into the global folder, flag, weekday and setting variables and
    ''' returns "OK", "ERR" or "DBERR". When getTK_環境設定 reports failure, it fills built-in defaults
    ''' under Application.StartupPath and marks the run as a first start, so the path helpers still
    ''' get usable folders.
    ''' </summary>
    Function GF_TK_環境設定_READ() As String

        Try
            Dim clsTK_環境設定 As New clsTK_環境設定(9999999)
            Dim tblGetList As New DataTable
            Dim result As Boolean
            ' Assigned before the read, so this path is set even when the read fails or throws.
            G_環境DB_バックアップ用 = Application.StartupPath & "\QUAVORO-ManagerSB.mde"
            result = clsTK_環境設定.getTK_環境設定(tblGetList)
            If result = True Then
                ' The result is set to "OK" before any field is copied. If a later step throws,
                ' the Catch block replaces it with "DBERR"; the globals assigned before the
                ' failure keep their new values and the rest keep their old ones.
                GF_TK_環境設定_READ = "OK"
                ' These four columns are assigned without a DBNull test. A DBNull value cannot
                ' convert to String or Boolean, so it throws and ends in the "DBERR" path, as does
                ' a table with no row at position 0.
                G_バックアップフォルダ = tblGetList.Rows(0).Item("バックアップフォルダ")
                G_メインDBフォルダ = tblGetList.Rows(0).Item("メインDBフォルダ")
                G_サーバー機利用 = tblGetList.Rows(0).Item("サーバー機利用")
                G_初回起動 = tblGetList.Rows(0).Item("初回起動")

                ' A weekday column that is present goes through GF_年月日_変換. DBNull yields an empty
                ' string without calling the converter.
                If tblGetList.Rows(0).Item("SUN1") Is DBNull.Value Then
                    G_SUN1 = ""
                Else
                    G_SUN1 = GF_年月日_変換(tblGetList.Rows(0).Item("SUN1"))
                End If
                If tblGetList.Rows(0).Item("MON1") Is DBNull.Value Then
                    G_MON1 = ""
                Else
                    G_MON1 = GF_年月日_変換(tblGetList.Rows(0).Item("MON1"))
                End If
                If tblGetList.Rows(0).Item("TUE1") Is DBNull.Value Then
                    G_TUE1 = ""
                Else
                    G_TUE1 = GF_年月日_変換(tblGetList.Rows(0).Item("TUE1"))
                End If
                If tblGetList.Rows(0).Item("WED1") Is DBNull.Value Then
                    G_WED1 = ""
                Else
                    G_WED1 = GF_年月日_変換(tblGetList.Rows(0).Item("WED1"))
                End If
                If tblGetList.Rows(0).Item("THU1") Is DBNull.Value Then
                    G_THU1 = ""
                Else
                    G_THU1 = GF_年月日_変換(tblGetList.Rows(0).Item("THU1"))
                End If
                If tblGetList.Rows(0).Item("FRI1") Is DBNull.Value Then
                    G_FRI1 = ""
                Else
                    G_FRI1 = GF_年月日_変換(tblGetList.Rows(0).Item("FRI1"))
                End If
                If tblGetList.Rows(0).Item("SAT1") Is DBNull.Value Then
                    G_SAT1 = ""
                Else
                    G_SAT1 = GF_年月日_変換(tblGetList.Rows(0).Item("SAT1"))
                End If
                If tblGetList.Rows(0).Item("設定01") Is DBNull.Value Then
                    G_設定01 = ""
                Else
                    G_設定01 = tblGetList.Rows(0).Item("設定01")
                End If
                If tblGetList.Rows(0).Item("設定02") Is DBNull.Value Then
                    G_設定02 = ""
                Else
                    G_設定02 = tblGetList.Rows(0).Item("設定02")
                End If

            Else
                GF_TK_環境設定_READ = "ERR"
                ' Fallback folders: with these defaults, GF_PHOTOフォルダ later returns
                ' Application.StartupPath followed by \Data\Data_Photo.
                G_バックアップフォルダ = Application.StartupPath & "\バックアップフォルダ"
                G_メインDBフォルダ = Application.StartupPath & "\Data"
                G_サーバー機利用 = False
                ' Treats the run as a first start whenever no settings row could be read.
                G_初回起動 = True
                G_SUN1 = ""
                G_MON1 = ""
                G_TUE1 = ""
                G_WED1 = ""
                G_THU1 = ""
                G_FRI1 = ""
                G_SAT1 = ""
                G_設定01 = ""
                G_設定02 = ""
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_TK_環境設定_READ = "DBERR"
            ' Show does not wait, so the error form is already open when the modal message box
            ' appears over it.
            FX_初回起動エラー.Show()
            MessageBox.Show(ex.Message, "GF_TK_環境設定_READ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Fills the backup form's text boxes and the folder globals from the first settings row. The
    ''' weekday boxes receive the raw column values, not the GF_年月日_変換 form that GF_TK_環境設定_READ
    ''' stores. Returns "OK", "ERR" or "DBERR" like the other reads.
    ''' </summary>
    Function GF_TK_環境設定_READ_バックアップ() As String

        Try
            Dim clsTK_環境設定 As New clsTK_環境設定(9999999)
            Dim tblGetList As New DataTable
            Dim L_Result As Boolean
            L_Result = clsTK_環境設定.getTK_環境設定(tblGetList)
            If L_Result = True Then
                GF_TK_環境設定_READ_バックアップ = "OK"
                F_バックアップ_Txtバックアップフォルダ.Text = tblGetList.Rows(0).Item("バックアップフォルダ")
                G_バックアップフォルダ = tblGetList.Rows(0).Item("バックアップフォルダ")
                ' The box shows the folder followed by a fixed database file name, while
                ' G_メインDBフォルダ on the next line keeps the bare folder. For example, a stored folder
                ' ending in \Data appears in the box as \Data\ plus the file name.
                F_バックアップ_TxtメインDB.Text = tblGetList.Rows(0).Item("メインDBフォルダ") & "\QUAVORO-ManagerDB.mdb"
                G_メインDBフォルダ = tblGetList.Rows(0).Item("メインDBフォルダ")
                ' WORKDB has no DBNull test. A null column throws here and returns "DBERR" after
                ' the folder boxes above have already been filled.
                G_WORKDB = tblGetList.Rows(0).Item("WORKDB")

                ' Each weekday box is cleared for DBNull and otherwise shows the stored value
                ' unchanged.
                If tblGetList.Rows(0).Item("SUN1") Is DBNull.Value Then
                    F_バックアップ_TxtSUN1.Text = ""
                Else
                    F_バックアップ_TxtSUN1.Text = tblGetList.Rows(0).Item("SUN1")
                End If
                If tblGetList.Rows(0).Item("MON1") Is DBNull.Value Then
                    F_バックアップ_TxtMON1.Text = ""
                Else
                    F_バックアップ_TxtMON1.Text = tblGetList.Rows(0).Item("MON1")
                End If
                If tblGetList.Rows(0).Item("TUE1") Is DBNull.Value Then
                    F_バックアップ_TxtTUE1.Text = ""
                Else
                    F_バックアップ_TxtTUE1.Text = tblGetList.Rows(0).Item("TUE1")
                End If
                If tblGetList.Rows(0).Item("WED1") Is DBNull.Value Then
                    F_バックアップ_TxtWED1.Text = ""
                Else
                    F_バックアップ_TxtWED1.Text = tblGetList.Rows(0).Item("WED1")
                End If
                If tblGetList.Rows(0).Item("THU1") Is DBNull.Value Then
                    F_バックアップ_TxtTHU1.Text = ""
                Else
                    F_バックアップ_TxtTHU1.Text = tblGetList.Rows(0).Item("THU1")
                End If
                If tblGetList.Rows(0).Item("FRI1") Is DBNull.Value Then
                    F_バックアップ_TxtFRI1.Text = ""
                Else
                    F_バックアップ_TxtFRI1.Text = tblGetList.Rows(0).Item("FRI1")
                End If
                If tblGetList.Rows(0).Item("SAT1") Is DBNull.Value Then
                    F_バックアップ_TxtSAT1.Text = ""
                Else
                    F_バックアップ_TxtSAT1.Text = tblGetList.Rows(0).Item("SAT1")
                End If
            Else
                ' On failure the text boxes and globals keep whatever they held before the call.
                GF_TK_環境設定_READ_バックアップ = "ERR"
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_TK_環境設定_READ_バックアップ = "DBERR"
            FX_初回起動エラー.Show()
            MessageBox.Show(ex.Message, "GF_TK_環境設定_READ_バックアップ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Reloads only G_メインDBフォルダ and G_WORKDB from the first settings row. The backup folder, the
    ''' weekday globals and the form text boxes are not touched. The return value follows the same
    ''' "OK", "ERR" and "DBERR" scheme as the other reads.
    ''' </summary>
    Function GF_TK_環境設定_READ_復元() As String

        Try
            Dim clsTK_環境設定 As New clsTK_環境設定(9999999)
            Dim tblGetList As New DataTable
            Dim L_Result As Boolean
            L_Result = clsTK_環境設定.getTK_環境設定(tblGetList)
            If L_Result = True Then
                GF_TK_環境設定_READ_復元 = "OK"
                G_メインDBフォルダ = tblGetList.Rows(0).Item("メインDBフォルダ")
                G_WORKDB = tblGetList.Rows(0).Item("WORKDB")
                If tblGetList.Rows(0).Item("SUN1") Is DBNull.Value Then
                Else
                End If
                If tblGetList.Rows(0).Item("MON1") Is DBNull.Value Then
                Else
                End If
                If tblGetList.Rows(0).Item("TUE1") Is DBNull.Value Then
                Else
                End If
                If tblGetList.Rows(0).Item("WED1") Is DBNull.Value Then
                Else
                End If
                If tblGetList.Rows(0).Item("THU1") Is DBNull.Value Then
                Else
                End If
                If tblGetList.Rows(0).Item("FRI1") Is DBNull.Value Then
                Else
                End If
                If tblGetList.Rows(0).Item("SAT1") Is DBNull.Value Then
                Else
                End If
            Else
                GF_TK_環境設定_READ_復元 = "ERR"
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_TK_環境設定_READ_復元 = "DBERR"
            FX_初回起動エラー.Show()
            MessageBox.Show(ex.Message, "GF_TK_環境設定_READ_復元", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
#End Region
#Region "カーサー"
    ''' <summary>
    ''' Restores the default cursor. Every other Catch block in this module calls it before showing
    ''' its message, so the user is not left with whatever cursor was set during the failed work.
    ''' </summary>
    Public Sub GS_Cursors_Default()
        '=====================================
        ' 機能     : カーサー標準に戻す
        ' 返り値   : 
        ' 機能説明 : 
        ' 備考     :
        '=====================================
        Try
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            ' Repeats the reset directly instead of calling GS_Cursors_Default, so a failure here
            ' cannot call back into itself.
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GS_Cursors_Default", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Performs the same steps as GS_Cursors_Default under a separate name and message title.
    ''' </summary>
    Public Sub GS_Cursors_Default_Laod()
        Try
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GS_Cursors_Default_Laod", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
#End Region
#Region "Connection"
    ''' <summary>
    ''' Returns a Jet 4.0 OLE DB connection string for the password database in the application
    ''' folder, including the Jet database password clause. On failure callers get an empty string,
    ''' so they should test for "" before opening a connection.
    ''' </summary>
    Public Function GF_ConnectionString_PASS() As String
        'システムパスワード用

        Try
            GF_ConnectionString_PASS = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" _
                             & Application.StartupPath & "\QUAVORO-ManagerPASS10.mdb" _
                             & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        Catch ex As Exception
            GF_ConnectionString_PASS = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_connectionString_PASS", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    ''' <summary>
    ''' Same form as GF_ConnectionString_PASS but for a different database file in the application
    ''' folder. Both strings carry the database password clause.
    ''' </summary>
    Public Function GF_ConnectionString() As String
        'V01_Common用

        Try
            GF_ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" _
                             & Application.StartupPath & "\QUAVORO-Manager.mdb" _
                             & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        Catch ex As Exception
            GF_ConnectionString = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_ConnectionString", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    ''' <summary>
    ''' Unlike the two strings above, this one has no password clause; the file is opened with the
    ''' provider and path alone.
    ''' </summary>
    Public Function GF_ConnectionString_Set() As String

        Try
            GF_ConnectionString_Set = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" _
                             & Application.StartupPath & "\QUAVORO-ManagerSET.mde;"
        Catch ex As Exception
            GF_ConnectionString_Set = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_ConnectionString_Set", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Points at the same file that GF_TK_環境設定_READ stores in G_環境DB_バックアップ用.
    ''' </summary>
    Public Function GF_ConnectionString_SBSet() As String

        Try
            GF_ConnectionString_SBSet = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" _
                             & Application.StartupPath & "\QUAVORO-ManagerSB.mde;"
        Catch ex As Exception
            GF_ConnectionString_SBSet = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_ConnectionString_SBSet", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' The data source comes from G_バックアップフォルダ rather than the application folder. If that global
    ''' is still Nothing, the concatenation treats it as an empty string and yields a path that
    ''' starts with a backslash.
    ''' </summary>
    Public Function GF_ConnectionString_RVSet() As String

        Try
            GF_ConnectionString_RVSet = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" _
                             & G_バックアップフォルダ & "\QUAVORO-ManagerV100RV.mdb" & ";"
        Catch ex As Exception
            GF_ConnectionString_RVSet = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_ConnectionString_RVSet", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

#End Region
    ''' <summary>
    ''' Derived from G_メインDBフォルダ, so the result follows whichever settings read last set that
    ''' global, and it changes after a restore reloads the folder.
    ''' </summary>
    Public Function GF_PHOTOフォルダ() As String
        Try
            GF_PHOTOフォルダ = G_メインDBフォルダ & "\Data_Photo"
        Catch ex As Exception
            GF_PHOTOフォルダ = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_PHOTOフォルダ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Always the F_WORK subfolder of the application folder; the settings table has no effect on
    ''' it.
    ''' </summary>
    Public Function GF_作業フォルダ() As String

        Try
            GF_作業フォルダ = Application.StartupPath & "\F_WORK"
        Catch ex As Exception
            GF_作業フォルダ = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_作業フォルダ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

#Region "%%%%%%%%%  Parameters %%%%%%%%%%%%%%"
    ''' <summary>
    ''' L_DATA is untyped, so .Text is resolved at run time and any object with a Text property is
    ''' accepted. Empty text returns Nothing, which for a DateTime result is DateTime's default
    ''' value. Other text is converted to DateTime; text that does not parse as a date throws inside
    ''' the Try, shows a message and also returns the default value.
    ''' </summary>
    Public Function GF_Parameters_日付(ByVal L_DATE) As DateTime

        Try
            If L_DATE.Text = "" Or L_DATE.Text Is DBNull.Value Then
                GF_Parameters_日付 = Nothing
            Else
                GF_Parameters_日付 = L_DATE.Text
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_Parameters_日付 = Nothing
            MessageBox.Show(ex.Message, "GF_Parameters_日付", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Returns the same results as GF_Parameters_日付, with the two emptiness tests in reverse order;
    ''' Or evaluates both sides either way.
    ''' </summary>
    Public Function GF_TABLE_日付(ByVal L_DATE) As DateTime

        Try
            If L_DATE.Text Is DBNull.Value Or L_DATE.Text = "" Then
                GF_TABLE_日付 = Nothing
            Else
                GF_TABLE_日付 = L_DATE.Text
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_TABLE_日付 = Nothing
            MessageBox.Show(ex.Message, "GF_TABLE_日付", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function


    ''' <summary>
    ''' Converts the Text of the passed object to Long, and empty text returns 0. Text with a
    ''' fraction is rounded half to even, so "12.5" gives 12 and "13.5" gives 14. Non-numeric text
    ''' throws, shows a message and returns 0.
    ''' </summary>
    Public Function GF_整数記入(ByVal L_DATA) As Long

        Try
            If L_DATA.Text Is DBNull.Value Or L_DATA.Text = "" Then
                GF_整数記入 = 0
            Else
                GF_整数記入 = L_DATA.Text
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_整数記入 = 0
            MessageBox.Show(ex.Message, "GF_整数記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' The Double counterpart of GF_整数記入: empty text returns 0, and other text keeps its fraction
    ''' after conversion.
    ''' </summary>
    Public Function GF_小数記入(ByVal L_DATA) As Double

        Try
            If L_DATA.Text Is DBNull.Value Or L_DATA.Text = "" Then
                GF_小数記入 = 0
            Else
                GF_小数記入 = L_DATA.Text
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_小数記入 = 0
            MessageBox.Show(ex.Message, "GF_小数記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Returns the Text unchanged, or an empty string when the text is empty or reading it fails.
    ''' </summary>
    Public Function GF_文字記入(ByVal L_DATA) As String

        Try
            If L_DATA.Text Is DBNull.Value Or L_DATA.Text = "" Then
                GF_文字記入 = ""
            Else
                GF_文字記入 = L_DATA.Text
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_文字記入 = ""
            MessageBox.Show(ex.Message, "GF_文字記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Differs from GF_文字記入 only on failure, where it returns "0" instead of an empty string. Text
    ''' of "0" is tested first and returned as "0".
    ''' </summary>
    Public Function GF_項目記入(ByVal L_DATA) As String

        Try
            If L_DATA.Text = "0" Then
                GF_項目記入 = "0"
            ElseIf L_DATA.Text Is DBNull.Value Or L_DATA.Text = "" Then
                GF_項目記入 = ""
            Else
                GF_項目記入 = L_DATA.Text
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_項目記入 = "0"
            MessageBox.Show(ex.Message, "GF_項目記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Works on a raw value, such as a DataRow item, instead of a control; DBNull and empty strings
    ''' both become 0. The ElseIf keeps the string comparison from running on DBNull. Other values
    ''' convert to Long with the same half-to-even rounding as GF_整数記入.
    ''' </summary>
    Public Function GF_FR_整数記入(ByVal L_DATA) As Long

        Try
            If L_DATA Is DBNull.Value Then
                GF_FR_整数記入 = 0
            ElseIf L_DATA = "" Then
                GF_FR_整数記入 = 0
            Else
                GF_FR_整数記入 = L_DATA
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_FR_整数記入 = 0
            MessageBox.Show(ex.Message, "GF_FR_整数記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' The Double form of GF_FR_整数記入: DBNull and "" give 0, and other values convert with their
    ''' fraction kept.
    ''' </summary>
    Public Function GF_FR_小数記入(ByVal L_DATA) As Double

        Try
            If L_DATA Is DBNull.Value Then
                GF_FR_小数記入 = 0
            ElseIf L_DATA = "" Then
                GF_FR_小数記入 = 0
            Else
                GF_FR_小数記入 = L_DATA
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_FR_小数記入 = 0
            MessageBox.Show(ex.Message, "GF_FR_小数記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' DBNull and "" give an empty string, and any other value is converted to String.
    ''' </summary>
    Public Function GF_FR_文字記入(ByVal L_DATA) As String

        Try
            If L_DATA Is DBNull.Value Then
                GF_FR_文字記入 = ""
            ElseIf L_DATA = "" Then
                GF_FR_文字記入 = ""
            Else
                GF_FR_文字記入 = L_DATA
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_FR_文字記入 = ""
            MessageBox.Show(ex.Message, "GF_FR_文字記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' AndAlso and OrElse stop before a DBNull value is compared with a string, so DBNull always
    ''' lands in the empty-string branch. On failure it returns "0", like GF_項目記入.
    ''' </summary>
    Public Function GF_FR_項目記入(ByVal L_DATA) As String

        Try
            If L_DATA IsNot DBNull.Value AndAlso L_DATA = "0" Then
                GF_FR_項目記入 = "0"
            ElseIf L_DATA Is DBNull.Value OrElse L_DATA = "" Then

                GF_FR_項目記入 = ""
            Else
                GF_FR_項目記入 = L_DATA
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_FR_項目記入 = "0"
            MessageBox.Show(ex.Message, "GF_FR_項目記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Writes into the Text of L_DATA1 instead of returning a value. DBNull, or a value whose CStr
    ''' form is empty, clears the text by assigning Nothing. Any other value is assigned through
    ''' late binding and converted to the property's type.
    ''' </summary>
    Public Sub GS_FR_日付記入(ByVal L_DATA1 As Object, ByVal L_DATA2 As Object)

        Try
            If L_DATA2 Is DBNull.Value Then
                L_DATA1.text = Nothing
            ElseIf CStr(L_DATA2) = "" Then
                L_DATA1.text = Nothing
            Else
                L_DATA1.text = L_DATA2
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_FR_日付記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Reads .Value rather than .Text, for objects that expose a Value property. DBNull or an empty
    ''' value gives "", and anything else converts to String.
    ''' </summary>
    Public Function GF_FR_文字記入_Value(ByVal L_DATA) As String

        Try
            If L_DATA.Value Is DBNull.Value Then
                GF_FR_文字記入_Value = ""
            ElseIf L_DATA.Value = "" Then
                GF_FR_文字記入_Value = ""
            Else
                GF_FR_文字記入_Value = L_DATA.Value
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_FR_文字記入_Value = ""
            MessageBox.Show(ex.Message, "GF_FR_文字記入_Value", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' CStr is applied before the empty test, so that test is a string comparison whatever the
    ''' value's type. A DBNull or empty Value gives 0, and anything else converts to Double.
    ''' </summary>
    Public Function GF_FR_数字記入_Value(ByVal L_DATA) As Double

        Try
            If L_DATA.Value Is DBNull.Value Then
                GF_FR_数字記入_Value = 0
            ElseIf CStr(L_DATA.Value) = "" Then
                GF_FR_数字記入_Value = 0
            Else
                GF_FR_数字記入_Value = L_DATA.Value
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_FR_数字記入_Value = 0
            MessageBox.Show(ex.Message, "GF_FR_数字記入_Value", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Runs the same tests as GF_FR_数字記入_Value but returns a Long. A Value of 2.5 becomes 2 and 3.5
    ''' becomes 4 under half-to-even rounding.
    ''' </summary>
    Public Function GF_FR_金額記入_Value(ByVal L_DATA) As Long

        Try
            If L_DATA.Value Is DBNull.Value Then
                GF_FR_金額記入_Value = 0
            ElseIf CStr(L_DATA.Value) = "" Then
                GF_FR_金額記入_Value = 0
            Else
                GF_FR_金額記入_Value = L_DATA.Value
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_FR_金額記入_Value = 0
            MessageBox.Show(ex.Message, "GF_FR_金額記入_Value", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' The Text-based twin of GF_FR_文字記入_Value: DBNull or empty Text gives "", and anything else
    ''' returns the Text.
    ''' </summary>
    Public Function GF_FR_文字記入_Text(ByVal L_DATA) As String

        Try
            If L_DATA.Text Is DBNull.Value Then
                GF_FR_文字記入_Text = ""
            ElseIf L_DATA.Text = "" Then
                GF_FR_文字記入_Text = ""
            Else
                GF_FR_文字記入_Text = L_DATA.Text
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_FR_文字記入_Text = ""
            MessageBox.Show(ex.Message, "GF_FR_文字記入_Text", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' The Text is passed through CStr before the empty test, and empty gives 0. Other text
    ''' converts to Double; non-numeric text ends in the Catch block, which returns 0.
    ''' </summary>
    Public Function GF_FR_数字記入_Text(ByVal L_DATA) As Double

        Try
            If L_DATA.Text Is DBNull.Value Then
                GF_FR_数字記入_Text = 0
            ElseIf CStr(L_DATA.Text) = "" Then
                GF_FR_数字記入_Text = 0
            Else
                GF_FR_数字記入_Text = L_DATA.Text
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_FR_数字記入_Text = 0
            MessageBox.Show(ex.Message, "GF_FR_数字記入_Text", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Returns a Long from the Text, and empty gives 0. "7.5" gives 8 and "6.5" gives 6 under
    ''' half-to-even rounding.
    ''' </summary>
    Public Function GF_FR_金額記入_Text(ByVal L_DATA) As Long

        Try
            If L_DATA.Text Is DBNull.Value Then
                GF_FR_金額記入_Text = 0
            ElseIf CStr(L_DATA.Text) = "" Then
                GF_FR_金額記入_Text = 0
            Else
                GF_FR_金額記入_Text = L_DATA.Text
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_FR_金額記入_Text = 0
            MessageBox.Show(ex.Message, "GF_FR_金額記入_Text", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Empty Text returns Nothing, which is DateTime's default value. The Catch block returns the
    ''' same value, so callers cannot tell empty input from a failed conversion by the result alone.
    ''' </summary>
    Public Function GF_FR_日付記入_Text(ByVal L_DATA) As DateTime

        Try
            If L_DATA.Text Is DBNull.Value Then
                GF_FR_日付記入_Text = Nothing
            ElseIf L_DATA.Text = "" Then
                GF_FR_日付記入_Text = Nothing
            Else
                GF_FR_日付記入_Text = L_DATA.Text
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_FR_日付記入_Text = Nothing
            MessageBox.Show(ex.Message, "GF_FR_日付記入_Text", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Returns a String, not a DateTime, and has no empty-string test. DBNull gives "", and any
    ''' other Value is converted to its string form.
    ''' </summary>
    Public Function GF_FR_日付記入_Value(ByVal L_DATA) As String

        Try
            If L_DATA.Value Is DBNull.Value Then
                GF_FR_日付記入_Value = ""
            Else
                GF_FR_日付記入_Value = L_DATA.Value
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_FR_日付記入_Value = ""
            MessageBox.Show(ex.Message, "GF_FR_日付記入_Value", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
#End Region

End Module

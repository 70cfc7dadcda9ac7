''' <summary>
''' Gathers shared appearance settings and operation help texts in one standard module, so any code
''' in the project can use them without qualifying the name. Read-only properties return fixed
''' Windows Forms border and color values. The colors are grouped into BackColor and ForeColor pairs
''' for each screen theme, with separate _lbl pairs for labels. Three public fields hold mutable
''' state that any caller reads and writes directly, starting at 0, Nothing and 0. String constants
''' give one help line per operation, and a string field and a 101-slot string array start out as
''' Nothing.
''' </summary>
Module MD_操作
    ''' <summary>
    ''' The unqualified BorderStyle in the getter resolves to the same Windows Forms enumeration as
    ''' the declared type, so the result is FixedSingle, a flat single-line border.
    ''' </summary>
    Public ReadOnly Property G_操作ヘルプ_BorderStyle As System.Windows.Forms.BorderStyle
        Get
            Return BorderStyle.FixedSingle
        End Get
    End Property
    ''' <summary>
    ''' Help colors pair a light yellow background with black text. Each getter returns the same
    ''' constant on every read, so there is no cached state to reset or keep in step.
    ''' </summary>
    Public ReadOnly Property G_操作ヘルプカラー_BackColor As Color
        Get
            Return Color.LightYellow
        End Get
    End Property
    Public ReadOnly Property G_操作ヘルプカラー_ForeColor As Color
        Get
            Return Color.Black
        End Get
    End Property

    Public ReadOnly Property G_操作デフォルトカラー_BackColor As Color
        Get
            Return Color.PaleTurquoise
        End Get
    End Property

    Public ReadOnly Property G_デフォルトカラー_BackColor As Color
        Get
            Return Color.White
        End Get
    End Property
    Public ReadOnly Property G_デフォルトカラー_ForeColor As Color
        Get
            Return Color.Black
        End Get
    End Property
    ''' <summary>
    ''' Default label colors are identical to the default field colors, black on white. This differs
    ''' from the themed groups below, where the label pair is the reverse of the field pair.
    ''' </summary>
    Public ReadOnly Property G_デフォルトカラー_lbl_BackColor As Color
        Get
            Return Color.White
        End Get
    End Property
    Public ReadOnly Property G_デフォルトカラー_lbl_ForeColor As Color
        Get
            Return Color.Black
        End Get
    End Property

    ''' <summary>
    ''' In each themed group the label pair swaps the field pair. Here fields get Teal text on White
    ''' and labels get White text on Teal. The file and detail-input groups repeat this with Blue
    ''' and DarkSlateBlue.
    ''' </summary>
    Public ReadOnly Property G_演奏カラー_BackColor As Color
        Get
            Return Color.White
        End Get
    End Property
    Public ReadOnly Property G_演奏カラー_ForeColor As Color
        Get
            Return Color.Teal
        End Get
    End Property
    Public ReadOnly Property G_演奏カラー_lbl_BackColor As Color
        Get
            Return Color.Teal
        End Get
    End Property
    Public ReadOnly Property G_演奏カラー_lbl_ForeColor As Color
        Get
            Return Color.White
        End Get
    End Property

    Public ReadOnly Property G_ファイルカラー_BackColor As Color
        Get
            Return Color.White
        End Get
    End Property
    Public ReadOnly Property G_ファイルカラー_ForeColor As Color
        Get
            Return Color.Blue
        End Get
    End Property
    Public ReadOnly Property G_ファイルカラー_lbl_BackColor As Color
        Get
            Return Color.Blue
        End Get
    End Property
    Public ReadOnly Property G_ファイルカラー_lbl_ForeColor As Color
        Get
            Return Color.White
        End Get
    End Property

    Public ReadOnly Property G_詳細入力カラー_BackColor As Color
        Get
            Return Color.White
        End Get
    End Property
    Public ReadOnly Property G_詳細入力カラー_ForeColor As Color
        Get
            Return Color.DarkSlateBlue
        End Get
    End Property
    Public ReadOnly Property G_詳細入力カラー_lbl_BackColor As Color
        Get
            Return Color.DarkSlateBlue
        End Get
    End Property
    Public ReadOnly Property G_詳細入力カラー_lbl_ForeColor As Color
        Get
            Return Color.White
        End Get
    End Property

    Public ReadOnly Property G_デフォルトボタンカラー_BackColor As Color
        Get
            Return Color.WhiteSmoke
        End Get
    End Property

    ''' <summary>
    ''' Public module fields are single copies shared by the whole program. G_Time reads as 0 and
    ''' G_操作 as Nothing until something assigns them.
    ''' </summary>
    Public G_Time As Long
    Public G_操作 As String
    ''' <summary>
    ''' Reads as 0, the Integer default, until it is assigned.
    ''' </summary>
    Public G_操作パターン_Index As Integer

    ''' <summary>
    ''' These constants are inlined wherever they are used. Apart from this opening instruction,
    ''' each text starts either with a group heading or with full-width spaces alone. The padding is
    ''' chosen so the description begins at about the fourteenth character, which lines the texts up
    ''' in a column. Keep that padding when adding entries.
    ''' </summary>
    Public Const G_操作パターン000_初期 As String = "目的の操作を選択して下さい。操作順と項目が水色表示され、後の操作ボタンで説明が表示されます。"
    Public Const G_操作パターン001_表示入力画面切り替え As String = "ツリー表示　　　　　　　　　表示と入力画面を切り替え"
    Public Const G_操作パターン002_文字検索 As String = "　　　　　　　　　　　　　　左ツリーをファイル説明から文字で検索"
    Public Const G_操作パターン003_ツリー展開 As String = "　　　　　　　　　　　　　　左ツリーを展開して表示"
    Public Const G_操作パターン004_ツリーファイル表示 As String = "　　　　　　　　　　　　　　左ツリーにファイルを表示"
    Public Const G_操作パターン005_ツリー最新表示 As String = "　　　　　　　　　　　　　　左ツリーを最新表示"
    Public Const G_操作パターン006_ツリー保管場所エラー表示 As String = "　　　　　　　　　　　　　　ファイル移動・削除で生じた保管場所エラーを左ツリーに表示"
    Public Const G_操作パターン011_ツリー一般ファイル起動 As String = "ツリーから選択して起動　　　左ツリーからファイルを起動してプレビュー"
    Public Const G_操作パターン012_ツリー既定ファイル起動 As String = "　　　　　　　　　　　　　　左ツリーから既定アプリケーションで起動"
    Public Const G_操作パターン013_ツリー既定以外ファイル起動 As String = "　　　　　　　　　　　　　　左ツリーからファイルを既定以外アプリケーションで起動"
    Public Const G_操作パターン021_PC内一般ファイル起動 As String = "PC内を表示して選択して起動　右ファイル(PC内)から起動してプレビュー"
    Public Const G_操作パターン022_PC内ファイル起動 As String = "　　　　　　　　　　　　　　右ファイル(PC内)から既定アプリケーションで起動"
    Public Const G_操作パターン023_PC内既定以外起動 As String = "　　　　　　　　　　　　　　右ファイル(PC内)からファイルを既定以外のアプリケーションで起動"
    Public Const G_操作パターン024_PC内エクスプローラ起動 As String = "　　　　　　　　　　　　　　右ファイル(PC内)からフォルダを選択してエクスプローラを起動"
    Public Const G_操作パターン031_PC内ファイル新規登録 As String = "登録・削除　　　　　　　　　右ファイル(PC内)からファイルを新規登録"
    Public Const G_操作パターン032_ファイル新規登録 As String = "　　　　　　　　　　　　　　ファイルを選択してファイルを新規登録"
    Public Const G_操作パターン033_ファイル変更登録 As String = "　　　　　　　　　　　　　　左ツリーからファイルを変更登録"
    Public Const G_操作パターン034_ファイル登録解除 As String = "　　　　　　　　　　　　　　左ツリーのファイルを登録解除"
    Public Const G_操作パターン035_PC内フォルダ一括登録 As String = "　　　　　　　　　　　　　　右ファイル(PC内)から指定フォルダのファイル一括登録"
    Public Const G_操作パターン041_分類毎登録解除 As String = "ツリー一括変更　　　　　　　左ツリーを分類単位で一括登録解除"
    Public Const G_操作パターン042_分類変更 As String = "　　　　　　　　　　　　　　左ツリーの分類を一括変更"
    Public Const G_操作パターン043_保管場所フォルダ一括変更 As String = "　　　　　　　　　　　　　　ファイル移動時のシステム内保管場所フォルダ一括変更"
    Public Const G_操作パターン051_音源楽譜ファイルペア登録 As String = "音源楽譜ファイル登録・再生　左ツリーへ音源、楽譜ファイルをペア登録"
    Public Const G_操作パターン052_音源楽譜ファイル再生表示 As String = "　　　　　　　　　　　　　　左ツリーの音源、楽譜ペアファイルを一緒に再生・表示"
    Public Const G_操作パターン061_ツリー画像実寸表示 As String = "画像処理　　　　　　　　　　左ツリーの画像を実寸表示"
    Public Const G_操作パターン062_ツリー画像ファイル印刷 As String = "　　　　　　　　　　　　　　左ツリーから画像ファイルを印刷"
    Public Const G_操作パターン063_ツリー画像編集 As String = "　　　　　　　　　　　　　　左ツリーの画像を編集"
    Public Const G_操作パターン064_スキャナー取込 As String = "　　　　　　　　　　　　　　スキャナーから取り込む。"
    Public Const G_操作パターン071_分類マスター新規登録 As String = "分類マスター関連　　　　　　分類マスターを新規登録"
    Public Const G_操作パターン072_分類マスター変更登録 As String = "　　　　　　　　　　　　　　分類マスターを変更登録"
    Public Const G_操作パターン073_分類マスター削除 As String = "　　　　　　　　　　　　　　分類マスターを削除"
    Public Const G_操作パターン081_データ種類マスター新規登録 As String = "データ種類マスター関連　　　データ種類マスターを新規登録"
    Public Const G_操作パターン082_データ種類マスター変更登録 As String = "　　　　　　　　　　　　　　データ種類マスターを変更登録"
    Public Const G_操作パターン083_データ種類マスター削除 As String = "　　　　　　　　　　　　　　データ種類マスターを削除"
    Public Const G_操作パターン091_音源ファイルの登録 As String = "各種ファイルの登録　　　　　音源ファイル(MP3,WMA)の登録"
    Public Const G_操作パターン092_お気に入りの登録 As String = "　　　　　　　　　　　　　　お気に入りの登録"
    Public Const G_操作パターン093_Youtubeビデオファイルの登録 As String = "　　　　　　　　　　　　　　RealPlayerからダウンロードしたYoutubeビデオファイルの登録"
    Public Const G_操作パターン094_楽譜のスキャナーからの取り込み編集印刷 As String = "　　　　　　　　　　　　　　楽譜のスキャナーからの取り込み・編集・印刷"
    ''' <summary>
    ''' Reads as Nothing until assigned, so callers comparing it with a constant get no match at
    ''' first.
    ''' </summary>
    Public G_Cmb操作パターン As String
    ''' <summary>
    ''' Declared with upper bound 100, so it has 101 slots indexed 0 to 100, each Nothing until
    ''' assigned. The numbers 000 to 094 in the constant names fall inside that range.
    ''' </summary>
    Public G_操作パターン(100) As String
End Module

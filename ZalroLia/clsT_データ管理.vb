Imports System.Data.OleDb
Public Class clsT_データ管理
    ''' <summary>
    ''' The record key for the whole object. Only the constructor sets it and its property has no
    ''' setter, so it stays fixed for the object's lifetime. Every keyed delete, existence check,
    ''' read and update uses this value to address a single row. It is also the row that
    ''' getListデータ管理_分類ID_説明 leaves out of its count.
    ''' </summary>
    Private vintデータ管理ID As Integer
    ''' <summary>
    ''' Starts at 0 until pintデータ種類ID is assigned. It is written unchanged by insertデータ管理,
    ''' updateデータ管理 and updateデータ管理_全項目, with no range check anywhere.
    ''' </summary>
    Private vintデータ種類ID As Integer
    ''' <summary>
    ''' The five classification IDs are plain integers that default to 0 and are never validated.
    ''' The duplicate checks and updateデータ管理_グループ match all five together with AND.
    ''' getListデータ管理_分類ID matches them with OR. A change to how one slot is used must therefore be
    ''' checked against both kinds of query.
    ''' </summary>
    Private vint分類ID01 As Integer
    Private vint分類ID02 As Integer
    Private vint分類ID03 As Integer
    Private vint分類ID04 As Integer
    Private vint分類ID05 As Integer
    ''' <summary>
    ''' This is the only text field whose setter refuses empty input. It therefore stays Nothing
    ''' until a non-empty value is assigned, and a refused assignment keeps whatever it held before.
    ''' </summary>
    Private vstr説明 As String
    ''' <summary>
    ''' Guarded against empty input like 説明. getデータ管理_スキャナー取り込み削除チェック compares against this field
    ''' directly rather than an argument, so that method needs it set first.
    ''' </summary>
    Private vstr保管場所 As String
    ''' <summary>
    ''' Its setter turns a lone space into an empty string. Any other text, including Nothing, is
    ''' stored as given.
    ''' </summary>
    Private vstr備考 As String
    ''' <summary>
    ''' Written by insertデータ管理, updateデータ管理 and updateデータ管理_全項目. updateデータ管理_整列 overwrites the
    ''' column with 数字項目10 instead of using this field.
    ''' </summary>
    Private vint追番 As Integer

    ''' <summary>
    ''' The scanner flag is written only by insertデータ管理, updateデータ管理 and updateデータ管理_全項目, and no
    ''' method filters on it by parameter.
    ''' </summary>
    Private vblnスキャナー取り込み区分 As Boolean
    ''' <summary>
    ''' updateデータ管理_保管場所 writes this column together with 保管場所, so both fields should hold the
    ''' intended values before that call.
    ''' </summary>
    Private vstr保管フォルダ As String
    ''' <summary>
    ''' Besides the broad updates, updateデータ管理_画像縦横 changes this column alone for the row with this
    ''' object's ID.
    ''' </summary>
    Private vstr画像縦横 As String

    ''' <summary>
    ''' グループ on its own is the value that updateデータ管理_グループ spreads to every row sharing the
    ''' classification IDs and 説明. グループ01 to グループ05 instead take part in the equality test of
    ''' getListデータ管理_コード譜チェック.
    ''' </summary>
    Private vstrグループ As String
    Private vstrグループ01 As String
    Private vstrグループ02 As String
    Private vstrグループ03 As String
    Private vstrグループ04 As String
    Private vstrグループ05 As String

    ''' <summary>
    ''' Of the ten check items, insertデータ管理 sends only チェック項目01. All ten are written only by
    ''' updateデータ管理_全項目.
    ''' </summary>
    Private vblnチェック項目01 As Boolean
    Private vblnチェック項目02 As Boolean
    Private vblnチェック項目03 As Boolean
    Private vblnチェック項目04 As Boolean
    Private vblnチェック項目05 As Boolean
    Private vblnチェック項目06 As Boolean
    Private vblnチェック項目07 As Boolean
    Private vblnチェック項目08 As Boolean
    Private vblnチェック項目09 As Boolean
    Private vblnチェック項目10 As Boolean

    ''' <summary>
    ''' Of the twenty text items, updateデータ管理_コード譜 writes 01, 02 and 11. updateデータ管理_整列 moves 10
    ''' into 説明. Only updateデータ管理_全項目 writes all twenty.
    ''' </summary>
    Private vstr文字項目01 As String
    Private vstr文字項目02 As String
    Private vstr文字項目03 As String
    Private vstr文字項目04 As String
    Private vstr文字項目05 As String
    Private vstr文字項目06 As String
    Private vstr文字項目07 As String
    Private vstr文字項目08 As String
    Private vstr文字項目09 As String
    Private vstr文字項目10 As String
    Private vstr文字項目11 As String
    Private vstr文字項目12 As String
    Private vstr文字項目13 As String
    Private vstr文字項目14 As String
    Private vstr文字項目15 As String
    Private vstr文字項目16 As String
    Private vstr文字項目17 As String
    Private vstr文字項目18 As String
    Private vstr文字項目19 As String
    Private vstr文字項目20 As String

    ''' <summary>
    ''' Of the numeric items, updateデータ管理_整列 moves 10 into 追番, and insertデータ管理 sends 10 as well. All
    ''' ten are written only by updateデータ管理_全項目.
    ''' </summary>
    Private vint数字項目01 As Integer
    Private vint数字項目02 As Integer
    Private vint数字項目03 As Integer
    Private vint数字項目04 As Integer
    Private vint数字項目05 As Integer
    Private vint数字項目06 As Integer
    Private vint数字項目07 As Integer
    Private vint数字項目08 As Integer
    Private vint数字項目09 As Integer
    Private vint数字項目10 As Integer

    ' [ データ管理ID ]
    Public ReadOnly Property pintデータ管理ID() As Integer
        Get
            ' The property has a getter only, so the ID passed to New cannot be replaced. To
            ' address another row a caller creates another instance.
            pintデータ管理ID = vintデータ管理ID
        End Get
    End Property

    ' [ データ種類ID ]
    Public Property pintデータ種類ID() As Integer
        Get
            pintデータ種類ID = vintデータ種類ID
        End Get
        Set(ByVal Value As Integer)
            ' The value is stored without any check, so 0 or negative IDs reach the database as
            ' they are.
            vintデータ種類ID = Value
        End Set
    End Property

    ' [ 分類ID01 ]
    Public Property pint分類ID01() As Integer
        Get
            ' The five classification properties are plain pass-throughs. Whatever integer is
            ' assigned is what the AND and OR queries below compare with.
            pint分類ID01 = vint分類ID01
        End Get
        Set(ByVal Value As Integer)
            ' No validation here. An unassigned slot stays 0, and 0 then takes part in the
            ' equality tests like any other value.
            vint分類ID01 = Value
        End Set
    End Property

    ' [ 分類ID02 ]
    Public Property pint分類ID02() As Integer
        Get
            pint分類ID02 = vint分類ID02
        End Get
        Set(ByVal Value As Integer)
            vint分類ID02 = Value
        End Set
    End Property

    ' [ 分類ID03 ]
    Public Property pint分類ID03() As Integer
        Get
            pint分類ID03 = vint分類ID03
        End Get
        Set(ByVal Value As Integer)
            vint分類ID03 = Value
        End Set
    End Property

    ' [ 分類ID04 ]
    Public Property pint分類ID04() As Integer
        Get
            pint分類ID04 = vint分類ID04
        End Get
        Set(ByVal Value As Integer)
            vint分類ID04 = Value
        End Set
    End Property

    ' [ 分類ID05 ]
    Public Property pint分類ID05() As Integer
        Get
            pint分類ID05 = vint分類ID05
        End Get
        Set(ByVal Value As Integer)
            vint分類ID05 = Value
        End Set
    End Property

    ' [ 説明 ]
    Public Property pstr説明() As String
        Get
            pstr説明 = vstr説明
        End Get
        Set(ByVal Value As String)

            ' In VB, comparing a string to "" is also true when the string is Nothing. Both an
            ' empty string and Nothing are therefore rejected here.
            If Value = "" Then
                ' A refused value is reported through GS_ERRMSG with this property's name and a
                ' message, and the setter then leaves without throwing. vstr説明 keeps its previous
                ' value, and the assignment itself gives the caller no sign that it was refused.
                GS_ERRMSG("pstr説明", "説明を入力してください")
                Exit Property
            End If

            ' Any non-empty text is accepted as is, including strings made only of spaces.
            vstr説明 = Value
        End Set
    End Property

    ' [ 保管場所 ]
    Public Property pstr保管場所() As String
        Get
            pstr保管場所 = vstr保管場所
        End Get
        Set(ByVal Value As String)

            ' The same rule as 説明 applies. If the field held "A-1", assigning "" or Nothing
            ' reports through GS_ERRMSG and the field still holds "A-1" afterwards.
            If Value = "" Then
                GS_ERRMSG("pstr保管場所", "保管場所を入力してください")
                Exit Property
            End If

            ' Only non-empty text reaches this line. Once a location has been set, this setter
            ' cannot clear it back to empty.
            vstr保管場所 = Value
        End Set
    End Property

    ' [ 備考 ]
    Public Property pstr備考() As String
        Get
            pstr備考 = vstr備考
        End Get
        Set(ByVal Value As String)

            ' Only a string that is exactly one space becomes "". Two spaces or " x" pass through
            ' unchanged. Nothing is also stored as Nothing, because it compares equal to "" but
            ' not to " ".
            If Value = " " Then
                vstr備考 = ""
                Exit Property
            End If

            vstr備考 = Value
        End Set
    End Property

    ' [ 追番 ]
    Public Property pint追番() As Integer
        Get
            pint追番 = vint追番
        End Get
        Set(ByVal Value As Integer)

            ' This branch stores the same value the final assignment would store. Every integer,
            ' including 0 and negatives, ends up in the field unchanged.
            If Value = 0 Then
                vint追番 = 0
                Exit Property
            End If

            vint追番 = Value

        End Set
    End Property

    ' [ スキャナー取り込み区分 ]
    Public Property pblnスキャナー取り込み区分() As Boolean
        Get
            pblnスキャナー取り込み区分 = vblnスキャナー取り込み区分
        End Get
        Set(ByVal Value As Boolean)

            ' Both paths store the incoming value, so this setter never rejects or alters a flag.
            If Value = False Then
                vblnスキャナー取り込み区分 = False
                Exit Property
            End If

            vblnスキャナー取り込み区分 = Value
        End Set
    End Property

    ' [ 保管フォルダ　]
    Public Property pstr保管フォルダ() As String
        Get
            pstr保管フォルダ = vstr保管フォルダ
        End Get
        Set(ByVal Value As String)

            ' Because Nothing compares equal to "", this branch stores "" for both, so an assigned
            ' value never leaves the field Nothing. Assigning Nothing yields "", and "D:\scan" is
            ' stored unchanged.
            If Value = "" Then
                vstr保管フォルダ = ""
                Exit Property
            End If

            vstr保管フォルダ = Value
        End Set
    End Property

    ' [ 画像縦横　]
    Public Property pstr画像縦横() As String
        Get
            pstr画像縦横 = vstr画像縦横
        End Get
        Set(ByVal Value As String)

            ' The same normalisation applies. Assigning Nothing stores "", while a field never
            ' assigned stays Nothing.
            If Value = "" Then
                vstr画像縦横 = ""
                Exit Property
            End If

            vstr画像縦横 = Value
        End Set
    End Property


    ' [ グループ　]
    Public Property pstrグループ() As String
        Get
            pstrグループ = vstrグループ
        End Get
        Set(ByVal Value As String)

            ' Nothing and "" are both stored as "". This matters because updateデータ管理_グループ writes
            ' this value into every matching row, and can clear their グループ to empty text.
            If Value = "" Then
                vstrグループ = ""
                Exit Property
            End If

            vstrグループ = Value
        End Set
    End Property

    ' [ Public Property pstrグループ01 ]
    Public Property pstrグループ01() As String
        Get
            pstrグループ01 = vstrグループ01
        End Get
        Set(ByVal Value As String)

            ' Normalised the same way. These values become equality parameters in
            ' getListデータ管理_コード譜チェック, so a group that was assigned Nothing is matched as empty
            ' text.
            If Value = "" Then
                vstrグループ01 = ""
                Exit Property
            End If

            vstrグループ01 = Value
        End Set
    End Property

    ' [ Public Property pstrグループ02 ]
    Public Property pstrグループ02() As String
        Get
            pstrグループ02 = vstrグループ02
        End Get
        Set(ByVal Value As String)

            ' Same normalisation as グループ01. Nothing becomes "" and any other text is kept.
            If Value = "" Then
                vstrグループ02 = ""
                Exit Property
            End If

            vstrグループ02 = Value
        End Set
    End Property

    ' [ Public Property pstrグループ03 ]
    Public Property pstrグループ03() As String
        Get
            pstrグループ03 = vstrグループ03
        End Get
        Set(ByVal Value As String)

            ' Same normalisation. Trimming is not done, so " a" and "a" are different values to
            ' the queries.
            If Value = "" Then
                vstrグループ03 = ""
                Exit Property
            End If

            vstrグループ03 = Value
        End Set
    End Property

    ' [ Public Property pstrグループ04 ]
    Public Property pstrグループ04() As String
        Get
            pstrグループ04 = vstrグループ04
        End Get
        Set(ByVal Value As String)

            ' Same normalisation as the other group slots.
            If Value = "" Then
                vstrグループ04 = ""
                Exit Property
            End If

            vstrグループ04 = Value
        End Set
    End Property

    ' [ Public Property pstrグループ05 ]
    Public Property pstrグループ05() As String
        Get
            pstrグループ05 = vstrグループ05
        End Get
        Set(ByVal Value As String)

            ' Same normalisation. This is the last group slot used in the duplicate check and in
            ' both full updates.
            If Value = "" Then
                vstrグループ05 = ""
                Exit Property
            End If

            vstrグループ05 = Value
        End Set
    End Property

    ' [ Public Property pblnチェック項目01  ]
    Public Property pblnチェック項目01() As Boolean
        Get
            pblnチェック項目01 = vblnチェック項目01
        End Get
        Set(ByVal Value As Boolean)

            ' As with the other flags, both branches store the incoming value, so False and True
            ' are kept as given.
            If Value = False Then
                vblnチェック項目01 = False
                Exit Property
            End If

            vblnチェック項目01 = Value
        End Set
    End Property

    ' [ Public Property pblnチェック項目02  ]
    Public Property pblnチェック項目02() As Boolean
        Get
            pblnチェック項目02 = vblnチェック項目02
        End Get
        Set(ByVal Value As Boolean)

            ' Same pass-through as チェック項目01. Only updateデータ管理_全項目 writes this flag to the
            ' database.
            If Value = False Then
                vblnチェック項目02 = False
                Exit Property
            End If

            vblnチェック項目02 = Value
        End Set
    End Property

    ' [ Public Property pblnチェック項目03  ]
    Public Property pblnチェック項目03() As Boolean
        Get
            pblnチェック項目03 = vblnチェック項目03
        End Get
        Set(ByVal Value As Boolean)

            If Value = False Then
                vblnチェック項目03 = False
                Exit Property
            End If

            vblnチェック項目03 = Value
        End Set
    End Property

    ' [ Public Property pblnチェック項目04  ]
    Public Property pblnチェック項目04() As Boolean
        Get
            pblnチェック項目04 = vblnチェック項目04
        End Get
        Set(ByVal Value As Boolean)

            If Value = False Then
                vblnチェック項目04 = False
                Exit Property
            End If

            vblnチェック項目04 = Value
        End Set
    End Property

    ' [ Public Property pblnチェック項目05  ]
    Public Property pblnチェック項目05() As Boolean
        Get
            pblnチェック項目05 = vblnチェック項目05
        End Get
        Set(ByVal Value As Boolean)

            If Value = False Then
                vblnチェック項目05 = False
                Exit Property
            End If

            vblnチェック項目05 = Value
        End Set
    End Property

    ' [ Public Property pblnチェック項目06  ]
    Public Property pblnチェック項目06() As Boolean
        Get
            pblnチェック項目06 = vblnチェック項目06
        End Get
        Set(ByVal Value As Boolean)

            ' Same pass-through. Flags 02 to 10 reach the database only through updateデータ管理_全項目.
            If Value = False Then
                vblnチェック項目06 = False
                Exit Property
            End If

            vblnチェック項目06 = Value
        End Set
    End Property

    ' [ Public Property pblnチェック項目07  ]
    Public Property pblnチェック項目07() As Boolean
        Get
            pblnチェック項目07 = vblnチェック項目07
        End Get
        Set(ByVal Value As Boolean)

            If Value = False Then
                vblnチェック項目07 = False
                Exit Property
            End If

            vblnチェック項目07 = Value
        End Set
    End Property

    ' [ Public Property pblnチェック項目08  ]
    Public Property pblnチェック項目08() As Boolean
        Get
            pblnチェック項目08 = vblnチェック項目08
        End Get
        Set(ByVal Value As Boolean)

            If Value = False Then
                vblnチェック項目08 = False
                Exit Property
            End If

            vblnチェック項目08 = Value
        End Set
    End Property

    ' [ Public Property pblnチェック項目09  ]
    Public Property pblnチェック項目09() As Boolean
        Get
            pblnチェック項目09 = vblnチェック項目09
        End Get
        Set(ByVal Value As Boolean)

            If Value = False Then
                vblnチェック項目09 = False
                Exit Property
            End If

            vblnチェック項目09 = Value
        End Set
    End Property

    ' [ Public Property pblnチェック項目10  ]
    Public Property pblnチェック項目10() As Boolean
        Get
            pblnチェック項目10 = vblnチェック項目10
        End Get
        Set(ByVal Value As Boolean)

            If Value = False Then
                vblnチェック項目10 = False
                Exit Property
            End If

            vblnチェック項目10 = Value
        End Set
    End Property


    ' [ Public Property pstr文字項目01 ]
    Public Property pstr文字項目01() As String
        Get
            pstr文字項目01 = vstr文字項目01
        End Get
        Set(ByVal Value As String)

            ' Nothing and "" both become "". updateデータ管理_コード譜 and updateデータ管理_全項目 write this
            ' value.
            If Value = "" Then
                vstr文字項目01 = ""
                Exit Property
            End If

            vstr文字項目01 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目02 ]
    Public Property pstr文字項目02() As String
        Get
            pstr文字項目02 = vstr文字項目02
        End Get
        Set(ByVal Value As String)

            ' Same normalisation. updateデータ管理_コード譜 sends this item together with 01 and 11.
            If Value = "" Then
                vstr文字項目02 = ""
                Exit Property
            End If

            vstr文字項目02 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目03 ]
    Public Property pstr文字項目03() As String
        Get
            pstr文字項目03 = vstr文字項目03
        End Get
        Set(ByVal Value As String)

            ' Same normalisation. Items 03 to 09 and 12 to 20 are written only by updateデータ管理_全項目.
            If Value = "" Then
                vstr文字項目03 = ""
                Exit Property
            End If

            vstr文字項目03 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目04 ]
    Public Property pstr文字項目04() As String
        Get
            pstr文字項目04 = vstr文字項目04
        End Get
        Set(ByVal Value As String)

            If Value = "" Then
                vstr文字項目04 = ""
                Exit Property
            End If

            vstr文字項目04 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目05 ]
    Public Property pstr文字項目05() As String
        Get
            pstr文字項目05 = vstr文字項目05
        End Get
        Set(ByVal Value As String)

            If Value = "" Then
                vstr文字項目05 = ""
                Exit Property
            End If

            vstr文字項目05 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目06 ]
    Public Property pstr文字項目06() As String
        Get
            pstr文字項目06 = vstr文字項目06
        End Get
        Set(ByVal Value As String)

            If Value = "" Then
                vstr文字項目06 = ""
                Exit Property
            End If

            vstr文字項目06 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目07 ]
    Public Property pstr文字項目07() As String
        Get
            pstr文字項目07 = vstr文字項目07
        End Get
        Set(ByVal Value As String)

            If Value = "" Then
                vstr文字項目07 = ""
                Exit Property
            End If

            vstr文字項目07 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目08 ]
    Public Property pstr文字項目08() As String
        Get
            pstr文字項目08 = vstr文字項目08
        End Get
        Set(ByVal Value As String)

            If Value = "" Then
                vstr文字項目08 = ""
                Exit Property
            End If

            vstr文字項目08 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目09 ]
    Public Property pstr文字項目09() As String
        Get
            pstr文字項目09 = vstr文字項目09
        End Get
        Set(ByVal Value As String)

            If Value = "" Then
                vstr文字項目09 = ""
                Exit Property
            End If

            vstr文字項目09 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目10 ]
    Public Property pstr文字項目10() As String
        Get
            pstr文字項目10 = vstr文字項目10
        End Get
        Set(ByVal Value As String)

            ' Normalised the same way. This item feeds 説明 in updateデータ管理_整列 and is also sent by
            ' insertデータ管理, so assigning Nothing here means "" is moved into 説明.
            If Value = "" Then
                vstr文字項目10 = ""
                Exit Property
            End If

            vstr文字項目10 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目11 ]
    Public Property pstr文字項目11() As String
        Get
            pstr文字項目11 = vstr文字項目11
        End Get
        Set(ByVal Value As String)

            ' Same normalisation. This is the third text item written by updateデータ管理_コード譜.
            If Value = "" Then
                vstr文字項目11 = ""
                Exit Property
            End If

            vstr文字項目11 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目12 ]
    Public Property pstr文字項目12() As String
        Get
            pstr文字項目12 = vstr文字項目12
        End Get
        Set(ByVal Value As String)

            If Value = "" Then
                vstr文字項目12 = ""
                Exit Property
            End If

            vstr文字項目12 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目13 ]
    Public Property pstr文字項目13() As String
        Get
            pstr文字項目13 = vstr文字項目13
        End Get
        Set(ByVal Value As String)

            If Value = "" Then
                vstr文字項目13 = ""
                Exit Property
            End If

            vstr文字項目13 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目14 ]
    Public Property pstr文字項目14() As String
        Get
            pstr文字項目14 = vstr文字項目14
        End Get
        Set(ByVal Value As String)

            If Value = "" Then
                vstr文字項目14 = ""
                Exit Property
            End If

            vstr文字項目14 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目15 ]
    Public Property pstr文字項目15() As String
        Get
            pstr文字項目15 = vstr文字項目15
        End Get
        Set(ByVal Value As String)

            If Value = "" Then
                vstr文字項目15 = ""
                Exit Property
            End If

            vstr文字項目15 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目16 ]
    Public Property pstr文字項目16() As String
        Get
            pstr文字項目16 = vstr文字項目16
        End Get
        Set(ByVal Value As String)

            If Value = "" Then
                vstr文字項目16 = ""
                Exit Property
            End If

            vstr文字項目16 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目17 ]
    Public Property pstr文字項目17() As String
        Get
            pstr文字項目17 = vstr文字項目17
        End Get
        Set(ByVal Value As String)

            If Value = "" Then
                vstr文字項目17 = ""
                Exit Property
            End If

            vstr文字項目17 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目18 ]
    Public Property pstr文字項目18() As String
        Get
            pstr文字項目18 = vstr文字項目18
        End Get
        Set(ByVal Value As String)

            If Value = "" Then
                vstr文字項目18 = ""
                Exit Property
            End If

            vstr文字項目18 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目19 ]
    Public Property pstr文字項目19() As String
        Get
            pstr文字項目19 = vstr文字項目19
        End Get
        Set(ByVal Value As String)

            If Value = "" Then
                vstr文字項目19 = ""
                Exit Property
            End If

            vstr文字項目19 = Value
        End Set
    End Property

    ' [ Public Property pstr文字項目20 ]
    Public Property pstr文字項目20() As String
        Get
            pstr文字項目20 = vstr文字項目20
        End Get
        Set(ByVal Value As String)

            If Value = "" Then
                vstr文字項目20 = ""
                Exit Property
            End If

            vstr文字項目20 = Value
        End Set
    End Property

    ' [ Public Property pint数字項目01 ]
    Public Property pint数字項目01() As Integer
        Get
            pint数字項目01 = vint数字項目01
        End Get
        Set(ByVal Value As Integer)

            ' The numeric items are stored without any check. updateデータ管理_全項目 passes them on with
            ' OleDbType.Decimal.
            vint数字項目01 = Value
        End Set
    End Property

    ' [ Public Property pint数字項目02 ]
    Public Property pint数字項目02() As Integer
        Get
            pint数字項目02 = vint数字項目02
        End Get
        Set(ByVal Value As Integer)

            vint数字項目02 = Value
        End Set
    End Property

    ' [ Public Property pint数字項目03 ]
    Public Property pint数字項目03() As Integer
        Get
            pint数字項目03 = vint数字項目03
        End Get
        Set(ByVal Value As Integer)

            vint数字項目03 = Value
        End Set
    End Property

    ' [ Public Property pint数字項目04 ]
    Public Property pint数字項目04() As Integer
        Get
            pint数字項目04 = vint数字項目04
        End Get
        Set(ByVal Value As Integer)

            vint数字項目04 = Value
        End Set
    End Property

    ' [ Public Property pint数字項目05 ]
    Public Property pint数字項目05() As Integer
        Get
            pint数字項目05 = vint数字項目05
        End Get
        Set(ByVal Value As Integer)

            vint数字項目05 = Value
        End Set
    End Property

    ' [ Public Property pint数字項目06 ]
    Public Property pint数字項目06() As Integer
        Get
            pint数字項目06 = vint数字項目06
        End Get
        Set(ByVal Value As Integer)

            vint数字項目06 = Value
        End Set
    End Property

    ' [ Public Property pint数字項目07 ]
    Public Property pint数字項目07() As Integer
        Get
            pint数字項目07 = vint数字項目07
        End Get
        Set(ByVal Value As Integer)

            vint数字項目07 = Value
        End Set
    End Property

    ' [ Public Property pint数字項目08 ]
    Public Property pint数字項目08() As Integer
        Get
            pint数字項目08 = vint数字項目08
        End Get
        Set(ByVal Value As Integer)

            vint数字項目08 = Value
        End Set
    End Property

    ' [ Public Property pint数字項目09 ]
    Public Property pint数字項目09() As Integer
        Get
            pint数字項目09 = vint数字項目09
        End Get
        Set(ByVal Value As Integer)

            vint数字項目09 = Value
        End Set
    End Property

    ' [ Public Property pint数字項目10 ]
    Public Property pint数字項目10() As Integer
        Get
            pint数字項目10 = vint数字項目10
        End Get
        Set(ByVal Value As Integer)

            ' Same pass-through. updateデータ管理_整列 copies this value into 追番, and insertデータ管理 sends
            ' it as well.
            vint数字項目10 = Value
        End Set
    End Property


    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : コンストラクタ
    '    //////////////////////////////////////////////////////////////////////
    Sub New(ByVal parデータ管理ID As Integer)
        ' Only the key is set here. Every other field keeps its type default (0, False or Nothing)
        ' until its property is assigned, so callers must fill whatever fields the method they
        ' call reads.
        vintデータ管理ID = parデータ管理ID
    End Sub


    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : データ管理_削除
    '12\  メモ (入力)              : なし　
    '12\  メモ (出力)              : なし　
    '    //////////////////////////////////////////////////////////////////////
    Function deleteデータ管理() As Boolean

        ' Each method builds, opens and closes its own connection from GF_ConnectionString. No
        ' database state is held between calls, so methods can be called in any order once the
        ' fields they read are set.
        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Try
            Dim rtn As Integer
            ' The connection string is fetched inside the Try, so a failure there is wrapped in
            ' cls情報管理Exception like any later error.
            objConnection.ConnectionString = GF_ConnectionString()

            objCommand.Connection = objConnection
            objConnection.Open()

            ' Only the key field is used. A freshly constructed instance carrying just the ID is
            ' enough to delete its row.
            objCommand.CommandText = "DELETE FROM T_データ管理 WHERE データ管理ID=@データ管理ID"

            ' The OleDb provider binds parameters by their position in the statement rather than
            ' by name. The order of the Add calls must follow the order of the placeholders, here
            ' a single one.
            objCommand.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            objCommand.Parameters("@データ管理ID").Value = vintデータ管理ID

            rtn = 0
            ' ExecuteNonQuery returns the number of rows deleted, and that count decides the
            ' result below.
            rtn = objCommand.ExecuteNonQuery()

            ' Any count above zero is success. Deleting ID 42 twice returns True the first time;
            ' the second time it finds no row, reports through GS_ERRMSG and returns False.
            If rtn > 0 Then
                deleteデータ管理 = True
                Exit Function
            Else
                '更新結果が0件(削除対象のレコードがない場合）
                Call GS_ERRMSG("deleteデータ管理", "T_データ管理が削除出来ませんでした。")
                deleteデータ管理 = False
                Exit Function
            End If


        Catch exp As Exception
            ' Every failure, from opening the connection to running the statement, is rethrown as
            ' cls情報管理Exception. Only the text from exp.ToString() is passed, which for a .NET
            ' exception holds its type, message and stack trace.
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            ' Finally also runs after Exit Function and after the rethrow, so the connection is
            ' closed on the success, zero-row and error paths alike.
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function


    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : データ管理_削除　分類単位でのみ可
    '12\  メモ (入力)              : なし　
    '12\  メモ (出力)              : なし　
    '    //////////////////////////////////////////////////////////////////////
    Function delete分類単位_データ管理(ByVal L_strSQL As String) As Boolean

        Dim L_strSQL2 As String
        ' The argument is appended after WHERE exactly as given, so it must be a complete
        ' condition with its literals already written in. For example, "分類ID01=3 AND 分類ID02=7"
        ' deletes every row with those two IDs. An empty argument leaves a bare WHERE, and the
        ' failure arrives as cls情報管理Exception.
        L_strSQL2 = "DELETE FROM T_データ管理 WHERE " & L_strSQL

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Try
            Dim rtn As Integer
            objConnection.ConnectionString = GF_ConnectionString()

            objCommand.Connection = objConnection
            objConnection.Open()

            ' No parameters are added. The whole statement is the text built above.
            objCommand.CommandText = L_strSQL2

            rtn = 0
            rtn = objCommand.ExecuteNonQuery()

            ' Several rows may be removed, and any count above zero returns True. Unlike
            ' deleteデータ管理, zero rows returns False without GS_ERRMSG, so reporting is left to the
            ' caller.
            If rtn > 0 Then
                delete分類単位_データ管理 = True
                Exit Function
            Else
                delete分類単位_データ管理 = False
                Exit Function
            End If


        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function

    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : ar_T_データ管理　ListView は使わない
    '12\  メモ (入力)              : なし　
    '12\  メモ (出力)              : オリジナルのDataTable　
    '    //////////////////////////////////////////////////////////////////////
    Function getList分類単位_データ管理(ByRef データ管理Record As DataTable, _
                                       ByVal L_strSQL As String) As Boolean

        Dim L_strSQL2 As String
        ' The condition rule is the same as for delete分類単位_データ管理. Passing the same condition here
        ' first shows exactly which rows that delete would remove.
        L_strSQL2 = "SELECT * FROM T_データ管理 WHERE " & L_strSQL

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Dim daAdapter As OleDbDataAdapter
        daAdapter = New OleDbDataAdapter

        データ管理Record.Clear()

        ' The Clear just above empties the caller's table of rows but keeps its columns, so
        ' reusing one table does not pile up results from earlier calls. Because it runs outside
        ' the Try, a Nothing table raises NullReferenceException unwrapped.
        Try

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection
            objConnection.Open()

            objCommand.CommandText = L_strSQL2

            daAdapter.SelectCommand = objCommand

            ' Fill adds one row per result row and creates columns from the SELECT * result when
            ' the table has none yet. The rows go into the table object the caller passed in.
            daAdapter.Fill(データ管理Record)

            ' The Boolean only says whether anything matched. The data itself is read from the
            ' caller's table.
            If データ管理Record.Rows.Count > 0 Then
                getList分類単位_データ管理 = True
                Exit Function
            Else
                getList分類単位_データ管理 = False
                Exit Function
            End If

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function


    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : データ管理 　存在チェック
    '    //////////////////////////////////////////////////////////////////////
    Function データ管理Exist() As Boolean

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Try

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection
            objConnection.Open()

            ' COUNT(*) always produces one row, so ExecuteScalar returns a number even when the ID
            ' is absent, and CInt turns it into an Integer.
            objCommand.CommandText = "SELECT COUNT(*) FROM T_データ管理 WHERE データ管理ID = @データ管理ID"

            objCommand.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            objCommand.Parameters("@データ管理ID").Value = vintデータ管理ID

            Dim rtn As Integer
            rtn = CInt(objCommand.ExecuteScalar)

            ' Any count above zero means the row exists. A count of 2 would also give True, since
            ' only zero versus non-zero is tested.
            If rtn > 0 Then
                データ管理Exist = True
            Else
                データ管理Exist = False
            End If

            ' Leaving from inside the Try still runs the Finally block, which closes the
            ' connection.
            Exit Function

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function


    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : データ管理 　get
    '    //////////////////////////////////////////////////////////////////////
    Function getデータ管理(ByRef データ管理Record As DataTable) As Boolean

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Dim objDataAdapter As New System.Data.OleDb.OleDbDataAdapter

        データ管理Record.Clear()

        Try

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection
            objConnection.Open()

            ' The matching row comes back in the caller's table. No method of this class copies
            ' columns back into the fields, so after this call the object's properties still hold
            ' whatever was assigned to them.
            objCommand.CommandText = "SELECT * FROM T_データ管理 WHERE データ管理ID = @データ管理ID"

            objCommand.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            objCommand.Parameters("@データ管理ID").Value = vintデータ管理ID

            objDataAdapter.SelectCommand = objCommand
            objDataAdapter.Fill(データ管理Record)

            ' False means the ID was not found and the cleared table stays empty.
            If データ管理Record.Rows.Count > 0 Then
                getデータ管理 = True
                Exit Function
            Else
                getデータ管理 = False
                Exit Function
            End If

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function


    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : データ管理 　get 保管場所チェック
    '    //////////////////////////////////////////////////////////////////////
    Function getデータ管理_スキャナー取り込み削除チェック(ByRef データ管理Record As DataTable, ByVal L_データ管理ID As Long) As Boolean

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Dim objDataAdapter As New System.Data.OleDb.OleDbDataAdapter

        データ管理Record.Clear()

        Try

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection
            objConnection.Open()

            ' This finds other rows that share this object's 保管場所 while skipping the row named by
            ' the argument. With vstr保管場所 "B-2" and argument 10, rows 11 and 15 holding "B-2" are
            ' returned and the result is True. Row 10 itself never counts.
            objCommand.CommandText = "SELECT * FROM T_データ管理 WHERE 保管場所 = @保管場所 and データ管理ID <> @データ管理ID"

            ' The Add order follows the placeholder order, 保管場所 then ID. The location is read from
            ' the field, not passed in, so pstr保管場所 must be set beforehand.
            objCommand.Parameters.Add(New OleDbParameter("@保管場所", OleDbType.Char))
            objCommand.Parameters("@保管場所").Value = vstr保管場所

            objCommand.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            ' The excluded ID comes from the argument rather than vintデータ管理ID, so the test can
            ' skip a row other than the one this object addresses.
            objCommand.Parameters("@データ管理ID").Value = L_データ管理ID

            objDataAdapter.SelectCommand = objCommand
            objDataAdapter.Fill(データ管理Record)

            If データ管理Record.Rows.Count > 0 Then
                getデータ管理_スキャナー取り込み削除チェック = True
                Exit Function
            Else
                getデータ管理_スキャナー取り込み削除チェック = False
                Exit Function
            End If

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function

    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : データ管理　getList、検索条件
    '    //////////////////////////////////////////////////////////////////////
    Function getデータ管理_保管場所チェック(ByRef データ管理Record As DataTable, ByVal L_データ管理ID As Integer, ByVal L_保管場所 As String) As Boolean

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Dim objDataAdapter As New System.Data.OleDb.OleDbDataAdapter

        データ管理Record.Clear()

        Dim strSQL As String
        ' This is the same check as the method above, but both the excluded ID and the location
        ' come from arguments. The placeholder order here is ID first, which is why the ID
        ' parameter is added before 保管場所.
        strSQL = "SELECT * FROM T_データ管理 WHERE データ管理ID <> @データ管理ID and 保管場所 = @保管場所"

        Try

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection
            objConnection.Open()

            objCommand.CommandText = strSQL

            objCommand.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            objCommand.Parameters("@データ管理ID").Value = L_データ管理ID

            objCommand.Parameters.Add(New OleDbParameter("@保管場所", OleDbType.Char))
            ' If(L_保管場所, "") turns Nothing into an empty string. A missing location is therefore
            ' compared as empty text and matches rows whose 保管場所 is "".
            objCommand.Parameters("@保管場所").Value = If(L_保管場所, "")

            objDataAdapter.SelectCommand = objCommand
            objDataAdapter.Fill(データ管理Record)

            If データ管理Record.Rows.Count > 0 Then
                getデータ管理_保管場所チェック = True
                Exit Function
            Else
                getデータ管理_保管場所チェック = False
                Exit Function
            End If

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function

    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : データ管理　getList、検索条件　並べ換え条件
    '    //////////////////////////////////////////////////////////////////////
    Function getListデータ管理(ByRef データ管理Record As DataTable, ByVal L_条件 As String, ByVal L_SORT As String) As Boolean

        Dim L_SQL As String
        ' The condition and the sort text are joined with one space. With 条件 "データ種類ID=3" and SORT
        ' "ORDER BY 追番", the statement becomes SELECT * FROM T_データ管理 Where データ種類ID=3 ORDER BY 追番.
        ' An empty SORT just leaves a trailing space, but an empty 条件 leaves a bare Where and
        ' fails.
        L_SQL = "SELECT * FROM T_データ管理 Where " & L_条件 & " " & L_SORT

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Dim objDataAdapter As New System.Data.OleDb.OleDbDataAdapter

        データ管理Record.Clear()

        Try

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection
            objConnection.Open()

            ' The statement runs as built, with no parameters.
            objCommand.CommandText = L_SQL

            objDataAdapter.SelectCommand = objCommand
            objDataAdapter.Fill(データ管理Record)

            If データ管理Record.Rows.Count > 0 Then
                getListデータ管理 = True
                Exit Function
            Else
                getListデータ管理 = False
                Exit Function
            End If

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function


    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : データ管理 、Max Dataset
    '    //////////////////////////////////////////////////////////////////////
    Function getデータ管理_MaxID(ByRef データ管理_MaxIDRecord As DataTable) As Boolean

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Dim objDataAdapter As New System.Data.OleDb.OleDbDataAdapter

        データ管理_MaxIDRecord.Clear()

        Try

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection
            objConnection.Open()

            ' An aggregate without GROUP BY always returns exactly one row. Even on an empty
            ' table, data管理_MaxID is present but holds DBNull. Callers must test for DBNull before
            ' treating the value as a number.
            objCommand.CommandText = "SELECT max(データ管理ID) as データ管理_MaxID " _
                                   & "FROM T_データ管理"

            objDataAdapter.SelectCommand = objCommand
            objDataAdapter.Fill(データ管理_MaxIDRecord)

            ' Because of that single aggregate row, this branch is taken whenever the query runs
            ' without an exception.
            If データ管理_MaxIDRecord.Rows.Count > 0 Then
                getデータ管理_MaxID = True
                Exit Function
            Else
                getデータ管理_MaxID = False
                Exit Function
            End If

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try


    End Function


    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : データ管理 　getList、分類IDが更新された時
    '    //////////////////////////////////////////////////////////////////////
    Function getListデータ管理_分類ID(ByRef データ管理Record As DataTable, ByVal L_分類ID As Integer) As Boolean

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Dim objDataAdapter As New System.Data.OleDb.OleDbDataAdapter

        データ管理Record.Clear()

        Try

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection
            objConnection.Open()

            ' Any of the five slots may hold the value. With L_分類ID 7, a row whose 分類ID03 is 7 and
            ' whose other slots are 0 is returned. Passing 0 returns every row in which at least
            ' one slot is 0.
            objCommand.CommandText = "SELECT * FROM T_データ管理 Where " _
                                   & "分類ID01=@分類ID01 or " _
                                   & "分類ID02=@分類ID02 or " _
                                   & "分類ID03=@分類ID03 or " _
                                   & "分類ID04=@分類ID04 or " _
                                   & "分類ID05=@分類ID05 "

            ' Each placeholder needs its own parameter because binding is positional, so the same
            ' ID is added five times in slot order.
            objCommand.Parameters.Add(New OleDbParameter("@分類ID01", OleDbType.Integer))
            objCommand.Parameters("@分類ID01").Value = L_分類ID

            objCommand.Parameters.Add(New OleDbParameter("@分類ID02", OleDbType.Integer))
            objCommand.Parameters("@分類ID02").Value = L_分類ID

            objCommand.Parameters.Add(New OleDbParameter("@分類ID03", OleDbType.Integer))
            objCommand.Parameters("@分類ID03").Value = L_分類ID

            objCommand.Parameters.Add(New OleDbParameter("@分類ID04", OleDbType.Integer))
            objCommand.Parameters("@分類ID04").Value = L_分類ID

            objCommand.Parameters.Add(New OleDbParameter("@分類ID05", OleDbType.Integer))
            objCommand.Parameters("@分類ID05").Value = L_分類ID

            objDataAdapter.SelectCommand = objCommand

            objDataAdapter.Fill(データ管理Record)

            If データ管理Record.Rows.Count > 0 Then
                getListデータ管理_分類ID = True
                Exit Function
            Else
                getListデータ管理_分類ID = False
                Exit Function
            End If

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function

    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : データ管理_分類ID_説明
    '    //////////////////////////////////////////////////////////////////////
    Function getListデータ管理_分類ID_説明(ByRef データ管理Record As DataTable) As Integer

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Dim objDataAdapter As New System.Data.OleDb.OleDbDataAdapter

        データ管理Record.Clear()

        Try

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection
            objConnection.Open()

            ' All five IDs and 説明 must match, and this object's own ID is excluded. The result is
            ' the number of other records that repeat this combination.
            objCommand.CommandText = "SELECT * FROM T_データ管理 Where 分類ID01=@分類ID01 and 分類ID02=@分類ID02 and 分類ID03=@分類ID03 and 分類ID04=@分類ID04 and 分類ID05=@分類ID05 and 説明=@説明 and データ管理ID<>@データ管理ID "

            ' The values come from the properties, so all five 分類ID and pstr説明 must be assigned
            ' first. Unassigned slots take part as 0.
            objCommand.Parameters.Add(New OleDbParameter("@分類ID01", OleDbType.Integer))
            objCommand.Parameters("@分類ID01").Value = Me.pint分類ID01

            objCommand.Parameters.Add(New OleDbParameter("@分類ID02", OleDbType.Integer))
            objCommand.Parameters("@分類ID02").Value = Me.pint分類ID02

            objCommand.Parameters.Add(New OleDbParameter("@分類ID03", OleDbType.Integer))
            objCommand.Parameters("@分類ID03").Value = Me.pint分類ID03

            objCommand.Parameters.Add(New OleDbParameter("@分類ID04", OleDbType.Integer))
            objCommand.Parameters("@分類ID04").Value = Me.pint分類ID04

            objCommand.Parameters.Add(New OleDbParameter("@分類ID05", OleDbType.Integer))
            objCommand.Parameters("@分類ID05").Value = Me.pint分類ID05

            objCommand.Parameters.Add(New OleDbParameter("@説明", OleDbType.Char))
            objCommand.Parameters("@説明").Value = Me.pstr説明

            objCommand.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            ' When editing an existing row, that row is skipped. When the ID is not yet in the
            ' table, nothing is excluded and every match counts.
            objCommand.Parameters("@データ管理ID").Value = Me.pintデータ管理ID

            objDataAdapter.SelectCommand = objCommand

            objDataAdapter.Fill(データ管理Record)

            ' The result is a count, not a Boolean: 0 means no other record shares the
            ' combination, and 1 means one does. The Return inside the Try still runs Finally.
            Return データ管理Record.Rows.Count

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function

    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : データ管理種類 　getList、検索条件
    '    //////////////////////////////////////////////////////////////////////
    Function getListデータ管理_データ種類ID(ByRef データ管理Record As DataTable, ByVal L_データ種類ID As Integer) As Boolean

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Dim objDataAdapter As New System.Data.OleDb.OleDbDataAdapter

        データ管理Record.Clear()

        Try

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection
            objConnection.Open()

            ' The statement has one placeholder, filled by the one parameter added next because
            ' OleDb binds by position.
            objCommand.CommandText = "SELECT * FROM T_データ管理 Where データ種類ID=@データ種類ID"

            objCommand.Parameters.Add(New OleDbParameter("@データ種類ID01", OleDbType.Integer))
            objCommand.Parameters("@データ種類ID01").Value = L_データ種類ID

            objDataAdapter.SelectCommand = objCommand

            objDataAdapter.Fill(データ管理Record)

            If データ管理Record.Rows.Count > 0 Then
                getListデータ管理_データ種類ID = True
                Exit Function
            Else
                getListデータ管理_データ種類ID = False
                Exit Function
            End If

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function

    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : データ管理　getList、検索条件
    '    //////////////////////////////////////////////////////////////////////
    Function getListデータ管理_スキャナー取り込み未処理分(ByRef データ管理Record As DataTable) As Boolean

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Dim objDataAdapter As New System.Data.OleDb.OleDbDataAdapter

        データ管理Record.Clear()

        Try

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection
            objConnection.Open()

            ' The source is a saved query in the database rather than T_データ管理. Its rows and
            ' columns are defined there, and the returned table takes whatever columns that query
            ' produces.
            objCommand.CommandText = "SELECT * FROM Q_データ管理_スキャナー取り込み未処理分"

            objDataAdapter.SelectCommand = objCommand

            objDataAdapter.Fill(データ管理Record)

            If データ管理Record.Rows.Count > 0 Then
                getListデータ管理_スキャナー取り込み未処理分 = True
                Exit Function
            Else
                getListデータ管理_スキャナー取り込み未処理分 = False
                Exit Function
            End If

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function

    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : Q_T_データ管理_スキャナー取込件数　getList、検索条件
    '    //////////////////////////////////////////////////////////////////////
    Function getQ_T_データ管理_スキャナー取込件数(ByRef データ管理Record As DataTable) As Boolean

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Dim objDataAdapter As New System.Data.OleDb.OleDbDataAdapter

        データ管理Record.Clear()

        Try

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection
            objConnection.Open()

            ' Like the method above, this reads a saved query whole, with no condition or
            ' parameter. The table's shape comes from the query definition.
            objCommand.CommandText = "SELECT * FROM Q_T_データ管理_スキャナー取込件数"

            objDataAdapter.SelectCommand = objCommand

            objDataAdapter.Fill(データ管理Record)

            If データ管理Record.Rows.Count > 0 Then
                getQ_T_データ管理_スキャナー取込件数 = True
                Exit Function
            Else
                getQ_T_データ管理_スキャナー取込件数 = False
                Exit Function
            End If

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function


    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : データ管理　getList、検索条件
    '    //////////////////////////////////////////////////////////////////////
    Function getListデータ管理_文字項目01(ByRef データ管理Record As DataTable) As Boolean

        Dim L_SQL As String
        ' Only the 文字項目01 column is selected from a saved query, so the filled table has that
        ' single column rather than the full record.
        L_SQL = "SELECT 文字項目01 FROM Q_データ管理_文字項目01 "

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Dim objDataAdapter As New System.Data.OleDb.OleDbDataAdapter

        データ管理Record.Clear()

        Try

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection
            objConnection.Open()

            objCommand.CommandText = L_SQL

            objDataAdapter.SelectCommand = objCommand
            objDataAdapter.Fill(データ管理Record)

            If データ管理Record.Rows.Count > 0 Then
                getListデータ管理_文字項目01 = True
                Exit Function
            Else
                getListデータ管理_文字項目01 = False
                Exit Function
            End If

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function


    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : データ管理　getList、検索条件
    '    //////////////////////////////////////////////////////////////////////
    Function getListデータ管理_文字項目02(ByRef データ管理Record As DataTable) As Boolean

        Dim L_SQL As String
        ' The same pattern as the 文字項目01 reader, for 文字項目02 from its own saved query.
        L_SQL = "SELECT 文字項目02 FROM Q_データ管理_文字項目02 "

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Dim objDataAdapter As New System.Data.OleDb.OleDbDataAdapter

        データ管理Record.Clear()

        Try

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection
            objConnection.Open()

            objCommand.CommandText = L_SQL

            objDataAdapter.SelectCommand = objCommand
            objDataAdapter.Fill(データ管理Record)

            If データ管理Record.Rows.Count > 0 Then
                getListデータ管理_文字項目02 = True
                Exit Function
            Else
                getListデータ管理_文字項目02 = False
                Exit Function
            End If

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function

    '    //////////////////////////////////////////////////////////////////////
    '10\  機      能               : データ管理　getList、検索条件
    '    //////////////////────////////////////////////////////////////////////
    Function getListデータ管理_コード譜チェック(ByRef データ管理Record As DataTable) As Integer

        Dim L_SQL As String

        ' Each condition fragment ends with " and ", and the 保管場所 fragment ends the chain. A new
        ' condition must be inserted before that last fragment to keep the statement valid.
        L_SQL = "SELECT * FROM T_データ管理 Where "

        L_SQL += " 分類ID01=@分類ID01 and "
        L_SQL += " 分類ID02=@分類ID02 and "
        L_SQL += " 分類ID03=@分類ID03 and "
        L_SQL += " 分類ID04=@分類ID04 and "
        L_SQL += " 分類ID05=@分類ID05 and "

        ' Under SQL comparison rules a NULL column never equals a parameter. Rows whose group
        ' columns are NULL are therefore never counted, while rows holding "" match an object
        ' whose groups are "".
        L_SQL += " グループ01=@グループ01 and "
        L_SQL += " グループ02=@グループ02 and "
        L_SQL += " グループ03=@グループ03 and "
        L_SQL += " グループ04=@グループ04 and "
        L_SQL += " グループ05=@グループ05 and "

        L_SQL += " 保管場所=@保管場所 "

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Dim objDataAdapter As New System.Data.OleDb.OleDbDataAdapter

        データ管理Record.Clear()

        Try

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection
            objConnection.Open()

            objCommand.CommandText = L_SQL

            ' Parameters are added in placeholder order: five IDs, five groups, then 保管場所. All
            ' values are read from the properties, so they must be assigned first.
            objCommand.Parameters.Add(New OleDbParameter("@分類ID01", OleDbType.Integer))
            objCommand.Parameters("@分類ID01").Value = Me.pint分類ID01

            objCommand.Parameters.Add(New OleDbParameter("@分類ID02", OleDbType.Integer))
            objCommand.Parameters("@分類ID02").Value = Me.pint分類ID02

            objCommand.Parameters.Add(New OleDbParameter("@分類ID03", OleDbType.Integer))
            objCommand.Parameters("@分類ID03").Value = Me.pint分類ID03

            objCommand.Parameters.Add(New OleDbParameter("@分類ID04", OleDbType.Integer))
            objCommand.Parameters("@分類ID04").Value = Me.pint分類ID04

            objCommand.Parameters.Add(New OleDbParameter("@分類ID05", OleDbType.Integer))
            objCommand.Parameters("@分類ID05").Value = Me.pint分類ID05

            objCommand.Parameters.Add(New OleDbParameter("@グループ01", OleDbType.Char))
            objCommand.Parameters("@グループ01").Value = Me.pstrグループ01

            objCommand.Parameters.Add(New OleDbParameter("@グループ02", OleDbType.Char))
            objCommand.Parameters("@グループ02").Value = Me.pstrグループ02

            objCommand.Parameters.Add(New OleDbParameter("@グループ03", OleDbType.Char))
            objCommand.Parameters("@グループ03").Value = Me.pstrグループ03

            objCommand.Parameters.Add(New OleDbParameter("@グループ04", OleDbType.Char))
            objCommand.Parameters("@グループ04").Value = Me.pstrグループ04

            objCommand.Parameters.Add(New OleDbParameter("@グループ05", OleDbType.Char))
            objCommand.Parameters("@グループ05").Value = Me.pstrグループ05

            objCommand.Parameters.Add(New OleDbParameter("@保管場所", OleDbType.Char))
            ' 保管場所 is the last condition and the last parameter. Moving either one alone would
            ' shift every value it binds.
            objCommand.Parameters("@保管場所").Value = Me.pstr保管場所

            objDataAdapter.SelectCommand = objCommand

            objDataAdapter.Fill(データ管理Record)

            ' This returns the number of matching rows. Unlike getListデータ管理_分類ID_説明 it does not
            ' exclude this object's ID, so a row already stored with the same values counts itself
            ' and the result is at least 1.
            Return データ管理Record.Rows.Count

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try


    End Function


    '    //////////────////////////////////////////////////////////////////////
    '10\  機      能               : データ管理 (新規追加)
    '    //////────////////////////////////////////////////////////////////////
    Function insertデータ管理() As Boolean

        Dim strSQL As String

        ' The column list and the VALUES list are matched one to one by position, so adding a
        ' column means adding it at the same place in both lists and in the Add calls.
        strSQL = "INSERT INTO T_データ管理("

        strSQL += "データ管理ID, データ種類ID, "
        strSQL += "分類ID01, 分類ID02, 分類ID03, 分類ID04, 分類ID05, "
        strSQL += "説明, 保管場所, 備考, 追番, 更新日, "
        strSQL += "スキャナー取り込み区分, 保管フォルダ, 画像縦横, グループ, "
        strSQL += "グループ01, グループ02, グループ03, グループ04, グループ05, チェック項目01, 数字項目10, 文字項目10 ) "

        strSQL += "VALUES(@データ管理ID, @データ種類ID, "
        strSQL += "@分類ID01, @分類ID02, @分類ID03, @分類ID04, @分類ID05, "
        strSQL += "@説明, @保管場所, @備考, @追番, @更新日, "
        strSQL += "@スキャナー取り込み区分, @保管フォルダ, @画像縦横, @グループ, "
        strSQL += "グループ01, @グループ02, @グループ03, @グループ04, @グループ05, @チェック項目01, 数字項目10, 文字項目10 )"

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Try

            objConnection = New OleDbConnection
            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection

            objConnection.Open()

            objCommand.CommandText = strSQL

            objCommand.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            ' The key comes from the constructor. If the table refuses the value, the error
            ' arrives as cls情報管理Exception.
            objCommand.Parameters("@データ管理ID").Value = pintデータ管理ID

            objCommand.Parameters.Add(New OleDbParameter("@データ種類ID", OleDbType.Integer))
            objCommand.Parameters("@データ種類ID").Value = Me.pintデータ種類ID

            objCommand.Parameters.Add(New OleDbParameter("@分類ID01", OleDbType.Integer))
            objCommand.Parameters("@分類ID01").Value = Me.pint分類ID01

            objCommand.Parameters.Add(New OleDbParameter("@分類ID02", OleDbType.Integer))
            objCommand.Parameters("@分類ID02").Value = Me.pint分類ID02

            objCommand.Parameters.Add(New OleDbParameter("@分類ID03", OleDbType.Integer))
            objCommand.Parameters("@分類ID03").Value = Me.pint分類ID03

            objCommand.Parameters.Add(New OleDbParameter("@分類ID04", OleDbType.Integer))
            objCommand.Parameters("@分類ID04").Value = Me.pint分類ID04

            objCommand.Parameters.Add(New OleDbParameter("@分類ID05", OleDbType.Integer))
            objCommand.Parameters("@分類ID05").Value = Me.pint分類ID05

            objCommand.Parameters.Add(New OleDbParameter("@説明", OleDbType.Char))
            objCommand.Parameters("@説明").Value = Me.pstr説明

            objCommand.Parameters.Add(New OleDbParameter("@保管場所", OleDbType.Char))
            objCommand.Parameters("@保管場所").Value = Me.pstr保管場所

            objCommand.Parameters.Add(New OleDbParameter("@備考", OleDbType.Char))
            objCommand.Parameters("@備考").Value = Me.pstr備考

            objCommand.Parameters.Add(New OleDbParameter("@追番", OleDbType.Integer))
            objCommand.Parameters("@追番").Value = Me.pint追番

            objCommand.Parameters.Add(New OleDbParameter("@更新日", OleDbType.Date))
            ' 更新日 is stamped from Now, the local clock at the moment of the call, not from any
            ' field.
            objCommand.Parameters("@更新日").Value = Now

            objCommand.Parameters.Add(New OleDbParameter("@スキャナー取り込み区分", OleDbType.Boolean))
            objCommand.Parameters("@スキャナー取り込み区分").Value = Me.pblnスキャナー取り込み区分

            objCommand.Parameters.Add(New OleDbParameter("@保管フォルダ", OleDbType.Char))
            objCommand.Parameters("@保管フォルダ").Value = Me.pstr保管フォルダ

            objCommand.Parameters.Add(New OleDbParameter("@画像縦横", OleDbType.Char))
            objCommand.Parameters("@画像縦横").Value = Me.pstr画像縦横

            objCommand.Parameters.Add(New OleDbParameter("@グループ", OleDbType.Char))
            objCommand.Parameters("@グループ").Value = Me.pstrグループ

            objCommand.Parameters.Add(New OleDbParameter("@グループ01", OleDbType.Char))
            objCommand.Parameters("@グループ01").Value = Me.pstrグループ01

            objCommand.Parameters.Add(New OleDbParameter("@グループ02", OleDbType.Char))
            objCommand.Parameters("@グループ02").Value = Me.pstrグループ02

            objCommand.Parameters.Add(New OleDbParameter("@グループ03", OleDbType.Char))
            objCommand.Parameters("@グループ03").Value = Me.pstrグループ03

            objCommand.Parameters.Add(New OleDbParameter("@グループ04", OleDbType.Char))
            objCommand.Parameters("@グループ04").Value = Me.pstrグループ04

            objCommand.Parameters.Add(New OleDbParameter("@グループ05", OleDbType.Char))
            objCommand.Parameters("@グループ05").Value = Me.pstrグループ05

            objCommand.Parameters.Add(New OleDbParameter("@チェック項目01", OleDbType.Boolean))
            objCommand.Parameters("@チェック項目01").Value = Me.pblnチェック項目01

            objCommand.Parameters.Add(New OleDbParameter("@数字項目10", OleDbType.Integer))
            objCommand.Parameters("@数字項目10").Value = Me.pint数字項目10

            objCommand.Parameters.Add(New OleDbParameter("@文字項目10", OleDbType.Char))
            objCommand.Parameters("@文字項目10").Value = Me.pstr文字項目10

            'コマンドを実行する
            objCommand.ExecuteNonQuery()

            ' True is set once the statement runs without an exception, and the affected-row count
            ' is not checked. This method never returns False; failures arrive only as exceptions.
            insertデータ管理 = True

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then

                objConnection.Close()

            End If
        End Try


    End Function

    '    //////////────////////////////////////////////////////////////////////
    '10\  機      能               : データ管理 （更新）
    '    //////────////////////////////////////////////////////////////////////
    Function updateデータ管理() As Boolean

        Dim L_SQL As String

        ' This update writes the key-related and descriptive columns only. The 文字項目, 数字項目 and
        ' チェック項目 columns keep their stored values, so they have to go through updateデータ管理_全項目.
        L_SQL = "UPDATE T_データ管理 SET "

        L_SQL += "データ種類ID=@データ種類ID, "

        L_SQL += "分類ID01=@分類ID01, "
        L_SQL += "分類ID02=@分類ID02, "
        L_SQL += "分類ID03=@分類ID03, "
        L_SQL += "分類ID04=@分類ID04, "
        L_SQL += "分類ID05=@分類ID05, "

        L_SQL += "説明=@説明, "
        L_SQL += "保管場所=@保管場所, "
        L_SQL += "備考=@備考, "
        L_SQL += "追番=@追番, "
        ' This update refreshes 更新日. updateデータ管理_全項目 and the single-purpose updates leave that
        ' column untouched.
        L_SQL += "更新日=@更新日, "

        L_SQL += "スキャナー取り込み区分=@スキャナー取り込み区分, "
        L_SQL += "保管フォルダ=@保管フォルダ, "
        L_SQL += "画像縦横=@画像縦横, "

        L_SQL += "グループ=@グループ, "
        L_SQL += "グループ01=@グループ01, "
        L_SQL += "グループ02=@グループ02, "
        L_SQL += "グループ03=@グループ03, "
        L_SQL += "グループ04=@グループ04, "
        L_SQL += "グループ05=@グループ05 "

        L_SQL += "WHERE データ管理ID=@データ管理ID"

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Try

            Dim rtn As Integer

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection

            objConnection.Open()

            objCommand.CommandText = L_SQL

            ' The Add calls follow the SET order, and the key is added last because the WHERE
            ' placeholder comes last.
            objCommand.Parameters.Add(New OleDbParameter("@データ種類ID", OleDbType.Integer))
            objCommand.Parameters("@データ種類ID").Value = pintデータ種類ID

            objCommand.Parameters.Add(New OleDbParameter("@分類ID01", OleDbType.Integer))
            objCommand.Parameters("@分類ID01").Value = Me.pint分類ID01

            objCommand.Parameters.Add(New OleDbParameter("@分類ID02", OleDbType.Integer))
            objCommand.Parameters("@分類ID02").Value = Me.pint分類ID02

            objCommand.Parameters.Add(New OleDbParameter("@分類ID03", OleDbType.Integer))
            objCommand.Parameters("@分類ID03").Value = Me.pint分類ID03

            objCommand.Parameters.Add(New OleDbParameter("@分類ID04", OleDbType.Integer))
            objCommand.Parameters("@分類ID04").Value = Me.pint分類ID04

            objCommand.Parameters.Add(New OleDbParameter("@分類ID05", OleDbType.Integer))
            objCommand.Parameters("@分類ID05").Value = Me.pint分類ID05

            objCommand.Parameters.Add(New OleDbParameter("@説明", OleDbType.Char))
            objCommand.Parameters("@説明").Value = Me.pstr説明

            objCommand.Parameters.Add(New OleDbParameter("@保管場所", OleDbType.Char))
            objCommand.Parameters("@保管場所").Value = Me.pstr保管場所

            objCommand.Parameters.Add(New OleDbParameter("@備考", OleDbType.Char))
            objCommand.Parameters("@備考").Value = Me.pstr備考

            objCommand.Parameters.Add(New OleDbParameter("@追番", OleDbType.Integer))
            objCommand.Parameters("@追番").Value = Me.pint追番

            objCommand.Parameters.Add(New OleDbParameter("@更新日", OleDbType.Date))
            objCommand.Parameters("@更新日").Value = Now

            objCommand.Parameters.Add(New OleDbParameter("@スキャナー取り込み区分", OleDbType.Boolean))
            objCommand.Parameters("@スキャナー取り込み区分").Value = Me.pblnスキャナー取り込み区分

            objCommand.Parameters.Add(New OleDbParameter("@保管フォルダ", OleDbType.Char))
            objCommand.Parameters("@保管フォルダ").Value = Me.pstr保管フォルダ

            objCommand.Parameters.Add(New OleDbParameter("@画像縦横", OleDbType.Char))
            objCommand.Parameters("@画像縦横").Value = Me.pstr画像縦横

            objCommand.Parameters.Add(New OleDbParameter("@グループ", OleDbType.Char))
            objCommand.Parameters("@グループ").Value = Me.pstrグループ

            objCommand.Parameters.Add(New OleDbParameter("@グループ01", OleDbType.Char))
            objCommand.Parameters("@グループ01").Value = Me.pstrグループ01

            objCommand.Parameters.Add(New OleDbParameter("@グループ02", OleDbType.Char))
            objCommand.Parameters("@グループ02").Value = Me.pstrグループ02

            objCommand.Parameters.Add(New OleDbParameter("@グループ03", OleDbType.Char))
            objCommand.Parameters("@グループ03").Value = Me.pstrグループ03

            objCommand.Parameters.Add(New OleDbParameter("@グループ04", OleDbType.Char))
            objCommand.Parameters("@グループ04").Value = Me.pstrグループ04

            objCommand.Parameters.Add(New OleDbParameter("@グループ05", OleDbType.Char))
            objCommand.Parameters("@グループ05").Value = Me.pstrグループ05

            objCommand.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            ' The key is read from the field, the same one deleteデータ管理 and getデータ管理 use.
            objCommand.Parameters("@データ管理ID").Value = vintデータ管理ID


            'コマンドを実行する
            rtn = 0
            rtn = objCommand.ExecuteNonQuery()

            ' Zero rows means the ID was not found. GS_ERRMSG reports it and the method returns
            ' False.
            If rtn > 0 Then
                updateデータ管理 = True
                Exit Function
            Else
                '更新結果が0件(更新対象のレコードがない場合）
                Call GS_ERRMSG("updateデータ管理", "T_データ管理が更新出来ませんでした。")
                updateデータ管理 = False
                Exit Function
            End If


        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try


    End Function


    '    //////────////////////////////////////////////////////////////////////
    '10\  機      能               : データ管理 (更新)個別、保管場所
    '    //////────////////////////////////////////////////////////////////////
    Function updateデータ管理_保管場所() As Boolean

        Dim L_SQL As String

        L_SQL = "UPDATE T_データ管理 SET "
        ' Only 保管場所 and 保管フォルダ change. Every other column, including 更新日, is left as stored.
        L_SQL += "保管場所=@保管場所, "
        L_SQL += "保管フォルダ=@保管フォルダ "
        L_SQL += "WHERE データ管理ID=@データ管理ID"

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Try

            Dim rtn As Integer

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection

            objConnection.Open()

            objCommand.CommandText = L_SQL

            objCommand.Parameters.Add(New OleDbParameter("@保管場所", OleDbType.Char))
            ' The value comes from the property, and that setter ignores empty input. This update
            ' therefore cannot clear the location to empty text.
            objCommand.Parameters("@保管場所").Value = Me.pstr保管場所

            objCommand.Parameters.Add(New OleDbParameter("@保管フォルダ", OleDbType.Char))
            objCommand.Parameters("@保管フォルダ").Value = Me.pstr保管フォルダ

            objCommand.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            objCommand.Parameters("@データ管理ID").Value = vintデータ管理ID

            'コマンドを実行する
            rtn = 0
            rtn = objCommand.ExecuteNonQuery()

            ' Zero rows gets the same message-and-False handling as the other keyed updates.
            If rtn > 0 Then
                updateデータ管理_保管場所 = True
                Exit Function
            Else
                '更新結果が0件(更新対象のレコードがない場合）
                Call GS_ERRMSG("updateデータ管理_保管場所", "T_データ管理が更新出来ませんでした。")
                updateデータ管理_保管場所 = False
                Exit Function
            End If


        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function


    '    //////////────////////////////////////////////////////////////////////
    '10\  機      能               : データ管理 (更新) グループ、分類IDと説明が一致する分
    '    //////────////////////////////////////////////////////////////////////
    Function updateデータ管理_グループ() As Boolean

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Try
            Dim rtn As Integer
            objConnection.ConnectionString = GF_ConnectionString()

            objCommand.Connection = objConnection
            objConnection.Open()


            ' This update is not keyed by ID. Every record with the same five IDs and 説明 receives
            ' this object's グループ. If three rows share IDs (1,2,0,0,0) and 説明 "X", all three change
            ' and rtn is 3.
            objCommand.CommandText = "UPDATE T_データ管理 SET グループ=@グループ " _
                                    & "Where 分類ID01=@分類ID01 and 分類ID02=@分類ID02 and 分類ID03=@分類ID03 and 分類ID04=@分類ID04 and 分類ID05=@分類ID05 and 説明=@説明 "

            ' グループ is added first because its placeholder sits in SET, before the WHERE
            ' placeholders.
            objCommand.Parameters.Add(New OleDbParameter("@グループ", OleDbType.Char))
            objCommand.Parameters("@グループ").Value = Me.pstrグループ

            objCommand.Parameters.Add(New OleDbParameter("@分類ID01", OleDbType.Integer))
            objCommand.Parameters("@分類ID01").Value = Me.pint分類ID01

            objCommand.Parameters.Add(New OleDbParameter("@分類ID02", OleDbType.Integer))
            objCommand.Parameters("@分類ID02").Value = Me.pint分類ID02

            objCommand.Parameters.Add(New OleDbParameter("@分類ID03", OleDbType.Integer))
            objCommand.Parameters("@分類ID03").Value = Me.pint分類ID03

            objCommand.Parameters.Add(New OleDbParameter("@分類ID04", OleDbType.Integer))
            objCommand.Parameters("@分類ID04").Value = Me.pint分類ID04

            objCommand.Parameters.Add(New OleDbParameter("@分類ID05", OleDbType.Integer))
            objCommand.Parameters("@分類ID05").Value = Me.pint分類ID05

            objCommand.Parameters.Add(New OleDbParameter("@説明", OleDbType.Char))
            objCommand.Parameters("@説明").Value = Me.pstr説明

            rtn = 0
            rtn = objCommand.ExecuteNonQuery()

            ' Zero matching rows returns False without a GS_ERRMSG message, unlike the keyed
            ' updates.
            If rtn > 0 Then
                updateデータ管理_グループ = True
                Exit Function
            Else
                '更新結果が0件(更新対象のレコードがない場合）
                updateデータ管理_グループ = False
                Exit Function
            End If


        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function


    '    //////────////////////////////////────////////////////////////////////
    '10\  機      能               : データ管理 （更新）　変換用
    '    //////────////////────////////////////////────////////////////////////
    Function updateデータ管理_変換(ByVal iStrSQL As String) As Boolean

        Dim L_SQL As String
        ' The caller's statement runs exactly as given, so it must be complete and valid.
        L_SQL = iStrSQL

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Try

            Dim rtn As Integer

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection

            objConnection.Open()

            objCommand.CommandText = L_SQL

            'コマンドを実行する
            rtn = 0
            rtn = objCommand.ExecuteNonQuery()

            ' True needs at least one affected row. For a statement that is not INSERT, UPDATE or
            ' DELETE, ExecuteNonQuery returns -1, so the result is False.
            If rtn > 0 Then
                updateデータ管理_変換 = True
                Exit Function
            Else
                updateデータ管理_変換 = False
                Exit Function
            End If


        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function


    '    //////────────────────────────────────────────////////////////////////////////
    '10\  機      能               : データ管理用 コード譜変換　文字項目10->説明 数字項目10->追番　文字項目10=="" 数字項目10==0
    '    //////────────────────////////////////────////////////────////////////////
    Function updateデータ管理_整列() As Boolean

        Dim L_SQL As String

        L_SQL = "UPDATE T_データ管理 SET "

        ' The values come from this object's properties, not from the row's own 文字項目10 and 数字項目10,
        ' so they must be assigned first. With pstr文字項目10 "A-12" and pint数字項目10 3, the row gets 説明
        ' "A-12" and 追番 3.
        L_SQL += "説明=@文字項目10, "

        L_SQL += "追番=@数字項目10, "
        ' The literals '' and 0 clear the source columns in the same statement. A second run with
        ' the same object writes the same 説明 and 追番 again, because those values come from the
        ' object and not from the now-cleared columns.
        L_SQL += "文字項目10='', "
        L_SQL += "数字項目10=0  "

        L_SQL += "WHERE データ管理ID=@データ管理ID"

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Try

            Dim rtn As Integer

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection

            objConnection.Open()

            objCommand.CommandText = L_SQL

            objCommand.Parameters.Add(New OleDbParameter("@文字項目10", OleDbType.Char))
            objCommand.Parameters("@文字項目10").Value = Me.pstr文字項目10

            objCommand.Parameters.Add(New OleDbParameter("@数字項目10", OleDbType.Integer))
            objCommand.Parameters("@数字項目10").Value = Me.pint数字項目10

            objCommand.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            objCommand.Parameters("@データ管理ID").Value = vintデータ管理ID

            'コマンドを実行する
            rtn = 0
            rtn = objCommand.ExecuteNonQuery()

            ' Zero rows shows a GS_ERRMSG message and returns False, the same as the other keyed
            ' updates.
            If rtn > 0 Then
                updateデータ管理_整列 = True
                Exit Function
            Else
                '更新結果が0件(更新対象のレコードがない場合）
                Call GS_ERRMSG("updateデータ管理_保管場所", "T_データ管理が更新出来ませんでした。")
                updateデータ管理_整列 = False
                Exit Function
            End If


        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function

    '    //////────────────────────────────────────────////////////────////////────////////────////////
    '10\  機      能               : データ管理 (新規追加) 　フォルダ一括
    '    //////────────────────////////////────////////────////////────////////────////////
    Function insertデータ管理_フォルダ一括追加(ByVal L_データ管理ID_Max As Long) As Boolean

        Dim strSQL As String

        ' INSERT ... SELECT fills the listed columns from the select list by position. The names
        ' ending in x are aliases only and do not change which column receives a value.
        strSQL = "INSERT INTO T_データ管理 ( データ管理ID, データ種類ID, 説明, 保管場所, 備考, 分類ID01, 分類ID02, 分類ID03, 分類ID04, 分類ID05,"
        strSQL += " グループ01, グループ02, グループ03, グループ04, グループ05, グループ, 追番,"
        strSQL += " スキャナー取り込み区分, 保管フォルダ, 画像縦横, 新規作成日, 更新日 )"

        ' The argument is joined into the SQL as digits and added to the query's データ管理IDの最大 column
        ' for each row. A value of 5 with argument 100 inserts ID 105. Inserted IDs are distinct
        ' only if that column differs from row to row.
        strSQL += " SELECT Q_データ管理_追加登録分.データ管理IDの最大 + " & L_データ管理ID_Max & ", Q_データ管理_追加登録分.データ種類ID,"
        ' IIf with Is Null replaces a NULL text value with ''. The numeric columns, the flag and
        ' the dates are copied unchanged.
        strSQL += " IIf(Q_データ管理_追加登録分.説明 Is Null,'',Q_データ管理_追加登録分.説明) AS 説明x,"
        strSQL += " IIf(Q_データ管理_追加登録分.保管場所 Is Null,'',Q_データ管理_追加登録分.保管場所) AS 保管場所x,"
        strSQL += " IIf(Q_データ管理_追加登録分.備考 Is Null,'',Q_データ管理_追加登録分.備考) AS 備考x,"

        strSQL += " Q_データ管理_追加登録分.分類ID01,"
        strSQL += " Q_データ管理_追加登録分.分類ID02, "
        strSQL += " Q_データ管理_追加登録分.分類ID03,"
        strSQL += " Q_データ管理_追加登録分.分類ID04,"
        strSQL += " Q_データ管理_追加登録分.分類ID05, "
        strSQL += " IIf(Q_データ管理_追加登録分.グループ01 Is Null,'',Q_データ管理_追加登録分.グループ01) AS グループ01x,"
        strSQL += " IIf(Q_データ管理_追加登録分.グループ02 Is Null,'',Q_データ管理_追加登録分.グループ02) AS グループ02x,"
        strSQL += " IIf(Q_データ管理_追加登録分.グループ03 Is Null,'',Q_データ管理_追加登録分.グループ03) AS グループ03x,"
        strSQL += " IIf(Q_データ管理_追加登録分.グループ04 Is Null,'',Q_データ管理_追加登録分.グループ04) AS グループ04x,"
        strSQL += " IIf(Q_データ管理_追加登録分.グループ05 Is Null,'',Q_データ管理_追加登録分.グループ05) AS グループ05x,"
        strSQL += " IIf(Q_データ管理_追加登録分.グループ Is Null,'',Q_データ管理_追加登録分.グループ) AS グループx,"

        strSQL += " Q_データ管理_追加登録分.追番,"
        strSQL += " Q_データ管理_追加登録分.スキャナー取り込み区分,"
        strSQL += " IIf(Q_データ管理_追加登録分.保管フォルダ Is Null,'',Q_データ管理_追加登録分.保管フォルダ) AS 保管フォルダx,"
        strSQL += " IIf(Q_データ管理_追加登録分.画像縦横 Is Null,'',Q_データ管理_追加登録分.画像縦横) AS 画像縦横x,"
        ' Both dates are copied from the query instead of being set to Now as insertデータ管理 does.
        strSQL += " Q_データ管理_追加登録分.新規作成日,"
        strSQL += " Q_データ管理_追加登録分.更新日"

        strSQL += " FROM Q_データ管理_追加登録分;"

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Try

            objConnection = New OleDbConnection
            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection

            objConnection.Open()

            objCommand.CommandText = strSQL

            'コマンドを実行する
            objCommand.ExecuteNonQuery()

            ' True follows any run without an exception, including one that inserted no rows.
            insertデータ管理_フォルダ一括追加 = True

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then

                objConnection.Close()

            End If
        End Try


    End Function

    '    //////────────────────────────────────────────////////////────////////────////////────////////
    '10\  機      能               : データ管理 (新規追加) TW_データ管理から追加
    '    //////────────────────////////////────////////────////////────////////────////////
    Function insertデータ管理_TW_データ管理から追加() As Boolean

        Dim strSQL As String

        strSQL = "INSERT INTO T_データ管理 ( データ管理ID, データ種類ID, 説明, 保管場所, 備考, 分類ID01, 分類ID02, 分類ID03, 分類ID04, 分類ID05,"
        strSQL += " グループ01, グループ02, グループ03, グループ04, グループ05, グループ, 追番,"
        strSQL += " スキャナー取り込み区分, 保管フォルダ, 画像縦横, 新規作成日, 更新日 )"

        ' The new ID is the sum of two columns from the saved query, with no argument involved.
        ' データ管理IDの最大 200 and データ管理ID 3 give 203.
        strSQL += " SELECT Q_TW_データ管理_追加分.データ管理IDの最大 + Q_TW_データ管理_追加分.データ管理ID,"
        strSQL += " Q_TW_データ管理_追加分.データ種類ID,"
        strSQL += " IIf(Q_TW_データ管理_追加分.説明 Is Null,'',Q_TW_データ管理_追加分.説明) AS 説明x,"
        strSQL += " IIf(Q_TW_データ管理_追加分.保管場所 Is Null,'',Q_TW_データ管理_追加分.保管場所) AS 保管場所x,"
        strSQL += " IIf(Q_TW_データ管理_追加分.備考 Is Null,'',Q_TW_データ管理_追加分.備考) AS 備考x,"

        strSQL += " Q_TW_データ管理_追加分.分類ID01, "
        strSQL += " Q_TW_データ管理_追加分.分類ID02, "
        strSQL += " Q_TW_データ管理_追加分.分類ID03,"
        strSQL += " Q_TW_データ管理_追加分.分類ID04,"
        strSQL += " Q_TW_データ管理_追加分.分類ID05, "
        strSQL += " IIf(Q_TW_データ管理_追加分.グループ01 Is Null,'',Q_TW_データ管理_追加分.グループ01) AS グループ01x,"
        strSQL += " IIf(Q_TW_データ管理_追加分.グループ02 Is Null,'',Q_TW_データ管理_追加分.グループ02) AS グループ02x,"
        strSQL += " IIf(Q_TW_データ管理_追加分.グループ03 Is Null,'',Q_TW_データ管理_追加分.グループ03) AS グループ03x,"
        strSQL += " IIf(Q_TW_データ管理_追加分.グループ04 Is Null,'',Q_TW_データ管理_追加分.グループ04) AS グループ04x,"
        strSQL += " IIf(Q_TW_データ管理_追加分.グループ05 Is Null,'',Q_TW_データ管理_追加分.グループ05) AS グループ05x,"
        strSQL += " IIf(Q_TW_データ管理_追加分.グループ Is Null,'',Q_TW_データ管理_追加分.グループ) AS グループx,"

        strSQL += " Q_TW_データ管理_追加分.追番,"
        strSQL += " Q_TW_データ管理_追加分.スキャナー取り込み区分,"
        strSQL += " IIf(Q_TW_データ管理_追加分.保管フォルダ Is Null,'',Q_TW_データ管理_追加分.保管フォルダ) AS 保管フォルダx,"
        strSQL += " IIf(Q_TW_データ管理_追加分.画像縦横 Is Null,'',Q_TW_データ管理_追加分.画像縦横) AS 画像縦横x,"

        strSQL += " Q_TW_データ管理_追加分.新規作成日,"
        strSQL += " Q_TW_データ管理_追加分.更新日 "

        strSQL += " FROM Q_TW_データ管理_追加分;"

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Try

            objConnection = New OleDbConnection
            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection

            objConnection.Open()

            objCommand.CommandText = strSQL

            'コマンドを実行する
            objCommand.ExecuteNonQuery()

            ' As with the folder import, True depends only on the absence of an exception, not on
            ' how many rows were added.
            insertデータ管理_TW_データ管理から追加 = True

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then

                objConnection.Close()

            End If
        End Try


    End Function


    '    //////────────────────────────────────────────////////////────////////────////////────////////
    '10\  機      能               : データ管理用 コード譜 (更新)
    '    //////────────────────////////////────////////────////////────////////────////////
    Function updateデータ管理_コード譜() As Boolean

        Dim L_SQL As String

        L_SQL = "UPDATE T_データ管理 SET "

        ' Only 説明 and text items 01, 02 and 11 change. 更新日 and every other column are left as
        ' stored.
        L_SQL += "説明=@説明, "
        L_SQL += "文字項目01=@文字項目01, "
        L_SQL += "文字項目02=@文字項目02, "
        L_SQL += "文字項目11=@文字項目11 "
        L_SQL += "WHERE データ管理ID=@データ管理ID"

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Try

            Dim rtn As Integer

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection

            objConnection.Open()

            objCommand.CommandText = L_SQL

            objCommand.Parameters.Add(New OleDbParameter("@説明", OleDbType.Char))
            ' pstr説明 is the guarded property, so an empty value assigned earlier has already been
            ' refused and the previous text is what gets written.
            objCommand.Parameters("@説明").Value = Me.pstr説明

            objCommand.Parameters.Add(New OleDbParameter("@文字項目01", OleDbType.Char))
            objCommand.Parameters("@文字項目01").Value = Me.pstr文字項目01

            objCommand.Parameters.Add(New OleDbParameter("@文字項目02", OleDbType.Char))
            objCommand.Parameters("@文字項目02").Value = Me.pstr文字項目02

            objCommand.Parameters.Add(New OleDbParameter("@文字項目11", OleDbType.Char))
            objCommand.Parameters("@文字項目11").Value = Me.pstr文字項目11

            objCommand.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            objCommand.Parameters("@データ管理ID").Value = vintデータ管理ID

            'コマンドを実行する
            rtn = 0
            rtn = objCommand.ExecuteNonQuery()

            If rtn > 0 Then
                updateデータ管理_コード譜 = True
                Exit Function
            Else
                '更新結果が0件(更新対象のレコードがない場合）
                Call GS_ERRMSG("updateデータ管理_コード譜", "T_データ管理が更新出来ませんでした。")
                updateデータ管理_コード譜 = False
                Exit Function
            End If


        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try


    End Function

    '    //////────────────────────────────────────────////////////────////////────////////────////////
    '10\  機      能               : データ管理 (更新)個別、画像種類変更　4->5などの変換
    '11\  機能説明                 : File数と登録数が異なるファイルの対策
    '    //////────────────────////////////────////////────////////────////////────////////
    Function updateデータ管理_画像縦横() As Boolean

        Dim L_SQL As String

        L_SQL = "UPDATE T_データ管理 SET "
        ' Only 画像縦横 is written for this object's ID, so no other column is disturbed.
        L_SQL += "画像縦横=@画像縦横 "
        L_SQL += "WHERE データ管理ID=@データ管理ID"

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Try

            Dim rtn As Integer

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection

            objConnection.Open()

            objCommand.CommandText = L_SQL

            objCommand.Parameters.Add(New OleDbParameter("@画像縦横", OleDbType.Char))
            ' The property stores "" when given Nothing, so this update can set the column to
            ' empty text.
            objCommand.Parameters("@画像縦横").Value = Me.pstr画像縦横

            objCommand.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            objCommand.Parameters("@データ管理ID").Value = vintデータ管理ID

            'コマンドを実行する
            rtn = 0
            rtn = objCommand.ExecuteNonQuery()

            If rtn > 0 Then
                updateデータ管理_画像縦横 = True
                Exit Function
            Else
                '更新結果が0件(更新対象のレコードがない場合）
                Call GS_ERRMSG("updateデータ管理_画像縦横", "T_データ管理が更新出来ませんでした。")
                updateデータ管理_画像縦横 = False
                Exit Function
            End If


        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function


    '    //////────────────────────────────────────────////////────////────////////────////////────////////
    '10\  機      能               : データ管理 更新
    '11\  機能説明                 : updateデータ管理
    '    //////────────────────////////────////────////////────////////────////////────////////
    Function updateデータ管理_全項目() As Boolean

        Dim L_SQL As String

        ' This statement writes all 59 data columns: the type, the three descriptive texts, five
        ' classification IDs, six groups, 追番, the three scan columns, and 20 text, 10 numeric and
        ' 10 check items. It does not set 更新日.
        L_SQL = "UPDATE T_データ管理 SET "

        L_SQL += "データ種類ID=@データ種類ID, "

        L_SQL += "説明=@説明, "
        L_SQL += "保管場所=@保管場所, "
        L_SQL += "備考=@備考, "

        L_SQL += "分類ID01=@分類ID01, "
        L_SQL += "分類ID02=@分類ID02, "
        L_SQL += "分類ID03=@分類ID03, "
        L_SQL += "分類ID04=@分類ID04, "
        L_SQL += "分類ID05=@分類ID05, "

        L_SQL += "グループ01=@グループ01, "
        L_SQL += "グループ02=@グループ02, "
        L_SQL += "グループ03=@グループ03, "
        L_SQL += "グループ04=@グループ04, "
        L_SQL += "グループ05=@グループ05, "
        ' グループ comes after グループ05 here, and its Add call is placed after グループ05 as well, keeping
        ' the positions aligned.
        L_SQL += "グループ=@グループ, "

        L_SQL += "追番=@追番, "

        L_SQL += "スキャナー取り込み区分=@スキャナー取り込み区分, "
        L_SQL += "保管フォルダ=@保管フォルダ, "
        L_SQL += "画像縦横=@画像縦横, "

        L_SQL += "文字項目01=@文字項目01, "
        L_SQL += "文字項目02=@文字項目02, "
        L_SQL += "文字項目03=@文字項目03, "
        L_SQL += "文字項目04=@文字項目04, "
        L_SQL += "文字項目05=@文字項目05, "
        L_SQL += "文字項目06=@文字項目06, "
        L_SQL += "文字項目07=@文字項目07, "
        L_SQL += "文字項目08=@文字項目08, "
        L_SQL += "文字項目09=@文字項目09, "
        L_SQL += "文字項目10=@文字項目10, "
        L_SQL += "文字項目11=@文字項目11, "
        L_SQL += "文字項目12=@文字項目12, "
        L_SQL += "文字項目13=@文字項目13, "
        L_SQL += "文字項目14=@文字項目14, "
        L_SQL += "文字項目15=@文字項目15, "
        L_SQL += "文字項目16=@文字項目16, "
        L_SQL += "文字項目17=@文字項目17, "
        L_SQL += "文字項目18=@文字項目18, "
        L_SQL += "文字項目19=@文字項目19, "
        L_SQL += "文字項目20=@文字項目20, "

        L_SQL += "数字項目01=@数字項目01, "
        L_SQL += "数字項目02=@数字項目02, "
        L_SQL += "数字項目03=@数字項目03, "
        L_SQL += "数字項目04=@数字項目04, "
        L_SQL += "数字項目05=@数字項目05, "
        L_SQL += "数字項目06=@数字項目06, "
        L_SQL += "数字項目07=@数字項目07, "
        L_SQL += "数字項目08=@数字項目08, "
        L_SQL += "数字項目09=@数字項目09, "
        L_SQL += "数字項目10=@数字項目10, "

        L_SQL += "チェック項目01=@チェック項目01, "
        L_SQL += "チェック項目02=@チェック項目02, "
        L_SQL += "チェック項目03=@チェック項目03, "
        L_SQL += "チェック項目04=@チェック項目04, "
        L_SQL += "チェック項目05=@チェック項目05, "
        L_SQL += "チェック項目06=@チェック項目06, "
        L_SQL += "チェック項目07=@チェック項目07, "
        L_SQL += "チェック項目08=@チェック項目08, "
        L_SQL += "チェック項目09=@チェック項目09, "
        L_SQL += "チェック項目10=@チェック項目10 "
        L_SQL += "WHERE データ管理ID=@データ管理ID"

        Dim objConnection As OleDbConnection
        objConnection = New OleDbConnection

        Dim objCommand As OleDbCommand
        objCommand = New OleDbCommand

        Try

            Dim rtn As Integer

            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection

            objConnection.Open()

            objCommand.CommandText = L_SQL

            ' The Add calls below follow the SET order one for one. Inserting a column requires
            ' inserting its parameter at the same position.
            objCommand.Parameters.Add(New OleDbParameter("@データ種類ID", OleDbType.Integer))
            objCommand.Parameters("@データ種類ID").Value = Me.pintデータ種類ID

            objCommand.Parameters.Add(New OleDbParameter("@説明", OleDbType.Char))
            objCommand.Parameters("@説明").Value = Me.pstr説明

            objCommand.Parameters.Add(New OleDbParameter("@保管場所", OleDbType.Char))
            objCommand.Parameters("@保管場所").Value = Me.pstr保管場所

            objCommand.Parameters.Add(New OleDbParameter("@備考", OleDbType.Char))
            objCommand.Parameters("@備考").Value = Me.pstr備考

            objCommand.Parameters.Add(New OleDbParameter("@分類ID01", OleDbType.Integer))
            objCommand.Parameters("@分類ID01").Value = Me.pint分類ID01

            objCommand.Parameters.Add(New OleDbParameter("@分類ID02", OleDbType.Integer))
            objCommand.Parameters("@分類ID02").Value = Me.pint分類ID02

            objCommand.Parameters.Add(New OleDbParameter("@分類ID03", OleDbType.Integer))
            objCommand.Parameters("@分類ID03").Value = Me.pint分類ID03

            objCommand.Parameters.Add(New OleDbParameter("@分類ID04", OleDbType.Integer))
            objCommand.Parameters("@分類ID04").Value = Me.pint分類ID04

            objCommand.Parameters.Add(New OleDbParameter("@分類ID05", OleDbType.Integer))
            objCommand.Parameters("@分類ID05").Value = Me.pint分類ID05

            objCommand.Parameters.Add(New OleDbParameter("@グループ01", OleDbType.Char))
            objCommand.Parameters("@グループ01").Value = Me.pstrグループ01

            objCommand.Parameters.Add(New OleDbParameter("@グループ02", OleDbType.Char))
            objCommand.Parameters("@グループ02").Value = Me.pstrグループ02

            objCommand.Parameters.Add(New OleDbParameter("@グループ03", OleDbType.Char))
            objCommand.Parameters("@グループ03").Value = Me.pstrグループ03

            objCommand.Parameters.Add(New OleDbParameter("@グループ04", OleDbType.Char))
            objCommand.Parameters("@グループ04").Value = Me.pstrグループ04

            objCommand.Parameters.Add(New OleDbParameter("@グループ05", OleDbType.Char))
            objCommand.Parameters("@グループ05").Value = Me.pstrグループ05

            objCommand.Parameters.Add(New OleDbParameter("@グループ", OleDbType.Char))
            objCommand.Parameters("@グループ").Value = Me.pstrグループ


            objCommand.Parameters.Add(New OleDbParameter("@追番", OleDbType.Integer))
            objCommand.Parameters("@追番").Value = Me.pint追番

            objCommand.Parameters.Add(New OleDbParameter("@スキャナー取り込み区分", OleDbType.Boolean))
            objCommand.Parameters("@スキャナー取り込み区分").Value = Me.pblnスキャナー取り込み区分

            objCommand.Parameters.Add(New OleDbParameter("@保管フォルダ", OleDbType.Char))
            objCommand.Parameters("@保管フォルダ").Value = Me.pstr保管フォルダ

            objCommand.Parameters.Add(New OleDbParameter("@画像縦横", OleDbType.Char))
            objCommand.Parameters("@画像縦横").Value = Me.pstr画像縦横


            objCommand.Parameters.Add(New OleDbParameter("@文字項目01", OleDbType.Char))
            objCommand.Parameters("@文字項目01").Value = Me.pstr文字項目01

            objCommand.Parameters.Add(New OleDbParameter("@文字項目02", OleDbType.Char))
            objCommand.Parameters("@文字項目02").Value = Me.pstr文字項目02

            objCommand.Parameters.Add(New OleDbParameter("@文字項目03", OleDbType.Char))
            objCommand.Parameters("@文字項目03").Value = Me.pstr文字項目03

            objCommand.Parameters.Add(New OleDbParameter("@文字項目04", OleDbType.Char))
            objCommand.Parameters("@文字項目04").Value = Me.pstr文字項目04

            objCommand.Parameters.Add(New OleDbParameter("@文字項目05", OleDbType.Char))
            objCommand.Parameters("@文字項目05").Value = Me.pstr文字項目05

            objCommand.Parameters.Add(New OleDbParameter("@文字項目06", OleDbType.Char))
            objCommand.Parameters("@文字項目06").Value = Me.pstr文字項目06

            objCommand.Parameters.Add(New OleDbParameter("@文字項目07", OleDbType.Char))
            objCommand.Parameters("@文字項目07").Value = Me.pstr文字項目07

            objCommand.Parameters.Add(New OleDbParameter("@文字項目08", OleDbType.Char))
            objCommand.Parameters("@文字項目08").Value = Me.pstr文字項目08

            objCommand.Parameters.Add(New OleDbParameter("@文字項目09", OleDbType.Char))
            objCommand.Parameters("@文字項目09").Value = Me.pstr文字項目09

            objCommand.Parameters.Add(New OleDbParameter("@文字項目10", OleDbType.Char))
            objCommand.Parameters("@文字項目10").Value = Me.pstr文字項目10

            objCommand.Parameters.Add(New OleDbParameter("@文字項目11", OleDbType.Char))
            objCommand.Parameters("@文字項目11").Value = Me.pstr文字項目11

            objCommand.Parameters.Add(New OleDbParameter("@文字項目12", OleDbType.Char))
            objCommand.Parameters("@文字項目12").Value = Me.pstr文字項目12

            objCommand.Parameters.Add(New OleDbParameter("@文字項目13", OleDbType.Char))
            objCommand.Parameters("@文字項目13").Value = Me.pstr文字項目13

            objCommand.Parameters.Add(New OleDbParameter("@文字項目14", OleDbType.Char))
            objCommand.Parameters("@文字項目14").Value = Me.pstr文字項目14

            objCommand.Parameters.Add(New OleDbParameter("@文字項目15", OleDbType.Char))
            objCommand.Parameters("@文字項目15").Value = Me.pstr文字項目15

            objCommand.Parameters.Add(New OleDbParameter("@文字項目16", OleDbType.Char))
            objCommand.Parameters("@文字項目16").Value = Me.pstr文字項目16

            objCommand.Parameters.Add(New OleDbParameter("@文字項目17", OleDbType.Char))
            objCommand.Parameters("@文字項目17").Value = Me.pstr文字項目17

            objCommand.Parameters.Add(New OleDbParameter("@文字項目18", OleDbType.Char))
            objCommand.Parameters("@文字項目18").Value = Me.pstr文字項目18

            objCommand.Parameters.Add(New OleDbParameter("@文字項目19", OleDbType.Char))
            objCommand.Parameters("@文字項目19").Value = Me.pstr文字項目19

            objCommand.Parameters.Add(New OleDbParameter("@文字項目20", OleDbType.Char))
            objCommand.Parameters("@文字項目20").Value = Me.pstr文字項目20


            ' The ten numeric items are passed with OleDbType.Decimal in this method, carrying the
            ' Integer field values.
            objCommand.Parameters.Add(New OleDbParameter("@数字項目01", OleDbType.Decimal))
            objCommand.Parameters("@数字項目01").Value = Me.pint数字項目01

            objCommand.Parameters.Add(New OleDbParameter("@数字項目02", OleDbType.Decimal))
            objCommand.Parameters("@数字項目02").Value = Me.pint数字項目02

            objCommand.Parameters.Add(New OleDbParameter("@数字項目03", OleDbType.Decimal))
            objCommand.Parameters("@数字項目03").Value = Me.pint数字項目03

            objCommand.Parameters.Add(New OleDbParameter("@数字項目04", OleDbType.Decimal))
            objCommand.Parameters("@数字項目04").Value = Me.pint数字項目04

            objCommand.Parameters.Add(New OleDbParameter("@数字項目05", OleDbType.Decimal))
            objCommand.Parameters("@数字項目05").Value = Me.pint数字項目05

            objCommand.Parameters.Add(New OleDbParameter("@数字項目06", OleDbType.Decimal))
            objCommand.Parameters("@数字項目06").Value = Me.pint数字項目06

            objCommand.Parameters.Add(New OleDbParameter("@数字項目07", OleDbType.Decimal))
            objCommand.Parameters("@数字項目07").Value = Me.pint数字項目07

            objCommand.Parameters.Add(New OleDbParameter("@数字項目08", OleDbType.Decimal))
            objCommand.Parameters("@数字項目08").Value = Me.pint数字項目08

            objCommand.Parameters.Add(New OleDbParameter("@数字項目09", OleDbType.Decimal))
            objCommand.Parameters("@数字項目09").Value = Me.pint数字項目09

            objCommand.Parameters.Add(New OleDbParameter("@数字項目10", OleDbType.Decimal))
            objCommand.Parameters("@数字項目10").Value = Me.pint数字項目10


            ' The ten flags are passed as OleDbType.Boolean in SET order, straight from the
            ' fields.
            objCommand.Parameters.Add(New OleDbParameter("@チェック項目01", OleDbType.Boolean))
            objCommand.Parameters("@チェック項目01").Value = Me.pblnチェック項目01

            objCommand.Parameters.Add(New OleDbParameter("@チェック項目02", OleDbType.Boolean))
            objCommand.Parameters("@チェック項目02").Value = Me.pblnチェック項目02

            objCommand.Parameters.Add(New OleDbParameter("@チェック項目03", OleDbType.Boolean))
            objCommand.Parameters("@チェック項目03").Value = Me.pblnチェック項目03

            objCommand.Parameters.Add(New OleDbParameter("@チェック項目04", OleDbType.Boolean))
            objCommand.Parameters("@チェック項目04").Value = Me.pblnチェック項目04

            objCommand.Parameters.Add(New OleDbParameter("@チェック項目05", OleDbType.Boolean))
            objCommand.Parameters("@チェック項目05").Value = Me.pblnチェック項目05

            objCommand.Parameters.Add(New OleDbParameter("@チェック項目06", OleDbType.Boolean))
            objCommand.Parameters("@チェック項目06").Value = Me.pblnチェック項目06

            objCommand.Parameters.Add(New OleDbParameter("@チェック項目07", OleDbType.Boolean))
            objCommand.Parameters("@チェック項目07").Value = Me.pblnチェック項目07

            objCommand.Parameters.Add(New OleDbParameter("@チェック項目08", OleDbType.Boolean))
            objCommand.Parameters("@チェック項目08").Value = Me.pblnチェック項目08

            objCommand.Parameters.Add(New OleDbParameter("@チェック項目09", OleDbType.Boolean))
            objCommand.Parameters("@チェック項目09").Value = Me.pblnチェック項目09

            objCommand.Parameters.Add(New OleDbParameter("@チェック項目10", OleDbType.Boolean))
            objCommand.Parameters("@チェック項目10").Value = Me.pblnチェック項目10

            objCommand.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            ' The key is added last, matching the single WHERE placeholder at the end of the
            ' statement.
            objCommand.Parameters("@データ管理ID").Value = vintデータ管理ID

            'コマンドを実行する
            rtn = 0
            rtn = objCommand.ExecuteNonQuery()

            ' Zero rows means no record had this ID. GS_ERRMSG reports it and the method returns
            ' False.
            If rtn > 0 Then
                updateデータ管理_全項目 = True
                Exit Function
            Else
                '更新結果が0件(更新対象のレコードがない場合）
                Call GS_ERRMSG("updateデータ管理_全項目", "T_データ管理が更新出来ませんでした。")
                updateデータ管理_全項目 = False
                Exit Function
            End If


        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function


End Class

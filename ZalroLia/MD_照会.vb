''' <summary>
''' Holds shared state and helpers used around icon image lists, next-ID lookups, existence and name
''' checks, and bulk updates of the T_データ管理 group columns. Each routine creates its own data-class
''' object, sets its properties, and calls one or more of its methods. It then turns the Boolean or
''' count result into "OK"/"ERR", "有"/"無", a description, an ID or a filled image list.
''' GS_照会_アイコン設定_Ctrl sets the icon folder globals from the startup folder, and the master icon
''' routines read those globals, so within this module it has to run before them. Every routine
''' catches its own exceptions, restores the cursor through GS_Cursors_Default and shows the message
''' in a box, so the exception does not reach the caller.
''' </summary>
Module MD_照会
    ' ****************************
    '   照会画面・G変数宣言
    '       戻り値
    ' ****************************
    Public G_W_アイコンファイル(1000) As String ' アイコンファイル
    ''' <summary>
    ''' Each icon-loading routine here resets this to 0 before its load loop.
    ''' </summary>
    Public G_W_アイコンファイル_CNT As Integer ' アイコンファイル_数
    ''' <summary>
    ''' Declared with an upper bound of 1000, so it has 1001 slots, indexes 0 to 1000, the same as
    ''' G_W_アイコンファイル.
    ''' </summary>
    Public G_W_データ種類_アイコンファイル(1000) As String ' データ種類_アイコンファイル
    Public G_W_データ種類_アイコンファイル_CNT As Integer ' データ種類_アイコンファイル_数
    ''' <summary>
    ''' GS_照会_アイコン設定_Ctrl sets this to the ImageList index of the error icon; if no file name
    ''' matches, it keeps whatever value it had before.
    ''' </summary>
    Public G_Idx_Err As Integer ' アイコン インデック
    Public G_Idx_ErrO As Integer 'アイコン インデック
    '------------------------------------
    Public G_WK_アイコンID As Integer ' アイコンID
    '================================================================================================
    '   名前    : GF_データ管理_クループ変換_臨時
    '   機能    : 照会画面 グループ01～05 NULL変換処理
    '   戻り値  : OK or ERR
    '   備考    : T_データ管理 クループ変換処理
    '================================================================================================
    Function GF_データ管理_クループ変換_臨時() As String
        ' ----------
        '   初期処理
        ' ----------
        Dim cT_データ管理 As New clsT_データ管理(99999999)
        Dim dt As New DataTable
        Dim strSQL As String
        Dim I_Result As Boolean
        Try
            ' --------------------------
            '   データ管理_変換 更新処理
            ' --------------------------
            ' ----------------------
            '   グループ01 変換処理
            ' ----------------------
            strSQL = "UPDATE T_データ管理 SET グループ01='' WHERE グループ01 is null"
            ' Each of the five statements turns Null in one group column into an empty string, so
            ' later reads of グループ01 to 05 see '' instead of Null; they run in order from 01 to 05.
            I_Result = cT_データ管理.updateデータ管理_変換(strSQL)
            ' The result becomes "OK" as soon as any update reports True, and later successes only
            ' reassign it; if none reports True, no value is assigned and the String result is
            ' Nothing.
            If I_Result = True Then
                GF_データ管理_クループ変換_臨時 = "OK"
            End If
            ' ----------------------
            '   グループ02 変換処理
            ' ----------------------
            strSQL = "UPDATE T_データ管理 SET グループ02='' WHERE グループ02 is null"
            I_Result = cT_データ管理.updateデータ管理_変換(strSQL)
            If I_Result = True Then
                GF_データ管理_クループ変換_臨時 = "OK"
            End If
            ' ----------------------
            '   グループ03 変換処理
            ' ----------------------
            strSQL = "UPDATE T_データ管理 SET グループ03='' WHERE グループ03 is null"
            I_Result = cT_データ管理.updateデータ管理_変換(strSQL)
            If I_Result = True Then
                GF_データ管理_クループ変換_臨時 = "OK"
            End If
            ' ----------------------
            '   グループ04 変換処理
            ' ----------------------
            strSQL = "UPDATE T_データ管理 SET グループ04='' WHERE グループ04 is null"
            I_Result = cT_データ管理.updateデータ管理_変換(strSQL)
            If I_Result = True Then
                GF_データ管理_クループ変換_臨時 = "OK"
            End If
            ' ----------------------
            '   グループ05 変換処理
            ' ----------------------
            strSQL = "UPDATE T_データ管理 SET グループ05='' WHERE グループ05 is null"
            I_Result = cT_データ管理.updateデータ管理_変換(strSQL)
            If I_Result = True Then
                GF_データ管理_クループ変換_臨時 = "OK"
            End If
            ' ------------
            ' エラー処理
            ' ------------
        Catch ex As Exception
            ' An exception skips the remaining column updates and makes the result "ERR".
            GF_データ管理_クループ変換_臨時 = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_データ管理_クループ変換_臨時", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    '================================================================================================
    '   名前    : GS_アイコンファイル_作成
    '   機能    : 照会画面 アイコンファイル作成
    '   戻り値  : 
    '   備考    : 
    '================================================================================================
    Sub GS_アイコンファイル_作成()
        ' ----------
        '   初期処理
        ' ----------
        Dim cT_T_アイコン As New clsT_アイコン(9999999)
        Dim dt As New DataTable
        Dim strSQL As String
        Dim I_Result As Boolean
        Try
            ' --------------------
            '   T_Icon 初期化処理
            ' --------------------
            I_Result = cT_T_アイコン.deleteAllT_アイコン ' T_アイコン 全件 削除処理
            If I_Result = True Then
            End If
            ' ------------------------------------
            '   T_Icon 分類_アイコン_insert 更新処理
            ' ------------------------------------
            strSQL = "INSERT INTO T_アイコン ( アイコンファイル, アイコンファイル_クリック後 )"
            strSQL = strSQL & " SELECT Q_T_分類_アイコン.アイコンファイル, Q_T_分類_アイコン.アイコンファイル_クリック後"
            strSQL = strSQL & " FROM Q_T_分類_アイコン;"
            ' Rows come from Q_T_分類_アイコン first and then from Q_T_データ種類_アイコン, so the table holds
            ' both sets of file pairs. The Boolean results are not acted on, and only an exception
            ' halts the sequence, which can leave the table emptied or only partly refilled.
            I_Result = cT_T_アイコン.AddT_アイコン(strSQL)
            If I_Result = True Then
            End If
            ' ---------------------------------------------
            '   T_Icon データ種類_アイコン_insert 更新処理
            ' ---------------------------------------------
            strSQL = "INSERT INTO T_アイコン ( アイコンファイル, アイコンファイル_クリック後 )"
            strSQL = strSQL & " SELECT Q_T_データ種類_アイコン.アイコンファイル, Q_T_データ種類_アイコン.アイコンファイル_クリック後"
            strSQL = strSQL & " FROM Q_T_データ種類_アイコン;"
            I_Result = cT_T_アイコン.AddT_アイコン(strSQL)
            If I_Result = True Then
            End If
            ' ------------
            ' エラー処理
            ' ------------
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_アイコンファイル_作成", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '================================================================================================
    '   名前    : GS_照会_アイコン設定_Ctrl
    '   機能    : 照会画面 ツリー ImageList1 設定処理
    '   戻り値  : 
    '   備考    : 
    '================================================================================================
    Sub GS_照会_アイコン設定_Ctrl()
        ' ----------
        '   初期処理
        ' ----------
        Dim cQ_アイコン As New cls照会(999999)
        Dim dt1 As New DataTable
        Dim dt2 As New DataTable
        Dim I_Result As Boolean
        Dim iX As Integer
        Dim strSQL As String
        Dim img As Image
        Try
            ' Within this module these three folder paths are assigned only here. GS_マスター_アイコン設定
            ' and GS_マスター_アイコン設定_選択用 read them, so this routine has to have run before those.
            G_アイコンフォルダ = Application.StartupPath & "\ICON"
            G_アイコンフォルダ_L = Application.StartupPath & "\ICON_L"
            G_アイコンフォルダPROG = Application.StartupPath & "\ICON_PG"
            ' ------------------------------------------------------
            '   照会画面 ツリー ImageList1 設定処理 アイコンイメージ設定
            ' ------------------------------------------------------
            F_照会_Tree_ImageList1.Images.Clear()
            ' If the lookup reports False, the list stays empty and G_Idx_Err keeps its earlier
            ' value.
            I_Result = cQ_アイコン.getListQ_アイコン(dt1, "Q_アイコン")
            If I_Result = True Then
                G_W_アイコンファイル_CNT = 0
                Dim I_P As Integer = 0
                ' Runs while I_P is below the row count, so an empty result adds no images and
                ' leaves the list cleared.
                While (dt1.Rows.Count >= (I_P + 1))
                    ' The file is read through System.IO (MONO_IOMAP maps its backslashes, GDI+ does
                    ' not), so it is not kept open. A missing or unreadable file throws, which leaves
                    ' the images added so far in the list.
                    img = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(G_アイコンフォルダ & "\" & dt1.Rows(I_P).Item("アイコンファイル"))))
                    ' Mid from position 5 drops the first four characters of the file name, so a
                    ' name whose remainder is exactly 保管場所Err.bmp marks the error icon. I_P is
                    ' read before the increment and the image is added after it, so the stored
                    ' value equals the index that image gets; for example, the third row gives 2.
                    If Mid(dt1.Rows(I_P).Item("アイコンファイル"), 5, Len(dt1.Rows(I_P).Item("アイコンファイル")) - 4) = "保管場所Err.bmp" Then ' アイコン エラー インデック
                        G_Idx_Err = I_P
                    End If
                    I_P = I_P + 1
                    F_照会_Tree_ImageList1.Images.Add(img) ' ツリー アイコン イメージ 追加
                End While
                '------------------------
            End If
            iX = 0
            ' ------------
            ' エラー処理
            ' ------------
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_照会_アイコン設定_Ctrl", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '================================================================================================
    '   名前    : GF_データ管理_MaxID
    '   機能    : 照会画面 データ管理検索処理
    '   戻り値  : データ管理_MaxID
    '   備考    : 
    '================================================================================================
    Function GF_データ管理_MaxID() As Long
        ' ----------
        '   初期処理
        ' ----------
        Dim cT_データ管理 As New clsT_データ管理(999999)
        Dim dt As New DataTable
        Dim bl_Rst As Boolean
        Dim L_データ管理ID As Long
        Try
            L_データ管理ID = 0
            ' 0 is the result whenever the lookup reports False or an exception is caught.
            GF_データ管理_MaxID = 0
            bl_Rst = cT_データ管理.getデータ管理_MaxID(dt) ' データ管理_MaxID 取得処理
            If bl_Rst = True Then
                ' Next free ID is the current maximum plus one, e.g. a maximum of 41 gives 42,
                ' and 1 on an empty table (the maximum is Null there).
                ' The code reads Rows(0), so the lookup must return at least one row when it
                ' reports True.
                L_データ管理ID = Val(dt.Rows(0).Item("データ管理_MaxID").ToString) + 1 ' データ管理_MaxID設定処理
                GF_データ管理_MaxID = L_データ管理ID
            End If
            Exit Function
            ' ------------
            ' エラー処理
            ' ------------
        Catch ex As Exception
            GF_データ管理_MaxID = 0
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_データ管理_MaxID", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    '================================================================================================
    '   名前    : GF_分類_MaxID
    '   機能    : 照会画面 分類名検索処理
    '   戻り値  : 分類_MaxID
    '   備考    : 
    '================================================================================================
    Public Function GF_分類_MaxID() As Long
        ' ----------
        '   初期処理
        ' ----------
        Dim cT_分類名 As New clsT_分類名(999999)
        Dim dt As New DataTable
        Dim bl_Rst As Boolean
        Dim L_分類ID As Long
        Try
            L_分類ID = 0
            GF_分類_MaxID = 0
            bl_Rst = cT_分類名.get分類_MaxID(dt) ' 分類_MaxID 取得処理
            If bl_Rst = True Then
                ' The column value is added to directly, not passed through Val as in
                ' GF_データ管理_MaxID, which makes this a late-bound Object addition; for example, a
                ' maximum of 7 gives 8. Rows(0) is read, so a True result needs at least one row.
                L_分類ID = dt.Rows(0).Item("分類_MaxID") + 1 ' 分類_MaxID設定処理
                GF_分類_MaxID = L_分類ID
            End If
            Exit Function
            ' ------------
            ' エラー処理
            ' ------------
        Catch ex As Exception
            GF_分類_MaxID = 0
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_分類_MaxID", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    '================================================================================================
    '   名前    : GF_データ種類_MaxID
    '   機能    : 照会画面 データ種類検索処理
    '   戻り値  : データ種類_MaxID
    '   備考    : 
    '================================================================================================
    Public Function GF_データ種類_MaxID() As Long
        ' ----------
        '   初期処理
        ' ----------
        Dim cT_データ種類 As New clsT_データ種類(999999)
        Dim dt As New DataTable
        Dim bl_Rst As Boolean
        Dim L_データ種類ID As Long
        Try
            L_データ種類ID = 0
            GF_データ種類_MaxID = 0
            bl_Rst = cT_データ種類.getデータ種類_MaxID(dt) ' データ種類_MaxID 取得処理
            If bl_Rst = True Then
                ' Follows the same pattern as GF_分類_MaxID: the maximum from the first row plus
                ' one, or 0 when the lookup reports False or throws.
                L_データ種類ID = dt.Rows(0).Item("データ種類_MaxID") + 1 ' データ種類_MaxID設定処理
                GF_データ種類_MaxID = L_データ種類ID
            End If
            Exit Function
            ' ------------
            ' エラー処理
            ' ------------
        Catch ex As Exception
            GF_データ種類_MaxID = 0
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_データ種類_MaxID", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    '================================================================================================
    '   名前    : GF_データ管理_分類ID存在チェック
    '   機能    : 照会画面 分類ID存在チェック処理
    '   戻り値  : true or false
    '   備考    : 
    '================================================================================================
    Public Function GF_データ管理_分類ID存在チェック(L_分類ID As Long) As Boolean
        ' ----------
        '   初期処理
        ' ----------
        Dim cT_データ管理 As New clsT_データ管理(999999)
        Dim dt As New DataTable
        Try

            ' The result is exactly the Boolean from getListデータ管理_分類ID for this 分類ID; the filled
            ' table is not read here.
            GF_データ管理_分類ID存在チェック = cT_データ管理.getListデータ管理_分類ID(dt, L_分類ID)

            Exit Function
            ' ------------
            ' エラー処理
            ' ------------
        Catch ex As Exception
            GF_データ管理_分類ID存在チェック = False
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_データ管理_分類ID存在チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    '================================================================================================
    '   名前    : GF_データ管理_データ種類ID存在チェック
    '   機能    : 照会画面 データ種類ID存在チェック処理
    '   戻り値  : true or false
    '   備考    : 
    '================================================================================================
    Public Function GF_データ管理_データ種類ID存在チェック(L_データ種類ID As Long) As Boolean
        ' ----------
        '   初期処理
        ' ----------
        Dim cT_データ管理 As New clsT_データ管理(999999)
        Dim dt As New DataTable
        Try

            ' As in GF_データ管理_分類ID存在チェック, the data class Boolean is passed straight through, and an
            ' exception also yields False.
            GF_データ管理_データ種類ID存在チェック = cT_データ管理.getListデータ管理_データ種類ID(dt, L_データ種類ID)

            Exit Function
            ' ------------
            ' エラー処理
            ' ------------
        Catch ex As Exception
            GF_データ管理_データ種類ID存在チェック = False
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_データ管理_データ種類ID存在チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    '================================================================================================
    '   名前    : GF_データ管理_クループ設定
    '   機能    : 照会画面 クループ設定処理
    '   戻り値  : 説明 or ""
    '   備考    : 
    '================================================================================================
    Public Function GF_データ管理_クループ設定(L_分類ID01 As Long, L_分類ID02 As Long, L_分類ID03 As Long, L_分類ID04 As Long,
                                         L_分類ID05 As Long, L_データ管理ID As Long, L_説明 As String) As String
        ' ----------
        '   初期処理
        ' ----------
        Dim cT_データ管理 As New clsT_データ管理(L_データ管理ID)
        Dim dt As New DataTable
        Dim strSQL As String
        Dim I As Integer
        Try
            ' Unlike the other routines, the data object here is built with the caller's データ管理ID.
            ' The five 分類IDs and the description are then set as properties before
            ' getListデータ管理_分類ID_説明 runs, which takes only the table as an argument.
            cT_データ管理.pint分類ID01 = L_分類ID01
            cT_データ管理.pint分類ID02 = L_分類ID02
            cT_データ管理.pint分類ID03 = L_分類ID03
            cT_データ管理.pint分類ID04 = L_分類ID04
            cT_データ管理.pint分類ID05 = L_分類ID05
            cT_データ管理.pstr説明 = L_説明
            I = cT_データ管理.getListデータ管理_分類ID_説明(dt)
            ' A positive result echoes the given description back; for example, 3 returns L_説明. 0
            ' or less returns "", and so does an exception.
            If I > 0 Then
                GF_データ管理_クループ設定 = L_説明
            Else
                GF_データ管理_クループ設定 = ""
            End If
            Exit Function
            ' ------------
            ' エラー処理
            ' ------------
        Catch ex As Exception
            GF_データ管理_クループ設定 = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_データ管理_クループ設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    '================================================================================================
    '   名前    : GF_データ管理_クループ更新
    '   機能    : 照会画面 クループデータ管理更新処理
    '   戻り値  : 
    '   備考    : 
    '================================================================================================
    Public Function GF_データ管理_クループ更新(L_分類ID01 As Long, L_分類ID02 As Long, L_分類ID03 As Long, L_分類ID04 As Long,
                                        L_分類ID05 As Long, L_説明 As String, L_グループ As String) As String
        ' ----------
        '   初期処理
        ' ----------
        Dim cT_データ管理 As New clsT_データ管理(99999999)
        Dim dt As New DataTable
        Dim strSQL As String
        Try

            ' updateデータ管理_グループ takes no arguments, so everything it uses, including L_グループ, has to
            ' be set as properties on the object first.
            cT_データ管理.pint分類ID01 = L_分類ID01
            cT_データ管理.pint分類ID02 = L_分類ID02
            cT_データ管理.pint分類ID03 = L_分類ID03
            cT_データ管理.pint分類ID04 = L_分類ID04
            cT_データ管理.pint分類ID05 = L_分類ID05
            cT_データ管理.pstr説明 = L_説明
            cT_データ管理.pstrグループ = L_グループ
            ' True gives "OK" and an exception gives "ERR". False leaves the String result
            ' unassigned, so the caller gets Nothing.
            If cT_データ管理.updateデータ管理_グループ Then
                GF_データ管理_クループ更新 = "OK"
            End If
            Exit Function
            ' ------------
            ' エラー処理
            ' ------------
        Catch ex As Exception
            GF_データ管理_クループ更新 = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_データ管理_クループ更新", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    '================================================================================================
    '   名前    : GS_マスター_アイコン設定
    '   機能    : マスター画面 ImageList1 設定処理
    '   戻り値  : 
    '   備考    : 
    '================================================================================================
    Sub GS_マスター_アイコン設定(L_ImageList1 As Object, L_ImageList1_L As Object)
        ' ----------
        '   初期処理
        ' ----------
        Dim cQ_アイコン As New cls照会(999999)
        Dim dt1 As New DataTable
        Dim dt2 As New DataTable
        Dim I_Result As Boolean
        Dim iX As Integer
        Dim strSQL As String
        Dim img As Image
        Try
            ' ------------------------------------------------------
            '   照会画面 ツリー ImageList1 設定処理 アイコンイメージ設定
            ' ------------------------------------------------------
            L_ImageList1.Images.Clear()
            L_ImageList1_L.Images.Clear()
            I_Result = cQ_アイコン.getListQ_アイコン(dt1, "Q_アイコン")
            If I_Result = True Then
                G_W_アイコンファイル_CNT = 0
                Dim I_P As Integer = 0
                While (dt1.Rows.Count >= (I_P + 1))
                    ' Files are read from G_アイコンフォルダ, which GS_照会_アイコン設定_Ctrl sets. As in that
                    ' routine, each file is read fully into memory before it is decoded.
                    img = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(G_アイコンフォルダ & "\" & dt1.Rows(I_P).Item("アイコンファイル"))))
                    I_P = I_P + 1
                    L_ImageList1.Images.Add(img) ' アイコン イメージ 追加
                End While
                '------------------------
            End If
            ' The query is fetched again, and the file names are loaded from G_アイコンフォルダ_L into the
            ' second list. Given the query returns the same rows both times, index n in each list
            ' comes from the same file name in the two folders.
            I_Result = cQ_アイコン.getListQ_アイコン(dt1, "Q_アイコン")
            If I_Result = True Then
                G_W_アイコンファイル_CNT = 0
                Dim I_P As Integer = 0
                While (dt1.Rows.Count >= (I_P + 1))
                    img = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(G_アイコンフォルダ_L & "\" & dt1.Rows(I_P).Item("アイコンファイル"))))
                    I_P = I_P + 1
                    L_ImageList1_L.Images.Add(img) ' アイコン イメージ 追加
                End While
                '------------------------
            End If
            iX = 0
            ' ------------
            ' エラー処理
            ' ------------
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_マスター_アイコン設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '================================================================================================
    '   名前    : GS_マスター_アイコン設定_選択用
    '   機能    : マスター画面 ImageList1 設定処理 選択用
    '   戻り値  : 
    '   備考    : 
    '================================================================================================
    Sub GS_マスター_アイコン設定_選択用(L_ImageList1_L As Object)
        ' ----------
        '   初期処理
        ' ----------
        Dim cQ_アイコン As New cls照会(999999)
        Dim dt1 As New DataTable
        Dim dt2 As New DataTable
        Dim I_Result As Boolean
        Dim iX As Integer
        Dim strSQL As String
        Dim img As Image
        Try
            ' ------------------------------------------------------
            '   照会画面 ツリー ImageList1 設定処理 アイコンイメージ設定
            ' ------------------------------------------------------
            L_ImageList1_L.Images.Clear()
            ' Works like the second half of GS_マスター_アイコン設定: only the G_アイコンフォルダ_L images are
            ' loaded, in query order, into the one list passed in.
            I_Result = cQ_アイコン.getListQ_アイコン(dt1, "Q_アイコン")
            If I_Result = True Then
                G_W_アイコンファイル_CNT = 0
                Dim I_P As Integer = 0
                While (dt1.Rows.Count >= (I_P + 1))
                    img = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(G_アイコンフォルダ_L & "\" & dt1.Rows(I_P).Item("アイコンファイル"))))
                    I_P = I_P + 1
                    L_ImageList1_L.Images.Add(img) ' アイコン イメージ 追加
                End While
                '------------------------
            End If
            iX = 0
            ' ------------
            ' エラー処理
            ' ------------
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_マスター_アイコン設定_選択用", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '================================================================================================
    '   名前    : GF_分類名_分類名検索
    '   機能    : 照会画面 分類選択 分類名No1 分類名1検索処理
    '   戻り値  : 
    '   備考    : 
    '================================================================================================
    Function GF_分類名_分類名検索(L_分類ID As Integer, L_分類名 As String) As String
        ' ----------
        '   初期処理
        ' ----------
        Dim cM_分類名 As New clsT_分類名(999999)
        Dim dt As New DataTable
        Dim bl_Rst As Boolean
        Try
            ' ---------------------------
            '  分類名検索 リスト取得処理
            ' ---------------------------
            cM_分類名.pstr分類名 = L_分類名
            bl_Rst = cM_分類名.getList分類名_分類名検索(dt, L_分類ID)
            If bl_Rst = True Then
                GF_分類名_分類名検索 = "有"
            Else
                GF_分類名_分類名検索 = "無"
            End If
            ' ------------
            ' エラー処理
            ' ------------
        Catch ex As Exception
            ' No value is assigned on an exception, so the result is then Nothing rather than
            ' either marker.
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_分類名_分類名検索", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    '================================================================================================
    '   名前    : GF_データ種類_データ種類検索
    '   機能    : 照会画面 データ種類検索処理
    '   戻り値  : 
    '   備考    : 
    '================================================================================================
    Function GF_データ種類_データ種類検索(L_データ種類ID As Integer, L_データ種類 As String) As String
        ' ----------
        '   初期処理
        ' ----------
        Dim cM_データ種類 As New clsT_データ種類(999999)
        Dim dt As New DataTable
        Dim bl_Rst As Boolean
        Try
            ' ------------------------------
            '  データ種類検索 リスト取得処理
            ' ------------------------------
            cM_データ種類.pstrデータ種類 = L_データ種類
            bl_Rst = cM_データ種類.getListデータ種類_データ種類検索(dt, L_データ種類ID)
            If bl_Rst = True Then
                GF_データ種類_データ種類検索 = "有"
            Else
                GF_データ種類_データ種類検索 = "無"
            End If
            ' ------------
            ' エラー処理
            ' ------------
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_データ種類_データ種類名検索", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
End Module

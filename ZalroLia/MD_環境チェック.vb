''' <summary>
''' Checks at startup that the configured folders and database files exist, and that the linked
''' tables of the manager database point at the expected files. GF_環境設定_入力チェック tests whether folders
''' and files are present through GF_ファイル_フォルダ_チェック. GF_LINKTABLE_CHK first calls LINKTABLE, which
''' fills WK_LINK with the distinct link targets and LINK_CNT with their count, and then compares
''' each target against the configured paths. WK_LINK and LINK_CNT are shared module state, so
''' LINKTABLE must run before the list is read. Both checks return "OK" or "ERR", and an exception
''' is shown in a message box and turns the result into "ERR".
''' </summary>
Module MD_環境チェック

    Dim TB_CNT As Integer

    Public WK_TABLE(200) As String
    ''' <summary>
    ''' Holds the distinct linked-database paths from index 1 up to LINK_CNT; the code here never
    ''' uses slot 0.
    ''' </summary>
    Public WK_LINK(200) As String
    ''' <summary>
    ''' Number of entries filled in WK_LINK; LINKTABLE sets it to -1 when reading the database
    ''' fails.
    ''' </summary>
    Dim LINK_CNT As Integer
    ''' <summary>
    ''' DAO engine shared by every LINKTABLE call to open the database.
    ''' </summary>
    Dim dbE As New DAO.DBEngine
    '----------------------------------------------------------------------------
    '   起動時の環境設定チェック
    '
    '   内容説明
    '       (1） 環境情報がセットされている事
    '             ・バックアップフォルダに存在するフォルダ名であれば可能
    '             ・メインフォルダに存在するフォルダ名で
    '                       QUAVORO-ManagerDB.mdbが存在する
    '                       QUAVORO-ManagerMA.mdbが存在する
    '   いずれかに該当がない場合は「環境設定を行って下さい」
    '       (2)  データベースが呼び出し可能な事
    '       (3)  リンクデータベースが存在する事
    '       (4)  リンクデータベースが正常である事
    '                       QUAVORO-Manager.mdb
    '   いずれかに該当がない場合はエラーメッセージをだし
    '   「データベースの呼び出しに失敗しました」ＯＫをクリックすると終了する
    '----------------------------------------------------------------------------
    Public Function GF_環境設定_入力チェック() As String
        Try
            ' Starts as "OK" and is only ever overwritten with "ERR", so a failing check in any of
            ' the three blocks below decides the result, and nothing reports which check failed.
            GF_環境設定_入力チェック = "OK"

            '   フォルダ名等の存在チェック（バックアップフォルダ）
            Select Case True
                ' Select Case True takes only the first matching case, so once the value sorts
                ' before a single space, as an unset one does, the folder lookup below is skipped.
                Case G_バックアップフォルダ < " "           '   初期値
CHK_010:
                    GF_環境設定_入力チェック = "ERR"
                Case GF_ファイル_フォルダ_チェック(G_バックアップフォルダ, "フォルダ") = "無"
CHK_020:
                    GF_環境設定_入力チェック = "ERR"
                Case Else
            End Select
            '   フォルダ名等の存在チェック（メインDBフォルダ）
            Select Case True
                Case G_メインDBフォルダ < " "           '   初期値
                    GF_環境設定_入力チェック = "ERR"
                Case GF_ファイル_フォルダ_チェック(G_メインDBフォルダ, "フォルダ") = "無"
                    GF_環境設定_入力チェック = "ERR"
                ' Order matters here: the file checks run only after the folder itself is found,
                ' and the first missing item ends this block.
                Case GF_ファイル_フォルダ_チェック(G_メインDBフォルダ & "\QUAVORO-ManagerDB.mdb", "データ") = "無"
                    GF_環境設定_入力チェック = "ERR"
                Case GF_ファイル_フォルダ_チェック(G_メインDBフォルダ & "\QUAVORO-ManagerMA.mdb", "データ") = "無"
                    GF_環境設定_入力チェック = "ERR"
                Case GF_ファイル_フォルダ_チェック(G_メインDBフォルダ & "\Data_Photo", "フォルダ") = "無"
                    GF_環境設定_入力チェック = "ERR"
                Case Else
            End Select

            '   フォルダ名等の存在チェック（アプリケーション呼び出しフォルダ）
            Select Case True
                ' These two files and the PDF folder are looked for beside the running executable,
                ' not in the configured folders.
                Case GF_ファイル_フォルダ_チェック(Application.StartupPath & "\QUAVORO-ManagerWK.mdb", "データ") = "無"
                    GF_環境設定_入力チェック = "ERR"
                Case GF_ファイル_フォルダ_チェック(Application.StartupPath & "\QUAVORO-ManagerSB.mde", "データ") = "無"
                    GF_環境設定_入力チェック = "ERR"
                Case GF_ファイル_フォルダ_チェック(Application.StartupPath & "\PDF", "フォルダ") = "無"
                    GF_環境設定_入力チェック = "ERR"
                Case Else
            End Select


            Exit Function
        Catch ex As Exception
            ' Restores the normal cursor before showing the message, in case a wait cursor was
            ' left on.
            Cursor.Current = Cursors.Default
            System.Windows.Forms.MessageBox.Show(ex.Message, "GF_環境設定_入力チェック", _
             MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GF_環境設定_入力チェック = "ERR"
        End Try
    End Function

    '============================================================================
    '■機能        リンクテーブルのチェック
    '============================================================================
    Public Function GF_LINKTABLE_CHK() As String
        Try
            GF_LINKTABLE_CHK = "OK"
            '   メインＤＢのリンク情報の取得　及び　存在チェック
            LINKTABLE("QUAVORO-Manager.mdb")
            ' A count of -1 means LINKTABLE failed and has already shown its message, so the loop
            ' below runs zero times.
            If LINK_CNT < 0 Then
                GF_LINKTABLE_CHK = "ERR"
            End If
            For TB_CNT As Integer = 1 To LINK_CNT
                Debug.Print(WK_LINK(TB_CNT))
                Select Case True
                    ' Existence is tested first, so a missing file gets the missing-file message
                    ' and none of the path comparisons below.
                    Case GF_ファイル_フォルダ_チェック(WK_LINK(TB_CNT), "データ") = "無"
                        GF_LINKTABLE_CHK = "ERR"
                        Call GS_ERRMSG("GF_LINKTABLE_CHK", "データベース " & WK_LINK(TB_CNT) & "がありません。環境設定を行って下さい。")
                    ' Takes the last 21 characters, the length of the file name. A matching name
                    ' must also have the exact expected full path. A missing file is reported as
                    ' missing and its path is not compared.
                    Case Right(WK_LINK(TB_CNT), 21) = "QUAVORO-ManagerDB.mdb"
                        Select Case True
                            Case G_メインDBフォルダ & "\QUAVORO-ManagerDB.mdb" = WK_LINK(TB_CNT)
                            Case Else
                                GF_LINKTABLE_CHK = "ERR"
                                Call GS_ERRMSG("GF_LINKTABLE_CHK", "データベース メインDBが設定されていません。環境設定を行って下さい。")
                        End Select
                    Case Right(WK_LINK(TB_CNT), 21) = "QUAVORO-ManagerWK.mdb"
                        Select Case True
                            Case Application.StartupPath & "\QUAVORO-ManagerWK.mdb" = WK_LINK(TB_CNT)
                            Case Else
                                GF_LINKTABLE_CHK = "ERR"
                                Call GS_ERRMSG("GF_LINKTABLE_CHK", "データベース WORKDBが設定されていません。環境設定を行って下さい。")
                        End Select
                    ' Uses 22 characters because this file name is one character longer than the
                    ' others.
                    Case Right(WK_LINK(TB_CNT), 22) = "QUAVORO-ManagerSET.mde"
                        Select Case True
                            Case Application.StartupPath & "\QUAVORO-ManagerSET.mde" = WK_LINK(TB_CNT)
                            Case Else
                                GF_LINKTABLE_CHK = "ERR"
                                Call GS_ERRMSG("GF_LINKTABLE_CHK", "データベース 環境DBが設定されていません。環境設定を行って下さい。")
                        End Select
                    Case Right(WK_LINK(TB_CNT), 21) = "QUAVORO-ManagerMA.mdb"
                        Select Case True
                            Case G_メインDBフォルダ & "\QUAVORO-ManagerMA.mdb" = WK_LINK(TB_CNT)
                            Case Else
                                GF_LINKTABLE_CHK = "ERR"
                                Call GS_ERRMSG("GF_LINKTABLE_CHK", "データベース マスターDBが設定されていません。環境設定を行って下さい。")
                        End Select
                    ' Link targets with any other file name are accepted without a check.
                    Case Else
                End Select
            Next

            Exit Function

        Catch ex As Exception
            GF_LINKTABLE_CHK = "ERR"
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GF_LINKTABLE_CHK", _
             MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    Public Sub LINKTABLE(ByVal DB_Name As String)
        Dim D1 As DAO.Database
        Dim T1 As DAO.TableDef
        Try
            '----------------------------------------------------------------------------
            'アクティブなデーターベースの中でリンクテーブルの情報の取得
            '----------------------------------------------------------------------------
            LINK_CNT = 0
            ' True opens the database exclusively and False leaves it writable; the fourth
            ' argument carries the connection options.
            D1 = dbE.OpenDatabase(DB_Name, True, False, _
                               ";pwd=YOUR_DB_PASSWORD")


            For Each T1 In D1.TableDefs
                ' A non-empty Connect string marks a linked table; tables whose names begin with
                ' "~" are skipped.
                If Len(T1.Connect) > 0 And Mid(T1.Name, 1, 1) <> "~" Then
                    ' Drops the first ten characters, the length of an Access ";DATABASE=" prefix,
                    ' so ";DATABASE=C:\db\a.mdb" gives "C:\db\a.mdb".
                    Call LINK_NAME_STORE(Mid(T1.Connect, 11, Len(T1.Connect) - 10))
                End If
            Next
            D1.Close()
            Exit Sub
            '------------------------------------------------------------------------
            'エラー処理
            '------------------------------------------------------------------------
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "LINKTABLE", _
             MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Signals the failure to GF_LINKTABLE_CHK, which treats a negative count as an error.
            LINK_CNT = -1

        End Try
    End Sub
    Private Sub LINK_NAME_STORE(ByVal LINK_Name As String)
        Dim CHK_CNT As Integer
        Dim CHK_MODE As String
        Try
            CHK_MODE = "ON"
            ' Linear scan of the entries stored so far, so several tables linked to one file add
            ' its path only once, in first-seen order. For example, links to A, B, A leave
            ' WK_LINK(1)=A, WK_LINK(2)=B and LINK_CNT=2.
            For CHK_CNT = 1 To LINK_CNT
                If WK_LINK(CHK_CNT) = LINK_Name Then
                    CHK_MODE = "OFF"
                End If
            Next

            If CHK_MODE = "ON" Then
                LINK_CNT = LINK_CNT + 1
                WK_LINK(LINK_CNT) = LINK_Name
            End If


        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "LINK_NAME_STORE", _
             MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Module

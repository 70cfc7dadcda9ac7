' Keeps the licence record in table T_利用者, reached through the connection string from
' GF_ConnectionString_PASS. It derives an expected password from a user name and a purchase count,
' checks a supplied password against it and, on a match, writes the count, date, password and name
' back. It also reports the registration state, resets the record, stamps an install date and
' returns a scanner-import count. The shared state is the table itself, plus the global G_購入数 set
' while checking. Each read runs SELECT * and keeps values from the last row read, and each UPDATE
' has no WHERE clause, so it applies to all rows. Each method catches its own errors, resets the
' cursor, shows a message box and leaves its fallback result.
Imports System.Text
Imports System.Math
Imports System.Data.OleDb
Imports System.IO.Ports '//SerialPort使用の為
Module MD_利用者

    Private G_ST_パスワードフォルダ As String

    Public G_利用者情報_チェック As String '//OK,ERR,NO

    '********************************************************************************************************
    'Module :  GF_PW_CHK 
    'Function :  セキュリティパスワードチェック
    'Create:    2019/05/25
    'UP_DATE: 
    '********************************************************************************************************
    Public Function GF_パスワード_チェック(ByVal L_利用者名 As String, ByVal L_購入数 As Integer, ByVal L_パスワード As String) As Long
        ' Returns L_購入数 when the password matches the one derived by GF_パスワード, or 99 when it does
        ' not; the table is written only on a match.
        Dim L_Upd_SQL As String
        Dim L_Today As String
        Try
            ' The same count drives both the derivation and the stored value, so a password made
            ' for one count fails for every other count.
            If GF_パスワード(L_利用者名, L_購入数, L_パスワード) = L_パスワード Then

                GF_パスワード_チェック = L_購入数

            Else
                GF_パスワード_チェック = 99
                Exit Function
            End If

            ' Today is turned into text in the current culture's date format, and that text goes
            ' between Access # delimiters, so how the database reads the date depends on that
            ' format.
            L_Today = Today

            L_Upd_SQL = "UPDATE T_利用者 SET "
            L_Upd_SQL = L_Upd_SQL & "購入台数 = " & GF_パスワード_チェック & ", "
            L_Upd_SQL = L_Upd_SQL & "登録日付 = #" & L_Today & "# , "
            ' OleDb binds ? placeholders by position, not by name, so the two AddWithValue calls
            ' below must stay in this order: password first, then user name.
            L_Upd_SQL = L_Upd_SQL & "パスワード = ?, "
            L_Upd_SQL = L_Upd_SQL & "利用者名 = ?;"

            Using conn As New OleDb.OleDbConnection(GF_ConnectionString_PASS)
                Dim com As New OleDb.OleDbCommand(L_Upd_SQL, conn)
                ' A Nothing argument is stored as an empty string rather than as Null.
                com.Parameters.AddWithValue("@パスワード", If(L_パスワード, ""))
                com.Parameters.AddWithValue("@利用者名", If(L_利用者名, ""))
                conn.Open()
                Dim i As Integer
                i = com.ExecuteNonQuery()
            End Using

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GF_パスワード_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    '********************************************************************************************************
    'Module :   GF_PW_GT 
    'Function :  暗号アルゴリズム
    'Create:    2017/10/25
    'UP_DATE: 
    '********************************************************************************************************
    Public Function GF_パスワード(ByVal L_利用者名 As String, ByVal L_購入数 As Integer, ByVal L_パスワード As String) As String
        Dim WK_利用者_データ管理ID_カウントCorver As Char
        Dim WK_利用者_データ管理ID_カウントC As Integer
        Dim WK_利用者_データ管理ID_カウント As Long

        Dim WK_利用者_データ管理ID_カウント_During As String

        Dim WK_ST_パスワード As String
        Dim WK_Sequno As String
        Dim WK_Sequnob As String
        Dim WK_PW() As String
        Dim WK_INT As Integer
        Dim WK_Sequno_LEN As Integer
        Dim SS_Work As Integer
        Dim WK_利用者名 As String
        Dim PW_TodayD1 As String
        Dim PW_TodayD2 As String
        Dim PW_TodayD3 As String
        Dim PW_TodayD4 As String
        Dim PW_TodayD5 As String
        Dim PW_TodayD6 As String
        Dim PW_TodayD7 As String
        Dim PW_TodayD8 As String
        Dim PW_TodayD9 As String

        Dim PW_TodayD10 As String
        Dim WK_Switch As String

        Try

            ' Slots 1 to 500 are used and slot 0 is left empty, to match the 1-based Mid positions
            ' below.
            ReDim WK_PW(500)

            '2019/12/16
            PW_TodayD1 = "LICENSE-SEED-01"
            PW_TodayD2 = "LICENSE-SEED-02"
            PW_TodayD3 = "LICENSE-SEED-03"
            PW_TodayD4 = "LICENSE-SEED-04"
            PW_TodayD5 = "LICENSE-SEED-05"
            PW_TodayD6 = "LICENSE-SEED-06"
            PW_TodayD7 = "LICENSE-SEED-07"
            PW_TodayD8 = "LICENSE-SEED-08"
            PW_TodayD9 = "LICENSE-SEED-09"
            PW_TodayD10 = "LICENSE-SEED-10"

            ' Each count from 1 to 10 picks its own seed, doubled; any other count stops here with
            ' "ERR".
            Select Case L_購入数
                Case Is = 1
                    WK_Sequnob = PW_TodayD1 & PW_TodayD1
                Case Is = 2
                    WK_Sequnob = PW_TodayD2 & PW_TodayD2
                Case Is = 3
                    WK_Sequnob = PW_TodayD3 & PW_TodayD3
                Case Is = 4
                    WK_Sequnob = PW_TodayD4 & PW_TodayD4
                Case Is = 5
                    WK_Sequnob = PW_TodayD5 & PW_TodayD5
                Case Is = 6
                    WK_Sequnob = PW_TodayD6 & PW_TodayD6
                Case Is = 7
                    WK_Sequnob = PW_TodayD7 & PW_TodayD7
                Case Is = 8
                    WK_Sequnob = PW_TodayD8 & PW_TodayD8
                Case Is = 9
                    WK_Sequnob = PW_TodayD9 & PW_TodayD9
                Case Is = 10
                    WK_Sequnob = PW_TodayD10 & PW_TodayD10
                Case Else
                    WK_Sequnob = ""
                    GF_パスワード = "ERR"
                    Exit Function
            End Select

            ' These two lines join ten copies of the doubled seed, which then fill the 500 slots
            ' one character each; slots past the end of that text get empty strings from Mid.
            WK_Sequno = WK_Sequnob & WK_Sequnob & WK_Sequnob & WK_Sequnob
            WK_Sequno = WK_Sequno & WK_Sequnob & WK_Sequnob & WK_Sequnob & WK_Sequnob & WK_Sequnob & WK_Sequnob
            For WK_INT = 1 To 500
                WK_PW(WK_INT) = Mid(WK_Sequno, WK_INT, 1)
            Next WK_INT

            ' Half-width and full-width (ideographic) spaces are dropped, so "A B" and "AB" give
            ' the same password.
            WK_利用者名 = ""
            For WK_INT = 1 To Len(L_利用者名)
                Select Case Mid(L_利用者名, WK_INT, 1)
                    Case " "
                    Case "　"
                    Case Else
                        WK_利用者名 = WK_利用者名 & Mid(L_利用者名, WK_INT, 1)
                End Select
            Next WK_INT

            ' At most the first 500 characters of the cleaned name are used, so the overlay below
            ' cannot run past the array.
            WK_Sequno_LEN = Len(WK_利用者名)
            If WK_Sequno_LEN > 500 Then
                WK_Sequno_LEN = 500
            End If

            WK_利用者_データ管理ID_カウント = 0

            ' The name overwrites the start of the seed pattern, and the rest of the slots keep
            ' seed characters; an empty name leaves the pattern whole.
            For WK_INT = 1 To WK_Sequno_LEN
                WK_PW(WK_INT) = Mid(WK_利用者名, WK_INT, 1)
            Next WK_INT

            ' Adds the UTF-16 code of each of the 500 slot characters into a Long, so the sum
            ' depends on the name, its length and the chosen seed.
            For WK_INT = 1 To 500

                WK_利用者_データ管理ID_カウントCorver = CType(WK_PW(WK_INT), Char)
                WK_利用者_データ管理ID_カウントC = System.Convert.ToInt32(WK_利用者_データ管理ID_カウントCorver)

                WK_利用者_データ管理ID_カウント = WK_利用者_データ管理ID_カウント + WK_利用者_データ管理ID_カウントC

            Next WK_INT

            ' The sum becomes decimal text, and each digit is mapped to a letter in the loop
            ' below.
            WK_利用者_データ管理ID_カウント_During = CType(WK_利用者_データ管理ID_カウント, String)

            WK_ST_パスワード = ""
            ' Digits 1 to 9 become P to X and any "0" digit is skipped; for example, a sum of
            ' 20513 gives Q, T, P, R, so the password is "QTPR".
            For SS_Work = 1 To Len(WK_利用者_データ管理ID_カウント_During)
                WK_Switch = Mid(WK_利用者_データ管理ID_カウント_During, SS_Work, 1)
                Select Case WK_Switch
                    Case "1"
                        WK_ST_パスワード = WK_ST_パスワード & "P"
                    Case "2"
                        WK_ST_パスワード = WK_ST_パスワード & "Q"
                    Case "3"
                        WK_ST_パスワード = WK_ST_パスワード & "R"
                    Case "4"
                        WK_ST_パスワード = WK_ST_パスワード & "S"
                    Case "5"
                        WK_ST_パスワード = WK_ST_パスワード & "T"
                    Case "6"
                        WK_ST_パスワード = WK_ST_パスワード & "U"
                    Case "7"
                        WK_ST_パスワード = WK_ST_パスワード & "V"
                    Case "8"
                        WK_ST_パスワード = WK_ST_パスワード & "W"
                    Case "9"
                        WK_ST_パスワード = WK_ST_パスワード & "X"
                    Case "10"
                        WK_ST_パスワード = WK_ST_パスワード & "Y"
                    Case Else

                End Select
            Next SS_Work

            GF_パスワード = WK_ST_パスワード

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "パスワード_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    '********************************************************************************************************
    'Module :  GF_購入数_表示
    'Function : メニュー画面ライセンス数表示 
    'Create:    2019/05/25
    'UP_DATE: 
    '********************************************************************************************************
    Public Function GF_購入数_表示() As String
        GF_購入数_表示 = "購入数表示エラー"

        Try

            Using conn As New OleDbConnection(GF_ConnectionString_PASS)

                Dim com As New OleDb.OleDbCommand("SELECT * FROM T_利用者", conn)

                conn.Open()

                Dim reader As OleDb.OleDbDataReader = com.ExecuteReader()
                Try
                    ' Every row is checked in turn, so the last row decides the text.
                    Do While reader.Read()

                        ' A Null registration date, or a stored count of 0, both give the
                        ' not-registered text; any other count gives "<count>台のライセンスが登録されています。".
                        If True = (reader("登録日付") Is DBNull.Value) Then
                            GF_購入数_表示 = "ライセンス登録がされていません。"

                        Else

                            If True = (reader("購入台数") = 0) Then
                                GF_購入数_表示 = "ライセンス登録がされていません。"
                            Else
                                GF_購入数_表示 = reader("購入台数") & "台のライセンスが登録されています。"

                            End If

                        End If

                    Loop
                Finally

                    reader.Close()

                End Try

            End Using

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GF_購入数_表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    '********************************************************************************************************
    'Module :  GF_WAKU_GAMEN_CHK
    'Function : 外枠画面別チェック
    'Create:    2019/05/25
    'UP_DATE: 
    '********************************************************************************************************
    Public Function GF_利用者情報_チェック(ByVal L_Form As Form) As String

        Try
            ' G_購入数 is cleared first, so it stays 0 when there are no rows or the query fails
            ' before reading.
            G_購入数 = 0

            Using conn As New OleDbConnection(GF_ConnectionString_PASS)

                Dim com As New OleDb.OleDbCommand("SELECT * FROM T_利用者", conn)

                conn.Open()

                Dim reader As OleDb.OleDbDataReader = com.ExecuteReader()
                Try
                    GF_利用者情報_チェック = "OK"
                    Do While reader.Read()

                        G_購入数 = reader("購入台数")

                        ' A count above 0 means registered, whatever the install date holds.
                        If True = (reader("購入台数") > 0) Then

                            GF_利用者情報_チェック = "登録"

                        Else
                            ' With no count and no install date, the licence-agreement form
                            ' FZ_使用許諾契約書 is opened from L_Form, once for each such row.
                            If True = (reader("インストール日付") Is DBNull.Value) Then
                                GF_利用者情報_チェック = "インストール"
                                MD_画面制御.GS_画面OPEN(L_Form, "FZ_使用許諾契約書")

                            Else
                                If 1 = 1 Then
                                    GF_利用者情報_チェック = "登録"
                                Else
                                End If
                            End If
                        End If
                    Loop
                Finally
                    reader.Close()

                End Try

            End Using

        Catch ex As Exception
            GF_利用者情報_チェック = "ERR"
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GF_利用者情報_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    '********************************************************************************************************
    'Module : GF_利用者情報__読み込み
    'Function : 利用者情報DB読込ファイル
    'Create:    2019/11/18
    'UP_DATE: 
    '********************************************************************************************************
    Public Function GF_利用者情報_読み込み() As String

        GF_利用者情報_読み込み = "ERR"

        Try
            Using conn As New OleDbConnection(GF_ConnectionString_PASS)

                Dim com As New OleDb.OleDbCommand("SELECT * FROM T_利用者", conn)

                conn.Open()

                Dim reader As OleDb.OleDbDataReader = com.ExecuteReader()
                Try
                    Do While reader.Read()

                        GF_利用者情報_読み込み = "OK"

                    Loop


                Finally
                    reader.Close()

                End Try

            End Using

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GF_利用者情報_読み込み", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    '********************************************************************************************************
    'Module : GF_利用者情報__購入台数
    'Function : 利用者情報DB読込ファイル
    'Create:    2019/11/18
    'UP_DATE: 
    '********************************************************************************************************
    Public Function GF_利用者情報_購入数() As Long
        GF_利用者情報_購入数 = 0

        Try
            Using conn As New OleDbConnection(GF_ConnectionString_PASS)

                Dim com As New OleDb.OleDbCommand("SELECT * FROM T_利用者", conn)

                conn.Open()

                Dim reader As OleDb.OleDbDataReader = com.ExecuteReader()
                Try
                    Do While reader.Read()

                        GF_利用者情報_購入数 = reader("購入台数")

                    Loop

                Finally

                    reader.Close()

                End Try

            End Using

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GF_利用者情報_購入数", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    '********************************************************************************************************
    'Module : GS_利用者情報_チェックファイル初期設定
    'Function : 利用者情報DB初期設定
    'Create:    2019/11/06
    'UP_DATE: 
    '********************************************************************************************************
    Public Sub GS_利用者_初期設定()

        Dim L_Password_Upd As String
        Try

            L_Password_Upd = "UPDATE T_利用者 SET "
            L_Password_Upd = L_Password_Upd & "T_利用者.購入台数 = 0, "
            L_Password_Upd = L_Password_Upd & "T_利用者.登録日付 = Null, "
            L_Password_Upd = L_Password_Upd & "T_利用者.インストール日付 = Null, "
            L_Password_Upd = L_Password_Upd & "T_利用者.利用者名 = '', "
            L_Password_Upd = L_Password_Upd & "T_利用者.パスワード = '';"

            Using conn As New OleDb.OleDbConnection(GF_ConnectionString_PASS)
                Dim com As New OleDb.OleDbCommand(L_Password_Upd, conn)

                conn.Open()
                Dim i As Integer
                i = com.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GF_利用者_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    '********************************************************************************************************
    'Module :  GF_利用者情報チェックファイル作成
    'Function :DB登録 }
    'Create:    2019/05/25
    'UP_DATE: 
    '******************************************************************************************************** 
    Public Function GF_試用設定() As Long
        ' Stamps today as the install date when any row still has a Null install date; rows that
        ' already have a date keep it only if no row is Null.
        Dim L_心流SQL, L_Today, L_DBインストール日付 As String
        Try


            Using conn As New OleDbConnection(GF_ConnectionString_PASS)
                Dim com As New OleDb.OleDbCommand("SELECT * FROM T_利用者", conn)
                conn.Open()

                Dim reader As OleDb.OleDbDataReader = com.ExecuteReader()
                Try
                    ' "YES" is set when at least one row read has a Null install date; "NO" is set
                    ' when none does or the table is empty.
                    L_DBインストール日付 = "NO"
                    Do While reader.Read()
                        If reader("インストール日付") Is DBNull.Value Then
                            L_DBインストール日付 = "YES"
                        End If
                    Loop

                Finally
                    reader.Close()


                End Try

            End Using
            ' The reader's connection is closed by its Using block before this second connection
            ' opens to run the update.
            If L_DBインストール日付 = "YES" Then

                L_Today = Today()

                ' This UPDATE has no WHERE clause, so every row gets the same date, in the same
                ' culture-dependent # format used in GF_パスワード_チェック.
                L_心流SQL = "UPDATE T_利用者 SET T_利用者.インストール日付 = #" & L_Today & "#;"
                Using conn As New OleDb.OleDbConnection(GF_ConnectionString_PASS)
                    Dim com As New OleDb.OleDbCommand(L_心流SQL, conn)

                    conn.Open()
                    Dim i_ADD As Integer
                    i_ADD = com.ExecuteNonQuery()
                End Using
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GF_試用設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Function
    '********************************************************************************************************
    'Subroutine Name: GF_T_データ管理_スキャナー取込件数
    'Function: スキャナー取込件数データ数取得
    'Create:2019/02/18
    'UPDATE：2019/10/23
    '********************************************************************************************************
    Public Function GF_T_データ管理_スキャナー取込件数() As Integer
        Dim clsT_データ管理 As clsT_データ管理
        Dim T_データ管理 As DataTable

        Try

            clsT_データ管理 = New clsT_データ管理(999999)

            T_データ管理 = New DataTable
            ' An empty table makes Rows(0) throw; the Catch below then shows the message and the
            ' result stays 0.
            If clsT_データ管理.getQ_T_データ管理_スキャナー取込件数(T_データ管理) = True Then
                GF_T_データ管理_スキャナー取込件数 = CType(T_データ管理.Rows(0)("データ管理IDのカウント"), Integer)

            End If

        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_T_データ管理_スキャナー取込件数", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Function
End Module

' Keeps one row per computer in the shared table TY_接続状況, keyed by the name in
' FA_メインメニュー.Label_コンピュータ１ and holding a データ管理ID and a 処理区分. GS_接続状況_クライアント作成 makes sure this
' computer has a row cleared to 0 and an empty string. GF_接続状況_CHK reads every row to enforce the
' G_購入数 limit and to refuse work that clashes with another computer's row; on success it calls
' GS_接続状況_設定 to record this computer's new state. GS_接続状況_REST clears this computer's row, and
' GS_接続状況_DELETE removes rows. Each routine opens its own connection from GF_ConnectionString and
' shows failures in a message box instead of throwing.
Imports ZalroLia.MD_基本
Imports ZalroLia.MD_変数宣言


Module MD_接続状況

    ''' <summary>
    ''' 接続状況：テーブル作成
    ''' </summary>
    Public Sub GS_接続状況_クライアント作成()

        Try

            Dim L_SQL As String, L_処理区分 As String, L_コンピュータ As String

            ' This label value is the key every routine in this module uses to find this
            ' computer's row.
            L_コンピュータ = FA_メインメニュー.Label_コンピュータ１
            L_SQL = "SELECT * FROM TY_接続状況 " _
                  & "WHERE コンピュータ = ?"
            Using CN As New OleDb.OleDbConnection(GF_ConnectionString)
                Dim Com As New OleDb.OleDbCommand(L_SQL, CN)
                Com.Parameters.Add("コンピュータ", OleDb.OleDbType.VarChar, 255).Value = If(L_コンピュータ, "")
                CN.Open()
                Using Dr As OleDb.OleDbDataReader = Com.ExecuteReader
                    ' The flag starts as ON and becomes OFF once the reader returns at least one
                    ' row, so OFF means a row already exists and is updated rather than inserted
                    ' again.
                    L_処理区分 = "ON"
                    While Dr.Read
                        L_処理区分 = "OFF"
                    End While
                End Using
            End Using
            If L_処理区分 = "OFF" Then
                Dim L_リターン As Integer
                ' A row of 0 and an empty string falls into an allowed case for every caller of
                ' GF_接続状況_CHK on another computer, so it never blocks them.
                L_SQL = "UPDATE TY_接続状況 SET データ管理ID = 0, 処理区分 = '' WHERE コンピュータ = ?;"
                Using CV As New OleDb.OleDbConnection(GF_ConnectionString)
                    Dim COV As New OleDb.OleDbCommand(L_SQL, CV)
                    COV.Parameters.Add("コンピュータ", OleDb.OleDbType.VarChar, 255).Value = If(L_コンピュータ, "")
                    CV.Open()
                    L_リターン = COV.ExecuteNonQuery
                End Using
            Else
                Using CN2 As New OleDb.OleDbConnection(GF_ConnectionString)
                    Dim COM2 As New OleDb.OleDbCommand("INSERT INTO TY_接続状況(データ管理ID, 処理区分, コンピュータ) VALUES ( ? , ? , ? ) ", CN2)

                    Dim L_データ管理ID As New System.Data.OleDb.OleDbParameter("データ管理ID", System.Data.OleDb.OleDbType.Decimal)
                    Dim L_処理区分2 As New System.Data.OleDb.OleDbParameter("処理区分", System.Data.OleDb.OleDbType.VarChar, 50)
                    Dim L_コンピュータ2 As New System.Data.OleDb.OleDbParameter("コンピュータ", System.Data.OleDb.OleDbType.VarChar, 255)

                    ' OleDb binds parameters by position, so the Add order must match the order of
                    ' the ? placeholders.
                    COM2.Parameters.Add(L_データ管理ID).Value = 0
                    COM2.Parameters.Add(L_処理区分2).Value = ""
                    COM2.Parameters.Add(L_コンピュータ2).Value = L_コンピュータ

                    CN2.Open()
                    Dim L_Long As Integer = COM2.ExecuteNonQuery

                End Using

            End If

        Catch ex As Exception

            ' The cursor is reset before the message box so the box does not appear under whatever
            ' cursor the caller set.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_接続状況_クライアント作成", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub


    ''' <summary>
    ''' 接続状況：チェック
    ''' </summary>
    ''' <returns></returns>
    Public Function GF_接続状況_CHK(L_データ管理ID As Int64, _
                                    L_処理区分 As String) As String

        Dim L_RTN As String

        Try

            Dim L_MSG As String
            Dim L_コンピュータ As String, L_SQL As String
            Dim L_ROOP As Integer, L_コンピュータ名 As String

            ' The result stays OK unless a clashing row or a licence limit sets it to ERR.
            L_RTN = "OK"
            L_コンピュータ = FA_メインメニュー.Label_コンピュータ１
            L_SQL = "SELECT * FROM TY_接続状況"
            L_ROOP = 0 : L_コンピュータ名 = ""

            Using CN As New OleDb.OleDbConnection(GF_ConnectionString)
                Dim Com As New OleDb.OleDbCommand(L_SQL, CN)
                CN.Open()
                Using Dr As OleDb.OleDbDataReader = Com.ExecuteReader
                    While Dr.Read
                        L_ROOP = L_ROOP + 1
                        ' The first true case wins; empty cases are allowed combinations, and the
                        ' first case lets this computer's own row through without checking it.
                        Select Case True
                            Case Dr("コンピュータ") = L_コンピュータ

                            ' For a 一括処理 request, another row clashes if its 処理区分 is 一括処理 or 表示処理,
                            ' or if its データ管理ID is not 0; the two ID cases together cover every
                            ' remaining row, so the cases below are not reached.
                            Case L_処理区分 = "一括処理" And Dr("処理区分") = "一括処理"
                                L_RTN = "ERR" : L_コンピュータ名 = Dr("コンピュータ")
                            Case L_処理区分 = "一括処理" And Dr("処理区分") = "表示処理"
                                L_RTN = "ERR" : L_コンピュータ名 = Dr("コンピュータ")
                            Case L_処理区分 = "一括処理" And Dr("データ管理ID") = 0
                            Case L_処理区分 = "一括処理" And Dr("データ管理ID") <> 0
                                L_RTN = "ERR" : L_コンピュータ名 = Dr("コンピュータ")
                            ' For a 表示処理 request, only another row marked 一括処理 clashes; the three
                            ' cases after it absorb every other row.
                            Case L_処理区分 = "表示処理" And Dr("処理区分") = "一括処理"
                                L_RTN = "ERR" : L_コンピュータ名 = Dr("コンピュータ")
                            Case L_処理区分 = "表示処理" And Dr("処理区分") = "表示処理"
                            Case L_処理区分 = "表示処理" And Dr("データ管理ID") = 0
                            Case L_処理区分 = "表示処理" And Dr("データ管理ID") <> 0

                            ' Reached only when the requested 処理区分 is neither value. Example: ID 7
                            ' against another row with 処理区分 empty and ID 7 passes every case down
                            ' to the last one, which matches and sets ERR, while a row with ID 5
                            ' stops at the ID-not-equal case and is allowed.
                            Case L_データ管理ID = 0 And Dr("処理区分") = "一括処理"
                                L_RTN = "ERR" : L_コンピュータ名 = Dr("コンピュータ")
                            Case L_データ管理ID = 0 And Dr("処理区分") = "表示処理"
                            Case L_データ管理ID = 0 And Dr("データ管理ID") = 0
                            Case L_データ管理ID = 0 And Dr("データ管理ID") <> L_データ管理ID
                            Case L_データ管理ID <> 0 And Dr("処理区分") = "一括処理"
                                L_RTN = "ERR" : L_コンピュータ名 = Dr("コンピュータ")
                            Case L_データ管理ID <> 0 And Dr("処理区分") = "表示処理"
                            Case L_データ管理ID <> 0 And Dr("データ管理ID") = 0
                            Case L_データ管理ID <> 0 And Dr("データ管理ID") <> L_データ管理ID
                            Case L_データ管理ID <> 0 And Dr("データ管理ID") = L_データ管理ID
                                L_RTN = "ERR" : L_コンピュータ名 = Dr("コンピュータ")
                            Case Else

                        End Select
                    End While
                End Using

            End Using

            ' L_ROOP counts every row, this computer's included. Example: with G_購入数 = 3, four
            ' rows pass and five rows fail; with G_購入数 = 0, any second row fails.
            Select Case True

                Case (L_ROOP > 1) And (G_購入数 = 0)
                    L_MSG = "フリーウェアでご利用の場合、複数PC上でファイル共有する事が出来ません。" & Chr(13)
                    L_MSG = L_MSG & "ファイル共有で利用する場合は、誠にすみませんが購入頂く様お願い致します。" & Chr(13)
                    L_MSG = L_MSG & "このエラーの解消は、メニューバーの「システム」→「システム接続状況リセット」で行って下さい。"
                    Call GS_ERRMSG("GF_接続状況_CHK", L_MSG)
                    L_RTN = "ERR"

                ' The licence checks come before the clash check, so when both apply only the
                ' licence message is shown.
                Case (L_ROOP > G_購入数 + 1) And (G_購入数 > 0)
                    L_MSG = "購入されたシステム数よりご利用PCが多くなっています。" & Chr(13)
                    L_MSG = L_MSG & "購入されたシステム数以内のご利用で、このメッセージが表示される場合、PC故障等で接続状況が残っている場合も考えられます。" & Chr(13)
                    L_MSG = L_MSG & "その時は、メニューバーの「システム」→「システム接続状況リセット」で接続状況をリセットして下さい。"
                    Call GS_ERRMSG("GF_接続状況_CHK", L_MSG)
                    L_RTN = "ERR"

                ' L_コンピュータ名 is overwritten on each clash, so the message names the last clashing
                ' row read.
                Case (L_RTN = "ERR")
                    Call GS_ERRMSG("GF_接続状況_CHK", "コンピュータ（" & L_コンピュータ名 & "）が処理中です。後で処理願います。")

                Case Else
                    ' This computer's row is written only when neither limit nor clash applies, so
                    ' a refused request leaves its previous state in place.
                    Call GS_接続状況_設定(L_データ管理ID, L_処理区分)

            End Select

        Catch ex As Exception

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            ' Any exception makes the caller see ERR, the same as a refused request.
            L_RTN = "ERR"
            MessageBox.Show(ex.Message, "GF_接続状況_CHK", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

        Return L_RTN

    End Function

    ''' <summary>
    ''' 接続状況：設定
    ''' </summary>
    ''' <param name="L_処理区分"></param>
    Public Sub GS_接続状況_設定(L_データ管理ID As Int64, _
                                L_処理区分 As String)

        Try

            Dim L_SQL As String, L_処理区分2 As String, L_コンピュータ As String

            L_コンピュータ = FA_メインメニュー.Label_コンピュータ１
            L_SQL = "SELECT * FROM TY_接続状況 " _
                  & "WHERE コンピュータ = ?"
            Using CN As New OleDb.OleDbConnection(GF_ConnectionString)
                Dim Com As New OleDb.OleDbCommand(L_SQL, CN)
                Com.Parameters.Add("コンピュータ", OleDb.OleDbType.VarChar, 255).Value = If(L_コンピュータ, "")
                CN.Open()
                Using Dr As OleDb.OleDbDataReader = Com.ExecuteReader
                    L_処理区分2 = "ON"
                    While Dr.Read
                        L_処理区分2 = "OFF"
                    End While
                End Using
            End Using
            ' Same existence test as in GS_接続状況_クライアント作成: update the existing row, or insert a new
            ' one holding the requested state.
            If L_処理区分2 = "OFF" Then
                Dim L_Long As Integer
                L_SQL = "UPDATE TY_接続状況 SET データ管理ID = ?, " _
                                             & "処理区分 = ? " _
                          & "Where コンピュータ = ?;"
                Using CV As New OleDb.OleDbConnection(GF_ConnectionString)
                    Dim COV As New OleDb.OleDbCommand(L_SQL, CV)
                    ' Parameter order follows the placeholders: ID, then 処理区分, then the computer
                    ' name in the WHERE clause.
                    COV.Parameters.Add("データ管理ID", OleDb.OleDbType.Decimal).Value = L_データ管理ID
                    COV.Parameters.Add("処理区分", OleDb.OleDbType.VarChar, 50).Value = If(L_処理区分, "")
                    COV.Parameters.Add("コンピュータ", OleDb.OleDbType.VarChar, 255).Value = If(L_コンピュータ, "")
                    CV.Open()
                    L_Long = COV.ExecuteNonQuery
                End Using
            Else
                Using CN2 As New OleDb.OleDbConnection(GF_ConnectionString)
                    Dim COM2 As New OleDb.OleDbCommand("INSERT INTO TY_接続状況(データ管理ID, 処理区分, コンピュータ) VALUES ( ? , ? , ? ) ", CN2)

                    Dim L_データ管理ID2 As New System.Data.OleDb.OleDbParameter("データ管理ID", System.Data.OleDb.OleDbType.Decimal)
                    Dim L_処理区分3 As New System.Data.OleDb.OleDbParameter("処理区分", System.Data.OleDb.OleDbType.VarChar, 50)
                    Dim L_コンピュータ2 As New System.Data.OleDb.OleDbParameter("コンピュータ", System.Data.OleDb.OleDbType.VarChar, 255)

                    COM2.Parameters.Add(L_データ管理ID2).Value = L_データ管理ID
                    COM2.Parameters.Add(L_処理区分3).Value = L_処理区分
                    COM2.Parameters.Add(L_コンピュータ2).Value = L_コンピュータ

                    CN2.Open()
                    Dim L_Long As Integer = COM2.ExecuteNonQuery

                End Using

            End If

        Catch ex As Exception

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_接続状況_設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    ''' <summary>
    ''' 接続状況：削除
    ''' </summary>
    ''' <param name="L_種類"></param>
    Public Sub GS_接続状況_DELETE(L_種類 As String)

        Try

            Dim L_SQL As String, L_コンピュータ As String

            ' ALL removes every computer's row; any other value removes only this computer's row.
            If L_種類 = "ALL" Then
                L_SQL = "DELETE コンピュータ from TY_接続状況"
            Else
                L_コンピュータ = FA_メインメニュー.Label_コンピュータ１
                L_SQL = "DELETE コンピュータ from TY_接続状況 " _
                      & "WHERE コンピュータ = ?;"
            End If
            Using CN As New OleDb.OleDbConnection(GF_ConnectionString)
                Dim Com As New OleDb.OleDbCommand(L_SQL, CN)
                ' The parameter is added only when the SQL contains its placeholder; in the ALL
                ' case the statement has none.
                If L_種類 <> "ALL" Then
                    Com.Parameters.Add("コンピュータ", OleDb.OleDbType.VarChar, 255).Value = If(L_コンピュータ, "")
                End If
                CN.Open()
                Dim L_Long As Integer = Com.ExecuteNonQuery
            End Using

        Catch ex As Exception

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_接続状況_DELETE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    ''' <summary>
    ''' 接続状況：REST
    ''' </summary>
    Public Sub GS_接続状況_REST()

        Try

            Dim L_処理区分 As String, L_SQL As String, L_コンピュータ As String

            L_コンピュータ = FA_メインメニュー.Label_コンピュータ１
            ' The flag is set before the query, so an empty result leaves it ON and nothing is
            ' written.
            L_処理区分 = "ON"
            L_SQL = "SELECT * FROM TY_接続状況 " _
                  & "WHERE コンピュータ = ?"
            Using CN As New OleDb.OleDbConnection(GF_ConnectionString)
                Dim Com As New OleDb.OleDbCommand(L_SQL, CN)
                Com.Parameters.Add("コンピュータ", OleDb.OleDbType.VarChar, 255).Value = If(L_コンピュータ, "")
                CN.Open()
                Using Dr As OleDb.OleDbDataReader = Com.ExecuteReader
                    While Dr.Read
                        L_処理区分 = "OFF"
                    End While
                End Using
            End Using
            ' Unlike GS_接続状況_クライアント作成, this routine never inserts; a computer with no row stays
            ' without one.
            If L_処理区分 = "OFF" Then
                Dim L_Long As Integer
                ' Clears the row to 0 and an empty string, the state that never blocks other
                ' computers in GF_接続状況_CHK.
                L_SQL = "UPDATE TY_接続状況 SET TY_接続状況.データ管理ID = 0, " _
                                             & "処理区分 = '' " & _
                                        "WHERE コンピュータ = ?;"
                Using CN2 As New OleDb.OleDbConnection(GF_ConnectionString)
                    Dim Com2 As New OleDb.OleDbCommand(L_SQL, CN2)
                    Com2.Parameters.Add("コンピュータ", OleDb.OleDbType.VarChar, 255).Value = If(L_コンピュータ, "")
                    CN2.Open()
                    L_Long = Com2.ExecuteNonQuery
                End Using
            End If

        Catch ex As Exception

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_接続状況_REST", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

End Module

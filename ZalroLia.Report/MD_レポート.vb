' Handles report printing setup and removal of old rows. GS_用紙サイズ設定 picks a paper by name prefix,
' then sets orientation and fixed margins on a late-bound report viewer. GS_日数削除 reads a table's
' schema to find its first date column and deletes older rows over the connection from
' GF_ConnectionString. Both show errors in a message box instead of throwing.
Imports Microsoft.Reporting.WinForms
Module MD_レポート

    '*== GS_用紙サイズ設定 : ReportPageSetup ===================================================================
    Public Sub GS_用紙サイズ設定(ByVal L_ReportViewer1 As Object, ByVal L_用紙サイズ As String, ByVal L_印刷方向 As String)
        Try
            Dim L_Set As String
            L_Set = "無し"

            With L_ReportViewer1.PrinterSettings
                For Each ps As System.Drawing.Printing.PaperSize In .PaperSizes
                    Select Case True
                        ' Select Case True runs the first Case that is true, so papers whose name
                        ' starts with "A3 ﾉ" hit this empty branch and are never chosen, even when
                        ' "A3" is requested.
                        Case Mid(ps.PaperName, 1, 4) = "A3 ﾉ"
                        ' Only the first two characters are compared, so "A4" matches any paper
                        ' whose name starts with "A4", and a requested name longer than two
                        ' characters never matches.
                        Case Mid(ps.PaperName, 1, 2) = L_用紙サイズ
                            ' The loop stops at the first paper that matches.
                            .DefaultPageSettings.PaperSize = ps
                            L_Set = "有り"
                            Exit For
                    End Select
                Next
            End With

            ' When no paper matched, only a message is shown, and the orientation and margins
            ' below are still applied.
            If L_Set = "無し" Then
                MD_基本.GS_ERRMSG("", L_用紙サイズ & "用紙に印刷出来ません。手動で操作願います。")
            End If

            If L_印刷方向 = "横" Then
                L_ReportViewer1.PrinterSettings.DefaultPageSettings.Landscape = True
            Else
                L_ReportViewer1.PrinterSettings.DefaultPageSettings.Landscape = False
            End If

            ' Margins are in hundredths of an inch, so 20 gives 0.2 inch on the left and top.
            L_ReportViewer1.PrinterSettings.DefaultPageSettings.Margins.Left = 20
            L_ReportViewer1.PrinterSettings.DefaultPageSettings.Margins.Top = 20
            L_ReportViewer1.PrinterSettings.DefaultPageSettings.Margins.Right = 0
            L_ReportViewer1.PrinterSettings.DefaultPageSettings.Margins.Bottom = 0
            L_ReportViewer1.SetPageSettings(L_ReportViewer1.PrinterSettings.DefaultPageSettings)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_用紙サイズ設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '*== GS_日数削除 : 指定日より前の行を削除 ==================================================================
    ''' <summary>
    ''' Deletes from L_テーブル the rows whose date (the table's first date column) is before L_日付.
    ''' A table with no date column keeps all its rows.
    ''' </summary>
    Public Sub GS_日数削除(ByVal L_テーブル As String, ByVal L_日付 As Date)
        Try
            Using L_Connection As New OleDb.OleDbConnection(GF_ConnectionString())
                Dim L_Table As New DataTable
                ' WHERE 1 = 0 returns no rows, so Fill loads only the column types. Fill opens and
                ' closes the connection itself, which is why the connection is opened again before
                ' the DELETE.
                Call New OleDb.OleDbDataAdapter("SELECT * FROM [" & L_テーブル & "] WHERE 1 = 0", L_Connection).Fill(L_Table)
                For Each L_列 As DataColumn In L_Table.Columns
                    If L_列.DataType Is GetType(Date) Then
                        Dim L_Command As New OleDb.OleDbCommand("DELETE FROM [" & L_テーブル & "] WHERE [" & L_列.ColumnName & "] < ?", L_Connection)
                        ' OleDb binds ? placeholders by position, so the parameter name is
                        ' ignored. The comparison is strict, so a row dated exactly L_日付 is kept.
                        L_Command.Parameters.AddWithValue("@日付", L_日付)
                        L_Connection.Open()
                        L_Command.ExecuteNonQuery()
                        Exit For
                    End If
                Next
            End Using
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_日数削除", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Module

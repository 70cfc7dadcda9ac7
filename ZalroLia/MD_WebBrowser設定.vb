' Scans a text file for the first line starting with "BASEURL=", navigates F_照会_Tree_WebBrowser to
' the rest of that line, shows it and returns that value; with no such line or on a read error it
' returns an empty string.
Imports System.IO

Module MD_WebBrowser設定

    Public Function GF_URL_抽出(ByVal L_File As String) As String

        Dim WK_ファイル As StreamReader = Nothing

        Try

            Dim WK_Line As String

            WK_ファイル = New StreamReader(L_File)

            WK_Line = WK_ファイル.ReadLine

            GF_URL_抽出 = ""
            While WK_Line IsNot Nothing
                If Mid(WK_Line, 1, 8) = "BASEURL=" Then
                    ' For "BASEURL=abc", length 11 minus 8 keeps the 3 characters from position 9,
                    ' giving "abc".
                    GF_URL_抽出 = Mid(WK_Line, 9, Len(WK_Line) - 8)

                    '↓(2012,1/6)追加
                    '↓得意先の店舗が一つのときは一つめのページに受注登録のページが欲しいためWebBrowserからだと

                    F_照会_Tree_WebBrowser.Navigate(GF_URL_抽出)
                    F_照会_Tree_WebBrowser.Visible = True
                    Exit While
                End If
                WK_Line = WK_ファイル.ReadLine
            End While

        Catch EX As Exception

            GF_URL_抽出 = ""
            GS_Cursors_Default()

            MessageBox.Show(EX.Message, "GF_URL_抽出", _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Warning)
            Exit Function

        Finally

            ' This runs even after Exit Function in the Catch, so the reader is also closed on
            ' error.
            If WK_ファイル IsNot Nothing Then
                WK_ファイル.Close()
            End If

        End Try

    End Function

End Module

' Loads one record, found by its ID, into this scan form and handles three buttons. データ管理_Get asks
' cls照会 for the record and fills the edit controls, skipping each category, data-type or remarks
' control whose check box is ticked. It then copies the record into the form's G_01_ variables and
' calls MD_Tree変数設定.GS_OLD_MEセット, which it calls again on every path before rebuilding the
' data-type and category combo lists. The two copy buttons put the G_複写_..._NEW values back into
' the combos, and the copy-with-description button also fills the description box, but only after
' a confirmation that defaults to No. The release button passes straight to 削除処理.
Partial Public Class fm_Scan
    Inherits System.Windows.Forms.Form

#Region "データ管理_Get"
    ''' <summary>
    ''' Takes the record ID, gives it both to the cls照会 constructor and to getQ_データ管理_説明, and reads
    ''' the result from the DataTable that the query fills. Any exception inside is caught here: the
    ''' cursor is reset and the message is shown with the method name as its caption, so callers
    ''' never see it.
    ''' </summary>
    Private Function データ管理_Get(ByVal L_データ管理ID As Long) As String
        Try
            Dim CLSQNEW As New cls照会(L_データ管理ID)
            Dim DT_データ管理 As New DataTable
            ' The form is filled only when the query returns True, and then only Rows(0) is read,
            ' so the table must hold at least one row. When it returns False, the controls and
            ' G_01_ variables keep their old values, but the steps after End If still run.
            If CLSQNEW.getQ_データ管理_説明(DT_データ管理, L_データ管理ID) = True Then
                Txtデータ管理ID.Text = DT_データ管理.Rows(0)("データ管理ID")
                ' When Chk分類01 is ticked, the combo keeps its current text and the loaded record
                ' does not replace it. Otherwise a 分類ID01 of 0 shows the group text instead of a
                ' category name: ID 0 with a null グループ01 gives an empty box, ID 0 with グループ01 set
                ' shows that group, and any other ID such as 7 shows 分類名01. Categories 02 to 05
                ' below follow the same pattern.
                If Chk分類01.Checked = False Then
                    If DT_データ管理.Rows(0)("分類ID01") = 0 Then
                        If DT_データ管理.Rows(0)("グループ01") Is DBNull.Value Then
                            Cmb分類名01.Text = ""
                        Else
                            Cmb分類名01.Text = DT_データ管理.Rows(0)("グループ01")
                        End If
                    Else
                        Cmb分類名01.Text = DT_データ管理.Rows(0)("分類名01")
                    End If
                End If
                If Chk分類02.Checked = False Then
                    If DT_データ管理.Rows(0)("分類ID02") = 0 Then
                        If DT_データ管理.Rows(0)("グループ02") Is DBNull.Value Then
                            Cmb分類名02.Text = ""
                        Else
                            Cmb分類名02.Text = DT_データ管理.Rows(0)("グループ02")
                        End If
                    Else
                        Cmb分類名02.Text = DT_データ管理.Rows(0)("分類名02")
                    End If
                End If
                If Chk分類03.Checked = False Then
                    If DT_データ管理.Rows(0)("分類ID03") = 0 Then
                        If DT_データ管理.Rows(0)("グループ03") Is DBNull.Value Then
                            Cmb分類名03.Text = ""
                        Else
                            Cmb分類名03.Text = DT_データ管理.Rows(0)("グループ03")
                        End If
                    Else
                        Cmb分類名03.Text = DT_データ管理.Rows(0)("分類名03")
                    End If
                End If
                If Chk分類04.Checked = False Then
                    If DT_データ管理.Rows(0)("分類ID04") = 0 Then
                        If DT_データ管理.Rows(0)("グループ04") Is DBNull.Value Then
                            Cmb分類名04.Text = ""
                        Else
                            Cmb分類名04.Text = DT_データ管理.Rows(0)("グループ04")
                        End If
                    Else
                        Cmb分類名04.Text = DT_データ管理.Rows(0)("分類名04")
                    End If
                End If
                If Chk分類05.Checked = False Then
                    If DT_データ管理.Rows(0)("分類ID05") = 0 Then
                        If DT_データ管理.Rows(0)("グループ05") Is DBNull.Value Then
                            Cmb分類名05.Text = ""
                        Else
                            Cmb分類名05.Text = DT_データ管理.Rows(0)("グループ05")
                        End If
                    Else
                        Cmb分類名05.Text = DT_データ管理.Rows(0)("分類名05")
                    End If
                End If

                ' The data-type and remarks controls use the same keep-if-ticked rule as the
                ' categories, and a null remark becomes an empty string.
                If Chkデータ種類.Checked = False Then
                    Cmbデータ種類.Text = DT_データ管理.Rows(0)("データ種類")
                End If

                If Chk備考.Checked = False Then
                    If DT_データ管理.Rows(0)("備考") Is DBNull.Value Then
                        Txt備考.Text = ""
                    Else
                        Txt備考.Text = DT_データ管理.Rows(0)("備考")
                    End If
                End If

                ' The 追番, 説明, 画像縦横, 保管場所 and グループ controls are not guarded by a check box, so
                ' every successful load overwrites them.
                Txt追番.Text = DT_データ管理.Rows(0)("追番")
                If DT_データ管理.Rows(0)("説明") Is DBNull.Value Then
                    Txt説明.Text = ""
                Else
                    Txt説明.Text = DT_データ管理.Rows(0)("説明")
                End If
                If DT_データ管理.Rows(0)("画像縦横") Is DBNull.Value Then
                    Txt画像縦横.Text = ""
                Else
                    Txt画像縦横.Text = DT_データ管理.Rows(0)("画像縦横")
                End If

                If DT_データ管理.Rows(0)("保管場所") Is DBNull.Value Then
                    Txt保管場所.Text = ""
                Else
                    Txt保管場所.Text = DT_データ管理.Rows(0)("保管場所")
                End If
                ' The scanner flag comes straight from the row. A few lines below it decides
                ' whether 保管場所 can be edited: when it is ticked the storage-place box is disabled,
                ' and when it is not the box is enabled.
                Chkスキャナー取り込み区分.Checked = DT_データ管理.Rows(0)("スキャナー取り込み区分")
                If DT_データ管理.Rows(0)("グループ") Is DBNull.Value Then
                    Txtグループ.Text = ""
                Else
                    Txtグループ.Text = DT_データ管理.Rows(0)("グループ")
                End If


                ' Runs after the controls are filled but before the G_01_ variables are set, and
                ' again at the end of the method on every path.
                MD_Tree変数設定.GS_OLD_MEセット()

                If Chkスキャナー取り込み区分.Checked = True Then
                    Txt保管場所.Enabled = False
                Else
                    Txt保管場所.Enabled = True
                End If
                ' The icon ID goes into a text box, and G_01_アイコンID is later read back from this
                ' text rather than from the row.
                TxtアイコンID.Text = DT_データ管理.Rows(0)("アイコンID")

                ' Snapshot of the record as loaded. The IDs come from the row, but G_01_データ種類 and
                ' G_01_分類名01 to 05 are read from the combo text. For example, if Chk分類01 is ticked
                ' and the combo shows another category, G_01_分類ID01 holds the row's ID while
                ' G_01_分類名01 holds the kept text.
                G_01_データ管理ID = DT_データ管理.Rows(0)("データ管理ID")
                G_01_データ種類ID = DT_データ管理.Rows(0)("データ種類ID")
                G_01_データ種類 = Cmbデータ種類.Text
                If DT_データ管理.Rows(0)("説明") Is DBNull.Value Then
                    G_01_説明 = ""
                Else
                    G_01_説明 = DT_データ管理.Rows(0)("説明")
                End If
                If DT_データ管理.Rows(0)("保管場所") Is DBNull.Value Then
                    G_01_保管場所 = ""
                Else
                    G_01_保管場所 = DT_データ管理.Rows(0)("保管場所")
                End If
                If DT_データ管理.Rows(0)("備考") Is DBNull.Value Then
                    G_01_備考 = ""
                Else
                    G_01_備考 = DT_データ管理.Rows(0)("備考")
                End If
                G_01_分類ID01 = DT_データ管理.Rows(0)("分類ID01")
                G_01_分類ID02 = DT_データ管理.Rows(0)("分類ID02")
                G_01_分類ID03 = DT_データ管理.Rows(0)("分類ID03")
                G_01_分類ID04 = DT_データ管理.Rows(0)("分類ID04")
                G_01_分類ID05 = DT_データ管理.Rows(0)("分類ID05")
                G_01_分類名01 = Cmb分類名01.Text
                G_01_分類名02 = Cmb分類名02.Text
                G_01_分類名03 = Cmb分類名03.Text
                G_01_分類名04 = Cmb分類名04.Text
                G_01_分類名05 = Cmb分類名05.Text
                ' The group values are stored from the row whatever the check boxes show, and a
                ' null becomes an empty string. So G_01_グループ01 can differ from Cmb分類名01 when
                ' 分類ID01 is not 0 or when the category was kept.
                If DT_データ管理.Rows(0)("グループ01") Is DBNull.Value Then
                    G_01_グループ01 = ""
                Else
                    G_01_グループ01 = DT_データ管理.Rows(0)("グループ01")
                End If
                If DT_データ管理.Rows(0)("グループ02") Is DBNull.Value Then
                    G_01_グループ02 = ""
                Else
                    G_01_グループ02 = DT_データ管理.Rows(0)("グループ02")
                End If
                If DT_データ管理.Rows(0)("グループ03") Is DBNull.Value Then
                    G_01_グループ03 = ""
                Else
                    G_01_グループ03 = DT_データ管理.Rows(0)("グループ03")
                End If
                If DT_データ管理.Rows(0)("グループ04") Is DBNull.Value Then
                    G_01_グループ04 = ""
                Else
                    G_01_グループ04 = DT_データ管理.Rows(0)("グループ04")
                End If
                If DT_データ管理.Rows(0)("グループ05") Is DBNull.Value Then
                    G_01_グループ05 = ""
                Else
                    G_01_グループ05 = DT_データ管理.Rows(0)("グループ05")
                End If
                If DT_データ管理.Rows(0)("グループ") Is DBNull.Value Then
                    G_01_グループ = ""
                Else
                    G_01_グループ = DT_データ管理.Rows(0)("グループ")
                End If

                G_01_追番 = DT_データ管理.Rows(0)("追番")
                G_01_スキャナー取り込み区分 = DT_データ管理.Rows(0)("スキャナー取り込み区分")
                ' The storage folder is stored only in a variable and is never shown in a control;
                ' a null becomes an empty string.
                If DT_データ管理.Rows(0)("保管フォルダ") Is DBNull.Value Then
                    G_01_保管フォルダ = ""
                Else
                    G_01_保管フォルダ = DT_データ管理.Rows(0)("保管フォルダ")
                End If
                If DT_データ管理.Rows(0)("画像縦横") Is DBNull.Value Then
                    G_01_画像縦横 = ""
                Else
                    G_01_画像縦横 = DT_データ管理.Rows(0)("画像縦横")
                End If

                ' The twenty text items have no controls on this form. They are kept only in G_01_
                ' variables, and each null becomes an empty string.
                If DT_データ管理.Rows(0)("文字項目01") Is DBNull.Value Then
                    G_01_文字項目01 = ""
                Else
                    G_01_文字項目01 = DT_データ管理.Rows(0)("文字項目01")
                End If
                If DT_データ管理.Rows(0)("文字項目02") Is DBNull.Value Then
                    G_01_文字項目02 = ""
                Else
                    G_01_文字項目02 = DT_データ管理.Rows(0)("文字項目02")
                End If
                If DT_データ管理.Rows(0)("文字項目03") Is DBNull.Value Then
                    G_01_文字項目03 = ""
                Else
                    G_01_文字項目03 = DT_データ管理.Rows(0)("文字項目03")
                End If
                If DT_データ管理.Rows(0)("文字項目04") Is DBNull.Value Then
                    G_01_文字項目04 = ""
                Else
                    G_01_文字項目04 = DT_データ管理.Rows(0)("文字項目04")
                End If
                If DT_データ管理.Rows(0)("文字項目05") Is DBNull.Value Then
                    G_01_文字項目05 = ""
                Else
                    G_01_文字項目05 = DT_データ管理.Rows(0)("文字項目05")
                End If
                If DT_データ管理.Rows(0)("文字項目06") Is DBNull.Value Then
                    G_01_文字項目06 = ""
                Else
                    G_01_文字項目06 = DT_データ管理.Rows(0)("文字項目06")
                End If
                If DT_データ管理.Rows(0)("文字項目07") Is DBNull.Value Then
                    G_01_文字項目07 = ""
                Else
                    G_01_文字項目07 = DT_データ管理.Rows(0)("文字項目07")
                End If
                If DT_データ管理.Rows(0)("文字項目08") Is DBNull.Value Then
                    G_01_文字項目08 = ""
                Else
                    G_01_文字項目08 = DT_データ管理.Rows(0)("文字項目08")
                End If
                If DT_データ管理.Rows(0)("文字項目09") Is DBNull.Value Then
                    G_01_文字項目09 = ""
                Else
                    G_01_文字項目09 = DT_データ管理.Rows(0)("文字項目09")
                End If
                If DT_データ管理.Rows(0)("文字項目10") Is DBNull.Value Then
                    G_01_文字項目10 = ""
                Else
                    G_01_文字項目10 = DT_データ管理.Rows(0)("文字項目10")
                End If
                If DT_データ管理.Rows(0)("文字項目11") Is DBNull.Value Then
                    G_01_文字項目11 = ""
                Else
                    G_01_文字項目11 = DT_データ管理.Rows(0)("文字項目11")
                End If
                If DT_データ管理.Rows(0)("文字項目12") Is DBNull.Value Then
                    G_01_文字項目12 = ""
                Else
                    G_01_文字項目12 = DT_データ管理.Rows(0)("文字項目12")
                End If
                If DT_データ管理.Rows(0)("文字項目13") Is DBNull.Value Then
                    G_01_文字項目13 = ""
                Else
                    G_01_文字項目13 = DT_データ管理.Rows(0)("文字項目13")
                End If
                If DT_データ管理.Rows(0)("文字項目14") Is DBNull.Value Then
                    G_01_文字項目14 = ""
                Else
                    G_01_文字項目14 = DT_データ管理.Rows(0)("文字項目14")
                End If
                If DT_データ管理.Rows(0)("文字項目15") Is DBNull.Value Then
                    G_01_文字項目15 = ""
                Else
                    G_01_文字項目15 = DT_データ管理.Rows(0)("文字項目15")
                End If
                If DT_データ管理.Rows(0)("文字項目16") Is DBNull.Value Then
                    G_01_文字項目16 = ""
                Else
                    G_01_文字項目16 = DT_データ管理.Rows(0)("文字項目16")
                End If
                If DT_データ管理.Rows(0)("文字項目17") Is DBNull.Value Then
                    G_01_文字項目17 = ""
                Else
                    G_01_文字項目17 = DT_データ管理.Rows(0)("文字項目17")
                End If
                If DT_データ管理.Rows(0)("文字項目18") Is DBNull.Value Then
                    G_01_文字項目18 = ""
                Else
                    G_01_文字項目18 = DT_データ管理.Rows(0)("文字項目18")
                End If
                If DT_データ管理.Rows(0)("文字項目19") Is DBNull.Value Then
                    G_01_文字項目19 = ""
                Else
                    G_01_文字項目19 = DT_データ管理.Rows(0)("文字項目19")
                End If
                If DT_データ管理.Rows(0)("文字項目20") Is DBNull.Value Then
                    G_01_文字項目20 = ""
                Else
                    G_01_文字項目20 = DT_データ管理.Rows(0)("文字項目20")
                End If

                ' The ten numeric items and ten check items are assigned directly from the row
                ' with no DBNull branch, unlike the text items above.
                G_01_数字項目01 = DT_データ管理.Rows(0)("数字項目01")
                G_01_数字項目02 = DT_データ管理.Rows(0)("数字項目02")
                G_01_数字項目03 = DT_データ管理.Rows(0)("数字項目03")
                G_01_数字項目04 = DT_データ管理.Rows(0)("数字項目04")
                G_01_数字項目05 = DT_データ管理.Rows(0)("数字項目05")
                G_01_数字項目06 = DT_データ管理.Rows(0)("数字項目06")
                G_01_数字項目07 = DT_データ管理.Rows(0)("数字項目07")
                G_01_数字項目08 = DT_データ管理.Rows(0)("数字項目08")
                G_01_数字項目09 = DT_データ管理.Rows(0)("数字項目09")
                G_01_数字項目10 = DT_データ管理.Rows(0)("数字項目10")

                G_01_チェック項目01 = DT_データ管理.Rows(0)("チェック項目01")
                G_01_チェック項目02 = DT_データ管理.Rows(0)("チェック項目02")
                G_01_チェック項目03 = DT_データ管理.Rows(0)("チェック項目03")
                G_01_チェック項目04 = DT_データ管理.Rows(0)("チェック項目04")
                G_01_チェック項目05 = DT_データ管理.Rows(0)("チェック項目05")
                G_01_チェック項目06 = DT_データ管理.Rows(0)("チェック項目06")
                G_01_チェック項目07 = DT_データ管理.Rows(0)("チェック項目07")
                G_01_チェック項目08 = DT_データ管理.Rows(0)("チェック項目08")
                G_01_チェック項目09 = DT_データ管理.Rows(0)("チェック項目09")
                G_01_チェック項目10 = DT_データ管理.Rows(0)("チェック項目10")
                G_01_アイコンID = TxtアイコンID.Text


            End If

            ' Runs whether or not the query succeeded, after the controls have been set. The
            ' data-type and category combo lists are then rebuilt through MD_コンボボックス.
            MD_Tree変数設定.GS_OLD_MEセット()
#Region "データ種類"
            MD_コンボボックス.GS_データ種類_コンボボックス(Cmbデータ種類)
#End Region

#Region "分類,名"

            MD_コンボボックス.GS_分類名_コンボボックス(Cmb分類名01, Cmb分類名02, Cmb分類名03, Cmb分類名04, Cmb分類名05)

#End Region

        Catch ex As Exception
            ' On an error the cursor is reset first, so a wait cursor set earlier is not left
            ' showing behind the message box.
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "データ管理_Get", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Function

#End Region
#Region "複写"
    ''' <summary>
    ''' Restores the previous categories and data type into the five category combos and the
    ''' data-type combo. Only an empty G_複写_Cmbデータ種類_NEW stops the copy, so empty category values
    ''' are still copied as empty text.
    ''' </summary>
    Private Sub B_複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_複写.Click
        Try
            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。")
                Exit Sub
            End If

            ' Declared without a type, so the variable is an Object that holds the prompt string.
            Dim message
            message = "前回の分類・データ種類を複写してもよろしいですか？"
            'メッセージボックスを表示する
            If MessageBox.Show(message, " ", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                ' Reached only when the user answers Yes. Button2 is the default, so pressing
                ' Enter on the prompt leaves the form unchanged.
                Cmb分類名01.Text = G_複写_Cmb分類名01_NEW
                Cmb分類名02.Text = G_複写_Cmb分類名02_NEW
                Cmb分類名03.Text = G_複写_Cmb分類名03_NEW
                Cmb分類名04.Text = G_複写_Cmb分類名04_NEW
                Cmb分類名05.Text = G_複写_Cmb分類名05_NEW
                Cmbデータ種類.Text = G_複写_Cmbデータ種類_NEW
            End If


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#End Region
#Region "説明複写"
    ''' <summary>
    ''' Does the same as the copy button, using the same guard on G_複写_Cmbデータ種類_NEW, and also copies
    ''' the saved description into Txt説明.
    ''' </summary>
    Private Sub B_説明複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明複写.Click
        Try
            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。")
                Exit Sub
            End If
            Dim message
            message = "前回の分類・データ種類・説明を複写してもよろしいですか？"
            'メッセージボックスを表示する
            If MessageBox.Show(message, " ", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                Cmb分類名01.Text = G_複写_Cmb分類名01_NEW
                Cmb分類名02.Text = G_複写_Cmb分類名02_NEW
                Cmb分類名03.Text = G_複写_Cmb分類名03_NEW
                Cmb分類名04.Text = G_複写_Cmb分類名04_NEW
                Cmb分類名05.Text = G_複写_Cmb分類名05_NEW
                Cmbデータ種類.Text = G_複写_Cmbデータ種類_NEW
                ' The description is the only extra value this button restores; 備考, 保管場所 and the
                ' other fields stay as they are.
                Txt説明.Text = G_複写_Txt説明_NEW
            End If


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_説明複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region
#Region "登録解除"
    ''' <summary>
    ''' All the work happens in 削除処理. Any exception that escapes it is reported here with the form
    ''' name and button name as the caption, after the cursor is reset.
    ''' </summary>
    Private Sub B_登録解除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_登録解除.Click
        Try
            削除処理()

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_登録解除_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#End Region

End Class

' Partial form class for a tree-view lookup screen that handles Enter-key focus movement, tab
' order, expanding and collapsing the tree, refreshing, and closing. Checkbox and button handlers
' each wrap their work in Try/Catch, restore the cursor on error and show the message with the
' method name in the caption. Closing runs several steps in order: it saves settings, asks for
' confirmation if an entry is in progress, resets the connection and clear state, and then checks
' whether related screens are still open. Any of these prompts can keep the form open.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Windows.Forms.ComboBox
Imports System.Threading 'b230730 新たに追加

Partial Public Class F_照会_Tree
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is what lets the handlers below bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents B_Txt説明複写 As System.Windows.Forms.Button
    Friend WithEvents B_Txt備考複写 As System.Windows.Forms.Button
    Friend WithEvents B_分類名03複写 As System.Windows.Forms.Button
    Friend WithEvents B_分類名04複写 As System.Windows.Forms.Button
    Friend WithEvents B_データ種類複写 As System.Windows.Forms.Button
    Friend WithEvents B_分類名05複写 As System.Windows.Forms.Button
    Friend WithEvents B_分類名02複写 As System.Windows.Forms.Button
    Friend WithEvents B_分類名01複写 As System.Windows.Forms.Button
    Friend WithEvents B_音源_楽譜の再生 As System.Windows.Forms.Button
    Friend WithEvents Panel_ファイル As System.Windows.Forms.Panel
    Friend WithEvents Cmb操作パターン As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents B_保管場所フォルダ変更 As System.Windows.Forms.Button
    Friend WithEvents Chk操作順連続表示 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_PC内 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ01 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ02 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ03 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ04 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ05 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ10 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ09 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ08 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ07 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ06 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents B_説明 As System.Windows.Forms.Button
    Friend WithEvents B_全説明 As System.Windows.Forms.Button
    Friend WithEvents B_エクスプローラ起動 As System.Windows.Forms.Button
    Friend WithEvents B_ネットワークフォルダ As System.Windows.Forms.Button
    Friend WithEvents DataSet_印刷用1 As DataSet_印刷用
    Friend WithEvents Chk虫眼鏡 As System.Windows.Forms.CheckBox
    Friend WithEvents Cmb第一分類名 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb特殊フォルダ As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Its signature matches a KeyPress handler. Pressing Enter moves focus forward, the way Tab
    ''' does: it skips controls without TabStop, includes nested child controls and wraps from the
    ''' last control to the first.
    ''' </summary>
    Private Sub KeyPress_SUB(ByVal sender As Object, _
                             ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try

            If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
                Me.SelectNextControl(sender, True, True, True, True)
                ' Marking the key as handled stops the Enter character from reaching the control,
                ' so it does not beep or add text.
                e.Handled = True
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name + " KeyPress_SUB", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Fixes the tab order of the entry controls: the five classification combos, then Cmbデータ種類,
    ''' Txt説明, Txt追番 and Txt備考. Moving with Enter follows this same order.
    ''' </summary>
    Private Sub TabIndex_SET()
        Try
            Me.Cmb分類名01.TabIndex = 1
            Me.Cmb分類名02.TabIndex = 2
            Me.Cmb分類名03.TabIndex = 3
            Me.Cmb分類名04.TabIndex = 4
            Me.Cmb分類名05.TabIndex = 5
            Me.Cmbデータ種類.TabIndex = 6
            Me.Txt説明.TabIndex = 7
            Me.Txt追番.TabIndex = 8      '20130401 修正 順番変更
            Me.Txt備考.TabIndex = 9      '20130401 修正 順番変更

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name + " TabIndex_SET", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub 階層表示_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles 階層表示.CheckedChanged
        Try
            GS_接続状況_REST()
            階層表示処理()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " 階層表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' When the box is checked, every node is expanded. When it is unchecked, both clear routines
    ''' run before every node is collapsed.
    ''' </summary>
    Private Sub 階層表示処理()
        Try
            Cursor.Current = Cursors.WaitCursor
            If 階層表示.Checked = True Then
                TreeView1.ExpandAll()
            Else
                GS_クリアー処理()
                GS_クリアー処理_RESET()
                TreeView1.CollapseAll()
            End If

            ' The cursor is reset here only on success; the Catch block resets it through
            ' GS_Cursors_Default instead.
            Cursor.Current = Cursors.Default　　'20130610
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " 階層表示処理", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub B_最新表示_Click(sender As System.Object, e As System.EventArgs) Handles B_最新表示.Click
        Try
            ' The Cmb第一分類名 list is refilled before GS_最新表示処理 runs, so the refresh sees the current
            ' first-classification entries.
            GS_第一分類名_コンボボックス(Cmb第一分類名)
            GS_最新表示処理()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_最新表示_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub 保管場所表示_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles 保管場所表示.CheckedChanged
        Try
            GS_TreeView1_Load()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " 保管場所表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub 検索文字_Enter(sender As System.Object, e As System.EventArgs)
        Try
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " 検索文字_Enter", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub F_照会_Tree_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim メッセージ As Object
            ' The close goes ahead unless a later prompt sets Cancel to True. If an exception
            ' occurs after this line, Cancel keeps its current value.
            e.Cancel = False
            ' These settings writes run before any prompt, so they happen even when the user later
            ' cancels the close.
            F_照会_Tree_ini_Write()    '設定項目の書き込み
            GS_Tree_環境設定_更新()    '条件を設定
            TK_環境設定_設定02_UPADATE()

            ' The text comparison fails for empty text and for exactly one space, so those cases
            ' close without a prompt. Text such as "a" sorts after " " and triggers the prompt,
            ' but only when Chk入力 is checked. Because And evaluates both sides, Txt説明.Text is
            ' always read.
            If Chk入力.Checked = True And Me.Txt説明.Text > " " Then     '20140406
                メッセージ = "説明欄が入力中です。破棄してもよろしいですか？"
                ' Button2 (No) is the default, so pressing Enter on this prompt keeps the typed
                ' text and cancels the close.
                If MessageBox.Show(メッセージ, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    e.Cancel = False
                    GS_特殊フォルダ抽出(Cmb特殊フォルダ.Text)
                    ' After GS_特殊フォルダ抽出 runs on the combo text, an empty G_特殊フォルダ_ドライブ causes the
                    ' combo text to be cleared. The other branch does the same.
                    If G_特殊フォルダ_ドライブ = "" Then
                        Me.Cmb特殊フォルダ.Text = ""
                    End If
                    GS_接続状況_REST()
                    GS_クリアー処理_RESET()
                Else
                    e.Cancel = True
                End If

            Else
                GS_特殊フォルダ抽出(Cmb特殊フォルダ.Text)　' b120710
                If G_特殊フォルダ_ドライブ = "" Then     'b100813
                    Me.Cmb特殊フォルダ.Text = ""          'b100813
                End If
                GS_接続状況_REST()
                GS_クリアー処理_RESET()
            End If

            ' Any return value other than "OK" leads to the second prompt.
            If GF_照会_Tree終了時_他画起動チェック() = "OK" Then
                ' なにもなし
            Else
                メッセージ = "この画面に関連する画面が起動していますが、" & Chr(13) & _
                                                  "終了してもよろしいですか？ " & Chr(13) & _
                                                  "終了した場合、エラーメッセージが表示されることがあります。" & Chr(13) & _
                                                  "その時はエラーメッセージは無視して下さい。"
                ' Answering Yes leaves e.Cancel unchanged. If the user answered No to the earlier
                ' discard prompt, Cancel is already True and the form stays open even after Yes
                ' here.
                If MessageBox.Show(メッセージ, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    '　なにもなし  b230217
                Else
                    e.Cancel = True '終了しない
                End If
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " F_照会_Tree_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

End Class

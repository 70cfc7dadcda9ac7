<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_ご注文
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_ご注文))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.B_TEST = New System.Windows.Forms.Button()
        Me.Label_表題 = New System.Windows.Forms.Label()
        Me.住所_市区郡カナ名 = New System.Windows.Forms.TextBox()
        Me.環境DB_バックアップ用TextBox = New System.Windows.Forms.TextBox()
        Me.WORKDBTextBox = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.物件番号 = New System.Windows.Forms.TextBox()
        Me.物件名 = New System.Windows.Forms.TextBox()
        Me.検索操作 = New System.Windows.Forms.TextBox()
        Me.号室 = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.B_閉じる = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ご要望内容TextBox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.FAXTextBox = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.合計金額TextBox = New System.Windows.Forms.TextBox()
        Me.B_計算 = New System.Windows.Forms.Button()
        Me.追加ご購入数TextBox = New System.Windows.Forms.TextBox()
        Me.新規ご購入数TextBox = New System.Windows.Forms.TextBox()
        Me.CDROM版ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.EMailTextBox = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TELTextBox = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.郵便番号TextBox = New System.Windows.Forms.TextBox()
        Me.住所_市区郡TextBox = New System.Windows.Forms.TextBox()
        Me.住所_詳細TextBox = New System.Windows.Forms.TextBox()
        Me.お客様ご担当者TextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ご担当者フリガナTextBox = New System.Windows.Forms.TextBox()
        Me.お客様TextBox = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.お客様フリガナTextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.B_メール作成 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.B_TEST)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label_表題)
        Me.SplitContainer1.Panel1.Controls.Add(Me.住所_市区郡カナ名)
        Me.SplitContainer1.Panel1.Controls.Add(Me.環境DB_バックアップ用TextBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.WORKDBTextBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.B_閉じる)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ご要望内容TextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.FAXTextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label38)
        Me.SplitContainer1.Panel2.Controls.Add(Me.合計金額TextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.B_計算)
        Me.SplitContainer1.Panel2.Controls.Add(Me.追加ご購入数TextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.新規ご購入数TextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CDROM版ComboBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer1.Panel2.Controls.Add(Me.EMailTextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label40)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TELTextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label39)
        Me.SplitContainer1.Panel2.Controls.Add(Me.郵便番号TextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.住所_市区郡TextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.住所_詳細TextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.お客様ご担当者TextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ご担当者フリガナTextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.お客様TextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.お客様フリガナTextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.B_メール作成)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.SplitContainer1.Size = New System.Drawing.Size(815, 673)
        Me.SplitContainer1.SplitterDistance = 48
        Me.SplitContainer1.TabIndex = 7
        '
        'B_TEST
        '
        Me.B_TEST.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_TEST.ForeColor = System.Drawing.Color.Black
        Me.B_TEST.Location = New System.Drawing.Point(430, 6)
        Me.B_TEST.Name = "B_TEST"
        Me.B_TEST.Size = New System.Drawing.Size(73, 37)
        Me.B_TEST.TabIndex = 620
        Me.B_TEST.TabStop = False
        Me.B_TEST.Text = "テスト"
        Me.B_TEST.UseVisualStyleBackColor = True
        Me.B_TEST.Visible = False
        '
        'Label_表題
        '
        Me.Label_表題.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_表題.ForeColor = System.Drawing.Color.White
        Me.Label_表題.Location = New System.Drawing.Point(3, 8)
        Me.Label_表題.Name = "Label_表題"
        Me.Label_表題.Size = New System.Drawing.Size(421, 31)
        Me.Label_表題.TabIndex = 180
        Me.Label_表題.Text = "QUAVORO-Managerご注文メール送信"
        '
        '住所_市区郡カナ名
        '
        Me.住所_市区郡カナ名.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.住所_市区郡カナ名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.住所_市区郡カナ名.Location = New System.Drawing.Point(183, 10)
        Me.住所_市区郡カナ名.Name = "住所_市区郡カナ名"
        Me.住所_市区郡カナ名.Size = New System.Drawing.Size(144, 19)
        Me.住所_市区郡カナ名.TabIndex = 619
        Me.住所_市区郡カナ名.Text = "住所_市区郡カナ名"
        Me.住所_市区郡カナ名.Visible = False
        '
        '環境DB_バックアップ用TextBox
        '
        Me.環境DB_バックアップ用TextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.環境DB_バックアップ用TextBox.Location = New System.Drawing.Point(79, 10)
        Me.環境DB_バックアップ用TextBox.Name = "環境DB_バックアップ用TextBox"
        Me.環境DB_バックアップ用TextBox.ReadOnly = True
        Me.環境DB_バックアップ用TextBox.Size = New System.Drawing.Size(155, 22)
        Me.環境DB_バックアップ用TextBox.TabIndex = 525
        Me.環境DB_バックアップ用TextBox.TabStop = False
        Me.環境DB_バックアップ用TextBox.Text = "環境DB_バックアップ用"
        '
        'WORKDBTextBox
        '
        Me.WORKDBTextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.WORKDBTextBox.Location = New System.Drawing.Point(75, 9)
        Me.WORKDBTextBox.Name = "WORKDBTextBox"
        Me.WORKDBTextBox.ReadOnly = True
        Me.WORKDBTextBox.Size = New System.Drawing.Size(159, 22)
        Me.WORKDBTextBox.TabIndex = 526
        Me.WORKDBTextBox.TabStop = False
        Me.WORKDBTextBox.Text = "WORKDB"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(51, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(130, 31)
        Me.TabControl1.TabIndex = 125
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.物件番号)
        Me.TabPage1.Controls.Add(Me.物件名)
        Me.TabPage1.Controls.Add(Me.検索操作)
        Me.TabPage1.Controls.Add(Me.号室)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(122, 5)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        '物件番号
        '
        Me.物件番号.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.物件番号.Location = New System.Drawing.Point(6, 91)
        Me.物件番号.Name = "物件番号"
        Me.物件番号.Size = New System.Drawing.Size(52, 22)
        Me.物件番号.TabIndex = 189
        Me.物件番号.Text = "物件番号"
        '
        '物件名
        '
        Me.物件名.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.物件名.Location = New System.Drawing.Point(6, 62)
        Me.物件名.Name = "物件名"
        Me.物件名.Size = New System.Drawing.Size(54, 22)
        Me.物件名.TabIndex = 188
        Me.物件名.Text = "物件名"
        '
        '検索操作
        '
        Me.検索操作.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.検索操作.Location = New System.Drawing.Point(6, 33)
        Me.検索操作.Name = "検索操作"
        Me.検索操作.Size = New System.Drawing.Size(64, 22)
        Me.検索操作.TabIndex = 187
        Me.検索操作.Text = "検索操作"
        '
        '号室
        '
        Me.号室.Location = New System.Drawing.Point(6, 7)
        Me.号室.Name = "号室"
        Me.号室.Size = New System.Drawing.Size(53, 19)
        Me.号室.TabIndex = 185
        Me.号室.Text = "号室"
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(122, 5)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'B_閉じる
        '
        Me.B_閉じる.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_閉じる.ForeColor = System.Drawing.Color.Black
        Me.B_閉じる.Location = New System.Drawing.Point(719, 5)
        Me.B_閉じる.Name = "B_閉じる"
        Me.B_閉じる.Size = New System.Drawing.Size(73, 37)
        Me.B_閉じる.TabIndex = 181
        Me.B_閉じる.TabStop = False
        Me.B_閉じる.Text = "閉じる"
        Me.B_閉じる.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(14, 121)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label12.Size = New System.Drawing.Size(32, 22)
        Me.Label12.TabIndex = 619
        Me.Label12.Text = "〒"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(14, 293)
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label11.Size = New System.Drawing.Size(117, 22)
        Me.Label11.TabIndex = 618
        Me.Label11.Text = "追加ご購入数"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(14, 259)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label4.Size = New System.Drawing.Size(117, 22)
        Me.Label4.TabIndex = 617
        Me.Label4.Text = "新規ご購入数"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(14, 362)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(727, 15)
        Me.Label10.TabIndex = 616
        Me.Label10.Text = "ご要望がありましたらご記入ください。(文字数に制限があります。文章が切れた場合、メール作成後追加願います。)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(12, 548)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(533, 30)
        Me.Label9.TabIndex = 615
        Me.Label9.Text = "各項目を入力後、左記、メール作成ボタンをクリックして下さい。メールが起動します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ご送信後、メールにて登録キ" & _
            "ーをお送り致します。"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(254, 291)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(341, 30)
        Me.Label8.TabIndex = 614
        Me.Label8.Text = "追加注文される方は、左にご購入数を入力願います。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "価格は1本あたり\2,000です。"
        '
        'ご要望内容TextBox
        '
        Me.ご要望内容TextBox.BackColor = System.Drawing.Color.White
        Me.ご要望内容TextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ご要望内容TextBox.ForeColor = System.Drawing.Color.Black
        Me.ご要望内容TextBox.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ご要望内容TextBox.Location = New System.Drawing.Point(14, 380)
        Me.ご要望内容TextBox.Multiline = True
        Me.ご要望内容TextBox.Name = "ご要望内容TextBox"
        Me.ご要望内容TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ご要望内容TextBox.Size = New System.Drawing.Size(775, 161)
        Me.ご要望内容TextBox.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(14, 327)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label7.Size = New System.Drawing.Size(117, 22)
        Me.Label7.TabIndex = 612
        Me.Label7.Text = "ご購入金額"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FAXTextBox
        '
        Me.FAXTextBox.BackColor = System.Drawing.Color.White
        Me.FAXTextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FAXTextBox.ForeColor = System.Drawing.Color.Black
        Me.FAXTextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.FAXTextBox.Location = New System.Drawing.Point(514, 157)
        Me.FAXTextBox.Name = "FAXTextBox"
        Me.FAXTextBox.Size = New System.Drawing.Size(238, 22)
        Me.FAXTextBox.TabIndex = 9
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label38.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(389, 157)
        Me.Label38.Name = "Label38"
        Me.Label38.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label38.Size = New System.Drawing.Size(117, 22)
        Me.Label38.TabIndex = 611
        Me.Label38.Text = "FAX"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '合計金額TextBox
        '
        Me.合計金額TextBox.BackColor = System.Drawing.Color.White
        Me.合計金額TextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!)
        Me.合計金額TextBox.ForeColor = System.Drawing.Color.Black
        Me.合計金額TextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.合計金額TextBox.Location = New System.Drawing.Point(137, 327)
        Me.合計金額TextBox.Name = "合計金額TextBox"
        Me.合計金額TextBox.ReadOnly = True
        Me.合計金額TextBox.Size = New System.Drawing.Size(107, 22)
        Me.合計金額TextBox.TabIndex = 609
        Me.合計金額TextBox.TabStop = False
        Me.合計金額TextBox.Text = "0"
        Me.合計金額TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'B_計算
        '
        Me.B_計算.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_計算.ForeColor = System.Drawing.Color.Black
        Me.B_計算.Location = New System.Drawing.Point(254, 325)
        Me.B_計算.Name = "B_計算"
        Me.B_計算.Size = New System.Drawing.Size(73, 30)
        Me.B_計算.TabIndex = 608
        Me.B_計算.TabStop = False
        Me.B_計算.Text = "計算"
        Me.B_計算.UseVisualStyleBackColor = True
        '
        '追加ご購入数TextBox
        '
        Me.追加ご購入数TextBox.BackColor = System.Drawing.Color.White
        Me.追加ご購入数TextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!)
        Me.追加ご購入数TextBox.ForeColor = System.Drawing.Color.Black
        Me.追加ご購入数TextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.追加ご購入数TextBox.Location = New System.Drawing.Point(137, 293)
        Me.追加ご購入数TextBox.Name = "追加ご購入数TextBox"
        Me.追加ご購入数TextBox.Size = New System.Drawing.Size(107, 22)
        Me.追加ご購入数TextBox.TabIndex = 13
        Me.追加ご購入数TextBox.Text = "0"
        Me.追加ご購入数TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '新規ご購入数TextBox
        '
        Me.新規ご購入数TextBox.BackColor = System.Drawing.Color.White
        Me.新規ご購入数TextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!)
        Me.新規ご購入数TextBox.ForeColor = System.Drawing.Color.Black
        Me.新規ご購入数TextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.新規ご購入数TextBox.Location = New System.Drawing.Point(137, 259)
        Me.新規ご購入数TextBox.Name = "新規ご購入数TextBox"
        Me.新規ご購入数TextBox.Size = New System.Drawing.Size(107, 22)
        Me.新規ご購入数TextBox.TabIndex = 12
        Me.新規ご購入数TextBox.Text = "0"
        Me.新規ご購入数TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CDROM版ComboBox
        '
        Me.CDROM版ComboBox.BackColor = System.Drawing.Color.White
        Me.CDROM版ComboBox.CausesValidation = False
        Me.CDROM版ComboBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CDROM版ComboBox.ForeColor = System.Drawing.Color.Black
        Me.CDROM版ComboBox.FormattingEnabled = True
        Me.CDROM版ComboBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.CDROM版ComboBox.Items.AddRange(New Object() {"注文しない", "注文する"})
        Me.CDROM版ComboBox.Location = New System.Drawing.Point(138, 225)
        Me.CDROM版ComboBox.MaxDropDownItems = 30
        Me.CDROM版ComboBox.Name = "CDROM版ComboBox"
        Me.CDROM版ComboBox.Size = New System.Drawing.Size(107, 23)
        Me.CDROM版ComboBox.TabIndex = 11
        Me.CDROM版ComboBox.Text = "注文しない"
        Me.CDROM版ComboBox.Visible = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(14, 225)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label17.Size = New System.Drawing.Size(117, 22)
        Me.Label17.TabIndex = 552
        Me.Label17.Text = "CDROM版"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label17.Visible = False
        '
        'EMailTextBox
        '
        Me.EMailTextBox.BackColor = System.Drawing.Color.White
        Me.EMailTextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EMailTextBox.ForeColor = System.Drawing.Color.Black
        Me.EMailTextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.EMailTextBox.Location = New System.Drawing.Point(137, 191)
        Me.EMailTextBox.Name = "EMailTextBox"
        Me.EMailTextBox.Size = New System.Drawing.Size(238, 22)
        Me.EMailTextBox.TabIndex = 10
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label40.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(14, 191)
        Me.Label40.Name = "Label40"
        Me.Label40.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label40.Size = New System.Drawing.Size(117, 22)
        Me.Label40.TabIndex = 520
        Me.Label40.Text = "EMail"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TELTextBox
        '
        Me.TELTextBox.BackColor = System.Drawing.Color.White
        Me.TELTextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TELTextBox.ForeColor = System.Drawing.Color.Black
        Me.TELTextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TELTextBox.Location = New System.Drawing.Point(136, 157)
        Me.TELTextBox.Name = "TELTextBox"
        Me.TELTextBox.Size = New System.Drawing.Size(238, 22)
        Me.TELTextBox.TabIndex = 8
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label39.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(14, 157)
        Me.Label39.Name = "Label39"
        Me.Label39.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label39.Size = New System.Drawing.Size(117, 22)
        Me.Label39.TabIndex = 518
        Me.Label39.Text = "TEL"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '郵便番号TextBox
        '
        Me.郵便番号TextBox.BackColor = System.Drawing.Color.White
        Me.郵便番号TextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.郵便番号TextBox.ForeColor = System.Drawing.Color.Black
        Me.郵便番号TextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.郵便番号TextBox.Location = New System.Drawing.Point(52, 122)
        Me.郵便番号TextBox.Name = "郵便番号TextBox"
        Me.郵便番号TextBox.Size = New System.Drawing.Size(78, 22)
        Me.郵便番号TextBox.TabIndex = 5
        '
        '住所_市区郡TextBox
        '
        Me.住所_市区郡TextBox.BackColor = System.Drawing.Color.White
        Me.住所_市区郡TextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.住所_市区郡TextBox.ForeColor = System.Drawing.Color.Black
        Me.住所_市区郡TextBox.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.住所_市区郡TextBox.Location = New System.Drawing.Point(135, 122)
        Me.住所_市区郡TextBox.Name = "住所_市区郡TextBox"
        Me.住所_市区郡TextBox.Size = New System.Drawing.Size(324, 22)
        Me.住所_市区郡TextBox.TabIndex = 6
        '
        '住所_詳細TextBox
        '
        Me.住所_詳細TextBox.BackColor = System.Drawing.Color.White
        Me.住所_詳細TextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.住所_詳細TextBox.ForeColor = System.Drawing.Color.Black
        Me.住所_詳細TextBox.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.住所_詳細TextBox.Location = New System.Drawing.Point(465, 122)
        Me.住所_詳細TextBox.Name = "住所_詳細TextBox"
        Me.住所_詳細TextBox.Size = New System.Drawing.Size(324, 22)
        Me.住所_詳細TextBox.TabIndex = 7
        '
        'お客様ご担当者TextBox
        '
        Me.お客様ご担当者TextBox.BackColor = System.Drawing.Color.White
        Me.お客様ご担当者TextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.お客様ご担当者TextBox.ForeColor = System.Drawing.Color.Black
        Me.お客様ご担当者TextBox.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.お客様ご担当者TextBox.Location = New System.Drawing.Point(594, 88)
        Me.お客様ご担当者TextBox.Name = "お客様ご担当者TextBox"
        Me.お客様ご担当者TextBox.Size = New System.Drawing.Size(195, 22)
        Me.お客様ご担当者TextBox.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(471, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label3.Size = New System.Drawing.Size(117, 22)
        Me.Label3.TabIndex = 509
        Me.Label3.Text = "ご担当者"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ご担当者フリガナTextBox
        '
        Me.ご担当者フリガナTextBox.BackColor = System.Drawing.Color.White
        Me.ご担当者フリガナTextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ご担当者フリガナTextBox.ForeColor = System.Drawing.Color.Black
        Me.ご担当者フリガナTextBox.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.ご担当者フリガナTextBox.Location = New System.Drawing.Point(594, 54)
        Me.ご担当者フリガナTextBox.Name = "ご担当者フリガナTextBox"
        Me.ご担当者フリガナTextBox.Size = New System.Drawing.Size(195, 22)
        Me.ご担当者フリガナTextBox.TabIndex = 4
        '
        'お客様TextBox
        '
        Me.お客様TextBox.BackColor = System.Drawing.Color.White
        Me.お客様TextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.お客様TextBox.ForeColor = System.Drawing.Color.Black
        Me.お客様TextBox.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.お客様TextBox.Location = New System.Drawing.Point(135, 88)
        Me.お客様TextBox.Name = "お客様TextBox"
        Me.お客様TextBox.Size = New System.Drawing.Size(324, 22)
        Me.お客様TextBox.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(14, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label6.Size = New System.Drawing.Size(117, 22)
        Me.Label6.TabIndex = 505
        Me.Label6.Text = "お客様"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'お客様フリガナTextBox
        '
        Me.お客様フリガナTextBox.BackColor = System.Drawing.Color.White
        Me.お客様フリガナTextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.お客様フリガナTextBox.ForeColor = System.Drawing.Color.Black
        Me.お客様フリガナTextBox.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.お客様フリガナTextBox.Location = New System.Drawing.Point(135, 54)
        Me.お客様フリガナTextBox.Name = "お客様フリガナTextBox"
        Me.お客様フリガナTextBox.Size = New System.Drawing.Size(324, 22)
        Me.お客様フリガナTextBox.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(14, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label5.Size = New System.Drawing.Size(117, 22)
        Me.Label5.TabIndex = 504
        Me.Label5.Text = "ﾌﾘｶﾞﾅ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(254, 257)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(399, 30)
        Me.Label2.TabIndex = 501
        Me.Label2.Text = "新規注文される方は、左にご購入数を入力願います。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1本の価格は\3,000、2本以上の価格は1本あたり\2,000です。"
        '
        'B_メール作成
        '
        Me.B_メール作成.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_メール作成.ForeColor = System.Drawing.Color.Blue
        Me.B_メール作成.Location = New System.Drawing.Point(658, 551)
        Me.B_メール作成.Name = "B_メール作成"
        Me.B_メール作成.Size = New System.Drawing.Size(121, 44)
        Me.B_メール作成.TabIndex = 188
        Me.B_メール作成.TabStop = False
        Me.B_メール作成.Text = "メール作成"
        Me.B_メール作成.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(767, 44)
        Me.Label1.TabIndex = 500
        Me.Label1.Text = "ご注文は、下記から入力願います。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "メールが作成できない場合、お手数ですが""order@vendor.example""まで" & _
            "ご注文願います。"
        '
        'F_ご注文
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(815, 673)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_ご注文"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ご注文"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label_表題 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents 物件番号 As System.Windows.Forms.TextBox
    Friend WithEvents 物件名 As System.Windows.Forms.TextBox
    Friend WithEvents 検索操作 As System.Windows.Forms.TextBox
    Friend WithEvents 号室 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents B_メール作成 As System.Windows.Forms.Button
    Friend WithEvents B_閉じる As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 環境DB_バックアップ用TextBox As System.Windows.Forms.TextBox
    Friend WithEvents WORKDBTextBox As System.Windows.Forms.TextBox
    Friend WithEvents お客様TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents お客様フリガナTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents お客様ご担当者TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ご担当者フリガナTextBox As System.Windows.Forms.TextBox
    Friend WithEvents 郵便番号TextBox As System.Windows.Forms.TextBox
    Friend WithEvents 住所_市区郡TextBox As System.Windows.Forms.TextBox
    Friend WithEvents 住所_詳細TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EMailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TELTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents CDROM版ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents B_計算 As System.Windows.Forms.Button
    Friend WithEvents 追加ご購入数TextBox As System.Windows.Forms.TextBox
    Friend WithEvents 新規ご購入数TextBox As System.Windows.Forms.TextBox
    Friend WithEvents 合計金額TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents FAXTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ご要望内容TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 住所_市区郡カナ名 As System.Windows.Forms.TextBox
    Friend WithEvents B_TEST As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class

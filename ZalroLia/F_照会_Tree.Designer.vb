Partial Class F_照会_Tree
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_照会_Tree))
        Me.B_印刷A3 = New System.Windows.Forms.Button()
        Me.B_印刷B4 = New System.Windows.Forms.Button()
        Me.B_画像編集 = New System.Windows.Forms.Button()
        Me.B_印刷B5 = New System.Windows.Forms.Button()
        Me.B_印刷A4 = New System.Windows.Forms.Button()
        Me.B_画像表示 = New System.Windows.Forms.Button()
        Me.B_既定以外から起動_フォルダ = New System.Windows.Forms.Button()
        Me.B_既定以外から起動 = New System.Windows.Forms.Button()
        Me.B_分類変更 = New System.Windows.Forms.Button()
        Me.B_分類毎登録解除 = New System.Windows.Forms.Button()
        Me.B_フォルダ選択一括登録 = New System.Windows.Forms.Button()
        Me.B_閉じる = New System.Windows.Forms.Button()
        Me.B_スキャナー = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Chk入力 = New System.Windows.Forms.CheckBox()
        Me.B_先頭から検索 = New System.Windows.Forms.Button()
        Me.WebBrowser = New System.Windows.Forms.WebBrowser()
        Me.Label_フォルダ = New System.Windows.Forms.Label()
        Me.Drive1 = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox()
        Me.lstDirList = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Chk登録ファイル = New System.Windows.Forms.CheckBox()
        Me.B_既定から起動_フォルダ = New System.Windows.Forms.Button()
        Me.保管場所表示 = New System.Windows.Forms.CheckBox()
        Me.階層表示 = New System.Windows.Forms.CheckBox()
        Me.B_最新表示 = New System.Windows.Forms.Button()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel_詳細入力 = New System.Windows.Forms.Panel()
        Me.画像サイズTextBox = New System.Windows.Forms.Label()
        Me.B_Txt説明複写 = New System.Windows.Forms.Button()
        Me.B_Txt備考複写 = New System.Windows.Forms.Button()
        Me.B_分類名03複写 = New System.Windows.Forms.Button()
        Me.B_分類名04複写 = New System.Windows.Forms.Button()
        Me.B_データ種類複写 = New System.Windows.Forms.Button()
        Me.B_分類名05複写 = New System.Windows.Forms.Button()
        Me.B_分類名02複写 = New System.Windows.Forms.Button()
        Me.B_分類名01複写 = New System.Windows.Forms.Button()
        Me.B_説明複写 = New System.Windows.Forms.Button()
        Me.Txt追番 = New System.Windows.Forms.TextBox()
        Me.lbl追番 = New System.Windows.Forms.Label()
        Me.Lbl_AddCheng = New System.Windows.Forms.Label()
        Me.Chk分類05 = New System.Windows.Forms.CheckBox()
        Me.Chk分類04 = New System.Windows.Forms.CheckBox()
        Me.Chk分類03 = New System.Windows.Forms.CheckBox()
        Me.Chk分類02 = New System.Windows.Forms.CheckBox()
        Me.Cmb分類名05 = New System.Windows.Forms.ComboBox()
        Me.Cmb分類名04 = New System.Windows.Forms.ComboBox()
        Me.Cmb分類名03 = New System.Windows.Forms.ComboBox()
        Me.Cmb分類名02 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_複写 = New System.Windows.Forms.Button()
        Me.lbl備考 = New System.Windows.Forms.Label()
        Me.Txt備考 = New System.Windows.Forms.TextBox()
        Me.Txt説明 = New System.Windows.Forms.TextBox()
        Me.Txt保管場所 = New System.Windows.Forms.TextBox()
        Me.B_保管場所 = New System.Windows.Forms.Button()
        Me.Cmb分類名01 = New System.Windows.Forms.ComboBox()
        Me.Cmbデータ種類 = New System.Windows.Forms.ComboBox()
        Me.B_クリアー内容 = New System.Windows.Forms.Button()
        Me.B_登録 = New System.Windows.Forms.Button()
        Me.lbl説明 = New System.Windows.Forms.Label()
        Me.lbl保管場所 = New System.Windows.Forms.Label()
        Me.B_登録解除 = New System.Windows.Forms.Button()
        Me.Chk備考 = New System.Windows.Forms.CheckBox()
        Me.Chkデータ種類 = New System.Windows.Forms.CheckBox()
        Me.Chk分類01 = New System.Windows.Forms.CheckBox()
        Me.B_分類01選択 = New System.Windows.Forms.Button()
        Me.B_分類02選択 = New System.Windows.Forms.Button()
        Me.B_分類03選択 = New System.Windows.Forms.Button()
        Me.B_分類04選択 = New System.Windows.Forms.Button()
        Me.B_分類05選択 = New System.Windows.Forms.Button()
        Me.B_データ種類選択 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Txt検索状況 = New System.Windows.Forms.TextBox()
        Me.保管場所 = New System.Windows.Forms.TextBox()
        Me.Txt保管フォルダ = New System.Windows.Forms.TextBox()
        Me.Txt画像サイズ = New System.Windows.Forms.TextBox()
        Me.Txt画像縦横 = New System.Windows.Forms.TextBox()
        Me.Txtグループ = New System.Windows.Forms.TextBox()
        Me.TxtアイコンID = New System.Windows.Forms.TextBox()
        Me.Chk画像削除 = New System.Windows.Forms.CheckBox()
        Me.Chk画像編集 = New System.Windows.Forms.CheckBox()
        Me.Chkスキャナー取り込み区分 = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Txtデータ管理ID = New System.Windows.Forms.TextBox()
        Me.B_Play = New System.Windows.Forms.Button()
        Me.B_クリアー = New System.Windows.Forms.Button()
        Me.B_文字検索 = New System.Windows.Forms.Button()
        Me.Txt文字検索 = New System.Windows.Forms.TextBox()
        Me.B_既定から起動 = New System.Windows.Forms.Button()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.B_Web印刷 = New System.Windows.Forms.Button()
        Me.B_Web印刷設定 = New System.Windows.Forms.Button()
        Me.B_保管場所Err = New System.Windows.Forms.Button()
        Me.Panel_演奏 = New System.Windows.Forms.Panel()
        Me.B_音源楽譜_クリアー = New System.Windows.Forms.Button()
        Me.Label_音源_楽譜 = New System.Windows.Forms.Label()
        Me.Txt説明_楽譜2 = New System.Windows.Forms.TextBox()
        Me.Txt説明_楽譜1 = New System.Windows.Forms.TextBox()
        Me.Txt説明_音源 = New System.Windows.Forms.TextBox()
        Me.B_登録処理 = New System.Windows.Forms.Button()
        Me.Txtデータ管理ID_楽譜1 = New System.Windows.Forms.TextBox()
        Me.Txtデータ管理ID_楽譜2 = New System.Windows.Forms.TextBox()
        Me.Txtデータ管理ID_音源 = New System.Windows.Forms.TextBox()
        Me.B_選択_楽譜2 = New System.Windows.Forms.Button()
        Me.B_選択_楽譜1 = New System.Windows.Forms.Button()
        Me.B_選択_音源 = New System.Windows.Forms.Button()
        Me.Txt楽譜2 = New System.Windows.Forms.TextBox()
        Me.lbl楽譜2 = New System.Windows.Forms.Label()
        Me.Txt楽譜1 = New System.Windows.Forms.TextBox()
        Me.lbl楽譜1 = New System.Windows.Forms.Label()
        Me.Txt音源 = New System.Windows.Forms.TextBox()
        Me.lbl音源 = New System.Windows.Forms.Label()
        Me.B_音源_楽譜の再生 = New System.Windows.Forms.Button()
        Me.Panel_ファイル = New System.Windows.Forms.Panel()
        Me.Cmb特殊フォルダ = New System.Windows.Forms.ComboBox()
        Me.B_ネットワークフォルダ = New System.Windows.Forms.Button()
        Me.B_エクスプローラ起動 = New System.Windows.Forms.Button()
        Me.Label_PC内 = New System.Windows.Forms.Label()
        Me.Cmb操作パターン = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.B_保管場所フォルダ変更 = New System.Windows.Forms.Button()
        Me.Chk操作順連続表示 = New System.Windows.Forms.CheckBox()
        Me.lblヘルプ01 = New System.Windows.Forms.Label()
        Me.lblヘルプ02 = New System.Windows.Forms.Label()
        Me.lblヘルプ03 = New System.Windows.Forms.Label()
        Me.lblヘルプ04 = New System.Windows.Forms.Label()
        Me.lblヘルプ05 = New System.Windows.Forms.Label()
        Me.lblヘルプ10 = New System.Windows.Forms.Label()
        Me.lblヘルプ09 = New System.Windows.Forms.Label()
        Me.lblヘルプ08 = New System.Windows.Forms.Label()
        Me.lblヘルプ07 = New System.Windows.Forms.Label()
        Me.lblヘルプ06 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.B_説明 = New System.Windows.Forms.Button()
        Me.B_全説明 = New System.Windows.Forms.Button()
        Me.DataSet_印刷用1 = New ZalroLia.DataSet_印刷用()
        Me.Chk虫眼鏡 = New System.Windows.Forms.CheckBox()
        Me.Cmb第一分類名 = New System.Windows.Forms.ComboBox()
        Me.ImageKit1 = New AxIMAGEKIT7Lib.AxImageKit()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_詳細入力.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel_演奏.SuspendLayout()
        Me.Panel_ファイル.SuspendLayout()
        CType(Me.DataSet_印刷用1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageKit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'B_印刷A3
        '
        Me.B_印刷A3.ForeColor = System.Drawing.Color.Black
        Me.B_印刷A3.Location = New System.Drawing.Point(912, 58)
        Me.B_印刷A3.Name = "B_印刷A3"
        Me.B_印刷A3.Size = New System.Drawing.Size(28, 25)
        Me.B_印刷A3.TabIndex = 162
        Me.B_印刷A3.TabStop = False
        Me.B_印刷A3.Tag = ""
        Me.B_印刷A3.Text = "A3"
        Me.B_印刷A3.UseVisualStyleBackColor = True
        Me.B_印刷A3.Visible = False
        '
        'B_印刷B4
        '
        Me.B_印刷B4.ForeColor = System.Drawing.Color.Black
        Me.B_印刷B4.Location = New System.Drawing.Point(874, 58)
        Me.B_印刷B4.Name = "B_印刷B4"
        Me.B_印刷B4.Size = New System.Drawing.Size(28, 25)
        Me.B_印刷B4.TabIndex = 161
        Me.B_印刷B4.TabStop = False
        Me.B_印刷B4.Tag = ""
        Me.B_印刷B4.Text = "B4"
        Me.B_印刷B4.UseVisualStyleBackColor = True
        Me.B_印刷B4.Visible = False
        '
        'B_画像編集
        '
        Me.B_画像編集.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_画像編集.ForeColor = System.Drawing.Color.Black
        Me.B_画像編集.Location = New System.Drawing.Point(488, 58)
        Me.B_画像編集.Name = "B_画像編集"
        Me.B_画像編集.Size = New System.Drawing.Size(64, 25)
        Me.B_画像編集.TabIndex = 147
        Me.B_画像編集.TabStop = False
        Me.B_画像編集.Text = "画像編集"
        Me.B_画像編集.UseVisualStyleBackColor = True
        Me.B_画像編集.Visible = False
        '
        'B_印刷B5
        '
        Me.B_印刷B5.ForeColor = System.Drawing.Color.Black
        Me.B_印刷B5.Location = New System.Drawing.Point(839, 58)
        Me.B_印刷B5.Name = "B_印刷B5"
        Me.B_印刷B5.Size = New System.Drawing.Size(28, 25)
        Me.B_印刷B5.TabIndex = 160
        Me.B_印刷B5.TabStop = False
        Me.B_印刷B5.Tag = ""
        Me.B_印刷B5.Text = "B5"
        Me.B_印刷B5.UseVisualStyleBackColor = True
        Me.B_印刷B5.Visible = False
        '
        'B_印刷A4
        '
        Me.B_印刷A4.ForeColor = System.Drawing.Color.Black
        Me.B_印刷A4.Location = New System.Drawing.Point(777, 58)
        Me.B_印刷A4.Name = "B_印刷A4"
        Me.B_印刷A4.Size = New System.Drawing.Size(52, 25)
        Me.B_印刷A4.TabIndex = 159
        Me.B_印刷A4.TabStop = False
        Me.B_印刷A4.Tag = "印刷A4"
        Me.B_印刷A4.Text = "印刷A4"
        Me.B_印刷A4.UseVisualStyleBackColor = True
        Me.B_印刷A4.Visible = False
        '
        'B_画像表示
        '
        Me.B_画像表示.ForeColor = System.Drawing.Color.Black
        Me.B_画像表示.Location = New System.Drawing.Point(565, 58)
        Me.B_画像表示.Name = "B_画像表示"
        Me.B_画像表示.Size = New System.Drawing.Size(64, 25)
        Me.B_画像表示.TabIndex = 158
        Me.B_画像表示.TabStop = False
        Me.B_画像表示.Text = "画像表示"
        Me.B_画像表示.UseVisualStyleBackColor = True
        Me.B_画像表示.Visible = False
        '
        'B_既定以外から起動_フォルダ
        '
        Me.B_既定以外から起動_フォルダ.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_既定以外から起動_フォルダ.ForeColor = System.Drawing.Color.Blue
        Me.B_既定以外から起動_フォルダ.Location = New System.Drawing.Point(74, 20)
        Me.B_既定以外から起動_フォルダ.Name = "B_既定以外から起動_フォルダ"
        Me.B_既定以外から起動_フォルダ.Size = New System.Drawing.Size(93, 38)
        Me.B_既定以外から起動_フォルダ.TabIndex = 157
        Me.B_既定以外から起動_フォルダ.TabStop = False
        Me.B_既定以外から起動_フォルダ.Text = "PC内既定" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "以外から起動"
        Me.B_既定以外から起動_フォルダ.UseVisualStyleBackColor = True
        '
        'B_既定以外から起動
        '
        Me.B_既定以外から起動.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_既定以外から起動.ForeColor = System.Drawing.Color.Black
        Me.B_既定以外から起動.Location = New System.Drawing.Point(394, 26)
        Me.B_既定以外から起動.Name = "B_既定以外から起動"
        Me.B_既定以外から起動.Size = New System.Drawing.Size(109, 29)
        Me.B_既定以外から起動.TabIndex = 156
        Me.B_既定以外から起動.TabStop = False
        Me.B_既定以外から起動.Text = "既定以外から起動"
        Me.B_既定以外から起動.UseVisualStyleBackColor = True
        '
        'B_分類変更
        '
        Me.B_分類変更.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類変更.ForeColor = System.Drawing.Color.Black
        Me.B_分類変更.Location = New System.Drawing.Point(103, 56)
        Me.B_分類変更.Name = "B_分類変更"
        Me.B_分類変更.Size = New System.Drawing.Size(71, 25)
        Me.B_分類変更.TabIndex = 155
        Me.B_分類変更.TabStop = False
        Me.B_分類変更.Text = "分類変更"
        Me.B_分類変更.UseVisualStyleBackColor = True
        '
        'B_分類毎登録解除
        '
        Me.B_分類毎登録解除.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類毎登録解除.ForeColor = System.Drawing.Color.Black
        Me.B_分類毎登録解除.Location = New System.Drawing.Point(3, 56)
        Me.B_分類毎登録解除.Name = "B_分類毎登録解除"
        Me.B_分類毎登録解除.Size = New System.Drawing.Size(100, 25)
        Me.B_分類毎登録解除.TabIndex = 154
        Me.B_分類毎登録解除.TabStop = False
        Me.B_分類毎登録解除.Text = "分類毎登録解除"
        Me.B_分類毎登録解除.UseVisualStyleBackColor = True
        '
        'B_フォルダ選択一括登録
        '
        Me.B_フォルダ選択一括登録.ForeColor = System.Drawing.Color.Blue
        Me.B_フォルダ選択一括登録.Location = New System.Drawing.Point(169, 20)
        Me.B_フォルダ選択一括登録.Name = "B_フォルダ選択一括登録"
        Me.B_フォルダ選択一括登録.Size = New System.Drawing.Size(74, 38)
        Me.B_フォルダ選択一括登録.TabIndex = 153
        Me.B_フォルダ選択一括登録.TabStop = False
        Me.B_フォルダ選択一括登録.Text = "ﾌｫﾙﾀﾞ選択" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "一括登録"
        Me.B_フォルダ選択一括登録.UseVisualStyleBackColor = True
        '
        'B_閉じる
        '
        Me.B_閉じる.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.B_閉じる.ForeColor = System.Drawing.Color.Black
        Me.B_閉じる.Location = New System.Drawing.Point(910, 26)
        Me.B_閉じる.Name = "B_閉じる"
        Me.B_閉じる.Size = New System.Drawing.Size(63, 29)
        Me.B_閉じる.TabIndex = 150
        Me.B_閉じる.TabStop = False
        Me.B_閉じる.Text = "閉じる"
        Me.B_閉じる.UseVisualStyleBackColor = True
        '
        'B_スキャナー
        '
        Me.B_スキャナー.ForeColor = System.Drawing.Color.Black
        Me.B_スキャナー.Location = New System.Drawing.Point(81, 81)
        Me.B_スキャナー.Name = "B_スキャナー"
        Me.B_スキャナー.Size = New System.Drawing.Size(78, 25)
        Me.B_スキャナー.TabIndex = 149
        Me.B_スキャナー.TabStop = False
        Me.B_スキャナー.Text = "ｽｷｬﾅｰ取込"
        Me.B_スキャナー.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(407, 296)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(80, 44)
        Me.PictureBox1.TabIndex = 146
        Me.PictureBox1.TabStop = False
        '
        'Chk入力
        '
        Me.Chk入力.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chk入力.ForeColor = System.Drawing.Color.Black
        Me.Chk入力.Location = New System.Drawing.Point(3, 27)
        Me.Chk入力.Name = "Chk入力"
        Me.Chk入力.Size = New System.Drawing.Size(58, 29)
        Me.Chk入力.TabIndex = 145
        Me.Chk入力.TabStop = False
        Me.Chk入力.Text = "入力"
        Me.Chk入力.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk入力.UseVisualStyleBackColor = True
        '
        'B_先頭から検索
        '
        Me.B_先頭から検索.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_先頭から検索.ForeColor = System.Drawing.Color.Black
        Me.B_先頭から検索.Location = New System.Drawing.Point(774, 26)
        Me.B_先頭から検索.Name = "B_先頭から検索"
        Me.B_先頭から検索.Size = New System.Drawing.Size(88, 29)
        Me.B_先頭から検索.TabIndex = 144
        Me.B_先頭から検索.TabStop = False
        Me.B_先頭から検索.Text = "先頭から検索"
        Me.B_先頭から検索.UseVisualStyleBackColor = True
        '
        'WebBrowser
        '
        Me.WebBrowser.Location = New System.Drawing.Point(166, 159)
        Me.WebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.Size = New System.Drawing.Size(163, 82)
        Me.WebBrowser.TabIndex = 142
        Me.WebBrowser.Url = New System.Uri("", System.UriKind.Relative)
        '
        'Label_フォルダ
        '
        Me.Label_フォルダ.AutoSize = True
        Me.Label_フォルダ.BackColor = System.Drawing.Color.AliceBlue
        Me.Label_フォルダ.ForeColor = System.Drawing.Color.Blue
        Me.Label_フォルダ.Location = New System.Drawing.Point(7, 95)
        Me.Label_フォルダ.Name = "Label_フォルダ"
        Me.Label_フォルダ.Size = New System.Drawing.Size(203, 12)
        Me.Label_フォルダ.TabIndex = 139
        Me.Label_フォルダ.Text = "フォルダを開く時はダブルクリックして下さい。"
        '
        'Drive1
        '
        Me.Drive1.BackColor = System.Drawing.Color.White
        Me.Drive1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Drive1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Drive1.ForeColor = System.Drawing.Color.Blue
        Me.Drive1.FormattingEnabled = True
        Me.Drive1.Location = New System.Drawing.Point(4, 64)
        Me.Drive1.MaxDropDownItems = 16
        Me.Drive1.Name = "Drive1"
        Me.Drive1.Size = New System.Drawing.Size(66, 20)
        Me.Drive1.TabIndex = 138
        Me.Drive1.TabStop = False
        '
        'lstDirList
        '
        Me.lstDirList.BackColor = System.Drawing.Color.White
        Me.lstDirList.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstDirList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstDirList.ForeColor = System.Drawing.Color.Blue
        Me.lstDirList.FormattingEnabled = True
        Me.lstDirList.HorizontalScrollbar = True
        Me.lstDirList.IntegralHeight = False
        Me.lstDirList.Location = New System.Drawing.Point(9, 121)
        Me.lstDirList.Name = "lstDirList"
        Me.lstDirList.Size = New System.Drawing.Size(197, 147)
        Me.lstDirList.TabIndex = 141
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.White
        Me.ListBox1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Blue
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(209, 110)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(221, 160)
        Me.ListBox1.Sorted = True
        Me.ListBox1.TabIndex = 140
        '
        'Chk登録ファイル
        '
        Me.Chk登録ファイル.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chk登録ファイル.ForeColor = System.Drawing.Color.Blue
        Me.Chk登録ファイル.Location = New System.Drawing.Point(276, 64)
        Me.Chk登録ファイル.Name = "Chk登録ファイル"
        Me.Chk登録ファイル.Size = New System.Drawing.Size(112, 20)
        Me.Chk登録ファイル.TabIndex = 137
        Me.Chk登録ファイル.TabStop = False
        Me.Chk登録ファイル.Text = "登録ﾌｧｲﾙ非表示"
        Me.Chk登録ファイル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk登録ファイル.UseVisualStyleBackColor = True
        '
        'B_既定から起動_フォルダ
        '
        Me.B_既定から起動_フォルダ.ForeColor = System.Drawing.Color.Blue
        Me.B_既定から起動_フォルダ.Location = New System.Drawing.Point(4, 20)
        Me.B_既定から起動_フォルダ.Name = "B_既定から起動_フォルダ"
        Me.B_既定から起動_フォルダ.Size = New System.Drawing.Size(66, 38)
        Me.B_既定から起動_フォルダ.TabIndex = 136
        Me.B_既定から起動_フォルダ.TabStop = False
        Me.B_既定から起動_フォルダ.Text = "PC内既定" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "から起動"
        Me.B_既定から起動_フォルダ.UseVisualStyleBackColor = True
        '
        '保管場所表示
        '
        Me.保管場所表示.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.保管場所表示.ForeColor = System.Drawing.Color.Black
        Me.保管場所表示.Location = New System.Drawing.Point(141, 33)
        Me.保管場所表示.Name = "保管場所表示"
        Me.保管場所表示.Size = New System.Drawing.Size(96, 17)
        Me.保管場所表示.TabIndex = 129
        Me.保管場所表示.TabStop = False
        Me.保管場所表示.Text = "保管場所表示"
        '
        '階層表示
        '
        Me.階層表示.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.階層表示.ForeColor = System.Drawing.Color.Black
        Me.階層表示.Location = New System.Drawing.Point(63, 33)
        Me.階層表示.Name = "階層表示"
        Me.階層表示.Size = New System.Drawing.Size(72, 17)
        Me.階層表示.TabIndex = 128
        Me.階層表示.TabStop = False
        Me.階層表示.Text = "階層表示"
        '
        'B_最新表示
        '
        Me.B_最新表示.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_最新表示.ForeColor = System.Drawing.Color.Black
        Me.B_最新表示.Location = New System.Drawing.Point(239, 26)
        Me.B_最新表示.Name = "B_最新表示"
        Me.B_最新表示.Size = New System.Drawing.Size(65, 29)
        Me.B_最新表示.TabIndex = 130
        Me.B_最新表示.TabStop = False
        Me.B_最新表示.Text = "最新表示"
        Me.B_最新表示.UseVisualStyleBackColor = True
        '
        'TreeView1
        '
        Me.TreeView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TreeView1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TreeView1.ForeColor = System.Drawing.Color.Black
        Me.TreeView1.FullRowSelect = True
        Me.TreeView1.HotTracking = True
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(12, 170)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = 0
        Me.TreeView1.Size = New System.Drawing.Size(96, 80)
        Me.TreeView1.Sorted = True
        Me.TreeView1.TabIndex = 127
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(18, 18)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel_詳細入力
        '
        Me.Panel_詳細入力.BackColor = System.Drawing.Color.Lavender
        Me.Panel_詳細入力.Controls.Add(Me.画像サイズTextBox)
        Me.Panel_詳細入力.Controls.Add(Me.B_Txt説明複写)
        Me.Panel_詳細入力.Controls.Add(Me.B_Txt備考複写)
        Me.Panel_詳細入力.Controls.Add(Me.B_分類名03複写)
        Me.Panel_詳細入力.Controls.Add(Me.B_分類名04複写)
        Me.Panel_詳細入力.Controls.Add(Me.B_データ種類複写)
        Me.Panel_詳細入力.Controls.Add(Me.B_分類名05複写)
        Me.Panel_詳細入力.Controls.Add(Me.B_分類名02複写)
        Me.Panel_詳細入力.Controls.Add(Me.B_分類名01複写)
        Me.Panel_詳細入力.Controls.Add(Me.B_説明複写)
        Me.Panel_詳細入力.Controls.Add(Me.Txt追番)
        Me.Panel_詳細入力.Controls.Add(Me.lbl追番)
        Me.Panel_詳細入力.Controls.Add(Me.Lbl_AddCheng)
        Me.Panel_詳細入力.Controls.Add(Me.Chk分類05)
        Me.Panel_詳細入力.Controls.Add(Me.Chk分類04)
        Me.Panel_詳細入力.Controls.Add(Me.Chk分類03)
        Me.Panel_詳細入力.Controls.Add(Me.Chk分類02)
        Me.Panel_詳細入力.Controls.Add(Me.Cmb分類名05)
        Me.Panel_詳細入力.Controls.Add(Me.Cmb分類名04)
        Me.Panel_詳細入力.Controls.Add(Me.Cmb分類名03)
        Me.Panel_詳細入力.Controls.Add(Me.Cmb分類名02)
        Me.Panel_詳細入力.Controls.Add(Me.Label1)
        Me.Panel_詳細入力.Controls.Add(Me.B_複写)
        Me.Panel_詳細入力.Controls.Add(Me.lbl備考)
        Me.Panel_詳細入力.Controls.Add(Me.Txt備考)
        Me.Panel_詳細入力.Controls.Add(Me.Txt説明)
        Me.Panel_詳細入力.Controls.Add(Me.Txt保管場所)
        Me.Panel_詳細入力.Controls.Add(Me.B_保管場所)
        Me.Panel_詳細入力.Controls.Add(Me.Cmb分類名01)
        Me.Panel_詳細入力.Controls.Add(Me.Cmbデータ種類)
        Me.Panel_詳細入力.Controls.Add(Me.B_クリアー内容)
        Me.Panel_詳細入力.Controls.Add(Me.B_登録)
        Me.Panel_詳細入力.Controls.Add(Me.lbl説明)
        Me.Panel_詳細入力.Controls.Add(Me.lbl保管場所)
        Me.Panel_詳細入力.Controls.Add(Me.B_登録解除)
        Me.Panel_詳細入力.Controls.Add(Me.Chk備考)
        Me.Panel_詳細入力.Controls.Add(Me.Chkデータ種類)
        Me.Panel_詳細入力.Controls.Add(Me.Chk分類01)
        Me.Panel_詳細入力.Controls.Add(Me.B_分類01選択)
        Me.Panel_詳細入力.Controls.Add(Me.B_分類02選択)
        Me.Panel_詳細入力.Controls.Add(Me.B_分類03選択)
        Me.Panel_詳細入力.Controls.Add(Me.B_分類04選択)
        Me.Panel_詳細入力.Controls.Add(Me.B_分類05選択)
        Me.Panel_詳細入力.Controls.Add(Me.B_データ種類選択)
        Me.Panel_詳細入力.Controls.Add(Me.TabControl1)
        Me.Panel_詳細入力.Controls.Add(Me.Txtデータ管理ID)
        Me.Panel_詳細入力.Location = New System.Drawing.Point(281, 390)
        Me.Panel_詳細入力.Name = "Panel_詳細入力"
        Me.Panel_詳細入力.Size = New System.Drawing.Size(652, 250)
        Me.Panel_詳細入力.TabIndex = 135
        '
        '画像サイズTextBox
        '
        Me.画像サイズTextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.画像サイズTextBox.ForeColor = System.Drawing.Color.Black
        Me.画像サイズTextBox.Location = New System.Drawing.Point(463, 6)
        Me.画像サイズTextBox.Name = "画像サイズTextBox"
        Me.画像サイズTextBox.Size = New System.Drawing.Size(72, 23)
        Me.画像サイズTextBox.TabIndex = 205
        Me.画像サイズTextBox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'B_Txt説明複写
        '
        Me.B_Txt説明複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_Txt説明複写.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_Txt説明複写.Location = New System.Drawing.Point(342, 160)
        Me.B_Txt説明複写.Name = "B_Txt説明複写"
        Me.B_Txt説明複写.Size = New System.Drawing.Size(42, 24)
        Me.B_Txt説明複写.TabIndex = 220
        Me.B_Txt説明複写.TabStop = False
        Me.B_Txt説明複写.Text = "複写"
        Me.B_Txt説明複写.UseVisualStyleBackColor = True
        '
        'B_Txt備考複写
        '
        Me.B_Txt備考複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_Txt備考複写.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_Txt備考複写.Location = New System.Drawing.Point(605, 128)
        Me.B_Txt備考複写.Name = "B_Txt備考複写"
        Me.B_Txt備考複写.Size = New System.Drawing.Size(42, 24)
        Me.B_Txt備考複写.TabIndex = 219
        Me.B_Txt備考複写.TabStop = False
        Me.B_Txt備考複写.Text = "複写"
        Me.B_Txt備考複写.UseVisualStyleBackColor = True
        '
        'B_分類名03複写
        '
        Me.B_分類名03複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類名03複写.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_分類名03複写.Location = New System.Drawing.Point(342, 56)
        Me.B_分類名03複写.Name = "B_分類名03複写"
        Me.B_分類名03複写.Size = New System.Drawing.Size(42, 24)
        Me.B_分類名03複写.TabIndex = 218
        Me.B_分類名03複写.TabStop = False
        Me.B_分類名03複写.Text = "複写"
        Me.B_分類名03複写.UseVisualStyleBackColor = True
        '
        'B_分類名04複写
        '
        Me.B_分類名04複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類名04複写.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_分類名04複写.Location = New System.Drawing.Point(342, 82)
        Me.B_分類名04複写.Name = "B_分類名04複写"
        Me.B_分類名04複写.Size = New System.Drawing.Size(42, 24)
        Me.B_分類名04複写.TabIndex = 217
        Me.B_分類名04複写.TabStop = False
        Me.B_分類名04複写.Text = "複写"
        Me.B_分類名04複写.UseVisualStyleBackColor = True
        '
        'B_データ種類複写
        '
        Me.B_データ種類複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_データ種類複写.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_データ種類複写.Location = New System.Drawing.Point(342, 135)
        Me.B_データ種類複写.Name = "B_データ種類複写"
        Me.B_データ種類複写.Size = New System.Drawing.Size(42, 24)
        Me.B_データ種類複写.TabIndex = 216
        Me.B_データ種類複写.TabStop = False
        Me.B_データ種類複写.Text = "複写"
        Me.B_データ種類複写.UseVisualStyleBackColor = True
        '
        'B_分類名05複写
        '
        Me.B_分類名05複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類名05複写.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_分類名05複写.Location = New System.Drawing.Point(342, 108)
        Me.B_分類名05複写.Name = "B_分類名05複写"
        Me.B_分類名05複写.Size = New System.Drawing.Size(42, 24)
        Me.B_分類名05複写.TabIndex = 215
        Me.B_分類名05複写.TabStop = False
        Me.B_分類名05複写.Text = "複写"
        Me.B_分類名05複写.UseVisualStyleBackColor = True
        '
        'B_分類名02複写
        '
        Me.B_分類名02複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類名02複写.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_分類名02複写.Location = New System.Drawing.Point(342, 30)
        Me.B_分類名02複写.Name = "B_分類名02複写"
        Me.B_分類名02複写.Size = New System.Drawing.Size(42, 24)
        Me.B_分類名02複写.TabIndex = 214
        Me.B_分類名02複写.TabStop = False
        Me.B_分類名02複写.Text = "複写"
        Me.B_分類名02複写.UseVisualStyleBackColor = True
        '
        'B_分類名01複写
        '
        Me.B_分類名01複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類名01複写.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_分類名01複写.Location = New System.Drawing.Point(342, 4)
        Me.B_分類名01複写.Name = "B_分類名01複写"
        Me.B_分類名01複写.Size = New System.Drawing.Size(42, 24)
        Me.B_分類名01複写.TabIndex = 213
        Me.B_分類名01複写.TabStop = False
        Me.B_分類名01複写.Text = "複写"
        Me.B_分類名01複写.UseVisualStyleBackColor = True
        '
        'B_説明複写
        '
        Me.B_説明複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明複写.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_説明複写.Location = New System.Drawing.Point(451, 84)
        Me.B_説明複写.Name = "B_説明複写"
        Me.B_説明複写.Size = New System.Drawing.Size(55, 38)
        Me.B_説明複写.TabIndex = 212
        Me.B_説明複写.TabStop = False
        Me.B_説明複写.Text = "説明ま" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "で複写"
        Me.B_説明複写.UseVisualStyleBackColor = True
        '
        'Txt追番
        '
        Me.Txt追番.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt追番.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Txt追番.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt追番.Location = New System.Drawing.Point(386, 183)
        Me.Txt追番.Name = "Txt追番"
        Me.Txt追番.Size = New System.Drawing.Size(27, 19)
        Me.Txt追番.TabIndex = 109
        Me.Txt追番.Text = "Txt追番"
        Me.Txt追番.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl追番
        '
        Me.lbl追番.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.lbl追番.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl追番.ForeColor = System.Drawing.Color.White
        Me.lbl追番.Location = New System.Drawing.Point(343, 183)
        Me.lbl追番.Name = "lbl追番"
        Me.lbl追番.Size = New System.Drawing.Size(40, 19)
        Me.lbl追番.TabIndex = 108
        Me.lbl追番.Text = "追番"
        Me.lbl追番.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_AddCheng
        '
        Me.Lbl_AddCheng.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.Lbl_AddCheng.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_AddCheng.ForeColor = System.Drawing.Color.White
        Me.Lbl_AddCheng.Location = New System.Drawing.Point(541, 6)
        Me.Lbl_AddCheng.Name = "Lbl_AddCheng"
        Me.Lbl_AddCheng.Size = New System.Drawing.Size(106, 23)
        Me.Lbl_AddCheng.TabIndex = 85
        Me.Lbl_AddCheng.Text = "新規入力"
        Me.Lbl_AddCheng.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk分類05
        '
        Me.Chk分類05.Location = New System.Drawing.Point(593, 5)
        Me.Chk分類05.Name = "Chk分類05"
        Me.Chk分類05.Size = New System.Drawing.Size(24, 24)
        Me.Chk分類05.TabIndex = 107
        '
        'Chk分類04
        '
        Me.Chk分類04.Location = New System.Drawing.Point(580, 5)
        Me.Chk分類04.Name = "Chk分類04"
        Me.Chk分類04.Size = New System.Drawing.Size(24, 24)
        Me.Chk分類04.TabIndex = 106
        '
        'Chk分類03
        '
        Me.Chk分類03.Location = New System.Drawing.Point(577, 5)
        Me.Chk分類03.Name = "Chk分類03"
        Me.Chk分類03.Size = New System.Drawing.Size(24, 24)
        Me.Chk分類03.TabIndex = 105
        '
        'Chk分類02
        '
        Me.Chk分類02.Location = New System.Drawing.Point(577, 4)
        Me.Chk分類02.Name = "Chk分類02"
        Me.Chk分類02.Size = New System.Drawing.Size(24, 24)
        Me.Chk分類02.TabIndex = 104
        '
        'Cmb分類名05
        '
        Me.Cmb分類名05.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名05.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Cmb分類名05.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名05.Location = New System.Drawing.Point(78, 108)
        Me.Cmb分類名05.MaxDropDownItems = 30
        Me.Cmb分類名05.Name = "Cmb分類名05"
        Me.Cmb分類名05.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名05.TabIndex = 102
        Me.Cmb分類名05.Text = "Cmb分類名05"
        '
        'Cmb分類名04
        '
        Me.Cmb分類名04.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名04.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Cmb分類名04.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名04.Location = New System.Drawing.Point(78, 82)
        Me.Cmb分類名04.MaxDropDownItems = 30
        Me.Cmb分類名04.Name = "Cmb分類名04"
        Me.Cmb分類名04.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名04.TabIndex = 100
        Me.Cmb分類名04.Text = "Cmb分類名04"
        '
        'Cmb分類名03
        '
        Me.Cmb分類名03.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名03.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Cmb分類名03.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名03.Location = New System.Drawing.Point(78, 56)
        Me.Cmb分類名03.MaxDropDownItems = 30
        Me.Cmb分類名03.Name = "Cmb分類名03"
        Me.Cmb分類名03.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名03.TabIndex = 98
        Me.Cmb分類名03.Text = "Cmb分類名03"
        '
        'Cmb分類名02
        '
        Me.Cmb分類名02.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名02.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Cmb分類名02.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名02.Location = New System.Drawing.Point(78, 30)
        Me.Cmb分類名02.MaxDropDownItems = 30
        Me.Cmb分類名02.Name = "Cmb分類名02"
        Me.Cmb分類名02.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名02.TabIndex = 96
        Me.Cmb分類名02.Text = "Cmb分類名02"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(386, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(261, 52)
        Me.Label1.TabIndex = 95
        Me.Label1.Text = "上記ツリーをクリックすると、左に詳細情報が表示され、編集・削除入力をすることが出来ます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "新規入力の場合は、中止・ｸﾘｱｰボタンをクリック後、左に詳細情報を入力して下さい。"
        '
        'B_複写
        '
        Me.B_複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_複写.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_複写.Location = New System.Drawing.Point(388, 84)
        Me.B_複写.Name = "B_複写"
        Me.B_複写.Size = New System.Drawing.Size(63, 38)
        Me.B_複写.TabIndex = 86
        Me.B_複写.TabStop = False
        Me.B_複写.Text = "ﾃﾞｰﾀ種類" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "まで複写"
        Me.B_複写.UseVisualStyleBackColor = True
        '
        'lbl備考
        '
        Me.lbl備考.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.lbl備考.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl備考.ForeColor = System.Drawing.Color.White
        Me.lbl備考.Location = New System.Drawing.Point(416, 127)
        Me.lbl備考.Name = "lbl備考"
        Me.lbl備考.Size = New System.Drawing.Size(26, 72)
        Me.lbl備考.TabIndex = 82
        Me.lbl備考.Text = "備考"
        Me.lbl備考.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt備考
        '
        Me.Txt備考.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt備考.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Txt備考.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt備考.Location = New System.Drawing.Point(444, 127)
        Me.Txt備考.Multiline = True
        Me.Txt備考.Name = "Txt備考"
        Me.Txt備考.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt備考.Size = New System.Drawing.Size(157, 72)
        Me.Txt備考.TabIndex = 70
        Me.Txt備考.Text = "Txt備考"
        '
        'Txt説明
        '
        Me.Txt説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt説明.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Txt説明.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt説明.Location = New System.Drawing.Point(78, 160)
        Me.Txt説明.Multiline = True
        Me.Txt説明.Name = "Txt説明"
        Me.Txt説明.Size = New System.Drawing.Size(263, 39)
        Me.Txt説明.TabIndex = 66
        Me.Txt説明.Text = "Txt説明"
        '
        'Txt保管場所
        '
        Me.Txt保管場所.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt保管場所.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Txt保管場所.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt保管場所.Location = New System.Drawing.Point(78, 204)
        Me.Txt保管場所.Multiline = True
        Me.Txt保管場所.Name = "Txt保管場所"
        Me.Txt保管場所.Size = New System.Drawing.Size(523, 39)
        Me.Txt保管場所.TabIndex = 72
        Me.Txt保管場所.Text = "Txt保管場所"
        '
        'B_保管場所
        '
        Me.B_保管場所.Image = CType(resources.GetObject("B_保管場所.Image"), System.Drawing.Image)
        Me.B_保管場所.Location = New System.Drawing.Point(603, 204)
        Me.B_保管場所.Name = "B_保管場所"
        Me.B_保管場所.Size = New System.Drawing.Size(40, 25)
        Me.B_保管場所.TabIndex = 80
        Me.B_保管場所.TabStop = False
        Me.B_保管場所.UseVisualStyleBackColor = True
        '
        'Cmb分類名01
        '
        Me.Cmb分類名01.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名01.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Cmb分類名01.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名01.Location = New System.Drawing.Point(78, 4)
        Me.Cmb分類名01.MaxDropDownItems = 30
        Me.Cmb分類名01.Name = "Cmb分類名01"
        Me.Cmb分類名01.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名01.TabIndex = 64
        Me.Cmb分類名01.Text = "Cmb分類名01"
        '
        'Cmbデータ種類
        '
        Me.Cmbデータ種類.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmbデータ種類.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Cmbデータ種類.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmbデータ種類.Location = New System.Drawing.Point(78, 135)
        Me.Cmbデータ種類.MaxDropDownItems = 30
        Me.Cmbデータ種類.Name = "Cmbデータ種類"
        Me.Cmbデータ種類.Size = New System.Drawing.Size(263, 20)
        Me.Cmbデータ種類.TabIndex = 65
        Me.Cmbデータ種類.Text = "Cmbデータ種類"
        '
        'B_クリアー内容
        '
        Me.B_クリアー内容.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_クリアー内容.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_クリアー内容.Location = New System.Drawing.Point(553, 84)
        Me.B_クリアー内容.Name = "B_クリアー内容"
        Me.B_クリアー内容.Size = New System.Drawing.Size(48, 38)
        Me.B_クリアー内容.TabIndex = 79
        Me.B_クリアー内容.TabStop = False
        Me.B_クリアー内容.Text = "中止" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・ｸﾘｱｰ"
        Me.B_クリアー内容.UseVisualStyleBackColor = True
        '
        'B_登録
        '
        Me.B_登録.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_登録.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_登録.Location = New System.Drawing.Point(600, 84)
        Me.B_登録.Name = "B_登録"
        Me.B_登録.Size = New System.Drawing.Size(48, 38)
        Me.B_登録.TabIndex = 78
        Me.B_登録.TabStop = False
        Me.B_登録.Text = "新規" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "登録"
        Me.B_登録.UseVisualStyleBackColor = True
        '
        'lbl説明
        '
        Me.lbl説明.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.lbl説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl説明.ForeColor = System.Drawing.Color.White
        Me.lbl説明.Location = New System.Drawing.Point(3, 160)
        Me.lbl説明.Name = "lbl説明"
        Me.lbl説明.Size = New System.Drawing.Size(72, 39)
        Me.lbl説明.TabIndex = 71
        Me.lbl説明.Text = "説明"
        Me.lbl説明.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl保管場所
        '
        Me.lbl保管場所.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.lbl保管場所.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保管場所.ForeColor = System.Drawing.Color.White
        Me.lbl保管場所.Location = New System.Drawing.Point(3, 204)
        Me.lbl保管場所.Name = "lbl保管場所"
        Me.lbl保管場所.Size = New System.Drawing.Size(72, 39)
        Me.lbl保管場所.TabIndex = 74
        Me.lbl保管場所.Text = "保管場所"
        Me.lbl保管場所.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_登録解除
        '
        Me.B_登録解除.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_登録解除.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_登録解除.Location = New System.Drawing.Point(506, 84)
        Me.B_登録解除.Name = "B_登録解除"
        Me.B_登録解除.Size = New System.Drawing.Size(48, 38)
        Me.B_登録解除.TabIndex = 77
        Me.B_登録解除.TabStop = False
        Me.B_登録解除.Text = "登録" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "解除"
        Me.B_登録解除.UseVisualStyleBackColor = True
        '
        'Chk備考
        '
        Me.Chk備考.Location = New System.Drawing.Point(632, 5)
        Me.Chk備考.Name = "Chk備考"
        Me.Chk備考.Size = New System.Drawing.Size(16, 24)
        Me.Chk備考.TabIndex = 94
        '
        'Chkデータ種類
        '
        Me.Chkデータ種類.Location = New System.Drawing.Point(610, 5)
        Me.Chkデータ種類.Name = "Chkデータ種類"
        Me.Chkデータ種類.Size = New System.Drawing.Size(24, 24)
        Me.Chkデータ種類.TabIndex = 92
        '
        'Chk分類01
        '
        Me.Chk分類01.Location = New System.Drawing.Point(577, 5)
        Me.Chk分類01.Name = "Chk分類01"
        Me.Chk分類01.Size = New System.Drawing.Size(24, 24)
        Me.Chk分類01.TabIndex = 91
        '
        'B_分類01選択
        '
        Me.B_分類01選択.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類01選択.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_分類01選択.Location = New System.Drawing.Point(3, 4)
        Me.B_分類01選択.Name = "B_分類01選択"
        Me.B_分類01選択.Size = New System.Drawing.Size(72, 24)
        Me.B_分類01選択.TabIndex = 206
        Me.B_分類01選択.TabStop = False
        Me.B_分類01選択.Text = "分類名01"
        Me.B_分類01選択.UseVisualStyleBackColor = True
        '
        'B_分類02選択
        '
        Me.B_分類02選択.BackColor = System.Drawing.Color.Lavender
        Me.B_分類02選択.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類02選択.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_分類02選択.Location = New System.Drawing.Point(3, 30)
        Me.B_分類02選択.Name = "B_分類02選択"
        Me.B_分類02選択.Size = New System.Drawing.Size(72, 24)
        Me.B_分類02選択.TabIndex = 207
        Me.B_分類02選択.TabStop = False
        Me.B_分類02選択.Text = "分類名02"
        Me.B_分類02選択.UseVisualStyleBackColor = True
        '
        'B_分類03選択
        '
        Me.B_分類03選択.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類03選択.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_分類03選択.Location = New System.Drawing.Point(3, 56)
        Me.B_分類03選択.Name = "B_分類03選択"
        Me.B_分類03選択.Size = New System.Drawing.Size(72, 24)
        Me.B_分類03選択.TabIndex = 208
        Me.B_分類03選択.TabStop = False
        Me.B_分類03選択.Text = "分類名03"
        Me.B_分類03選択.UseVisualStyleBackColor = True
        '
        'B_分類04選択
        '
        Me.B_分類04選択.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類04選択.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_分類04選択.Location = New System.Drawing.Point(3, 82)
        Me.B_分類04選択.Name = "B_分類04選択"
        Me.B_分類04選択.Size = New System.Drawing.Size(72, 24)
        Me.B_分類04選択.TabIndex = 209
        Me.B_分類04選択.TabStop = False
        Me.B_分類04選択.Text = "分類名04"
        Me.B_分類04選択.UseVisualStyleBackColor = True
        '
        'B_分類05選択
        '
        Me.B_分類05選択.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類05選択.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_分類05選択.Location = New System.Drawing.Point(3, 108)
        Me.B_分類05選択.Name = "B_分類05選択"
        Me.B_分類05選択.Size = New System.Drawing.Size(72, 24)
        Me.B_分類05選択.TabIndex = 210
        Me.B_分類05選択.TabStop = False
        Me.B_分類05選択.Text = "分類名05"
        Me.B_分類05選択.UseVisualStyleBackColor = True
        '
        'B_データ種類選択
        '
        Me.B_データ種類選択.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_データ種類選択.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_データ種類選択.Location = New System.Drawing.Point(3, 135)
        Me.B_データ種類選択.Name = "B_データ種類選択"
        Me.B_データ種類選択.Size = New System.Drawing.Size(72, 24)
        Me.B_データ種類選択.TabIndex = 211
        Me.B_データ種類選択.TabStop = False
        Me.B_データ種類選択.Text = "データ種類"
        Me.B_データ種類選択.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(418, 14)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(51, 10)
        Me.TabControl1.TabIndex = 120
        Me.TabControl1.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Txt検索状況)
        Me.TabPage1.Controls.Add(Me.保管場所)
        Me.TabPage1.Controls.Add(Me.Txt保管フォルダ)
        Me.TabPage1.Controls.Add(Me.Txt画像サイズ)
        Me.TabPage1.Controls.Add(Me.Txt画像縦横)
        Me.TabPage1.Controls.Add(Me.Txtグループ)
        Me.TabPage1.Controls.Add(Me.TxtアイコンID)
        Me.TabPage1.Controls.Add(Me.Chk画像削除)
        Me.TabPage1.Controls.Add(Me.Chk画像編集)
        Me.TabPage1.Controls.Add(Me.Chkスキャナー取り込み区分)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(43, 0)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Txt検索状況
        '
        Me.Txt検索状況.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt検索状況.Location = New System.Drawing.Point(74, 5)
        Me.Txt検索状況.Name = "Txt検索状況"
        Me.Txt検索状況.Size = New System.Drawing.Size(72, 22)
        Me.Txt検索状況.TabIndex = 126
        Me.Txt検索状況.Visible = False
        '
        '保管場所
        '
        Me.保管場所.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.保管場所.Location = New System.Drawing.Point(164, 64)
        Me.保管場所.Name = "保管場所"
        Me.保管場所.Size = New System.Drawing.Size(72, 22)
        Me.保管場所.TabIndex = 125
        Me.保管場所.Visible = False
        '
        'Txt保管フォルダ
        '
        Me.Txt保管フォルダ.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt保管フォルダ.Location = New System.Drawing.Point(86, 64)
        Me.Txt保管フォルダ.Name = "Txt保管フォルダ"
        Me.Txt保管フォルダ.Size = New System.Drawing.Size(72, 22)
        Me.Txt保管フォルダ.TabIndex = 124
        Me.Txt保管フォルダ.Visible = False
        '
        'Txt画像サイズ
        '
        Me.Txt画像サイズ.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt画像サイズ.Location = New System.Drawing.Point(3, 64)
        Me.Txt画像サイズ.Name = "Txt画像サイズ"
        Me.Txt画像サイズ.Size = New System.Drawing.Size(72, 22)
        Me.Txt画像サイズ.TabIndex = 123
        Me.Txt画像サイズ.Visible = False
        '
        'Txt画像縦横
        '
        Me.Txt画像縦横.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt画像縦横.Location = New System.Drawing.Point(163, 32)
        Me.Txt画像縦横.Name = "Txt画像縦横"
        Me.Txt画像縦横.Size = New System.Drawing.Size(72, 22)
        Me.Txt画像縦横.TabIndex = 122
        Me.Txt画像縦横.Visible = False
        '
        'Txtグループ
        '
        Me.Txtグループ.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtグループ.Location = New System.Drawing.Point(85, 32)
        Me.Txtグループ.Name = "Txtグループ"
        Me.Txtグループ.Size = New System.Drawing.Size(72, 22)
        Me.Txtグループ.TabIndex = 121
        Me.Txtグループ.Visible = False
        '
        'TxtアイコンID
        '
        Me.TxtアイコンID.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtアイコンID.Location = New System.Drawing.Point(7, 36)
        Me.TxtアイコンID.Name = "TxtアイコンID"
        Me.TxtアイコンID.Size = New System.Drawing.Size(72, 22)
        Me.TxtアイコンID.TabIndex = 120
        Me.TxtアイコンID.Visible = False
        '
        'Chk画像削除
        '
        Me.Chk画像削除.Location = New System.Drawing.Point(51, 6)
        Me.Chk画像削除.Name = "Chk画像削除"
        Me.Chk画像削除.Size = New System.Drawing.Size(16, 24)
        Me.Chk画像削除.TabIndex = 117
        Me.Chk画像削除.Visible = False
        '
        'Chk画像編集
        '
        Me.Chk画像編集.Location = New System.Drawing.Point(7, 4)
        Me.Chk画像編集.Name = "Chk画像編集"
        Me.Chk画像編集.Size = New System.Drawing.Size(16, 24)
        Me.Chk画像編集.TabIndex = 116
        '
        'Chkスキャナー取り込み区分
        '
        Me.Chkスキャナー取り込み区分.Location = New System.Drawing.Point(29, 6)
        Me.Chkスキャナー取り込み区分.Name = "Chkスキャナー取り込み区分"
        Me.Chkスキャナー取り込み区分.Size = New System.Drawing.Size(16, 24)
        Me.Chkスキャナー取り込み区分.TabIndex = 115
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(43, 0)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Txtデータ管理ID
        '
        Me.Txtデータ管理ID.BackColor = System.Drawing.Color.Lavender
        Me.Txtデータ管理ID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txtデータ管理ID.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ管理ID.ForeColor = System.Drawing.Color.Black
        Me.Txtデータ管理ID.Location = New System.Drawing.Point(390, 9)
        Me.Txtデータ管理ID.Name = "Txtデータ管理ID"
        Me.Txtデータ管理ID.ReadOnly = True
        Me.Txtデータ管理ID.Size = New System.Drawing.Size(67, 12)
        Me.Txtデータ管理ID.TabIndex = 73
        Me.Txtデータ管理ID.TabStop = False
        '
        'B_Play
        '
        Me.B_Play.ForeColor = System.Drawing.Color.Teal
        Me.B_Play.Location = New System.Drawing.Point(139, 155)
        Me.B_Play.Name = "B_Play"
        Me.B_Play.Size = New System.Drawing.Size(62, 25)
        Me.B_Play.TabIndex = 212
        Me.B_Play.TabStop = False
        Me.B_Play.Tag = ""
        Me.B_Play.Text = "再生"
        Me.B_Play.UseVisualStyleBackColor = True
        '
        'B_クリアー
        '
        Me.B_クリアー.ForeColor = System.Drawing.Color.Black
        Me.B_クリアー.Location = New System.Drawing.Point(861, 26)
        Me.B_クリアー.Name = "B_クリアー"
        Me.B_クリアー.Size = New System.Drawing.Size(50, 29)
        Me.B_クリアー.TabIndex = 134
        Me.B_クリアー.TabStop = False
        Me.B_クリアー.Text = "クリアー"
        Me.B_クリアー.UseVisualStyleBackColor = True
        '
        'B_文字検索
        '
        Me.B_文字検索.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_文字検索.ForeColor = System.Drawing.Color.Black
        Me.B_文字検索.Location = New System.Drawing.Point(687, 26)
        Me.B_文字検索.Name = "B_文字検索"
        Me.B_文字検索.Size = New System.Drawing.Size(88, 29)
        Me.B_文字検索.TabIndex = 133
        Me.B_文字検索.TabStop = False
        Me.B_文字検索.Text = "含む文字検索"
        Me.B_文字検索.UseVisualStyleBackColor = True
        '
        'Txt文字検索
        '
        Me.Txt文字検索.BackColor = System.Drawing.Color.White
        Me.Txt文字検索.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt文字検索.ForeColor = System.Drawing.Color.Black
        Me.Txt文字検索.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt文字検索.Location = New System.Drawing.Point(505, 30)
        Me.Txt文字検索.Name = "Txt文字検索"
        Me.Txt文字検索.Size = New System.Drawing.Size(181, 22)
        Me.Txt文字検索.TabIndex = 132
        Me.Txt文字検索.TabStop = False
        '
        'B_既定から起動
        '
        Me.B_既定から起動.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_既定から起動.ForeColor = System.Drawing.Color.Black
        Me.B_既定から起動.Location = New System.Drawing.Point(303, 26)
        Me.B_既定から起動.Name = "B_既定から起動"
        Me.B_既定から起動.Size = New System.Drawing.Size(92, 29)
        Me.B_既定から起動.TabIndex = 131
        Me.B_既定から起動.TabStop = False
        Me.B_既定から起動.Text = "既定から起動"
        Me.B_既定から起動.UseVisualStyleBackColor = True
        '
        'dlgOpen
        '
        Me.dlgOpen.FileName = "OpenFileDialog1"
        '
        'B_Web印刷
        '
        Me.B_Web印刷.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_Web印刷.ForeColor = System.Drawing.Color.Black
        Me.B_Web印刷.Location = New System.Drawing.Point(637, 58)
        Me.B_Web印刷.Name = "B_Web印刷"
        Me.B_Web印刷.Size = New System.Drawing.Size(44, 25)
        Me.B_Web印刷.TabIndex = 163
        Me.B_Web印刷.TabStop = False
        Me.B_Web印刷.Text = "印刷"
        Me.B_Web印刷.UseVisualStyleBackColor = True
        Me.B_Web印刷.Visible = False
        '
        'B_Web印刷設定
        '
        Me.B_Web印刷設定.ForeColor = System.Drawing.Color.Black
        Me.B_Web印刷設定.Location = New System.Drawing.Point(707, 58)
        Me.B_Web印刷設定.Name = "B_Web印刷設定"
        Me.B_Web印刷設定.Size = New System.Drawing.Size(63, 25)
        Me.B_Web印刷設定.TabIndex = 164
        Me.B_Web印刷設定.TabStop = False
        Me.B_Web印刷設定.Text = "印刷設定"
        Me.B_Web印刷設定.UseVisualStyleBackColor = True
        Me.B_Web印刷設定.Visible = False
        '
        'B_保管場所Err
        '
        Me.B_保管場所Err.ForeColor = System.Drawing.Color.Black
        Me.B_保管場所Err.Location = New System.Drawing.Point(3, 81)
        Me.B_保管場所Err.Name = "B_保管場所Err"
        Me.B_保管場所Err.Size = New System.Drawing.Size(78, 25)
        Me.B_保管場所Err.TabIndex = 165
        Me.B_保管場所Err.TabStop = False
        Me.B_保管場所Err.Text = "保管場所Err"
        Me.B_保管場所Err.UseVisualStyleBackColor = True
        '
        'Panel_演奏
        '
        Me.Panel_演奏.BackColor = System.Drawing.Color.Honeydew
        Me.Panel_演奏.Controls.Add(Me.B_音源楽譜_クリアー)
        Me.Panel_演奏.Controls.Add(Me.Label_音源_楽譜)
        Me.Panel_演奏.Controls.Add(Me.Txt説明_楽譜2)
        Me.Panel_演奏.Controls.Add(Me.Txt説明_楽譜1)
        Me.Panel_演奏.Controls.Add(Me.Txt説明_音源)
        Me.Panel_演奏.Controls.Add(Me.B_登録処理)
        Me.Panel_演奏.Controls.Add(Me.B_Play)
        Me.Panel_演奏.Controls.Add(Me.Txtデータ管理ID_楽譜1)
        Me.Panel_演奏.Controls.Add(Me.Txtデータ管理ID_楽譜2)
        Me.Panel_演奏.Controls.Add(Me.Txtデータ管理ID_音源)
        Me.Panel_演奏.Controls.Add(Me.B_選択_楽譜2)
        Me.Panel_演奏.Controls.Add(Me.B_選択_楽譜1)
        Me.Panel_演奏.Controls.Add(Me.B_選択_音源)
        Me.Panel_演奏.Controls.Add(Me.Txt楽譜2)
        Me.Panel_演奏.Controls.Add(Me.lbl楽譜2)
        Me.Panel_演奏.Controls.Add(Me.Txt楽譜1)
        Me.Panel_演奏.Controls.Add(Me.lbl楽譜1)
        Me.Panel_演奏.Controls.Add(Me.Txt音源)
        Me.Panel_演奏.Controls.Add(Me.lbl音源)
        Me.Panel_演奏.Location = New System.Drawing.Point(2, 449)
        Me.Panel_演奏.Name = "Panel_演奏"
        Me.Panel_演奏.Size = New System.Drawing.Size(203, 180)
        Me.Panel_演奏.TabIndex = 166
        '
        'B_音源楽譜_クリアー
        '
        Me.B_音源楽譜_クリアー.ForeColor = System.Drawing.Color.Teal
        Me.B_音源楽譜_クリアー.Location = New System.Drawing.Point(4, 155)
        Me.B_音源楽譜_クリアー.Name = "B_音源楽譜_クリアー"
        Me.B_音源楽譜_クリアー.Size = New System.Drawing.Size(62, 25)
        Me.B_音源楽譜_クリアー.TabIndex = 218
        Me.B_音源楽譜_クリアー.TabStop = False
        Me.B_音源楽譜_クリアー.Tag = ""
        Me.B_音源楽譜_クリアー.Text = "クリアー"
        Me.B_音源楽譜_クリアー.UseVisualStyleBackColor = True
        '
        'Label_音源_楽譜
        '
        Me.Label_音源_楽譜.BackColor = System.Drawing.Color.Teal
        Me.Label_音源_楽譜.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_音源_楽譜.ForeColor = System.Drawing.Color.White
        Me.Label_音源_楽譜.Location = New System.Drawing.Point(3, 0)
        Me.Label_音源_楽譜.Name = "Label_音源_楽譜"
        Me.Label_音源_楽譜.Size = New System.Drawing.Size(200, 19)
        Me.Label_音源_楽譜.TabIndex = 217
        Me.Label_音源_楽譜.Text = "音源・楽譜登録及び再生"
        Me.Label_音源_楽譜.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt説明_楽譜2
        '
        Me.Txt説明_楽譜2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt説明_楽譜2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt説明_楽譜2.Location = New System.Drawing.Point(23, 155)
        Me.Txt説明_楽譜2.Name = "Txt説明_楽譜2"
        Me.Txt説明_楽譜2.Size = New System.Drawing.Size(54, 19)
        Me.Txt説明_楽譜2.TabIndex = 216
        Me.Txt説明_楽譜2.Tag = ""
        Me.Txt説明_楽譜2.Visible = False
        '
        'Txt説明_楽譜1
        '
        Me.Txt説明_楽譜1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt説明_楽譜1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt説明_楽譜1.Location = New System.Drawing.Point(27, 155)
        Me.Txt説明_楽譜1.Name = "Txt説明_楽譜1"
        Me.Txt説明_楽譜1.Size = New System.Drawing.Size(54, 19)
        Me.Txt説明_楽譜1.TabIndex = 215
        Me.Txt説明_楽譜1.Tag = ""
        Me.Txt説明_楽譜1.Visible = False
        '
        'Txt説明_音源
        '
        Me.Txt説明_音源.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt説明_音源.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt説明_音源.Location = New System.Drawing.Point(27, 153)
        Me.Txt説明_音源.Name = "Txt説明_音源"
        Me.Txt説明_音源.Size = New System.Drawing.Size(54, 19)
        Me.Txt説明_音源.TabIndex = 214
        Me.Txt説明_音源.Tag = ""
        Me.Txt説明_音源.Visible = False
        '
        'B_登録処理
        '
        Me.B_登録処理.ForeColor = System.Drawing.Color.Teal
        Me.B_登録処理.Location = New System.Drawing.Point(67, 155)
        Me.B_登録処理.Name = "B_登録処理"
        Me.B_登録処理.Size = New System.Drawing.Size(72, 25)
        Me.B_登録処理.TabIndex = 213
        Me.B_登録処理.TabStop = False
        Me.B_登録処理.Tag = ""
        Me.B_登録処理.Text = "登録処理"
        Me.B_登録処理.UseVisualStyleBackColor = True
        '
        'Txtデータ管理ID_楽譜1
        '
        Me.Txtデータ管理ID_楽譜1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ管理ID_楽譜1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txtデータ管理ID_楽譜1.Location = New System.Drawing.Point(23, 156)
        Me.Txtデータ管理ID_楽譜1.Name = "Txtデータ管理ID_楽譜1"
        Me.Txtデータ管理ID_楽譜1.Size = New System.Drawing.Size(54, 19)
        Me.Txtデータ管理ID_楽譜1.TabIndex = 212
        Me.Txtデータ管理ID_楽譜1.Tag = ""
        Me.Txtデータ管理ID_楽譜1.Visible = False
        '
        'Txtデータ管理ID_楽譜2
        '
        Me.Txtデータ管理ID_楽譜2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ管理ID_楽譜2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txtデータ管理ID_楽譜2.Location = New System.Drawing.Point(11, 156)
        Me.Txtデータ管理ID_楽譜2.Name = "Txtデータ管理ID_楽譜2"
        Me.Txtデータ管理ID_楽譜2.Size = New System.Drawing.Size(47, 19)
        Me.Txtデータ管理ID_楽譜2.TabIndex = 211
        Me.Txtデータ管理ID_楽譜2.Tag = ""
        Me.Txtデータ管理ID_楽譜2.Visible = False
        '
        'Txtデータ管理ID_音源
        '
        Me.Txtデータ管理ID_音源.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ管理ID_音源.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txtデータ管理ID_音源.Location = New System.Drawing.Point(3, 155)
        Me.Txtデータ管理ID_音源.Name = "Txtデータ管理ID_音源"
        Me.Txtデータ管理ID_音源.Size = New System.Drawing.Size(55, 19)
        Me.Txtデータ管理ID_音源.TabIndex = 210
        Me.Txtデータ管理ID_音源.Tag = ""
        Me.Txtデータ管理ID_音源.Visible = False
        '
        'B_選択_楽譜2
        '
        Me.B_選択_楽譜2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_選択_楽譜2.ForeColor = System.Drawing.Color.Teal
        Me.B_選択_楽譜2.Location = New System.Drawing.Point(3, 129)
        Me.B_選択_楽譜2.Name = "B_選択_楽譜2"
        Me.B_選択_楽譜2.Size = New System.Drawing.Size(44, 24)
        Me.B_選択_楽譜2.TabIndex = 209
        Me.B_選択_楽譜2.TabStop = False
        Me.B_選択_楽譜2.Text = "選択"
        Me.B_選択_楽譜2.UseVisualStyleBackColor = True
        '
        'B_選択_楽譜1
        '
        Me.B_選択_楽譜1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_選択_楽譜1.ForeColor = System.Drawing.Color.Teal
        Me.B_選択_楽譜1.Location = New System.Drawing.Point(3, 86)
        Me.B_選択_楽譜1.Name = "B_選択_楽譜1"
        Me.B_選択_楽譜1.Size = New System.Drawing.Size(44, 24)
        Me.B_選択_楽譜1.TabIndex = 208
        Me.B_選択_楽譜1.TabStop = False
        Me.B_選択_楽譜1.Text = "選択"
        Me.B_選択_楽譜1.UseVisualStyleBackColor = True
        '
        'B_選択_音源
        '
        Me.B_選択_音源.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_選択_音源.ForeColor = System.Drawing.Color.Teal
        Me.B_選択_音源.Location = New System.Drawing.Point(3, 43)
        Me.B_選択_音源.Name = "B_選択_音源"
        Me.B_選択_音源.Size = New System.Drawing.Size(44, 24)
        Me.B_選択_音源.TabIndex = 207
        Me.B_選択_音源.TabStop = False
        Me.B_選択_音源.Text = "選択"
        Me.B_選択_音源.UseVisualStyleBackColor = True
        '
        'Txt楽譜2
        '
        Me.Txt楽譜2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt楽譜2.ForeColor = System.Drawing.Color.Teal
        Me.Txt楽譜2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt楽譜2.Location = New System.Drawing.Point(54, 110)
        Me.Txt楽譜2.Multiline = True
        Me.Txt楽譜2.Name = "Txt楽譜2"
        Me.Txt楽譜2.Size = New System.Drawing.Size(146, 37)
        Me.Txt楽譜2.TabIndex = 76
        Me.Txt楽譜2.TabStop = False
        '
        'lbl楽譜2
        '
        Me.lbl楽譜2.BackColor = System.Drawing.Color.Teal
        Me.lbl楽譜2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl楽譜2.ForeColor = System.Drawing.Color.White
        Me.lbl楽譜2.Location = New System.Drawing.Point(3, 110)
        Me.lbl楽譜2.Name = "lbl楽譜2"
        Me.lbl楽譜2.Size = New System.Drawing.Size(44, 19)
        Me.lbl楽譜2.TabIndex = 77
        Me.lbl楽譜2.Text = "楽譜2"
        Me.lbl楽譜2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt楽譜1
        '
        Me.Txt楽譜1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt楽譜1.ForeColor = System.Drawing.Color.Teal
        Me.Txt楽譜1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt楽譜1.Location = New System.Drawing.Point(54, 67)
        Me.Txt楽譜1.Multiline = True
        Me.Txt楽譜1.Name = "Txt楽譜1"
        Me.Txt楽譜1.Size = New System.Drawing.Size(146, 37)
        Me.Txt楽譜1.TabIndex = 74
        Me.Txt楽譜1.TabStop = False
        '
        'lbl楽譜1
        '
        Me.lbl楽譜1.BackColor = System.Drawing.Color.Teal
        Me.lbl楽譜1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl楽譜1.ForeColor = System.Drawing.Color.White
        Me.lbl楽譜1.Location = New System.Drawing.Point(3, 67)
        Me.lbl楽譜1.Name = "lbl楽譜1"
        Me.lbl楽譜1.Size = New System.Drawing.Size(44, 19)
        Me.lbl楽譜1.TabIndex = 75
        Me.lbl楽譜1.Text = "楽譜1"
        Me.lbl楽譜1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt音源
        '
        Me.Txt音源.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt音源.ForeColor = System.Drawing.Color.Teal
        Me.Txt音源.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt音源.Location = New System.Drawing.Point(53, 24)
        Me.Txt音源.Multiline = True
        Me.Txt音源.Name = "Txt音源"
        Me.Txt音源.Size = New System.Drawing.Size(146, 37)
        Me.Txt音源.TabIndex = 72
        Me.Txt音源.TabStop = False
        '
        'lbl音源
        '
        Me.lbl音源.BackColor = System.Drawing.Color.Teal
        Me.lbl音源.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl音源.ForeColor = System.Drawing.Color.White
        Me.lbl音源.Location = New System.Drawing.Point(3, 24)
        Me.lbl音源.Name = "lbl音源"
        Me.lbl音源.Size = New System.Drawing.Size(44, 19)
        Me.lbl音源.TabIndex = 73
        Me.lbl音源.Text = "音源"
        Me.lbl音源.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_音源_楽譜の再生
        '
        Me.B_音源_楽譜の再生.ForeColor = System.Drawing.Color.Teal
        Me.B_音源_楽譜の再生.Location = New System.Drawing.Point(81, 635)
        Me.B_音源_楽譜の再生.Name = "B_音源_楽譜の再生"
        Me.B_音源_楽譜の再生.Size = New System.Drawing.Size(125, 25)
        Me.B_音源_楽譜の再生.TabIndex = 213
        Me.B_音源_楽譜の再生.Tag = ""
        Me.B_音源_楽譜の再生.Text = "音源・楽譜の再生"
        Me.B_音源_楽譜の再生.UseVisualStyleBackColor = True
        '
        'Panel_ファイル
        '
        Me.Panel_ファイル.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel_ファイル.Controls.Add(Me.Cmb特殊フォルダ)
        Me.Panel_ファイル.Controls.Add(Me.B_ネットワークフォルダ)
        Me.Panel_ファイル.Controls.Add(Me.B_エクスプローラ起動)
        Me.Panel_ファイル.Controls.Add(Me.Label_PC内)
        Me.Panel_ファイル.Controls.Add(Me.lstDirList)
        Me.Panel_ファイル.Controls.Add(Me.ListBox1)
        Me.Panel_ファイル.Controls.Add(Me.Label_フォルダ)
        Me.Panel_ファイル.Controls.Add(Me.Drive1)
        Me.Panel_ファイル.Controls.Add(Me.Chk登録ファイル)
        Me.Panel_ファイル.Controls.Add(Me.B_フォルダ選択一括登録)
        Me.Panel_ファイル.Controls.Add(Me.B_既定以外から起動_フォルダ)
        Me.Panel_ファイル.Controls.Add(Me.B_既定から起動_フォルダ)
        Me.Panel_ファイル.Location = New System.Drawing.Point(514, 104)
        Me.Panel_ファイル.Name = "Panel_ファイル"
        Me.Panel_ファイル.Size = New System.Drawing.Size(435, 279)
        Me.Panel_ファイル.TabIndex = 214
        '
        'Cmb特殊フォルダ
        '
        Me.Cmb特殊フォルダ.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb特殊フォルダ.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Cmb特殊フォルダ.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb特殊フォルダ.Items.AddRange(New Object() {"", "デスクトップ", "お気に入り", "マイドキュメント", "マイミュージック", "マイピクチャー", "マイビデオ"})
        Me.Cmb特殊フォルダ.Location = New System.Drawing.Point(205, 77)
        Me.Cmb特殊フォルダ.MaxDropDownItems = 30
        Me.Cmb特殊フォルダ.Name = "Cmb特殊フォルダ"
        Me.Cmb特殊フォルダ.Size = New System.Drawing.Size(130, 20)
        Me.Cmb特殊フォルダ.TabIndex = 236
        Me.Cmb特殊フォルダ.Text = "お気に入り,マイドキュメント,ミュージック,ピクチャー,ビデオのフォルダはここから"
        '
        'B_ネットワークフォルダ
        '
        Me.B_ネットワークフォルダ.ForeColor = System.Drawing.Color.Blue
        Me.B_ネットワークフォルダ.Location = New System.Drawing.Point(76, 64)
        Me.B_ネットワークフォルダ.Name = "B_ネットワークフォルダ"
        Me.B_ネットワークフォルダ.Size = New System.Drawing.Size(91, 20)
        Me.B_ネットワークフォルダ.TabIndex = 220
        Me.B_ネットワークフォルダ.TabStop = False
        Me.B_ネットワークフォルダ.Text = "ﾈｯﾄﾜｰｸﾌｫﾙﾀﾞ"
        Me.B_ネットワークフォルダ.UseVisualStyleBackColor = True
        '
        'B_エクスプローラ起動
        '
        Me.B_エクスプローラ起動.ForeColor = System.Drawing.Color.Blue
        Me.B_エクスプローラ起動.Location = New System.Drawing.Point(249, 20)
        Me.B_エクスプローラ起動.Name = "B_エクスプローラ起動"
        Me.B_エクスプローラ起動.Size = New System.Drawing.Size(74, 38)
        Me.B_エクスプローラ起動.TabIndex = 219
        Me.B_エクスプローラ起動.TabStop = False
        Me.B_エクスプローラ起動.Text = "ｴｸｽﾌﾟﾛｰﾗ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "起動"
        Me.B_エクスプローラ起動.UseVisualStyleBackColor = True
        '
        'Label_PC内
        '
        Me.Label_PC内.BackColor = System.Drawing.Color.Blue
        Me.Label_PC内.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_PC内.ForeColor = System.Drawing.Color.White
        Me.Label_PC内.Location = New System.Drawing.Point(-2, 0)
        Me.Label_PC内.Name = "Label_PC内"
        Me.Label_PC内.Size = New System.Drawing.Size(437, 19)
        Me.Label_PC内.TabIndex = 218
        Me.Label_PC内.Text = "PC内のファイル"
        Me.Label_PC内.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cmb操作パターン
        '
        Me.Cmb操作パターン.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Cmb操作パターン.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Cmb操作パターン.ForeColor = System.Drawing.Color.Black
        Me.Cmb操作パターン.Location = New System.Drawing.Point(67, 2)
        Me.Cmb操作パターン.MaxDropDownItems = 60
        Me.Cmb操作パターン.Name = "Cmb操作パターン"
        Me.Cmb操作パターン.Size = New System.Drawing.Size(703, 21)
        Me.Cmb操作パターン.TabIndex = 215
        Me.Cmb操作パターン.TabStop = False
        Me.Cmb操作パターン.Text = "Cmb操作パターン"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(2, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 23)
        Me.Label6.TabIndex = 216
        Me.Label6.Text = "操作補助"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_保管場所フォルダ変更
        '
        Me.B_保管場所フォルダ変更.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_保管場所フォルダ変更.ForeColor = System.Drawing.Color.Black
        Me.B_保管場所フォルダ変更.Location = New System.Drawing.Point(174, 56)
        Me.B_保管場所フォルダ変更.Name = "B_保管場所フォルダ変更"
        Me.B_保管場所フォルダ変更.Size = New System.Drawing.Size(119, 25)
        Me.B_保管場所フォルダ変更.TabIndex = 218
        Me.B_保管場所フォルダ変更.TabStop = False
        Me.B_保管場所フォルダ変更.Text = "保管場所ﾌｫﾙﾀﾞ変更"
        Me.B_保管場所フォルダ変更.UseVisualStyleBackColor = True
        '
        'Chk操作順連続表示
        '
        Me.Chk操作順連続表示.ForeColor = System.Drawing.Color.Black
        Me.Chk操作順連続表示.Location = New System.Drawing.Point(776, 5)
        Me.Chk操作順連続表示.Name = "Chk操作順連続表示"
        Me.Chk操作順連続表示.Size = New System.Drawing.Size(109, 20)
        Me.Chk操作順連続表示.TabIndex = 221
        Me.Chk操作順連続表示.TabStop = False
        Me.Chk操作順連続表示.Text = "操作順連続表示"
        Me.Chk操作順連続表示.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk操作順連続表示.UseVisualStyleBackColor = True
        '
        'lblヘルプ01
        '
        Me.lblヘルプ01.AutoSize = True
        Me.lblヘルプ01.BackColor = System.Drawing.Color.LightGreen
        Me.lblヘルプ01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblヘルプ01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblヘルプ01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ01.Location = New System.Drawing.Point(436, 71)
        Me.lblヘルプ01.Name = "lblヘルプ01"
        Me.lblヘルプ01.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ01.TabIndex = 222
        Me.lblヘルプ01.Text = "ヘルプ01"
        Me.lblヘルプ01.Visible = False
        '
        'lblヘルプ02
        '
        Me.lblヘルプ02.AutoSize = True
        Me.lblヘルプ02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ02.Location = New System.Drawing.Point(436, 91)
        Me.lblヘルプ02.Name = "lblヘルプ02"
        Me.lblヘルプ02.Size = New System.Drawing.Size(71, 15)
        Me.lblヘルプ02.TabIndex = 223
        Me.lblヘルプ02.Text = "ヘルプ02"
        Me.lblヘルプ02.Visible = False
        '
        'lblヘルプ03
        '
        Me.lblヘルプ03.AutoSize = True
        Me.lblヘルプ03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ03.Location = New System.Drawing.Point(436, 111)
        Me.lblヘルプ03.Name = "lblヘルプ03"
        Me.lblヘルプ03.Size = New System.Drawing.Size(71, 15)
        Me.lblヘルプ03.TabIndex = 224
        Me.lblヘルプ03.Text = "ヘルプ03"
        Me.lblヘルプ03.Visible = False
        '
        'lblヘルプ04
        '
        Me.lblヘルプ04.AutoSize = True
        Me.lblヘルプ04.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ04.Location = New System.Drawing.Point(436, 138)
        Me.lblヘルプ04.Name = "lblヘルプ04"
        Me.lblヘルプ04.Size = New System.Drawing.Size(71, 15)
        Me.lblヘルプ04.TabIndex = 225
        Me.lblヘルプ04.Text = "ヘルプ04"
        Me.lblヘルプ04.Visible = False
        '
        'lblヘルプ05
        '
        Me.lblヘルプ05.AutoSize = True
        Me.lblヘルプ05.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ05.Location = New System.Drawing.Point(436, 159)
        Me.lblヘルプ05.Name = "lblヘルプ05"
        Me.lblヘルプ05.Size = New System.Drawing.Size(71, 15)
        Me.lblヘルプ05.TabIndex = 226
        Me.lblヘルプ05.Text = "ヘルプ05"
        Me.lblヘルプ05.Visible = False
        '
        'lblヘルプ10
        '
        Me.lblヘルプ10.AutoSize = True
        Me.lblヘルプ10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ10.Location = New System.Drawing.Point(436, 269)
        Me.lblヘルプ10.Name = "lblヘルプ10"
        Me.lblヘルプ10.Size = New System.Drawing.Size(71, 15)
        Me.lblヘルプ10.TabIndex = 231
        Me.lblヘルプ10.Text = "ヘルプ10"
        Me.lblヘルプ10.Visible = False
        '
        'lblヘルプ09
        '
        Me.lblヘルプ09.AutoSize = True
        Me.lblヘルプ09.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ09.Location = New System.Drawing.Point(436, 248)
        Me.lblヘルプ09.Name = "lblヘルプ09"
        Me.lblヘルプ09.Size = New System.Drawing.Size(71, 15)
        Me.lblヘルプ09.TabIndex = 230
        Me.lblヘルプ09.Text = "ヘルプ09"
        Me.lblヘルプ09.Visible = False
        '
        'lblヘルプ08
        '
        Me.lblヘルプ08.AutoSize = True
        Me.lblヘルプ08.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ08.Location = New System.Drawing.Point(436, 221)
        Me.lblヘルプ08.Name = "lblヘルプ08"
        Me.lblヘルプ08.Size = New System.Drawing.Size(71, 15)
        Me.lblヘルプ08.TabIndex = 229
        Me.lblヘルプ08.Text = "ヘルプ08"
        Me.lblヘルプ08.Visible = False
        '
        'lblヘルプ07
        '
        Me.lblヘルプ07.AutoSize = True
        Me.lblヘルプ07.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ07.Location = New System.Drawing.Point(436, 201)
        Me.lblヘルプ07.Name = "lblヘルプ07"
        Me.lblヘルプ07.Size = New System.Drawing.Size(71, 15)
        Me.lblヘルプ07.TabIndex = 228
        Me.lblヘルプ07.Text = "ヘルプ07"
        Me.lblヘルプ07.Visible = False
        '
        'lblヘルプ06
        '
        Me.lblヘルプ06.AutoSize = True
        Me.lblヘルプ06.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ06.Location = New System.Drawing.Point(436, 181)
        Me.lblヘルプ06.Name = "lblヘルプ06"
        Me.lblヘルプ06.Size = New System.Drawing.Size(71, 15)
        Me.lblヘルプ06.TabIndex = 227
        Me.lblヘルプ06.Text = "ヘルプ06"
        Me.lblヘルプ06.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'B_説明
        '
        Me.B_説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明.ForeColor = System.Drawing.Color.Olive
        Me.B_説明.Location = New System.Drawing.Point(885, 1)
        Me.B_説明.Name = "B_説明"
        Me.B_説明.Size = New System.Drawing.Size(41, 25)
        Me.B_説明.TabIndex = 232
        Me.B_説明.TabStop = False
        Me.B_説明.Text = "説明"
        Me.B_説明.UseVisualStyleBackColor = True
        '
        'B_全説明
        '
        Me.B_全説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_全説明.ForeColor = System.Drawing.Color.Olive
        Me.B_全説明.Location = New System.Drawing.Point(926, 1)
        Me.B_全説明.Name = "B_全説明"
        Me.B_全説明.Size = New System.Drawing.Size(55, 25)
        Me.B_全説明.TabIndex = 233
        Me.B_全説明.TabStop = False
        Me.B_全説明.Text = "全説明"
        Me.B_全説明.UseVisualStyleBackColor = True
        '
        'DataSet_印刷用1
        '
        Me.DataSet_印刷用1.DataSetName = "DataSet_印刷用"
        Me.DataSet_印刷用1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Chk虫眼鏡
        '
        Me.Chk虫眼鏡.BackgroundImage = Global.ZalroLia.My.Resources.Resources.Glas
        Me.Chk虫眼鏡.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Chk虫眼鏡.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk虫眼鏡.ForeColor = System.Drawing.Color.Black
        Me.Chk虫眼鏡.Location = New System.Drawing.Point(359, 71)
        Me.Chk虫眼鏡.Name = "Chk虫眼鏡"
        Me.Chk虫眼鏡.Size = New System.Drawing.Size(53, 25)
        Me.Chk虫眼鏡.TabIndex = 234
        Me.Chk虫眼鏡.TabStop = False
        Me.Chk虫眼鏡.Text = "　"
        '
        'Cmb第一分類名
        '
        Me.Cmb第一分類名.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb第一分類名.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Cmb第一分類名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb第一分類名.Location = New System.Drawing.Point(38, 59)
        Me.Cmb第一分類名.MaxDropDownItems = 30
        Me.Cmb第一分類名.Name = "Cmb第一分類名"
        Me.Cmb第一分類名.Size = New System.Drawing.Size(130, 20)
        Me.Cmb第一分類名.TabIndex = 235
        Me.Cmb第一分類名.Text = "第一分類名で絞り込む場合ここで指定"
        '
        'ImageKit1
        '
        Me.ImageKit1.Location = New System.Drawing.Point(10, 251)
        Me.ImageKit1.Name = "ImageKit1"
        Me.ImageKit1.OcxState = CType(resources.GetObject("ImageKit1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ImageKit1.Size = New System.Drawing.Size(192, 192)
        Me.ImageKit1.TabIndex = 152
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(13, 168)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(363, 271)
        Me.AxWindowsMediaPlayer1.TabIndex = 143
        '
        'F_照会_Tree
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(984, 662)
        Me.Controls.Add(Me.Cmb第一分類名)
        Me.Controls.Add(Me.Chk虫眼鏡)
        Me.Controls.Add(Me.B_全説明)
        Me.Controls.Add(Me.B_説明)
        Me.Controls.Add(Me.lblヘルプ10)
        Me.Controls.Add(Me.lblヘルプ09)
        Me.Controls.Add(Me.lblヘルプ08)
        Me.Controls.Add(Me.lblヘルプ07)
        Me.Controls.Add(Me.lblヘルプ06)
        Me.Controls.Add(Me.lblヘルプ05)
        Me.Controls.Add(Me.lblヘルプ04)
        Me.Controls.Add(Me.lblヘルプ03)
        Me.Controls.Add(Me.lblヘルプ02)
        Me.Controls.Add(Me.lblヘルプ01)
        Me.Controls.Add(Me.Chk操作順連続表示)
        Me.Controls.Add(Me.B_保管場所フォルダ変更)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Cmb操作パターン)
        Me.Controls.Add(Me.B_Web印刷設定)
        Me.Controls.Add(Me.B_Web印刷)
        Me.Controls.Add(Me.B_音源_楽譜の再生)
        Me.Controls.Add(Me.Panel_演奏)
        Me.Controls.Add(Me.B_保管場所Err)
        Me.Controls.Add(Me.B_印刷A3)
        Me.Controls.Add(Me.B_印刷B4)
        Me.Controls.Add(Me.B_画像編集)
        Me.Controls.Add(Me.B_印刷B5)
        Me.Controls.Add(Me.B_印刷A4)
        Me.Controls.Add(Me.B_画像表示)
        Me.Controls.Add(Me.B_既定以外から起動)
        Me.Controls.Add(Me.B_分類変更)
        Me.Controls.Add(Me.B_分類毎登録解除)
        Me.Controls.Add(Me.ImageKit1)
        Me.Controls.Add(Me.B_閉じる)
        Me.Controls.Add(Me.B_スキャナー)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Chk入力)
        Me.Controls.Add(Me.B_先頭から検索)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.WebBrowser)
        Me.Controls.Add(Me.保管場所表示)
        Me.Controls.Add(Me.階層表示)
        Me.Controls.Add(Me.B_最新表示)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.Panel_詳細入力)
        Me.Controls.Add(Me.B_クリアー)
        Me.Controls.Add(Me.B_文字検索)
        Me.Controls.Add(Me.Txt文字検索)
        Me.Controls.Add(Me.B_既定から起動)
        Me.Controls.Add(Me.Panel_ファイル)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_照会_Tree"
        Me.Text = "F_照会_Tree"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_詳細入力.ResumeLayout(False)
        Me.Panel_詳細入力.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel_演奏.ResumeLayout(False)
        Me.Panel_演奏.PerformLayout()
        Me.Panel_ファイル.ResumeLayout(False)
        Me.Panel_ファイル.PerformLayout()
        CType(Me.DataSet_印刷用1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageKit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

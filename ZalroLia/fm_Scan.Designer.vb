Partial Class fm_Scan
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    '      Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fm_Scan))
        Me.Combo1 = New System.Windows.Forms.ComboBox()
        Me.B_スキャナー選択 = New System.Windows.Forms.Button()
        Me.B_スキャナー取込 = New System.Windows.Forms.Button()
        Me.B_閉じる = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_説明 = New System.Windows.Forms.Button()
        Me.画像編集_CheckBox = New System.Windows.Forms.CheckBox()
        Me.画像サイズTextBox = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.B_Txt備考複写 = New System.Windows.Forms.Button()
        Me.B_Txt説明複写 = New System.Windows.Forms.Button()
        Me.B_分類名03複写 = New System.Windows.Forms.Button()
        Me.B_分類名04複写 = New System.Windows.Forms.Button()
        Me.B_データ種類複写 = New System.Windows.Forms.Button()
        Me.B_分類名05複写 = New System.Windows.Forms.Button()
        Me.B_分類名02複写 = New System.Windows.Forms.Button()
        Me.B_分類名01複写 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.B_説明複写 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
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
        Me.Txt追番 = New System.Windows.Forms.TextBox()
        Me.lbl追番 = New System.Windows.Forms.Label()
        Me.Chk分類05 = New System.Windows.Forms.CheckBox()
        Me.Chk分類04 = New System.Windows.Forms.CheckBox()
        Me.Chk分類03 = New System.Windows.Forms.CheckBox()
        Me.Chk分類02 = New System.Windows.Forms.CheckBox()
        Me.Cmb分類名05 = New System.Windows.Forms.ComboBox()
        Me.Cmb分類名04 = New System.Windows.Forms.ComboBox()
        Me.Cmb分類名03 = New System.Windows.Forms.ComboBox()
        Me.Cmb分類名02 = New System.Windows.Forms.ComboBox()
        Me.B_複写 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt備考 = New System.Windows.Forms.TextBox()
        Me.Txtデータ管理ID = New System.Windows.Forms.TextBox()
        Me.Txt説明 = New System.Windows.Forms.TextBox()
        Me.Txt保管場所 = New System.Windows.Forms.TextBox()
        Me.Cmb分類名01 = New System.Windows.Forms.ComboBox()
        Me.Cmbデータ種類 = New System.Windows.Forms.ComboBox()
        Me.B_クリアー内容 = New System.Windows.Forms.Button()
        Me.B_登録 = New System.Windows.Forms.Button()
        Me.lbl説明 = New System.Windows.Forms.Label()
        Me.lbl保管場所 = New System.Windows.Forms.Label()
        Me.Chk備考 = New System.Windows.Forms.CheckBox()
        Me.Chkデータ種類 = New System.Windows.Forms.CheckBox()
        Me.Chk分類01 = New System.Windows.Forms.CheckBox()
        Me.B_分類01選択 = New System.Windows.Forms.Button()
        Me.B_分類02選択 = New System.Windows.Forms.Button()
        Me.B_分類03選択 = New System.Windows.Forms.Button()
        Me.B_分類04選択 = New System.Windows.Forms.Button()
        Me.B_分類05選択 = New System.Windows.Forms.Button()
        Me.B_データ種類選択 = New System.Windows.Forms.Button()
        Me.B_登録解除 = New System.Windows.Forms.Button()
        Me.B_画像編集 = New System.Windows.Forms.Button()
        Me.B_画像表示 = New System.Windows.Forms.Button()
        Me.Chk操作順連続表示 = New System.Windows.Forms.CheckBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblヘルプ10 = New System.Windows.Forms.Label()
        Me.lblヘルプ09 = New System.Windows.Forms.Label()
        Me.lblヘルプ08 = New System.Windows.Forms.Label()
        Me.lblヘルプ07 = New System.Windows.Forms.Label()
        Me.lblヘルプ06 = New System.Windows.Forms.Label()
        Me.lblヘルプ05 = New System.Windows.Forms.Label()
        Me.lblヘルプ04 = New System.Windows.Forms.Label()
        Me.lblヘルプ03 = New System.Windows.Forms.Label()
        Me.lblヘルプ02 = New System.Windows.Forms.Label()
        Me.lblヘルプ01 = New System.Windows.Forms.Label()
        Me.Chk虫眼鏡 = New System.Windows.Forms.CheckBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.説明 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.追番 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.No = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.文字項目10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.数字項目10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.データ管理ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Chk両面原稿取込継続 = New System.Windows.Forms.CheckBox()
        Me.B_取込後整列 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Cmb取込方法 = New System.Windows.Forms.ComboBox()
        Me.lbl取込件数 = New System.Windows.Forms.Label()
        Me.ImageKit1 = New AxIMAGEKIT7Lib.AxImageKit()
        Me.B_登録解除_全件 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.ImageKit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.Color.White
        Me.Combo1.CausesValidation = False
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1.ForeColor = System.Drawing.Color.Black
        Me.Combo1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Combo1.Location = New System.Drawing.Point(119, 51)
        Me.Combo1.MaxDropDownItems = 16
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(150, 20)
        Me.Combo1.Sorted = True
        Me.Combo1.TabIndex = 114
        Me.Combo1.TabStop = False
        '
        'B_スキャナー選択
        '
        Me.B_スキャナー選択.BackColor = System.Drawing.Color.White
        Me.B_スキャナー選択.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_スキャナー選択.ForeColor = System.Drawing.Color.Black
        Me.B_スキャナー選択.Location = New System.Drawing.Point(22, 45)
        Me.B_スキャナー選択.Name = "B_スキャナー選択"
        Me.B_スキャナー選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_スキャナー選択.Size = New System.Drawing.Size(91, 30)
        Me.B_スキャナー選択.TabIndex = 113
        Me.B_スキャナー選択.TabStop = False
        Me.B_スキャナー選択.Text = "スキャナー抽出"
        Me.B_スキャナー選択.UseVisualStyleBackColor = True
        '
        'B_スキャナー取込
        '
        Me.B_スキャナー取込.BackColor = System.Drawing.Color.White
        Me.B_スキャナー取込.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_スキャナー取込.ForeColor = System.Drawing.Color.Black
        Me.B_スキャナー取込.Location = New System.Drawing.Point(275, 45)
        Me.B_スキャナー取込.Name = "B_スキャナー取込"
        Me.B_スキャナー取込.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_スキャナー取込.Size = New System.Drawing.Size(91, 30)
        Me.B_スキャナー取込.TabIndex = 112
        Me.B_スキャナー取込.TabStop = False
        Me.B_スキャナー取込.Text = "スキャナー取込"
        Me.B_スキャナー取込.UseVisualStyleBackColor = True
        '
        'B_閉じる
        '
        Me.B_閉じる.BackColor = System.Drawing.Color.White
        Me.B_閉じる.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_閉じる.ForeColor = System.Drawing.Color.Black
        Me.B_閉じる.Location = New System.Drawing.Point(322, 7)
        Me.B_閉じる.Name = "B_閉じる"
        Me.B_閉じる.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_閉じる.Size = New System.Drawing.Size(65, 30)
        Me.B_閉じる.TabIndex = 116
        Me.B_閉じる.TabStop = False
        Me.B_閉じる.Text = "閉じる"
        Me.B_閉じる.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(14, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(346, 20)
        Me.Label2.TabIndex = 117
        Me.Label2.Text = "スキャナー取り込みボタンをクリックして取り込みを行って下さい。"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(377, 36)
        Me.Label1.TabIndex = 118
        Me.Label1.Text = "スキャナーが検出出来ない場合、スキャナー抽出ボタンをクリックして下さい。"
        '
        'B_説明
        '
        Me.B_説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明.ForeColor = System.Drawing.Color.Olive
        Me.B_説明.Location = New System.Drawing.Point(256, 7)
        Me.B_説明.Name = "B_説明"
        Me.B_説明.Size = New System.Drawing.Size(65, 30)
        Me.B_説明.TabIndex = 190
        Me.B_説明.TabStop = False
        Me.B_説明.Text = "説明"
        Me.B_説明.UseVisualStyleBackColor = True
        '
        '画像編集_CheckBox
        '
        Me.画像編集_CheckBox.AutoSize = True
        Me.画像編集_CheckBox.Location = New System.Drawing.Point(251, 163)
        Me.画像編集_CheckBox.Name = "画像編集_CheckBox"
        Me.画像編集_CheckBox.Size = New System.Drawing.Size(82, 16)
        Me.画像編集_CheckBox.TabIndex = 191
        Me.画像編集_CheckBox.Text = "CheckBox1"
        Me.画像編集_CheckBox.UseVisualStyleBackColor = True
        Me.画像編集_CheckBox.Visible = False
        '
        '画像サイズTextBox
        '
        Me.画像サイズTextBox.Location = New System.Drawing.Point(452, 288)
        Me.画像サイズTextBox.Name = "画像サイズTextBox"
        Me.画像サイズTextBox.Size = New System.Drawing.Size(66, 19)
        Me.画像サイズTextBox.TabIndex = 206
        Me.画像サイズTextBox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.B_Txt備考複写)
        Me.Panel1.Controls.Add(Me.B_Txt説明複写)
        Me.Panel1.Controls.Add(Me.B_分類名03複写)
        Me.Panel1.Controls.Add(Me.B_分類名04複写)
        Me.Panel1.Controls.Add(Me.B_データ種類複写)
        Me.Panel1.Controls.Add(Me.B_分類名05複写)
        Me.Panel1.Controls.Add(Me.B_分類名02複写)
        Me.Panel1.Controls.Add(Me.B_分類名01複写)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.B_説明複写)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Controls.Add(Me.Txt追番)
        Me.Panel1.Controls.Add(Me.lbl追番)
        Me.Panel1.Controls.Add(Me.Chk分類05)
        Me.Panel1.Controls.Add(Me.Chk分類04)
        Me.Panel1.Controls.Add(Me.Chk分類03)
        Me.Panel1.Controls.Add(Me.Chk分類02)
        Me.Panel1.Controls.Add(Me.Cmb分類名05)
        Me.Panel1.Controls.Add(Me.Cmb分類名04)
        Me.Panel1.Controls.Add(Me.Cmb分類名03)
        Me.Panel1.Controls.Add(Me.Cmb分類名02)
        Me.Panel1.Controls.Add(Me.B_複写)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Txt備考)
        Me.Panel1.Controls.Add(Me.Txtデータ管理ID)
        Me.Panel1.Controls.Add(Me.Txt説明)
        Me.Panel1.Controls.Add(Me.Txt保管場所)
        Me.Panel1.Controls.Add(Me.Cmb分類名01)
        Me.Panel1.Controls.Add(Me.Cmbデータ種類)
        Me.Panel1.Controls.Add(Me.B_クリアー内容)
        Me.Panel1.Controls.Add(Me.B_登録)
        Me.Panel1.Controls.Add(Me.lbl説明)
        Me.Panel1.Controls.Add(Me.lbl保管場所)
        Me.Panel1.Controls.Add(Me.Chk備考)
        Me.Panel1.Controls.Add(Me.Chkデータ種類)
        Me.Panel1.Controls.Add(Me.Chk分類01)
        Me.Panel1.Controls.Add(Me.B_分類01選択)
        Me.Panel1.Controls.Add(Me.B_分類02選択)
        Me.Panel1.Controls.Add(Me.B_分類03選択)
        Me.Panel1.Controls.Add(Me.B_分類04選択)
        Me.Panel1.Controls.Add(Me.B_分類05選択)
        Me.Panel1.Controls.Add(Me.B_データ種類選択)
        Me.Panel1.Location = New System.Drawing.Point(530, 231)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(389, 421)
        Me.Panel1.TabIndex = 207
        '
        'B_Txt備考複写
        '
        Me.B_Txt備考複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_Txt備考複写.ForeColor = System.Drawing.Color.Black
        Me.B_Txt備考複写.Location = New System.Drawing.Point(344, 269)
        Me.B_Txt備考複写.Name = "B_Txt備考複写"
        Me.B_Txt備考複写.Size = New System.Drawing.Size(42, 24)
        Me.B_Txt備考複写.TabIndex = 228
        Me.B_Txt備考複写.TabStop = False
        Me.B_Txt備考複写.Text = "複写"
        Me.B_Txt備考複写.UseVisualStyleBackColor = True
        '
        'B_Txt説明複写
        '
        Me.B_Txt説明複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_Txt説明複写.ForeColor = System.Drawing.Color.Black
        Me.B_Txt説明複写.Location = New System.Drawing.Point(344, 224)
        Me.B_Txt説明複写.Name = "B_Txt説明複写"
        Me.B_Txt説明複写.Size = New System.Drawing.Size(42, 24)
        Me.B_Txt説明複写.TabIndex = 227
        Me.B_Txt説明複写.TabStop = False
        Me.B_Txt説明複写.Text = "複写"
        Me.B_Txt説明複写.UseVisualStyleBackColor = True
        '
        'B_分類名03複写
        '
        Me.B_分類名03複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類名03複写.ForeColor = System.Drawing.Color.Black
        Me.B_分類名03複写.Location = New System.Drawing.Point(344, 120)
        Me.B_分類名03複写.Name = "B_分類名03複写"
        Me.B_分類名03複写.Size = New System.Drawing.Size(42, 24)
        Me.B_分類名03複写.TabIndex = 226
        Me.B_分類名03複写.TabStop = False
        Me.B_分類名03複写.Text = "複写"
        Me.B_分類名03複写.UseVisualStyleBackColor = True
        '
        'B_分類名04複写
        '
        Me.B_分類名04複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類名04複写.ForeColor = System.Drawing.Color.Black
        Me.B_分類名04複写.Location = New System.Drawing.Point(344, 146)
        Me.B_分類名04複写.Name = "B_分類名04複写"
        Me.B_分類名04複写.Size = New System.Drawing.Size(42, 24)
        Me.B_分類名04複写.TabIndex = 225
        Me.B_分類名04複写.TabStop = False
        Me.B_分類名04複写.Text = "複写"
        Me.B_分類名04複写.UseVisualStyleBackColor = True
        '
        'B_データ種類複写
        '
        Me.B_データ種類複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_データ種類複写.ForeColor = System.Drawing.Color.Black
        Me.B_データ種類複写.Location = New System.Drawing.Point(344, 199)
        Me.B_データ種類複写.Name = "B_データ種類複写"
        Me.B_データ種類複写.Size = New System.Drawing.Size(42, 24)
        Me.B_データ種類複写.TabIndex = 224
        Me.B_データ種類複写.TabStop = False
        Me.B_データ種類複写.Text = "複写"
        Me.B_データ種類複写.UseVisualStyleBackColor = True
        '
        'B_分類名05複写
        '
        Me.B_分類名05複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類名05複写.ForeColor = System.Drawing.Color.Black
        Me.B_分類名05複写.Location = New System.Drawing.Point(344, 172)
        Me.B_分類名05複写.Name = "B_分類名05複写"
        Me.B_分類名05複写.Size = New System.Drawing.Size(42, 24)
        Me.B_分類名05複写.TabIndex = 223
        Me.B_分類名05複写.TabStop = False
        Me.B_分類名05複写.Text = "複写"
        Me.B_分類名05複写.UseVisualStyleBackColor = True
        '
        'B_分類名02複写
        '
        Me.B_分類名02複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類名02複写.ForeColor = System.Drawing.Color.Black
        Me.B_分類名02複写.Location = New System.Drawing.Point(344, 94)
        Me.B_分類名02複写.Name = "B_分類名02複写"
        Me.B_分類名02複写.Size = New System.Drawing.Size(42, 24)
        Me.B_分類名02複写.TabIndex = 222
        Me.B_分類名02複写.TabStop = False
        Me.B_分類名02複写.Text = "複写"
        Me.B_分類名02複写.UseVisualStyleBackColor = True
        '
        'B_分類名01複写
        '
        Me.B_分類名01複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類名01複写.ForeColor = System.Drawing.Color.Black
        Me.B_分類名01複写.Location = New System.Drawing.Point(344, 68)
        Me.B_分類名01複写.Name = "B_分類名01複写"
        Me.B_分類名01複写.Size = New System.Drawing.Size(42, 24)
        Me.B_分類名01複写.TabIndex = 221
        Me.B_分類名01複写.TabStop = False
        Me.B_分類名01複写.Text = "複写"
        Me.B_分類名01複写.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(7, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(334, 52)
        Me.Label4.TabIndex = 95
        Me.Label4.Text = "上記ツリーをクリックすると、左に詳細情報が表示され、編集・削除入力をすることが出来ます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "新規入力の場合は、中止・ｸﾘｱｰボタ" & _
    "ンをクリック後、左に詳細情報を入力して下さい。"
        '
        'B_説明複写
        '
        Me.B_説明複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明複写.ForeColor = System.Drawing.Color.Black
        Me.B_説明複写.Location = New System.Drawing.Point(71, 378)
        Me.B_説明複写.Name = "B_説明複写"
        Me.B_説明複写.Size = New System.Drawing.Size(65, 38)
        Me.B_説明複写.TabIndex = 212
        Me.B_説明複写.TabStop = False
        Me.B_説明複写.Text = "説明ま" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "で複写"
        Me.B_説明複写.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(233, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 19)
        Me.Label3.TabIndex = 205
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(247, 51)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(80, 14)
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
        Me.TabPage1.Size = New System.Drawing.Size(72, 0)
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
        Me.TabPage2.Size = New System.Drawing.Size(72, 0)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Txt追番
        '
        Me.Txt追番.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt追番.ForeColor = System.Drawing.Color.Black
        Me.Txt追番.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt追番.Location = New System.Drawing.Point(312, 247)
        Me.Txt追番.Name = "Txt追番"
        Me.Txt追番.Size = New System.Drawing.Size(27, 19)
        Me.Txt追番.TabIndex = 109
        Me.Txt追番.Text = "Txt追番"
        Me.Txt追番.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl追番
        '
        Me.lbl追番.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl追番.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl追番.ForeColor = System.Drawing.Color.White
        Me.lbl追番.Location = New System.Drawing.Point(269, 247)
        Me.lbl追番.Name = "lbl追番"
        Me.lbl追番.Size = New System.Drawing.Size(40, 19)
        Me.lbl追番.TabIndex = 108
        Me.lbl追番.Text = "追番"
        Me.lbl追番.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk分類05
        '
        Me.Chk分類05.Location = New System.Drawing.Point(179, 24)
        Me.Chk分類05.Name = "Chk分類05"
        Me.Chk分類05.Size = New System.Drawing.Size(24, 24)
        Me.Chk分類05.TabIndex = 107
        Me.Chk分類05.Visible = False
        '
        'Chk分類04
        '
        Me.Chk分類04.Location = New System.Drawing.Point(158, 24)
        Me.Chk分類04.Name = "Chk分類04"
        Me.Chk分類04.Size = New System.Drawing.Size(24, 24)
        Me.Chk分類04.TabIndex = 106
        Me.Chk分類04.Visible = False
        '
        'Chk分類03
        '
        Me.Chk分類03.Location = New System.Drawing.Point(128, 24)
        Me.Chk分類03.Name = "Chk分類03"
        Me.Chk分類03.Size = New System.Drawing.Size(24, 24)
        Me.Chk分類03.TabIndex = 105
        Me.Chk分類03.Visible = False
        '
        'Chk分類02
        '
        Me.Chk分類02.Location = New System.Drawing.Point(98, 24)
        Me.Chk分類02.Name = "Chk分類02"
        Me.Chk分類02.Size = New System.Drawing.Size(24, 24)
        Me.Chk分類02.TabIndex = 104
        Me.Chk分類02.Visible = False
        '
        'Cmb分類名05
        '
        Me.Cmb分類名05.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名05.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名05.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名05.Location = New System.Drawing.Point(78, 172)
        Me.Cmb分類名05.MaxDropDownItems = 30
        Me.Cmb分類名05.Name = "Cmb分類名05"
        Me.Cmb分類名05.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名05.TabIndex = 102
        Me.Cmb分類名05.Text = "Cmb分類名05"
        '
        'Cmb分類名04
        '
        Me.Cmb分類名04.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名04.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名04.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名04.Location = New System.Drawing.Point(78, 146)
        Me.Cmb分類名04.MaxDropDownItems = 30
        Me.Cmb分類名04.Name = "Cmb分類名04"
        Me.Cmb分類名04.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名04.TabIndex = 100
        Me.Cmb分類名04.Text = "Cmb分類名04"
        '
        'Cmb分類名03
        '
        Me.Cmb分類名03.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名03.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名03.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名03.Location = New System.Drawing.Point(78, 120)
        Me.Cmb分類名03.MaxDropDownItems = 30
        Me.Cmb分類名03.Name = "Cmb分類名03"
        Me.Cmb分類名03.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名03.TabIndex = 98
        Me.Cmb分類名03.Text = "Cmb分類名03"
        '
        'Cmb分類名02
        '
        Me.Cmb分類名02.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名02.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名02.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名02.Location = New System.Drawing.Point(78, 94)
        Me.Cmb分類名02.MaxDropDownItems = 30
        Me.Cmb分類名02.Name = "Cmb分類名02"
        Me.Cmb分類名02.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名02.TabIndex = 96
        Me.Cmb分類名02.Text = "Cmb分類名02"
        '
        'B_複写
        '
        Me.B_複写.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_複写.ForeColor = System.Drawing.Color.Black
        Me.B_複写.Location = New System.Drawing.Point(6, 378)
        Me.B_複写.Name = "B_複写"
        Me.B_複写.Size = New System.Drawing.Size(65, 38)
        Me.B_複写.TabIndex = 86
        Me.B_複写.TabStop = False
        Me.B_複写.Text = "ﾃﾞｰﾀ種類" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "まで複写"
        Me.B_複写.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(3, 269)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 38)
        Me.Label5.TabIndex = 82
        Me.Label5.Text = "備考"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt備考
        '
        Me.Txt備考.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt備考.ForeColor = System.Drawing.Color.Black
        Me.Txt備考.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt備考.Location = New System.Drawing.Point(78, 269)
        Me.Txt備考.Multiline = True
        Me.Txt備考.Name = "Txt備考"
        Me.Txt備考.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt備考.Size = New System.Drawing.Size(263, 38)
        Me.Txt備考.TabIndex = 70
        Me.Txt備考.Text = "Txt備考"
        '
        'Txtデータ管理ID
        '
        Me.Txtデータ管理ID.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ管理ID.Location = New System.Drawing.Point(254, 29)
        Me.Txtデータ管理ID.Name = "Txtデータ管理ID"
        Me.Txtデータ管理ID.Size = New System.Drawing.Size(41, 19)
        Me.Txtデータ管理ID.TabIndex = 73
        Me.Txtデータ管理ID.Visible = False
        '
        'Txt説明
        '
        Me.Txt説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt説明.ForeColor = System.Drawing.Color.Black
        Me.Txt説明.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt説明.Location = New System.Drawing.Point(78, 224)
        Me.Txt説明.Name = "Txt説明"
        Me.Txt説明.Size = New System.Drawing.Size(263, 19)
        Me.Txt説明.TabIndex = 66
        Me.Txt説明.Text = "Txt説明"
        '
        'Txt保管場所
        '
        Me.Txt保管場所.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt保管場所.ForeColor = System.Drawing.Color.Black
        Me.Txt保管場所.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt保管場所.Location = New System.Drawing.Point(78, 313)
        Me.Txt保管場所.Multiline = True
        Me.Txt保管場所.Name = "Txt保管場所"
        Me.Txt保管場所.ReadOnly = True
        Me.Txt保管場所.Size = New System.Drawing.Size(261, 59)
        Me.Txt保管場所.TabIndex = 72
        Me.Txt保管場所.Text = "Txt保管場所"
        '
        'Cmb分類名01
        '
        Me.Cmb分類名01.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名01.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名01.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名01.Location = New System.Drawing.Point(78, 68)
        Me.Cmb分類名01.MaxDropDownItems = 30
        Me.Cmb分類名01.Name = "Cmb分類名01"
        Me.Cmb分類名01.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名01.TabIndex = 64
        Me.Cmb分類名01.Text = "Cmb分類名01"
        '
        'Cmbデータ種類
        '
        Me.Cmbデータ種類.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmbデータ種類.ForeColor = System.Drawing.Color.Black
        Me.Cmbデータ種類.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmbデータ種類.Location = New System.Drawing.Point(78, 199)
        Me.Cmbデータ種類.MaxDropDownItems = 30
        Me.Cmbデータ種類.Name = "Cmbデータ種類"
        Me.Cmbデータ種類.Size = New System.Drawing.Size(263, 20)
        Me.Cmbデータ種類.TabIndex = 65
        Me.Cmbデータ種類.Text = "Cmbデータ種類"
        '
        'B_クリアー内容
        '
        Me.B_クリアー内容.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_クリアー内容.ForeColor = System.Drawing.Color.Black
        Me.B_クリアー内容.Location = New System.Drawing.Point(138, 378)
        Me.B_クリアー内容.Name = "B_クリアー内容"
        Me.B_クリアー内容.Size = New System.Drawing.Size(65, 38)
        Me.B_クリアー内容.TabIndex = 79
        Me.B_クリアー内容.TabStop = False
        Me.B_クリアー内容.Text = "戻す"
        Me.B_クリアー内容.UseVisualStyleBackColor = True
        '
        'B_登録
        '
        Me.B_登録.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_登録.ForeColor = System.Drawing.Color.Black
        Me.B_登録.Location = New System.Drawing.Point(203, 378)
        Me.B_登録.Name = "B_登録"
        Me.B_登録.Size = New System.Drawing.Size(65, 38)
        Me.B_登録.TabIndex = 78
        Me.B_登録.TabStop = False
        Me.B_登録.Text = "変更登録"
        Me.B_登録.UseVisualStyleBackColor = True
        '
        'lbl説明
        '
        Me.lbl説明.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl説明.ForeColor = System.Drawing.Color.White
        Me.lbl説明.Location = New System.Drawing.Point(3, 224)
        Me.lbl説明.Name = "lbl説明"
        Me.lbl説明.Size = New System.Drawing.Size(72, 19)
        Me.lbl説明.TabIndex = 71
        Me.lbl説明.Text = "説明"
        Me.lbl説明.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl保管場所
        '
        Me.lbl保管場所.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保管場所.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保管場所.ForeColor = System.Drawing.Color.White
        Me.lbl保管場所.Location = New System.Drawing.Point(3, 313)
        Me.lbl保管場所.Name = "lbl保管場所"
        Me.lbl保管場所.Size = New System.Drawing.Size(72, 59)
        Me.lbl保管場所.TabIndex = 74
        Me.lbl保管場所.Text = "保管場所"
        Me.lbl保管場所.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk備考
        '
        Me.Chk備考.Location = New System.Drawing.Point(209, 24)
        Me.Chk備考.Name = "Chk備考"
        Me.Chk備考.Size = New System.Drawing.Size(16, 24)
        Me.Chk備考.TabIndex = 94
        Me.Chk備考.Visible = False
        '
        'Chkデータ種類
        '
        Me.Chkデータ種類.Location = New System.Drawing.Point(203, 24)
        Me.Chkデータ種類.Name = "Chkデータ種類"
        Me.Chkデータ種類.Size = New System.Drawing.Size(24, 24)
        Me.Chkデータ種類.TabIndex = 92
        Me.Chkデータ種類.Visible = False
        '
        'Chk分類01
        '
        Me.Chk分類01.Location = New System.Drawing.Point(78, 24)
        Me.Chk分類01.Name = "Chk分類01"
        Me.Chk分類01.Size = New System.Drawing.Size(24, 24)
        Me.Chk分類01.TabIndex = 91
        Me.Chk分類01.Visible = False
        '
        'B_分類01選択
        '
        Me.B_分類01選択.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類01選択.ForeColor = System.Drawing.Color.Black
        Me.B_分類01選択.Location = New System.Drawing.Point(3, 68)
        Me.B_分類01選択.Name = "B_分類01選択"
        Me.B_分類01選択.Size = New System.Drawing.Size(72, 24)
        Me.B_分類01選択.TabIndex = 206
        Me.B_分類01選択.TabStop = False
        Me.B_分類01選択.Text = "分類名01"
        Me.B_分類01選択.UseVisualStyleBackColor = True
        '
        'B_分類02選択
        '
        Me.B_分類02選択.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類02選択.ForeColor = System.Drawing.Color.Black
        Me.B_分類02選択.Location = New System.Drawing.Point(3, 94)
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
        Me.B_分類03選択.ForeColor = System.Drawing.Color.Black
        Me.B_分類03選択.Location = New System.Drawing.Point(3, 120)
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
        Me.B_分類04選択.ForeColor = System.Drawing.Color.Black
        Me.B_分類04選択.Location = New System.Drawing.Point(3, 146)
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
        Me.B_分類05選択.ForeColor = System.Drawing.Color.Black
        Me.B_分類05選択.Location = New System.Drawing.Point(3, 172)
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
        Me.B_データ種類選択.ForeColor = System.Drawing.Color.Black
        Me.B_データ種類選択.Location = New System.Drawing.Point(3, 199)
        Me.B_データ種類選択.Name = "B_データ種類選択"
        Me.B_データ種類選択.Size = New System.Drawing.Size(72, 24)
        Me.B_データ種類選択.TabIndex = 211
        Me.B_データ種類選択.TabStop = False
        Me.B_データ種類選択.Text = "データ種類"
        Me.B_データ種類選択.UseVisualStyleBackColor = True
        '
        'B_登録解除
        '
        Me.B_登録解除.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_登録解除.ForeColor = System.Drawing.Color.Black
        Me.B_登録解除.Location = New System.Drawing.Point(454, 567)
        Me.B_登録解除.Name = "B_登録解除"
        Me.B_登録解除.Size = New System.Drawing.Size(61, 30)
        Me.B_登録解除.TabIndex = 77
        Me.B_登録解除.TabStop = False
        Me.B_登録解除.Text = "削除"
        Me.B_登録解除.UseVisualStyleBackColor = True
        '
        'B_画像編集
        '
        Me.B_画像編集.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_画像編集.ForeColor = System.Drawing.Color.Black
        Me.B_画像編集.Location = New System.Drawing.Point(454, 501)
        Me.B_画像編集.Name = "B_画像編集"
        Me.B_画像編集.Size = New System.Drawing.Size(61, 30)
        Me.B_画像編集.TabIndex = 208
        Me.B_画像編集.TabStop = False
        Me.B_画像編集.Text = "画像編集"
        Me.B_画像編集.UseVisualStyleBackColor = True
        '
        'B_画像表示
        '
        Me.B_画像表示.ForeColor = System.Drawing.Color.Black
        Me.B_画像表示.Location = New System.Drawing.Point(454, 537)
        Me.B_画像表示.Name = "B_画像表示"
        Me.B_画像表示.Size = New System.Drawing.Size(61, 30)
        Me.B_画像表示.TabIndex = 209
        Me.B_画像表示.TabStop = False
        Me.B_画像表示.Text = "画像表示"
        Me.B_画像表示.UseVisualStyleBackColor = True
        '
        'Chk操作順連続表示
        '
        Me.Chk操作順連続表示.ForeColor = System.Drawing.Color.Black
        Me.Chk操作順連続表示.Location = New System.Drawing.Point(119, 8)
        Me.Chk操作順連続表示.Name = "Chk操作順連続表示"
        Me.Chk操作順連続表示.Size = New System.Drawing.Size(119, 29)
        Me.Chk操作順連続表示.TabIndex = 219
        Me.Chk操作順連続表示.TabStop = False
        Me.Chk操作順連続表示.Text = "操作順連続表示"
        Me.Chk操作順連続表示.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk操作順連続表示.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'lblヘルプ10
        '
        Me.lblヘルプ10.AutoSize = True
        Me.lblヘルプ10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ10.Location = New System.Drawing.Point(451, 358)
        Me.lblヘルプ10.Name = "lblヘルプ10"
        Me.lblヘルプ10.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ10.TabIndex = 241
        Me.lblヘルプ10.Text = "ヘルプ10"
        Me.lblヘルプ10.Visible = False
        '
        'lblヘルプ09
        '
        Me.lblヘルプ09.AutoSize = True
        Me.lblヘルプ09.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ09.Location = New System.Drawing.Point(454, 358)
        Me.lblヘルプ09.Name = "lblヘルプ09"
        Me.lblヘルプ09.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ09.TabIndex = 240
        Me.lblヘルプ09.Text = "ヘルプ09"
        Me.lblヘルプ09.Visible = False
        '
        'lblヘルプ08
        '
        Me.lblヘルプ08.AutoSize = True
        Me.lblヘルプ08.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ08.Location = New System.Drawing.Point(454, 358)
        Me.lblヘルプ08.Name = "lblヘルプ08"
        Me.lblヘルプ08.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ08.TabIndex = 239
        Me.lblヘルプ08.Text = "ヘルプ08"
        Me.lblヘルプ08.Visible = False
        '
        'lblヘルプ07
        '
        Me.lblヘルプ07.AutoSize = True
        Me.lblヘルプ07.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ07.Location = New System.Drawing.Point(454, 358)
        Me.lblヘルプ07.Name = "lblヘルプ07"
        Me.lblヘルプ07.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ07.TabIndex = 238
        Me.lblヘルプ07.Text = "ヘルプ07"
        Me.lblヘルプ07.Visible = False
        '
        'lblヘルプ06
        '
        Me.lblヘルプ06.AutoSize = True
        Me.lblヘルプ06.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ06.Location = New System.Drawing.Point(452, 358)
        Me.lblヘルプ06.Name = "lblヘルプ06"
        Me.lblヘルプ06.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ06.TabIndex = 237
        Me.lblヘルプ06.Text = "ヘルプ06"
        Me.lblヘルプ06.Visible = False
        '
        'lblヘルプ05
        '
        Me.lblヘルプ05.AutoSize = True
        Me.lblヘルプ05.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ05.Location = New System.Drawing.Point(451, 358)
        Me.lblヘルプ05.Name = "lblヘルプ05"
        Me.lblヘルプ05.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ05.TabIndex = 236
        Me.lblヘルプ05.Text = "ヘルプ05"
        Me.lblヘルプ05.Visible = False
        '
        'lblヘルプ04
        '
        Me.lblヘルプ04.AutoSize = True
        Me.lblヘルプ04.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ04.Location = New System.Drawing.Point(454, 358)
        Me.lblヘルプ04.Name = "lblヘルプ04"
        Me.lblヘルプ04.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ04.TabIndex = 235
        Me.lblヘルプ04.Text = "ヘルプ04"
        Me.lblヘルプ04.Visible = False
        '
        'lblヘルプ03
        '
        Me.lblヘルプ03.AutoSize = True
        Me.lblヘルプ03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ03.Location = New System.Drawing.Point(451, 358)
        Me.lblヘルプ03.Name = "lblヘルプ03"
        Me.lblヘルプ03.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ03.TabIndex = 234
        Me.lblヘルプ03.Text = "ヘルプ03"
        Me.lblヘルプ03.Visible = False
        '
        'lblヘルプ02
        '
        Me.lblヘルプ02.AutoSize = True
        Me.lblヘルプ02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ02.Location = New System.Drawing.Point(452, 358)
        Me.lblヘルプ02.Name = "lblヘルプ02"
        Me.lblヘルプ02.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ02.TabIndex = 233
        Me.lblヘルプ02.Text = "ヘルプ02"
        Me.lblヘルプ02.Visible = False
        '
        'lblヘルプ01
        '
        Me.lblヘルプ01.AutoSize = True
        Me.lblヘルプ01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblヘルプ01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ01.Location = New System.Drawing.Point(454, 358)
        Me.lblヘルプ01.Name = "lblヘルプ01"
        Me.lblヘルプ01.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ01.TabIndex = 232
        Me.lblヘルプ01.Text = "ヘルプ01"
        Me.lblヘルプ01.Visible = False
        '
        'Chk虫眼鏡
        '
        Me.Chk虫眼鏡.BackgroundImage = My.Resources.Resources.Glas
        Me.Chk虫眼鏡.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Chk虫眼鏡.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk虫眼鏡.ForeColor = System.Drawing.Color.Black
        Me.Chk虫眼鏡.Location = New System.Drawing.Point(454, 237)
        Me.Chk虫眼鏡.Name = "Chk虫眼鏡"
        Me.Chk虫眼鏡.Size = New System.Drawing.Size(54, 25)
        Me.Chk虫眼鏡.TabIndex = 244
        Me.Chk虫眼鏡.TabStop = False
        Me.Chk虫眼鏡.Text = "　"
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.LightCyan
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.説明, Me.追番, Me.No, Me.文字項目10, Me.数字項目10, Me.データ管理ID})
        Me.ListView1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView1.ForeColor = System.Drawing.Color.Black
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(5, 9)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(503, 216)
        Me.ListView1.TabIndex = 246
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        '説明
        '
        Me.説明.DisplayIndex = 1
        Me.説明.Text = "説明"
        Me.説明.Width = 450
        '
        '追番
        '
        Me.追番.DisplayIndex = 2
        Me.追番.Text = "追番"
        Me.追番.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.追番.Width = 40
        '
        'No
        '
        Me.No.DisplayIndex = 0
        Me.No.Text = "ID"
        Me.No.Width = 10
        '
        '文字項目10
        '
        Me.文字項目10.Text = "文字項目10"
        Me.文字項目10.Width = 10
        '
        '数字項目10
        '
        Me.数字項目10.Text = "数字項目10"
        Me.数字項目10.Width = 10
        '
        'データ管理ID
        '
        Me.データ管理ID.Text = "データ管理ID"
        Me.データ管理ID.Width = 10
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Chk両面原稿取込継続)
        Me.Panel2.Controls.Add(Me.B_取込後整列)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Cmb取込方法)
        Me.Panel2.Controls.Add(Me.Chk操作順連続表示)
        Me.Panel2.Controls.Add(Me.B_スキャナー取込)
        Me.Panel2.Controls.Add(Me.B_スキャナー選択)
        Me.Panel2.Controls.Add(Me.Combo1)
        Me.Panel2.Controls.Add(Me.B_閉じる)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.B_説明)
        Me.Panel2.Controls.Add(Me.画像編集_CheckBox)
        Me.Panel2.Location = New System.Drawing.Point(530, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(389, 221)
        Me.Panel2.TabIndex = 247
        '
        'Chk両面原稿取込継続
        '
        Me.Chk両面原稿取込継続.ForeColor = System.Drawing.Color.Black
        Me.Chk両面原稿取込継続.Location = New System.Drawing.Point(273, 80)
        Me.Chk両面原稿取込継続.Name = "Chk両面原稿取込継続"
        Me.Chk両面原稿取込継続.Size = New System.Drawing.Size(98, 37)
        Me.Chk両面原稿取込継続.TabIndex = 223
        Me.Chk両面原稿取込継続.TabStop = False
        Me.Chk両面原稿取込継続.Text = "両面原稿取込継続"
        Me.Chk両面原稿取込継続.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk両面原稿取込継続.UseVisualStyleBackColor = True
        '
        'B_取込後整列
        '
        Me.B_取込後整列.BackColor = System.Drawing.Color.White
        Me.B_取込後整列.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_取込後整列.Enabled = False
        Me.B_取込後整列.ForeColor = System.Drawing.Color.Black
        Me.B_取込後整列.Location = New System.Drawing.Point(280, 185)
        Me.B_取込後整列.Name = "B_取込後整列"
        Me.B_取込後整列.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_取込後整列.Size = New System.Drawing.Size(91, 30)
        Me.B_取込後整列.TabIndex = 222
        Me.B_取込後整列.TabStop = False
        Me.B_取込後整列.Text = "取込後整列"
        Me.B_取込後整列.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 221
        Me.Label6.Text = "取込方法"
        '
        'Cmb取込方法
        '
        Me.Cmb取込方法.BackColor = System.Drawing.Color.White
        Me.Cmb取込方法.CausesValidation = False
        Me.Cmb取込方法.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb取込方法.ForeColor = System.Drawing.Color.Black
        Me.Cmb取込方法.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Cmb取込方法.Items.AddRange(New Object() {"－通常ー", "①両面原稿、前から奇数ページ取込", "②両面原稿、後から偶数ページ取込"})
        Me.Cmb取込方法.Location = New System.Drawing.Point(67, 84)
        Me.Cmb取込方法.MaxDropDownItems = 16
        Me.Cmb取込方法.Name = "Cmb取込方法"
        Me.Cmb取込方法.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb取込方法.Size = New System.Drawing.Size(200, 20)
        Me.Cmb取込方法.Sorted = True
        Me.Cmb取込方法.TabIndex = 220
        Me.Cmb取込方法.TabStop = False
        Me.Cmb取込方法.Text = "通常"
        '
        'lbl取込件数
        '
        Me.lbl取込件数.Location = New System.Drawing.Point(452, 260)
        Me.lbl取込件数.Name = "lbl取込件数"
        Me.lbl取込件数.Size = New System.Drawing.Size(66, 19)
        Me.lbl取込件数.TabIndex = 248
        Me.lbl取込件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ImageKit1
        '
        Me.ImageKit1.Location = New System.Drawing.Point(5, 231)
        Me.ImageKit1.Name = "ImageKit1"
        Me.ImageKit1.OcxState = CType(resources.GetObject("ImageKit1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ImageKit1.Size = New System.Drawing.Size(441, 425)
        Me.ImageKit1.TabIndex = 115
        '
        'B_登録解除_全件
        '
        Me.B_登録解除_全件.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_登録解除_全件.ForeColor = System.Drawing.Color.Black
        Me.B_登録解除_全件.Location = New System.Drawing.Point(454, 603)
        Me.B_登録解除_全件.Name = "B_登録解除_全件"
        Me.B_登録解除_全件.Size = New System.Drawing.Size(61, 30)
        Me.B_登録解除_全件.TabIndex = 249
        Me.B_登録解除_全件.TabStop = False
        Me.B_登録解除_全件.Text = "全件削除"
        Me.B_登録解除_全件.UseVisualStyleBackColor = True
        '
        'fm_Scan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(934, 662)
        Me.Controls.Add(Me.B_登録解除_全件)
        Me.Controls.Add(Me.lbl取込件数)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.lblヘルプ10)
        Me.Controls.Add(Me.lblヘルプ09)
        Me.Controls.Add(Me.lblヘルプ08)
        Me.Controls.Add(Me.lblヘルプ07)
        Me.Controls.Add(Me.lblヘルプ06)
        Me.Controls.Add(Me.lblヘルプ05)
        Me.Controls.Add(Me.lblヘルプ02)
        Me.Controls.Add(Me.lblヘルプ03)
        Me.Controls.Add(Me.lblヘルプ01)
        Me.Controls.Add(Me.lblヘルプ04)
        Me.Controls.Add(Me.Chk虫眼鏡)
        Me.Controls.Add(Me.B_画像編集)
        Me.Controls.Add(Me.B_画像表示)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.画像サイズTextBox)
        Me.Controls.Add(Me.ImageKit1)
        Me.Controls.Add(Me.B_登録解除)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fm_Scan"
        Me.Text = "スキャナー"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.ImageKit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

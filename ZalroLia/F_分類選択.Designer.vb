<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_分類選択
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_分類選択))
        Me.B_説明 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.アイコンファイル名 = New System.Windows.Forms.ColumnHeader
        Me.アイコンID = New System.Windows.Forms.ColumnHeader
        Me.アイコンファイル = New System.Windows.Forms.ColumnHeader
        Me.ImageList1_L = New System.Windows.Forms.ImageList(Me.components)
        Me.Txt分類 = New System.Windows.Forms.TextBox
        Me.B_閉じる = New System.Windows.Forms.Button
        Me.B_決定 = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Txtアイコンファイル = New System.Windows.Forms.TextBox
        Me.Txt分類名 = New System.Windows.Forms.TextBox
        Me.B_アイコン選択 = New System.Windows.Forms.Button
        Me.lblアイコンファイル = New System.Windows.Forms.Label
        Me.lbl分類名 = New System.Windows.Forms.Label
        Me.B_登録 = New System.Windows.Forms.Button
        Me.TxtアイコンID = New System.Windows.Forms.TextBox
        Me.Chk編集中 = New System.Windows.Forms.CheckBox
        Me.Txtアイコンファイル_クリック後 = New System.Windows.Forms.TextBox
        Me.Txt分類ID = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Chk操作順連続表示 = New System.Windows.Forms.CheckBox
        Me.lblヘルプ10 = New System.Windows.Forms.Label
        Me.lblヘルプ09 = New System.Windows.Forms.Label
        Me.lblヘルプ08 = New System.Windows.Forms.Label
        Me.lblヘルプ07 = New System.Windows.Forms.Label
        Me.lblヘルプ06 = New System.Windows.Forms.Label
        Me.lblヘルプ05 = New System.Windows.Forms.Label
        Me.lblヘルプ04 = New System.Windows.Forms.Label
        Me.lblヘルプ03 = New System.Windows.Forms.Label
        Me.lblヘルプ02 = New System.Windows.Forms.Label
        Me.lblヘルプ01 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'B_説明
        '
        Me.B_説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明.ForeColor = System.Drawing.Color.Olive
        Me.B_説明.Location = New System.Drawing.Point(762, 3)
        Me.B_説明.Name = "B_説明"
        Me.B_説明.Size = New System.Drawing.Size(63, 32)
        Me.B_説明.TabIndex = 192
        Me.B_説明.TabStop = False
        Me.B_説明.Text = "説明"
        Me.B_説明.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(542, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox1.TabIndex = 190
        Me.PictureBox1.TabStop = False
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.White
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.アイコンファイル名, Me.アイコンID, Me.アイコンファイル})
        Me.ListView1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.LargeImageList = Me.ImageList1_L
        Me.ListView1.Location = New System.Drawing.Point(5, 41)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(884, 500)
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 189
        Me.ListView1.TileSize = New System.Drawing.Size(1, 1)
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'アイコンファイル名
        '
        Me.アイコンファイル名.DisplayIndex = 1
        Me.アイコンファイル名.Text = "アイコンファイル名"
        '
        'アイコンID
        '
        Me.アイコンID.DisplayIndex = 0
        Me.アイコンID.Text = "アイコンID"
        '
        'アイコンファイル
        '
        Me.アイコンファイル.Text = "アイコンファイル"
        '
        'ImageList1_L
        '
        Me.ImageList1_L.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1_L.ImageSize = New System.Drawing.Size(36, 36)
        Me.ImageList1_L.TransparentColor = System.Drawing.Color.Transparent
        '
        'Txt分類
        '
        Me.Txt分類.Location = New System.Drawing.Point(316, 12)
        Me.Txt分類.Name = "Txt分類"
        Me.Txt分類.Size = New System.Drawing.Size(216, 19)
        Me.Txt分類.TabIndex = 188
        '
        'B_閉じる
        '
        Me.B_閉じる.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_閉じる.ForeColor = System.Drawing.Color.Black
        Me.B_閉じる.Location = New System.Drawing.Point(825, 3)
        Me.B_閉じる.Name = "B_閉じる"
        Me.B_閉じる.Size = New System.Drawing.Size(63, 32)
        Me.B_閉じる.TabIndex = 187
        Me.B_閉じる.TabStop = False
        Me.B_閉じる.Text = "閉じる"
        Me.B_閉じる.UseVisualStyleBackColor = True
        '
        'B_決定
        '
        Me.B_決定.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_決定.ForeColor = System.Drawing.Color.Black
        Me.B_決定.Location = New System.Drawing.Point(699, 3)
        Me.B_決定.Name = "B_決定"
        Me.B_決定.Size = New System.Drawing.Size(63, 32)
        Me.B_決定.TabIndex = 186
        Me.B_決定.TabStop = False
        Me.B_決定.Text = "決定"
        Me.B_決定.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(516, 580)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 198
        Me.PictureBox2.TabStop = False
        '
        'Txtアイコンファイル
        '
        Me.Txtアイコンファイル.BackColor = System.Drawing.Color.White
        Me.Txtアイコンファイル.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtアイコンファイル.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtアイコンファイル.ForeColor = System.Drawing.Color.Black
        Me.Txtアイコンファイル.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txtアイコンファイル.Location = New System.Drawing.Point(229, 589)
        Me.Txtアイコンファイル.Name = "Txtアイコンファイル"
        Me.Txtアイコンファイル.ReadOnly = True
        Me.Txtアイコンファイル.Size = New System.Drawing.Size(184, 19)
        Me.Txtアイコンファイル.TabIndex = 195
        Me.Txtアイコンファイル.TabStop = False
        '
        'Txt分類名
        '
        Me.Txt分類名.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt分類名.ForeColor = System.Drawing.Color.Black
        Me.Txt分類名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Txt分類名.Location = New System.Drawing.Point(229, 556)
        Me.Txt分類名.Name = "Txt分類名"
        Me.Txt分類名.Size = New System.Drawing.Size(351, 19)
        Me.Txt分類名.TabIndex = 193
        Me.Txt分類名.Text = "Txt分類名"
        '
        'B_アイコン選択
        '
        Me.B_アイコン選択.ForeColor = System.Drawing.Color.Black
        Me.B_アイコン選択.Image = CType(resources.GetObject("B_アイコン選択.Image"), System.Drawing.Image)
        Me.B_アイコン選択.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.B_アイコン選択.Location = New System.Drawing.Point(421, 589)
        Me.B_アイコン選択.Name = "B_アイコン選択"
        Me.B_アイコン選択.Size = New System.Drawing.Size(89, 23)
        Me.B_アイコン選択.TabIndex = 197
        Me.B_アイコン選択.TabStop = False
        Me.B_アイコン選択.Text = "アイコン選択"
        Me.B_アイコン選択.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.B_アイコン選択.UseVisualStyleBackColor = True
        '
        'lblアイコンファイル
        '
        Me.lblアイコンファイル.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblアイコンファイル.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblアイコンファイル.ForeColor = System.Drawing.Color.White
        Me.lblアイコンファイル.Location = New System.Drawing.Point(121, 589)
        Me.lblアイコンファイル.Name = "lblアイコンファイル"
        Me.lblアイコンファイル.Size = New System.Drawing.Size(103, 23)
        Me.lblアイコンファイル.TabIndex = 194
        Me.lblアイコンファイル.Text = "アイコンファイル"
        Me.lblアイコンファイル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl分類名
        '
        Me.lbl分類名.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl分類名.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類名.ForeColor = System.Drawing.Color.White
        Me.lbl分類名.Location = New System.Drawing.Point(121, 556)
        Me.lbl分類名.Name = "lbl分類名"
        Me.lbl分類名.Size = New System.Drawing.Size(103, 23)
        Me.lbl分類名.TabIndex = 196
        Me.lbl分類名.Text = "分類名"
        Me.lbl分類名.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_登録
        '
        Me.B_登録.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_登録.ForeColor = System.Drawing.Color.Black
        Me.B_登録.Location = New System.Drawing.Point(585, 584)
        Me.B_登録.Name = "B_登録"
        Me.B_登録.Size = New System.Drawing.Size(72, 32)
        Me.B_登録.TabIndex = 199
        Me.B_登録.TabStop = False
        Me.B_登録.Text = "新規登録"
        Me.B_登録.UseVisualStyleBackColor = True
        '
        'TxtアイコンID
        '
        Me.TxtアイコンID.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtアイコンID.Location = New System.Drawing.Point(836, 559)
        Me.TxtアイコンID.Name = "TxtアイコンID"
        Me.TxtアイコンID.Size = New System.Drawing.Size(52, 22)
        Me.TxtアイコンID.TabIndex = 200
        Me.TxtアイコンID.Text = "TxtアイコンID"
        Me.TxtアイコンID.Visible = False
        '
        'Chk編集中
        '
        Me.Chk編集中.Location = New System.Drawing.Point(850, 584)
        Me.Chk編集中.Name = "Chk編集中"
        Me.Chk編集中.Size = New System.Drawing.Size(16, 24)
        Me.Chk編集中.TabIndex = 201
        Me.Chk編集中.Visible = False
        '
        'Txtアイコンファイル_クリック後
        '
        Me.Txtアイコンファイル_クリック後.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtアイコンファイル_クリック後.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txtアイコンファイル_クリック後.Location = New System.Drawing.Point(784, 591)
        Me.Txtアイコンファイル_クリック後.Name = "Txtアイコンファイル_クリック後"
        Me.Txtアイコンファイル_クリック後.Size = New System.Drawing.Size(60, 19)
        Me.Txtアイコンファイル_クリック後.TabIndex = 202
        Me.Txtアイコンファイル_クリック後.Text = "Txtアイコンファイル_クリック後"
        Me.Txtアイコンファイル_クリック後.Visible = False
        '
        'Txt分類ID
        '
        Me.Txt分類ID.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt分類ID.Location = New System.Drawing.Point(814, 559)
        Me.Txt分類ID.Name = "Txt分類ID"
        Me.Txt分類ID.Size = New System.Drawing.Size(68, 22)
        Me.Txt分類ID.TabIndex = 203
        Me.Txt分類ID.Text = "Txt分類ID"
        Me.Txt分類ID.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Blue
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(5, 556)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 23)
        Me.Label1.TabIndex = 204
        Me.Label1.Text = "分類新規登録"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Blue
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(5, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 23)
        Me.Label2.TabIndex = 205
        Me.Label2.Text = "分類選択"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk操作順連続表示
        '
        Me.Chk操作順連続表示.ForeColor = System.Drawing.Color.Black
        Me.Chk操作順連続表示.Location = New System.Drawing.Point(584, 6)
        Me.Chk操作順連続表示.Name = "Chk操作順連続表示"
        Me.Chk操作順連続表示.Size = New System.Drawing.Size(109, 29)
        Me.Chk操作順連続表示.TabIndex = 221
        Me.Chk操作順連続表示.TabStop = False
        Me.Chk操作順連続表示.Text = "操作順連続表示"
        Me.Chk操作順連続表示.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk操作順連続表示.UseVisualStyleBackColor = True
        '
        'lblヘルプ10
        '
        Me.lblヘルプ10.AutoSize = True
        Me.lblヘルプ10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ10.Location = New System.Drawing.Point(170, 12)
        Me.lblヘルプ10.Name = "lblヘルプ10"
        Me.lblヘルプ10.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ10.TabIndex = 251
        Me.lblヘルプ10.Text = "ヘルプ10"
        Me.lblヘルプ10.Visible = False
        '
        'lblヘルプ09
        '
        Me.lblヘルプ09.AutoSize = True
        Me.lblヘルプ09.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ09.Location = New System.Drawing.Point(170, 12)
        Me.lblヘルプ09.Name = "lblヘルプ09"
        Me.lblヘルプ09.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ09.TabIndex = 250
        Me.lblヘルプ09.Text = "ヘルプ09"
        Me.lblヘルプ09.Visible = False
        '
        'lblヘルプ08
        '
        Me.lblヘルプ08.AutoSize = True
        Me.lblヘルプ08.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ08.Location = New System.Drawing.Point(170, 12)
        Me.lblヘルプ08.Name = "lblヘルプ08"
        Me.lblヘルプ08.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ08.TabIndex = 249
        Me.lblヘルプ08.Text = "ヘルプ08"
        Me.lblヘルプ08.Visible = False
        '
        'lblヘルプ07
        '
        Me.lblヘルプ07.AutoSize = True
        Me.lblヘルプ07.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ07.Location = New System.Drawing.Point(170, 12)
        Me.lblヘルプ07.Name = "lblヘルプ07"
        Me.lblヘルプ07.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ07.TabIndex = 248
        Me.lblヘルプ07.Text = "ヘルプ07"
        Me.lblヘルプ07.Visible = False
        '
        'lblヘルプ06
        '
        Me.lblヘルプ06.AutoSize = True
        Me.lblヘルプ06.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ06.Location = New System.Drawing.Point(170, 12)
        Me.lblヘルプ06.Name = "lblヘルプ06"
        Me.lblヘルプ06.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ06.TabIndex = 247
        Me.lblヘルプ06.Text = "ヘルプ06"
        Me.lblヘルプ06.Visible = False
        '
        'lblヘルプ05
        '
        Me.lblヘルプ05.AutoSize = True
        Me.lblヘルプ05.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ05.Location = New System.Drawing.Point(170, 12)
        Me.lblヘルプ05.Name = "lblヘルプ05"
        Me.lblヘルプ05.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ05.TabIndex = 246
        Me.lblヘルプ05.Text = "ヘルプ05"
        Me.lblヘルプ05.Visible = False
        '
        'lblヘルプ04
        '
        Me.lblヘルプ04.AutoSize = True
        Me.lblヘルプ04.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ04.Location = New System.Drawing.Point(170, 12)
        Me.lblヘルプ04.Name = "lblヘルプ04"
        Me.lblヘルプ04.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ04.TabIndex = 245
        Me.lblヘルプ04.Text = "ヘルプ04"
        Me.lblヘルプ04.Visible = False
        '
        'lblヘルプ03
        '
        Me.lblヘルプ03.AutoSize = True
        Me.lblヘルプ03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ03.Location = New System.Drawing.Point(170, 12)
        Me.lblヘルプ03.Name = "lblヘルプ03"
        Me.lblヘルプ03.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ03.TabIndex = 244
        Me.lblヘルプ03.Text = "ヘルプ03"
        Me.lblヘルプ03.Visible = False
        '
        'lblヘルプ02
        '
        Me.lblヘルプ02.AutoSize = True
        Me.lblヘルプ02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ02.Location = New System.Drawing.Point(170, 12)
        Me.lblヘルプ02.Name = "lblヘルプ02"
        Me.lblヘルプ02.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ02.TabIndex = 243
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
        Me.lblヘルプ01.Location = New System.Drawing.Point(170, 12)
        Me.lblヘルプ01.Name = "lblヘルプ01"
        Me.lblヘルプ01.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ01.TabIndex = 242
        Me.lblヘルプ01.Text = "ヘルプ01"
        Me.lblヘルプ01.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'F_分類選択
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(894, 623)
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
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt分類ID)
        Me.Controls.Add(Me.Txtアイコンファイル_クリック後)
        Me.Controls.Add(Me.Chk編集中)
        Me.Controls.Add(Me.TxtアイコンID)
        Me.Controls.Add(Me.B_登録)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Txtアイコンファイル)
        Me.Controls.Add(Me.Txt分類名)
        Me.Controls.Add(Me.B_アイコン選択)
        Me.Controls.Add(Me.lblアイコンファイル)
        Me.Controls.Add(Me.lbl分類名)
        Me.Controls.Add(Me.B_説明)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Txt分類)
        Me.Controls.Add(Me.B_閉じる)
        Me.Controls.Add(Me.B_決定)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_分類選択"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "分類選択・分類登録"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents B_説明 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents アイコンファイル名 As System.Windows.Forms.ColumnHeader
    Friend WithEvents アイコンID As System.Windows.Forms.ColumnHeader
    Friend WithEvents アイコンファイル As System.Windows.Forms.ColumnHeader
    Friend WithEvents Txt分類 As System.Windows.Forms.TextBox
    Friend WithEvents B_閉じる As System.Windows.Forms.Button
    Friend WithEvents B_決定 As System.Windows.Forms.Button
    Friend WithEvents ImageList1_L As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Txtアイコンファイル As System.Windows.Forms.TextBox
    Friend WithEvents Txt分類名 As System.Windows.Forms.TextBox
    Friend WithEvents B_アイコン選択 As System.Windows.Forms.Button
    Friend WithEvents lblアイコンファイル As System.Windows.Forms.Label
    Friend WithEvents lbl分類名 As System.Windows.Forms.Label
    Friend WithEvents B_登録 As System.Windows.Forms.Button
    Friend WithEvents TxtアイコンID As System.Windows.Forms.TextBox
    Friend WithEvents Chk編集中 As System.Windows.Forms.CheckBox
    Friend WithEvents Txtアイコンファイル_クリック後 As System.Windows.Forms.TextBox
    Friend WithEvents Txt分類ID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Chk操作順連続表示 As System.Windows.Forms.CheckBox
    Friend WithEvents lblヘルプ10 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ09 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ08 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ07 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ06 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ05 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ04 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ03 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ02 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ01 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_データ種類登録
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_データ種類登録))
        Me.B_説明 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Txtデータ種類ID = New System.Windows.Forms.TextBox()
        Me.TxtアイコンID = New System.Windows.Forms.TextBox()
        Me.Label_存在メッセージ = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Chk編集中 = New System.Windows.Forms.CheckBox()
        Me.B_クリアー = New System.Windows.Forms.Button()
        Me.B_登録 = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.B_アイコン選択_クリック後 = New System.Windows.Forms.Button()
        Me.Txtアイコンファイル_クリック後 = New System.Windows.Forms.TextBox()
        Me.Txtデータ種類_OLD = New System.Windows.Forms.TextBox()
        Me.B_アイコン選択 = New System.Windows.Forms.Button()
        Me.lblアイコンファイル = New System.Windows.Forms.Label()
        Me.lblアイコンファイル_クリック後 = New System.Windows.Forms.Label()
        Me.Txtアイコンファイル = New System.Windows.Forms.TextBox()
        Me.lblデータ種類 = New System.Windows.Forms.Label()
        Me.lblデータ種類ID = New System.Windows.Forms.Label()
        Me.Txtデータ種類 = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.No = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.データ種類 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.アイコンファイル = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.B_閉じる = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ImageList1_L = New System.Windows.Forms.ImageList(Me.components)
        Me.Chk操作順連続表示 = New System.Windows.Forms.CheckBox()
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'B_説明
        '
        Me.B_説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明.ForeColor = System.Drawing.Color.Olive
        Me.B_説明.Location = New System.Drawing.Point(668, 7)
        Me.B_説明.Name = "B_説明"
        Me.B_説明.Size = New System.Drawing.Size(55, 32)
        Me.B_説明.TabIndex = 192
        Me.B_説明.TabStop = False
        Me.B_説明.Text = "説明"
        Me.B_説明.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(5, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(586, 16)
        Me.Label2.TabIndex = 191
        Me.Label2.Text = "項目の見出しをクリックすると昇順、降順に並び替えることが出来ます。"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Txtデータ種類ID)
        Me.Panel1.Controls.Add(Me.TxtアイコンID)
        Me.Panel1.Controls.Add(Me.Label_存在メッセージ)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Chk編集中)
        Me.Panel1.Controls.Add(Me.B_クリアー)
        Me.Panel1.Controls.Add(Me.B_登録)
        Me.Panel1.Controls.Add(Me.btnDelete)
        Me.Panel1.Controls.Add(Me.B_アイコン選択_クリック後)
        Me.Panel1.Controls.Add(Me.Txtアイコンファイル_クリック後)
        Me.Panel1.Controls.Add(Me.Txtデータ種類_OLD)
        Me.Panel1.Controls.Add(Me.B_アイコン選択)
        Me.Panel1.Controls.Add(Me.lblアイコンファイル)
        Me.Panel1.Controls.Add(Me.lblアイコンファイル_クリック後)
        Me.Panel1.Controls.Add(Me.Txtアイコンファイル)
        Me.Panel1.Controls.Add(Me.lblデータ種類)
        Me.Panel1.Controls.Add(Me.lblデータ種類ID)
        Me.Panel1.Controls.Add(Me.Txtデータ種類)
        Me.Panel1.Location = New System.Drawing.Point(5, 419)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(776, 97)
        Me.Panel1.TabIndex = 190
        '
        'Txtデータ種類ID
        '
        Me.Txtデータ種類ID.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ種類ID.Location = New System.Drawing.Point(401, 16)
        Me.Txtデータ種類ID.Name = "Txtデータ種類ID"
        Me.Txtデータ種類ID.Size = New System.Drawing.Size(64, 19)
        Me.Txtデータ種類ID.TabIndex = 63
        Me.Txtデータ種類ID.Text = "Txtデータ種類ID"
        Me.Txtデータ種類ID.Visible = False
        '
        'TxtアイコンID
        '
        Me.TxtアイコンID.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtアイコンID.Location = New System.Drawing.Point(315, 17)
        Me.TxtアイコンID.Name = "TxtアイコンID"
        Me.TxtアイコンID.Size = New System.Drawing.Size(115, 22)
        Me.TxtアイコンID.TabIndex = 73
        Me.TxtアイコンID.Text = "TxtアイコンID"
        Me.TxtアイコンID.Visible = False
        '
        'Label_存在メッセージ
        '
        Me.Label_存在メッセージ.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_存在メッセージ.ForeColor = System.Drawing.Color.Red
        Me.Label_存在メッセージ.Location = New System.Drawing.Point(8, 10)
        Me.Label_存在メッセージ.Name = "Label_存在メッセージ"
        Me.Label_存在メッセージ.Size = New System.Drawing.Size(500, 19)
        Me.Label_存在メッセージ.TabIndex = 72
        Me.Label_存在メッセージ.Text = " "
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(399, 53)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 112
        Me.PictureBox1.TabStop = False
        '
        'Chk編集中
        '
        Me.Chk編集中.Location = New System.Drawing.Point(315, 3)
        Me.Chk編集中.Name = "Chk編集中"
        Me.Chk編集中.Size = New System.Drawing.Size(16, 24)
        Me.Chk編集中.TabIndex = 111
        Me.Chk編集中.Visible = False
        '
        'B_クリアー
        '
        Me.B_クリアー.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_クリアー.ForeColor = System.Drawing.Color.Black
        Me.B_クリアー.Location = New System.Drawing.Point(626, 8)
        Me.B_クリアー.Name = "B_クリアー"
        Me.B_クリアー.Size = New System.Drawing.Size(72, 32)
        Me.B_クリアー.TabIndex = 71
        Me.B_クリアー.TabStop = False
        Me.B_クリアー.Text = "クリアー"
        Me.B_クリアー.UseVisualStyleBackColor = True
        '
        'B_登録
        '
        Me.B_登録.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_登録.ForeColor = System.Drawing.Color.Black
        Me.B_登録.Location = New System.Drawing.Point(698, 8)
        Me.B_登録.Name = "B_登録"
        Me.B_登録.Size = New System.Drawing.Size(72, 32)
        Me.B_登録.TabIndex = 70
        Me.B_登録.TabStop = False
        Me.B_登録.Text = "登録"
        Me.B_登録.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Location = New System.Drawing.Point(554, 8)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(72, 32)
        Me.btnDelete.TabIndex = 69
        Me.btnDelete.TabStop = False
        Me.btnDelete.Text = "削除"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'B_アイコン選択_クリック後
        '
        Me.B_アイコン選択_クリック後.Image = CType(resources.GetObject("B_アイコン選択_クリック後.Image"), System.Drawing.Image)
        Me.B_アイコン選択_クリック後.Location = New System.Drawing.Point(701, 56)
        Me.B_アイコン選択_クリック後.Name = "B_アイコン選択_クリック後"
        Me.B_アイコン選択_クリック後.Size = New System.Drawing.Size(32, 23)
        Me.B_アイコン選択_クリック後.TabIndex = 67
        Me.B_アイコン選択_クリック後.TabStop = False
        Me.B_アイコン選択_クリック後.UseVisualStyleBackColor = True
        Me.B_アイコン選択_クリック後.Visible = False
        '
        'Txtアイコンファイル_クリック後
        '
        Me.Txtアイコンファイル_クリック後.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtアイコンファイル_クリック後.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txtアイコンファイル_クリック後.Location = New System.Drawing.Point(511, 56)
        Me.Txtアイコンファイル_クリック後.Name = "Txtアイコンファイル_クリック後"
        Me.Txtアイコンファイル_クリック後.Size = New System.Drawing.Size(184, 19)
        Me.Txtアイコンファイル_クリック後.TabIndex = 66
        Me.Txtアイコンファイル_クリック後.Text = "Txtアイコンファイル_クリック後"
        Me.Txtアイコンファイル_クリック後.Visible = False
        '
        'Txtデータ種類_OLD
        '
        Me.Txtデータ種類_OLD.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ種類_OLD.Location = New System.Drawing.Point(458, 8)
        Me.Txtデータ種類_OLD.Name = "Txtデータ種類_OLD"
        Me.Txtデータ種類_OLD.Size = New System.Drawing.Size(232, 22)
        Me.Txtデータ種類_OLD.TabIndex = 65
        Me.Txtデータ種類_OLD.Text = "Txtデータ種類_OLD"
        Me.Txtデータ種類_OLD.Visible = False
        '
        'B_アイコン選択
        '
        Me.B_アイコン選択.ForeColor = System.Drawing.Color.Black
        Me.B_アイコン選択.Image = CType(resources.GetObject("B_アイコン選択.Image"), System.Drawing.Image)
        Me.B_アイコン選択.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.B_アイコン選択.Location = New System.Drawing.Point(305, 66)
        Me.B_アイコン選択.Name = "B_アイコン選択"
        Me.B_アイコン選択.Size = New System.Drawing.Size(88, 23)
        Me.B_アイコン選択.TabIndex = 64
        Me.B_アイコン選択.TabStop = False
        Me.B_アイコン選択.Text = "アイコン選択"
        Me.B_アイコン選択.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.B_アイコン選択.UseVisualStyleBackColor = True
        '
        'lblアイコンファイル
        '
        Me.lblアイコンファイル.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblアイコンファイル.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblアイコンファイル.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblアイコンファイル.ForeColor = System.Drawing.Color.White
        Me.lblアイコンファイル.Location = New System.Drawing.Point(8, 66)
        Me.lblアイコンファイル.Name = "lblアイコンファイル"
        Me.lblアイコンファイル.Size = New System.Drawing.Size(103, 23)
        Me.lblアイコンファイル.TabIndex = 59
        Me.lblアイコンファイル.Text = "アイコンファイル"
        Me.lblアイコンファイル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblアイコンファイル_クリック後
        '
        Me.lblアイコンファイル_クリック後.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblアイコンファイル_クリック後.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblアイコンファイル_クリック後.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblアイコンファイル_クリック後.ForeColor = System.Drawing.Color.White
        Me.lblアイコンファイル_クリック後.Location = New System.Drawing.Point(531, 56)
        Me.lblアイコンファイル_クリック後.Name = "lblアイコンファイル_クリック後"
        Me.lblアイコンファイル_クリック後.Size = New System.Drawing.Size(159, 23)
        Me.lblアイコンファイル_クリック後.TabIndex = 60
        Me.lblアイコンファイル_クリック後.Text = "アイコンファイル_クリック後"
        Me.lblアイコンファイル_クリック後.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblアイコンファイル_クリック後.Visible = False
        '
        'Txtアイコンファイル
        '
        Me.Txtアイコンファイル.BackColor = System.Drawing.Color.White
        Me.Txtアイコンファイル.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtアイコンファイル.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtアイコンファイル.ForeColor = System.Drawing.Color.Black
        Me.Txtアイコンファイル.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txtアイコンファイル.Location = New System.Drawing.Point(115, 66)
        Me.Txtアイコンファイル.Name = "Txtアイコンファイル"
        Me.Txtアイコンファイル.ReadOnly = True
        Me.Txtアイコンファイル.Size = New System.Drawing.Size(184, 19)
        Me.Txtアイコンファイル.TabIndex = 58
        Me.Txtアイコンファイル.TabStop = False
        Me.Txtアイコンファイル.Text = "Txtアイコンファイル"
        '
        'lblデータ種類
        '
        Me.lblデータ種類.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblデータ種類.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblデータ種類.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblデータ種類.ForeColor = System.Drawing.Color.White
        Me.lblデータ種類.Location = New System.Drawing.Point(8, 35)
        Me.lblデータ種類.Name = "lblデータ種類"
        Me.lblデータ種類.Size = New System.Drawing.Size(103, 23)
        Me.lblデータ種類.TabIndex = 61
        Me.lblデータ種類.Text = "データ種類"
        Me.lblデータ種類.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblデータ種類ID
        '
        Me.lblデータ種類ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblデータ種類ID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblデータ種類ID.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblデータ種類ID.ForeColor = System.Drawing.Color.White
        Me.lblデータ種類ID.Location = New System.Drawing.Point(313, 16)
        Me.lblデータ種類ID.Name = "lblデータ種類ID"
        Me.lblデータ種類ID.Size = New System.Drawing.Size(88, 23)
        Me.lblデータ種類ID.TabIndex = 62
        Me.lblデータ種類ID.Text = "データ種類ID"
        Me.lblデータ種類ID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblデータ種類ID.Visible = False
        '
        'Txtデータ種類
        '
        Me.Txtデータ種類.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ種類.ForeColor = System.Drawing.Color.Black
        Me.Txtデータ種類.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txtデータ種類.Location = New System.Drawing.Point(115, 35)
        Me.Txtデータ種類.Name = "Txtデータ種類"
        Me.Txtデータ種類.Size = New System.Drawing.Size(184, 19)
        Me.Txtデータ種類.TabIndex = 57
        Me.Txtデータ種類.Text = "Txtデータ種類"
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.LightCyan
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.No, Me.データ種類, Me.アイコンファイル})
        Me.ListView1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView1.ForeColor = System.Drawing.Color.Black
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(5, 55)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(776, 358)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.TabIndex = 189
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'No
        '
        Me.No.Text = "No."
        '
        'データ種類
        '
        Me.データ種類.Text = "データ種類"
        '
        'アイコンファイル
        '
        Me.アイコンファイル.Text = "アイコンファイル"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(18, 18)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'B_閉じる
        '
        Me.B_閉じる.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_閉じる.ForeColor = System.Drawing.Color.Black
        Me.B_閉じる.Location = New System.Drawing.Point(722, 7)
        Me.B_閉じる.Name = "B_閉じる"
        Me.B_閉じる.Size = New System.Drawing.Size(58, 32)
        Me.B_閉じる.TabIndex = 187
        Me.B_閉じる.TabStop = False
        Me.B_閉じる.Text = "閉じる"
        Me.B_閉じる.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(5, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(664, 16)
        Me.Label1.TabIndex = 188
        Me.Label1.Text = "対象データをクリックすると、画面上に詳細情報が表示され、編集・削除入力をすることが出来ます。"
        '
        'ImageList1_L
        '
        Me.ImageList1_L.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1_L.ImageSize = New System.Drawing.Size(36, 36)
        Me.ImageList1_L.TransparentColor = System.Drawing.Color.Transparent
        '
        'Chk操作順連続表示
        '
        Me.Chk操作順連続表示.ForeColor = System.Drawing.Color.Black
        Me.Chk操作順連続表示.Location = New System.Drawing.Point(546, 7)
        Me.Chk操作順連続表示.Name = "Chk操作順連続表示"
        Me.Chk操作順連続表示.Size = New System.Drawing.Size(116, 29)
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
        Me.lblヘルプ10.Location = New System.Drawing.Point(513, 28)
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
        Me.lblヘルプ09.Location = New System.Drawing.Point(513, 28)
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
        Me.lblヘルプ08.Location = New System.Drawing.Point(513, 28)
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
        Me.lblヘルプ07.Location = New System.Drawing.Point(513, 28)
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
        Me.lblヘルプ06.Location = New System.Drawing.Point(513, 28)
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
        Me.lblヘルプ05.Location = New System.Drawing.Point(513, 28)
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
        Me.lblヘルプ04.Location = New System.Drawing.Point(513, 28)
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
        Me.lblヘルプ03.Location = New System.Drawing.Point(513, 28)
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
        Me.lblヘルプ02.Location = New System.Drawing.Point(513, 28)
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
        Me.lblヘルプ01.Location = New System.Drawing.Point(513, 28)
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
        'F_データ種類登録
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(784, 522)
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
        Me.Controls.Add(Me.B_説明)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.B_閉じる)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_データ種類登録"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "データ種類登録"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents B_説明 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Txtデータ種類ID As System.Windows.Forms.TextBox
    Friend WithEvents TxtアイコンID As System.Windows.Forms.TextBox
    Friend WithEvents Label_存在メッセージ As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Chk編集中 As System.Windows.Forms.CheckBox
    Friend WithEvents B_クリアー As System.Windows.Forms.Button
    Friend WithEvents B_登録 As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents B_アイコン選択_クリック後 As System.Windows.Forms.Button
    Friend WithEvents Txtアイコンファイル_クリック後 As System.Windows.Forms.TextBox
    Friend WithEvents Txtデータ種類_OLD As System.Windows.Forms.TextBox
    Friend WithEvents B_アイコン選択 As System.Windows.Forms.Button
    Friend WithEvents lblアイコンファイル As System.Windows.Forms.Label
    Friend WithEvents lblアイコンファイル_クリック後 As System.Windows.Forms.Label
    Friend WithEvents Txtアイコンファイル As System.Windows.Forms.TextBox
    Friend WithEvents lblデータ種類 As System.Windows.Forms.Label
    Friend WithEvents lblデータ種類ID As System.Windows.Forms.Label
    Friend WithEvents Txtデータ種類 As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents No As System.Windows.Forms.ColumnHeader
    Friend WithEvents データ種類 As System.Windows.Forms.ColumnHeader
    Friend WithEvents アイコンファイル As System.Windows.Forms.ColumnHeader
    Friend WithEvents B_閉じる As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList1_L As System.Windows.Forms.ImageList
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

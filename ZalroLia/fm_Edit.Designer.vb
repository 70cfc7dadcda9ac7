Partial Class fm_Edit
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fm_Edit))
        Me.Label_PhotoSize = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Combo1 = New System.Windows.Forms.ComboBox()
        Me.B_スキャナー選択 = New System.Windows.Forms.Button()
        Me.B_スキャナー取込 = New System.Windows.Forms.Button()
        Me.B_ファイル読込 = New System.Windows.Forms.Button()
        Me.B_中止 = New System.Windows.Forms.Button()
        Me.Frame表示 = New System.Windows.Forms.GroupBox()
        Me.Check4 = New System.Windows.Forms.CheckBox()
        Me.Check5 = New System.Windows.Forms.CheckBox()
        Me.Text3 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Frame表示モード = New System.Windows.Forms.GroupBox()
        Me.Option1_0 = New System.Windows.Forms.RadioButton()
        Me.Option1_2 = New System.Windows.Forms.RadioButton()
        Me.B_保存 = New System.Windows.Forms.Button()
        Me.Label_FileName = New System.Windows.Forms.Label()
        Me.Chkパンウインドウ = New System.Windows.Forms.CheckBox()
        Me.B_説明 = New System.Windows.Forms.Button()
        Me._B_RESET_4 = New System.Windows.Forms.Button()
        Me._Scroll_Color_4 = New System.Windows.Forms.HScrollBar()
        Me._B_RESET_0 = New System.Windows.Forms.Button()
        Me._Scroll_Color_0 = New System.Windows.Forms.HScrollBar()
        Me.lblコントラスト = New System.Windows.Forms.Label()
        Me.lbl輝度 = New System.Windows.Forms.Label()
        Me.B_右へ傾ける = New System.Windows.Forms.Button()
        Me.B_左へ傾ける = New System.Windows.Forms.Button()
        Me.角度 = New System.Windows.Forms.TextBox()
        Me.B_回転 = New System.Windows.Forms.Button()
        Me.B_切り取り = New System.Windows.Forms.Button()
        Me.B_選択範囲クリア = New System.Windows.Forms.Button()
        Me.B_範囲01 = New System.Windows.Forms.Button()
        Me.B_範囲02 = New System.Windows.Forms.Button()
        Me.B_範囲03 = New System.Windows.Forms.Button()
        Me.B_範囲04 = New System.Windows.Forms.Button()
        Me.B_範囲05 = New System.Windows.Forms.Button()
        Me.B_前回 = New System.Windows.Forms.Button()
        Me.B_更新 = New System.Windows.Forms.Button()
        Me.B_ペイント = New System.Windows.Forms.Button()
        Me.B_90 = New System.Windows.Forms.Button()
        Me.B_90M = New System.Windows.Forms.Button()
        Me.B_角度リセット = New System.Windows.Forms.Button()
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
        Me.ImageKit2 = New AxIMAGEKIT7Lib.AxImageKit()
        Me.ImageKit1 = New AxIMAGEKIT7Lib.AxImageKit()
        Me.Llbl_Start = New System.Windows.Forms.Label()
        Me.Llbl_End = New System.Windows.Forms.Label()
        Me.Chk角度ポイント = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Frame表示.SuspendLayout()
        Me.Frame表示モード.SuspendLayout()
        CType(Me.ImageKit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageKit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_PhotoSize
        '
        Me.Label_PhotoSize.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label_PhotoSize.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_PhotoSize.ForeColor = System.Drawing.Color.Blue
        Me.Label_PhotoSize.Location = New System.Drawing.Point(5, 24)
        Me.Label_PhotoSize.Name = "Label_PhotoSize"
        Me.Label_PhotoSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_PhotoSize.Size = New System.Drawing.Size(82, 21)
        Me.Label_PhotoSize.TabIndex = 56
        Me.Label_PhotoSize.Text = "0 Kb"
        Me.Label_PhotoSize.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label_PhotoSize.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(192, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(249, 21)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "解像度は、300dpi以下で取り込んで下さい。→"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.Color.White
        Me.Combo1.CausesValidation = False
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1.ForeColor = System.Drawing.Color.Black
        Me.Combo1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Combo1.Location = New System.Drawing.Point(534, 53)
        Me.Combo1.MaxDropDownItems = 16
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(120, 20)
        Me.Combo1.Sorted = True
        Me.Combo1.TabIndex = 54
        '
        'B_スキャナー選択
        '
        Me.B_スキャナー選択.BackColor = System.Drawing.Color.White
        Me.B_スキャナー選択.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_スキャナー選択.ForeColor = System.Drawing.Color.Black
        Me.B_スキャナー選択.Location = New System.Drawing.Point(447, 51)
        Me.B_スキャナー選択.Name = "B_スキャナー選択"
        Me.B_スキャナー選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_スキャナー選択.Size = New System.Drawing.Size(81, 25)
        Me.B_スキャナー選択.TabIndex = 53
        Me.B_スキャナー選択.TabStop = False
        Me.B_スキャナー選択.Text = "ｽｷｬﾅｰ選択"
        Me.B_スキャナー選択.UseVisualStyleBackColor = True
        '
        'B_スキャナー取込
        '
        Me.B_スキャナー取込.BackColor = System.Drawing.Color.White
        Me.B_スキャナー取込.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_スキャナー取込.ForeColor = System.Drawing.Color.Black
        Me.B_スキャナー取込.Location = New System.Drawing.Point(659, 51)
        Me.B_スキャナー取込.Name = "B_スキャナー取込"
        Me.B_スキャナー取込.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_スキャナー取込.Size = New System.Drawing.Size(81, 25)
        Me.B_スキャナー取込.TabIndex = 52
        Me.B_スキャナー取込.TabStop = False
        Me.B_スキャナー取込.Text = "ｽｷｬﾅｰ取込"
        Me.B_スキャナー取込.UseVisualStyleBackColor = True
        '
        'B_ファイル読込
        '
        Me.B_ファイル読込.BackColor = System.Drawing.Color.White
        Me.B_ファイル読込.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_ファイル読込.ForeColor = System.Drawing.Color.Black
        Me.B_ファイル読込.Location = New System.Drawing.Point(747, 50)
        Me.B_ファイル読込.Name = "B_ファイル読込"
        Me.B_ファイル読込.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_ファイル読込.Size = New System.Drawing.Size(81, 25)
        Me.B_ファイル読込.TabIndex = 51
        Me.B_ファイル読込.TabStop = False
        Me.B_ファイル読込.Text = "ﾌｧｲﾙ読込"
        Me.B_ファイル読込.UseVisualStyleBackColor = True
        '
        'B_中止
        '
        Me.B_中止.BackColor = System.Drawing.Color.White
        Me.B_中止.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_中止.ForeColor = System.Drawing.Color.Black
        Me.B_中止.Location = New System.Drawing.Point(746, 14)
        Me.B_中止.Name = "B_中止"
        Me.B_中止.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_中止.Size = New System.Drawing.Size(44, 33)
        Me.B_中止.TabIndex = 48
        Me.B_中止.TabStop = False
        Me.B_中止.Text = "中止"
        Me.B_中止.UseVisualStyleBackColor = True
        '
        'Frame表示
        '
        Me.Frame表示.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Frame表示.Controls.Add(Me.Check4)
        Me.Frame表示.Controls.Add(Me.Check5)
        Me.Frame表示.Controls.Add(Me.Text3)
        Me.Frame表示.Controls.Add(Me.Label3)
        Me.Frame表示.ForeColor = System.Drawing.Color.Black
        Me.Frame表示.Location = New System.Drawing.Point(230, 5)
        Me.Frame表示.Name = "Frame表示"
        Me.Frame表示.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame表示.Size = New System.Drawing.Size(295, 41)
        Me.Frame表示.TabIndex = 47
        Me.Frame表示.TabStop = False
        Me.Frame表示.Text = "表示"
        '
        'Check4
        '
        Me.Check4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Check4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check4.ForeColor = System.Drawing.Color.Black
        Me.Check4.Location = New System.Drawing.Point(6, 16)
        Me.Check4.Name = "Check4"
        Me.Check4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check4.Size = New System.Drawing.Size(86, 18)
        Me.Check4.TabIndex = 11
        Me.Check4.Text = "定規の表示"
        Me.Check4.UseVisualStyleBackColor = False
        '
        'Check5
        '
        Me.Check5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Check5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check5.ForeColor = System.Drawing.Color.Black
        Me.Check5.Location = New System.Drawing.Point(98, 16)
        Me.Check5.Name = "Check5"
        Me.Check5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check5.Size = New System.Drawing.Size(94, 18)
        Me.Check5.TabIndex = 8
        Me.Check5.Text = "グリッドの表示"
        Me.Check5.UseVisualStyleBackColor = False
        '
        'Text3
        '
        Me.Text3.AcceptsReturn = True
        Me.Text3.BackColor = System.Drawing.Color.White
        Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Text3.Location = New System.Drawing.Point(254, 16)
        Me.Text3.MaxLength = 0
        Me.Text3.Name = "Text3"
        Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text3.Size = New System.Drawing.Size(33, 19)
        Me.Text3.TabIndex = 7
        Me.Text3.Text = "1"
        Me.Text3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(192, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "グリッドの幅"
        '
        'Frame表示モード
        '
        Me.Frame表示モード.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Frame表示モード.Controls.Add(Me.Option1_0)
        Me.Frame表示モード.Controls.Add(Me.Option1_2)
        Me.Frame表示モード.ForeColor = System.Drawing.Color.Black
        Me.Frame表示モード.Location = New System.Drawing.Point(93, 5)
        Me.Frame表示モード.Name = "Frame表示モード"
        Me.Frame表示モード.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame表示モード.Size = New System.Drawing.Size(134, 41)
        Me.Frame表示モード.TabIndex = 46
        Me.Frame表示モード.TabStop = False
        Me.Frame表示モード.Text = "表示モード"
        '
        'Option1_0
        '
        Me.Option1_0.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Option1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1_0.ForeColor = System.Drawing.Color.Black
        Me.Option1_0.Location = New System.Drawing.Point(8, 16)
        Me.Option1_0.Name = "Option1_0"
        Me.Option1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1_0.Size = New System.Drawing.Size(66, 19)
        Me.Option1_0.TabIndex = 4
        Me.Option1_0.TabStop = True
        Me.Option1_0.Text = "スケール"
        Me.Option1_0.UseVisualStyleBackColor = False
        '
        'Option1_2
        '
        Me.Option1_2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Option1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1_2.ForeColor = System.Drawing.Color.Black
        Me.Option1_2.Location = New System.Drawing.Point(80, 16)
        Me.Option1_2.Name = "Option1_2"
        Me.Option1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1_2.Size = New System.Drawing.Size(49, 19)
        Me.Option1_2.TabIndex = 3
        Me.Option1_2.TabStop = True
        Me.Option1_2.Text = "実寸"
        Me.Option1_2.UseVisualStyleBackColor = False
        '
        'B_保存
        '
        Me.B_保存.BackColor = System.Drawing.Color.White
        Me.B_保存.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_保存.ForeColor = System.Drawing.Color.Black
        Me.B_保存.Location = New System.Drawing.Point(790, 14)
        Me.B_保存.Name = "B_保存"
        Me.B_保存.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_保存.Size = New System.Drawing.Size(44, 33)
        Me.B_保存.TabIndex = 45
        Me.B_保存.TabStop = False
        Me.B_保存.Text = "保存"
        Me.B_保存.UseVisualStyleBackColor = True
        '
        'Label_FileName
        '
        Me.Label_FileName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label_FileName.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_FileName.ForeColor = System.Drawing.Color.Black
        Me.Label_FileName.Location = New System.Drawing.Point(18, 53)
        Me.Label_FileName.Name = "Label_FileName"
        Me.Label_FileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_FileName.Size = New System.Drawing.Size(73, 25)
        Me.Label_FileName.TabIndex = 59
        Me.Label_FileName.Text = "Label1"
        Me.Label_FileName.Visible = False
        '
        'Chkパンウインドウ
        '
        Me.Chkパンウインドウ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Chkパンウインドウ.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chkパンウインドウ.ForeColor = System.Drawing.Color.Black
        Me.Chkパンウインドウ.Location = New System.Drawing.Point(10, 5)
        Me.Chkパンウインドウ.Name = "Chkパンウインドウ"
        Me.Chkパンウインドウ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chkパンウインドウ.Size = New System.Drawing.Size(81, 17)
        Me.Chkパンウインドウ.TabIndex = 60
        Me.Chkパンウインドウ.Text = "ﾊﾟﾝｳｲﾝﾄﾞｳ"
        Me.Chkパンウインドウ.UseVisualStyleBackColor = False
        '
        'B_説明
        '
        Me.B_説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明.ForeColor = System.Drawing.Color.Olive
        Me.B_説明.Location = New System.Drawing.Point(702, 14)
        Me.B_説明.Name = "B_説明"
        Me.B_説明.Size = New System.Drawing.Size(44, 33)
        Me.B_説明.TabIndex = 184
        Me.B_説明.TabStop = False
        Me.B_説明.Text = "説明"
        Me.B_説明.UseVisualStyleBackColor = True
        '
        '_B_RESET_4
        '
        Me._B_RESET_4.BackColor = System.Drawing.SystemColors.Control
        Me._B_RESET_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._B_RESET_4.ForeColor = System.Drawing.Color.Black
        Me._B_RESET_4.Location = New System.Drawing.Point(778, 80)
        Me._B_RESET_4.Name = "_B_RESET_4"
        Me._B_RESET_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._B_RESET_4.Size = New System.Drawing.Size(49, 25)
        Me._B_RESET_4.TabIndex = 189
        Me._B_RESET_4.TabStop = False
        Me._B_RESET_4.Text = "ﾘｾｯﾄ"
        Me._B_RESET_4.UseVisualStyleBackColor = True
        '
        '_Scroll_Color_4
        '
        Me._Scroll_Color_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Scroll_Color_4.Location = New System.Drawing.Point(639, 85)
        Me._Scroll_Color_4.Maximum = 136
        Me._Scroll_Color_4.Name = "_Scroll_Color_4"
        Me._Scroll_Color_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Scroll_Color_4.Size = New System.Drawing.Size(135, 17)
        Me._Scroll_Color_4.TabIndex = 188
        Me._Scroll_Color_4.TabStop = True
        Me._Scroll_Color_4.Value = 64
        '
        '_B_RESET_0
        '
        Me._B_RESET_0.BackColor = System.Drawing.SystemColors.Control
        Me._B_RESET_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._B_RESET_0.ForeColor = System.Drawing.Color.Black
        Me._B_RESET_0.Location = New System.Drawing.Point(538, 80)
        Me._B_RESET_0.Name = "_B_RESET_0"
        Me._B_RESET_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._B_RESET_0.Size = New System.Drawing.Size(49, 25)
        Me._B_RESET_0.TabIndex = 187
        Me._B_RESET_0.TabStop = False
        Me._B_RESET_0.Text = "ﾘｾｯﾄ"
        Me._B_RESET_0.UseVisualStyleBackColor = True
        '
        '_Scroll_Color_0
        '
        Me._Scroll_Color_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Scroll_Color_0.Location = New System.Drawing.Point(399, 85)
        Me._Scroll_Color_0.Maximum = 264
        Me._Scroll_Color_0.Minimum = -255
        Me._Scroll_Color_0.Name = "_Scroll_Color_0"
        Me._Scroll_Color_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Scroll_Color_0.Size = New System.Drawing.Size(135, 17)
        Me._Scroll_Color_0.TabIndex = 185
        Me._Scroll_Color_0.TabStop = True
        '
        'lblコントラスト
        '
        Me.lblコントラスト.AutoSize = True
        Me.lblコントラスト.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblコントラスト.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblコントラスト.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblコントラスト.ForeColor = System.Drawing.Color.Black
        Me.lblコントラスト.Location = New System.Drawing.Point(590, 85)
        Me.lblコントラスト.Name = "lblコントラスト"
        Me.lblコントラスト.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblコントラスト.Size = New System.Drawing.Size(45, 12)
        Me.lblコントラスト.TabIndex = 190
        Me.lblコントラスト.Text = "ｺﾝﾄﾗｽﾄ"
        '
        'lbl輝度
        '
        Me.lbl輝度.AutoSize = True
        Me.lbl輝度.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl輝度.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl輝度.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl輝度.ForeColor = System.Drawing.Color.Black
        Me.lbl輝度.Location = New System.Drawing.Point(355, 85)
        Me.lbl輝度.Name = "lbl輝度"
        Me.lbl輝度.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl輝度.Size = New System.Drawing.Size(29, 12)
        Me.lbl輝度.TabIndex = 186
        Me.lbl輝度.Text = "輝度"
        '
        'B_右へ傾ける
        '
        Me.B_右へ傾ける.BackColor = System.Drawing.Color.White
        Me.B_右へ傾ける.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_右へ傾ける.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_右へ傾ける.ForeColor = System.Drawing.Color.Black
        Me.B_右へ傾ける.Location = New System.Drawing.Point(81, 134)
        Me.B_右へ傾ける.Name = "B_右へ傾ける"
        Me.B_右へ傾ける.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_右へ傾ける.Size = New System.Drawing.Size(71, 25)
        Me.B_右へ傾ける.TabIndex = 198
        Me.B_右へ傾ける.TabStop = False
        Me.B_右へ傾ける.Text = "右へ傾ける"
        Me.B_右へ傾ける.UseVisualStyleBackColor = True
        '
        'B_左へ傾ける
        '
        Me.B_左へ傾ける.BackColor = System.Drawing.Color.White
        Me.B_左へ傾ける.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_左へ傾ける.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_左へ傾ける.ForeColor = System.Drawing.Color.Black
        Me.B_左へ傾ける.Location = New System.Drawing.Point(7, 134)
        Me.B_左へ傾ける.Name = "B_左へ傾ける"
        Me.B_左へ傾ける.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_左へ傾ける.Size = New System.Drawing.Size(71, 25)
        Me.B_左へ傾ける.TabIndex = 197
        Me.B_左へ傾ける.TabStop = False
        Me.B_左へ傾ける.Text = "左へ傾ける"
        Me.B_左へ傾ける.UseVisualStyleBackColor = True
        '
        '角度
        '
        Me.角度.AcceptsReturn = True
        Me.角度.BackColor = System.Drawing.Color.White
        Me.角度.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.角度.ForeColor = System.Drawing.Color.Black
        Me.角度.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.角度.Location = New System.Drawing.Point(7, 192)
        Me.角度.MaxLength = 0
        Me.角度.Name = "角度"
        Me.角度.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.角度.Size = New System.Drawing.Size(65, 19)
        Me.角度.TabIndex = 192
        Me.角度.Text = "0.00"
        Me.角度.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'B_回転
        '
        Me.B_回転.BackColor = System.Drawing.Color.White
        Me.B_回転.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_回転.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_回転.ForeColor = System.Drawing.Color.Black
        Me.B_回転.Location = New System.Drawing.Point(81, 192)
        Me.B_回転.Name = "B_回転"
        Me.B_回転.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_回転.Size = New System.Drawing.Size(71, 25)
        Me.B_回転.TabIndex = 191
        Me.B_回転.TabStop = False
        Me.B_回転.Text = "回転"
        Me.B_回転.UseVisualStyleBackColor = True
        '
        'B_切り取り
        '
        Me.B_切り取り.BackColor = System.Drawing.Color.White
        Me.B_切り取り.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_切り取り.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_切り取り.ForeColor = System.Drawing.Color.Black
        Me.B_切り取り.Location = New System.Drawing.Point(81, 105)
        Me.B_切り取り.Name = "B_切り取り"
        Me.B_切り取り.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_切り取り.Size = New System.Drawing.Size(71, 25)
        Me.B_切り取り.TabIndex = 200
        Me.B_切り取り.TabStop = False
        Me.B_切り取り.Text = "切り取り"
        Me.B_切り取り.UseVisualStyleBackColor = True
        '
        'B_選択範囲クリア
        '
        Me.B_選択範囲クリア.BackColor = System.Drawing.Color.White
        Me.B_選択範囲クリア.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_選択範囲クリア.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_選択範囲クリア.ForeColor = System.Drawing.Color.Black
        Me.B_選択範囲クリア.Location = New System.Drawing.Point(7, 105)
        Me.B_選択範囲クリア.Name = "B_選択範囲クリア"
        Me.B_選択範囲クリア.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_選択範囲クリア.Size = New System.Drawing.Size(71, 25)
        Me.B_選択範囲クリア.TabIndex = 199
        Me.B_選択範囲クリア.TabStop = False
        Me.B_選択範囲クリア.Text = "範囲クリア"
        Me.B_選択範囲クリア.UseVisualStyleBackColor = True
        '
        'B_範囲01
        '
        Me.B_範囲01.BackColor = System.Drawing.Color.White
        Me.B_範囲01.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_範囲01.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.0!)
        Me.B_範囲01.ForeColor = System.Drawing.Color.Black
        Me.B_範囲01.Location = New System.Drawing.Point(7, 79)
        Me.B_範囲01.Name = "B_範囲01"
        Me.B_範囲01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_範囲01.Size = New System.Drawing.Size(28, 25)
        Me.B_範囲01.TabIndex = 201
        Me.B_範囲01.TabStop = False
        Me.B_範囲01.Text = "□"
        Me.B_範囲01.UseVisualStyleBackColor = True
        '
        'B_範囲02
        '
        Me.B_範囲02.BackColor = System.Drawing.Color.White
        Me.B_範囲02.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_範囲02.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.B_範囲02.ForeColor = System.Drawing.Color.Black
        Me.B_範囲02.Location = New System.Drawing.Point(36, 79)
        Me.B_範囲02.Name = "B_範囲02"
        Me.B_範囲02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_範囲02.Size = New System.Drawing.Size(28, 25)
        Me.B_範囲02.TabIndex = 202
        Me.B_範囲02.TabStop = False
        Me.B_範囲02.Text = "□"
        Me.B_範囲02.UseVisualStyleBackColor = True
        '
        'B_範囲03
        '
        Me.B_範囲03.BackColor = System.Drawing.Color.White
        Me.B_範囲03.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_範囲03.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.0!)
        Me.B_範囲03.ForeColor = System.Drawing.Color.Black
        Me.B_範囲03.Location = New System.Drawing.Point(65, 79)
        Me.B_範囲03.Name = "B_範囲03"
        Me.B_範囲03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_範囲03.Size = New System.Drawing.Size(28, 25)
        Me.B_範囲03.TabIndex = 203
        Me.B_範囲03.TabStop = False
        Me.B_範囲03.Text = "□"
        Me.B_範囲03.UseVisualStyleBackColor = True
        '
        'B_範囲04
        '
        Me.B_範囲04.BackColor = System.Drawing.Color.White
        Me.B_範囲04.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_範囲04.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        Me.B_範囲04.ForeColor = System.Drawing.Color.Black
        Me.B_範囲04.Location = New System.Drawing.Point(94, 79)
        Me.B_範囲04.Name = "B_範囲04"
        Me.B_範囲04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_範囲04.Size = New System.Drawing.Size(28, 25)
        Me.B_範囲04.TabIndex = 204
        Me.B_範囲04.TabStop = False
        Me.B_範囲04.Text = "□"
        Me.B_範囲04.UseVisualStyleBackColor = True
        '
        'B_範囲05
        '
        Me.B_範囲05.BackColor = System.Drawing.Color.White
        Me.B_範囲05.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_範囲05.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!)
        Me.B_範囲05.ForeColor = System.Drawing.Color.Black
        Me.B_範囲05.Location = New System.Drawing.Point(123, 79)
        Me.B_範囲05.Name = "B_範囲05"
        Me.B_範囲05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_範囲05.Size = New System.Drawing.Size(28, 25)
        Me.B_範囲05.TabIndex = 205
        Me.B_範囲05.TabStop = False
        Me.B_範囲05.Text = "□"
        Me.B_範囲05.UseVisualStyleBackColor = True
        '
        'B_前回
        '
        Me.B_前回.BackColor = System.Drawing.Color.White
        Me.B_前回.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_前回.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_前回.ForeColor = System.Drawing.Color.Black
        Me.B_前回.Location = New System.Drawing.Point(81, 306)
        Me.B_前回.Name = "B_前回"
        Me.B_前回.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_前回.Size = New System.Drawing.Size(71, 25)
        Me.B_前回.TabIndex = 206
        Me.B_前回.TabStop = False
        Me.B_前回.Text = "前回編集"
        Me.B_前回.UseVisualStyleBackColor = True
        '
        'B_更新
        '
        Me.B_更新.BackColor = System.Drawing.Color.White
        Me.B_更新.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_更新.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_更新.ForeColor = System.Drawing.Color.Black
        Me.B_更新.Location = New System.Drawing.Point(7, 306)
        Me.B_更新.Name = "B_更新"
        Me.B_更新.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_更新.Size = New System.Drawing.Size(71, 25)
        Me.B_更新.TabIndex = 207
        Me.B_更新.TabStop = False
        Me.B_更新.Text = "上記更新"
        Me.B_更新.UseVisualStyleBackColor = True
        '
        'B_ペイント
        '
        Me.B_ペイント.BackColor = System.Drawing.Color.White
        Me.B_ペイント.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_ペイント.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_ペイント.ForeColor = System.Drawing.Color.Black
        Me.B_ペイント.Location = New System.Drawing.Point(526, 13)
        Me.B_ペイント.Name = "B_ペイント"
        Me.B_ペイント.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_ペイント.Size = New System.Drawing.Size(56, 33)
        Me.B_ペイント.TabIndex = 208
        Me.B_ペイント.TabStop = False
        Me.B_ペイント.Text = "ペイント"
        Me.B_ペイント.UseVisualStyleBackColor = True
        '
        'B_90
        '
        Me.B_90.BackColor = System.Drawing.Color.White
        Me.B_90.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_90.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.B_90.ForeColor = System.Drawing.Color.Black
        Me.B_90.Location = New System.Drawing.Point(7, 163)
        Me.B_90.Name = "B_90"
        Me.B_90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_90.Size = New System.Drawing.Size(32, 25)
        Me.B_90.TabIndex = 209
        Me.B_90.TabStop = False
        Me.B_90.Text = "+90"
        Me.B_90.UseVisualStyleBackColor = True
        '
        'B_90M
        '
        Me.B_90M.BackColor = System.Drawing.Color.White
        Me.B_90M.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_90M.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.B_90M.ForeColor = System.Drawing.Color.Black
        Me.B_90M.Location = New System.Drawing.Point(45, 163)
        Me.B_90M.Name = "B_90M"
        Me.B_90M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_90M.Size = New System.Drawing.Size(33, 25)
        Me.B_90M.TabIndex = 210
        Me.B_90M.TabStop = False
        Me.B_90M.Text = "-90"
        Me.B_90M.UseVisualStyleBackColor = True
        '
        'B_角度リセット
        '
        Me.B_角度リセット.BackColor = System.Drawing.Color.White
        Me.B_角度リセット.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_角度リセット.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.B_角度リセット.ForeColor = System.Drawing.Color.Black
        Me.B_角度リセット.Location = New System.Drawing.Point(82, 163)
        Me.B_角度リセット.Name = "B_角度リセット"
        Me.B_角度リセット.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_角度リセット.Size = New System.Drawing.Size(71, 25)
        Me.B_角度リセット.TabIndex = 211
        Me.B_角度リセット.TabStop = False
        Me.B_角度リセット.Text = "角度ﾘｾｯﾄ"
        Me.B_角度リセット.UseVisualStyleBackColor = True
        '
        'Chk操作順連続表示
        '
        Me.Chk操作順連続表示.ForeColor = System.Drawing.Color.Black
        Me.Chk操作順連続表示.Location = New System.Drawing.Point(590, 18)
        Me.Chk操作順連続表示.Name = "Chk操作順連続表示"
        Me.Chk操作順連続表示.Size = New System.Drawing.Size(109, 29)
        Me.Chk操作順連続表示.TabIndex = 220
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
        Me.lblヘルプ10.Location = New System.Drawing.Point(610, 9)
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
        Me.lblヘルプ09.Location = New System.Drawing.Point(610, 9)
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
        Me.lblヘルプ08.Location = New System.Drawing.Point(610, 9)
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
        Me.lblヘルプ07.Location = New System.Drawing.Point(610, 9)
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
        Me.lblヘルプ06.Location = New System.Drawing.Point(610, 9)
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
        Me.lblヘルプ05.Location = New System.Drawing.Point(610, 9)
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
        Me.lblヘルプ04.Location = New System.Drawing.Point(610, 9)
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
        Me.lblヘルプ03.Location = New System.Drawing.Point(610, 9)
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
        Me.lblヘルプ02.Location = New System.Drawing.Point(610, 9)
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
        Me.lblヘルプ01.Location = New System.Drawing.Point(610, 9)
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
        'ImageKit2
        '
        Me.ImageKit2.Location = New System.Drawing.Point(557, 259)
        Me.ImageKit2.Name = "ImageKit2"
        Me.ImageKit2.OcxState = CType(resources.GetObject("ImageKit2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ImageKit2.Size = New System.Drawing.Size(192, 192)
        Me.ImageKit2.TabIndex = 140
        Me.ImageKit2.Visible = False
        '
        'ImageKit1
        '
        Me.ImageKit1.Location = New System.Drawing.Point(161, 115)
        Me.ImageKit1.Name = "ImageKit1"
        Me.ImageKit1.OcxState = CType(resources.GetObject("ImageKit1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ImageKit1.Size = New System.Drawing.Size(192, 192)
        Me.ImageKit1.TabIndex = 139
        '
        'Llbl_Start
        '
        Me.Llbl_Start.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Llbl_Start.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Llbl_Start.Location = New System.Drawing.Point(281, 392)
        Me.Llbl_Start.Name = "Llbl_Start"
        Me.Llbl_Start.Size = New System.Drawing.Size(11, 11)
        Me.Llbl_Start.TabIndex = 252
        Me.Llbl_Start.Text = "●"
        Me.Llbl_Start.Visible = False
        '
        'Llbl_End
        '
        Me.Llbl_End.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Llbl_End.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Llbl_End.Location = New System.Drawing.Point(411, 392)
        Me.Llbl_End.Name = "Llbl_End"
        Me.Llbl_End.Size = New System.Drawing.Size(11, 11)
        Me.Llbl_End.TabIndex = 253
        Me.Llbl_End.Text = "●"
        Me.Llbl_End.Visible = False
        '
        'Chk角度ポイント
        '
        Me.Chk角度ポイント.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chk角度ポイント.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Chk角度ポイント.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chk角度ポイント.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk角度ポイント.ForeColor = System.Drawing.Color.Gray
        Me.Chk角度ポイント.Location = New System.Drawing.Point(7, 223)
        Me.Chk角度ポイント.Name = "Chk角度ポイント"
        Me.Chk角度ポイント.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chk角度ポイント.Size = New System.Drawing.Size(144, 25)
        Me.Chk角度ポイント.TabIndex = 254
        Me.Chk角度ポイント.Text = "角度をポイントで設定"
        Me.Chk角度ポイント.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk角度ポイント.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(10, 251)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(143, 52)
        Me.Label1.TabIndex = 255
        Me.Label1.Text = "↑ボタンをクリック、画像情報内の線画像の起点、終点クリックして下さい。角度が設定さ" & _
            "れます。"
        '
        'fm_Edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(834, 612)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Chk角度ポイント)
        Me.Controls.Add(Me.Llbl_End)
        Me.Controls.Add(Me.Llbl_Start)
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
        Me.Controls.Add(Me.B_90M)
        Me.Controls.Add(Me.B_90)
        Me.Controls.Add(Me.B_ペイント)
        Me.Controls.Add(Me.B_更新)
        Me.Controls.Add(Me.B_前回)
        Me.Controls.Add(Me.B_範囲05)
        Me.Controls.Add(Me.B_選択範囲クリア)
        Me.Controls.Add(Me.B_左へ傾ける)
        Me.Controls.Add(Me.角度)
        Me.Controls.Add(Me._B_RESET_4)
        Me.Controls.Add(Me._Scroll_Color_4)
        Me.Controls.Add(Me._B_RESET_0)
        Me.Controls.Add(Me._Scroll_Color_0)
        Me.Controls.Add(Me.lblコントラスト)
        Me.Controls.Add(Me.lbl輝度)
        Me.Controls.Add(Me.B_説明)
        Me.Controls.Add(Me.ImageKit2)
        Me.Controls.Add(Me.Chkパンウインドウ)
        Me.Controls.Add(Me.Label_FileName)
        Me.Controls.Add(Me.Label_PhotoSize)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Combo1)
        Me.Controls.Add(Me.B_スキャナー選択)
        Me.Controls.Add(Me.B_スキャナー取込)
        Me.Controls.Add(Me.B_ファイル読込)
        Me.Controls.Add(Me.B_中止)
        Me.Controls.Add(Me.Frame表示)
        Me.Controls.Add(Me.Frame表示モード)
        Me.Controls.Add(Me.B_保存)
        Me.Controls.Add(Me.B_範囲04)
        Me.Controls.Add(Me.B_範囲03)
        Me.Controls.Add(Me.B_範囲02)
        Me.Controls.Add(Me.B_範囲01)
        Me.Controls.Add(Me.B_切り取り)
        Me.Controls.Add(Me.B_回転)
        Me.Controls.Add(Me.B_右へ傾ける)
        Me.Controls.Add(Me.B_角度リセット)
        Me.Controls.Add(Me.ImageKit1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fm_Edit"
        Me.Text = "画像編集(Edit)"
        Me.Frame表示.ResumeLayout(False)
        Me.Frame表示.PerformLayout()
        Me.Frame表示モード.ResumeLayout(False)
        CType(Me.ImageKit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageKit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_コード譜入力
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_コード譜入力))
        Me.B_終了 = New System.Windows.Forms.Button()
        Me.B_説明 = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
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
        Me.lblコード譜 = New System.Windows.Forms.Label()
        Me.Txtコード譜 = New System.Windows.Forms.TextBox()
        Me.Txt説明 = New System.Windows.Forms.TextBox()
        Me.B_登録 = New System.Windows.Forms.Button()
        Me.lbl曲名 = New System.Windows.Forms.Label()
        Me.Cmbジャンル = New System.Windows.Forms.ComboBox()
        Me.Cmbアーティスト = New System.Windows.Forms.ComboBox()
        Me.lblジャンル = New System.Windows.Forms.Label()
        Me.lblアーティスト = New System.Windows.Forms.Label()
        Me.Txtデータ管理ID_楽譜1 = New System.Windows.Forms.TextBox()
        Me.Txtデータ管理ID_楽譜2 = New System.Windows.Forms.TextBox()
        Me.Txtデータ管理ID_音源 = New System.Windows.Forms.TextBox()
        Me.Chk拡大1 = New System.Windows.Forms.CheckBox()
        Me.Chk拡大2 = New System.Windows.Forms.CheckBox()
        Me.B_表示 = New System.Windows.Forms.Button()
        Me.lbl_Bar1 = New System.Windows.Forms.Label()
        Me.lbl_Bar2 = New System.Windows.Forms.Label()
        Me.Chkバー設定 = New System.Windows.Forms.CheckBox()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.ImageKit2 = New AxIMAGEKIT7Lib.AxImageKit()
        Me.ImageKit1 = New AxIMAGEKIT7Lib.AxImageKit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageKit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageKit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'B_終了
        '
        Me.B_終了.BackColor = System.Drawing.Color.White
        Me.B_終了.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_終了.ForeColor = System.Drawing.Color.Black
        Me.B_終了.Location = New System.Drawing.Point(688, 4)
        Me.B_終了.Name = "B_終了"
        Me.B_終了.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_終了.Size = New System.Drawing.Size(57, 33)
        Me.B_終了.TabIndex = 48
        Me.B_終了.TabStop = False
        Me.B_終了.Text = "終了"
        Me.B_終了.UseVisualStyleBackColor = True
        '
        'B_説明
        '
        Me.B_説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明.ForeColor = System.Drawing.Color.Olive
        Me.B_説明.Location = New System.Drawing.Point(630, 4)
        Me.B_説明.Name = "B_説明"
        Me.B_説明.Size = New System.Drawing.Size(57, 33)
        Me.B_説明.TabIndex = 184
        Me.B_説明.TabStop = False
        Me.B_説明.Text = "説明"
        Me.B_説明.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(298, 74)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(163, 82)
        Me.WebBrowser1.TabIndex = 187
        Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(511, 86)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(163, 82)
        Me.WebBrowser2.TabIndex = 188
        Me.WebBrowser2.Url = New System.Uri("", System.UriKind.Relative)
        '
        'Chk操作順連続表示
        '
        Me.Chk操作順連続表示.ForeColor = System.Drawing.Color.Black
        Me.Chk操作順連続表示.Location = New System.Drawing.Point(415, 7)
        Me.Chk操作順連続表示.Name = "Chk操作順連続表示"
        Me.Chk操作順連続表示.Size = New System.Drawing.Size(122, 29)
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
        Me.lblヘルプ10.Location = New System.Drawing.Point(388, 4)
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
        Me.lblヘルプ09.Location = New System.Drawing.Point(388, 4)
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
        Me.lblヘルプ08.Location = New System.Drawing.Point(388, 4)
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
        Me.lblヘルプ07.Location = New System.Drawing.Point(388, 4)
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
        Me.lblヘルプ06.Location = New System.Drawing.Point(388, 4)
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
        Me.lblヘルプ05.Location = New System.Drawing.Point(388, 4)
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
        Me.lblヘルプ04.Location = New System.Drawing.Point(388, 4)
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
        Me.lblヘルプ03.Location = New System.Drawing.Point(388, 4)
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
        Me.lblヘルプ02.Location = New System.Drawing.Point(388, 4)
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
        Me.lblヘルプ01.Location = New System.Drawing.Point(388, 4)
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
        'lblコード譜
        '
        Me.lblコード譜.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.lblコード譜.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblコード譜.ForeColor = System.Drawing.Color.White
        Me.lblコード譜.Location = New System.Drawing.Point(359, 521)
        Me.lblコード譜.Name = "lblコード譜"
        Me.lblコード譜.Size = New System.Drawing.Size(248, 20)
        Me.lblコード譜.TabIndex = 256
        Me.lblコード譜.Text = "コード譜"
        Me.lblコード譜.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txtコード譜
        '
        Me.Txtコード譜.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtコード譜.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Txtコード譜.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txtコード譜.Location = New System.Drawing.Point(337, 524)
        Me.Txtコード譜.Multiline = True
        Me.Txtコード譜.Name = "Txtコード譜"
        Me.Txtコード譜.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txtコード譜.Size = New System.Drawing.Size(157, 72)
        Me.Txtコード譜.TabIndex = 253
        '
        'Txt説明
        '
        Me.Txt説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt説明.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Txt説明.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt説明.Location = New System.Drawing.Point(122, 557)
        Me.Txt説明.Multiline = True
        Me.Txt説明.Name = "Txt説明"
        Me.Txt説明.Size = New System.Drawing.Size(263, 23)
        Me.Txt説明.TabIndex = 252
        Me.Txt説明.Text = "Txt説明"
        '
        'B_登録
        '
        Me.B_登録.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_登録.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.B_登録.Location = New System.Drawing.Point(581, 569)
        Me.B_登録.Name = "B_登録"
        Me.B_登録.Size = New System.Drawing.Size(43, 30)
        Me.B_登録.TabIndex = 255
        Me.B_登録.TabStop = False
        Me.B_登録.Text = "登録"
        Me.B_登録.UseVisualStyleBackColor = True
        '
        'lbl曲名
        '
        Me.lbl曲名.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.lbl曲名.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl曲名.ForeColor = System.Drawing.Color.White
        Me.lbl曲名.Location = New System.Drawing.Point(47, 557)
        Me.lbl曲名.Name = "lbl曲名"
        Me.lbl曲名.Size = New System.Drawing.Size(61, 23)
        Me.lbl曲名.TabIndex = 254
        Me.lbl曲名.Text = "曲名"
        Me.lbl曲名.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cmbジャンル
        '
        Me.Cmbジャンル.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmbジャンル.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Cmbジャンル.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Cmbジャンル.Location = New System.Drawing.Point(133, 602)
        Me.Cmbジャンル.MaxDropDownItems = 30
        Me.Cmbジャンル.Name = "Cmbジャンル"
        Me.Cmbジャンル.Size = New System.Drawing.Size(102, 20)
        Me.Cmbジャンル.TabIndex = 257
        Me.Cmbジャンル.Text = "Cmbジャンル"
        '
        'Cmbアーティスト
        '
        Me.Cmbアーティスト.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmbアーティスト.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Cmbアーティスト.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Cmbアーティスト.Location = New System.Drawing.Point(276, 602)
        Me.Cmbアーティスト.MaxDropDownItems = 60
        Me.Cmbアーティスト.Name = "Cmbアーティスト"
        Me.Cmbアーティスト.Size = New System.Drawing.Size(119, 20)
        Me.Cmbアーティスト.TabIndex = 258
        Me.Cmbアーティスト.Text = "Cmbアーティスト"
        '
        'lblジャンル
        '
        Me.lblジャンル.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.lblジャンル.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblジャンル.ForeColor = System.Drawing.Color.White
        Me.lblジャンル.Location = New System.Drawing.Point(47, 580)
        Me.lblジャンル.Name = "lblジャンル"
        Me.lblジャンル.Size = New System.Drawing.Size(61, 23)
        Me.lblジャンル.TabIndex = 259
        Me.lblジャンル.Text = "ジャンル"
        Me.lblジャンル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblアーティスト
        '
        Me.lblアーティスト.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.lblアーティスト.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblアーティスト.ForeColor = System.Drawing.Color.White
        Me.lblアーティスト.Location = New System.Drawing.Point(47, 603)
        Me.lblアーティスト.Name = "lblアーティスト"
        Me.lblアーティスト.Size = New System.Drawing.Size(67, 23)
        Me.lblアーティスト.TabIndex = 260
        Me.lblアーティスト.Text = "アーティスト"
        Me.lblアーティスト.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txtデータ管理ID_楽譜1
        '
        Me.Txtデータ管理ID_楽譜1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ管理ID_楽譜1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txtデータ管理ID_楽譜1.Location = New System.Drawing.Point(12, 7)
        Me.Txtデータ管理ID_楽譜1.Name = "Txtデータ管理ID_楽譜1"
        Me.Txtデータ管理ID_楽譜1.Size = New System.Drawing.Size(54, 19)
        Me.Txtデータ管理ID_楽譜1.TabIndex = 261
        Me.Txtデータ管理ID_楽譜1.Tag = ""
        Me.Txtデータ管理ID_楽譜1.Text = "Txtデータ管理ID_楽譜1"
        Me.Txtデータ管理ID_楽譜1.Visible = False
        '
        'Txtデータ管理ID_楽譜2
        '
        Me.Txtデータ管理ID_楽譜2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ管理ID_楽譜2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txtデータ管理ID_楽譜2.Location = New System.Drawing.Point(72, 7)
        Me.Txtデータ管理ID_楽譜2.Name = "Txtデータ管理ID_楽譜2"
        Me.Txtデータ管理ID_楽譜2.Size = New System.Drawing.Size(54, 19)
        Me.Txtデータ管理ID_楽譜2.TabIndex = 262
        Me.Txtデータ管理ID_楽譜2.Tag = ""
        Me.Txtデータ管理ID_楽譜2.Text = "Txtデータ管理ID_楽譜2"
        Me.Txtデータ管理ID_楽譜2.Visible = False
        '
        'Txtデータ管理ID_音源
        '
        Me.Txtデータ管理ID_音源.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ管理ID_音源.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txtデータ管理ID_音源.Location = New System.Drawing.Point(132, 7)
        Me.Txtデータ管理ID_音源.Name = "Txtデータ管理ID_音源"
        Me.Txtデータ管理ID_音源.Size = New System.Drawing.Size(54, 19)
        Me.Txtデータ管理ID_音源.TabIndex = 263
        Me.Txtデータ管理ID_音源.Tag = ""
        Me.Txtデータ管理ID_音源.Text = "Txtデータ管理ID_音源"
        Me.Txtデータ管理ID_音源.Visible = False
        '
        'Chk拡大1
        '
        Me.Chk拡大1.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chk拡大1.ForeColor = System.Drawing.Color.Black
        Me.Chk拡大1.Location = New System.Drawing.Point(228, 30)
        Me.Chk拡大1.Name = "Chk拡大1"
        Me.Chk拡大1.Size = New System.Drawing.Size(46, 29)
        Me.Chk拡大1.TabIndex = 264
        Me.Chk拡大1.TabStop = False
        Me.Chk拡大1.Text = "拡大"
        Me.Chk拡大1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk拡大1.UseVisualStyleBackColor = True
        '
        'Chk拡大2
        '
        Me.Chk拡大2.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chk拡大2.ForeColor = System.Drawing.Color.Black
        Me.Chk拡大2.Location = New System.Drawing.Point(298, 30)
        Me.Chk拡大2.Name = "Chk拡大2"
        Me.Chk拡大2.Size = New System.Drawing.Size(46, 29)
        Me.Chk拡大2.TabIndex = 265
        Me.Chk拡大2.TabStop = False
        Me.Chk拡大2.Text = "拡大"
        Me.Chk拡大2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk拡大2.UseVisualStyleBackColor = True
        '
        'B_表示
        '
        Me.B_表示.BackColor = System.Drawing.Color.White
        Me.B_表示.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_表示.ForeColor = System.Drawing.Color.Black
        Me.B_表示.Location = New System.Drawing.Point(668, 47)
        Me.B_表示.Name = "B_表示"
        Me.B_表示.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_表示.Size = New System.Drawing.Size(57, 33)
        Me.B_表示.TabIndex = 271
        Me.B_表示.TabStop = False
        Me.B_表示.Text = "表示"
        Me.B_表示.UseVisualStyleBackColor = True
        '
        'lbl_Bar1
        '
        Me.lbl_Bar1.BackColor = System.Drawing.Color.Red
        Me.lbl_Bar1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Bar1.ForeColor = System.Drawing.Color.White
        Me.lbl_Bar1.Location = New System.Drawing.Point(26, 457)
        Me.lbl_Bar1.Name = "lbl_Bar1"
        Me.lbl_Bar1.Size = New System.Drawing.Size(688, 6)
        Me.lbl_Bar1.TabIndex = 272
        Me.lbl_Bar1.Text = " "
        Me.lbl_Bar1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Bar1.Visible = False
        '
        'lbl_Bar2
        '
        Me.lbl_Bar2.BackColor = System.Drawing.Color.Red
        Me.lbl_Bar2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Bar2.ForeColor = System.Drawing.Color.White
        Me.lbl_Bar2.Location = New System.Drawing.Point(34, 317)
        Me.lbl_Bar2.Name = "lbl_Bar2"
        Me.lbl_Bar2.Size = New System.Drawing.Size(6, 204)
        Me.lbl_Bar2.TabIndex = 273
        Me.lbl_Bar2.Text = " "
        Me.lbl_Bar2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Bar2.Visible = False
        '
        'Chkバー設定
        '
        Me.Chkバー設定.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chkバー設定.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Chkバー設定.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chkバー設定.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chkバー設定.ForeColor = System.Drawing.Color.Gray
        Me.Chkバー設定.Location = New System.Drawing.Point(543, 8)
        Me.Chkバー設定.Name = "Chkバー設定"
        Me.Chkバー設定.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chkバー設定.Size = New System.Drawing.Size(81, 25)
        Me.Chkバー設定.TabIndex = 274
        Me.Chkバー設定.Text = "バー設定"
        Me.Chkバー設定.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chkバー設定.UseVisualStyleBackColor = False
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(168, 191)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(439, 230)
        Me.AxWindowsMediaPlayer1.TabIndex = 186
        '
        'ImageKit2
        '
        Me.ImageKit2.Location = New System.Drawing.Point(326, 326)
        Me.ImageKit2.Name = "ImageKit2"
        Me.ImageKit2.OcxState = CType(resources.GetObject("ImageKit2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ImageKit2.Size = New System.Drawing.Size(192, 192)
        Me.ImageKit2.TabIndex = 185
        '
        'ImageKit1
        '
        Me.ImageKit1.Location = New System.Drawing.Point(7, 35)
        Me.ImageKit1.Name = "ImageKit1"
        Me.ImageKit1.OcxState = CType(resources.GetObject("ImageKit1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ImageKit1.Size = New System.Drawing.Size(192, 192)
        Me.ImageKit1.TabIndex = 58
        '
        'F_コード譜入力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(757, 640)
        Me.Controls.Add(Me.Chkバー設定)
        Me.Controls.Add(Me.lbl_Bar2)
        Me.Controls.Add(Me.lbl_Bar1)
        Me.Controls.Add(Me.B_表示)
        Me.Controls.Add(Me.Chk拡大2)
        Me.Controls.Add(Me.Chk拡大1)
        Me.Controls.Add(Me.Txtデータ管理ID_音源)
        Me.Controls.Add(Me.Txtデータ管理ID_楽譜2)
        Me.Controls.Add(Me.Txtデータ管理ID_楽譜1)
        Me.Controls.Add(Me.lblアーティスト)
        Me.Controls.Add(Me.lblジャンル)
        Me.Controls.Add(Me.Cmbアーティスト)
        Me.Controls.Add(Me.Cmbジャンル)
        Me.Controls.Add(Me.lblコード譜)
        Me.Controls.Add(Me.Txtコード譜)
        Me.Controls.Add(Me.Txt説明)
        Me.Controls.Add(Me.B_登録)
        Me.Controls.Add(Me.lbl曲名)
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
        Me.Controls.Add(Me.WebBrowser2)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.ImageKit2)
        Me.Controls.Add(Me.B_説明)
        Me.Controls.Add(Me.ImageKit1)
        Me.Controls.Add(Me.B_終了)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_コード譜入力"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "コード譜入力"
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageKit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageKit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents B_終了 As System.Windows.Forms.Button
    Friend WithEvents ImageKit1 As AxIMAGEKIT7Lib.AxImageKit
    Friend WithEvents B_説明 As System.Windows.Forms.Button
    Friend WithEvents ImageKit2 As AxIMAGEKIT7Lib.AxImageKit
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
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
    Friend WithEvents lblコード譜 As System.Windows.Forms.Label
    Friend WithEvents Txtコード譜 As System.Windows.Forms.TextBox
    Friend WithEvents Txt説明 As System.Windows.Forms.TextBox
    Friend WithEvents B_登録 As System.Windows.Forms.Button
    Friend WithEvents lbl曲名 As System.Windows.Forms.Label
    Friend WithEvents Cmbジャンル As System.Windows.Forms.ComboBox
    Friend WithEvents Cmbアーティスト As System.Windows.Forms.ComboBox
    Friend WithEvents lblジャンル As System.Windows.Forms.Label
    Friend WithEvents lblアーティスト As System.Windows.Forms.Label
    Friend WithEvents Txtデータ管理ID_楽譜1 As System.Windows.Forms.TextBox
    Friend WithEvents Txtデータ管理ID_楽譜2 As System.Windows.Forms.TextBox
    Friend WithEvents Txtデータ管理ID_音源 As System.Windows.Forms.TextBox
    Friend WithEvents Chk拡大1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk拡大2 As System.Windows.Forms.CheckBox
    Public WithEvents B_表示 As System.Windows.Forms.Button
    Friend WithEvents lbl_Bar1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Bar2 As System.Windows.Forms.Label
    Public WithEvents Chkバー設定 As System.Windows.Forms.CheckBox
End Class

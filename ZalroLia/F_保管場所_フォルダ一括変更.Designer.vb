<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class F_保管場所_フォルダ一括変更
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_保管場所_フォルダ一括変更))
        Me.B_終了 = New System.Windows.Forms.Button()
        Me.B_説明 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.B_Txt保管場所フォルダ_旧 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt保管場所フォルダ_旧 = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.B_Txt保管場所フォルダ_新 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt保管場所フォルダ_新 = New System.Windows.Forms.TextBox()
        Me.B_登録 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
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
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'B_終了
        '
        Me.B_終了.BackColor = System.Drawing.Color.White
        Me.B_終了.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_終了.ForeColor = System.Drawing.Color.Black
        Me.B_終了.Location = New System.Drawing.Point(694, 12)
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
        Me.B_説明.Location = New System.Drawing.Point(636, 12)
        Me.B_説明.Name = "B_説明"
        Me.B_説明.Size = New System.Drawing.Size(57, 33)
        Me.B_説明.TabIndex = 184
        Me.B_説明.TabStop = False
        Me.B_説明.Text = "説明"
        Me.B_説明.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.B_Txt保管場所フォルダ_旧)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Txt保管場所フォルダ_旧)
        Me.Panel1.Location = New System.Drawing.Point(12, 65)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(739, 72)
        Me.Panel1.TabIndex = 185
        '
        'B_Txt保管場所フォルダ_旧
        '
        Me.B_Txt保管場所フォルダ_旧.BackColor = System.Drawing.SystemColors.ControlLight
        Me.B_Txt保管場所フォルダ_旧.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_Txt保管場所フォルダ_旧.Image = CType(resources.GetObject("B_Txt保管場所フォルダ_旧.Image"), System.Drawing.Image)
        Me.B_Txt保管場所フォルダ_旧.Location = New System.Drawing.Point(704, 37)
        Me.B_Txt保管場所フォルダ_旧.Name = "B_Txt保管場所フォルダ_旧"
        Me.B_Txt保管場所フォルダ_旧.Size = New System.Drawing.Size(30, 22)
        Me.B_Txt保管場所フォルダ_旧.TabIndex = 243
        Me.B_Txt保管場所フォルダ_旧.TabStop = False
        Me.B_Txt保管場所フォルダ_旧.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(-1, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 35)
        Me.Label1.TabIndex = 198
        Me.Label1.Text = "保管場所フォルダ(旧)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(-1, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(739, 27)
        Me.Label3.TabIndex = 113
        Me.Label3.Text = "変換前"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt保管場所フォルダ_旧
        '
        Me.Txt保管場所フォルダ_旧.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt保管場所フォルダ_旧.ForeColor = System.Drawing.Color.Black
        Me.Txt保管場所フォルダ_旧.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt保管場所フォルダ_旧.Location = New System.Drawing.Point(134, 30)
        Me.Txt保管場所フォルダ_旧.Multiline = True
        Me.Txt保管場所フォルダ_旧.Name = "Txt保管場所フォルダ_旧"
        Me.Txt保管場所フォルダ_旧.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt保管場所フォルダ_旧.Size = New System.Drawing.Size(564, 35)
        Me.Txt保管場所フォルダ_旧.TabIndex = 197
        Me.Txt保管場所フォルダ_旧.Text = "Txt保管場所フォルダ_旧"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.B_Txt保管場所フォルダ_新)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Txt保管場所フォルダ_新)
        Me.Panel2.Location = New System.Drawing.Point(12, 279)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(739, 72)
        Me.Panel2.TabIndex = 187
        '
        'B_Txt保管場所フォルダ_新
        '
        Me.B_Txt保管場所フォルダ_新.BackColor = System.Drawing.SystemColors.ControlLight
        Me.B_Txt保管場所フォルダ_新.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_Txt保管場所フォルダ_新.Image = CType(resources.GetObject("B_Txt保管場所フォルダ_新.Image"), System.Drawing.Image)
        Me.B_Txt保管場所フォルダ_新.Location = New System.Drawing.Point(704, 38)
        Me.B_Txt保管場所フォルダ_新.Name = "B_Txt保管場所フォルダ_新"
        Me.B_Txt保管場所フォルダ_新.Size = New System.Drawing.Size(30, 22)
        Me.B_Txt保管場所フォルダ_新.TabIndex = 244
        Me.B_Txt保管場所フォルダ_新.TabStop = False
        Me.B_Txt保管場所フォルダ_新.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(-1, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(739, 27)
        Me.Label10.TabIndex = 196
        Me.Label10.Text = "変換後"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(-1, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(129, 35)
        Me.Label7.TabIndex = 82
        Me.Label7.Text = "保管場所フォルダ(新)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt保管場所フォルダ_新
        '
        Me.Txt保管場所フォルダ_新.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt保管場所フォルダ_新.ForeColor = System.Drawing.Color.Black
        Me.Txt保管場所フォルダ_新.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt保管場所フォルダ_新.Location = New System.Drawing.Point(134, 31)
        Me.Txt保管場所フォルダ_新.Multiline = True
        Me.Txt保管場所フォルダ_新.Name = "Txt保管場所フォルダ_新"
        Me.Txt保管場所フォルダ_新.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt保管場所フォルダ_新.Size = New System.Drawing.Size(564, 35)
        Me.Txt保管場所フォルダ_新.TabIndex = 70
        Me.Txt保管場所フォルダ_新.Text = "Txt保管場所フォルダ_新"
        '
        'B_登録
        '
        Me.B_登録.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_登録.ForeColor = System.Drawing.Color.Blue
        Me.B_登録.Location = New System.Drawing.Point(442, 188)
        Me.B_登録.Name = "B_登録"
        Me.B_登録.Size = New System.Drawing.Size(110, 32)
        Me.B_登録.TabIndex = 112
        Me.B_登録.TabStop = False
        Me.B_登録.Text = "一括変更"
        Me.B_登録.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(365, 183)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(42, 37)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 556
        Me.PictureBox1.TabStop = False
        '
        'Chk操作順連続表示
        '
        Me.Chk操作順連続表示.ForeColor = System.Drawing.Color.Black
        Me.Chk操作順連続表示.Location = New System.Drawing.Point(512, 15)
        Me.Chk操作順連続表示.Name = "Chk操作順連続表示"
        Me.Chk操作順連続表示.Size = New System.Drawing.Size(118, 29)
        Me.Chk操作順連続表示.TabIndex = 557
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
        Me.lblヘルプ10.Location = New System.Drawing.Point(56, 12)
        Me.lblヘルプ10.Name = "lblヘルプ10"
        Me.lblヘルプ10.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ10.TabIndex = 567
        Me.lblヘルプ10.Text = "ヘルプ10"
        Me.lblヘルプ10.Visible = False
        '
        'lblヘルプ09
        '
        Me.lblヘルプ09.AutoSize = True
        Me.lblヘルプ09.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ09.Location = New System.Drawing.Point(56, 12)
        Me.lblヘルプ09.Name = "lblヘルプ09"
        Me.lblヘルプ09.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ09.TabIndex = 566
        Me.lblヘルプ09.Text = "ヘルプ09"
        Me.lblヘルプ09.Visible = False
        '
        'lblヘルプ08
        '
        Me.lblヘルプ08.AutoSize = True
        Me.lblヘルプ08.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ08.Location = New System.Drawing.Point(56, 12)
        Me.lblヘルプ08.Name = "lblヘルプ08"
        Me.lblヘルプ08.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ08.TabIndex = 565
        Me.lblヘルプ08.Text = "ヘルプ08"
        Me.lblヘルプ08.Visible = False
        '
        'lblヘルプ07
        '
        Me.lblヘルプ07.AutoSize = True
        Me.lblヘルプ07.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ07.Location = New System.Drawing.Point(56, 12)
        Me.lblヘルプ07.Name = "lblヘルプ07"
        Me.lblヘルプ07.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ07.TabIndex = 564
        Me.lblヘルプ07.Text = "ヘルプ07"
        Me.lblヘルプ07.Visible = False
        '
        'lblヘルプ06
        '
        Me.lblヘルプ06.AutoSize = True
        Me.lblヘルプ06.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ06.Location = New System.Drawing.Point(56, 12)
        Me.lblヘルプ06.Name = "lblヘルプ06"
        Me.lblヘルプ06.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ06.TabIndex = 563
        Me.lblヘルプ06.Text = "ヘルプ06"
        Me.lblヘルプ06.Visible = False
        '
        'lblヘルプ05
        '
        Me.lblヘルプ05.AutoSize = True
        Me.lblヘルプ05.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ05.Location = New System.Drawing.Point(56, 12)
        Me.lblヘルプ05.Name = "lblヘルプ05"
        Me.lblヘルプ05.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ05.TabIndex = 562
        Me.lblヘルプ05.Text = "ヘルプ05"
        Me.lblヘルプ05.Visible = False
        '
        'lblヘルプ04
        '
        Me.lblヘルプ04.AutoSize = True
        Me.lblヘルプ04.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ04.Location = New System.Drawing.Point(56, 12)
        Me.lblヘルプ04.Name = "lblヘルプ04"
        Me.lblヘルプ04.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ04.TabIndex = 561
        Me.lblヘルプ04.Text = "ヘルプ04"
        Me.lblヘルプ04.Visible = False
        '
        'lblヘルプ03
        '
        Me.lblヘルプ03.AutoSize = True
        Me.lblヘルプ03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ03.Location = New System.Drawing.Point(56, 12)
        Me.lblヘルプ03.Name = "lblヘルプ03"
        Me.lblヘルプ03.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ03.TabIndex = 560
        Me.lblヘルプ03.Text = "ヘルプ03"
        Me.lblヘルプ03.Visible = False
        '
        'lblヘルプ02
        '
        Me.lblヘルプ02.AutoSize = True
        Me.lblヘルプ02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblヘルプ02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblヘルプ02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプ02.Location = New System.Drawing.Point(56, 12)
        Me.lblヘルプ02.Name = "lblヘルプ02"
        Me.lblヘルプ02.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ02.TabIndex = 559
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
        Me.lblヘルプ01.Location = New System.Drawing.Point(56, 12)
        Me.lblヘルプ01.Name = "lblヘルプ01"
        Me.lblヘルプ01.Size = New System.Drawing.Size(73, 17)
        Me.lblヘルプ01.TabIndex = 558
        Me.lblヘルプ01.Text = "ヘルプ01"
        Me.lblヘルプ01.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'F_保管場所_フォルダ一括変更
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(772, 418)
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
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.B_登録)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.B_説明)
        Me.Controls.Add(Me.B_終了)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_保管場所_フォルダ一括変更"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "保管場所　フォルダ一括変更"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents B_終了 As System.Windows.Forms.Button
    Friend WithEvents B_説明 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt保管場所フォルダ_新 As System.Windows.Forms.TextBox
    Friend WithEvents B_登録 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt保管場所フォルダ_旧 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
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
    Friend WithEvents B_Txt保管場所フォルダ_旧 As System.Windows.Forms.Button
    Friend WithEvents B_Txt保管場所フォルダ_新 As System.Windows.Forms.Button
End Class

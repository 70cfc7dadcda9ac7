<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_音源_楽譜_登録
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_音源_楽譜_登録))
        Me.B_終了 = New System.Windows.Forms.Button()
        Me.B_説明 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Txtデータ管理ID_楽譜1 = New System.Windows.Forms.TextBox()
        Me.Txtデータ管理ID_楽譜2 = New System.Windows.Forms.TextBox()
        Me.Txtデータ管理ID_音源 = New System.Windows.Forms.TextBox()
        Me.Txt楽譜2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt楽譜1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt音源 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt説明 = New System.Windows.Forms.TextBox()
        Me.lbl説明 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.B_登録 = New System.Windows.Forms.Button()
        Me.B_クリアー内容_新 = New System.Windows.Forms.Button()
        Me.Cmb分類名05 = New System.Windows.Forms.ComboBox()
        Me.Cmb分類名04 = New System.Windows.Forms.ComboBox()
        Me.Cmb分類名03 = New System.Windows.Forms.ComboBox()
        Me.Cmb分類名02 = New System.Windows.Forms.ComboBox()
        Me.Cmb分類名01 = New System.Windows.Forms.ComboBox()
        Me.B_分類01選択 = New System.Windows.Forms.Button()
        Me.B_分類02選択 = New System.Windows.Forms.Button()
        Me.B_分類03選択 = New System.Windows.Forms.Button()
        Me.B_分類04選択 = New System.Windows.Forms.Button()
        Me.B_分類05選択 = New System.Windows.Forms.Button()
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
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'B_終了
        '
        Me.B_終了.BackColor = System.Drawing.Color.White
        Me.B_終了.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_終了.ForeColor = System.Drawing.Color.Black
        Me.B_終了.Location = New System.Drawing.Point(424, 7)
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
        Me.B_説明.Location = New System.Drawing.Point(357, 7)
        Me.B_説明.Name = "B_説明"
        Me.B_説明.Size = New System.Drawing.Size(65, 33)
        Me.B_説明.TabIndex = 184
        Me.B_説明.TabStop = False
        Me.B_説明.Text = "説明"
        Me.B_説明.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Txtデータ管理ID_楽譜1)
        Me.Panel2.Controls.Add(Me.Txtデータ管理ID_楽譜2)
        Me.Panel2.Controls.Add(Me.Txtデータ管理ID_音源)
        Me.Panel2.Controls.Add(Me.Txt楽譜2)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Txt楽譜1)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Txt音源)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Txt説明)
        Me.Panel2.Controls.Add(Me.lbl説明)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.B_登録)
        Me.Panel2.Controls.Add(Me.B_クリアー内容_新)
        Me.Panel2.Controls.Add(Me.Cmb分類名05)
        Me.Panel2.Controls.Add(Me.Cmb分類名04)
        Me.Panel2.Controls.Add(Me.Cmb分類名03)
        Me.Panel2.Controls.Add(Me.Cmb分類名02)
        Me.Panel2.Controls.Add(Me.Cmb分類名01)
        Me.Panel2.Controls.Add(Me.B_分類01選択)
        Me.Panel2.Controls.Add(Me.B_分類02選択)
        Me.Panel2.Controls.Add(Me.B_分類03選択)
        Me.Panel2.Controls.Add(Me.B_分類04選択)
        Me.Panel2.Controls.Add(Me.B_分類05選択)
        Me.Panel2.Location = New System.Drawing.Point(6, 45)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(481, 377)
        Me.Panel2.TabIndex = 187
        '
        'Txtデータ管理ID_楽譜1
        '
        Me.Txtデータ管理ID_楽譜1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ管理ID_楽譜1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txtデータ管理ID_楽譜1.Location = New System.Drawing.Point(221, 341)
        Me.Txtデータ管理ID_楽譜1.Name = "Txtデータ管理ID_楽譜1"
        Me.Txtデータ管理ID_楽譜1.Size = New System.Drawing.Size(123, 19)
        Me.Txtデータ管理ID_楽譜1.TabIndex = 228
        Me.Txtデータ管理ID_楽譜1.Tag = ""
        Me.Txtデータ管理ID_楽譜1.Text = "Txtデータ管理ID_楽譜1"
        Me.Txtデータ管理ID_楽譜1.Visible = False
        '
        'Txtデータ管理ID_楽譜2
        '
        Me.Txtデータ管理ID_楽譜2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ管理ID_楽譜2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txtデータ管理ID_楽譜2.Location = New System.Drawing.Point(193, 341)
        Me.Txtデータ管理ID_楽譜2.Name = "Txtデータ管理ID_楽譜2"
        Me.Txtデータ管理ID_楽譜2.Size = New System.Drawing.Size(151, 19)
        Me.Txtデータ管理ID_楽譜2.TabIndex = 227
        Me.Txtデータ管理ID_楽譜2.Tag = ""
        Me.Txtデータ管理ID_楽譜2.Text = "Txtデータ管理ID_楽譜2"
        Me.Txtデータ管理ID_楽譜2.Visible = False
        '
        'Txtデータ管理ID_音源
        '
        Me.Txtデータ管理ID_音源.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ管理ID_音源.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txtデータ管理ID_音源.Location = New System.Drawing.Point(88, 347)
        Me.Txtデータ管理ID_音源.Name = "Txtデータ管理ID_音源"
        Me.Txtデータ管理ID_音源.Size = New System.Drawing.Size(186, 19)
        Me.Txtデータ管理ID_音源.TabIndex = 226
        Me.Txtデータ管理ID_音源.Tag = "Txtデータ管理ID_音源"
        Me.Txtデータ管理ID_音源.Text = "Txtデータ管理ID_音源"
        Me.Txtデータ管理ID_音源.Visible = False
        '
        'Txt楽譜2
        '
        Me.Txt楽譜2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt楽譜2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt楽譜2.ForeColor = System.Drawing.Color.Black
        Me.Txt楽譜2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt楽譜2.Location = New System.Drawing.Point(76, 292)
        Me.Txt楽譜2.Multiline = True
        Me.Txt楽譜2.Name = "Txt楽譜2"
        Me.Txt楽譜2.Size = New System.Drawing.Size(394, 37)
        Me.Txt楽譜2.TabIndex = 224
        Me.Txt楽譜2.TabStop = False
        Me.Txt楽譜2.Text = "Txt楽譜2"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Teal
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(1, 291)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 37)
        Me.Label5.TabIndex = 225
        Me.Label5.Text = "３"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt楽譜1
        '
        Me.Txt楽譜1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt楽譜1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt楽譜1.ForeColor = System.Drawing.Color.Black
        Me.Txt楽譜1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt楽譜1.Location = New System.Drawing.Point(76, 249)
        Me.Txt楽譜1.Multiline = True
        Me.Txt楽譜1.Name = "Txt楽譜1"
        Me.Txt楽譜1.Size = New System.Drawing.Size(394, 37)
        Me.Txt楽譜1.TabIndex = 222
        Me.Txt楽譜1.TabStop = False
        Me.Txt楽譜1.Text = "Txt楽譜1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Teal
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(1, 248)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 37)
        Me.Label4.TabIndex = 223
        Me.Label4.Text = "２"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt音源
        '
        Me.Txt音源.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt音源.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt音源.ForeColor = System.Drawing.Color.Black
        Me.Txt音源.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt音源.Location = New System.Drawing.Point(76, 205)
        Me.Txt音源.Multiline = True
        Me.Txt音源.Name = "Txt音源"
        Me.Txt音源.Size = New System.Drawing.Size(394, 37)
        Me.Txt音源.TabIndex = 220
        Me.Txt音源.TabStop = False
        Me.Txt音源.Text = "Txt音源"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Teal
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(1, 205)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 37)
        Me.Label3.TabIndex = 221
        Me.Label3.Text = "１"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt説明
        '
        Me.Txt説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt説明.ForeColor = System.Drawing.Color.Black
        Me.Txt説明.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt説明.Location = New System.Drawing.Point(76, 161)
        Me.Txt説明.Name = "Txt説明"
        Me.Txt説明.Size = New System.Drawing.Size(394, 19)
        Me.Txt説明.TabIndex = 218
        '
        'lbl説明
        '
        Me.lbl説明.BackColor = System.Drawing.Color.Teal
        Me.lbl説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl説明.ForeColor = System.Drawing.Color.White
        Me.lbl説明.Location = New System.Drawing.Point(1, 161)
        Me.lbl説明.Name = "lbl説明"
        Me.lbl説明.Size = New System.Drawing.Size(72, 19)
        Me.lbl説明.TabIndex = 219
        Me.lbl説明.Text = "説明(曲名)"
        Me.lbl説明.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Teal
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(-2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(482, 27)
        Me.Label10.TabIndex = 196
        Me.Label10.Text = "登録内容"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_登録
        '
        Me.B_登録.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_登録.ForeColor = System.Drawing.Color.Teal
        Me.B_登録.Location = New System.Drawing.Point(360, 334)
        Me.B_登録.Name = "B_登録"
        Me.B_登録.Size = New System.Drawing.Size(110, 32)
        Me.B_登録.TabIndex = 112
        Me.B_登録.TabStop = False
        Me.B_登録.Text = "登録"
        Me.B_登録.UseVisualStyleBackColor = True
        '
        'B_クリアー内容_新
        '
        Me.B_クリアー内容_新.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_クリアー内容_新.ForeColor = System.Drawing.Color.Black
        Me.B_クリアー内容_新.Location = New System.Drawing.Point(4, 334)
        Me.B_クリアー内容_新.Name = "B_クリアー内容_新"
        Me.B_クリアー内容_新.Size = New System.Drawing.Size(78, 32)
        Me.B_クリアー内容_新.TabIndex = 111
        Me.B_クリアー内容_新.TabStop = False
        Me.B_クリアー内容_新.Text = "クリアー"
        Me.B_クリアー内容_新.UseVisualStyleBackColor = True
        '
        'Cmb分類名05
        '
        Me.Cmb分類名05.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名05.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名05.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名05.Location = New System.Drawing.Point(77, 135)
        Me.Cmb分類名05.MaxDropDownItems = 30
        Me.Cmb分類名05.Name = "Cmb分類名05"
        Me.Cmb分類名05.Size = New System.Drawing.Size(394, 20)
        Me.Cmb分類名05.TabIndex = 102
        Me.Cmb分類名05.Text = "Cmb分類名05"
        '
        'Cmb分類名04
        '
        Me.Cmb分類名04.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名04.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名04.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名04.Location = New System.Drawing.Point(77, 109)
        Me.Cmb分類名04.MaxDropDownItems = 30
        Me.Cmb分類名04.Name = "Cmb分類名04"
        Me.Cmb分類名04.Size = New System.Drawing.Size(394, 20)
        Me.Cmb分類名04.TabIndex = 100
        Me.Cmb分類名04.Text = "Cmb分類名04"
        '
        'Cmb分類名03
        '
        Me.Cmb分類名03.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名03.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名03.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名03.Location = New System.Drawing.Point(77, 83)
        Me.Cmb分類名03.MaxDropDownItems = 30
        Me.Cmb分類名03.Name = "Cmb分類名03"
        Me.Cmb分類名03.Size = New System.Drawing.Size(394, 20)
        Me.Cmb分類名03.TabIndex = 98
        Me.Cmb分類名03.Text = "Cmb分類名03"
        '
        'Cmb分類名02
        '
        Me.Cmb分類名02.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名02.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名02.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名02.Location = New System.Drawing.Point(77, 57)
        Me.Cmb分類名02.MaxDropDownItems = 30
        Me.Cmb分類名02.Name = "Cmb分類名02"
        Me.Cmb分類名02.Size = New System.Drawing.Size(394, 20)
        Me.Cmb分類名02.TabIndex = 96
        Me.Cmb分類名02.Text = "Cmb分類名02"
        '
        'Cmb分類名01
        '
        Me.Cmb分類名01.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名01.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名01.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名01.Location = New System.Drawing.Point(77, 31)
        Me.Cmb分類名01.MaxDropDownItems = 30
        Me.Cmb分類名01.Name = "Cmb分類名01"
        Me.Cmb分類名01.Size = New System.Drawing.Size(394, 20)
        Me.Cmb分類名01.TabIndex = 64
        Me.Cmb分類名01.Text = "Cmb分類名01"
        '
        'B_分類01選択
        '
        Me.B_分類01選択.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類01選択.ForeColor = System.Drawing.Color.Black
        Me.B_分類01選択.Location = New System.Drawing.Point(2, 31)
        Me.B_分類01選択.Name = "B_分類01選択"
        Me.B_分類01選択.Size = New System.Drawing.Size(72, 24)
        Me.B_分類01選択.TabIndex = 212
        Me.B_分類01選択.TabStop = False
        Me.B_分類01選択.Text = "分類名01"
        Me.B_分類01選択.UseVisualStyleBackColor = True
        '
        'B_分類02選択
        '
        Me.B_分類02選択.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類02選択.ForeColor = System.Drawing.Color.Black
        Me.B_分類02選択.Location = New System.Drawing.Point(2, 57)
        Me.B_分類02選択.Name = "B_分類02選択"
        Me.B_分類02選択.Size = New System.Drawing.Size(72, 24)
        Me.B_分類02選択.TabIndex = 213
        Me.B_分類02選択.TabStop = False
        Me.B_分類02選択.Text = "分類名02"
        Me.B_分類02選択.UseVisualStyleBackColor = True
        '
        'B_分類03選択
        '
        Me.B_分類03選択.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類03選択.ForeColor = System.Drawing.Color.Black
        Me.B_分類03選択.Location = New System.Drawing.Point(2, 83)
        Me.B_分類03選択.Name = "B_分類03選択"
        Me.B_分類03選択.Size = New System.Drawing.Size(72, 24)
        Me.B_分類03選択.TabIndex = 214
        Me.B_分類03選択.TabStop = False
        Me.B_分類03選択.Text = "分類名03"
        Me.B_分類03選択.UseVisualStyleBackColor = True
        '
        'B_分類04選択
        '
        Me.B_分類04選択.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類04選択.ForeColor = System.Drawing.Color.Black
        Me.B_分類04選択.Location = New System.Drawing.Point(2, 109)
        Me.B_分類04選択.Name = "B_分類04選択"
        Me.B_分類04選択.Size = New System.Drawing.Size(72, 24)
        Me.B_分類04選択.TabIndex = 215
        Me.B_分類04選択.TabStop = False
        Me.B_分類04選択.Text = "分類名04"
        Me.B_分類04選択.UseVisualStyleBackColor = True
        '
        'B_分類05選択
        '
        Me.B_分類05選択.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_分類05選択.ForeColor = System.Drawing.Color.Black
        Me.B_分類05選択.Location = New System.Drawing.Point(2, 135)
        Me.B_分類05選択.Name = "B_分類05選択"
        Me.B_分類05選択.Size = New System.Drawing.Size(72, 24)
        Me.B_分類05選択.TabIndex = 216
        Me.B_分類05選択.TabStop = False
        Me.B_分類05選択.Text = "分類名05"
        Me.B_分類05選択.UseVisualStyleBackColor = True
        '
        'Chk操作順連続表示
        '
        Me.Chk操作順連続表示.ForeColor = System.Drawing.Color.Black
        Me.Chk操作順連続表示.Location = New System.Drawing.Point(228, 10)
        Me.Chk操作順連続表示.Name = "Chk操作順連続表示"
        Me.Chk操作順連続表示.Size = New System.Drawing.Size(123, 29)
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
        Me.lblヘルプ10.Location = New System.Drawing.Point(6, 7)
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
        Me.lblヘルプ09.Location = New System.Drawing.Point(6, 7)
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
        Me.lblヘルプ08.Location = New System.Drawing.Point(6, 7)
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
        Me.lblヘルプ07.Location = New System.Drawing.Point(6, 7)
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
        Me.lblヘルプ06.Location = New System.Drawing.Point(6, 7)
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
        Me.lblヘルプ05.Location = New System.Drawing.Point(6, 7)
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
        Me.lblヘルプ04.Location = New System.Drawing.Point(6, 7)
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
        Me.lblヘルプ03.Location = New System.Drawing.Point(6, 7)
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
        Me.lblヘルプ02.Location = New System.Drawing.Point(6, 7)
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
        Me.lblヘルプ01.Location = New System.Drawing.Point(6, 7)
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
        'F_音源_楽譜_登録
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(494, 427)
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
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.B_説明)
        Me.Controls.Add(Me.B_終了)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_音源_楽譜_登録"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "音源・楽譜登録"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents B_終了 As System.Windows.Forms.Button
    Friend WithEvents B_説明 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents B_クリアー内容_新 As System.Windows.Forms.Button
    Friend WithEvents Cmb分類名05 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb分類名04 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb分類名03 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb分類名02 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb分類名01 As System.Windows.Forms.ComboBox
    Friend WithEvents B_登録 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents B_分類01選択 As System.Windows.Forms.Button
    Friend WithEvents B_分類02選択 As System.Windows.Forms.Button
    Friend WithEvents B_分類03選択 As System.Windows.Forms.Button
    Friend WithEvents B_分類04選択 As System.Windows.Forms.Button
    Friend WithEvents B_分類05選択 As System.Windows.Forms.Button
    Friend WithEvents Txt説明 As System.Windows.Forms.TextBox
    Friend WithEvents lbl説明 As System.Windows.Forms.Label
    Friend WithEvents Txtデータ管理ID_楽譜1 As System.Windows.Forms.TextBox
    Friend WithEvents Txtデータ管理ID_楽譜2 As System.Windows.Forms.TextBox
    Friend WithEvents Txtデータ管理ID_音源 As System.Windows.Forms.TextBox
    Friend WithEvents Txt楽譜2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt楽譜1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt音源 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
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

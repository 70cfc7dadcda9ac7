<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_分類_データ種類_備考一括変更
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_分類_データ種類_備考一括変更))
        Me.B_終了 = New System.Windows.Forms.Button
        Me.B_説明 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl分類名05 = New System.Windows.Forms.Label
        Me.lbl分類名04 = New System.Windows.Forms.Label
        Me.lbl分類名03 = New System.Windows.Forms.Label
        Me.lbl分類名02 = New System.Windows.Forms.Label
        Me.lblデータ種類 = New System.Windows.Forms.Label
        Me.lbl分類名01 = New System.Windows.Forms.Label
        Me.Txt分類名01_元 = New System.Windows.Forms.TextBox
        Me.Txtデータ種類_元 = New System.Windows.Forms.TextBox
        Me.Txt分類名05_元 = New System.Windows.Forms.TextBox
        Me.Txt分類名04_元 = New System.Windows.Forms.TextBox
        Me.Txt分類名03_元 = New System.Windows.Forms.TextBox
        Me.Txt分類名02_元 = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.B_登録 = New System.Windows.Forms.Button
        Me.B_クリアー内容_新 = New System.Windows.Forms.Button
        Me.Cmb分類名05_新 = New System.Windows.Forms.ComboBox
        Me.Cmb分類名04_新 = New System.Windows.Forms.ComboBox
        Me.Cmb分類名03_新 = New System.Windows.Forms.ComboBox
        Me.Cmb分類名02_新 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Txt備考_新 = New System.Windows.Forms.TextBox
        Me.Cmb分類名01_新 = New System.Windows.Forms.ComboBox
        Me.Cmbデータ種類_新 = New System.Windows.Forms.ComboBox
        Me.B_分類01選択 = New System.Windows.Forms.Button
        Me.B_分類02選択 = New System.Windows.Forms.Button
        Me.B_分類03選択 = New System.Windows.Forms.Button
        Me.B_分類04選択 = New System.Windows.Forms.Button
        Me.B_分類05選択 = New System.Windows.Forms.Button
        Me.B_データ種類選択 = New System.Windows.Forms.Button
        Me.Pic分類名01 = New System.Windows.Forms.PictureBox
        Me.Pic備考 = New System.Windows.Forms.PictureBox
        Me.Picデータ種類 = New System.Windows.Forms.PictureBox
        Me.Pic分類名05 = New System.Windows.Forms.PictureBox
        Me.Pic分類名04 = New System.Windows.Forms.PictureBox
        Me.Pic分類名03 = New System.Windows.Forms.PictureBox
        Me.Pic分類名02 = New System.Windows.Forms.PictureBox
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
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Pic分類名01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic備考, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picデータ種類, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic分類名05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic分類名04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic分類名03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic分類名02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'B_終了
        '
        Me.B_終了.BackColor = System.Drawing.Color.White
        Me.B_終了.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_終了.ForeColor = System.Drawing.Color.Black
        Me.B_終了.Location = New System.Drawing.Point(702, 12)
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
        Me.B_説明.Location = New System.Drawing.Point(645, 12)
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
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lbl分類名05)
        Me.Panel1.Controls.Add(Me.lbl分類名04)
        Me.Panel1.Controls.Add(Me.lbl分類名03)
        Me.Panel1.Controls.Add(Me.lbl分類名02)
        Me.Panel1.Controls.Add(Me.lblデータ種類)
        Me.Panel1.Controls.Add(Me.lbl分類名01)
        Me.Panel1.Controls.Add(Me.Txt分類名01_元)
        Me.Panel1.Controls.Add(Me.Txtデータ種類_元)
        Me.Panel1.Controls.Add(Me.Txt分類名05_元)
        Me.Panel1.Controls.Add(Me.Txt分類名04_元)
        Me.Panel1.Controls.Add(Me.Txt分類名03_元)
        Me.Panel1.Controls.Add(Me.Txt分類名02_元)
        Me.Panel1.Location = New System.Drawing.Point(12, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(344, 320)
        Me.Panel1.TabIndex = 185
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(-1, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(344, 27)
        Me.Label3.TabIndex = 113
        Me.Label3.Text = "変換前"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl分類名05
        '
        Me.lbl分類名05.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl分類名05.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類名05.ForeColor = System.Drawing.Color.White
        Me.lbl分類名05.Location = New System.Drawing.Point(3, 135)
        Me.lbl分類名05.Name = "lbl分類名05"
        Me.lbl分類名05.Size = New System.Drawing.Size(67, 19)
        Me.lbl分類名05.TabIndex = 103
        Me.lbl分類名05.Text = "分類名05"
        Me.lbl分類名05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl分類名04
        '
        Me.lbl分類名04.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl分類名04.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類名04.ForeColor = System.Drawing.Color.White
        Me.lbl分類名04.Location = New System.Drawing.Point(3, 109)
        Me.lbl分類名04.Name = "lbl分類名04"
        Me.lbl分類名04.Size = New System.Drawing.Size(67, 19)
        Me.lbl分類名04.TabIndex = 101
        Me.lbl分類名04.Text = "分類名04"
        Me.lbl分類名04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl分類名03
        '
        Me.lbl分類名03.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl分類名03.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類名03.ForeColor = System.Drawing.Color.White
        Me.lbl分類名03.Location = New System.Drawing.Point(3, 83)
        Me.lbl分類名03.Name = "lbl分類名03"
        Me.lbl分類名03.Size = New System.Drawing.Size(67, 19)
        Me.lbl分類名03.TabIndex = 99
        Me.lbl分類名03.Text = "分類名03"
        Me.lbl分類名03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl分類名02
        '
        Me.lbl分類名02.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl分類名02.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類名02.ForeColor = System.Drawing.Color.White
        Me.lbl分類名02.Location = New System.Drawing.Point(3, 57)
        Me.lbl分類名02.Name = "lbl分類名02"
        Me.lbl分類名02.Size = New System.Drawing.Size(67, 19)
        Me.lbl分類名02.TabIndex = 97
        Me.lbl分類名02.Text = "分類名02"
        Me.lbl分類名02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblデータ種類
        '
        Me.lblデータ種類.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblデータ種類.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblデータ種類.ForeColor = System.Drawing.Color.White
        Me.lblデータ種類.Location = New System.Drawing.Point(3, 161)
        Me.lblデータ種類.Name = "lblデータ種類"
        Me.lblデータ種類.Size = New System.Drawing.Size(67, 19)
        Me.lblデータ種類.TabIndex = 67
        Me.lblデータ種類.Text = "データ種類"
        Me.lblデータ種類.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl分類名01
        '
        Me.lbl分類名01.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl分類名01.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類名01.ForeColor = System.Drawing.Color.White
        Me.lbl分類名01.Location = New System.Drawing.Point(3, 31)
        Me.lbl分類名01.Name = "lbl分類名01"
        Me.lbl分類名01.Size = New System.Drawing.Size(67, 19)
        Me.lbl分類名01.TabIndex = 75
        Me.lbl分類名01.Text = "分類名01"
        Me.lbl分類名01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt分類名01_元
        '
        Me.Txt分類名01_元.BackColor = System.Drawing.Color.White
        Me.Txt分類名01_元.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt分類名01_元.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt分類名01_元.ForeColor = System.Drawing.Color.Black
        Me.Txt分類名01_元.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt分類名01_元.Location = New System.Drawing.Point(73, 31)
        Me.Txt分類名01_元.Name = "Txt分類名01_元"
        Me.Txt分類名01_元.ReadOnly = True
        Me.Txt分類名01_元.Size = New System.Drawing.Size(263, 19)
        Me.Txt分類名01_元.TabIndex = 119
        Me.Txt分類名01_元.TabStop = False
        Me.Txt分類名01_元.Text = "Txt分類名01_元"
        '
        'Txtデータ種類_元
        '
        Me.Txtデータ種類_元.BackColor = System.Drawing.Color.White
        Me.Txtデータ種類_元.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtデータ種類_元.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ種類_元.ForeColor = System.Drawing.Color.Black
        Me.Txtデータ種類_元.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txtデータ種類_元.Location = New System.Drawing.Point(73, 161)
        Me.Txtデータ種類_元.Name = "Txtデータ種類_元"
        Me.Txtデータ種類_元.ReadOnly = True
        Me.Txtデータ種類_元.Size = New System.Drawing.Size(263, 19)
        Me.Txtデータ種類_元.TabIndex = 118
        Me.Txtデータ種類_元.TabStop = False
        Me.Txtデータ種類_元.Text = "Txtデータ種類_元"
        '
        'Txt分類名05_元
        '
        Me.Txt分類名05_元.BackColor = System.Drawing.Color.White
        Me.Txt分類名05_元.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt分類名05_元.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt分類名05_元.ForeColor = System.Drawing.Color.Black
        Me.Txt分類名05_元.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt分類名05_元.Location = New System.Drawing.Point(73, 135)
        Me.Txt分類名05_元.Name = "Txt分類名05_元"
        Me.Txt分類名05_元.ReadOnly = True
        Me.Txt分類名05_元.Size = New System.Drawing.Size(263, 19)
        Me.Txt分類名05_元.TabIndex = 117
        Me.Txt分類名05_元.TabStop = False
        Me.Txt分類名05_元.Text = "Txt分類名05_元"
        '
        'Txt分類名04_元
        '
        Me.Txt分類名04_元.BackColor = System.Drawing.Color.White
        Me.Txt分類名04_元.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt分類名04_元.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt分類名04_元.ForeColor = System.Drawing.Color.Black
        Me.Txt分類名04_元.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt分類名04_元.Location = New System.Drawing.Point(73, 109)
        Me.Txt分類名04_元.Name = "Txt分類名04_元"
        Me.Txt分類名04_元.ReadOnly = True
        Me.Txt分類名04_元.Size = New System.Drawing.Size(263, 19)
        Me.Txt分類名04_元.TabIndex = 116
        Me.Txt分類名04_元.TabStop = False
        Me.Txt分類名04_元.Text = "Txt分類名04_元"
        '
        'Txt分類名03_元
        '
        Me.Txt分類名03_元.BackColor = System.Drawing.Color.White
        Me.Txt分類名03_元.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt分類名03_元.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt分類名03_元.ForeColor = System.Drawing.Color.Black
        Me.Txt分類名03_元.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt分類名03_元.Location = New System.Drawing.Point(73, 83)
        Me.Txt分類名03_元.Name = "Txt分類名03_元"
        Me.Txt分類名03_元.ReadOnly = True
        Me.Txt分類名03_元.Size = New System.Drawing.Size(263, 19)
        Me.Txt分類名03_元.TabIndex = 115
        Me.Txt分類名03_元.TabStop = False
        Me.Txt分類名03_元.Text = "Txt分類名03_元"
        '
        'Txt分類名02_元
        '
        Me.Txt分類名02_元.BackColor = System.Drawing.Color.White
        Me.Txt分類名02_元.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt分類名02_元.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt分類名02_元.ForeColor = System.Drawing.Color.Black
        Me.Txt分類名02_元.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt分類名02_元.Location = New System.Drawing.Point(73, 57)
        Me.Txt分類名02_元.Name = "Txt分類名02_元"
        Me.Txt分類名02_元.ReadOnly = True
        Me.Txt分類名02_元.Size = New System.Drawing.Size(263, 19)
        Me.Txt分類名02_元.TabIndex = 114
        Me.Txt分類名02_元.TabStop = False
        Me.Txt分類名02_元.Text = "Txt分類名02_元"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.B_登録)
        Me.Panel2.Controls.Add(Me.B_クリアー内容_新)
        Me.Panel2.Controls.Add(Me.Cmb分類名05_新)
        Me.Panel2.Controls.Add(Me.Cmb分類名04_新)
        Me.Panel2.Controls.Add(Me.Cmb分類名03_新)
        Me.Panel2.Controls.Add(Me.Cmb分類名02_新)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Txt備考_新)
        Me.Panel2.Controls.Add(Me.Cmb分類名01_新)
        Me.Panel2.Controls.Add(Me.Cmbデータ種類_新)
        Me.Panel2.Controls.Add(Me.B_分類01選択)
        Me.Panel2.Controls.Add(Me.B_分類02選択)
        Me.Panel2.Controls.Add(Me.B_分類03選択)
        Me.Panel2.Controls.Add(Me.B_分類04選択)
        Me.Panel2.Controls.Add(Me.B_分類05選択)
        Me.Panel2.Controls.Add(Me.B_データ種類選択)
        Me.Panel2.Location = New System.Drawing.Point(408, 50)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(352, 320)
        Me.Panel2.TabIndex = 187
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 250)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(336, 27)
        Me.Label2.TabIndex = 197
        Me.Label2.Text = "※備考をブランクにする場合は、スペース文字を入力して下さい。"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(-2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(353, 27)
        Me.Label10.TabIndex = 196
        Me.Label10.Text = "変換後"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_登録
        '
        Me.B_登録.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_登録.ForeColor = System.Drawing.Color.Blue
        Me.B_登録.Location = New System.Drawing.Point(225, 278)
        Me.B_登録.Name = "B_登録"
        Me.B_登録.Size = New System.Drawing.Size(110, 32)
        Me.B_登録.TabIndex = 112
        Me.B_登録.TabStop = False
        Me.B_登録.Text = "一括変更"
        Me.B_登録.UseVisualStyleBackColor = True
        '
        'B_クリアー内容_新
        '
        Me.B_クリアー内容_新.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_クリアー内容_新.ForeColor = System.Drawing.Color.Black
        Me.B_クリアー内容_新.Location = New System.Drawing.Point(4, 278)
        Me.B_クリアー内容_新.Name = "B_クリアー内容_新"
        Me.B_クリアー内容_新.Size = New System.Drawing.Size(78, 32)
        Me.B_クリアー内容_新.TabIndex = 111
        Me.B_クリアー内容_新.TabStop = False
        Me.B_クリアー内容_新.Text = "クリアー"
        Me.B_クリアー内容_新.UseVisualStyleBackColor = True
        '
        'Cmb分類名05_新
        '
        Me.Cmb分類名05_新.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名05_新.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名05_新.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名05_新.Location = New System.Drawing.Point(77, 135)
        Me.Cmb分類名05_新.MaxDropDownItems = 30
        Me.Cmb分類名05_新.Name = "Cmb分類名05_新"
        Me.Cmb分類名05_新.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名05_新.TabIndex = 102
        Me.Cmb分類名05_新.Text = "Cmb分類名05"
        '
        'Cmb分類名04_新
        '
        Me.Cmb分類名04_新.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名04_新.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名04_新.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名04_新.Location = New System.Drawing.Point(77, 109)
        Me.Cmb分類名04_新.MaxDropDownItems = 30
        Me.Cmb分類名04_新.Name = "Cmb分類名04_新"
        Me.Cmb分類名04_新.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名04_新.TabIndex = 100
        Me.Cmb分類名04_新.Text = "Cmb分類名04"
        '
        'Cmb分類名03_新
        '
        Me.Cmb分類名03_新.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名03_新.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名03_新.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名03_新.Location = New System.Drawing.Point(77, 83)
        Me.Cmb分類名03_新.MaxDropDownItems = 30
        Me.Cmb分類名03_新.Name = "Cmb分類名03_新"
        Me.Cmb分類名03_新.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名03_新.TabIndex = 98
        Me.Cmb分類名03_新.Text = "Cmb分類名03"
        '
        'Cmb分類名02_新
        '
        Me.Cmb分類名02_新.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名02_新.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名02_新.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名02_新.Location = New System.Drawing.Point(77, 57)
        Me.Cmb分類名02_新.MaxDropDownItems = 30
        Me.Cmb分類名02_新.Name = "Cmb分類名02_新"
        Me.Cmb分類名02_新.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名02_新.TabIndex = 96
        Me.Cmb分類名02_新.Text = "Cmb分類名02"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(2, 190)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 54)
        Me.Label7.TabIndex = 82
        Me.Label7.Text = "備考"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt備考_新
        '
        Me.Txt備考_新.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt備考_新.ForeColor = System.Drawing.Color.Black
        Me.Txt備考_新.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt備考_新.Location = New System.Drawing.Point(77, 190)
        Me.Txt備考_新.Multiline = True
        Me.Txt備考_新.Name = "Txt備考_新"
        Me.Txt備考_新.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt備考_新.Size = New System.Drawing.Size(263, 54)
        Me.Txt備考_新.TabIndex = 70
        Me.Txt備考_新.Text = "Txt備考"
        '
        'Cmb分類名01_新
        '
        Me.Cmb分類名01_新.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名01_新.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名01_新.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名01_新.Location = New System.Drawing.Point(77, 31)
        Me.Cmb分類名01_新.MaxDropDownItems = 30
        Me.Cmb分類名01_新.Name = "Cmb分類名01_新"
        Me.Cmb分類名01_新.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名01_新.TabIndex = 64
        Me.Cmb分類名01_新.Text = "Cmb分類名01"
        '
        'Cmbデータ種類_新
        '
        Me.Cmbデータ種類_新.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmbデータ種類_新.ForeColor = System.Drawing.Color.Black
        Me.Cmbデータ種類_新.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmbデータ種類_新.Location = New System.Drawing.Point(77, 161)
        Me.Cmbデータ種類_新.MaxDropDownItems = 30
        Me.Cmbデータ種類_新.Name = "Cmbデータ種類_新"
        Me.Cmbデータ種類_新.Size = New System.Drawing.Size(263, 20)
        Me.Cmbデータ種類_新.TabIndex = 65
        Me.Cmbデータ種類_新.Text = "Cmbデータ種類"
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
        'B_データ種類選択
        '
        Me.B_データ種類選択.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_データ種類選択.ForeColor = System.Drawing.Color.Black
        Me.B_データ種類選択.Location = New System.Drawing.Point(2, 161)
        Me.B_データ種類選択.Name = "B_データ種類選択"
        Me.B_データ種類選択.Size = New System.Drawing.Size(72, 24)
        Me.B_データ種類選択.TabIndex = 217
        Me.B_データ種類選択.TabStop = False
        Me.B_データ種類選択.Text = "データ種類"
        Me.B_データ種類選択.UseVisualStyleBackColor = True
        '
        'Pic分類名01
        '
        Me.Pic分類名01.Image = CType(resources.GetObject("Pic分類名01.Image"), System.Drawing.Image)
        Me.Pic分類名01.Location = New System.Drawing.Point(364, 82)
        Me.Pic分類名01.Name = "Pic分類名01"
        Me.Pic分類名01.Size = New System.Drawing.Size(37, 20)
        Me.Pic分類名01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic分類名01.TabIndex = 188
        Me.Pic分類名01.TabStop = False
        Me.Pic分類名01.Visible = False
        '
        'Pic備考
        '
        Me.Pic備考.Image = CType(resources.GetObject("Pic備考.Image"), System.Drawing.Image)
        Me.Pic備考.Location = New System.Drawing.Point(364, 257)
        Me.Pic備考.Name = "Pic備考"
        Me.Pic備考.Size = New System.Drawing.Size(37, 20)
        Me.Pic備考.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic備考.TabIndex = 189
        Me.Pic備考.TabStop = False
        Me.Pic備考.Visible = False
        '
        'Picデータ種類
        '
        Me.Picデータ種類.Image = CType(resources.GetObject("Picデータ種類.Image"), System.Drawing.Image)
        Me.Picデータ種類.Location = New System.Drawing.Point(364, 215)
        Me.Picデータ種類.Name = "Picデータ種類"
        Me.Picデータ種類.Size = New System.Drawing.Size(37, 20)
        Me.Picデータ種類.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Picデータ種類.TabIndex = 190
        Me.Picデータ種類.TabStop = False
        Me.Picデータ種類.Visible = False
        '
        'Pic分類名05
        '
        Me.Pic分類名05.Image = CType(resources.GetObject("Pic分類名05.Image"), System.Drawing.Image)
        Me.Pic分類名05.Location = New System.Drawing.Point(364, 187)
        Me.Pic分類名05.Name = "Pic分類名05"
        Me.Pic分類名05.Size = New System.Drawing.Size(37, 20)
        Me.Pic分類名05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic分類名05.TabIndex = 191
        Me.Pic分類名05.TabStop = False
        Me.Pic分類名05.Visible = False
        '
        'Pic分類名04
        '
        Me.Pic分類名04.Image = CType(resources.GetObject("Pic分類名04.Image"), System.Drawing.Image)
        Me.Pic分類名04.Location = New System.Drawing.Point(364, 161)
        Me.Pic分類名04.Name = "Pic分類名04"
        Me.Pic分類名04.Size = New System.Drawing.Size(37, 20)
        Me.Pic分類名04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic分類名04.TabIndex = 192
        Me.Pic分類名04.TabStop = False
        Me.Pic分類名04.Visible = False
        '
        'Pic分類名03
        '
        Me.Pic分類名03.Image = CType(resources.GetObject("Pic分類名03.Image"), System.Drawing.Image)
        Me.Pic分類名03.Location = New System.Drawing.Point(364, 135)
        Me.Pic分類名03.Name = "Pic分類名03"
        Me.Pic分類名03.Size = New System.Drawing.Size(37, 20)
        Me.Pic分類名03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic分類名03.TabIndex = 193
        Me.Pic分類名03.TabStop = False
        Me.Pic分類名03.Visible = False
        '
        'Pic分類名02
        '
        Me.Pic分類名02.Image = CType(resources.GetObject("Pic分類名02.Image"), System.Drawing.Image)
        Me.Pic分類名02.Location = New System.Drawing.Point(364, 109)
        Me.Pic分類名02.Name = "Pic分類名02"
        Me.Pic分類名02.Size = New System.Drawing.Size(37, 20)
        Me.Pic分類名02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic分類名02.TabIndex = 194
        Me.Pic分類名02.TabStop = False
        Me.Pic分類名02.Visible = False
        '
        'Chk操作順連続表示
        '
        Me.Chk操作順連続表示.ForeColor = System.Drawing.Color.Black
        Me.Chk操作順連続表示.Location = New System.Drawing.Point(522, 16)
        Me.Chk操作順連続表示.Name = "Chk操作順連続表示"
        Me.Chk操作順連続表示.Size = New System.Drawing.Size(117, 29)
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
        Me.lblヘルプ10.Location = New System.Drawing.Point(283, 12)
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
        Me.lblヘルプ09.Location = New System.Drawing.Point(283, 12)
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
        Me.lblヘルプ08.Location = New System.Drawing.Point(283, 12)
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
        Me.lblヘルプ07.Location = New System.Drawing.Point(283, 12)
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
        Me.lblヘルプ06.Location = New System.Drawing.Point(283, 12)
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
        Me.lblヘルプ05.Location = New System.Drawing.Point(283, 12)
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
        Me.lblヘルプ04.Location = New System.Drawing.Point(283, 12)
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
        Me.lblヘルプ03.Location = New System.Drawing.Point(283, 12)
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
        Me.lblヘルプ02.Location = New System.Drawing.Point(283, 12)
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
        Me.lblヘルプ01.Location = New System.Drawing.Point(283, 12)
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
        'F_分類_データ種類_備考一括変更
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
        Me.Controls.Add(Me.Pic分類名02)
        Me.Controls.Add(Me.Pic分類名03)
        Me.Controls.Add(Me.Pic分類名04)
        Me.Controls.Add(Me.Pic分類名05)
        Me.Controls.Add(Me.Picデータ種類)
        Me.Controls.Add(Me.Pic備考)
        Me.Controls.Add(Me.Pic分類名01)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.B_説明)
        Me.Controls.Add(Me.B_終了)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_分類_データ種類_備考一括変更"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "分類・データ種類・備考一括変更"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.Pic分類名01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic備考, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picデータ種類, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic分類名05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic分類名04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic分類名03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic分類名02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents B_終了 As System.Windows.Forms.Button
    Friend WithEvents B_説明 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl分類名05 As System.Windows.Forms.Label
    Friend WithEvents lbl分類名04 As System.Windows.Forms.Label
    Friend WithEvents lbl分類名03 As System.Windows.Forms.Label
    Friend WithEvents lbl分類名02 As System.Windows.Forms.Label
    Friend WithEvents lblデータ種類 As System.Windows.Forms.Label
    Friend WithEvents lbl分類名01 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents B_クリアー内容_新 As System.Windows.Forms.Button
    Friend WithEvents Cmb分類名05_新 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb分類名04_新 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb分類名03_新 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb分類名02_新 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt備考_新 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb分類名01_新 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmbデータ種類_新 As System.Windows.Forms.ComboBox
    Friend WithEvents B_登録 As System.Windows.Forms.Button
    Friend WithEvents Pic分類名01 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic備考 As System.Windows.Forms.PictureBox
    Friend WithEvents Picデータ種類 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic分類名05 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic分類名04 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic分類名03 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic分類名02 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt分類名01_元 As System.Windows.Forms.TextBox
    Friend WithEvents Txtデータ種類_元 As System.Windows.Forms.TextBox
    Friend WithEvents Txt分類名05_元 As System.Windows.Forms.TextBox
    Friend WithEvents Txt分類名04_元 As System.Windows.Forms.TextBox
    Friend WithEvents Txt分類名03_元 As System.Windows.Forms.TextBox
    Friend WithEvents Txt分類名02_元 As System.Windows.Forms.TextBox
    Friend WithEvents B_分類01選択 As System.Windows.Forms.Button
    Friend WithEvents B_分類02選択 As System.Windows.Forms.Button
    Friend WithEvents B_分類03選択 As System.Windows.Forms.Button
    Friend WithEvents B_分類04選択 As System.Windows.Forms.Button
    Friend WithEvents B_分類05選択 As System.Windows.Forms.Button
    Friend WithEvents B_データ種類選択 As System.Windows.Forms.Button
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

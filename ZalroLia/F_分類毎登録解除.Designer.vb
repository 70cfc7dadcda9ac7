<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_分類毎登録解除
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_分類毎登録解除))
        Me.B_終了 = New System.Windows.Forms.Button
        Me.B_説明 = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Txt分類名01 = New System.Windows.Forms.TextBox
        Me.Txt分類名05 = New System.Windows.Forms.TextBox
        Me.Txt分類名04 = New System.Windows.Forms.TextBox
        Me.Txt分類名03 = New System.Windows.Forms.TextBox
        Me.Txt分類名02 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.B_登録 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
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
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'B_終了
        '
        Me.B_終了.BackColor = System.Drawing.Color.White
        Me.B_終了.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_終了.ForeColor = System.Drawing.Color.Black
        Me.B_終了.Location = New System.Drawing.Point(426, 8)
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
        Me.B_説明.Location = New System.Drawing.Point(361, 8)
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
        Me.Panel2.Controls.Add(Me.Txt分類名01)
        Me.Panel2.Controls.Add(Me.Txt分類名05)
        Me.Panel2.Controls.Add(Me.Txt分類名04)
        Me.Panel2.Controls.Add(Me.Txt分類名03)
        Me.Panel2.Controls.Add(Me.Txt分類名02)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.B_登録)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Location = New System.Drawing.Point(9, 46)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(473, 332)
        Me.Panel2.TabIndex = 187
        '
        'Txt分類名01
        '
        Me.Txt分類名01.BackColor = System.Drawing.Color.White
        Me.Txt分類名01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt分類名01.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt分類名01.ForeColor = System.Drawing.Color.Black
        Me.Txt分類名01.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt分類名01.Location = New System.Drawing.Point(73, 32)
        Me.Txt分類名01.Name = "Txt分類名01"
        Me.Txt分類名01.ReadOnly = True
        Me.Txt分類名01.Size = New System.Drawing.Size(395, 19)
        Me.Txt分類名01.TabIndex = 201
        Me.Txt分類名01.TabStop = False
        Me.Txt分類名01.Text = "Txt分類名01"
        '
        'Txt分類名05
        '
        Me.Txt分類名05.BackColor = System.Drawing.Color.White
        Me.Txt分類名05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt分類名05.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt分類名05.ForeColor = System.Drawing.Color.Black
        Me.Txt分類名05.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt分類名05.Location = New System.Drawing.Point(73, 136)
        Me.Txt分類名05.Name = "Txt分類名05"
        Me.Txt分類名05.ReadOnly = True
        Me.Txt分類名05.Size = New System.Drawing.Size(395, 19)
        Me.Txt分類名05.TabIndex = 200
        Me.Txt分類名05.TabStop = False
        Me.Txt分類名05.Text = "Txt分類名05"
        '
        'Txt分類名04
        '
        Me.Txt分類名04.BackColor = System.Drawing.Color.White
        Me.Txt分類名04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt分類名04.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt分類名04.ForeColor = System.Drawing.Color.Black
        Me.Txt分類名04.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt分類名04.Location = New System.Drawing.Point(73, 110)
        Me.Txt分類名04.Name = "Txt分類名04"
        Me.Txt分類名04.ReadOnly = True
        Me.Txt分類名04.Size = New System.Drawing.Size(395, 19)
        Me.Txt分類名04.TabIndex = 199
        Me.Txt分類名04.TabStop = False
        Me.Txt分類名04.Text = "Txt分類名04"
        '
        'Txt分類名03
        '
        Me.Txt分類名03.BackColor = System.Drawing.Color.White
        Me.Txt分類名03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt分類名03.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt分類名03.ForeColor = System.Drawing.Color.Black
        Me.Txt分類名03.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt分類名03.Location = New System.Drawing.Point(73, 84)
        Me.Txt分類名03.Name = "Txt分類名03"
        Me.Txt分類名03.ReadOnly = True
        Me.Txt分類名03.Size = New System.Drawing.Size(395, 19)
        Me.Txt分類名03.TabIndex = 198
        Me.Txt分類名03.TabStop = False
        Me.Txt分類名03.Text = "Txt分類名03"
        '
        'Txt分類名02
        '
        Me.Txt分類名02.BackColor = System.Drawing.Color.White
        Me.Txt分類名02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt分類名02.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt分類名02.ForeColor = System.Drawing.Color.Black
        Me.Txt分類名02.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt分類名02.Location = New System.Drawing.Point(73, 58)
        Me.Txt分類名02.Name = "Txt分類名02"
        Me.Txt分類名02.ReadOnly = True
        Me.Txt分類名02.Size = New System.Drawing.Size(395, 19)
        Me.Txt分類名02.TabIndex = 197
        Me.Txt分類名02.TabStop = False
        Me.Txt分類名02.Text = "Txt分類名02"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(-2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(474, 27)
        Me.Label10.TabIndex = 196
        Me.Label10.Text = "登録解除対象"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_登録
        '
        Me.B_登録.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_登録.ForeColor = System.Drawing.Color.Blue
        Me.B_登録.Location = New System.Drawing.Point(349, 290)
        Me.B_登録.Name = "B_登録"
        Me.B_登録.Size = New System.Drawing.Size(117, 32)
        Me.B_登録.TabIndex = 112
        Me.B_登録.TabStop = False
        Me.B_登録.Text = "一括登録解除"
        Me.B_登録.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(2, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 19)
        Me.Label1.TabIndex = 103
        Me.Label1.Text = "分類名05"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(2, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 19)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = "分類名04"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(2, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 19)
        Me.Label5.TabIndex = 99
        Me.Label5.Text = "分類名03"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(2, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 19)
        Me.Label6.TabIndex = 97
        Me.Label6.Text = "分類名02"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(2, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 19)
        Me.Label9.TabIndex = 75
        Me.Label9.Text = "分類名01"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk操作順連続表示
        '
        Me.Chk操作順連続表示.ForeColor = System.Drawing.Color.Black
        Me.Chk操作順連続表示.Location = New System.Drawing.Point(247, 11)
        Me.Chk操作順連続表示.Name = "Chk操作順連続表示"
        Me.Chk操作順連続表示.Size = New System.Drawing.Size(108, 29)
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
        Me.lblヘルプ10.Location = New System.Drawing.Point(37, 8)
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
        Me.lblヘルプ09.Location = New System.Drawing.Point(37, 8)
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
        Me.lblヘルプ08.Location = New System.Drawing.Point(37, 8)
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
        Me.lblヘルプ07.Location = New System.Drawing.Point(37, 8)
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
        Me.lblヘルプ06.Location = New System.Drawing.Point(37, 8)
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
        Me.lblヘルプ05.Location = New System.Drawing.Point(37, 8)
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
        Me.lblヘルプ04.Location = New System.Drawing.Point(37, 8)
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
        Me.lblヘルプ03.Location = New System.Drawing.Point(37, 8)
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
        Me.lblヘルプ02.Location = New System.Drawing.Point(37, 8)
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
        Me.lblヘルプ01.Location = New System.Drawing.Point(37, 8)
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
        'F_分類毎登録解除
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(494, 390)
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
        Me.Name = "F_分類毎登録解除"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "分類毎登録解除"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents B_終了 As System.Windows.Forms.Button
    Friend WithEvents B_説明 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents B_登録 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Txt分類名01 As System.Windows.Forms.TextBox
    Friend WithEvents Txt分類名05 As System.Windows.Forms.TextBox
    Friend WithEvents Txt分類名04 As System.Windows.Forms.TextBox
    Friend WithEvents Txt分類名03 As System.Windows.Forms.TextBox
    Friend WithEvents Txt分類名02 As System.Windows.Forms.TextBox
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

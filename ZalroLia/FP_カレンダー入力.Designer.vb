<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FP_カレンダー入力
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.借主種類_TextBox = New System.Windows.Forms.TextBox()
        Me.B_6_06 = New System.Windows.Forms.RadioButton()
        Me.B_6_05 = New System.Windows.Forms.RadioButton()
        Me.B_6_04 = New System.Windows.Forms.RadioButton()
        Me.B_6_03 = New System.Windows.Forms.RadioButton()
        Me.B_5_06 = New System.Windows.Forms.RadioButton()
        Me.B_5_05 = New System.Windows.Forms.RadioButton()
        Me.B_5_04 = New System.Windows.Forms.RadioButton()
        Me.B_5_03 = New System.Windows.Forms.RadioButton()
        Me.B_6_01 = New System.Windows.Forms.RadioButton()
        Me.B_4_07 = New System.Windows.Forms.RadioButton()
        Me.B_4_06 = New System.Windows.Forms.RadioButton()
        Me.B_4_05 = New System.Windows.Forms.RadioButton()
        Me.B_5_01 = New System.Windows.Forms.RadioButton()
        Me.B_3_07 = New System.Windows.Forms.RadioButton()
        Me.B_3_06 = New System.Windows.Forms.RadioButton()
        Me.B_3_05 = New System.Windows.Forms.RadioButton()
        Me.B_4_03 = New System.Windows.Forms.RadioButton()
        Me.B_4_02 = New System.Windows.Forms.RadioButton()
        Me.B_4_01 = New System.Windows.Forms.RadioButton()
        Me.B_2_07 = New System.Windows.Forms.RadioButton()
        Me.B_3_03 = New System.Windows.Forms.RadioButton()
        Me.B_3_02 = New System.Windows.Forms.RadioButton()
        Me.B_3_01 = New System.Windows.Forms.RadioButton()
        Me.B_1_07 = New System.Windows.Forms.RadioButton()
        Me.B_2_05 = New System.Windows.Forms.RadioButton()
        Me.B_2_04 = New System.Windows.Forms.RadioButton()
        Me.B_2_03 = New System.Windows.Forms.RadioButton()
        Me.B_2_02 = New System.Windows.Forms.RadioButton()
        Me.B_1_05 = New System.Windows.Forms.RadioButton()
        Me.B_1_04 = New System.Windows.Forms.RadioButton()
        Me.B_1_03 = New System.Windows.Forms.RadioButton()
        Me.B_1_02 = New System.Windows.Forms.RadioButton()
        Me.B_6_07 = New System.Windows.Forms.RadioButton()
        Me.B_6_02 = New System.Windows.Forms.RadioButton()
        Me.B_5_07 = New System.Windows.Forms.RadioButton()
        Me.B_5_02 = New System.Windows.Forms.RadioButton()
        Me.B_4_04 = New System.Windows.Forms.RadioButton()
        Me.B_3_04 = New System.Windows.Forms.RadioButton()
        Me.B_2_06 = New System.Windows.Forms.RadioButton()
        Me.B_1_06 = New System.Windows.Forms.RadioButton()
        Me.B_2_01 = New System.Windows.Forms.RadioButton()
        Me.B_1_01 = New System.Windows.Forms.RadioButton()
        Me.B_クリアー = New System.Windows.Forms.Button()
        Me.B_キャンセル = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.月_ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.日付表示_Label = New System.Windows.Forms.Label()
        Me.年_ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_後 = New System.Windows.Forms.Button()
        Me.B_前 = New System.Windows.Forms.Button()
        Me.B_後年 = New System.Windows.Forms.Button()
        Me.B_前年 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.借主種類_TextBox)
        Me.GroupBox1.Controls.Add(Me.B_6_06)
        Me.GroupBox1.Controls.Add(Me.B_6_05)
        Me.GroupBox1.Controls.Add(Me.B_6_04)
        Me.GroupBox1.Controls.Add(Me.B_6_03)
        Me.GroupBox1.Controls.Add(Me.B_5_06)
        Me.GroupBox1.Controls.Add(Me.B_5_05)
        Me.GroupBox1.Controls.Add(Me.B_5_04)
        Me.GroupBox1.Controls.Add(Me.B_5_03)
        Me.GroupBox1.Controls.Add(Me.B_6_01)
        Me.GroupBox1.Controls.Add(Me.B_4_07)
        Me.GroupBox1.Controls.Add(Me.B_4_06)
        Me.GroupBox1.Controls.Add(Me.B_4_05)
        Me.GroupBox1.Controls.Add(Me.B_5_01)
        Me.GroupBox1.Controls.Add(Me.B_3_07)
        Me.GroupBox1.Controls.Add(Me.B_3_06)
        Me.GroupBox1.Controls.Add(Me.B_3_05)
        Me.GroupBox1.Controls.Add(Me.B_4_03)
        Me.GroupBox1.Controls.Add(Me.B_4_02)
        Me.GroupBox1.Controls.Add(Me.B_4_01)
        Me.GroupBox1.Controls.Add(Me.B_2_07)
        Me.GroupBox1.Controls.Add(Me.B_3_03)
        Me.GroupBox1.Controls.Add(Me.B_3_02)
        Me.GroupBox1.Controls.Add(Me.B_3_01)
        Me.GroupBox1.Controls.Add(Me.B_1_07)
        Me.GroupBox1.Controls.Add(Me.B_2_05)
        Me.GroupBox1.Controls.Add(Me.B_2_04)
        Me.GroupBox1.Controls.Add(Me.B_2_03)
        Me.GroupBox1.Controls.Add(Me.B_2_02)
        Me.GroupBox1.Controls.Add(Me.B_1_05)
        Me.GroupBox1.Controls.Add(Me.B_1_04)
        Me.GroupBox1.Controls.Add(Me.B_1_03)
        Me.GroupBox1.Controls.Add(Me.B_1_02)
        Me.GroupBox1.Controls.Add(Me.B_6_07)
        Me.GroupBox1.Controls.Add(Me.B_6_02)
        Me.GroupBox1.Controls.Add(Me.B_5_07)
        Me.GroupBox1.Controls.Add(Me.B_5_02)
        Me.GroupBox1.Controls.Add(Me.B_4_04)
        Me.GroupBox1.Controls.Add(Me.B_3_04)
        Me.GroupBox1.Controls.Add(Me.B_2_06)
        Me.GroupBox1.Controls.Add(Me.B_1_06)
        Me.GroupBox1.Controls.Add(Me.B_2_01)
        Me.GroupBox1.Controls.Add(Me.B_1_01)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(10, 61)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(226, 189)
        Me.GroupBox1.TabIndex = 138
        Me.GroupBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(193, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label10.Size = New System.Drawing.Size(31, 22)
        Me.Label10.TabIndex = 132
        Me.Label10.Text = "土"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(162, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label9.Size = New System.Drawing.Size(31, 22)
        Me.Label9.TabIndex = 131
        Me.Label9.Text = "金"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(131, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label8.Size = New System.Drawing.Size(31, 22)
        Me.Label8.TabIndex = 130
        Me.Label8.Text = "木"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(100, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label7.Size = New System.Drawing.Size(31, 22)
        Me.Label7.TabIndex = 129
        Me.Label7.Text = "水"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(69, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label6.Size = New System.Drawing.Size(31, 22)
        Me.Label6.TabIndex = 128
        Me.Label6.Text = "火"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(38, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label5.Size = New System.Drawing.Size(31, 22)
        Me.Label5.TabIndex = 127
        Me.Label5.Text = "月"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(6, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label4.Size = New System.Drawing.Size(31, 22)
        Me.Label4.TabIndex = 126
        Me.Label4.Text = "日"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '借主種類_TextBox
        '
        Me.借主種類_TextBox.BackColor = System.Drawing.Color.White
        Me.借主種類_TextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.借主種類_TextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.借主種類_TextBox.ForeColor = System.Drawing.Color.Black
        Me.借主種類_TextBox.Location = New System.Drawing.Point(736, -21)
        Me.借主種類_TextBox.Name = "借主種類_TextBox"
        Me.借主種類_TextBox.ReadOnly = True
        Me.借主種類_TextBox.Size = New System.Drawing.Size(90, 15)
        Me.借主種類_TextBox.TabIndex = 96
        Me.借主種類_TextBox.TabStop = False
        Me.借主種類_TextBox.Text = "借主種類"
        '
        'B_6_06
        '
        Me.B_6_06.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_6_06.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_6_06.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_6_06.ForeColor = System.Drawing.Color.Black
        Me.B_6_06.Location = New System.Drawing.Point(162, 162)
        Me.B_6_06.Name = "B_6_06"
        Me.B_6_06.Size = New System.Drawing.Size(31, 23)
        Me.B_6_06.TabIndex = 105
        Me.B_6_06.Text = "00"
        Me.B_6_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_6_06.UseVisualStyleBackColor = True
        '
        'B_6_05
        '
        Me.B_6_05.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_6_05.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_6_05.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_6_05.ForeColor = System.Drawing.Color.Black
        Me.B_6_05.Location = New System.Drawing.Point(131, 162)
        Me.B_6_05.Name = "B_6_05"
        Me.B_6_05.Size = New System.Drawing.Size(31, 23)
        Me.B_6_05.TabIndex = 104
        Me.B_6_05.Text = "00"
        Me.B_6_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_6_05.UseVisualStyleBackColor = True
        '
        'B_6_04
        '
        Me.B_6_04.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_6_04.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_6_04.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_6_04.ForeColor = System.Drawing.Color.Black
        Me.B_6_04.Location = New System.Drawing.Point(100, 162)
        Me.B_6_04.Name = "B_6_04"
        Me.B_6_04.Size = New System.Drawing.Size(31, 23)
        Me.B_6_04.TabIndex = 103
        Me.B_6_04.Text = "00"
        Me.B_6_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_6_04.UseVisualStyleBackColor = True
        '
        'B_6_03
        '
        Me.B_6_03.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_6_03.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_6_03.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_6_03.ForeColor = System.Drawing.Color.Black
        Me.B_6_03.Location = New System.Drawing.Point(69, 162)
        Me.B_6_03.Name = "B_6_03"
        Me.B_6_03.Size = New System.Drawing.Size(31, 23)
        Me.B_6_03.TabIndex = 102
        Me.B_6_03.Text = "00"
        Me.B_6_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_6_03.UseVisualStyleBackColor = True
        '
        'B_5_06
        '
        Me.B_5_06.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_5_06.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_5_06.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_5_06.ForeColor = System.Drawing.Color.Black
        Me.B_5_06.Location = New System.Drawing.Point(162, 139)
        Me.B_5_06.Name = "B_5_06"
        Me.B_5_06.Size = New System.Drawing.Size(31, 23)
        Me.B_5_06.TabIndex = 97
        Me.B_5_06.Text = "00"
        Me.B_5_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_5_06.UseVisualStyleBackColor = True
        '
        'B_5_05
        '
        Me.B_5_05.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_5_05.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_5_05.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_5_05.ForeColor = System.Drawing.Color.Black
        Me.B_5_05.Location = New System.Drawing.Point(131, 139)
        Me.B_5_05.Name = "B_5_05"
        Me.B_5_05.Size = New System.Drawing.Size(31, 23)
        Me.B_5_05.TabIndex = 96
        Me.B_5_05.Text = "00"
        Me.B_5_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_5_05.UseVisualStyleBackColor = True
        '
        'B_5_04
        '
        Me.B_5_04.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_5_04.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_5_04.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_5_04.ForeColor = System.Drawing.Color.Black
        Me.B_5_04.Location = New System.Drawing.Point(100, 139)
        Me.B_5_04.Name = "B_5_04"
        Me.B_5_04.Size = New System.Drawing.Size(31, 23)
        Me.B_5_04.TabIndex = 95
        Me.B_5_04.Text = "00"
        Me.B_5_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_5_04.UseVisualStyleBackColor = True
        '
        'B_5_03
        '
        Me.B_5_03.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_5_03.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_5_03.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_5_03.ForeColor = System.Drawing.Color.Black
        Me.B_5_03.Location = New System.Drawing.Point(69, 139)
        Me.B_5_03.Name = "B_5_03"
        Me.B_5_03.Size = New System.Drawing.Size(31, 23)
        Me.B_5_03.TabIndex = 94
        Me.B_5_03.Text = "00"
        Me.B_5_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_5_03.UseVisualStyleBackColor = True
        '
        'B_6_01
        '
        Me.B_6_01.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_6_01.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_6_01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_6_01.ForeColor = System.Drawing.Color.Red
        Me.B_6_01.Location = New System.Drawing.Point(6, 162)
        Me.B_6_01.Name = "B_6_01"
        Me.B_6_01.Size = New System.Drawing.Size(31, 23)
        Me.B_6_01.TabIndex = 93
        Me.B_6_01.Text = "00"
        Me.B_6_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_6_01.UseVisualStyleBackColor = True
        '
        'B_4_07
        '
        Me.B_4_07.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_4_07.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_4_07.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_4_07.ForeColor = System.Drawing.Color.Blue
        Me.B_4_07.Location = New System.Drawing.Point(193, 116)
        Me.B_4_07.Name = "B_4_07"
        Me.B_4_07.Size = New System.Drawing.Size(31, 23)
        Me.B_4_07.TabIndex = 92
        Me.B_4_07.Text = "00"
        Me.B_4_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_4_07.UseVisualStyleBackColor = True
        '
        'B_4_06
        '
        Me.B_4_06.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_4_06.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_4_06.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_4_06.ForeColor = System.Drawing.Color.Black
        Me.B_4_06.Location = New System.Drawing.Point(162, 116)
        Me.B_4_06.Name = "B_4_06"
        Me.B_4_06.Size = New System.Drawing.Size(31, 23)
        Me.B_4_06.TabIndex = 91
        Me.B_4_06.Text = "00"
        Me.B_4_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_4_06.UseVisualStyleBackColor = True
        '
        'B_4_05
        '
        Me.B_4_05.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_4_05.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_4_05.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_4_05.ForeColor = System.Drawing.Color.Black
        Me.B_4_05.Location = New System.Drawing.Point(131, 116)
        Me.B_4_05.Name = "B_4_05"
        Me.B_4_05.Size = New System.Drawing.Size(31, 23)
        Me.B_4_05.TabIndex = 90
        Me.B_4_05.Text = "00"
        Me.B_4_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_4_05.UseVisualStyleBackColor = True
        '
        'B_5_01
        '
        Me.B_5_01.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_5_01.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_5_01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_5_01.ForeColor = System.Drawing.Color.Red
        Me.B_5_01.Location = New System.Drawing.Point(6, 139)
        Me.B_5_01.Name = "B_5_01"
        Me.B_5_01.Size = New System.Drawing.Size(31, 23)
        Me.B_5_01.TabIndex = 89
        Me.B_5_01.Text = "00"
        Me.B_5_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_5_01.UseVisualStyleBackColor = True
        '
        'B_3_07
        '
        Me.B_3_07.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_3_07.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_3_07.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_3_07.ForeColor = System.Drawing.Color.Blue
        Me.B_3_07.Location = New System.Drawing.Point(193, 93)
        Me.B_3_07.Name = "B_3_07"
        Me.B_3_07.Size = New System.Drawing.Size(31, 23)
        Me.B_3_07.TabIndex = 88
        Me.B_3_07.Text = "00"
        Me.B_3_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_3_07.UseVisualStyleBackColor = True
        '
        'B_3_06
        '
        Me.B_3_06.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_3_06.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_3_06.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_3_06.ForeColor = System.Drawing.Color.Black
        Me.B_3_06.Location = New System.Drawing.Point(162, 93)
        Me.B_3_06.Name = "B_3_06"
        Me.B_3_06.Size = New System.Drawing.Size(31, 23)
        Me.B_3_06.TabIndex = 87
        Me.B_3_06.Text = "00"
        Me.B_3_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_3_06.UseVisualStyleBackColor = True
        '
        'B_3_05
        '
        Me.B_3_05.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_3_05.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_3_05.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_3_05.ForeColor = System.Drawing.Color.Black
        Me.B_3_05.Location = New System.Drawing.Point(131, 93)
        Me.B_3_05.Name = "B_3_05"
        Me.B_3_05.Size = New System.Drawing.Size(31, 23)
        Me.B_3_05.TabIndex = 86
        Me.B_3_05.Text = "00"
        Me.B_3_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_3_05.UseVisualStyleBackColor = True
        '
        'B_4_03
        '
        Me.B_4_03.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_4_03.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_4_03.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_4_03.ForeColor = System.Drawing.Color.Black
        Me.B_4_03.Location = New System.Drawing.Point(69, 116)
        Me.B_4_03.Name = "B_4_03"
        Me.B_4_03.Size = New System.Drawing.Size(31, 23)
        Me.B_4_03.TabIndex = 85
        Me.B_4_03.Text = "00"
        Me.B_4_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_4_03.UseVisualStyleBackColor = True
        '
        'B_4_02
        '
        Me.B_4_02.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_4_02.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_4_02.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_4_02.ForeColor = System.Drawing.Color.Black
        Me.B_4_02.Location = New System.Drawing.Point(38, 116)
        Me.B_4_02.Name = "B_4_02"
        Me.B_4_02.Size = New System.Drawing.Size(31, 23)
        Me.B_4_02.TabIndex = 84
        Me.B_4_02.Text = "00"
        Me.B_4_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_4_02.UseVisualStyleBackColor = True
        '
        'B_4_01
        '
        Me.B_4_01.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_4_01.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_4_01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_4_01.ForeColor = System.Drawing.Color.Red
        Me.B_4_01.Location = New System.Drawing.Point(6, 116)
        Me.B_4_01.Name = "B_4_01"
        Me.B_4_01.Size = New System.Drawing.Size(31, 23)
        Me.B_4_01.TabIndex = 83
        Me.B_4_01.Text = "00"
        Me.B_4_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_4_01.UseVisualStyleBackColor = True
        '
        'B_2_07
        '
        Me.B_2_07.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_2_07.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_2_07.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_2_07.ForeColor = System.Drawing.Color.Blue
        Me.B_2_07.Location = New System.Drawing.Point(193, 70)
        Me.B_2_07.Name = "B_2_07"
        Me.B_2_07.Size = New System.Drawing.Size(31, 23)
        Me.B_2_07.TabIndex = 82
        Me.B_2_07.Text = "00"
        Me.B_2_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_2_07.UseVisualStyleBackColor = True
        '
        'B_3_03
        '
        Me.B_3_03.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_3_03.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_3_03.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_3_03.ForeColor = System.Drawing.Color.Black
        Me.B_3_03.Location = New System.Drawing.Point(69, 93)
        Me.B_3_03.Name = "B_3_03"
        Me.B_3_03.Size = New System.Drawing.Size(31, 23)
        Me.B_3_03.TabIndex = 81
        Me.B_3_03.Text = "00"
        Me.B_3_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_3_03.UseVisualStyleBackColor = True
        '
        'B_3_02
        '
        Me.B_3_02.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_3_02.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_3_02.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_3_02.ForeColor = System.Drawing.Color.Black
        Me.B_3_02.Location = New System.Drawing.Point(38, 93)
        Me.B_3_02.Name = "B_3_02"
        Me.B_3_02.Size = New System.Drawing.Size(31, 23)
        Me.B_3_02.TabIndex = 80
        Me.B_3_02.Text = "00"
        Me.B_3_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_3_02.UseVisualStyleBackColor = True
        '
        'B_3_01
        '
        Me.B_3_01.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_3_01.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_3_01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_3_01.ForeColor = System.Drawing.Color.Red
        Me.B_3_01.Location = New System.Drawing.Point(6, 93)
        Me.B_3_01.Name = "B_3_01"
        Me.B_3_01.Size = New System.Drawing.Size(31, 23)
        Me.B_3_01.TabIndex = 79
        Me.B_3_01.Text = "00"
        Me.B_3_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_3_01.UseVisualStyleBackColor = True
        '
        'B_1_07
        '
        Me.B_1_07.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_1_07.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_1_07.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_1_07.ForeColor = System.Drawing.Color.Blue
        Me.B_1_07.Location = New System.Drawing.Point(193, 47)
        Me.B_1_07.Name = "B_1_07"
        Me.B_1_07.Size = New System.Drawing.Size(31, 23)
        Me.B_1_07.TabIndex = 78
        Me.B_1_07.Text = "00"
        Me.B_1_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_1_07.UseVisualStyleBackColor = True
        '
        'B_2_05
        '
        Me.B_2_05.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_2_05.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_2_05.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_2_05.ForeColor = System.Drawing.Color.Black
        Me.B_2_05.Location = New System.Drawing.Point(131, 70)
        Me.B_2_05.Name = "B_2_05"
        Me.B_2_05.Size = New System.Drawing.Size(31, 23)
        Me.B_2_05.TabIndex = 77
        Me.B_2_05.Text = "00"
        Me.B_2_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_2_05.UseVisualStyleBackColor = True
        '
        'B_2_04
        '
        Me.B_2_04.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_2_04.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_2_04.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_2_04.ForeColor = System.Drawing.Color.Black
        Me.B_2_04.Location = New System.Drawing.Point(100, 70)
        Me.B_2_04.Name = "B_2_04"
        Me.B_2_04.Size = New System.Drawing.Size(31, 23)
        Me.B_2_04.TabIndex = 76
        Me.B_2_04.Text = "00"
        Me.B_2_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_2_04.UseVisualStyleBackColor = True
        '
        'B_2_03
        '
        Me.B_2_03.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_2_03.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_2_03.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_2_03.ForeColor = System.Drawing.Color.Black
        Me.B_2_03.Location = New System.Drawing.Point(69, 70)
        Me.B_2_03.Name = "B_2_03"
        Me.B_2_03.Size = New System.Drawing.Size(31, 23)
        Me.B_2_03.TabIndex = 75
        Me.B_2_03.Text = "00"
        Me.B_2_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_2_03.UseVisualStyleBackColor = True
        '
        'B_2_02
        '
        Me.B_2_02.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_2_02.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_2_02.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_2_02.ForeColor = System.Drawing.Color.Black
        Me.B_2_02.Location = New System.Drawing.Point(38, 70)
        Me.B_2_02.Name = "B_2_02"
        Me.B_2_02.Size = New System.Drawing.Size(31, 23)
        Me.B_2_02.TabIndex = 74
        Me.B_2_02.Text = "00"
        Me.B_2_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_2_02.UseVisualStyleBackColor = True
        '
        'B_1_05
        '
        Me.B_1_05.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_1_05.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_1_05.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_1_05.ForeColor = System.Drawing.Color.Black
        Me.B_1_05.Location = New System.Drawing.Point(131, 47)
        Me.B_1_05.Name = "B_1_05"
        Me.B_1_05.Size = New System.Drawing.Size(31, 23)
        Me.B_1_05.TabIndex = 73
        Me.B_1_05.Text = "00"
        Me.B_1_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_1_05.UseVisualStyleBackColor = True
        '
        'B_1_04
        '
        Me.B_1_04.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_1_04.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_1_04.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_1_04.ForeColor = System.Drawing.Color.Black
        Me.B_1_04.Location = New System.Drawing.Point(100, 47)
        Me.B_1_04.Name = "B_1_04"
        Me.B_1_04.Size = New System.Drawing.Size(31, 23)
        Me.B_1_04.TabIndex = 72
        Me.B_1_04.Text = "00"
        Me.B_1_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_1_04.UseVisualStyleBackColor = True
        '
        'B_1_03
        '
        Me.B_1_03.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_1_03.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_1_03.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_1_03.ForeColor = System.Drawing.Color.Black
        Me.B_1_03.Location = New System.Drawing.Point(69, 47)
        Me.B_1_03.Name = "B_1_03"
        Me.B_1_03.Size = New System.Drawing.Size(31, 23)
        Me.B_1_03.TabIndex = 71
        Me.B_1_03.Text = "00"
        Me.B_1_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_1_03.UseVisualStyleBackColor = True
        '
        'B_1_02
        '
        Me.B_1_02.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_1_02.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_1_02.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_1_02.ForeColor = System.Drawing.Color.Black
        Me.B_1_02.Location = New System.Drawing.Point(38, 47)
        Me.B_1_02.Name = "B_1_02"
        Me.B_1_02.Size = New System.Drawing.Size(31, 23)
        Me.B_1_02.TabIndex = 70
        Me.B_1_02.Text = "00"
        Me.B_1_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_1_02.UseVisualStyleBackColor = True
        '
        'B_6_07
        '
        Me.B_6_07.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_6_07.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_6_07.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_6_07.ForeColor = System.Drawing.Color.Blue
        Me.B_6_07.Location = New System.Drawing.Point(193, 162)
        Me.B_6_07.Name = "B_6_07"
        Me.B_6_07.Size = New System.Drawing.Size(31, 23)
        Me.B_6_07.TabIndex = 61
        Me.B_6_07.Text = "00"
        Me.B_6_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_6_07.UseVisualStyleBackColor = True
        '
        'B_6_02
        '
        Me.B_6_02.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_6_02.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_6_02.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_6_02.ForeColor = System.Drawing.Color.Black
        Me.B_6_02.Location = New System.Drawing.Point(38, 162)
        Me.B_6_02.Name = "B_6_02"
        Me.B_6_02.Size = New System.Drawing.Size(31, 23)
        Me.B_6_02.TabIndex = 60
        Me.B_6_02.Text = "00"
        Me.B_6_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_6_02.UseVisualStyleBackColor = True
        '
        'B_5_07
        '
        Me.B_5_07.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_5_07.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_5_07.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_5_07.ForeColor = System.Drawing.Color.Blue
        Me.B_5_07.Location = New System.Drawing.Point(193, 139)
        Me.B_5_07.Name = "B_5_07"
        Me.B_5_07.Size = New System.Drawing.Size(31, 23)
        Me.B_5_07.TabIndex = 59
        Me.B_5_07.Text = "00"
        Me.B_5_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_5_07.UseVisualStyleBackColor = True
        '
        'B_5_02
        '
        Me.B_5_02.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_5_02.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_5_02.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_5_02.ForeColor = System.Drawing.Color.Black
        Me.B_5_02.Location = New System.Drawing.Point(38, 139)
        Me.B_5_02.Name = "B_5_02"
        Me.B_5_02.Size = New System.Drawing.Size(31, 23)
        Me.B_5_02.TabIndex = 58
        Me.B_5_02.Text = "00"
        Me.B_5_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_5_02.UseVisualStyleBackColor = True
        '
        'B_4_04
        '
        Me.B_4_04.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_4_04.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_4_04.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_4_04.ForeColor = System.Drawing.Color.Black
        Me.B_4_04.Location = New System.Drawing.Point(100, 116)
        Me.B_4_04.Name = "B_4_04"
        Me.B_4_04.Size = New System.Drawing.Size(31, 23)
        Me.B_4_04.TabIndex = 57
        Me.B_4_04.Text = "00"
        Me.B_4_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_4_04.UseVisualStyleBackColor = True
        '
        'B_3_04
        '
        Me.B_3_04.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_3_04.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_3_04.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_3_04.ForeColor = System.Drawing.Color.Black
        Me.B_3_04.Location = New System.Drawing.Point(100, 93)
        Me.B_3_04.Name = "B_3_04"
        Me.B_3_04.Size = New System.Drawing.Size(31, 23)
        Me.B_3_04.TabIndex = 56
        Me.B_3_04.Text = "00"
        Me.B_3_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_3_04.UseVisualStyleBackColor = True
        '
        'B_2_06
        '
        Me.B_2_06.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_2_06.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_2_06.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_2_06.ForeColor = System.Drawing.Color.Black
        Me.B_2_06.Location = New System.Drawing.Point(162, 70)
        Me.B_2_06.Name = "B_2_06"
        Me.B_2_06.Size = New System.Drawing.Size(31, 23)
        Me.B_2_06.TabIndex = 55
        Me.B_2_06.Text = "00"
        Me.B_2_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_2_06.UseVisualStyleBackColor = True
        '
        'B_1_06
        '
        Me.B_1_06.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_1_06.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_1_06.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_1_06.ForeColor = System.Drawing.Color.Black
        Me.B_1_06.Location = New System.Drawing.Point(162, 47)
        Me.B_1_06.Name = "B_1_06"
        Me.B_1_06.Size = New System.Drawing.Size(31, 23)
        Me.B_1_06.TabIndex = 54
        Me.B_1_06.Text = "00"
        Me.B_1_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_1_06.UseVisualStyleBackColor = True
        '
        'B_2_01
        '
        Me.B_2_01.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_2_01.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_2_01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_2_01.ForeColor = System.Drawing.Color.Red
        Me.B_2_01.Location = New System.Drawing.Point(6, 70)
        Me.B_2_01.Name = "B_2_01"
        Me.B_2_01.Size = New System.Drawing.Size(31, 23)
        Me.B_2_01.TabIndex = 53
        Me.B_2_01.Text = "00"
        Me.B_2_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_2_01.UseVisualStyleBackColor = True
        '
        'B_1_01
        '
        Me.B_1_01.Appearance = System.Windows.Forms.Appearance.Button
        Me.B_1_01.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_1_01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_1_01.ForeColor = System.Drawing.Color.Red
        Me.B_1_01.Location = New System.Drawing.Point(6, 47)
        Me.B_1_01.Name = "B_1_01"
        Me.B_1_01.Size = New System.Drawing.Size(31, 23)
        Me.B_1_01.TabIndex = 3
        Me.B_1_01.Text = "00"
        Me.B_1_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.B_1_01.UseVisualStyleBackColor = True
        '
        'B_クリアー
        '
        Me.B_クリアー.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_クリアー.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_クリアー.ForeColor = System.Drawing.Color.Black
        Me.B_クリアー.Location = New System.Drawing.Point(16, 284)
        Me.B_クリアー.Name = "B_クリアー"
        Me.B_クリアー.Size = New System.Drawing.Size(106, 28)
        Me.B_クリアー.TabIndex = 137
        Me.B_クリアー.TabStop = False
        Me.B_クリアー.Text = "クリアー"
        Me.B_クリアー.UseVisualStyleBackColor = True
        '
        'B_キャンセル
        '
        Me.B_キャンセル.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_キャンセル.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_キャンセル.ForeColor = System.Drawing.Color.Black
        Me.B_キャンセル.Location = New System.Drawing.Point(122, 284)
        Me.B_キャンセル.Name = "B_キャンセル"
        Me.B_キャンセル.Size = New System.Drawing.Size(106, 28)
        Me.B_キャンセル.TabIndex = 136
        Me.B_キャンセル.TabStop = False
        Me.B_キャンセル.Text = "キャンセル"
        Me.B_キャンセル.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(191, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label3.Size = New System.Drawing.Size(28, 22)
        Me.Label3.TabIndex = 135
        Me.Label3.Text = "月"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(104, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label2.Size = New System.Drawing.Size(29, 22)
        Me.Label2.TabIndex = 134
        Me.Label2.Text = "年"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '月_ComboBox1
        '
        Me.月_ComboBox1.BackColor = System.Drawing.Color.White
        Me.月_ComboBox1.CausesValidation = False
        Me.月_ComboBox1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.月_ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.月_ComboBox1.FormattingEnabled = True
        Me.月_ComboBox1.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.月_ComboBox1.Location = New System.Drawing.Point(139, 37)
        Me.月_ComboBox1.MaxDropDownItems = 12
        Me.月_ComboBox1.Name = "月_ComboBox1"
        Me.月_ComboBox1.Size = New System.Drawing.Size(46, 23)
        Me.月_ComboBox1.TabIndex = 133
        Me.月_ComboBox1.TabStop = False
        '
        '日付表示_Label
        '
        Me.日付表示_Label.BackColor = System.Drawing.Color.DodgerBlue
        Me.日付表示_Label.CausesValidation = False
        Me.日付表示_Label.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.日付表示_Label.ForeColor = System.Drawing.Color.White
        Me.日付表示_Label.Location = New System.Drawing.Point(16, 9)
        Me.日付表示_Label.Name = "日付表示_Label"
        Me.日付表示_Label.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.日付表示_Label.Size = New System.Drawing.Size(220, 22)
        Me.日付表示_Label.TabIndex = 132
        Me.日付表示_Label.Text = "日付表示_Label"
        Me.日付表示_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '年_ComboBox1
        '
        Me.年_ComboBox1.AutoCompleteCustomSource.AddRange(New String() {"1901", "1902", "1903", "1904", "1905", "1906", "1907", "1908", "1909", "1910", "1911", "1912", "1913", "1914", "1915", "1916", "1917", "1918", "1919", "1920", "1921", "1922", "1923", "1924", "1925", "1926", "1927", "1928", "1929", "1930", "1931", "1932", "1933", "1934", "1935", "1936", "1937", "1938", "1939", "1940", "1941", "1942", "1943", "1944", "1945", "1946", "1947", "1948", "1949", "1950", "1951", "1952", "1953", "1954", "1955", "1956", "1957", "1958", "1959", "1960", "1961", "1962", "1963", "1964", "1965", "1966", "1967", "1968", "1969", "1970", "1971", "1972", "1973", "1974", "1975", "1976", "1977", "1978", "1979", "1980", "1981", "1982", "1983", "1984", "1985", "1986", "1987", "1988", "1989", "1990", "1991", "1992", "1993", "1994", "1995", "1996", "1997", "1998", "1999", "2000", "2001", "2002", "2003", "2004", "2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030", "2031", "2032", "2033", "2034", "2035", "2036", "2037", "2038", "2039", "2040", "2041", "2042", "2043", "2044", "2045", "2046", "2047", "2048", "2049", "2050", "2051", "2052", "2053", "2054", "2055", "2056", "2057", "2058", "2059", "2060", "2061", "2062", "2063", "2064", "2065", "2066", "2067", "2068", "2069", "2070", "2071", "2072", "2073", "2074", "2075", "2076", "2077", "2078", "2079", "2080", "2081", "2082", "2083", "2084", "2085", "2086", "2087", "2088", "2089", "2090", "2091", "2092", "2093", "2094", "2095", "2096", "2097", "2098", "2099", "2100"})
        Me.年_ComboBox1.BackColor = System.Drawing.Color.White
        Me.年_ComboBox1.CausesValidation = False
        Me.年_ComboBox1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.年_ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.年_ComboBox1.FormattingEnabled = True
        Me.年_ComboBox1.Items.AddRange(New Object() {"1901", "1902", "1903", "1904", "1905", "1906", "1907", "1908", "1909", "1910", "1911", "1912", "1913", "1914", "1915", "1916", "1917", "1918", "1919", "1920", "1921", "1922", "1923", "1924", "1925", "1926", "1927", "1928", "1929", "1930", "1931", "1932", "1933", "1934", "1935", "1936", "1937", "1938", "1939", "1940", "1941", "1942", "1943", "1944", "1945", "1946", "1947", "1948", "1949", "1950", "1951", "1952", "1953", "1954", "1955", "1956", "1957", "1958", "1959", "1960", "1961", "1962", "1963", "1964", "1965", "1966", "1967", "1968", "1969", "1970", "1971", "1972", "1973", "1974", "1975", "1976", "1977", "1978", "1979", "1980", "1981", "1982", "1983", "1984", "1985", "1986", "1987", "1988", "1989", "1990", "1991", "1992", "1993", "1994", "1995", "1996", "1997", "1998", "1999", "2000", "2001", "2002", "2003", "2004", "2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030", "2031", "2032", "2033", "2034", "2035", "2036", "2037", "2038", "2039", "2040", "2041", "2042", "2043", "2044", "2045", "2046", "2047", "2048", "2049", "2050"})
        Me.年_ComboBox1.Location = New System.Drawing.Point(35, 37)
        Me.年_ComboBox1.MaxDropDownItems = 20
        Me.年_ComboBox1.Name = "年_ComboBox1"
        Me.年_ComboBox1.Size = New System.Drawing.Size(63, 23)
        Me.年_ComboBox1.TabIndex = 131
        Me.年_ComboBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(10, 315)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(239, 12)
        Me.Label1.TabIndex = 130
        Me.Label1.Text = "上記カレンダー日付をクリックして選択してください。"
        '
        'B_後
        '
        Me.B_後.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_後.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_後.ForeColor = System.Drawing.Color.Blue
        Me.B_後.Location = New System.Drawing.Point(122, 257)
        Me.B_後.Name = "B_後"
        Me.B_後.Size = New System.Drawing.Size(53, 27)
        Me.B_後.TabIndex = 129
        Me.B_後.TabStop = False
        Me.B_後.Text = "月＋→"
        Me.B_後.UseVisualStyleBackColor = True
        '
        'B_前
        '
        Me.B_前.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_前.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_前.ForeColor = System.Drawing.Color.Blue
        Me.B_前.Location = New System.Drawing.Point(69, 257)
        Me.B_前.Name = "B_前"
        Me.B_前.Size = New System.Drawing.Size(53, 27)
        Me.B_前.TabIndex = 128
        Me.B_前.TabStop = False
        Me.B_前.Text = "←－月"
        Me.B_前.UseVisualStyleBackColor = True
        '
        'B_後年
        '
        Me.B_後年.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_後年.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_後年.ForeColor = System.Drawing.Color.Green
        Me.B_後年.Location = New System.Drawing.Point(175, 257)
        Me.B_後年.Name = "B_後年"
        Me.B_後年.Size = New System.Drawing.Size(53, 27)
        Me.B_後年.TabIndex = 127
        Me.B_後年.TabStop = False
        Me.B_後年.Text = "年＋→"
        Me.B_後年.UseVisualStyleBackColor = True
        '
        'B_前年
        '
        Me.B_前年.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B_前年.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_前年.ForeColor = System.Drawing.Color.Green
        Me.B_前年.Location = New System.Drawing.Point(16, 257)
        Me.B_前年.Name = "B_前年"
        Me.B_前年.Size = New System.Drawing.Size(53, 27)
        Me.B_前年.TabIndex = 1
        Me.B_前年.Text = "←－年"
        Me.B_前年.UseVisualStyleBackColor = True
        '
        'FP_カレンダー入力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(252, 342)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.B_クリアー)
        Me.Controls.Add(Me.B_キャンセル)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.月_ComboBox1)
        Me.Controls.Add(Me.日付表示_Label)
        Me.Controls.Add(Me.年_ComboBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.B_後)
        Me.Controls.Add(Me.B_前)
        Me.Controls.Add(Me.B_後年)
        Me.Controls.Add(Me.B_前年)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FP_カレンダー入力"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FP_カレンダー入力"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 借主種類_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents B_6_06 As System.Windows.Forms.RadioButton
    Friend WithEvents B_6_05 As System.Windows.Forms.RadioButton
    Friend WithEvents B_6_04 As System.Windows.Forms.RadioButton
    Friend WithEvents B_6_03 As System.Windows.Forms.RadioButton
    Friend WithEvents B_5_06 As System.Windows.Forms.RadioButton
    Friend WithEvents B_5_05 As System.Windows.Forms.RadioButton
    Friend WithEvents B_5_04 As System.Windows.Forms.RadioButton
    Friend WithEvents B_5_03 As System.Windows.Forms.RadioButton
    Friend WithEvents B_6_01 As System.Windows.Forms.RadioButton
    Friend WithEvents B_4_07 As System.Windows.Forms.RadioButton
    Friend WithEvents B_4_06 As System.Windows.Forms.RadioButton
    Friend WithEvents B_4_05 As System.Windows.Forms.RadioButton
    Friend WithEvents B_5_01 As System.Windows.Forms.RadioButton
    Friend WithEvents B_3_07 As System.Windows.Forms.RadioButton
    Friend WithEvents B_3_06 As System.Windows.Forms.RadioButton
    Friend WithEvents B_3_05 As System.Windows.Forms.RadioButton
    Friend WithEvents B_4_03 As System.Windows.Forms.RadioButton
    Friend WithEvents B_4_02 As System.Windows.Forms.RadioButton
    Friend WithEvents B_4_01 As System.Windows.Forms.RadioButton
    Friend WithEvents B_2_07 As System.Windows.Forms.RadioButton
    Friend WithEvents B_3_03 As System.Windows.Forms.RadioButton
    Friend WithEvents B_3_02 As System.Windows.Forms.RadioButton
    Friend WithEvents B_3_01 As System.Windows.Forms.RadioButton
    Friend WithEvents B_1_07 As System.Windows.Forms.RadioButton
    Friend WithEvents B_2_05 As System.Windows.Forms.RadioButton
    Friend WithEvents B_2_04 As System.Windows.Forms.RadioButton
    Friend WithEvents B_2_03 As System.Windows.Forms.RadioButton
    Friend WithEvents B_2_02 As System.Windows.Forms.RadioButton
    Friend WithEvents B_1_05 As System.Windows.Forms.RadioButton
    Friend WithEvents B_1_04 As System.Windows.Forms.RadioButton
    Friend WithEvents B_1_03 As System.Windows.Forms.RadioButton
    Friend WithEvents B_1_02 As System.Windows.Forms.RadioButton
    Friend WithEvents B_6_07 As System.Windows.Forms.RadioButton
    Friend WithEvents B_6_02 As System.Windows.Forms.RadioButton
    Friend WithEvents B_5_07 As System.Windows.Forms.RadioButton
    Friend WithEvents B_5_02 As System.Windows.Forms.RadioButton
    Friend WithEvents B_4_04 As System.Windows.Forms.RadioButton
    Friend WithEvents B_3_04 As System.Windows.Forms.RadioButton
    Friend WithEvents B_2_06 As System.Windows.Forms.RadioButton
    Friend WithEvents B_1_06 As System.Windows.Forms.RadioButton
    Friend WithEvents B_2_01 As System.Windows.Forms.RadioButton
    Friend WithEvents B_1_01 As System.Windows.Forms.RadioButton
    Friend WithEvents B_クリアー As System.Windows.Forms.Button
    Friend WithEvents B_キャンセル As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 月_ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents 日付表示_Label As System.Windows.Forms.Label
    Friend WithEvents 年_ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents B_後 As System.Windows.Forms.Button
    Friend WithEvents B_前 As System.Windows.Forms.Button
    Friend WithEvents B_後年 As System.Windows.Forms.Button
    Friend WithEvents B_前年 As System.Windows.Forms.Button
End Class

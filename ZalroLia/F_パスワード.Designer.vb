<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_パスワード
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_パスワード))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label_表題 = New System.Windows.Forms.Label()
        Me.B_説明 = New System.Windows.Forms.Button()
        Me.B_閉じる = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.物件番号 = New System.Windows.Forms.TextBox()
        Me.物件名 = New System.Windows.Forms.TextBox()
        Me.検索操作 = New System.Windows.Forms.TextBox()
        Me.号室 = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.購入数TextBox = New System.Windows.Forms.TextBox()
        Me.Label_04 = New System.Windows.Forms.Label()
        Me.ご利用者名TextBox = New System.Windows.Forms.TextBox()
        Me.Label_05 = New System.Windows.Forms.Label()
        Me.Label_03 = New System.Windows.Forms.Label()
        Me.Label_02 = New System.Windows.Forms.Label()
        Me.Label_01 = New System.Windows.Forms.Label()
        Me.Label_パスワード = New System.Windows.Forms.Label()
        Me.パスワードTextBox = New System.Windows.Forms.TextBox()
        Me.ラベル_契約状況TextBox = New System.Windows.Forms.TextBox()
        Me.B_試用 = New System.Windows.Forms.Button()
        Me.B_登録 = New System.Windows.Forms.Button()
        Me.Txt_購入台数 = New System.Windows.Forms.TextBox()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label_表題)
        Me.SplitContainer1.Panel1.Controls.Add(Me.B_説明)
        Me.SplitContainer1.Panel1.Controls.Add(Me.B_閉じる)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.購入数TextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label_04)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ご利用者名TextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label_05)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label_03)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label_02)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label_01)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label_パスワード)
        Me.SplitContainer1.Panel2.Controls.Add(Me.パスワードTextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ラベル_契約状況TextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.B_試用)
        Me.SplitContainer1.Panel2.Controls.Add(Me.B_登録)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.SplitContainer1.Size = New System.Drawing.Size(605, 343)
        Me.SplitContainer1.SplitterDistance = 49
        Me.SplitContainer1.TabIndex = 8
        '
        'Label_表題
        '
        Me.Label_表題.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_表題.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_表題.ForeColor = System.Drawing.Color.White
        Me.Label_表題.Location = New System.Drawing.Point(3, 8)
        Me.Label_表題.Name = "Label_表題"
        Me.Label_表題.Size = New System.Drawing.Size(317, 31)
        Me.Label_表題.TabIndex = 180
        Me.Label_表題.Text = "登録KEY入力"
        '
        'B_説明
        '
        Me.B_説明.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明.ForeColor = System.Drawing.Color.Olive
        Me.B_説明.Location = New System.Drawing.Point(455, 4)
        Me.B_説明.Name = "B_説明"
        Me.B_説明.Size = New System.Drawing.Size(65, 38)
        Me.B_説明.TabIndex = 182
        Me.B_説明.TabStop = False
        Me.B_説明.Text = "説明"
        Me.B_説明.UseVisualStyleBackColor = True
        '
        'B_閉じる
        '
        Me.B_閉じる.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_閉じる.ForeColor = System.Drawing.Color.Black
        Me.B_閉じる.Location = New System.Drawing.Point(520, 4)
        Me.B_閉じる.Name = "B_閉じる"
        Me.B_閉じる.Size = New System.Drawing.Size(73, 38)
        Me.B_閉じる.TabIndex = 181
        Me.B_閉じる.TabStop = False
        Me.B_閉じる.Text = "閉じる"
        Me.B_閉じる.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(40, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(130, 17)
        Me.TabControl1.TabIndex = 125
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.物件番号)
        Me.TabPage1.Controls.Add(Me.物件名)
        Me.TabPage1.Controls.Add(Me.検索操作)
        Me.TabPage1.Controls.Add(Me.号室)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(122, 0)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        '物件番号
        '
        Me.物件番号.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.物件番号.Location = New System.Drawing.Point(6, 91)
        Me.物件番号.Name = "物件番号"
        Me.物件番号.Size = New System.Drawing.Size(52, 22)
        Me.物件番号.TabIndex = 189
        Me.物件番号.Text = "物件番号"
        '
        '物件名
        '
        Me.物件名.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.物件名.Location = New System.Drawing.Point(6, 62)
        Me.物件名.Name = "物件名"
        Me.物件名.Size = New System.Drawing.Size(54, 22)
        Me.物件名.TabIndex = 188
        Me.物件名.Text = "物件名"
        '
        '検索操作
        '
        Me.検索操作.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.検索操作.Location = New System.Drawing.Point(6, 33)
        Me.検索操作.Name = "検索操作"
        Me.検索操作.Size = New System.Drawing.Size(64, 22)
        Me.検索操作.TabIndex = 187
        Me.検索操作.Text = "検索操作"
        '
        '号室
        '
        Me.号室.Location = New System.Drawing.Point(6, 7)
        Me.号室.Name = "号室"
        Me.号室.Size = New System.Drawing.Size(53, 19)
        Me.号室.TabIndex = 185
        Me.号室.Text = "号室"
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(122, 0)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        '購入数TextBox
        '
        Me.購入数TextBox.BackColor = System.Drawing.Color.White
        Me.購入数TextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.購入数TextBox.ForeColor = System.Drawing.Color.Black
        Me.購入数TextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.購入数TextBox.Location = New System.Drawing.Point(131, 145)
        Me.購入数TextBox.Name = "購入数TextBox"
        Me.購入数TextBox.Size = New System.Drawing.Size(55, 22)
        Me.購入数TextBox.TabIndex = 2
        Me.購入数TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_04
        '
        Me.Label_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_04.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_04.ForeColor = System.Drawing.Color.White
        Me.Label_04.Location = New System.Drawing.Point(16, 112)
        Me.Label_04.Name = "Label_04"
        Me.Label_04.Size = New System.Drawing.Size(111, 22)
        Me.Label_04.TabIndex = 508
        Me.Label_04.Text = "ご利用者"
        Me.Label_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ご利用者名TextBox
        '
        Me.ご利用者名TextBox.BackColor = System.Drawing.Color.White
        Me.ご利用者名TextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ご利用者名TextBox.ForeColor = System.Drawing.Color.Black
        Me.ご利用者名TextBox.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ご利用者名TextBox.Location = New System.Drawing.Point(131, 112)
        Me.ご利用者名TextBox.Name = "ご利用者名TextBox"
        Me.ご利用者名TextBox.Size = New System.Drawing.Size(243, 22)
        Me.ご利用者名TextBox.TabIndex = 1
        '
        'Label_05
        '
        Me.Label_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_05.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_05.ForeColor = System.Drawing.Color.White
        Me.Label_05.Location = New System.Drawing.Point(16, 145)
        Me.Label_05.Name = "Label_05"
        Me.Label_05.Size = New System.Drawing.Size(111, 22)
        Me.Label_05.TabIndex = 510
        Me.Label_05.Text = "購入数"
        Me.Label_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_03
        '
        Me.Label_03.AutoSize = True
        Me.Label_03.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_03.ForeColor = System.Drawing.Color.Black
        Me.Label_03.Location = New System.Drawing.Point(16, 82)
        Me.Label_03.Name = "Label_03"
        Me.Label_03.Size = New System.Drawing.Size(331, 15)
        Me.Label_03.TabIndex = 502
        Me.Label_03.Text = "登録KEYを入力後、登録ボタンをクリックして下さい。"
        '
        'Label_02
        '
        Me.Label_02.AutoSize = True
        Me.Label_02.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_02.ForeColor = System.Drawing.Color.Black
        Me.Label_02.Location = New System.Drawing.Point(16, 53)
        Me.Label_02.Name = "Label_02"
        Me.Label_02.Size = New System.Drawing.Size(560, 15)
        Me.Label_02.TabIndex = 500
        Me.Label_02.Text = "登録KEYを入手されてないお客様は、メールまたはご購入送信画面よりご注文願います。"
        '
        'Label_01
        '
        Me.Label_01.AutoSize = True
        Me.Label_01.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_01.ForeColor = System.Drawing.Color.Black
        Me.Label_01.Location = New System.Drawing.Point(16, 24)
        Me.Label_01.Name = "Label_01"
        Me.Label_01.Size = New System.Drawing.Size(258, 15)
        Me.Label_01.TabIndex = 499
        Me.Label_01.Text = "システムのご利用ありがとうございます。"
        '
        'Label_パスワード
        '
        Me.Label_パスワード.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_パスワード.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_パスワード.ForeColor = System.Drawing.Color.White
        Me.Label_パスワード.Location = New System.Drawing.Point(16, 179)
        Me.Label_パスワード.Name = "Label_パスワード"
        Me.Label_パスワード.Size = New System.Drawing.Size(111, 22)
        Me.Label_パスワード.TabIndex = 498
        Me.Label_パスワード.Text = "登録KEY"
        Me.Label_パスワード.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'パスワードTextBox
        '
        Me.パスワードTextBox.BackColor = System.Drawing.Color.White
        Me.パスワードTextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.パスワードTextBox.ForeColor = System.Drawing.Color.Black
        Me.パスワードTextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.パスワードTextBox.Location = New System.Drawing.Point(131, 179)
        Me.パスワードTextBox.Name = "パスワードTextBox"
        Me.パスワードTextBox.Size = New System.Drawing.Size(243, 22)
        Me.パスワードTextBox.TabIndex = 3
        '
        'ラベル_契約状況TextBox
        '
        Me.ラベル_契約状況TextBox.BackColor = System.Drawing.Color.White
        Me.ラベル_契約状況TextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        Me.ラベル_契約状況TextBox.ForeColor = System.Drawing.Color.Black
        Me.ラベル_契約状況TextBox.Location = New System.Drawing.Point(16, 215)
        Me.ラベル_契約状況TextBox.Multiline = True
        Me.ラベル_契約状況TextBox.Name = "ラベル_契約状況TextBox"
        Me.ラベル_契約状況TextBox.ReadOnly = True
        Me.ラベル_契約状況TextBox.Size = New System.Drawing.Size(362, 56)
        Me.ラベル_契約状況TextBox.TabIndex = 191
        Me.ラベル_契約状況TextBox.TabStop = False
        Me.ラベル_契約状況TextBox.Text = "契約状況TextBox"
        '
        'B_試用
        '
        Me.B_試用.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_試用.ForeColor = System.Drawing.Color.Black
        Me.B_試用.Location = New System.Drawing.Point(391, 224)
        Me.B_試用.Name = "B_試用"
        Me.B_試用.Size = New System.Drawing.Size(98, 37)
        Me.B_試用.TabIndex = 181
        Me.B_試用.TabStop = False
        Me.B_試用.Text = "試用"
        Me.B_試用.UseVisualStyleBackColor = True
        '
        'B_登録
        '
        Me.B_登録.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_登録.ForeColor = System.Drawing.Color.Black
        Me.B_登録.Location = New System.Drawing.Point(391, 172)
        Me.B_登録.Name = "B_登録"
        Me.B_登録.Size = New System.Drawing.Size(98, 37)
        Me.B_登録.TabIndex = 188
        Me.B_登録.TabStop = False
        Me.B_登録.Text = "登録"
        Me.B_登録.UseVisualStyleBackColor = True
        '
        'Txt_購入台数
        '
        Me.Txt_購入台数.BackColor = System.Drawing.Color.White
        Me.Txt_購入台数.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_購入台数.ForeColor = System.Drawing.Color.Black
        Me.Txt_購入台数.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt_購入台数.Location = New System.Drawing.Point(131, 145)
        Me.Txt_購入台数.Name = "Txt_購入台数"
        Me.Txt_購入台数.Size = New System.Drawing.Size(55, 22)
        Me.Txt_購入台数.TabIndex = 509
        Me.Txt_購入台数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'F_パスワード
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(605, 343)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_パスワード"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "登録Key入力"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents 物件番号 As System.Windows.Forms.TextBox
    Friend WithEvents 物件名 As System.Windows.Forms.TextBox
    Friend WithEvents 検索操作 As System.Windows.Forms.TextBox
    Friend WithEvents 号室 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label_表題 As System.Windows.Forms.Label
    Friend WithEvents B_試用 As System.Windows.Forms.Button
    Friend WithEvents B_登録 As System.Windows.Forms.Button
    Friend WithEvents ラベル_契約状況TextBox As System.Windows.Forms.TextBox
    Friend WithEvents B_説明 As System.Windows.Forms.Button
    Friend WithEvents B_閉じる As System.Windows.Forms.Button
    Friend WithEvents Label_パスワード As System.Windows.Forms.Label
    Friend WithEvents パスワードTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label_01 As System.Windows.Forms.Label
    Friend WithEvents Label_03 As System.Windows.Forms.Label
    Friend WithEvents Label_02 As System.Windows.Forms.Label
    Friend WithEvents 購入数TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label_04 As System.Windows.Forms.Label
    Friend WithEvents ご利用者名TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label_05 As System.Windows.Forms.Label
    Friend WithEvents Txt_購入台数 As System.Windows.Forms.TextBox
End Class

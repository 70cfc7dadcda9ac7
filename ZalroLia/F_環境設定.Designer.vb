<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_環境設定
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_環境設定))
        Me.B_初期に戻す = New System.Windows.Forms.Button()
        Me.B_設定 = New System.Windows.Forms.Button()
        Me.B_キャンセル = New System.Windows.Forms.Button()
        Me.B_説明 = New System.Windows.Forms.Button()
        Me.B_閉じる = New System.Windows.Forms.Button()
        Me.B_メインDBフォルダTextBox = New System.Windows.Forms.Button()
        Me.B_バックアップフォルダTextBox = New System.Windows.Forms.Button()
        Me.サーバー機利用CheckBox = New System.Windows.Forms.CheckBox()
        Me.メインDBフォルダTextBox = New System.Windows.Forms.TextBox()
        Me.バックアップフォルダTextBox = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Cmb処理種類 = New System.Windows.Forms.ComboBox()
        Dim メインDBフォルダLabel As System.Windows.Forms.Label
        Dim バックアップフォルダLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        メインDBフォルダLabel = New System.Windows.Forms.Label()
        バックアップフォルダLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'メインDBフォルダLabel
        '
        メインDBフォルダLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        メインDBフォルダLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        メインDBフォルダLabel.ForeColor = System.Drawing.Color.White
        メインDBフォルダLabel.Location = New System.Drawing.Point(12, 89)
        メインDBフォルダLabel.Name = "メインDBフォルダLabel"
        メインDBフォルダLabel.Size = New System.Drawing.Size(162, 37)
        メインDBフォルダLabel.TabIndex = 223
        メインDBフォルダLabel.Text = "メインDBフォルダ"
        メインDBフォルダLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'バックアップフォルダLabel
        '
        バックアップフォルダLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        バックアップフォルダLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        バックアップフォルダLabel.ForeColor = System.Drawing.Color.White
        バックアップフォルダLabel.Location = New System.Drawing.Point(12, 138)
        バックアップフォルダLabel.Name = "バックアップフォルダLabel"
        バックアップフォルダLabel.Size = New System.Drawing.Size(162, 37)
        バックアップフォルダLabel.TabIndex = 205
        バックアップフォルダLabel.Text = "バックアップフォルダ"
        バックアップフォルダLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label1.ForeColor = System.Drawing.Color.White
        Label1.Location = New System.Drawing.Point(12, 185)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(162, 20)
        Label1.TabIndex = 244
        Label1.Text = "処理種類"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        Label3.ForeColor = System.Drawing.Color.Red
        Label3.Location = New System.Drawing.Point(12, 220)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(643, 60)
        Label3.TabIndex = 246
        Label3.Text = "初めてシステムをお使い頂く時は、処理種類を一般・楽器演奏から選んで下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "処理種類を楽器演奏に設定すると音源・楽譜登録再生機能がご利用頂けます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "イ" &
    "ンストールドライブをデフォルトのCの場合は登録＆設定ボタンクリックして、この画面を閉じて下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "インストールドライブをC以外に設定された場合は、フォルダを変更してして、この画面を閉じて下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'B_初期に戻す
        '
        Me.B_初期に戻す.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_初期に戻す.ForeColor = System.Drawing.Color.Black
        Me.B_初期に戻す.Location = New System.Drawing.Point(398, 12)
        Me.B_初期に戻す.Name = "B_初期に戻す"
        Me.B_初期に戻す.Size = New System.Drawing.Size(96, 31)
        Me.B_初期に戻す.TabIndex = 196
        Me.B_初期に戻す.TabStop = False
        Me.B_初期に戻す.Text = "初期に戻す"
        Me.B_初期に戻す.UseVisualStyleBackColor = True
        '
        'B_設定
        '
        Me.B_設定.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_設定.ForeColor = System.Drawing.Color.Black
        Me.B_設定.Location = New System.Drawing.Point(610, 12)
        Me.B_設定.Name = "B_設定"
        Me.B_設定.Size = New System.Drawing.Size(79, 31)
        Me.B_設定.TabIndex = 195
        Me.B_設定.TabStop = False
        Me.B_設定.Text = "登録＆設定"
        Me.B_設定.UseVisualStyleBackColor = True
        '
        'B_キャンセル
        '
        Me.B_キャンセル.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_キャンセル.ForeColor = System.Drawing.Color.Black
        Me.B_キャンセル.Location = New System.Drawing.Point(555, 12)
        Me.B_キャンセル.Name = "B_キャンセル"
        Me.B_キャンセル.Size = New System.Drawing.Size(55, 31)
        Me.B_キャンセル.TabIndex = 194
        Me.B_キャンセル.TabStop = False
        Me.B_キャンセル.Text = "中止"
        Me.B_キャンセル.UseVisualStyleBackColor = True
        '
        'B_説明
        '
        Me.B_説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明.ForeColor = System.Drawing.Color.Olive
        Me.B_説明.Location = New System.Drawing.Point(494, 12)
        Me.B_説明.Name = "B_説明"
        Me.B_説明.Size = New System.Drawing.Size(61, 31)
        Me.B_説明.TabIndex = 193
        Me.B_説明.TabStop = False
        Me.B_説明.Text = "説明"
        Me.B_説明.UseVisualStyleBackColor = True
        '
        'B_閉じる
        '
        Me.B_閉じる.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_閉じる.ForeColor = System.Drawing.Color.Black
        Me.B_閉じる.Location = New System.Drawing.Point(340, 12)
        Me.B_閉じる.Name = "B_閉じる"
        Me.B_閉じる.Size = New System.Drawing.Size(58, 31)
        Me.B_閉じる.TabIndex = 192
        Me.B_閉じる.TabStop = False
        Me.B_閉じる.Text = "閉じる"
        Me.B_閉じる.UseVisualStyleBackColor = True
        Me.B_閉じる.Visible = False
        '
        'B_メインDBフォルダTextBox
        '
        Me.B_メインDBフォルダTextBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.B_メインDBフォルダTextBox.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_メインDBフォルダTextBox.Image = CType(resources.GetObject("B_メインDBフォルダTextBox.Image"), System.Drawing.Image)
        Me.B_メインDBフォルダTextBox.Location = New System.Drawing.Point(658, 89)
        Me.B_メインDBフォルダTextBox.Name = "B_メインDBフォルダTextBox"
        Me.B_メインDBフォルダTextBox.Size = New System.Drawing.Size(30, 22)
        Me.B_メインDBフォルダTextBox.TabIndex = 242
        Me.B_メインDBフォルダTextBox.TabStop = False
        Me.B_メインDBフォルダTextBox.UseVisualStyleBackColor = False
        '
        'B_バックアップフォルダTextBox
        '
        Me.B_バックアップフォルダTextBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.B_バックアップフォルダTextBox.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_バックアップフォルダTextBox.Image = CType(resources.GetObject("B_バックアップフォルダTextBox.Image"), System.Drawing.Image)
        Me.B_バックアップフォルダTextBox.Location = New System.Drawing.Point(658, 138)
        Me.B_バックアップフォルダTextBox.Name = "B_バックアップフォルダTextBox"
        Me.B_バックアップフォルダTextBox.Size = New System.Drawing.Size(30, 22)
        Me.B_バックアップフォルダTextBox.TabIndex = 237
        Me.B_バックアップフォルダTextBox.TabStop = False
        Me.B_バックアップフォルダTextBox.UseVisualStyleBackColor = False
        '
        'サーバー機利用CheckBox
        '
        Me.サーバー機利用CheckBox.ForeColor = System.Drawing.Color.Black
        Me.サーバー機利用CheckBox.Location = New System.Drawing.Point(12, 58)
        Me.サーバー機利用CheckBox.Name = "サーバー機利用CheckBox"
        Me.サーバー機利用CheckBox.Size = New System.Drawing.Size(147, 24)
        Me.サーバー機利用CheckBox.TabIndex = 227
        Me.サーバー機利用CheckBox.Text = "サーバー機利用"
        Me.サーバー機利用CheckBox.UseVisualStyleBackColor = True
        '
        'メインDBフォルダTextBox
        '
        Me.メインDBフォルダTextBox.BackColor = System.Drawing.Color.White
        Me.メインDBフォルダTextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.メインDBフォルダTextBox.ForeColor = System.Drawing.Color.Black
        Me.メインDBフォルダTextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.メインDBフォルダTextBox.Location = New System.Drawing.Point(180, 89)
        Me.メインDBフォルダTextBox.Multiline = True
        Me.メインDBフォルダTextBox.Name = "メインDBフォルダTextBox"
        Me.メインDBフォルダTextBox.Size = New System.Drawing.Size(472, 37)
        Me.メインDBフォルダTextBox.TabIndex = 1
        Me.メインDBフォルダTextBox.Text = "メインDBフォルダ"
        '
        'バックアップフォルダTextBox
        '
        Me.バックアップフォルダTextBox.BackColor = System.Drawing.Color.White
        Me.バックアップフォルダTextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.バックアップフォルダTextBox.ForeColor = System.Drawing.Color.Black
        Me.バックアップフォルダTextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.バックアップフォルダTextBox.Location = New System.Drawing.Point(180, 138)
        Me.バックアップフォルダTextBox.Multiline = True
        Me.バックアップフォルダTextBox.Name = "バックアップフォルダTextBox"
        Me.バックアップフォルダTextBox.Size = New System.Drawing.Size(472, 37)
        Me.バックアップフォルダTextBox.TabIndex = 2
        Me.バックアップフォルダTextBox.Text = "バックアップフォルダ"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Cmb処理種類
        '
        Me.Cmb処理種類.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb処理種類.ForeColor = System.Drawing.Color.Black
        Me.Cmb処理種類.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Cmb処理種類.Items.AddRange(New Object() {"一般", "楽器演奏"})
        Me.Cmb処理種類.Location = New System.Drawing.Point(180, 185)
        Me.Cmb処理種類.MaxDropDownItems = 30
        Me.Cmb処理種類.Name = "Cmb処理種類"
        Me.Cmb処理種類.Size = New System.Drawing.Size(132, 20)
        Me.Cmb処理種類.TabIndex = 243
        Me.Cmb処理種類.Text = "Cmb処理種類"
        '
        'F_環境設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(700, 317)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.Cmb処理種類)
        Me.Controls.Add(Me.B_メインDBフォルダTextBox)
        Me.Controls.Add(Me.B_バックアップフォルダTextBox)
        Me.Controls.Add(Me.サーバー機利用CheckBox)
        Me.Controls.Add(メインDBフォルダLabel)
        Me.Controls.Add(Me.メインDBフォルダTextBox)
        Me.Controls.Add(バックアップフォルダLabel)
        Me.Controls.Add(Me.バックアップフォルダTextBox)
        Me.Controls.Add(Me.B_初期に戻す)
        Me.Controls.Add(Me.B_設定)
        Me.Controls.Add(Me.B_キャンセル)
        Me.Controls.Add(Me.B_説明)
        Me.Controls.Add(Me.B_閉じる)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_環境設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "環境設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents B_初期に戻す As System.Windows.Forms.Button
    Friend WithEvents B_設定 As System.Windows.Forms.Button
    Friend WithEvents B_キャンセル As System.Windows.Forms.Button
    Friend WithEvents B_説明 As System.Windows.Forms.Button
    Friend WithEvents B_閉じる As System.Windows.Forms.Button
    Friend WithEvents B_メインDBフォルダTextBox As System.Windows.Forms.Button
    Friend WithEvents B_バックアップフォルダTextBox As System.Windows.Forms.Button
    Friend WithEvents サーバー機利用CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents メインDBフォルダTextBox As System.Windows.Forms.TextBox
    Friend WithEvents バックアップフォルダTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Cmb処理種類 As System.Windows.Forms.ComboBox
End Class

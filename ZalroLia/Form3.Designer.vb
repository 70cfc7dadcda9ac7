<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Me.components = New System.ComponentModel.Container()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.B_Play = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.保管場所 = New System.Windows.Forms.TextBox()
        Me.Txtグループ = New System.Windows.Forms.TextBox()
        Me.B_音源楽譜_クリアー = New System.Windows.Forms.Button()
        Me.Label_音源_楽譜 = New System.Windows.Forms.Label()
        Me.Txt説明_楽譜2 = New System.Windows.Forms.TextBox()
        Me.Txt説明_楽譜1 = New System.Windows.Forms.TextBox()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.Txt説明_音源 = New System.Windows.Forms.TextBox()
        Me.B_登録処理 = New System.Windows.Forms.Button()
        Me.Txtデータ管理ID_楽譜1 = New System.Windows.Forms.TextBox()
        Me.Txtデータ管理ID_楽譜2 = New System.Windows.Forms.TextBox()
        Me.Txtデータ管理ID_音源 = New System.Windows.Forms.TextBox()
        Me.B_選択_楽譜1 = New System.Windows.Forms.Button()
        Me.B_選択_楽譜2 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.B_選択_音源 = New System.Windows.Forms.Button()
        Me.Txt楽譜2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt楽譜1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt音源 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label_フォルダ = New System.Windows.Forms.Label()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(659, 216)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'B_Play
        '
        Me.B_Play.ForeColor = System.Drawing.Color.Teal
        Me.B_Play.Location = New System.Drawing.Point(159, 155)
        Me.B_Play.Name = "B_Play"
        Me.B_Play.Size = New System.Drawing.Size(40, 25)
        Me.B_Play.TabIndex = 212
        Me.B_Play.Tag = ""
        Me.B_Play.Text = "再生"
        Me.B_Play.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(15, 14)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(667, 242)
        Me.TabControl1.TabIndex = 120
        Me.TabControl1.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.保管場所)
        Me.TabPage1.Controls.Add(Me.Txtグループ)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(659, 216)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        '保管場所
        '
        Me.保管場所.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.保管場所.Location = New System.Drawing.Point(164, 64)
        Me.保管場所.Name = "保管場所"
        Me.保管場所.Size = New System.Drawing.Size(72, 22)
        Me.保管場所.TabIndex = 125
        Me.保管場所.Visible = False
        '
        'Txtグループ
        '
        Me.Txtグループ.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtグループ.Location = New System.Drawing.Point(85, 32)
        Me.Txtグループ.Name = "Txtグループ"
        Me.Txtグループ.Size = New System.Drawing.Size(72, 22)
        Me.Txtグループ.TabIndex = 121
        Me.Txtグループ.Visible = False
        '
        'B_音源楽譜_クリアー
        '
        Me.B_音源楽譜_クリアー.ForeColor = System.Drawing.Color.Teal
        Me.B_音源楽譜_クリアー.Location = New System.Drawing.Point(15, 155)
        Me.B_音源楽譜_クリアー.Name = "B_音源楽譜_クリアー"
        Me.B_音源楽譜_クリアー.Size = New System.Drawing.Size(72, 25)
        Me.B_音源楽譜_クリアー.TabIndex = 218
        Me.B_音源楽譜_クリアー.Tag = ""
        Me.B_音源楽譜_クリアー.Text = "クリアー"
        Me.B_音源楽譜_クリアー.UseVisualStyleBackColor = True
        '
        'Label_音源_楽譜
        '
        Me.Label_音源_楽譜.BackColor = System.Drawing.Color.Teal
        Me.Label_音源_楽譜.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_音源_楽譜.ForeColor = System.Drawing.Color.White
        Me.Label_音源_楽譜.Location = New System.Drawing.Point(3, 0)
        Me.Label_音源_楽譜.Name = "Label_音源_楽譜"
        Me.Label_音源_楽譜.Size = New System.Drawing.Size(200, 19)
        Me.Label_音源_楽譜.TabIndex = 217
        Me.Label_音源_楽譜.Text = "音源・楽譜登録及び再生"
        Me.Label_音源_楽譜.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt説明_楽譜2
        '
        Me.Txt説明_楽譜2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt説明_楽譜2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt説明_楽譜2.Location = New System.Drawing.Point(23, 155)
        Me.Txt説明_楽譜2.Name = "Txt説明_楽譜2"
        Me.Txt説明_楽譜2.Size = New System.Drawing.Size(54, 19)
        Me.Txt説明_楽譜2.TabIndex = 216
        Me.Txt説明_楽譜2.Tag = ""
        Me.Txt説明_楽譜2.Visible = False
        '
        'Txt説明_楽譜1
        '
        Me.Txt説明_楽譜1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt説明_楽譜1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt説明_楽譜1.Location = New System.Drawing.Point(27, 155)
        Me.Txt説明_楽譜1.Name = "Txt説明_楽譜1"
        Me.Txt説明_楽譜1.Size = New System.Drawing.Size(54, 19)
        Me.Txt説明_楽譜1.TabIndex = 215
        Me.Txt説明_楽譜1.Tag = ""
        Me.Txt説明_楽譜1.Visible = False
        '
        'dlgOpen
        '
        Me.dlgOpen.FileName = "OpenFileDialog1"
        '
        'Txt説明_音源
        '
        Me.Txt説明_音源.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt説明_音源.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt説明_音源.Location = New System.Drawing.Point(27, 153)
        Me.Txt説明_音源.Name = "Txt説明_音源"
        Me.Txt説明_音源.Size = New System.Drawing.Size(54, 19)
        Me.Txt説明_音源.TabIndex = 214
        Me.Txt説明_音源.Tag = ""
        Me.Txt説明_音源.Visible = False
        '
        'B_登録処理
        '
        Me.B_登録処理.ForeColor = System.Drawing.Color.Teal
        Me.B_登録処理.Location = New System.Drawing.Point(87, 155)
        Me.B_登録処理.Name = "B_登録処理"
        Me.B_登録処理.Size = New System.Drawing.Size(72, 25)
        Me.B_登録処理.TabIndex = 213
        Me.B_登録処理.Tag = ""
        Me.B_登録処理.Text = "登録処理"
        Me.B_登録処理.UseVisualStyleBackColor = True
        '
        'Txtデータ管理ID_楽譜1
        '
        Me.Txtデータ管理ID_楽譜1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ管理ID_楽譜1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txtデータ管理ID_楽譜1.Location = New System.Drawing.Point(23, 156)
        Me.Txtデータ管理ID_楽譜1.Name = "Txtデータ管理ID_楽譜1"
        Me.Txtデータ管理ID_楽譜1.Size = New System.Drawing.Size(54, 19)
        Me.Txtデータ管理ID_楽譜1.TabIndex = 212
        Me.Txtデータ管理ID_楽譜1.Tag = ""
        Me.Txtデータ管理ID_楽譜1.Visible = False
        '
        'Txtデータ管理ID_楽譜2
        '
        Me.Txtデータ管理ID_楽譜2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ管理ID_楽譜2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txtデータ管理ID_楽譜2.Location = New System.Drawing.Point(11, 156)
        Me.Txtデータ管理ID_楽譜2.Name = "Txtデータ管理ID_楽譜2"
        Me.Txtデータ管理ID_楽譜2.Size = New System.Drawing.Size(47, 19)
        Me.Txtデータ管理ID_楽譜2.TabIndex = 211
        Me.Txtデータ管理ID_楽譜2.Tag = ""
        Me.Txtデータ管理ID_楽譜2.Visible = False
        '
        'Txtデータ管理ID_音源
        '
        Me.Txtデータ管理ID_音源.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ管理ID_音源.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txtデータ管理ID_音源.Location = New System.Drawing.Point(3, 155)
        Me.Txtデータ管理ID_音源.Name = "Txtデータ管理ID_音源"
        Me.Txtデータ管理ID_音源.Size = New System.Drawing.Size(55, 19)
        Me.Txtデータ管理ID_音源.TabIndex = 210
        Me.Txtデータ管理ID_音源.Tag = ""
        Me.Txtデータ管理ID_音源.Visible = False
        '
        'B_選択_楽譜1
        '
        Me.B_選択_楽譜1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_選択_楽譜1.ForeColor = System.Drawing.Color.Teal
        Me.B_選択_楽譜1.Location = New System.Drawing.Point(3, 86)
        Me.B_選択_楽譜1.Name = "B_選択_楽譜1"
        Me.B_選択_楽譜1.Size = New System.Drawing.Size(44, 24)
        Me.B_選択_楽譜1.TabIndex = 208
        Me.B_選択_楽譜1.TabStop = False
        Me.B_選択_楽譜1.Text = "選択"
        Me.B_選択_楽譜1.UseVisualStyleBackColor = True
        '
        'B_選択_楽譜2
        '
        Me.B_選択_楽譜2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_選択_楽譜2.ForeColor = System.Drawing.Color.Teal
        Me.B_選択_楽譜2.Location = New System.Drawing.Point(3, 129)
        Me.B_選択_楽譜2.Name = "B_選択_楽譜2"
        Me.B_選択_楽譜2.Size = New System.Drawing.Size(44, 24)
        Me.B_選択_楽譜2.TabIndex = 209
        Me.B_選択_楽譜2.TabStop = False
        Me.B_選択_楽譜2.Text = "選択"
        Me.B_選択_楽譜2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.B_音源楽譜_クリアー)
        Me.Panel2.Controls.Add(Me.Label_音源_楽譜)
        Me.Panel2.Controls.Add(Me.Txt説明_楽譜2)
        Me.Panel2.Controls.Add(Me.Txt説明_楽譜1)
        Me.Panel2.Controls.Add(Me.Txt説明_音源)
        Me.Panel2.Controls.Add(Me.B_登録処理)
        Me.Panel2.Controls.Add(Me.B_Play)
        Me.Panel2.Controls.Add(Me.Txtデータ管理ID_楽譜1)
        Me.Panel2.Controls.Add(Me.Txtデータ管理ID_楽譜2)
        Me.Panel2.Controls.Add(Me.Txtデータ管理ID_音源)
        Me.Panel2.Controls.Add(Me.B_選択_楽譜2)
        Me.Panel2.Controls.Add(Me.B_選択_楽譜1)
        Me.Panel2.Controls.Add(Me.B_選択_音源)
        Me.Panel2.Controls.Add(Me.Txt楽譜2)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Txt楽譜1)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Txt音源)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Location = New System.Drawing.Point(153, 458)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(203, 180)
        Me.Panel2.TabIndex = 204
        '
        'B_選択_音源
        '
        Me.B_選択_音源.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_選択_音源.ForeColor = System.Drawing.Color.Teal
        Me.B_選択_音源.Location = New System.Drawing.Point(3, 43)
        Me.B_選択_音源.Name = "B_選択_音源"
        Me.B_選択_音源.Size = New System.Drawing.Size(44, 24)
        Me.B_選択_音源.TabIndex = 207
        Me.B_選択_音源.TabStop = False
        Me.B_選択_音源.Text = "選択"
        Me.B_選択_音源.UseVisualStyleBackColor = True
        '
        'Txt楽譜2
        '
        Me.Txt楽譜2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt楽譜2.ForeColor = System.Drawing.Color.Teal
        Me.Txt楽譜2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt楽譜2.Location = New System.Drawing.Point(54, 110)
        Me.Txt楽譜2.Multiline = True
        Me.Txt楽譜2.Name = "Txt楽譜2"
        Me.Txt楽譜2.Size = New System.Drawing.Size(146, 37)
        Me.Txt楽譜2.TabIndex = 76
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Teal
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(3, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 19)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = "楽譜2"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt楽譜1
        '
        Me.Txt楽譜1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt楽譜1.ForeColor = System.Drawing.Color.Teal
        Me.Txt楽譜1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt楽譜1.Location = New System.Drawing.Point(54, 67)
        Me.Txt楽譜1.Multiline = True
        Me.Txt楽譜1.Name = "Txt楽譜1"
        Me.Txt楽譜1.Size = New System.Drawing.Size(146, 37)
        Me.Txt楽譜1.TabIndex = 74
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Teal
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(3, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 19)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "楽譜1"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt音源
        '
        Me.Txt音源.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt音源.ForeColor = System.Drawing.Color.Teal
        Me.Txt音源.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt音源.Location = New System.Drawing.Point(53, 24)
        Me.Txt音源.Multiline = True
        Me.Txt音源.Name = "Txt音源"
        Me.Txt音源.Size = New System.Drawing.Size(146, 37)
        Me.Txt音源.TabIndex = 72
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Teal
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 19)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "音源"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(206, 75)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(80, 44)
        Me.PictureBox1.TabIndex = 186
        Me.PictureBox1.TabStop = False
        '
        'Label_フォルダ
        '
        Me.Label_フォルダ.AutoSize = True
        Me.Label_フォルダ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label_フォルダ.ForeColor = System.Drawing.Color.Black
        Me.Label_フォルダ.Location = New System.Drawing.Point(671, 110)
        Me.Label_フォルダ.Name = "Label_フォルダ"
        Me.Label_フォルダ.Size = New System.Drawing.Size(203, 12)
        Me.Label_フォルダ.TabIndex = 179
        Me.Label_フォルダ.Text = "フォルダを開く時はダブルクリックして下さい。"
        '
        'TreeView1
        '
        Me.TreeView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TreeView1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TreeView1.HotTracking = True
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(152, 69)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = 0
        Me.TreeView1.Size = New System.Drawing.Size(96, 80)
        Me.TreeView1.Sorted = True
        Me.TreeView1.TabIndex = 167
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(18, 18)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Location = New System.Drawing.Point(432, 402)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(665, 259)
        Me.Panel1.TabIndex = 175
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1253, 673)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label_フォルダ)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form3"
        Me.Text = "Form3"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents B_Play As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents 保管場所 As System.Windows.Forms.TextBox
    Friend WithEvents Txtグループ As System.Windows.Forms.TextBox
    Friend WithEvents B_音源楽譜_クリアー As System.Windows.Forms.Button
    Friend WithEvents Label_音源_楽譜 As System.Windows.Forms.Label
    Friend WithEvents Txt説明_楽譜2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt説明_楽譜1 As System.Windows.Forms.TextBox
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Txt説明_音源 As System.Windows.Forms.TextBox
    Friend WithEvents B_登録処理 As System.Windows.Forms.Button
    Friend WithEvents Txtデータ管理ID_楽譜1 As System.Windows.Forms.TextBox
    Friend WithEvents Txtデータ管理ID_楽譜2 As System.Windows.Forms.TextBox
    Friend WithEvents Txtデータ管理ID_音源 As System.Windows.Forms.TextBox
    Friend WithEvents B_選択_楽譜1 As System.Windows.Forms.Button
    Friend WithEvents B_選択_楽譜2 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents B_選択_音源 As System.Windows.Forms.Button
    Friend WithEvents Txt楽譜2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt楽譜1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt音源 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_フォルダ As System.Windows.Forms.Label
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class

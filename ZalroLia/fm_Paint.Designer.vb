<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm_Paint
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form1 はコンポーネント一覧をクリーンアップするために Dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public WithEvents Label_PhotoSize As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Combo1 As System.Windows.Forms.ComboBox
    Public WithEvents B_スキャナー選択 As System.Windows.Forms.Button
    Public WithEvents B_スキャナー取込 As System.Windows.Forms.Button
    Public WithEvents B_ファイル読込 As System.Windows.Forms.Button
    Public WithEvents B_戻す As System.Windows.Forms.Button
    Public WithEvents B_中止 As System.Windows.Forms.Button
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents Check4 As System.Windows.Forms.CheckBox
    Public WithEvents Check5 As System.Windows.Forms.CheckBox
    Public WithEvents Text3 As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents Option1_0 As System.Windows.Forms.RadioButton
    Public WithEvents Option1_2 As System.Windows.Forms.RadioButton
    Public WithEvents B_終了 As System.Windows.Forms.Button
    Public WithEvents B_画像加工 As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label_FileName As System.Windows.Forms.Label
    Public WithEvents Check6 As System.Windows.Forms.CheckBox
    Friend WithEvents ImageKit1 As AxIMAGEKIT7Lib.AxImageKit
    Friend WithEvents ImageKit2 As AxIMAGEKIT7Lib.AxImageKit
    Friend WithEvents B_説明 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないで下さい。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fm_Paint))
        Me.Label_PhotoSize = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Combo1 = New System.Windows.Forms.ComboBox
        Me.B_スキャナー選択 = New System.Windows.Forms.Button
        Me.B_スキャナー取込 = New System.Windows.Forms.Button
        Me.B_ファイル読込 = New System.Windows.Forms.Button
        Me.B_戻す = New System.Windows.Forms.Button
        Me.B_中止 = New System.Windows.Forms.Button
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.Check4 = New System.Windows.Forms.CheckBox
        Me.Check5 = New System.Windows.Forms.CheckBox
        Me.Text3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Option1_0 = New System.Windows.Forms.RadioButton
        Me.Option1_2 = New System.Windows.Forms.RadioButton
        Me.B_終了 = New System.Windows.Forms.Button
        Me.B_画像加工 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label_FileName = New System.Windows.Forms.Label
        Me.Check6 = New System.Windows.Forms.CheckBox
        Me.ImageKit1 = New AxIMAGEKIT7Lib.AxImageKit
        Me.ImageKit2 = New AxIMAGEKIT7Lib.AxImageKit
        Me.B_説明 = New System.Windows.Forms.Button
        Me.Frame8.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.ImageKit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageKit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_PhotoSize
        '
        Me.Label_PhotoSize.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label_PhotoSize.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_PhotoSize.ForeColor = System.Drawing.Color.Blue
        Me.Label_PhotoSize.Location = New System.Drawing.Point(568, 60)
        Me.Label_PhotoSize.Name = "Label_PhotoSize"
        Me.Label_PhotoSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_PhotoSize.Size = New System.Drawing.Size(83, 21)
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
        Me.Label2.Location = New System.Drawing.Point(143, 91)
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
        Me.Combo1.Location = New System.Drawing.Point(485, 85)
        Me.Combo1.MaxDropDownItems = 16
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(169, 20)
        Me.Combo1.Sorted = True
        Me.Combo1.TabIndex = 54
        '
        'B_スキャナー選択
        '
        Me.B_スキャナー選択.BackColor = System.Drawing.Color.White
        Me.B_スキャナー選択.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_スキャナー選択.ForeColor = System.Drawing.Color.Black
        Me.B_スキャナー選択.Location = New System.Drawing.Point(398, 83)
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
        Me.B_スキャナー取込.Location = New System.Drawing.Point(657, 83)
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
        Me.B_ファイル読込.Location = New System.Drawing.Point(657, 53)
        Me.B_ファイル読込.Name = "B_ファイル読込"
        Me.B_ファイル読込.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_ファイル読込.Size = New System.Drawing.Size(81, 25)
        Me.B_ファイル読込.TabIndex = 51
        Me.B_ファイル読込.TabStop = False
        Me.B_ファイル読込.Text = "ﾌｧｲﾙ読込"
        Me.B_ファイル読込.UseVisualStyleBackColor = True
        '
        'B_戻す
        '
        Me.B_戻す.BackColor = System.Drawing.Color.White
        Me.B_戻す.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_戻す.ForeColor = System.Drawing.Color.Black
        Me.B_戻す.Location = New System.Drawing.Point(605, 14)
        Me.B_戻す.Name = "B_戻す"
        Me.B_戻す.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_戻す.Size = New System.Drawing.Size(44, 33)
        Me.B_戻す.TabIndex = 49
        Me.B_戻す.TabStop = False
        Me.B_戻す.Text = "戻す"
        Me.B_戻す.UseVisualStyleBackColor = True
        '
        'B_中止
        '
        Me.B_中止.BackColor = System.Drawing.Color.White
        Me.B_中止.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_中止.ForeColor = System.Drawing.Color.Black
        Me.B_中止.Location = New System.Drawing.Point(649, 14)
        Me.B_中止.Name = "B_中止"
        Me.B_中止.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_中止.Size = New System.Drawing.Size(44, 33)
        Me.B_中止.TabIndex = 48
        Me.B_中止.TabStop = False
        Me.B_中止.Text = "中止"
        Me.B_中止.UseVisualStyleBackColor = True
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Frame8.Controls.Add(Me.Check4)
        Me.Frame8.Controls.Add(Me.Check5)
        Me.Frame8.Controls.Add(Me.Text3)
        Me.Frame8.Controls.Add(Me.Label3)
        Me.Frame8.ForeColor = System.Drawing.Color.Black
        Me.Frame8.Location = New System.Drawing.Point(247, 5)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(310, 41)
        Me.Frame8.TabIndex = 47
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "表示"
        '
        'Check4
        '
        Me.Check4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Check4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check4.ForeColor = System.Drawing.Color.Black
        Me.Check4.Location = New System.Drawing.Point(6, 16)
        Me.Check4.Name = "Check4"
        Me.Check4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check4.Size = New System.Drawing.Size(90, 18)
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
        Me.Check5.Size = New System.Drawing.Size(97, 17)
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
        Me.Text3.Location = New System.Drawing.Point(270, 16)
        Me.Text3.MaxLength = 0
        Me.Text3.Name = "Text3"
        Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text3.Size = New System.Drawing.Size(34, 19)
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
        Me.Label3.Location = New System.Drawing.Point(205, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "グリッドの幅"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Frame3.Controls.Add(Me.Option1_0)
        Me.Frame3.Controls.Add(Me.Option1_2)
        Me.Frame3.ForeColor = System.Drawing.Color.Black
        Me.Frame3.Location = New System.Drawing.Point(103, 5)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(137, 41)
        Me.Frame3.TabIndex = 46
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "表示モード"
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
        'B_終了
        '
        Me.B_終了.BackColor = System.Drawing.Color.White
        Me.B_終了.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_終了.ForeColor = System.Drawing.Color.Black
        Me.B_終了.Location = New System.Drawing.Point(693, 14)
        Me.B_終了.Name = "B_終了"
        Me.B_終了.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_終了.Size = New System.Drawing.Size(44, 33)
        Me.B_終了.TabIndex = 45
        Me.B_終了.TabStop = False
        Me.B_終了.Text = "終了"
        Me.B_終了.UseVisualStyleBackColor = True
        '
        'B_画像加工
        '
        Me.B_画像加工.BackColor = System.Drawing.Color.White
        Me.B_画像加工.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_画像加工.ForeColor = System.Drawing.Color.Black
        Me.B_画像加工.Location = New System.Drawing.Point(103, 53)
        Me.B_画像加工.Name = "B_画像加工"
        Me.B_画像加工.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_画像加工.Size = New System.Drawing.Size(81, 25)
        Me.B_画像加工.TabIndex = 44
        Me.B_画像加工.TabStop = False
        Me.B_画像加工.Text = "画像加工"
        Me.B_画像加工.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(181, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(393, 21)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "←画像の拡大縮小、回転、切り取り、色変更を行う場合はクリックしてください"
        '
        'Label_FileName
        '
        Me.Label_FileName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label_FileName.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_FileName.ForeColor = System.Drawing.Color.Black
        Me.Label_FileName.Location = New System.Drawing.Point(8, 394)
        Me.Label_FileName.Name = "Label_FileName"
        Me.Label_FileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_FileName.Size = New System.Drawing.Size(73, 25)
        Me.Label_FileName.TabIndex = 59
        Me.Label_FileName.Text = "Label1"
        Me.Label_FileName.Visible = False
        '
        'Check6
        '
        Me.Check6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Check6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check6.ForeColor = System.Drawing.Color.Black
        Me.Check6.Location = New System.Drawing.Point(10, 5)
        Me.Check6.Name = "Check6"
        Me.Check6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check6.Size = New System.Drawing.Size(81, 17)
        Me.Check6.TabIndex = 60
        Me.Check6.Text = "ﾊﾟﾝｳｲﾝﾄﾞｳ"
        Me.Check6.UseVisualStyleBackColor = False
        '
        'ImageKit1
        '
        Me.ImageKit1.Location = New System.Drawing.Point(142, 146)
        Me.ImageKit1.Name = "ImageKit1"
        Me.ImageKit1.OcxState = CType(resources.GetObject("ImageKit1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ImageKit1.Size = New System.Drawing.Size(192, 192)
        Me.ImageKit1.TabIndex = 139
        '
        'ImageKit2
        '
        Me.ImageKit2.Location = New System.Drawing.Point(428, 185)
        Me.ImageKit2.Name = "ImageKit2"
        Me.ImageKit2.OcxState = CType(resources.GetObject("ImageKit2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ImageKit2.Size = New System.Drawing.Size(192, 192)
        Me.ImageKit2.TabIndex = 140
        Me.ImageKit2.Visible = False
        '
        'B_説明
        '
        Me.B_説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明.ForeColor = System.Drawing.Color.Olive
        Me.B_説明.Location = New System.Drawing.Point(561, 14)
        Me.B_説明.Name = "B_説明"
        Me.B_説明.Size = New System.Drawing.Size(44, 33)
        Me.B_説明.TabIndex = 184
        Me.B_説明.TabStop = False
        Me.B_説明.Text = "説明"
        Me.B_説明.UseVisualStyleBackColor = True
        '
        'fm_Paint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(786, 526)
        Me.Controls.Add(Me.B_説明)
        Me.Controls.Add(Me.ImageKit2)
        Me.Controls.Add(Me.ImageKit1)
        Me.Controls.Add(Me.Check6)
        Me.Controls.Add(Me.Label_FileName)
        Me.Controls.Add(Me.Label_PhotoSize)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Combo1)
        Me.Controls.Add(Me.B_スキャナー選択)
        Me.Controls.Add(Me.B_スキャナー取込)
        Me.Controls.Add(Me.B_ファイル読込)
        Me.Controls.Add(Me.B_戻す)
        Me.Controls.Add(Me.B_中止)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.B_終了)
        Me.Controls.Add(Me.B_画像加工)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fm_Paint"
        Me.Text = "画像編集(Paint)"
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        CType(Me.ImageKit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageKit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class

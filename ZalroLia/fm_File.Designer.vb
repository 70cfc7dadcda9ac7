<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm_File
#Region "Windows フォーム デザイナで生成されたコード "

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Drive1 As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Option1_Photo As System.Windows.Forms.RadioButton
	Public WithEvents Option1_File As System.Windows.Forms.RadioButton
	Public WithEvents lstDirList As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
	Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
	Friend WithEvents ImageKitThumb1 As AxIMAGEKIT7THUMBLib.AxImageKitThumb
	Friend WithEvents ImageKit1 As AxIMAGEKIT7Lib.AxImageKit
	Public WithEvents FILE_NAME As System.Windows.Forms.TextBox
	Public WithEvents 取り込み画像フォルダ As System.Windows.Forms.TextBox
	Friend WithEvents B_説明 As System.Windows.Forms.Button
	Friend WithEvents B_決定 As System.Windows.Forms.Button
	Friend WithEvents B_キャンセル As System.Windows.Forms.Button
	Public WithEvents ファイルTextBox As System.Windows.Forms.TextBox
	Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolTip3 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolTip4 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolTip5 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolTip6 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolTip7 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolTip8 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolTip9 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolTip10 As System.Windows.Forms.ToolTip
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fm_File))
		Me.Label1 = New System.Windows.Forms.Label
		Me.Drive1 = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.Option1_Photo = New System.Windows.Forms.RadioButton
		Me.Option1_File = New System.Windows.Forms.RadioButton
		Me.B_読込中止 = New System.Windows.Forms.Button
		Me.B_決定 = New System.Windows.Forms.Button
		Me.B_キャンセル = New System.Windows.Forms.Button
		Me.lstDirList = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox
		Me.ListBox1 = New System.Windows.Forms.ListBox
		Me.ImageKitThumb1 = New AxIMAGEKIT7THUMBLib.AxImageKitThumb
		Me.ImageKit1 = New AxIMAGEKIT7Lib.AxImageKit
		Me.FILE_NAME = New System.Windows.Forms.TextBox
		Me.取り込み画像フォルダ = New System.Windows.Forms.TextBox
		Me.B_説明 = New System.Windows.Forms.Button
		Me.ファイルTextBox = New System.Windows.Forms.TextBox
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ToolTip3 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ToolTip4 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ToolTip5 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ToolTip6 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ToolTip7 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ToolTip8 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ToolTip9 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ToolTip10 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame3.SuspendLayout()
		CType(Me.ImageKitThumb1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImageKit1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(9, 41)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(203, 12)
		Me.Label1.TabIndex = 48
		Me.Label1.Text = "フォルダを開く時はダブルクリックして下さい。"
		'
		'Drive1
		'
		Me.Drive1.BackColor = System.Drawing.Color.White
		Me.Drive1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Drive1.ForeColor = System.Drawing.Color.Black
		Me.Drive1.FormattingEnabled = True
		Me.Drive1.Location = New System.Drawing.Point(9, 12)
		Me.Drive1.MaxDropDownItems = 16
		Me.Drive1.Name = "Drive1"
		Me.Drive1.Size = New System.Drawing.Size(197, 20)
		Me.Drive1.TabIndex = 45
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.Color.WhiteSmoke
		Me.Frame3.Controls.Add(Me.Option1_Photo)
		Me.Frame3.Controls.Add(Me.Option1_File)
		Me.Frame3.ForeColor = System.Drawing.Color.Black
		Me.Frame3.Location = New System.Drawing.Point(283, 12)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(143, 41)
		Me.Frame3.TabIndex = 44
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "表示種類"
		'
		'Option1_Photo
		'
		Me.Option1_Photo.BackColor = System.Drawing.Color.WhiteSmoke
		Me.Option1_Photo.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option1_Photo.ForeColor = System.Drawing.Color.Black
		Me.Option1_Photo.Location = New System.Drawing.Point(8, 16)
		Me.Option1_Photo.Name = "Option1_Photo"
		Me.Option1_Photo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option1_Photo.Size = New System.Drawing.Size(55, 19)
		Me.Option1_Photo.TabIndex = 4
		Me.Option1_Photo.TabStop = True
		Me.Option1_Photo.Text = "画像"
		Me.Option1_Photo.UseVisualStyleBackColor = False
		'
		'Option1_File
		'
		Me.Option1_File.BackColor = System.Drawing.Color.WhiteSmoke
		Me.Option1_File.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option1_File.ForeColor = System.Drawing.Color.Black
		Me.Option1_File.Location = New System.Drawing.Point(66, 16)
		Me.Option1_File.Name = "Option1_File"
		Me.Option1_File.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option1_File.Size = New System.Drawing.Size(71, 19)
		Me.Option1_File.TabIndex = 3
		Me.Option1_File.TabStop = True
		Me.Option1_File.Text = "ﾌｧｲﾙ"
		Me.Option1_File.UseVisualStyleBackColor = False
		'
		'B_読込中止
		'
		Me.B_読込中止.BackColor = System.Drawing.Color.White
		Me.B_読込中止.Cursor = System.Windows.Forms.Cursors.Default
		Me.B_読込中止.ForeColor = System.Drawing.Color.Black
		Me.B_読込中止.Location = New System.Drawing.Point(212, 12)
		Me.B_読込中止.Name = "B_読込中止"
		Me.B_読込中止.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.B_読込中止.Size = New System.Drawing.Size(65, 21)
		Me.B_読込中止.TabIndex = 43
		Me.B_読込中止.TabStop = False
		Me.B_読込中止.Text = "読込中止"
		Me.B_読込中止.UseVisualStyleBackColor = True
		'
		'B_決定
		'
		Me.B_決定.BackColor = System.Drawing.Color.White
		Me.B_決定.Cursor = System.Windows.Forms.Cursors.Default
		Me.B_決定.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.B_決定.ForeColor = System.Drawing.Color.Black
		Me.B_決定.Location = New System.Drawing.Point(688, 16)
		Me.B_決定.Name = "B_決定"
		Me.B_決定.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.B_決定.Size = New System.Drawing.Size(51, 30)
		Me.B_決定.TabIndex = 47
		Me.B_決定.TabStop = False
		Me.B_決定.Text = "決定"
		Me.B_決定.UseVisualStyleBackColor = True
		'
		'B_キャンセル
		'
		Me.B_キャンセル.BackColor = System.Drawing.Color.White
		Me.B_キャンセル.Cursor = System.Windows.Forms.Cursors.Default
		Me.B_キャンセル.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.B_キャンセル.ForeColor = System.Drawing.Color.Black
		Me.B_キャンセル.Location = New System.Drawing.Point(636, 16)
		Me.B_キャンセル.Name = "B_キャンセル"
		Me.B_キャンセル.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.B_キャンセル.Size = New System.Drawing.Size(51, 30)
		Me.B_キャンセル.TabIndex = 46
		Me.B_キャンセル.TabStop = False
		Me.B_キャンセル.Text = "中止"
		Me.B_キャンセル.UseVisualStyleBackColor = True
		'
		'lstDirList
		'
		Me.lstDirList.BackColor = System.Drawing.Color.White
		Me.lstDirList.Cursor = System.Windows.Forms.Cursors.Default
		Me.lstDirList.ForeColor = System.Drawing.Color.Black
		Me.lstDirList.FormattingEnabled = True
		Me.lstDirList.IntegralHeight = False
		Me.lstDirList.Location = New System.Drawing.Point(9, 59)
		Me.lstDirList.Name = "lstDirList"
		Me.lstDirList.Size = New System.Drawing.Size(197, 472)
		Me.lstDirList.TabIndex = 50
		'
		'ListBox1
		'
		Me.ListBox1.BackColor = System.Drawing.Color.White
		Me.ListBox1.ForeColor = System.Drawing.Color.Black
		Me.ListBox1.FormattingEnabled = True
		Me.ListBox1.ItemHeight = 12
		Me.ListBox1.Location = New System.Drawing.Point(212, 59)
		Me.ListBox1.Name = "ListBox1"
		Me.ListBox1.Size = New System.Drawing.Size(221, 472)
		Me.ListBox1.TabIndex = 49
		'
		'ImageKitThumb1
		'
		Me.ImageKitThumb1.Location = New System.Drawing.Point(212, 59)
		Me.ImageKitThumb1.Name = "ImageKitThumb1"
		Me.ImageKitThumb1.OcxState = CType(resources.GetObject("ImageKitThumb1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.ImageKitThumb1.Size = New System.Drawing.Size(529, 472)
		Me.ImageKitThumb1.TabIndex = 52
		Me.ImageKitThumb1.Visible = False
		'
		'ImageKit1
		'
		Me.ImageKit1.Location = New System.Drawing.Point(439, 59)
		Me.ImageKit1.Name = "ImageKit1"
		Me.ImageKit1.OcxState = CType(resources.GetObject("ImageKit1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.ImageKit1.Size = New System.Drawing.Size(299, 472)
		Me.ImageKit1.TabIndex = 107
		'
		'FILE_NAME
		'
		Me.FILE_NAME.AcceptsReturn = True
		Me.FILE_NAME.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.FILE_NAME.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.FILE_NAME.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.FILE_NAME.ForeColor = System.Drawing.Color.White
		Me.FILE_NAME.Location = New System.Drawing.Point(506, 41)
		Me.FILE_NAME.MaxLength = 0
		Me.FILE_NAME.Name = "FILE_NAME"
		Me.FILE_NAME.ReadOnly = True
		Me.FILE_NAME.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FILE_NAME.Size = New System.Drawing.Size(45, 12)
		Me.FILE_NAME.TabIndex = 109
		Me.FILE_NAME.Visible = False
		'
		'取り込み画像フォルダ
		'
		Me.取り込み画像フォルダ.AcceptsReturn = True
		Me.取り込み画像フォルダ.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.取り込み画像フォルダ.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.取り込み画像フォルダ.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.取り込み画像フォルダ.ForeColor = System.Drawing.Color.White
		Me.取り込み画像フォルダ.Location = New System.Drawing.Point(439, 41)
		Me.取り込み画像フォルダ.MaxLength = 0
		Me.取り込み画像フォルダ.Name = "取り込み画像フォルダ"
		Me.取り込み画像フォルダ.ReadOnly = True
		Me.取り込み画像フォルダ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.取り込み画像フォルダ.Size = New System.Drawing.Size(61, 12)
		Me.取り込み画像フォルダ.TabIndex = 108
		Me.取り込み画像フォルダ.Visible = False
		'
		'B_説明
		'
		Me.B_説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.B_説明.ForeColor = System.Drawing.Color.Olive
		Me.B_説明.Location = New System.Drawing.Point(584, 16)
		Me.B_説明.Name = "B_説明"
		Me.B_説明.Size = New System.Drawing.Size(51, 30)
		Me.B_説明.TabIndex = 184
		Me.B_説明.TabStop = False
		Me.B_説明.Text = "説明"
		Me.B_説明.UseVisualStyleBackColor = True
		'
		'ファイルTextBox
		'
		Me.ファイルTextBox.AcceptsReturn = True
		Me.ファイルTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ファイルTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.ファイルTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ファイルTextBox.ForeColor = System.Drawing.Color.White
		Me.ファイルTextBox.Location = New System.Drawing.Point(432, 12)
		Me.ファイルTextBox.MaxLength = 0
		Me.ファイルTextBox.Name = "ファイルTextBox"
		Me.ファイルTextBox.ReadOnly = True
		Me.ファイルTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ファイルTextBox.Size = New System.Drawing.Size(45, 12)
		Me.ファイルTextBox.TabIndex = 185
		Me.ファイルTextBox.Visible = False
		'
		'fm_File
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.WhiteSmoke
		Me.ClientSize = New System.Drawing.Size(754, 540)
		Me.Controls.Add(Me.ファイルTextBox)
		Me.Controls.Add(Me.B_説明)
		Me.Controls.Add(Me.FILE_NAME)
		Me.Controls.Add(Me.取り込み画像フォルダ)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Drive1)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.B_読込中止)
		Me.Controls.Add(Me.B_決定)
		Me.Controls.Add(Me.B_キャンセル)
		Me.Controls.Add(Me.lstDirList)
		Me.Controls.Add(Me.ListBox1)
		Me.Controls.Add(Me.ImageKitThumb1)
		Me.Controls.Add(Me.ImageKit1)
		Me.ForeColor = System.Drawing.Color.Black
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "fm_File"
		Me.Text = "画像ファイル読込(fm_File)"
		Me.Frame3.ResumeLayout(False)
		CType(Me.ImageKitThumb1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImageKit1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents B_読込中止 As System.Windows.Forms.Button
#End Region 
End Class

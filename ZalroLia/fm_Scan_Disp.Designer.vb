<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm_Scan_Disp
#Region "Windows フォーム デザイナーで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the component list
        ' throws.
        Try
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public WithEvents Label_FileName As System.Windows.Forms.Label
    Public WithEvents Check6 As System.Windows.Forms.CheckBox
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents Check4 As System.Windows.Forms.CheckBox
    Public WithEvents Check5 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Text3 holds the grid width. It starts as "1" and is read with CDbl, so it must hold a number
    ''' whenever the grid is shown.
    ''' </summary>
    Public WithEvents Text3 As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents Option1_0 As System.Windows.Forms.RadioButton
    Public WithEvents Option1_2 As System.Windows.Forms.RadioButton
    Public WithEvents B_終了 As System.Windows.Forms.Button
    ''' <summary>
    ''' ImageKit1 shows the scanned image. Its initial settings come from the OcxState resource, so
    ''' designer changes to it live there, not in code.
    ''' </summary>
    Friend WithEvents ImageKit1 As AxIMAGEKIT7Lib.AxImageKit
    Friend WithEvents B_説明 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' This box is hidden. クリアー処理 always sets it False, and that value is stored with the record.
    ''' </summary>
    Friend WithEvents Chkスキャナー取り込み区分 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt追番 As System.Windows.Forms.TextBox
    Friend WithEvents lbl追番 As System.Windows.Forms.Label
    ''' <summary>
    ''' Chk分類01 to 05, Chkデータ種類 and Chk備考 are hidden. When one is checked, クリアー処理 keeps the matching
    ''' field instead of emptying it.
    ''' </summary>
    Friend WithEvents Chk分類05 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk分類04 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk分類03 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk分類02 As System.Windows.Forms.CheckBox
    Friend WithEvents Cmb分類名05 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl分類名05 As System.Windows.Forms.Label
    Friend WithEvents Cmb分類名04 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl分類名04 As System.Windows.Forms.Label
    Friend WithEvents Cmb分類名03 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl分類名03 As System.Windows.Forms.Label
    Friend WithEvents Cmb分類名02 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl分類名02 As System.Windows.Forms.Label
    Friend WithEvents 保管場所 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt備考 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This box is hidden. クリアー処理 resets it to 0, and registration takes the ID from
    ''' GF_データ管理_MaxID, not from this box.
    ''' </summary>
    Friend WithEvents Txtデータ管理ID As System.Windows.Forms.TextBox
    Friend WithEvents Txt説明 As System.Windows.Forms.TextBox
    Friend WithEvents Txt保管場所 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb分類名01 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmpデータ種類 As System.Windows.Forms.ComboBox
    Friend WithEvents B_登録 As System.Windows.Forms.Button
    Friend WithEvents lblデータ種類 As System.Windows.Forms.Label
    Friend WithEvents lbl説明 As System.Windows.Forms.Label
    Friend WithEvents lbl分類名01 As System.Windows.Forms.Label
    Friend WithEvents Chk備考 As System.Windows.Forms.CheckBox
    Friend WithEvents Chkデータ種類 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk分類01 As System.Windows.Forms.CheckBox
    Friend WithEvents B_クリアー内容 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fm_Scan_Disp))
        Me.Label_FileName = New System.Windows.Forms.Label()
        Me.Check6 = New System.Windows.Forms.CheckBox()
        Me.Frame8 = New System.Windows.Forms.GroupBox()
        Me.Check4 = New System.Windows.Forms.CheckBox()
        Me.Check5 = New System.Windows.Forms.CheckBox()
        Me.Text3 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Option1_0 = New System.Windows.Forms.RadioButton()
        Me.Option1_2 = New System.Windows.Forms.RadioButton()
        Me.B_終了 = New System.Windows.Forms.Button()
        Me.ImageKit1 = New AxIMAGEKIT7Lib.AxImageKit()
        Me.B_説明 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.B_クリアー内容 = New System.Windows.Forms.Button()
        Me.Chkスキャナー取り込み区分 = New System.Windows.Forms.CheckBox()
        Me.Txt追番 = New System.Windows.Forms.TextBox()
        Me.lbl追番 = New System.Windows.Forms.Label()
        Me.Chk分類05 = New System.Windows.Forms.CheckBox()
        Me.Chk分類04 = New System.Windows.Forms.CheckBox()
        Me.Chk分類03 = New System.Windows.Forms.CheckBox()
        Me.Chk分類02 = New System.Windows.Forms.CheckBox()
        Me.Cmb分類名05 = New System.Windows.Forms.ComboBox()
        Me.lbl分類名05 = New System.Windows.Forms.Label()
        Me.Cmb分類名04 = New System.Windows.Forms.ComboBox()
        Me.lbl分類名04 = New System.Windows.Forms.Label()
        Me.Cmb分類名03 = New System.Windows.Forms.ComboBox()
        Me.lbl分類名03 = New System.Windows.Forms.Label()
        Me.Cmb分類名02 = New System.Windows.Forms.ComboBox()
        Me.lbl分類名02 = New System.Windows.Forms.Label()
        Me.保管場所 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt備考 = New System.Windows.Forms.TextBox()
        Me.Txtデータ管理ID = New System.Windows.Forms.TextBox()
        Me.Txt説明 = New System.Windows.Forms.TextBox()
        Me.Txt保管場所 = New System.Windows.Forms.TextBox()
        Me.Cmb分類名01 = New System.Windows.Forms.ComboBox()
        Me.Cmpデータ種類 = New System.Windows.Forms.ComboBox()
        Me.B_登録 = New System.Windows.Forms.Button()
        Me.lblデータ種類 = New System.Windows.Forms.Label()
        Me.lbl説明 = New System.Windows.Forms.Label()
        Me.lbl分類名01 = New System.Windows.Forms.Label()
        Me.Chk備考 = New System.Windows.Forms.CheckBox()
        Me.Chkデータ種類 = New System.Windows.Forms.CheckBox()
        Me.Chk分類01 = New System.Windows.Forms.CheckBox()
        Me.Frame8.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.ImageKit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_FileName
        '
        Me.Label_FileName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label_FileName.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_FileName.ForeColor = System.Drawing.Color.Black
        Me.Label_FileName.Location = New System.Drawing.Point(375, 38)
        Me.Label_FileName.Name = "Label_FileName"
        Me.Label_FileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_FileName.Size = New System.Drawing.Size(73, 16)
        Me.Label_FileName.TabIndex = 52
        Me.Label_FileName.Text = "Label1"
        Me.Label_FileName.Visible = False
        '
        'Check6
        '
        Me.Check6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Check6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check6.ForeColor = System.Drawing.Color.Black
        Me.Check6.Location = New System.Drawing.Point(377, 12)
        Me.Check6.Name = "Check6"
        Me.Check6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check6.Size = New System.Drawing.Size(81, 17)
        Me.Check6.TabIndex = 51
        Me.Check6.Text = "ﾊﾟﾝｳｲﾝﾄﾞｳ"
        Me.Check6.UseVisualStyleBackColor = False
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Frame8.Controls.Add(Me.Check4)
        Me.Frame8.Controls.Add(Me.Check5)
        Me.Frame8.Controls.Add(Me.Text3)
        Me.Frame8.Controls.Add(Me.Label3)
        Me.Frame8.ForeColor = System.Drawing.Color.Black
        Me.Frame8.Location = New System.Drawing.Point(377, 118)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(310, 41)
        Me.Frame8.TabIndex = 50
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
        Me.Check4.Size = New System.Drawing.Size(81, 18)
        Me.Check4.TabIndex = 11
        Me.Check4.Text = "定規の表示"
        Me.Check4.UseVisualStyleBackColor = False
        '
        'Check5
        '
        Me.Check5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Check5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check5.ForeColor = System.Drawing.Color.Black
        Me.Check5.Location = New System.Drawing.Point(93, 16)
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
        Me.Text3.Location = New System.Drawing.Point(270, 13)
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
        Me.Frame3.Location = New System.Drawing.Point(377, 71)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(137, 41)
        Me.Frame3.TabIndex = 49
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
        Me.B_終了.Location = New System.Drawing.Point(697, 12)
        Me.B_終了.Name = "B_終了"
        Me.B_終了.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_終了.Size = New System.Drawing.Size(57, 33)
        Me.B_終了.TabIndex = 48
        Me.B_終了.TabStop = False
        Me.B_終了.Text = "終了"
        Me.B_終了.UseVisualStyleBackColor = True
        '
        'ImageKit1
        '
        Me.ImageKit1.Location = New System.Drawing.Point(12, 12)
        Me.ImageKit1.Name = "ImageKit1"
        Me.ImageKit1.OcxState = CType(resources.GetObject("ImageKit1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ImageKit1.Size = New System.Drawing.Size(350, 495)
        Me.ImageKit1.TabIndex = 58
        '
        'B_説明
        '
        Me.B_説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明.ForeColor = System.Drawing.Color.Olive
        Me.B_説明.Location = New System.Drawing.Point(630, 12)
        Me.B_説明.Name = "B_説明"
        Me.B_説明.Size = New System.Drawing.Size(65, 33)
        Me.B_説明.TabIndex = 184
        Me.B_説明.TabStop = False
        Me.B_説明.Text = "説明"
        Me.B_説明.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.B_クリアー内容)
        Me.Panel1.Controls.Add(Me.Chkスキャナー取り込み区分)
        Me.Panel1.Controls.Add(Me.Txt追番)
        Me.Panel1.Controls.Add(Me.lbl追番)
        Me.Panel1.Controls.Add(Me.Chk分類05)
        Me.Panel1.Controls.Add(Me.Chk分類04)
        Me.Panel1.Controls.Add(Me.Chk分類03)
        Me.Panel1.Controls.Add(Me.Chk分類02)
        Me.Panel1.Controls.Add(Me.Cmb分類名05)
        Me.Panel1.Controls.Add(Me.lbl分類名05)
        Me.Panel1.Controls.Add(Me.Cmb分類名04)
        Me.Panel1.Controls.Add(Me.lbl分類名04)
        Me.Panel1.Controls.Add(Me.Cmb分類名03)
        Me.Panel1.Controls.Add(Me.lbl分類名03)
        Me.Panel1.Controls.Add(Me.Cmb分類名02)
        Me.Panel1.Controls.Add(Me.lbl分類名02)
        Me.Panel1.Controls.Add(Me.保管場所)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Txt備考)
        Me.Panel1.Controls.Add(Me.Txtデータ管理ID)
        Me.Panel1.Controls.Add(Me.Txt説明)
        Me.Panel1.Controls.Add(Me.Txt保管場所)
        Me.Panel1.Controls.Add(Me.Cmb分類名01)
        Me.Panel1.Controls.Add(Me.Cmpデータ種類)
        Me.Panel1.Controls.Add(Me.B_登録)
        Me.Panel1.Controls.Add(Me.lblデータ種類)
        Me.Panel1.Controls.Add(Me.lbl説明)
        Me.Panel1.Controls.Add(Me.lbl分類名01)
        Me.Panel1.Controls.Add(Me.Chk備考)
        Me.Panel1.Controls.Add(Me.Chkデータ種類)
        Me.Panel1.Controls.Add(Me.Chk分類01)
        Me.Panel1.Location = New System.Drawing.Point(377, 173)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(377, 331)
        Me.Panel1.TabIndex = 185
        '
        'B_クリアー内容
        '
        Me.B_クリアー内容.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_クリアー内容.ForeColor = System.Drawing.Color.Black
        Me.B_クリアー内容.Location = New System.Drawing.Point(198, 281)
        Me.B_クリアー内容.Name = "B_クリアー内容"
        Me.B_クリアー内容.Size = New System.Drawing.Size(78, 32)
        Me.B_クリアー内容.TabIndex = 111
        Me.B_クリアー内容.TabStop = False
        Me.B_クリアー内容.Text = "中止・ｸﾘｱｰ"
        Me.B_クリアー内容.UseVisualStyleBackColor = True
        '
        'Chkスキャナー取り込み区分
        '
        Me.Chkスキャナー取り込み区分.Location = New System.Drawing.Point(46, 306)
        Me.Chkスキャナー取り込み区分.Name = "Chkスキャナー取り込み区分"
        Me.Chkスキャナー取り込み区分.Size = New System.Drawing.Size(16, 24)
        Me.Chkスキャナー取り込み区分.TabIndex = 110
        Me.Chkスキャナー取り込み区分.Visible = False
        '
        'Txt追番
        '
        Me.Txt追番.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt追番.ForeColor = System.Drawing.Color.Black
        Me.Txt追番.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt追番.Location = New System.Drawing.Point(294, 190)
        Me.Txt追番.Name = "Txt追番"
        Me.Txt追番.Size = New System.Drawing.Size(47, 19)
        Me.Txt追番.TabIndex = 109
        Me.Txt追番.Text = "Txt追番"
        Me.Txt追番.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl追番
        '
        Me.lbl追番.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl追番.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl追番.ForeColor = System.Drawing.Color.White
        Me.lbl追番.Location = New System.Drawing.Point(251, 190)
        Me.lbl追番.Name = "lbl追番"
        Me.lbl追番.Size = New System.Drawing.Size(37, 19)
        Me.lbl追番.TabIndex = 108
        Me.lbl追番.Text = "追番"
        Me.lbl追番.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk分類05
        '
        Me.Chk分類05.Location = New System.Drawing.Point(345, 112)
        Me.Chk分類05.Name = "Chk分類05"
        Me.Chk分類05.Size = New System.Drawing.Size(24, 24)
        Me.Chk分類05.TabIndex = 107
        Me.Chk分類05.Visible = False
        '
        'Chk分類04
        '
        Me.Chk分類04.Location = New System.Drawing.Point(345, 86)
        Me.Chk分類04.Name = "Chk分類04"
        Me.Chk分類04.Size = New System.Drawing.Size(24, 24)
        Me.Chk分類04.TabIndex = 106
        Me.Chk分類04.Visible = False
        '
        'Chk分類03
        '
        Me.Chk分類03.Location = New System.Drawing.Point(345, 60)
        Me.Chk分類03.Name = "Chk分類03"
        Me.Chk分類03.Size = New System.Drawing.Size(24, 24)
        Me.Chk分類03.TabIndex = 105
        Me.Chk分類03.Visible = False
        '
        'Chk分類02
        '
        Me.Chk分類02.Location = New System.Drawing.Point(345, 34)
        Me.Chk分類02.Name = "Chk分類02"
        Me.Chk分類02.Size = New System.Drawing.Size(24, 24)
        Me.Chk分類02.TabIndex = 104
        Me.Chk分類02.Visible = False
        '
        'Cmb分類名05
        '
        Me.Cmb分類名05.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名05.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名05.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名05.Location = New System.Drawing.Point(78, 112)
        Me.Cmb分類名05.MaxDropDownItems = 30
        Me.Cmb分類名05.Name = "Cmb分類名05"
        Me.Cmb分類名05.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名05.TabIndex = 102
        Me.Cmb分類名05.Text = "Cmb分類名05"
        '
        'lbl分類名05
        '
        Me.lbl分類名05.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl分類名05.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類名05.ForeColor = System.Drawing.Color.White
        Me.lbl分類名05.Location = New System.Drawing.Point(8, 112)
        Me.lbl分類名05.Name = "lbl分類名05"
        Me.lbl分類名05.Size = New System.Drawing.Size(67, 19)
        Me.lbl分類名05.TabIndex = 103
        Me.lbl分類名05.Text = "分類名05"
        Me.lbl分類名05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cmb分類名04
        '
        Me.Cmb分類名04.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名04.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名04.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名04.Location = New System.Drawing.Point(78, 86)
        Me.Cmb分類名04.MaxDropDownItems = 30
        Me.Cmb分類名04.Name = "Cmb分類名04"
        Me.Cmb分類名04.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名04.TabIndex = 100
        Me.Cmb分類名04.Text = "Cmb分類名04"
        '
        'lbl分類名04
        '
        Me.lbl分類名04.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl分類名04.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類名04.ForeColor = System.Drawing.Color.White
        Me.lbl分類名04.Location = New System.Drawing.Point(8, 86)
        Me.lbl分類名04.Name = "lbl分類名04"
        Me.lbl分類名04.Size = New System.Drawing.Size(67, 19)
        Me.lbl分類名04.TabIndex = 101
        Me.lbl分類名04.Text = "分類名04"
        Me.lbl分類名04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cmb分類名03
        '
        Me.Cmb分類名03.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名03.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名03.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名03.Location = New System.Drawing.Point(78, 60)
        Me.Cmb分類名03.MaxDropDownItems = 30
        Me.Cmb分類名03.Name = "Cmb分類名03"
        Me.Cmb分類名03.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名03.TabIndex = 98
        Me.Cmb分類名03.Text = "Cmb分類名03"
        '
        'lbl分類名03
        '
        Me.lbl分類名03.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl分類名03.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類名03.ForeColor = System.Drawing.Color.White
        Me.lbl分類名03.Location = New System.Drawing.Point(8, 60)
        Me.lbl分類名03.Name = "lbl分類名03"
        Me.lbl分類名03.Size = New System.Drawing.Size(67, 19)
        Me.lbl分類名03.TabIndex = 99
        Me.lbl分類名03.Text = "分類名03"
        Me.lbl分類名03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cmb分類名02
        '
        Me.Cmb分類名02.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名02.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名02.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名02.Location = New System.Drawing.Point(78, 34)
        Me.Cmb分類名02.MaxDropDownItems = 30
        Me.Cmb分類名02.Name = "Cmb分類名02"
        Me.Cmb分類名02.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名02.TabIndex = 96
        Me.Cmb分類名02.Text = "Cmb分類名02"
        '
        'lbl分類名02
        '
        Me.lbl分類名02.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl分類名02.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類名02.ForeColor = System.Drawing.Color.White
        Me.lbl分類名02.Location = New System.Drawing.Point(8, 34)
        Me.lbl分類名02.Name = "lbl分類名02"
        Me.lbl分類名02.Size = New System.Drawing.Size(67, 19)
        Me.lbl分類名02.TabIndex = 97
        Me.lbl分類名02.Text = "分類名02"
        Me.lbl分類名02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '保管場所
        '
        Me.保管場所.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.保管場所.Location = New System.Drawing.Point(106, 281)
        Me.保管場所.Name = "保管場所"
        Me.保管場所.Size = New System.Drawing.Size(72, 22)
        Me.保管場所.TabIndex = 46
        Me.保管場所.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 214)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 54)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "備考"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt備考
        '
        Me.Txt備考.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt備考.ForeColor = System.Drawing.Color.Black
        Me.Txt備考.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt備考.Location = New System.Drawing.Point(78, 214)
        Me.Txt備考.Multiline = True
        Me.Txt備考.Name = "Txt備考"
        Me.Txt備考.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt備考.Size = New System.Drawing.Size(263, 54)
        Me.Txt備考.TabIndex = 70
        Me.Txt備考.Text = "Txt備考"
        '
        'Txtデータ管理ID
        '
        Me.Txtデータ管理ID.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtデータ管理ID.Location = New System.Drawing.Point(137, 281)
        Me.Txtデータ管理ID.Name = "Txtデータ管理ID"
        Me.Txtデータ管理ID.Size = New System.Drawing.Size(41, 19)
        Me.Txtデータ管理ID.TabIndex = 73
        Me.Txtデータ管理ID.Visible = False
        '
        'Txt説明
        '
        Me.Txt説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt説明.ForeColor = System.Drawing.Color.Black
        Me.Txt説明.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Txt説明.Location = New System.Drawing.Point(78, 164)
        Me.Txt説明.Name = "Txt説明"
        Me.Txt説明.Size = New System.Drawing.Size(263, 19)
        Me.Txt説明.TabIndex = 66
        Me.Txt説明.Text = "Txt説明"
        '
        'Txt保管場所
        '
        Me.Txt保管場所.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt保管場所.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt保管場所.Location = New System.Drawing.Point(10, 281)
        Me.Txt保管場所.Name = "Txt保管場所"
        Me.Txt保管場所.Size = New System.Drawing.Size(82, 19)
        Me.Txt保管場所.TabIndex = 72
        Me.Txt保管場所.Text = "Txt保管場所"
        Me.Txt保管場所.Visible = False
        '
        'Cmb分類名01
        '
        Me.Cmb分類名01.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb分類名01.ForeColor = System.Drawing.Color.Black
        Me.Cmb分類名01.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmb分類名01.Location = New System.Drawing.Point(78, 8)
        Me.Cmb分類名01.MaxDropDownItems = 30
        Me.Cmb分類名01.Name = "Cmb分類名01"
        Me.Cmb分類名01.Size = New System.Drawing.Size(263, 20)
        Me.Cmb分類名01.TabIndex = 64
        Me.Cmb分類名01.Text = "Cmb分類名01"
        '
        'Cmpデータ種類
        '
        Me.Cmpデータ種類.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmpデータ種類.ForeColor = System.Drawing.Color.Black
        Me.Cmpデータ種類.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Cmpデータ種類.Location = New System.Drawing.Point(78, 139)
        Me.Cmpデータ種類.MaxDropDownItems = 30
        Me.Cmpデータ種類.Name = "Cmpデータ種類"
        Me.Cmpデータ種類.Size = New System.Drawing.Size(263, 20)
        Me.Cmpデータ種類.TabIndex = 65
        Me.Cmpデータ種類.Text = "Cmbデータ種類"
        '
        'B_登録
        '
        Me.B_登録.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_登録.ForeColor = System.Drawing.Color.Black
        Me.B_登録.Location = New System.Drawing.Point(277, 281)
        Me.B_登録.Name = "B_登録"
        Me.B_登録.Size = New System.Drawing.Size(64, 32)
        Me.B_登録.TabIndex = 78
        Me.B_登録.TabStop = False
        Me.B_登録.Text = "新規登録"
        Me.B_登録.UseVisualStyleBackColor = True
        '
        'lblデータ種類
        '
        Me.lblデータ種類.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblデータ種類.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblデータ種類.ForeColor = System.Drawing.Color.White
        Me.lblデータ種類.Location = New System.Drawing.Point(8, 139)
        Me.lblデータ種類.Name = "lblデータ種類"
        Me.lblデータ種類.Size = New System.Drawing.Size(67, 19)
        Me.lblデータ種類.TabIndex = 67
        Me.lblデータ種類.Text = "データ種類"
        Me.lblデータ種類.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl説明
        '
        Me.lbl説明.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl説明.ForeColor = System.Drawing.Color.White
        Me.lbl説明.Location = New System.Drawing.Point(8, 164)
        Me.lbl説明.Name = "lbl説明"
        Me.lbl説明.Size = New System.Drawing.Size(67, 19)
        Me.lbl説明.TabIndex = 71
        Me.lbl説明.Text = "説明"
        Me.lbl説明.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl分類名01
        '
        Me.lbl分類名01.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl分類名01.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類名01.ForeColor = System.Drawing.Color.White
        Me.lbl分類名01.Location = New System.Drawing.Point(8, 8)
        Me.lbl分類名01.Name = "lbl分類名01"
        Me.lbl分類名01.Size = New System.Drawing.Size(67, 19)
        Me.lbl分類名01.TabIndex = 75
        Me.lbl分類名01.Text = "分類名01"
        Me.lbl分類名01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk備考
        '
        Me.Chk備考.Location = New System.Drawing.Point(345, 230)
        Me.Chk備考.Name = "Chk備考"
        Me.Chk備考.Size = New System.Drawing.Size(16, 24)
        Me.Chk備考.TabIndex = 94
        Me.Chk備考.Visible = False
        '
        'Chkデータ種類
        '
        Me.Chkデータ種類.Location = New System.Drawing.Point(345, 139)
        Me.Chkデータ種類.Name = "Chkデータ種類"
        Me.Chkデータ種類.Size = New System.Drawing.Size(24, 24)
        Me.Chkデータ種類.TabIndex = 92
        Me.Chkデータ種類.Visible = False
        '
        'Chk分類01
        '
        Me.Chk分類01.Location = New System.Drawing.Point(345, 8)
        Me.Chk分類01.Name = "Chk分類01"
        Me.Chk分類01.Size = New System.Drawing.Size(24, 24)
        Me.Chk分類01.TabIndex = 91
        Me.Chk分類01.Visible = False
        '
        'fm_Scan_Disp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(757, 519)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.B_説明)
        Me.Controls.Add(Me.ImageKit1)
        Me.Controls.Add(Me.Label_FileName)
        Me.Controls.Add(Me.Check6)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.B_終了)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fm_Scan_Disp"
        Me.Text = "スキャナー取り込み画像"
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        CType(Me.ImageKit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_復元
    Inherits System.Windows.Forms.Form

    'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_復元))
        Me.B_バックアップファイル = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.B_復元_SAT = New System.Windows.Forms.Button
        Me.B_復元_FRI = New System.Windows.Forms.Button
        Me.B_復元_THU = New System.Windows.Forms.Button
        Me.B_復元_WED = New System.Windows.Forms.Button
        Me.B_復元_TUE = New System.Windows.Forms.Button
        Me.B_復元_MON = New System.Windows.Forms.Button
        Me.B_復元_SUN = New System.Windows.Forms.Button
        Me.TxtSAT1 = New System.Windows.Forms.TextBox
        Me.TxtFRI1 = New System.Windows.Forms.TextBox
        Me.TxtTHU1 = New System.Windows.Forms.TextBox
        Me.TxtWED1 = New System.Windows.Forms.TextBox
        Me.TxtTUE1 = New System.Windows.Forms.TextBox
        Me.TxtMON1 = New System.Windows.Forms.TextBox
        Me.TxtSUN1 = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Txtバックアップファイル = New System.Windows.Forms.TextBox
        Me.TxtメインDBフォルダ = New System.Windows.Forms.TextBox
        Me.B_説明 = New System.Windows.Forms.Button
        Me.B_閉じる = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Txtバックアップフォルダ = New System.Windows.Forms.TextBox
        Dim Label10 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim バックアップファイルLabel As System.Windows.Forms.Label
        Dim メインDBフォルダLabel As System.Windows.Forms.Label
        Label10 = New System.Windows.Forms.Label
        Label9 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label6 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        バックアップファイルLabel = New System.Windows.Forms.Label
        メインDBフォルダLabel = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label10.ForeColor = System.Drawing.Color.White
        Label10.Location = New System.Drawing.Point(11, 344)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(72, 19)
        Label10.TabIndex = 543
        Label10.Text = "SAT"
        Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label9.ForeColor = System.Drawing.Color.White
        Label9.Location = New System.Drawing.Point(11, 313)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(72, 19)
        Label9.TabIndex = 542
        Label9.Text = "FRI"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label8.ForeColor = System.Drawing.Color.White
        Label8.Location = New System.Drawing.Point(11, 282)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(72, 19)
        Label8.TabIndex = 541
        Label8.Text = "THU"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label7.ForeColor = System.Drawing.Color.White
        Label7.Location = New System.Drawing.Point(11, 251)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(72, 19)
        Label7.TabIndex = 540
        Label7.Text = "WED"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label6.ForeColor = System.Drawing.Color.White
        Label6.Location = New System.Drawing.Point(11, 220)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(72, 19)
        Label6.TabIndex = 539
        Label6.Text = "TUE"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label5.ForeColor = System.Drawing.Color.White
        Label5.Location = New System.Drawing.Point(11, 189)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(72, 19)
        Label5.TabIndex = 538
        Label5.Text = "MON"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label4.ForeColor = System.Drawing.Color.White
        Label4.Location = New System.Drawing.Point(11, 158)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(72, 19)
        Label4.TabIndex = 537
        Label4.Text = "SUN"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label3.ForeColor = System.Drawing.Color.White
        Label3.Location = New System.Drawing.Point(91, 134)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(397, 19)
        Label3.TabIndex = 536
        Label3.Text = "バックアップ履歴"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'バックアップファイルLabel
        '
        バックアップファイルLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        バックアップファイルLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        バックアップファイルLabel.ForeColor = System.Drawing.Color.White
        バックアップファイルLabel.Location = New System.Drawing.Point(11, 82)
        バックアップファイルLabel.Name = "バックアップファイルLabel"
        バックアップファイルLabel.Size = New System.Drawing.Size(128, 35)
        バックアップファイルLabel.TabIndex = 532
        バックアップファイルLabel.Text = "バックアップファイル"
        バックアップファイルLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メインDBフォルダLabel
        '
        メインDBフォルダLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        メインDBフォルダLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        メインDBフォルダLabel.ForeColor = System.Drawing.Color.White
        メインDBフォルダLabel.Location = New System.Drawing.Point(11, 437)
        メインDBフォルダLabel.Name = "メインDBフォルダLabel"
        メインDBフォルダLabel.Size = New System.Drawing.Size(128, 35)
        メインDBフォルダLabel.TabIndex = 530
        メインDBフォルダLabel.Text = "メインDBフォルダ"
        メインDBフォルダLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_バックアップファイル
        '
        Me.B_バックアップファイル.BackColor = System.Drawing.SystemColors.ControlLight
        Me.B_バックアップファイル.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_バックアップファイル.Image = CType(resources.GetObject("B_バックアップファイル.Image"), System.Drawing.Image)
        Me.B_バックアップファイル.Location = New System.Drawing.Point(582, 82)
        Me.B_バックアップファイル.Name = "B_バックアップファイル"
        Me.B_バックアップファイル.Size = New System.Drawing.Size(30, 22)
        Me.B_バックアップファイル.TabIndex = 560
        Me.B_バックアップファイル.TabStop = False
        Me.B_バックアップファイル.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(64, 58)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(422, 12)
        Me.Label11.TabIndex = 558
        Me.Label11.Text = "バックアップされたファイルを指定して下さい。(QUAVORO-ManagerV100Rv.mdb)↓↓↓"
        '
        'B_復元_SAT
        '
        Me.B_復元_SAT.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_復元_SAT.ForeColor = System.Drawing.Color.Black
        Me.B_復元_SAT.Location = New System.Drawing.Point(494, 344)
        Me.B_復元_SAT.Name = "B_復元_SAT"
        Me.B_復元_SAT.Size = New System.Drawing.Size(55, 23)
        Me.B_復元_SAT.TabIndex = 557
        Me.B_復元_SAT.TabStop = False
        Me.B_復元_SAT.Text = "復元"
        Me.B_復元_SAT.UseVisualStyleBackColor = True
        '
        'B_復元_FRI
        '
        Me.B_復元_FRI.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_復元_FRI.ForeColor = System.Drawing.Color.Black
        Me.B_復元_FRI.Location = New System.Drawing.Point(494, 313)
        Me.B_復元_FRI.Name = "B_復元_FRI"
        Me.B_復元_FRI.Size = New System.Drawing.Size(55, 23)
        Me.B_復元_FRI.TabIndex = 556
        Me.B_復元_FRI.TabStop = False
        Me.B_復元_FRI.Text = "復元"
        Me.B_復元_FRI.UseVisualStyleBackColor = True
        '
        'B_復元_THU
        '
        Me.B_復元_THU.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_復元_THU.ForeColor = System.Drawing.Color.Black
        Me.B_復元_THU.Location = New System.Drawing.Point(494, 282)
        Me.B_復元_THU.Name = "B_復元_THU"
        Me.B_復元_THU.Size = New System.Drawing.Size(55, 23)
        Me.B_復元_THU.TabIndex = 555
        Me.B_復元_THU.TabStop = False
        Me.B_復元_THU.Text = "復元"
        Me.B_復元_THU.UseVisualStyleBackColor = True
        '
        'B_復元_WED
        '
        Me.B_復元_WED.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_復元_WED.ForeColor = System.Drawing.Color.Black
        Me.B_復元_WED.Location = New System.Drawing.Point(494, 251)
        Me.B_復元_WED.Name = "B_復元_WED"
        Me.B_復元_WED.Size = New System.Drawing.Size(55, 23)
        Me.B_復元_WED.TabIndex = 554
        Me.B_復元_WED.TabStop = False
        Me.B_復元_WED.Text = "復元"
        Me.B_復元_WED.UseVisualStyleBackColor = True
        '
        'B_復元_TUE
        '
        Me.B_復元_TUE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_復元_TUE.ForeColor = System.Drawing.Color.Black
        Me.B_復元_TUE.Location = New System.Drawing.Point(494, 220)
        Me.B_復元_TUE.Name = "B_復元_TUE"
        Me.B_復元_TUE.Size = New System.Drawing.Size(55, 23)
        Me.B_復元_TUE.TabIndex = 553
        Me.B_復元_TUE.TabStop = False
        Me.B_復元_TUE.Text = "復元"
        Me.B_復元_TUE.UseVisualStyleBackColor = True
        '
        'B_復元_MON
        '
        Me.B_復元_MON.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_復元_MON.ForeColor = System.Drawing.Color.Black
        Me.B_復元_MON.Location = New System.Drawing.Point(494, 189)
        Me.B_復元_MON.Name = "B_復元_MON"
        Me.B_復元_MON.Size = New System.Drawing.Size(55, 23)
        Me.B_復元_MON.TabIndex = 552
        Me.B_復元_MON.TabStop = False
        Me.B_復元_MON.Text = "復元"
        Me.B_復元_MON.UseVisualStyleBackColor = True
        '
        'B_復元_SUN
        '
        Me.B_復元_SUN.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_復元_SUN.ForeColor = System.Drawing.Color.Black
        Me.B_復元_SUN.Location = New System.Drawing.Point(494, 158)
        Me.B_復元_SUN.Name = "B_復元_SUN"
        Me.B_復元_SUN.Size = New System.Drawing.Size(55, 23)
        Me.B_復元_SUN.TabIndex = 551
        Me.B_復元_SUN.TabStop = False
        Me.B_復元_SUN.Text = "復元"
        Me.B_復元_SUN.UseVisualStyleBackColor = True
        '
        'TxtSAT1
        '
        Me.TxtSAT1.BackColor = System.Drawing.Color.White
        Me.TxtSAT1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSAT1.ForeColor = System.Drawing.Color.Black
        Me.TxtSAT1.Location = New System.Drawing.Point(91, 344)
        Me.TxtSAT1.Name = "TxtSAT1"
        Me.TxtSAT1.ReadOnly = True
        Me.TxtSAT1.Size = New System.Drawing.Size(397, 19)
        Me.TxtSAT1.TabIndex = 550
        Me.TxtSAT1.TabStop = False
        Me.TxtSAT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtFRI1
        '
        Me.TxtFRI1.BackColor = System.Drawing.Color.White
        Me.TxtFRI1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFRI1.ForeColor = System.Drawing.Color.Black
        Me.TxtFRI1.Location = New System.Drawing.Point(91, 313)
        Me.TxtFRI1.Name = "TxtFRI1"
        Me.TxtFRI1.ReadOnly = True
        Me.TxtFRI1.Size = New System.Drawing.Size(397, 19)
        Me.TxtFRI1.TabIndex = 549
        Me.TxtFRI1.TabStop = False
        Me.TxtFRI1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTHU1
        '
        Me.TxtTHU1.BackColor = System.Drawing.Color.White
        Me.TxtTHU1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTHU1.ForeColor = System.Drawing.Color.Black
        Me.TxtTHU1.Location = New System.Drawing.Point(91, 282)
        Me.TxtTHU1.Name = "TxtTHU1"
        Me.TxtTHU1.ReadOnly = True
        Me.TxtTHU1.Size = New System.Drawing.Size(397, 19)
        Me.TxtTHU1.TabIndex = 548
        Me.TxtTHU1.TabStop = False
        Me.TxtTHU1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtWED1
        '
        Me.TxtWED1.BackColor = System.Drawing.Color.White
        Me.TxtWED1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtWED1.ForeColor = System.Drawing.Color.Black
        Me.TxtWED1.Location = New System.Drawing.Point(91, 251)
        Me.TxtWED1.Name = "TxtWED1"
        Me.TxtWED1.ReadOnly = True
        Me.TxtWED1.Size = New System.Drawing.Size(397, 19)
        Me.TxtWED1.TabIndex = 547
        Me.TxtWED1.TabStop = False
        Me.TxtWED1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTUE1
        '
        Me.TxtTUE1.BackColor = System.Drawing.Color.White
        Me.TxtTUE1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTUE1.ForeColor = System.Drawing.Color.Black
        Me.TxtTUE1.Location = New System.Drawing.Point(91, 220)
        Me.TxtTUE1.Name = "TxtTUE1"
        Me.TxtTUE1.ReadOnly = True
        Me.TxtTUE1.Size = New System.Drawing.Size(397, 19)
        Me.TxtTUE1.TabIndex = 546
        Me.TxtTUE1.TabStop = False
        Me.TxtTUE1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMON1
        '
        Me.TxtMON1.BackColor = System.Drawing.Color.White
        Me.TxtMON1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtMON1.ForeColor = System.Drawing.Color.Black
        Me.TxtMON1.Location = New System.Drawing.Point(91, 189)
        Me.TxtMON1.Name = "TxtMON1"
        Me.TxtMON1.ReadOnly = True
        Me.TxtMON1.Size = New System.Drawing.Size(397, 19)
        Me.TxtMON1.TabIndex = 545
        Me.TxtMON1.TabStop = False
        Me.TxtMON1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtSUN1
        '
        Me.TxtSUN1.BackColor = System.Drawing.Color.White
        Me.TxtSUN1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSUN1.ForeColor = System.Drawing.Color.Black
        Me.TxtSUN1.Location = New System.Drawing.Point(91, 158)
        Me.TxtSUN1.Name = "TxtSUN1"
        Me.TxtSUN1.ReadOnly = True
        Me.TxtSUN1.Size = New System.Drawing.Size(397, 19)
        Me.TxtSUN1.TabIndex = 544
        Me.TxtSUN1.TabStop = False
        Me.TxtSUN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(261, 372)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 559
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(10, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(290, 12)
        Me.Label2.TabIndex = 535
        Me.Label2.Text = "対象データ日付の右横復元ボタンをクリックしてください。"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(10, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(298, 12)
        Me.Label1.TabIndex = 534
        Me.Label1.Text = "バックアップされたファイルより、データ内容を復元します。"
        '
        'Txtバックアップファイル
        '
        Me.Txtバックアップファイル.BackColor = System.Drawing.Color.White
        Me.Txtバックアップファイル.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtバックアップファイル.ForeColor = System.Drawing.Color.Black
        Me.Txtバックアップファイル.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txtバックアップファイル.Location = New System.Drawing.Point(145, 82)
        Me.Txtバックアップファイル.Multiline = True
        Me.Txtバックアップファイル.Name = "Txtバックアップファイル"
        Me.Txtバックアップファイル.Size = New System.Drawing.Size(431, 35)
        Me.Txtバックアップファイル.TabIndex = 533
        '
        'TxtメインDBフォルダ
        '
        Me.TxtメインDBフォルダ.BackColor = System.Drawing.Color.White
        Me.TxtメインDBフォルダ.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtメインDBフォルダ.ForeColor = System.Drawing.Color.Black
        Me.TxtメインDBフォルダ.Location = New System.Drawing.Point(145, 437)
        Me.TxtメインDBフォルダ.Multiline = True
        Me.TxtメインDBフォルダ.Name = "TxtメインDBフォルダ"
        Me.TxtメインDBフォルダ.ReadOnly = True
        Me.TxtメインDBフォルダ.Size = New System.Drawing.Size(431, 35)
        Me.TxtメインDBフォルダ.TabIndex = 531
        Me.TxtメインDBフォルダ.TabStop = False
        '
        'B_説明
        '
        Me.B_説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明.ForeColor = System.Drawing.Color.Olive
        Me.B_説明.Location = New System.Drawing.Point(492, 12)
        Me.B_説明.Name = "B_説明"
        Me.B_説明.Size = New System.Drawing.Size(61, 31)
        Me.B_説明.TabIndex = 562
        Me.B_説明.TabStop = False
        Me.B_説明.Text = "説明"
        Me.B_説明.UseVisualStyleBackColor = True
        '
        'B_閉じる
        '
        Me.B_閉じる.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_閉じる.ForeColor = System.Drawing.Color.Black
        Me.B_閉じる.Location = New System.Drawing.Point(554, 12)
        Me.B_閉じる.Name = "B_閉じる"
        Me.B_閉じる.Size = New System.Drawing.Size(58, 31)
        Me.B_閉じる.TabIndex = 561
        Me.B_閉じる.TabStop = False
        Me.B_閉じる.Text = "閉じる"
        Me.B_閉じる.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Txtバックアップフォルダ
        '
        Me.Txtバックアップフォルダ.BackColor = System.Drawing.Color.White
        Me.Txtバックアップフォルダ.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtバックアップフォルダ.ForeColor = System.Drawing.Color.Black
        Me.Txtバックアップフォルダ.Location = New System.Drawing.Point(12, 385)
        Me.Txtバックアップフォルダ.Multiline = True
        Me.Txtバックアップフォルダ.Name = "Txtバックアップフォルダ"
        Me.Txtバックアップフォルダ.Size = New System.Drawing.Size(219, 22)
        Me.Txtバックアップフォルダ.TabIndex = 563
        Me.Txtバックアップフォルダ.Visible = False
        '
        'F_復元
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(629, 531)
        Me.Controls.Add(Me.Txtバックアップフォルダ)
        Me.Controls.Add(Me.B_説明)
        Me.Controls.Add(Me.B_閉じる)
        Me.Controls.Add(Me.B_バックアップファイル)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.B_復元_SAT)
        Me.Controls.Add(Me.B_復元_FRI)
        Me.Controls.Add(Me.B_復元_THU)
        Me.Controls.Add(Me.B_復元_WED)
        Me.Controls.Add(Me.B_復元_TUE)
        Me.Controls.Add(Me.B_復元_MON)
        Me.Controls.Add(Me.B_復元_SUN)
        Me.Controls.Add(Me.TxtSAT1)
        Me.Controls.Add(Me.TxtFRI1)
        Me.Controls.Add(Me.TxtTHU1)
        Me.Controls.Add(Me.TxtWED1)
        Me.Controls.Add(Me.TxtTUE1)
        Me.Controls.Add(Me.TxtMON1)
        Me.Controls.Add(Me.TxtSUN1)
        Me.Controls.Add(Label10)
        Me.Controls.Add(Label9)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(バックアップファイルLabel)
        Me.Controls.Add(Me.Txtバックアップファイル)
        Me.Controls.Add(メインDBフォルダLabel)
        Me.Controls.Add(Me.TxtメインDBフォルダ)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_復元"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "復元"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents B_バックアップファイル As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents B_復元_SAT As System.Windows.Forms.Button
    Friend WithEvents B_復元_FRI As System.Windows.Forms.Button
    Friend WithEvents B_復元_THU As System.Windows.Forms.Button
    Friend WithEvents B_復元_WED As System.Windows.Forms.Button
    Friend WithEvents B_復元_TUE As System.Windows.Forms.Button
    Friend WithEvents B_復元_MON As System.Windows.Forms.Button
    Friend WithEvents B_復元_SUN As System.Windows.Forms.Button
    Friend WithEvents TxtSAT1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFRI1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTHU1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtWED1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTUE1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtMON1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSUN1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txtバックアップファイル As System.Windows.Forms.TextBox
    Friend WithEvents TxtメインDBフォルダ As System.Windows.Forms.TextBox
    Friend WithEvents B_説明 As System.Windows.Forms.Button
    Friend WithEvents B_閉じる As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Txtバックアップフォルダ As System.Windows.Forms.TextBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_バックアップ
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
        Dim Label10 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim バックアップフォルダLabel As System.Windows.Forms.Label
        Dim メインDBLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_バックアップ))
        Me.B_削除_SAT = New System.Windows.Forms.Button
        Me.B_削除_FRI = New System.Windows.Forms.Button
        Me.B_削除_THU = New System.Windows.Forms.Button
        Me.B_削除_WED = New System.Windows.Forms.Button
        Me.B_削除_TUE = New System.Windows.Forms.Button
        Me.B_削除_MON = New System.Windows.Forms.Button
        Me.B_削除_SUN = New System.Windows.Forms.Button
        Me.TxtSAT1 = New System.Windows.Forms.TextBox
        Me.TxtFRI1 = New System.Windows.Forms.TextBox
        Me.TxtTHU1 = New System.Windows.Forms.TextBox
        Me.TxtWED1 = New System.Windows.Forms.TextBox
        Me.TxtTUE1 = New System.Windows.Forms.TextBox
        Me.TxtMON1 = New System.Windows.Forms.TextBox
        Me.TxtSUN1 = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.B_実行 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Txtバックアップフォルダ = New System.Windows.Forms.TextBox
        Me.TxtメインDB = New System.Windows.Forms.TextBox
        Me.B_説明 = New System.Windows.Forms.Button
        Me.B_閉じる = New System.Windows.Forms.Button
        Label10 = New System.Windows.Forms.Label
        Label9 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label6 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        バックアップフォルダLabel = New System.Windows.Forms.Label
        メインDBLabel = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Label10.ForeColor = System.Drawing.Color.White
        Label10.Location = New System.Drawing.Point(65, 483)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(72, 19)
        Label10.TabIndex = 540
        Label10.Text = "SAT"
        Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Label9.ForeColor = System.Drawing.Color.White
        Label9.Location = New System.Drawing.Point(65, 452)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(72, 19)
        Label9.TabIndex = 539
        Label9.Text = "FRI"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Label8.ForeColor = System.Drawing.Color.White
        Label8.Location = New System.Drawing.Point(65, 421)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(72, 19)
        Label8.TabIndex = 538
        Label8.Text = "THU"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Label7.ForeColor = System.Drawing.Color.White
        Label7.Location = New System.Drawing.Point(65, 390)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(72, 19)
        Label7.TabIndex = 537
        Label7.Text = "WED"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Label6.ForeColor = System.Drawing.Color.White
        Label6.Location = New System.Drawing.Point(65, 359)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(72, 19)
        Label6.TabIndex = 536
        Label6.Text = "TUE"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Label5.ForeColor = System.Drawing.Color.White
        Label5.Location = New System.Drawing.Point(65, 328)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(72, 19)
        Label5.TabIndex = 535
        Label5.Text = "MON"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Label4.ForeColor = System.Drawing.Color.White
        Label4.Location = New System.Drawing.Point(65, 297)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(72, 19)
        Label4.TabIndex = 534
        Label4.Text = "SUN"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Label3.ForeColor = System.Drawing.Color.White
        Label3.Location = New System.Drawing.Point(143, 273)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(397, 22)
        Label3.TabIndex = 533
        Label3.Text = "バックアップ履歴"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'バックアップフォルダLabel
        '
        バックアップフォルダLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        バックアップフォルダLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        バックアップフォルダLabel.ForeColor = System.Drawing.Color.White
        バックアップフォルダLabel.Location = New System.Drawing.Point(12, 171)
        バックアップフォルダLabel.Name = "バックアップフォルダLabel"
        バックアップフォルダLabel.Size = New System.Drawing.Size(125, 39)
        バックアップフォルダLabel.TabIndex = 528
        バックアップフォルダLabel.Text = "バックアップフォルダ"
        バックアップフォルダLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メインDBLabel
        '
        メインDBLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        メインDBLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        メインDBLabel.ForeColor = System.Drawing.Color.White
        メインDBLabel.Location = New System.Drawing.Point(12, 68)
        メインDBLabel.Name = "メインDBLabel"
        メインDBLabel.Size = New System.Drawing.Size(125, 39)
        メインDBLabel.TabIndex = 526
        メインDBLabel.Text = "メインDB"
        メインDBLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_削除_SAT
        '
        Me.B_削除_SAT.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_削除_SAT.ForeColor = System.Drawing.Color.Black
        Me.B_削除_SAT.Location = New System.Drawing.Point(546, 483)
        Me.B_削除_SAT.Name = "B_削除_SAT"
        Me.B_削除_SAT.Size = New System.Drawing.Size(55, 23)
        Me.B_削除_SAT.TabIndex = 554
        Me.B_削除_SAT.TabStop = False
        Me.B_削除_SAT.Text = "削除"
        Me.B_削除_SAT.UseVisualStyleBackColor = True
        Me.B_削除_SAT.Visible = False
        '
        'B_削除_FRI
        '
        Me.B_削除_FRI.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_削除_FRI.ForeColor = System.Drawing.Color.Black
        Me.B_削除_FRI.Location = New System.Drawing.Point(546, 452)
        Me.B_削除_FRI.Name = "B_削除_FRI"
        Me.B_削除_FRI.Size = New System.Drawing.Size(55, 23)
        Me.B_削除_FRI.TabIndex = 553
        Me.B_削除_FRI.TabStop = False
        Me.B_削除_FRI.Text = "削除"
        Me.B_削除_FRI.UseVisualStyleBackColor = True
        Me.B_削除_FRI.Visible = False
        '
        'B_削除_THU
        '
        Me.B_削除_THU.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_削除_THU.ForeColor = System.Drawing.Color.Black
        Me.B_削除_THU.Location = New System.Drawing.Point(546, 421)
        Me.B_削除_THU.Name = "B_削除_THU"
        Me.B_削除_THU.Size = New System.Drawing.Size(55, 23)
        Me.B_削除_THU.TabIndex = 552
        Me.B_削除_THU.TabStop = False
        Me.B_削除_THU.Text = "削除"
        Me.B_削除_THU.UseVisualStyleBackColor = True
        Me.B_削除_THU.Visible = False
        '
        'B_削除_WED
        '
        Me.B_削除_WED.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_削除_WED.ForeColor = System.Drawing.Color.Black
        Me.B_削除_WED.Location = New System.Drawing.Point(546, 390)
        Me.B_削除_WED.Name = "B_削除_WED"
        Me.B_削除_WED.Size = New System.Drawing.Size(55, 23)
        Me.B_削除_WED.TabIndex = 551
        Me.B_削除_WED.TabStop = False
        Me.B_削除_WED.Text = "削除"
        Me.B_削除_WED.UseVisualStyleBackColor = True
        Me.B_削除_WED.Visible = False
        '
        'B_削除_TUE
        '
        Me.B_削除_TUE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_削除_TUE.ForeColor = System.Drawing.Color.Black
        Me.B_削除_TUE.Location = New System.Drawing.Point(546, 359)
        Me.B_削除_TUE.Name = "B_削除_TUE"
        Me.B_削除_TUE.Size = New System.Drawing.Size(55, 23)
        Me.B_削除_TUE.TabIndex = 550
        Me.B_削除_TUE.TabStop = False
        Me.B_削除_TUE.Text = "削除"
        Me.B_削除_TUE.UseVisualStyleBackColor = True
        Me.B_削除_TUE.Visible = False
        '
        'B_削除_MON
        '
        Me.B_削除_MON.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_削除_MON.ForeColor = System.Drawing.Color.Black
        Me.B_削除_MON.Location = New System.Drawing.Point(546, 328)
        Me.B_削除_MON.Name = "B_削除_MON"
        Me.B_削除_MON.Size = New System.Drawing.Size(55, 23)
        Me.B_削除_MON.TabIndex = 549
        Me.B_削除_MON.TabStop = False
        Me.B_削除_MON.Text = "削除"
        Me.B_削除_MON.UseVisualStyleBackColor = True
        Me.B_削除_MON.Visible = False
        '
        'B_削除_SUN
        '
        Me.B_削除_SUN.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_削除_SUN.ForeColor = System.Drawing.Color.Black
        Me.B_削除_SUN.Location = New System.Drawing.Point(546, 297)
        Me.B_削除_SUN.Name = "B_削除_SUN"
        Me.B_削除_SUN.Size = New System.Drawing.Size(55, 23)
        Me.B_削除_SUN.TabIndex = 548
        Me.B_削除_SUN.TabStop = False
        Me.B_削除_SUN.Text = "削除"
        Me.B_削除_SUN.UseVisualStyleBackColor = True
        Me.B_削除_SUN.Visible = False
        '
        'TxtSAT1
        '
        Me.TxtSAT1.BackColor = System.Drawing.Color.White
        Me.TxtSAT1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.TxtSAT1.ForeColor = System.Drawing.Color.Black
        Me.TxtSAT1.Location = New System.Drawing.Point(143, 483)
        Me.TxtSAT1.Name = "TxtSAT1"
        Me.TxtSAT1.ReadOnly = True
        Me.TxtSAT1.Size = New System.Drawing.Size(397, 19)
        Me.TxtSAT1.TabIndex = 547
        Me.TxtSAT1.TabStop = False
        Me.TxtSAT1.Text = "SAT1"
        Me.TxtSAT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtFRI1
        '
        Me.TxtFRI1.BackColor = System.Drawing.Color.White
        Me.TxtFRI1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.TxtFRI1.ForeColor = System.Drawing.Color.Black
        Me.TxtFRI1.Location = New System.Drawing.Point(143, 452)
        Me.TxtFRI1.Name = "TxtFRI1"
        Me.TxtFRI1.ReadOnly = True
        Me.TxtFRI1.Size = New System.Drawing.Size(397, 19)
        Me.TxtFRI1.TabIndex = 546
        Me.TxtFRI1.TabStop = False
        Me.TxtFRI1.Text = "FRI1"
        Me.TxtFRI1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTHU1
        '
        Me.TxtTHU1.BackColor = System.Drawing.Color.White
        Me.TxtTHU1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.TxtTHU1.ForeColor = System.Drawing.Color.Black
        Me.TxtTHU1.Location = New System.Drawing.Point(143, 421)
        Me.TxtTHU1.Name = "TxtTHU1"
        Me.TxtTHU1.ReadOnly = True
        Me.TxtTHU1.Size = New System.Drawing.Size(397, 19)
        Me.TxtTHU1.TabIndex = 545
        Me.TxtTHU1.TabStop = False
        Me.TxtTHU1.Text = "THU1"
        Me.TxtTHU1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtWED1
        '
        Me.TxtWED1.BackColor = System.Drawing.Color.White
        Me.TxtWED1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.TxtWED1.ForeColor = System.Drawing.Color.Black
        Me.TxtWED1.Location = New System.Drawing.Point(143, 390)
        Me.TxtWED1.Name = "TxtWED1"
        Me.TxtWED1.ReadOnly = True
        Me.TxtWED1.Size = New System.Drawing.Size(397, 19)
        Me.TxtWED1.TabIndex = 544
        Me.TxtWED1.TabStop = False
        Me.TxtWED1.Text = "WED1"
        Me.TxtWED1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTUE1
        '
        Me.TxtTUE1.BackColor = System.Drawing.Color.White
        Me.TxtTUE1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.TxtTUE1.ForeColor = System.Drawing.Color.Black
        Me.TxtTUE1.Location = New System.Drawing.Point(143, 359)
        Me.TxtTUE1.Name = "TxtTUE1"
        Me.TxtTUE1.ReadOnly = True
        Me.TxtTUE1.Size = New System.Drawing.Size(397, 19)
        Me.TxtTUE1.TabIndex = 543
        Me.TxtTUE1.TabStop = False
        Me.TxtTUE1.Text = "TUE1"
        Me.TxtTUE1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMON1
        '
        Me.TxtMON1.BackColor = System.Drawing.Color.White
        Me.TxtMON1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.TxtMON1.ForeColor = System.Drawing.Color.Black
        Me.TxtMON1.Location = New System.Drawing.Point(143, 328)
        Me.TxtMON1.Name = "TxtMON1"
        Me.TxtMON1.ReadOnly = True
        Me.TxtMON1.Size = New System.Drawing.Size(397, 19)
        Me.TxtMON1.TabIndex = 542
        Me.TxtMON1.TabStop = False
        Me.TxtMON1.Text = "MON1"
        Me.TxtMON1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtSUN1
        '
        Me.TxtSUN1.BackColor = System.Drawing.Color.White
        Me.TxtSUN1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.TxtSUN1.ForeColor = System.Drawing.Color.Black
        Me.TxtSUN1.Location = New System.Drawing.Point(143, 297)
        Me.TxtSUN1.Name = "TxtSUN1"
        Me.TxtSUN1.ReadOnly = True
        Me.TxtSUN1.Size = New System.Drawing.Size(397, 19)
        Me.TxtSUN1.TabIndex = 541
        Me.TxtSUN1.TabStop = False
        Me.TxtSUN1.Text = "SUN1"
        Me.TxtSUN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(297, 119)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(42, 37)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 555
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(9, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(247, 12)
        Me.Label2.TabIndex = 532
        Me.Label2.Text = "よろしかったら、実行ボタンをクリックして下さい。"
        '
        'B_実行
        '
        Me.B_実行.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_実行.ForeColor = System.Drawing.Color.Black
        Me.B_実行.Location = New System.Drawing.Point(281, 223)
        Me.B_実行.Name = "B_実行"
        Me.B_実行.Size = New System.Drawing.Size(73, 37)
        Me.B_実行.TabIndex = 530
        Me.B_実行.TabStop = False
        Me.B_実行.Text = "実行"
        Me.B_実行.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(483, 12)
        Me.Label1.TabIndex = 531
        Me.Label1.Text = "バックアップ処理を行います。 ※この処理を実行する前に他の方はシステムを終了して下さい。"
        '
        'Txtバックアップフォルダ
        '
        Me.Txtバックアップフォルダ.BackColor = System.Drawing.Color.White
        Me.Txtバックアップフォルダ.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.Txtバックアップフォルダ.ForeColor = System.Drawing.Color.Black
        Me.Txtバックアップフォルダ.Location = New System.Drawing.Point(145, 171)
        Me.Txtバックアップフォルダ.Multiline = True
        Me.Txtバックアップフォルダ.Name = "Txtバックアップフォルダ"
        Me.Txtバックアップフォルダ.ReadOnly = True
        Me.Txtバックアップフォルダ.Size = New System.Drawing.Size(456, 39)
        Me.Txtバックアップフォルダ.TabIndex = 529
        Me.Txtバックアップフォルダ.TabStop = False
        Me.Txtバックアップフォルダ.Text = "バックアップフォルダ"
        '
        'TxtメインDB
        '
        Me.TxtメインDB.BackColor = System.Drawing.Color.White
        Me.TxtメインDB.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.TxtメインDB.ForeColor = System.Drawing.Color.Black
        Me.TxtメインDB.Location = New System.Drawing.Point(145, 68)
        Me.TxtメインDB.Multiline = True
        Me.TxtメインDB.Name = "TxtメインDB"
        Me.TxtメインDB.ReadOnly = True
        Me.TxtメインDB.Size = New System.Drawing.Size(456, 39)
        Me.TxtメインDB.TabIndex = 527
        Me.TxtメインDB.TabStop = False
        Me.TxtメインDB.Text = "メインDB"
        '
        'B_説明
        '
        Me.B_説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明.ForeColor = System.Drawing.Color.Olive
        Me.B_説明.Location = New System.Drawing.Point(505, 8)
        Me.B_説明.Name = "B_説明"
        Me.B_説明.Size = New System.Drawing.Size(61, 31)
        Me.B_説明.TabIndex = 557
        Me.B_説明.TabStop = False
        Me.B_説明.Text = "説明"
        Me.B_説明.UseVisualStyleBackColor = True
        '
        'B_閉じる
        '
        Me.B_閉じる.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_閉じる.ForeColor = System.Drawing.Color.Black
        Me.B_閉じる.Location = New System.Drawing.Point(567, 8)
        Me.B_閉じる.Name = "B_閉じる"
        Me.B_閉じる.Size = New System.Drawing.Size(58, 31)
        Me.B_閉じる.TabIndex = 556
        Me.B_閉じる.TabStop = False
        Me.B_閉じる.Text = "閉じる"
        Me.B_閉じる.UseVisualStyleBackColor = True
        '
        'F_バックアップ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(630, 520)
        Me.Controls.Add(Me.B_説明)
        Me.Controls.Add(Me.B_閉じる)
        Me.Controls.Add(Me.B_削除_SAT)
        Me.Controls.Add(Me.B_削除_FRI)
        Me.Controls.Add(Me.B_削除_THU)
        Me.Controls.Add(Me.B_削除_WED)
        Me.Controls.Add(Me.B_削除_TUE)
        Me.Controls.Add(Me.B_削除_MON)
        Me.Controls.Add(Me.B_削除_SUN)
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
        Me.Controls.Add(Me.B_実行)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(バックアップフォルダLabel)
        Me.Controls.Add(Me.Txtバックアップフォルダ)
        Me.Controls.Add(メインDBLabel)
        Me.Controls.Add(Me.TxtメインDB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_バックアップ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "バックアップ"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents B_削除_SAT As System.Windows.Forms.Button
    Friend WithEvents B_削除_FRI As System.Windows.Forms.Button
    Friend WithEvents B_削除_THU As System.Windows.Forms.Button
    Friend WithEvents B_削除_WED As System.Windows.Forms.Button
    Friend WithEvents B_削除_TUE As System.Windows.Forms.Button
    Friend WithEvents B_削除_MON As System.Windows.Forms.Button
    Friend WithEvents B_削除_SUN As System.Windows.Forms.Button
    Friend WithEvents TxtSAT1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFRI1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTHU1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtWED1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTUE1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtMON1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSUN1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents B_実行 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txtバックアップフォルダ As System.Windows.Forms.TextBox
    Friend WithEvents TxtメインDB As System.Windows.Forms.TextBox
    Friend WithEvents B_説明 As System.Windows.Forms.Button
    Friend WithEvents B_閉じる As System.Windows.Forms.Button

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FA_メインメニュー
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FA_メインメニュー))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.入力照会ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.入力_照会ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.分類登録ToolStripMenuItem２ = New System.Windows.Forms.ToolStripMenuItem()
        Me.分類登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.データ種類登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.環境設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.バックアップToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.復元処理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.システム接続状況リセットToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.注文製品登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.製品登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.使用許諾契約書ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ご注文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ウィンドウToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.説明ToolStripMenuItem１ = New System.Windows.Forms.ToolStripMenuItem()
        Me.操作説明ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.バージョン情報ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.終了ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.システム終了ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.システム変更履歴ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MenuStrip1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.入力照会ToolStripMenuItem, Me.分類登録ToolStripMenuItem２, Me.ToolStripMenuItem1, Me.注文製品登録ToolStripMenuItem, Me.ウィンドウToolStripMenuItem, Me.説明ToolStripMenuItem１, Me.終了ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.MdiWindowListItem = Me.ウィンドウToolStripMenuItem
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(980, 24)
        Me.MenuStrip1.TabIndex = 323
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '入力照会ToolStripMenuItem
        '
        Me.入力照会ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.入力_照会ToolStripMenuItem})
        Me.入力照会ToolStripMenuItem.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.入力照会ToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.入力照会ToolStripMenuItem.Image = CType(resources.GetObject("入力照会ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.入力照会ToolStripMenuItem.Name = "入力照会ToolStripMenuItem"
        Me.入力照会ToolStripMenuItem.Size = New System.Drawing.Size(87, 20)
        Me.入力照会ToolStripMenuItem.Text = "入力・照会"
        '
        '入力_照会ToolStripMenuItem
        '
        Me.入力_照会ToolStripMenuItem.Name = "入力_照会ToolStripMenuItem"
        Me.入力_照会ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.入力_照会ToolStripMenuItem.Text = "入力・照会"
        '
        '分類登録ToolStripMenuItem２
        '
        Me.分類登録ToolStripMenuItem２.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.分類登録ToolStripMenuItem, Me.データ種類登録ToolStripMenuItem})
        Me.分類登録ToolStripMenuItem２.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.分類登録ToolStripMenuItem２.ForeColor = System.Drawing.Color.Black
        Me.分類登録ToolStripMenuItem２.Image = CType(resources.GetObject("分類登録ToolStripMenuItem２.Image"), System.Drawing.Image)
        Me.分類登録ToolStripMenuItem２.Name = "分類登録ToolStripMenuItem２"
        Me.分類登録ToolStripMenuItem２.Size = New System.Drawing.Size(100, 20)
        Me.分類登録ToolStripMenuItem２.Text = "マスター入力"
        '
        '分類登録ToolStripMenuItem
        '
        Me.分類登録ToolStripMenuItem.Name = "分類登録ToolStripMenuItem"
        Me.分類登録ToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.分類登録ToolStripMenuItem.Text = "分類登録"
        '
        'データ種類登録ToolStripMenuItem
        '
        Me.データ種類登録ToolStripMenuItem.Name = "データ種類登録ToolStripMenuItem"
        Me.データ種類登録ToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.データ種類登録ToolStripMenuItem.Text = "データ種類登録"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.環境設定ToolStripMenuItem, Me.バックアップToolStripMenuItem, Me.復元処理ToolStripMenuItem, Me.システム接続状況リセットToolStripMenuItem, Me.システム変更履歴ToolStripMenuItem})
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(78, 20)
        Me.ToolStripMenuItem1.Text = "システム"
        '
        '環境設定ToolStripMenuItem
        '
        Me.環境設定ToolStripMenuItem.Name = "環境設定ToolStripMenuItem"
        Me.環境設定ToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.環境設定ToolStripMenuItem.Text = "環境設定"
        '
        'バックアップToolStripMenuItem
        '
        Me.バックアップToolStripMenuItem.Name = "バックアップToolStripMenuItem"
        Me.バックアップToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.バックアップToolStripMenuItem.Text = "バックアップ"
        '
        '復元処理ToolStripMenuItem
        '
        Me.復元処理ToolStripMenuItem.Name = "復元処理ToolStripMenuItem"
        Me.復元処理ToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.復元処理ToolStripMenuItem.Text = "復元処理"
        '
        'システム接続状況リセットToolStripMenuItem
        '
        Me.システム接続状況リセットToolStripMenuItem.Name = "システム接続状況リセットToolStripMenuItem"
        Me.システム接続状況リセットToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.システム接続状況リセットToolStripMenuItem.Text = "システム接続状況リセット"
        '
        '注文製品登録ToolStripMenuItem
        '
        Me.注文製品登録ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.製品登録ToolStripMenuItem, Me.使用許諾契約書ToolStripMenuItem, Me.ご注文ToolStripMenuItem})
        Me.注文製品登録ToolStripMenuItem.Image = CType(resources.GetObject("注文製品登録ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.注文製品登録ToolStripMenuItem.Name = "注文製品登録ToolStripMenuItem"
        Me.注文製品登録ToolStripMenuItem.Size = New System.Drawing.Size(111, 20)
        Me.注文製品登録ToolStripMenuItem.Text = "注文・製品登録"
        '
        '製品登録ToolStripMenuItem
        '
        Me.製品登録ToolStripMenuItem.Name = "製品登録ToolStripMenuItem"
        Me.製品登録ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.製品登録ToolStripMenuItem.Text = "製品登録"
        '
        '使用許諾契約書ToolStripMenuItem
        '
        Me.使用許諾契約書ToolStripMenuItem.Name = "使用許諾契約書ToolStripMenuItem"
        Me.使用許諾契約書ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.使用許諾契約書ToolStripMenuItem.Text = "使用許諾契約書"
        '
        'ご注文ToolStripMenuItem
        '
        Me.ご注文ToolStripMenuItem.Name = "ご注文ToolStripMenuItem"
        Me.ご注文ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.ご注文ToolStripMenuItem.Text = "ご注文"
        '
        'ウィンドウToolStripMenuItem
        '
        Me.ウィンドウToolStripMenuItem.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ウィンドウToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ウィンドウToolStripMenuItem.Image = CType(resources.GetObject("ウィンドウToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ウィンドウToolStripMenuItem.Name = "ウィンドウToolStripMenuItem"
        Me.ウィンドウToolStripMenuItem.Size = New System.Drawing.Size(81, 20)
        Me.ウィンドウToolStripMenuItem.Text = "ウィンドウ"
        '
        '説明ToolStripMenuItem１
        '
        Me.説明ToolStripMenuItem１.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.操作説明ToolStripMenuItem, Me.バージョン情報ToolStripMenuItem})
        Me.説明ToolStripMenuItem１.ForeColor = System.Drawing.Color.Black
        Me.説明ToolStripMenuItem１.Image = CType(resources.GetObject("説明ToolStripMenuItem１.Image"), System.Drawing.Image)
        Me.説明ToolStripMenuItem１.Name = "説明ToolStripMenuItem１"
        Me.説明ToolStripMenuItem１.Size = New System.Drawing.Size(67, 20)
        Me.説明ToolStripMenuItem１.Text = "ヘルプ"
        '
        '操作説明ToolStripMenuItem
        '
        Me.操作説明ToolStripMenuItem.Name = "操作説明ToolStripMenuItem"
        Me.操作説明ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.操作説明ToolStripMenuItem.Text = "操作説明"
        '
        'バージョン情報ToolStripMenuItem
        '
        Me.バージョン情報ToolStripMenuItem.Name = "バージョン情報ToolStripMenuItem"
        Me.バージョン情報ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.バージョン情報ToolStripMenuItem.Text = "バージョン情報"
        '
        '終了ToolStripMenuItem
        '
        Me.終了ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.システム終了ToolStripMenuItem})
        Me.終了ToolStripMenuItem.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.終了ToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.終了ToolStripMenuItem.Image = CType(resources.GetObject("終了ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.終了ToolStripMenuItem.Name = "終了ToolStripMenuItem"
        Me.終了ToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.終了ToolStripMenuItem.Text = "終了"
        '
        'システム終了ToolStripMenuItem
        '
        Me.システム終了ToolStripMenuItem.Name = "システム終了ToolStripMenuItem"
        Me.システム終了ToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.システム終了ToolStripMenuItem.Text = "システム終了"
        '
        'システム変更履歴ToolStripMenuItem
        '
        Me.システム変更履歴ToolStripMenuItem.Name = "システム変更履歴ToolStripMenuItem"
        Me.システム変更履歴ToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.システム変更履歴ToolStripMenuItem.Text = "システム変更履歴"
        '
        'FA_メインメニュー
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(980, 692)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "FA_メインメニュー"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "メインメニュー"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 入力照会ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 分類登録ToolStripMenuItem２ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ウィンドウToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents システム終了ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 操作説明ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョン情報ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 入力_照会ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 分類登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents データ種類登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 環境設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バックアップToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 復元処理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 注文製品登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 製品登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 使用許諾契約書ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ご注文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents システム接続状況リセットToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents システム変更履歴ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 説明ToolStripMenuItem１ As System.Windows.Forms.ToolStripMenuItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FZ_使用許諾契約書_表示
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FZ_使用許諾契約書_表示))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label_表題 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.物件番号 = New System.Windows.Forms.TextBox()
        Me.物件名 = New System.Windows.Forms.TextBox()
        Me.検索操作 = New System.Windows.Forms.TextBox()
        Me.号室 = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.使用許諾契約書TextBox = New System.Windows.Forms.TextBox()
        Me.B_閉じる = New System.Windows.Forms.Button()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.使用許諾契約書TextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.B_閉じる)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.SplitContainer1.Size = New System.Drawing.Size(760, 583)
        Me.SplitContainer1.SplitterDistance = 49
        Me.SplitContainer1.TabIndex = 7
        '
        'Label_表題
        '
        Me.Label_表題.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_表題.ForeColor = System.Drawing.Color.White
        Me.Label_表題.Location = New System.Drawing.Point(3, 8)
        Me.Label_表題.Name = "Label_表題"
        Me.Label_表題.Size = New System.Drawing.Size(317, 31)
        Me.Label_表題.TabIndex = 180
        Me.Label_表題.Text = "使用許諾契約書"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(35, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(130, 21)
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
        '使用許諾契約書TextBox
        '
        Me.使用許諾契約書TextBox.BackColor = System.Drawing.Color.White
        Me.使用許諾契約書TextBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.使用許諾契約書TextBox.ForeColor = System.Drawing.Color.Black
        Me.使用許諾契約書TextBox.Location = New System.Drawing.Point(7, 9)
        Me.使用許諾契約書TextBox.Multiline = True
        Me.使用許諾契約書TextBox.Name = "使用許諾契約書TextBox"
        Me.使用許諾契約書TextBox.ReadOnly = True
        Me.使用許諾契約書TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.使用許諾契約書TextBox.Size = New System.Drawing.Size(747, 469)
        Me.使用許諾契約書TextBox.TabIndex = 189
        Me.使用許諾契約書TextBox.TabStop = False
        Me.使用許諾契約書TextBox.Text = resources.GetString("使用許諾契約書TextBox.Text")
        '
        'B_閉じる
        '
        Me.B_閉じる.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_閉じる.ForeColor = System.Drawing.Color.Black
        Me.B_閉じる.Location = New System.Drawing.Point(330, 484)
        Me.B_閉じる.Name = "B_閉じる"
        Me.B_閉じる.Size = New System.Drawing.Size(98, 37)
        Me.B_閉じる.TabIndex = 181
        Me.B_閉じる.TabStop = False
        Me.B_閉じる.Text = "閉じる"
        Me.B_閉じる.UseVisualStyleBackColor = True
        '
        'FZ_使用許諾契約書_表示
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 583)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FZ_使用許諾契約書_表示"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "使用許諾契約書"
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
    Friend WithEvents Label_表題 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents 物件番号 As System.Windows.Forms.TextBox
    Friend WithEvents 物件名 As System.Windows.Forms.TextBox
    Friend WithEvents 検索操作 As System.Windows.Forms.TextBox
    Friend WithEvents 号室 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents B_閉じる As System.Windows.Forms.Button
    Friend WithEvents 使用許諾契約書TextBox As System.Windows.Forms.TextBox
End Class

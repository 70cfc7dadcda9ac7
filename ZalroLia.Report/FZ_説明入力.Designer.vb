<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FZ_説明入力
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FZ_説明入力))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.LinkLabel = New System.Windows.Forms.LinkLabel()
        Me.B_説明を開く = New System.Windows.Forms.Button()
        Me.B_閉じる = New System.Windows.Forms.Button()
        Me.Label_表題 = New System.Windows.Forms.Label()
        Me.物件種別IDTextBox = New System.Windows.Forms.TextBox()
        Me.データ種類IDTextBox = New System.Windows.Forms.TextBox()
        Me.WebBrowser = New System.Windows.Forms.WebBrowser()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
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
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.DodgerBlue
        Me.SplitContainer1.Panel1.Controls.Add(Me.LinkLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.B_説明を開く)
        Me.SplitContainer1.Panel1.Controls.Add(Me.B_閉じる)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label_表題)
        Me.SplitContainer1.Panel1.Controls.Add(Me.物件種別IDTextBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.データ種類IDTextBox)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.WebBrowser)
        Me.SplitContainer1.Size = New System.Drawing.Size(945, 588)
        Me.SplitContainer1.SplitterDistance = 43
        Me.SplitContainer1.TabIndex = 2
        '
        'LinkLabel
        '
        Me.LinkLabel.AutoSize = True
        Me.LinkLabel.Location = New System.Drawing.Point(215, 17)
        Me.LinkLabel.Name = "LinkLabel"
        Me.LinkLabel.Size = New System.Drawing.Size(59, 12)
        Me.LinkLabel.TabIndex = 589
        Me.LinkLabel.TabStop = True
        Me.LinkLabel.Text = "LinkLabel1"
        Me.LinkLabel.UseWaitCursor = True
        '
        'B_説明を開く
        '
        Me.B_説明を開く.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明を開く.ForeColor = System.Drawing.Color.Black
        Me.B_説明を開く.Location = New System.Drawing.Point(751, 4)
        Me.B_説明を開く.Name = "B_説明を開く"
        Me.B_説明を開く.Size = New System.Drawing.Size(112, 38)
        Me.B_説明を開く.TabIndex = 9
        Me.B_説明を開く.TabStop = False
        Me.B_説明を開く.Text = "説明を開く"
        Me.B_説明を開く.UseVisualStyleBackColor = True
        '
        'B_閉じる
        '
        Me.B_閉じる.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_閉じる.ForeColor = System.Drawing.Color.Black
        Me.B_閉じる.Location = New System.Drawing.Point(864, 4)
        Me.B_閉じる.Name = "B_閉じる"
        Me.B_閉じる.Size = New System.Drawing.Size(73, 38)
        Me.B_閉じる.TabIndex = 8
        Me.B_閉じる.TabStop = False
        Me.B_閉じる.Text = "閉じる"
        Me.B_閉じる.UseVisualStyleBackColor = True
        '
        'Label_表題
        '
        Me.Label_表題.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label_表題.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_表題.ForeColor = System.Drawing.Color.White
        Me.Label_表題.Location = New System.Drawing.Point(12, 9)
        Me.Label_表題.Name = "Label_表題"
        Me.Label_表題.Size = New System.Drawing.Size(156, 33)
        Me.Label_表題.TabIndex = 4
        Me.Label_表題.Text = "説明入力"
        '
        '物件種別IDTextBox
        '
        Me.物件種別IDTextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.物件種別IDTextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.物件種別IDTextBox.Location = New System.Drawing.Point(52, 11)
        Me.物件種別IDTextBox.Name = "物件種別IDTextBox"
        Me.物件種別IDTextBox.Size = New System.Drawing.Size(82, 22)
        Me.物件種別IDTextBox.TabIndex = 588
        Me.物件種別IDTextBox.Text = "物件種別ID"
        '
        'データ種類IDTextBox
        '
        Me.データ種類IDTextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.データ種類IDTextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.データ種類IDTextBox.Location = New System.Drawing.Point(40, 11)
        Me.データ種類IDTextBox.Name = "データ種類IDTextBox"
        Me.データ種類IDTextBox.Size = New System.Drawing.Size(82, 22)
        Me.データ種類IDTextBox.TabIndex = 587
        Me.データ種類IDTextBox.Text = "データ種類ID"
        '
        'WebBrowser
        '
        Me.WebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.Size = New System.Drawing.Size(945, 541)
        Me.WebBrowser.TabIndex = 0
        Me.WebBrowser.Url = New System.Uri("", System.UriKind.Relative)
        '
        'FZ_説明入力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(945, 588)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FZ_説明入力"
        Me.Text = "FZ_説明入力"
        Me.TopMost = True
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents B_説明を開く As System.Windows.Forms.Button
    Friend WithEvents B_閉じる As System.Windows.Forms.Button
    Friend WithEvents Label_表題 As System.Windows.Forms.Label
    Friend WithEvents 物件種別IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents データ種類IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents LinkLabel As System.Windows.Forms.LinkLabel
End Class

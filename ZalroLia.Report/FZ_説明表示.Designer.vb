<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FZ_説明表示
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FZ_説明表示))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_説明 = New System.Windows.Forms.Button()
        Me.B_閉じる = New System.Windows.Forms.Button()
        Me.Label_表題 = New System.Windows.Forms.Label()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LinkLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.B_説明)
        Me.SplitContainer1.Panel1.Controls.Add(Me.B_閉じる)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label_表題)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.WebBrowser)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.SplitContainer1.Size = New System.Drawing.Size(944, 572)
        Me.SplitContainer1.SplitterDistance = 57
        Me.SplitContainer1.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(351, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(564, 18)
        Me.Label2.TabIndex = 591
        Me.Label2.Text = "注意　McAfeeなど不要な場合、チェックをはずして下さい。"
        '
        'LinkLabel
        '
        Me.LinkLabel.AutoSize = True
        Me.LinkLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel.ForeColor = System.Drawing.Color.White
        Me.LinkLabel.LinkColor = System.Drawing.Color.Yellow
        Me.LinkLabel.Location = New System.Drawing.Point(130, 45)
        Me.LinkLabel.Name = "LinkLabel"
        Me.LinkLabel.Size = New System.Drawing.Size(215, 15)
        Me.LinkLabel.TabIndex = 590
        Me.LinkLabel.TabStop = True
        Me.LinkLabel.Text = "http://get.adobe.com/jp/reader/"
        Me.LinkLabel.UseWaitCursor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(130, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(641, 18)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "説明が表示されない場合、下記から「Adobe Reader」をダウンロードしてインストール願います。"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(130, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(593, 15)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "説明文上でマウス右クリックで操作メニューが表示され印刷、画面を拡大することが出来ます。"
        '
        'B_説明
        '
        Me.B_説明.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明.ForeColor = System.Drawing.Color.Olive
        Me.B_説明.Location = New System.Drawing.Point(802, 3)
        Me.B_説明.Name = "B_説明"
        Me.B_説明.Size = New System.Drawing.Size(65, 38)
        Me.B_説明.TabIndex = 9
        Me.B_説明.TabStop = False
        Me.B_説明.Text = "説明"
        Me.B_説明.UseVisualStyleBackColor = True
        '
        'B_閉じる
        '
        Me.B_閉じる.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_閉じる.ForeColor = System.Drawing.Color.Black
        Me.B_閉じる.Location = New System.Drawing.Point(867, 3)
        Me.B_閉じる.Name = "B_閉じる"
        Me.B_閉じる.Size = New System.Drawing.Size(73, 38)
        Me.B_閉じる.TabIndex = 8
        Me.B_閉じる.TabStop = False
        Me.B_閉じる.Text = "閉じる"
        Me.B_閉じる.UseVisualStyleBackColor = True
        '
        'Label_表題
        '
        Me.Label_表題.AutoSize = True
        Me.Label_表題.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_表題.ForeColor = System.Drawing.Color.White
        Me.Label_表題.Location = New System.Drawing.Point(12, 9)
        Me.Label_表題.Name = "Label_表題"
        Me.Label_表題.Size = New System.Drawing.Size(110, 24)
        Me.Label_表題.TabIndex = 4
        Me.Label_表題.Text = "操作説明"
        '
        'WebBrowser
        '
        Me.WebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser.Location = New System.Drawing.Point(3, 3)
        Me.WebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.Size = New System.Drawing.Size(938, 505)
        Me.WebBrowser.TabIndex = 1
        Me.WebBrowser.Url = New System.Uri("", System.UriKind.Relative)
        '
        'FZ_説明表示
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 572)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FZ_説明表示"
        Me.Text = "操作説明"
        Me.TopMost = True
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents B_説明 As System.Windows.Forms.Button
    Friend WithEvents B_閉じる As System.Windows.Forms.Button
    Friend WithEvents Label_表題 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FZ_システム変更履歴表示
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FZ_システム変更履歴表示))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.変更ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.変更日付 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.変更内容 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.B_閉じる = New System.Windows.Forms.Button()
        Me.Date変更日付 = New System.Windows.Forms.TextBox()
        Me.Txt変更内容 = New System.Windows.Forms.RichTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txt変更ID = New System.Windows.Forms.TextBox()
        Me.Chk編集中 = New System.Windows.Forms.CheckBox()
        Dim Label2 As System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label2.ForeColor = System.Drawing.Color.White
        Label2.Location = New System.Drawing.Point(7, 8)
        Label2.Name = "変更日付Label"
        Label2.Padding = New System.Windows.Forms.Padding(3)
        Label2.Size = New System.Drawing.Size(91, 22)
        Label2.TabIndex = 535
        Label2.Text = "変更日付"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.LightCyan
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.変更ID, Me.変更日付, Me.変更内容})
        Me.ListView1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView1.ForeColor = System.Drawing.Color.Black
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(5, 343)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(932, 266)
        Me.ListView1.TabIndex = 189
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        '変更ID
        '
        Me.変更ID.Text = "ID"
        '
        '変更日付
        '
        Me.変更日付.Text = "変更日付"
        Me.変更日付.Width = 120
        '
        '変更内容
        '
        Me.変更内容.Text = "変更内容"
        Me.変更内容.Width = 650
        '
        'B_閉じる
        '
        Me.B_閉じる.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_閉じる.ForeColor = System.Drawing.Color.Black
        Me.B_閉じる.Location = New System.Drawing.Point(876, 1)
        Me.B_閉じる.Name = "B_閉じる"
        Me.B_閉じる.Size = New System.Drawing.Size(58, 32)
        Me.B_閉じる.TabIndex = 187
        Me.B_閉じる.TabStop = False
        Me.B_閉じる.Text = "閉じる"
        Me.B_閉じる.UseVisualStyleBackColor = True
        '
        'Date変更日付
        '
        Me.Date変更日付.BackColor = System.Drawing.Color.White
        Me.Date変更日付.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Date変更日付.CausesValidation = False
        Me.Date変更日付.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Date変更日付.ForeColor = System.Drawing.Color.Black
        Me.Date変更日付.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Date変更日付.Location = New System.Drawing.Point(102, 8)
        Me.Date変更日付.Name = "Date変更日付"
        Me.Date変更日付.ReadOnly = True
        Me.Date変更日付.Size = New System.Drawing.Size(140, 22)
        Me.Date変更日付.TabIndex = 536
        Me.Date変更日付.TabStop = False
        Me.Date変更日付.Text = "変更日付Date"
        Me.Date変更日付.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt変更内容
        '
        Me.Txt変更内容.BackColor = System.Drawing.Color.White
        Me.Txt変更内容.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt変更内容.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt変更内容.ForeColor = System.Drawing.Color.Black
        Me.Txt変更内容.Location = New System.Drawing.Point(102, 35)
        Me.Txt変更内容.Name = "Txt変更内容"
        Me.Txt変更内容.ReadOnly = True
        Me.Txt変更内容.Size = New System.Drawing.Size(835, 302)
        Me.Txt変更内容.TabIndex = 534
        Me.Txt変更内容.Text = ""
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(7, 35)
        Me.Label14.Name = "Label14"
        Me.Label14.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Label14.Size = New System.Drawing.Size(90, 302)
        Me.Label14.TabIndex = 533
        Me.Label14.Text = "変更内容"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt変更ID
        '
        Me.Txt変更ID.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt変更ID.Location = New System.Drawing.Point(341, 11)
        Me.Txt変更ID.Name = "Txt変更ID"
        Me.Txt変更ID.Size = New System.Drawing.Size(106, 19)
        Me.Txt変更ID.TabIndex = 63
        Me.Txt変更ID.Text = "Txt変更ID"
        Me.Txt変更ID.Visible = False
        '
        'Chk編集中
        '
        Me.Chk編集中.Location = New System.Drawing.Point(457, 7)
        Me.Chk編集中.Name = "Chk編集中"
        Me.Chk編集中.Size = New System.Drawing.Size(16, 24)
        Me.Chk編集中.TabIndex = 111
        Me.Chk編集中.Visible = False
        '
        'FZ_システム変更履歴表示
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(944, 612)
        Me.Controls.Add(Me.Chk編集中)
        Me.Controls.Add(Me.Txt変更ID)
        Me.Controls.Add(Me.Date変更日付)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.Txt変更内容)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.B_閉じる)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FZ_システム変更履歴表示"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "システム変更履歴表示"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents 変更日付 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 変更内容 As System.Windows.Forms.ColumnHeader
    Friend WithEvents B_閉じる As System.Windows.Forms.Button
    Friend WithEvents Date変更日付 As System.Windows.Forms.TextBox
    Friend WithEvents Txt変更内容 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents 変更ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Txt変更ID As System.Windows.Forms.TextBox
    Friend WithEvents Chk編集中 As System.Windows.Forms.CheckBox
End Class

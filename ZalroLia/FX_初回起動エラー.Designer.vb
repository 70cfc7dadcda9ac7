Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FX_初回起動エラー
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FX_初回起動エラー))
        Me.使用許諾契約書TextBox = New System.Windows.Forms.TextBox()
        Me.B_閉じる = New System.Windows.Forms.Button()
        Me.B_環境設定起動 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        '使用許諾契約書TextBox
        '
        Me.使用許諾契約書TextBox.BackColor = System.Drawing.Color.White
        Me.使用許諾契約書TextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.使用許諾契約書TextBox.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.使用許諾契約書TextBox.ForeColor = System.Drawing.Color.Black
        Me.使用許諾契約書TextBox.Location = New System.Drawing.Point(9, 11)
        Me.使用許諾契約書TextBox.Multiline = True
        Me.使用許諾契約書TextBox.Name = "使用許諾契約書TextBox"
        Me.使用許諾契約書TextBox.ReadOnly = True
        Me.使用許諾契約書TextBox.Size = New System.Drawing.Size(671, 113)
        Me.使用許諾契約書TextBox.TabIndex = 191
        Me.使用許諾契約書TextBox.TabStop = False
        Me.使用許諾契約書TextBox.Text = "システムの初期設定でエラーが発生しました。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "お客様のPC環境が、本システムに対応出来ていないことが考え" & _
            "られます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "一部のWindows VIsta、Windows7をお使いの方でシステムが起動でき" & _
            "ない事があります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "お手数ですが、下記の環境設定説明書を起動して環境設定を行って下さい。" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'B_閉じる
        '
        Me.B_閉じる.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_閉じる.ForeColor = System.Drawing.Color.Black
        Me.B_閉じる.Location = New System.Drawing.Point(287, 186)
        Me.B_閉じる.Name = "B_閉じる"
        Me.B_閉じる.Size = New System.Drawing.Size(98, 37)
        Me.B_閉じる.TabIndex = 190
        Me.B_閉じる.TabStop = False
        Me.B_閉じる.Text = "閉じる"
        Me.B_閉じる.UseVisualStyleBackColor = True
        '
        'B_環境設定起動
        '
        Me.B_環境設定起動.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_環境設定起動.ForeColor = System.Drawing.Color.Black
        Me.B_環境設定起動.Location = New System.Drawing.Point(252, 130)
        Me.B_環境設定起動.Name = "B_環境設定起動"
        Me.B_環境設定起動.Size = New System.Drawing.Size(173, 37)
        Me.B_環境設定起動.TabIndex = 192
        Me.B_環境設定起動.TabStop = False
        Me.B_環境設定起動.Text = "環境設定説明書起動"
        Me.B_環境設定起動.UseVisualStyleBackColor = True
        '
        'FX_初回起動エラー
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(683, 236)
        Me.Controls.Add(Me.B_環境設定起動)
        Me.Controls.Add(Me.使用許諾契約書TextBox)
        Me.Controls.Add(Me.B_閉じる)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FX_初回起動エラー"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "環境設定エラー"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 使用許諾契約書TextBox As System.Windows.Forms.TextBox
    Friend WithEvents B_閉じる As System.Windows.Forms.Button
    Friend WithEvents B_環境設定起動 As System.Windows.Forms.Button
End Class

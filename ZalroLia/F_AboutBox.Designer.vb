<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_AboutBox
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
        Me.L_バージョン = New System.Windows.Forms.Label()
        Me.B_閉じる = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'L_バージョン
        '
        Me.L_バージョン.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L_バージョン.Location = New System.Drawing.Point(0, 0)
        Me.L_バージョン.Name = "L_バージョン"
        Me.L_バージョン.Size = New System.Drawing.Size(360, 117)
        Me.L_バージョン.TabIndex = 0
        Me.L_バージョン.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_閉じる
        '
        Me.B_閉じる.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.B_閉じる.Location = New System.Drawing.Point(0, 117)
        Me.B_閉じる.Name = "B_閉じる"
        Me.B_閉じる.Size = New System.Drawing.Size(360, 23)
        Me.B_閉じる.TabIndex = 1
        Me.B_閉じる.Text = "閉じる"
        '
        'F_AboutBox
        '
        Me.CancelButton = Me.B_閉じる
        Me.ClientSize = New System.Drawing.Size(360, 140)
        Me.Controls.Add(Me.L_バージョン)
        Me.Controls.Add(Me.B_閉じる)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_AboutBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バージョン情報"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents L_バージョン As System.Windows.Forms.Label
    Friend WithEvents B_閉じる As System.Windows.Forms.Button
End Class

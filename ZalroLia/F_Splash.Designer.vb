<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Splash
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
        Me.SuspendLayout()
        '
        'L_バージョン
        '
        Me.L_バージョン.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L_バージョン.Location = New System.Drawing.Point(0, 0)
        Me.L_バージョン.Name = "L_バージョン"
        Me.L_バージョン.Size = New System.Drawing.Size(400, 120)
        Me.L_バージョン.TabIndex = 0
        Me.L_バージョン.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F_Splash
        '
        Me.ClientSize = New System.Drawing.Size(400, 120)
        Me.Controls.Add(Me.L_バージョン)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "F_Splash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents L_バージョン As System.Windows.Forms.Label
End Class

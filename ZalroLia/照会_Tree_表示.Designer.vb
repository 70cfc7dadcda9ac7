<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 照会_Tree_表示
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Txt説明_2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt保管場所_2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt数量_2 As System.Windows.Forms.TextBox
    Friend WithEvents Lab数量単位_2 As System.Windows.Forms.Label
End Class

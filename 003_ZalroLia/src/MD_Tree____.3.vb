Module MD_Tree変数設定


    ''' <summary>
    ''' Inputs for the next item. Set all of them before calling GS_TreeView1_NODE追加, which reads
    ''' them.
    ''' </summary>
    Public G_NEW_Cmb分類名01_Text As String
    Public G_NEW_Cmb分類名02_Text As String
    Public G_NEW_Cmb分類名03_Text As String
    Public G_NEW_Cmb分類名04_Text As String
    Public G_NEW_Cmb分類名05_Text As String

    Public G_NEW_Txtグループ_Text As String
    Public G_NEW_TxtアイコンID_Text As Integer
    Public G_NEW_Txt追番_Text As Integer
    Public G_NEW_Txt説明_Text As String
    Public G_NEW_Cmbデータ種類_Text As String


    Public G_NEW_Txt保管場所_Text As String

    ''' <summary>
    ''' Becomes the item node's Tag and, padded, part of its Nm_ name.
    ''' </summary>
    Public G_NEW_Txtデータ管理ID_Text As Integer

    Public G_NEW_Cmb数量単位_Text As String

End Module

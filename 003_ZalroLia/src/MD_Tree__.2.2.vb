Imports Microsoft.VisualBasic
Imports System
Imports IKSTLib.MD_IK_Common.MD_共通ルーチン


Module MD_Tree表示

    Public G_Tree_検索区分 As Integer

    ''' <summary>
    ''' Running counter for generated Nb_ node names. It increases once per generated name.
    ''' </summary>
    Public G_階層ID As Integer
    Public G_階層ID_Len As Integer

    Public Structure STR_分類ID
        Public Classification() As String
    End Structure


    Public G_Node_Add_Flag As Boolean
    Public G_データ管理ID As Integer

    Public G_Cmb数量単位_Text As String

End Module

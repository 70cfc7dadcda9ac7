Imports System.Windows.Forms

Imports IKSTIMG7Lib.MD_IK_Common_IMG7
Imports IKSTLib
Imports IKSTLib.MD_IK_Common.MD_共通ルーチン

Module MD_変数宣言


    Public F_照会_Tree_表示 As 照会_Tree_表示
    ''' <summary>
    ''' The tree and checkbox used by MD_Tree追加. Both must be set before nodes are added.
    ''' </summary>
    Public F_照会_Tree_TreeView1 As TreeView
    Public F_照会_Tree_保管場所表示 As CheckBox


End Module

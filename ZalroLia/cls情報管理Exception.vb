' Gives failures one application exception type, whose message is the text supplied.
Imports System.ApplicationException
Imports System.SystemException
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class cls情報管理Exception
    Inherits ApplicationException

    'サーバーエラー等での強制終了時の例外処理
    Public Sub New(ByVal errorMessage As String)
        MyBase.New(errorMessage)
    End Sub
End Class

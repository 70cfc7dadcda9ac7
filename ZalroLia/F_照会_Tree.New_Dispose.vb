' Designer-side half of the F_照会_Tree form. The constructor builds the controls through
' InitializeComponent, and Dispose releases the designer's component container before the base
' form. The fields hold the form's working state and four color sets: default, 演奏, ファイル and 詳細入力.
#Region "Option"

Imports System.Drawing.Printing
Imports IMAGEKIT7Lib
Imports System.Drawing
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Threading
Imports Microsoft.Reporting.WinForms

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_照会_Tree
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes MyBase.Dispose run even if disposing the container throws, so the
        ' form's own resources are still released.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True) and only
            ' when the designer actually created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "Variable"

    Private W_処理 As String

    '----画像.binを見る為。
    Dim W_IDX As Integer
    Dim W_idx_O As Integer

    Dim W_CNT As Integer
    Dim W_検索文字 As String

    Dim CurrentDir As String
    ''' <summary>
    ''' SW_First has no type of its own and takes the trailing As String, so both fields are String.
    ''' </summary>
    Dim SW_First, W_DsName As String

    Dim W_キャンセル As String
    Dim W_ファイル種類 As String
    Dim W_FileName As String
    Dim SW_Select_File As String

    '> 新機能処理用
    Dim W_件数 As Integer
    Dim Ret As Integer


    Private L_Key_Mouse As String


#Region "★色"

    ''' <summary>
    ''' Each color group keeps four values: form back and fore color, then label back and fore
    ''' color.
    ''' </summary>
    Dim W_デフォルトカラー_BackColor As Color           'Me.BackColor
    Dim W_デフォルトカラー_ForeColor As Color
    Dim W_デフォルトカラー_lbl_BackColor As Color
    Dim W_デフォルトカラー_lbl_ForeColor As Color


    'Panel_演奏()
    Dim W_演奏カラー_BackColor As Color         'Me.BackColor
    Dim W_演奏カラー_ForeColor As Color
    Dim W_演奏カラー_lbl_BackColor As Color
    Dim W_演奏カラー_lbl_ForeColor As Color


    'Panel_ファイル()
    Dim W_ファイルカラー_BackColor As Color
    Dim W_ファイルカラー_ForeColor As Color
    Dim W_ファイルカラー_lbl_BackColor As Color
    Dim W_ファイルカラー_lbl_ForeColor As Color


    'Panel_詳細入力
    Dim W_詳細入力カラー_BackColor As Color
    Dim W_詳細入力カラー_ForeColor As Color
    Dim W_詳細入力カラー_lbl_BackColor As Color
    Dim W_詳細入力カラー_lbl_ForeColor As Color

#End Region

    Dim W_フォルダ As String


    Dim ShowMode As DispModeConstants

#End Region

End Class

' Partial designer half of a form whose controls include two WebBrowser panes, several text boxes
' and check boxes, ten numbered help labels, five buttons and a timer. Besides the controls it
' keeps per-form state: SaveType, a DXF flag, IMAGEKIT7Lib unit and display mode settings, a
' directory string, a tick counter, and saved left, width and visibility values for two ImageKit
' views and both browsers. The constructor builds the controls, and Dispose releases the component
' container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_コード譜表示
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents B_説明 As Button
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents WebBrowser2 As WebBrowser
    Friend WithEvents Chk操作順連続表示 As CheckBox
    Friend WithEvents lblヘルプ10 As Label
    Friend WithEvents lblヘルプ09 As Label
    Friend WithEvents lblヘルプ08 As Label
    Friend WithEvents lblヘルプ07 As Label
    Friend WithEvents lblヘルプ06 As Label
    Friend WithEvents lblヘルプ05 As Label
    Friend WithEvents lblヘルプ04 As Label
    Friend WithEvents lblヘルプ03 As Label
    Friend WithEvents lblヘルプ02 As Label
    Friend WithEvents lblヘルプ01 As Label
    ''' <summary>
    ''' Being WithEvents, Timer1 and the other controls can have Handles-clause event handlers
    ''' elsewhere in the class.
    ''' </summary>
    Friend WithEvents Timer1 As Timer
    Friend WithEvents lblコード譜 As Label
    Friend WithEvents Txtコード譜 As TextBox
    Friend WithEvents Txt説明 As TextBox
    Friend WithEvents lbl曲名 As Label
    Friend WithEvents lblジャンル As Label
    Friend WithEvents lblアーティスト As Label
    Friend WithEvents Txtデータ管理ID_楽譜1 As TextBox
    Friend WithEvents Txtデータ管理ID_楽譜2 As TextBox
    Friend WithEvents Txtデータ管理ID_音源 As TextBox
    Friend WithEvents Chk拡大1 As CheckBox
    Friend WithEvents Chk拡大2 As CheckBox
    Friend WithEvents Txtジャンル As TextBox
    Friend WithEvents Txtアーティスト As TextBox
    Friend WithEvents B_M As Button
    Friend WithEvents B_P As Button
    Friend WithEvents B_F As Button
    Friend WithEvents B_S As Button

    Public SaveType As Short
    Public DxfSave As Boolean

    Private Coordinate As IMAGEKIT7Lib.UnitConstants
    Private ShowMode As IMAGEKIT7Lib.DispModeConstants

    Private CurrentDir As String

    Private WK_TimeCount As Long                    '経過時間計算用
    ''' <summary>
    ''' These fields come in sets of left, width and visibility for each of four views, so a layout
    ''' can be stored and later put back.
    ''' </summary>
    Private WK_ImageKit1_Left As Long
    Private WK_ImageKit2_Left As Long
    Private WK_WebBrowser1_Left As Long
    Private WK_WebBrowser2_Left As Long
    Private WK_ImageKit1_Width As Long
    Private WK_ImageKit2_Width As Long
    Private WK_WebBrowser1_Width As Long
    Private WK_WebBrowser2_Width As Long
    Private WK_ImageKit1_Visible As Boolean
    Private WK_ImageKit2_Visible As Boolean
    Private WK_WebBrowser1_Visible As Boolean
    Private WK_WebBrowser2_Visible As Boolean

    Private W_登録 As String

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field is Nothing until
    ''' it assigns them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even if disposing the container throws, and the
        ' container is touched only when disposing is True.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class

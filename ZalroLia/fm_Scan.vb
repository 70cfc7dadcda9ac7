' Declares the fm_Scan Windows Forms window: its buttons, check boxes, help labels, timer, list
' view with column headers and panel, and the private working fields shared by every part of this
' partial class. The constructor runs InitializeComponent, which the designer uses to create and
' lay out these controls, so the control fields hold Nothing until it returns. Disposal frees the
' components container first and then passes control to the base Form.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Net.NetworkInformation
Imports System.Reflection.Assembly
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Drawing.Imaging

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fm_Scan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before any code touches a control field, because those fields
    ''' are only assigned during that call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form disposal still runs even if disposing the
        ' container throws.
        Try
            ' Managed components are released only on explicit disposal, when disposing is True;
            ' the Nothing check covers a form that has no container-owned components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events with Handles clauses, and Friend
    ''' lets other code in the same assembly reach them.
    ''' </summary>
    Friend WithEvents B_画像表示 As System.Windows.Forms.Button
    Friend WithEvents B_Txt説明複写 As System.Windows.Forms.Button
    Friend WithEvents B_分類名03複写 As System.Windows.Forms.Button
    Friend WithEvents B_分類名04複写 As System.Windows.Forms.Button
    Friend WithEvents B_データ種類複写 As System.Windows.Forms.Button
    Friend WithEvents B_分類名05複写 As System.Windows.Forms.Button
    Friend WithEvents B_分類名02複写 As System.Windows.Forms.Button
    Friend WithEvents B_分類名01複写 As System.Windows.Forms.Button
    Friend WithEvents B_Txt備考複写 As System.Windows.Forms.Button
    Friend WithEvents Chk操作順連続表示 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can work with controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblヘルプ10 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ09 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ08 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ07 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ06 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ05 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ04 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ03 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ02 As System.Windows.Forms.Label
    Friend WithEvents lblヘルプ01 As System.Windows.Forms.Label
    Friend WithEvents Chk虫眼鏡 As System.Windows.Forms.CheckBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    ''' <summary>
    ''' These ColumnHeader fields define ListView columns; their names are field names, not the
    ''' header text shown to the user.
    ''' </summary>
    Friend WithEvents No As System.Windows.Forms.ColumnHeader
    Friend WithEvents 説明 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 追番 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl取込件数 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents 文字項目10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 数字項目10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents データ管理ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Chk両面原稿取込継続 As System.Windows.Forms.CheckBox
    Friend WithEvents B_登録解除_全件 As System.Windows.Forms.Button

    ''' <summary>
    ''' Public, so code outside the form can read or set it; a Short holds values from -32768 to
    ''' 32767.
    ''' </summary>
    Public SaveType As Short

    Public DxfSave As Boolean
#Region "変数"
    ''' <summary>
    ''' These fields are typed with enumerations from the IMAGEKIT7Lib library.
    ''' </summary>
    Private Coordinate As IMAGEKIT7Lib.UnitConstants
    Private ShowMode As IMAGEKIT7Lib.DispModeConstants
    Private CurrentDir As String

    Private SW_First As String
    Private W_DsName As String
    Private W_キャンセル As String
    Private W_Index As Integer

    ''' <summary>
    ''' In VB.NET, Long is a 64-bit integer.
    ''' </summary>
    Private WK_TimeCount As Long

    Private W_Cmb分類名01 As String
    Private W_Cmb分類名02 As String
    Private W_Cmb分類名03 As String
    Private W_Cmb分類名04 As String
    Private W_Cmb分類名05 As String

    Private W_グループ01 As String
    Private W_グループ02 As String
    Private W_グループ03 As String
    Private W_グループ04 As String
    Private W_グループ05 As String
    Private W_Cmbデータ種類 As String

    ''' <summary>
    ''' These IDs are 64-bit Long values, unlike the String name fields above.
    ''' </summary>
    Private W_分類ID01 As Long
    Private W_分類ID02 As Long
    Private W_分類ID03 As Long
    Private W_分類ID04 As Long
    Private W_分類ID05 As Long
    Private W_データ種類ID As Long

    ''' <summary>
    ''' Stored as Long, so widths assigned from Integer properties widen with no loss.
    ''' </summary>
    Private W_ImageKit1_Width As Long
    Private W_Panel1_Width As Long

    Private W_並び順 As Integer

    Private W_説明 As String

    Private W_取込方法 As String

    Private W_整列 As String

#End Region


End Class

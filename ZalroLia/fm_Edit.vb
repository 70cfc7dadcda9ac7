' Holds the state of an editing form: a timer and two labels, save options, image-display
' settings, mouse-drag positions, colour values, and point and rectangle coordinates. The
' constructor runs InitializeComponent to build the controls. Dispose releases the component
' container before the base form.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fm_Edit
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Timer1 As Timer
    Friend WithEvents Llbl_Start As Label
    Friend WithEvents Llbl_End As Label

    Public SaveType As Short
    Public DxfSave As Boolean
    Dim Coordinate As IMAGEKIT7Lib.UnitConstants
    Dim ShowMode As IMAGEKIT7Lib.DispModeConstants
    Dim CurrentDir As String
    Dim SW_First As String
    Dim SW_First_Edit As String
    Dim W_DsName As String
    Dim W_キャンセル As String
    Dim MouseD As Short
    Dim SvStartX As Short
    Dim SvStartY As Short
    Dim OrgStartX As Short
    Dim OrgStartY As Short
    Dim MouseX As Short
    Dim MouseY As Short
    Dim gRed As Short
    Dim gGreen As Short
    Dim gBlue As Short
    Dim Bright As Double
    ''' <summary>
    ''' VB array bounds are upper bounds, so x and y each hold three elements, indices 0 to 2.
    ''' </summary>
    Dim x(2) As Integer
    Dim y(2) As Integer
    Dim Ret As Integer
    Dim Points As Integer
    ''' <summary>
    ''' Ix and Iy each hold 33 elements, indices 0 to 32.
    ''' </summary>
    Dim Ix(32) As Integer
    Dim Iy(32) As Integer
    Dim SW_更新 As String

    Dim W_RectTop As Long
    Dim W_RectLeft As Long
    Dim W_RectRight As Long
    Dim W_RectBottom As Long

    Dim WK_TimeCount As Long

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is released only on explicit disposal and only if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

''' <summary>
''' Turns a PictureBox into a control that Windows itself moves and resizes, by answering the
''' non-client hit-test message with caption, border and corner codes. WndProc lets the base class
''' process each message first and then overwrites the hit-test result; the numbers it returns are
''' the ones named in the HitTest enum below.
''' </summary>
Public Class ResizablePictureBox
    Inherits PictureBox

    Private Const WM_NCHITTEST As Integer = &H84

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        MyBase.WndProc(m)

        If m.Msg = WM_NCHITTEST Then

            ' LParam holds the cursor's screen position; Point(Integer) takes x from its low 16
            ' bits and y from its high 16 bits, and PointToClient makes it relative to this
            ' control.
            Dim lPt As Point = PointToClient(New Point(m.LParam.ToInt32))
            Dim lBd As Size = SystemInformation.FrameBorderSize

            ' Caption (2) is the answer for any point away from the edges.
            m.Result = New IntPtr(&H2)

            ' DisplayRectangleプロパティ 
            ' 説明：実際にコンテンツとして使用できる領域を示す値を取得します。
            Dim lDsp As Rectangle = DisplayRectangle

            If lPt.X <= lBd.Width Then

                m.Result = New IntPtr(10)

                ' Within the side strips, the top and bottom 16 pixels become corners: with a
                ' 100-pixel-high control, y = 90 gives 90 + 16 >= 100, so BottomLeft (16).
                If lPt.Y <= 16 Then

                    m.Result = New IntPtr(13)

                ElseIf (lPt.Y + 16) >= ClientRectangle.Height Then

                    m.Result = New IntPtr(16)

                End If

            ElseIf (lPt.X + lBd.Width) >= ClientRectangle.Width Then

                m.Result = New IntPtr(11)

                If lPt.Y <= 16 Then

                    m.Result = New IntPtr(14)

                ElseIf (lPt.Y + 16) >= ClientRectangle.Height Then

                    m.Result = New IntPtr(17)

                End If

            Else

                If lPt.Y <= lBd.Height Then

                    m.Result = New IntPtr(12)

                    If lPt.X <= 16 Then

                        m.Result = New IntPtr(13)

                    ElseIf (lPt.X + 16) >= ClientRectangle.Width Then

                        m.Result = New IntPtr(14)

                    End If

                ElseIf (lPt.Y + lBd.Height) >= ClientRectangle.Height Then

                    m.Result = New IntPtr(15)

                    If lPt.X <= 16 Then

                        m.Result = New IntPtr(16)

                    ElseIf (lPt.X + 16) >= ClientRectangle.Width Then

                        m.Result = New IntPtr(17)

                    End If

                End If

            End If

        End If

    End Sub

    Public Enum HitTest
        [Error] = -2
        Transparent = -1
        NoWhere = 0
        Client = 1
        Caption = 2
        SysMenu = 3
        Size = 4
        GrowBox = 4
        Menu = 5
        HScroll = 6
        VScroll = 7
        MinButton = 8
        MaxButton = 9
        Left = 10
        Right = 11
        Top = 12
        TopLeft = 13
        TopRight = 14
        Bottom = 15
        BottomLeft = 16
        BottomRight = 17
        Border = 18
    End Enum

End Class

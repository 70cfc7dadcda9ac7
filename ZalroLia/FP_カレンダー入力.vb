''' <summary>
''' Shows one month as a 6-by-7 grid of day buttons and writes the picked day back to the text of
''' the shared G_Object_カレンダー日付 object before closing. The user can move by year or month, or pick a
''' year and month from the combo boxes. W_年月日 holds the displayed date, and every navigation
''' handler changes it and then calls カレンダー日付ボタン_セット. That method clears and re-maps the 42 buttons
''' through 日付ボタン_Objectセット, lays out the days from the column given by 曜日_Index, highlights the
''' current day, and refreshes the era label and combo boxes. A day click goes through 日付入力, which
''' rebuilds the date from the combo boxes rather than from W_年月日; clear empties the shared text,
''' and cancel writes nothing.
''' </summary>
Public Class FP_カレンダー入力
    '****************************************************************************************************
    'カレンダー入力画面
    '****************************************************************************************************
    Dim SW_F As String
    ''' <summary>
    ''' Slots 1 to 42 hold the day buttons row by row, seven per row, so slot = (row − 1) × 7 +
    ''' column; slot 0 is never filled or read.
    ''' </summary>
    Dim W_日付ボタン(42) As Object
    ''' <summary>
    ''' The date currently shown. Its day part is carried along when moving by month or year, so the
    ''' same day is highlighted where the new month allows it.
    ''' </summary>
    Dim W_年月日 As Date

    Private Sub FP_カレンダー入力_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every close path: after a day is picked, after clear, and after cancel.
        Call GS_画面CLOSE(Me)
    End Sub
    Private Sub FP_カレンダー入力_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub FP_カレンダー入力_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A DBNull or empty text opens the calendar on today. Any other text is converted
            ' implicitly to Date; text that cannot be converted throws into the Catch, leaving
            ' W_年月日 at its default and the grid unbuilt.
            If G_Object_カレンダー日付.text Is System.DBNull.Value Or G_Object_カレンダー日付.text = "" Then
                W_年月日 = Date.Today
            Else
                W_年月日 = G_Object_カレンダー日付.text
            End If
            '*総プロコールスルー＊
            Call カレンダー日付ボタン_セット("", W_年月日)            '*総プロコールスルー＊
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            ' The cursor is reset before the message box. Every handler here catches locally and
            ' only reports, so after a failure the form stays open with whatever state was
            ' reached.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " FP_カレンダー入力_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_前年_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_前年.Click
        Try
            ' DateAdd with the year interval keeps month and day, except that 29 February becomes
            ' 28 February in a year without a leap day.
            W_年月日 = DateAdd("yyyy", -1, W_年月日)
            Call カレンダー日付ボタン_セット("", W_年月日)            '*総プロコールスルー＊
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_前年_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_前_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_前.Click
        Try
            ' Moving by month clamps the day to the new month's length, so day 31 moved back into
            ' a 30-day month becomes day 30. The clamped day is the one highlighted afterwards.
            W_年月日 = DateAdd("m", -1, W_年月日)
            Call カレンダー日付ボタン_セット("", W_年月日)            '*総プロコールスルー＊
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_前_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_後_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_後.Click
        Try
            ' The same clamping applies going forward: day 31 moved into February becomes
            ' February's last day.
            W_年月日 = DateAdd("m", 1, W_年月日)
            Call カレンダー日付ボタン_セット("", W_年月日)            '*総プロコールスルー＊
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_後_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_後年_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_後年.Click
        Try
            ' Year step forward, with the same 29 February clamping as the previous-year button.
            W_年月日 = DateAdd("yyyy", 1, W_年月日)
            Call カレンダー日付ボタン_セット("", W_年月日)            '*総プロコールスルー＊
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_後年_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub 年_ComboBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 年_ComboBox1.SelectedValueChanged
        Try
            ' Unlike DateAdd, DateSerial does not clamp; a kept day beyond the month's length
            ' rolls over. For example, day 29 of February in a year without that day becomes 1
            ' March. Non-numeric combo text makes the conversion throw into the Catch.
            W_年月日 = DateSerial(年_ComboBox1.Text, Month(W_年月日), DateAndTime.Day(W_年月日))
            Call カレンダー日付ボタン_セット("", W_年月日)            '*総プロコールスルー＊
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " 年_ComboBox1_SelectedValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub 月_ComboBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 月_ComboBox1.SelectedValueChanged
        Try
            ' Same rollover rule: day 31 with a 30-day month gives day 1 of the following month,
            ' so the grid can end up showing a month other than the one picked.
            W_年月日 = DateSerial(Year(W_年月日), 月_ComboBox1.Text, DateAndTime.Day(W_年月日))
            Call カレンダー日付ボタン_セット("", W_年月日)            '*総プロコールスルー＊
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " 月_ComboBox1_SelectedValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_キャンセル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_キャンセル.Click
        Try
            ' Closes without touching the shared object, so its previous text stays as it was.
            Me.Close()
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_キャンセル_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_クリアー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_クリアー.Click
        Try
            ' Empties the shared text and closes; this is the only path besides a day click that
            ' writes to the shared object.
            G_Object_カレンダー日付.text = Nothing
            Me.Close()
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_クリアー_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' L_CALL is not read. The method rebuilds the whole grid for the month of L_DATE and
    ''' highlights its day. Callers pass W_年月日, and this method never assigns W_年月日 itself.
    ''' </summary>
    Private Sub カレンダー日付ボタン_セット(ByVal L_CALL As String, ByVal L_DATE As Date)
        Dim W_YYYY As Integer           '対象YYYY
        Dim W_MM As Integer             '対象MM
        Dim W_DD As Integer             '対象DD
        Dim W_Index As Integer          '曜日index
        Dim W_iLoop1 As Integer         '日付ボタン位置
        Dim W_iLoop2 As Integer         '日まで数字設定
        Dim W_対象年月日 As Date        '対象年月日
        Dim styleJapaneseCal As System.Globalization.CultureInfo      '和暦表示用書式
        Dim dtOrig As Date              '日付のデータ型

        Try
            ' Must run first: it re-maps the slots and clears text, enabled state, check and
            ' colour on all 42 buttons. Nothing from the previous month survives, and the
            ' blank-text test below can rely on empty text.
            Call 日付ボタン_Objectセット()     '*総プロコールスルー＊
            W_YYYY = Year(L_DATE)     '対象YYYY
            W_MM = Month(L_DATE)      '対象MM
            W_DD = DateAndTime.Day(L_DATE)        '対象DD

            ' Starts from the 1st, whose weekday gives the first slot. For example, a 1st falling
            ' on Wednesday gives slot 4, the fourth button of the top row.
            W_対象年月日 = DateSerial(W_YYYY, W_MM, 1)
            W_Index = 曜日_Index(W_対象年月日)        '*総プロコールスルー＊
            W_iLoop2 = 0
            '先頭の日付ボタン位置まで移動
            For W_iLoop1 = W_Index To 42
                ' The month test runs before the date advances, so on each pass W_対象年月日 is still
                ' the day being labelled, and day n lands in slot W_Index + n − 1. For a 31-day
                ' month starting on Saturday (slot 7), the last day is slot 37, so the 42 slots
                ' always suffice.
                If W_MM = Month(W_対象年月日) Then
                    W_対象年月日 = DateAdd("D", 1, W_対象年月日)
                    W_iLoop2 = W_iLoop2 + 1
                    W_日付ボタン(W_iLoop1).text = W_iLoop2
                    W_日付ボタン(W_iLoop1).Enabled = True
                    W_日付ボタン(W_iLoop1).text = W_iLoop2
                Else
                    ' Once the date has passed into the next month, setting the counter to 42
                    ' makes Next step it to 43 and end the loop. Later slots stay blank and
                    ' disabled.
                    W_iLoop1 = 42
                End If
            Next W_iLoop1

            '対象日付セット
            For W_iLoop1 = W_Index To 42
                ' Blank slots are skipped first because comparing empty text with the Integer day
                ' under late binding would throw a conversion error. Only the slot whose number
                ' equals the day is checked and tinted.
                If True = (W_日付ボタン(W_iLoop1).text = "") Then
                ElseIf True = (W_日付ボタン(W_iLoop1).text = W_DD) Then
                    W_日付ボタン(W_iLoop1).Checked = True
                    W_日付ボタン(W_iLoop1).BackColor = Color.LightCyan
                End If
            Next W_iLoop1

            '年月表示
            dtOrig = L_DATE
            ' A ja-JP culture with its calendar set to JapaneseCalendar makes gg print the era
            ' name and yy the year within the era. The label therefore shows the era year, while
            ' the year combo box keeps the Gregorian year.
            styleJapaneseCal = New System.Globalization.CultureInfo("ja-JP")
            styleJapaneseCal.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()
            日付表示_Label.Text = dtOrig.ToString("ggyy 年 M 月", styleJapaneseCal)

            '変数に値をセットする
            年_ComboBox1.Text = W_YYYY
            月_ComboBox1.Text = W_MM
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " カレンダー日付ボタン_セット", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Re-assigns all 42 slots on every call, so the array needs no separate setup, then resets
    ''' each button to blank, disabled, unchecked and white. Disabled buttons raise no Click, so
    ''' only day-numbered buttons reach 日付入力.
    ''' </summary>
    Private Sub 日付ボタン_Objectセット()
        '日付ボタンをObject配列に設定
        Dim w_cal As Integer
        Try
            W_日付ボタン(1) = B_1_01
            W_日付ボタン(2) = B_1_02
            W_日付ボタン(3) = B_1_03
            W_日付ボタン(4) = B_1_04
            W_日付ボタン(5) = B_1_05
            W_日付ボタン(6) = B_1_06
            W_日付ボタン(7) = B_1_07
            W_日付ボタン(8) = B_2_01
            W_日付ボタン(9) = B_2_02
            W_日付ボタン(10) = B_2_03
            W_日付ボタン(11) = B_2_04
            W_日付ボタン(12) = B_2_05
            W_日付ボタン(13) = B_2_06
            W_日付ボタン(14) = B_2_07
            W_日付ボタン(15) = B_3_01
            W_日付ボタン(16) = B_3_02
            W_日付ボタン(17) = B_3_03
            W_日付ボタン(18) = B_3_04
            W_日付ボタン(19) = B_3_05
            W_日付ボタン(20) = B_3_06
            W_日付ボタン(21) = B_3_07
            W_日付ボタン(22) = B_4_01
            W_日付ボタン(23) = B_4_02
            W_日付ボタン(24) = B_4_03
            W_日付ボタン(25) = B_4_04
            W_日付ボタン(26) = B_4_05
            W_日付ボタン(27) = B_4_06
            W_日付ボタン(28) = B_4_07
            W_日付ボタン(29) = B_5_01
            W_日付ボタン(30) = B_5_02
            W_日付ボタン(31) = B_5_03
            W_日付ボタン(32) = B_5_04
            W_日付ボタン(33) = B_5_05
            W_日付ボタン(34) = B_5_06
            W_日付ボタン(35) = B_5_07
            W_日付ボタン(36) = B_6_01
            W_日付ボタン(37) = B_6_02
            W_日付ボタン(38) = B_6_03
            W_日付ボタン(39) = B_6_04
            W_日付ボタン(40) = B_6_05
            W_日付ボタン(41) = B_6_06
            W_日付ボタン(42) = B_6_07
            For w_cal = 1 To 42
                W_日付ボタン(w_cal).text = ""
                W_日付ボタン(w_cal).Enabled = False
                W_日付ボタン(w_cal).Checked = False
                W_日付ボタン(w_cal).BackColor = Color.White
            Next w_cal
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " 日付ボタン_Objectセット", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Weekday with Sunday as first day returns 1 to 7, and each case adds back the 1 subtracted
    ''' here. Sunday gives 1 and Saturday gives 7, which is the top-row column of the month's first
    ''' day.
    ''' </summary>
    Private Function 曜日_Index(ByVal L_DATE As Date) As Integer
        Try
            Select Case Weekday(L_DATE, FirstDayOfWeek.Sunday) - 1
                Case 0          '日曜日
                    Return (1)
                Case 1          '月曜日
                    Return (2)
                Case 2          '火曜日
                    Return (3)
                Case 3          '水曜日
                    Return (4)
                Case 4          '木曜日
                    Return (5)
                Case 5          '金曜日
                    Return (6)
                Case 6          '土曜日
                    Return (7)
            End Select
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " 曜日_Index", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' B_ボタン is late-bound, and its Text is the day number written by カレンダー日付ボタン_セット. Year and
    ''' month come from the combo boxes, which that method sets to the displayed month, so combo
    ''' month 3 with button text 15 yields the 15th of March of the combo year. The result goes to
    ''' the shared text, and closing then runs FormClosed.
    ''' </summary>
    Private Sub 日付入力(ByVal B_ボタン)
        Try
            G_Object_カレンダー日付.text = DateSerial(年_ComboBox1.Text, 月_ComboBox1.Text, B_ボタン.Text)
            Me.Close()
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " 日付入力", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Each of the 42 click handlers passes its own button, so the day comes from that button's
    ''' text rather than from its position.
    ''' </summary>
    Private Sub B_1_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_1_01.Click
        Call 日付入力(B_1_01)
    End Sub
    Private Sub B_1_02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_1_02.Click
        Call 日付入力(B_1_02)
    End Sub
    Private Sub B_1_03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_1_03.Click
        Call 日付入力(B_1_03)
    End Sub
    Private Sub B_1_04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_1_04.Click
        Call 日付入力(B_1_04)
    End Sub
    Private Sub B_1_05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_1_05.Click
        Call 日付入力(B_1_05)
    End Sub
    Private Sub B_1_06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_1_06.Click
        Call 日付入力(B_1_06)
    End Sub
    Private Sub B_1_07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_1_07.Click
        Call 日付入力(B_1_07)
    End Sub
    Private Sub B_2_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_2_01.Click
        Call 日付入力(B_2_01)
    End Sub
    Private Sub B_2_02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_2_02.Click
        Call 日付入力(B_2_02)
    End Sub
    Private Sub B_2_03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_2_03.Click
        Call 日付入力(B_2_03)
    End Sub
    Private Sub B_2_04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_2_04.Click
        Call 日付入力(B_2_04)
    End Sub
    Private Sub B_2_05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_2_05.Click
        Call 日付入力(B_2_05)
    End Sub
    Private Sub B_2_06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_2_06.Click
        Call 日付入力(B_2_06)
    End Sub
    Private Sub B_2_07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_2_07.Click
        Call 日付入力(B_2_07)
    End Sub
    Private Sub B_3_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_3_01.Click
        Call 日付入力(B_3_01)
    End Sub
    Private Sub B_3_02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_3_02.Click
        Call 日付入力(B_3_02)
    End Sub
    Private Sub B_3_03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_3_03.Click
        Call 日付入力(B_3_03)
    End Sub
    Private Sub B_3_04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_3_04.Click
        Call 日付入力(B_3_04)
    End Sub
    Private Sub B_3_05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_3_05.Click
        Call 日付入力(B_3_05)
    End Sub
    Private Sub B_3_06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_3_06.Click
        Call 日付入力(B_3_06)
    End Sub
    Private Sub B_3_07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_3_07.Click
        Call 日付入力(B_3_07)
    End Sub
    Private Sub B_4_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_4_01.Click
        Call 日付入力(B_4_01)
    End Sub
    Private Sub B_4_02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_4_02.Click
        Call 日付入力(B_4_02)
    End Sub
    Private Sub B_4_03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_4_03.Click
        Call 日付入力(B_4_03)
    End Sub
    Private Sub B_4_04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_4_04.Click
        Call 日付入力(B_4_04)
    End Sub
    Private Sub B_4_05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_4_05.Click
        Call 日付入力(B_4_05)
    End Sub
    Private Sub B_4_06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_4_06.Click
        Call 日付入力(B_4_06)
    End Sub
    Private Sub B_4_07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_4_07.Click
        Call 日付入力(B_4_07)
    End Sub
    Private Sub B_5_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_5_01.Click
        Call 日付入力(B_5_01)
    End Sub
    Private Sub B_5_02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_5_02.Click
        Call 日付入力(B_5_02)
    End Sub
    Private Sub B_5_03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_5_03.Click
        Call 日付入力(B_5_03)
    End Sub
    Private Sub B_5_04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_5_04.Click
        Call 日付入力(B_5_04)
    End Sub
    Private Sub B_5_05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_5_05.Click
        Call 日付入力(B_5_05)
    End Sub
    Private Sub B_5_06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_5_06.Click
        Call 日付入力(B_5_06)
    End Sub
    Private Sub B_5_07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_5_07.Click
        Call 日付入力(B_5_07)
    End Sub
    ''' <summary>
    ''' The bottom row starts at slot 36. Because no day is ever placed past slot 37, only the first
    ''' two buttons of this row can be numbered and enabled.
    ''' </summary>
    Private Sub B_6_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_6_01.Click
        Call 日付入力(B_6_01)
    End Sub
    Private Sub B_6_02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_6_02.Click
        Call 日付入力(B_6_02)
    End Sub
    Private Sub B_6_03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_6_03.Click
        Call 日付入力(B_6_03)
    End Sub
    Private Sub B_6_04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_6_04.Click
        Call 日付入力(B_6_04)
    End Sub
    Private Sub B_6_05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_6_05.Click
        Call 日付入力(B_6_05)
    End Sub
    Private Sub B_6_06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_6_06.Click
        Call 日付入力(B_6_06)
    End Sub
    Private Sub B_6_07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_6_07.Click
        Call 日付入力(B_6_07)
    End Sub
End Class

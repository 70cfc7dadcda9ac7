''' <summary>
''' Holds the application-wide shared state and helpers: public fields that forms read and write to
''' track which windows are open, their form references, selected IDs, groups and help text, plus
''' constants for sort direction, splitter position, image and report sizes. Path helpers build the
''' database connection string and the photo and work folders from Application.StartupPath. The
''' GF_/GS_ conversion helpers take late-bound controls (read through .Text or .Value) or raw values
''' and map DBNull and empty input to a fixed default: Nothing for dates, 0 for numbers, "" or "0"
''' for strings. Each helper catches its own exceptions, resets the cursor through
''' GS_Cursors_Default, shows a message box named after itself and returns that same default, so
''' callers never see an exception.
''' </summary>
Module MD_変数宣言

	'型宣言用 MEMBERSHIPS
	Public G_RectTop As Long
	Public G_RectLeft As Long
	Public G_RectRight As Long
	Public G_RectBottom As Long
	'
	Public G_角度 As Double


	'Menu ScrollView
	Public G_Scroll_Color_Value_0 As Integer        '背景_Col / MenuColor
	Public G_Scroll_Color_Value_4 As Integer        '項目_部店

	' FZ_DV_HELP ColorScrollBar
	Public G_P_Txt説明 As String
	''' <summary>
	''' Declared with upper bound 2, so indexes 0 to 2 are valid.
	''' </summary>
	Public G_P_Txt縦横(2) As String

	' FZ_DV_説明 ColorScrollBar
	Public G_P_分類ID01 As Long
	Public G_P_分類ID02 As Long
	Public G_P_分類ID03 As Long
	Public G_P_分類ID04 As Long
	Public G_P_分類ID05 As Long
	Public G_P_グループ01 As String
	Public G_P_グループ02 As String
	Public G_P_グループ03 As String
	Public G_P_グループ04 As String
	Public G_P_グループ05 As String
	Public G_P_グループ As String

	'Ascending / Descending
	Public Const G_ASC As Integer = 0 ' Const -> 定数で宣言 / ASC 保持
	''' <summary>
	''' Sort direction flags compared as plain integers: 0 means ascending and 1 means descending.
	''' </summary>
	Public Const G_DESC As Integer = 1 ' Const -> 定数で宣言 / DESC 保持

	'Select Tag Index
	Public G_TabIndex As Integer

	'DV_Help Buttom 選択String変数
	Public G_Help_Name As String
	Public G_Help_ボタン As String

	'FR Open??
	Public G_Open_FZ_説明入力 As Boolean
	Public G_Open_FZ_説明表示 As Boolean
	Public G_Open_FZ_説明表示_Help As Boolean

	''' <summary>
	''' Each open flag here has a matching G_Form_ field below with the same suffix, so code that
	''' opens or closes one of these windows has to update both.
	''' </summary>
	Public G_Open_FR_横_資料A4 As Boolean
	Public G_Open_FR_縦_資料A4 As Boolean
	Public G_Open_FR_横_資料A3 As Boolean
	Public G_Open_FR_縦_資料A3 As Boolean
	Public G_Open_FR_横_資料B4 As Boolean
	Public G_Open_FR_縦_資料B4 As Boolean
	Public G_Open_FR_横_資料B5 As Boolean
	Public G_Open_FR_縦_資料B5 As Boolean

	' FR display?
	Public G_Form_FZ_説明入力 As Windows.Forms.Form
	Public G_Form_FZ_説明表示 As Windows.Forms.Form
	Public G_Form_FZ_説明表示_Help As Windows.Forms.Form

	Public G_Form_FR_横_資料A4 As Windows.Forms.Form
	Public G_Form_FR_縦_資料A4 As Windows.Forms.Form
	Public G_Form_FR_横_資料A3 As Windows.Forms.Form
	Public G_Form_FR_縦_資料A3 As Windows.Forms.Form
	Public G_Form_FR_横_資料B4 As Windows.Forms.Form
	Public G_Form_FR_縦_資料B4 As Windows.Forms.Form
	Public G_Form_FR_横_資料B5 As Windows.Forms.Form
	Public G_Form_FR_縦_資料B5 As Windows.Forms.Form	' Frm画面番号

	' MDI Form
	Public G_画面追番 As Integer
	Public G_ERR As String

	'***SplitScreen_位置 FZ_DV_記録****************************************************************
	Public Const G_SplitterDistance_STD As Integer = 45
	''' <summary>
	''' Both splitter constants hold 45, so the standard and menu layouts currently share one
	''' position.
	''' </summary>
	Public Const G_SplitterDistance_Menu As Integer = 45

	'*******************************
	' カレンダー日付 取得
	'*******************************
	Public G_Object_カレンダー日付 As Object

	'*******************************
	'画像処理
	'*******************************
	Public Const G_新規画像サイズ_横 As Integer = 3264
	''' <summary>
	''' Width 3264 and height 2448 give a 4:3 ratio (3264 / 2448 = 1.333).
	''' </summary>
	Public Const G_新規画像サイズ_縦 As Integer = 2448

	''' <summary>
	''' Typed as Object, so members of these controls are resolved by late binding at run time.
	''' </summary>
	Public G_Form_画像_画像サイズ1TextBox As Object
	Public G_Form_画像_ImageKit1 As Object
	Public G_Form_画像_画像サイズ2TextBox As Object
	Public G_Form_画像_ImageKit2 As Object

	Public Const G_Resize_縦 As Integer = 200
	'****************************************************
	Public Const G_レポート_横 As Double = 29.7
	''' <summary>
	''' The width is a Double and the height an Integer, so arithmetic mixing them is done in
	''' Double.
	''' </summary>
	Public Const G_レポート_縦 As Integer = 21
	'****************************************************

	' FZ_DV_TABLE 選択で値選択用　変数
	Public G_Object_分類_選択用 As Object
	Public G_Object_データ種類_選択用 As Object

	'アイコン種類
	Public G_アイコン種類 As String

	' Init. Application
	Public G_P_フォーム(2) As String


	'*******************************
	'システム全体実行 ERR
	'*******************************
	Public Sub GS_Cursors_Default()
		Try
			' Cursor.Current applies to the calling thread, so this resets the cursor only where
			' the UI thread calls it.
			Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
		Catch ex As Exception
			Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
			MessageBox.Show(ex.Message, "GS_Cursors_Default", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Sub

	''' <summary>
	''' ***ShowDialog 時の　Cursors
	''' </summary>
	''' <remarks></remarks>
	Public Sub GS_Cursors_Default_Laod()
		Try
			' Does the same job as GS_Cursors_Default but with unqualified Cursor and Cursors
			' names, so it relies on System.Windows.Forms being imported at project level.
			Cursor.Current = Cursors.Default
		Catch ex As Exception
			Cursor.Current = Cursors.Default
			MessageBox.Show(ex.Message, "GS_Cursors_Default_Laod", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Sub

	''' <summary>
	''' ***接続文字列　フォルダー　設定
	''' </summary>
	''' <remarks></remarks>
	Public Function GF_ConnectionString() As String
		Try
			' The database file is looked up next to the executable. On failure the result is "",
			' so callers opening a connection must expect an empty string.
			GF_ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Application.StartupPath & "\QUAVORO-Manager.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
		Catch ex As Exception
			GF_ConnectionString = ""
			GS_Cursors_Default()
			MessageBox.Show(ex.Message, "GF_ConnectionString", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function

	''' <summary>
	''' ***写真　フォルダー
	''' </summary>
	''' <remarks></remarks>
	Public Function GF_PHOTOフォルダ() As String
		Try
			' The returned path has no trailing backslash, so callers add "\" before a file name.
			GF_PHOTOフォルダ = Application.StartupPath & "\Data_Photo"
		Catch ex As Exception
			GF_PHOTOフォルダ = ""
			GS_Cursors_Default()
			MessageBox.Show(ex.Message, "GF_PHOTOフォルダ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function

	''' <summary>
	''' ***作業　フォルダー
	''' </summary>
	''' <remarks></remarks>
	Public Function GF_作業フォルダ() As String
		Try
			' Like the photo folder, built from the startup path with no trailing separator.
			GF_作業フォルダ = Application.StartupPath & "\F_WORK"
		Catch ex As Exception
			GF_作業フォルダ = ""
			GS_Cursors_Default()
			MessageBox.Show(ex.Message, "GF_作業フォルダ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function


	'*************************************************************************************
	'Access Parameters
	'***フォーム　⇒　データベース****************************************
	Public Function GF_Parameters_日付(ByVal L_DATE) As Date
		Try
			' L_DATA is untyped, so .Text is late-bound and the argument must expose a Text
			' property. An empty result leaves the Date at its default, 1/1/0001.
			If L_DATE.Text = "" Or L_DATE.Text Is System.DBNull.Value Then
				GF_Parameters_日付 = Nothing
			Else
				' The string is converted to Date implicitly. Text that cannot be parsed throws
				' and is caught, so the result falls back to Nothing.
				GF_Parameters_日付 = L_DATE.Text
			End If
		Catch ex As Exception
			GS_Cursors_Default()
			GF_Parameters_日付 = Nothing
			MessageBox.Show(ex.Message, "GF_Parameters_日付", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function
	'***データベース　⇒　フォーム****************************************
	Public Function GF_TABLE_日付(ByVal L_DATE) As Date
		Try
			If (L_DATE.Text Is System.DBNull.Value) Or (L_DATE.Text = "") Then
				GF_TABLE_日付 = Nothing
			Else
				' CDate parses the text using the current culture's date format, and any failure
				' lands in the Catch.
				GF_TABLE_日付 = CDate(L_DATE.Text)
			End If
		Catch ex As Exception
			GS_Cursors_Default()
			GF_TABLE_日付 = Nothing
			MessageBox.Show(ex.Message, "GF_TABLE_日付", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function
	'***フォーム　⇒　データベース****************************************
	Public Function GF_整数記入(ByVal L_DATA) As Long
		Try
			If (L_DATA.Text Is System.DBNull.Value) Or (L_DATA.Text = "") Then
				GF_整数記入 = 0
			Else
				' Implicit String to Long conversion rounds half to even: "2.5" gives 2 and "3.5"
				' gives 4. Non-numeric or out-of-range text throws and yields 0.
				GF_整数記入 = L_DATA.Text
			End If
		Catch ex As Exception
			GS_Cursors_Default()
			GF_整数記入 = 0
			MessageBox.Show(ex.Message, "GF_整数記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function
	'***フォーム　⇒　データベース****************************************
	Public Function GF_小数記入(ByVal L_DATA) As Double
		Try
			If (L_DATA.Text Is System.DBNull.Value) Or (L_DATA.Text = "") Then
				GF_小数記入 = 0
			Else
				' Implicit String to Double conversion. Text such as "abc" throws, and the caught
				' result is 0.
				GF_小数記入 = L_DATA.Text
			End If
		Catch ex As Exception
			GS_Cursors_Default()
			GF_小数記入 = 0
			MessageBox.Show(ex.Message, "GF_小数記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function
	'***データベース　⇒　フォーム****************************************
	Public Function GF_文字記入(ByVal L_DATA) As String
		Try
			If (L_DATA.Text Is System.DBNull.Value) Or (L_DATA.Text = "") Then
				GF_文字記入 = ""
			Else
				GF_文字記入 = L_DATA.Text
			End If
		Catch ex As Exception
			GS_Cursors_Default()
			GF_文字記入 = ""
			MessageBox.Show(ex.Message, "GF_文字記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function

	'項目記入
	'***フォーム　⇒　データベース****************************************
	'***Error NOT FR 作成　もし
	Public Function GF_項目記入(ByVal L_DATA) As String
		Try
			Select Case True
				' Cases are tested in order. "0" returns "0", "" returns "" and any other text is
				' returned unchanged. On an exception this returns "0", not "" as GF_文字記入 does.
				Case L_DATA.Text = "0"
					GF_項目記入 = "0"
				Case L_DATA.Text Is System.DBNull.Value Or L_DATA.Text = ""
					GF_項目記入 = ""
				Case Else
					GF_項目記入 = L_DATA.Text
			End Select
		Catch ex As Exception
			GS_Cursors_Default()
			GF_項目記入 = "0"
			MessageBox.Show(ex.Message, "GF_項目記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function
	'レポート記入文字列
	'***フォーム　⇒　データベース****************************************
	Public Function GF_FR_整数記入(ByVal L_DATA) As Long
		Try
			Select Case True
				' Here L_DATA is the value itself, not a control. Select Case True stops at the
				' first true case, so the "" comparison is only reached for non-DBNull values.
				Case L_DATA Is System.DBNull.Value
					GF_FR_整数記入 = 0
				Case L_DATA = ""
					GF_FR_整数記入 = 0
				Case Else
					' CLng rounds half to even: "7.5" gives 8 and "6.5" gives 6. Non-numeric text
					' throws and the Catch returns 0.
					GF_FR_整数記入 = CLng(L_DATA)
			End Select
		Catch ex As Exception
			GS_Cursors_Default()
			GF_FR_整数記入 = 0
			MessageBox.Show(ex.Message, "GF_FR_整数記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function
	'***フォーム　⇒　データベース****************************************
	Public Function GF_FR_小数記入(ByVal L_DATA) As Double
		Try
			Select Case True
				Case L_DATA Is System.DBNull.Value
					GF_FR_小数記入 = 0
				Case L_DATA = ""
					GF_FR_小数記入 = 0
				Case Else
					' CDbl keeps fractions: "12.25" gives 12.25.
					GF_FR_小数記入 = CDbl(L_DATA)
			End Select
		Catch ex As Exception
			GS_Cursors_Default()
			GF_FR_小数記入 = 0
			MessageBox.Show(ex.Message, "GF_FR_小数記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function
	'***データベース　⇒　フォーム****************************************
	Public Function GF_FR_文字記入(ByVal L_DATA) As String
		Try
			Select Case True
				Case L_DATA Is System.DBNull.Value
					GF_FR_文字記入 = ""
				Case L_DATA = ""
					GF_FR_文字記入 = ""
				Case Else
					' Non-string values such as numbers are turned into their string form by CStr.
					GF_FR_文字記入 = CStr(L_DATA)
			End Select
		Catch ex As Exception
			GS_Cursors_Default()
			GF_FR_文字記入 = ""
			MessageBox.Show(ex.Message, "GF_FR_文字記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function
	'項目記入
	'***データベース　⇒　フォーム****************************************
	'***
	Public Function GF_FR_項目記入(ByVal L_DATA) As String
		Try
			Select Case True
				' AndAlso keeps DBNull out of the "0" comparison, and OrElse in the next case
				' stops as soon as DBNull matches.
				Case L_DATA IsNot System.DBNull.Value AndAlso L_DATA = "0"
					GF_FR_項目記入 = "0"
				Case L_DATA Is System.DBNull.Value OrElse L_DATA = ""
					GF_FR_項目記入 = ""
				Case Else
					' The value is converted to String implicitly on return, so numbers come back
					' as their text form.
					GF_FR_項目記入 = L_DATA
			End Select
		Catch ex As Exception
			GS_Cursors_Default()
			GF_FR_項目記入 = "0"
			MessageBox.Show(ex.Message, "GF_FR_項目記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function

	'***データベース　⇒　フォーム****************************************
	Public Sub GS_FR_日付記入(ByVal L_DATA1 As Object, ByVal L_DATA2 As Object)
		'L_DATA1
		Try
			' Writes in the opposite direction: it sets L_DATA1.text from the value L_DATA2 rather
			' than returning anything. DBNull or an empty string clears the target by assigning
			' Nothing.
			Select Case True
				Case L_DATA2 Is System.DBNull.Value
					L_DATA1.text = Nothing
				Case CStr(L_DATA2) = ""
					L_DATA1.text = Nothing
				Case Else
					L_DATA1.text = L_DATA2
			End Select
		Catch ex As Exception
			GS_Cursors_Default()
			MessageBox.Show(ex.Message, "GS_FR_日付記入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Sub

	'レポート記入文字列　Value
	'***フォーム　⇒　データベース****************************************
	Public Function GF_FR_文字記入_Value(ByVal L_DATA) As String
		Try
			Select Case True
				' Same pattern as the Text-based helpers but reads a late-bound .Value property,
				' so the argument must expose Value.
				Case L_DATA.Value Is System.DBNull.Value
					GF_FR_文字記入_Value = ""
				Case L_DATA.Value = ""
					GF_FR_文字記入_Value = ""
				Case Else
					GF_FR_文字記入_Value = L_DATA.Value
			End Select
		Catch ex As Exception
			GS_Cursors_Default()
			GF_FR_文字記入_Value = ""
			MessageBox.Show(ex.Message, "GF_FR_文字記入_Value", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function
	'レポート記入数字
	Public Function GF_FR_数字記入_Value(ByVal L_DATA) As Double
		Try
			Select Case True
				Case L_DATA.Value Is System.DBNull.Value
					GF_FR_数字記入_Value = 0
				' CStr lets numeric Values take part in the empty test. A Value of 0 becomes "0",
				' so it is not treated as empty.
				Case CStr(L_DATA.Value) = ""
					GF_FR_数字記入_Value = 0
				Case Else
					' The Value is converted to Double implicitly. Non-numeric content throws and
					' the Catch returns 0.
					GF_FR_数字記入_Value = L_DATA.Value
			End Select
		Catch ex As Exception
			GS_Cursors_Default()
			GF_FR_数字記入_Value = 0
			MessageBox.Show(ex.Message, "GF_FR_数字記入_Value", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function
	'レポート記入金額
	Public Function GF_FR_金額記入_Value(ByVal L_DATA) As Long
		Try
			Select Case True
				Case L_DATA.Value Is System.DBNull.Value
					GF_FR_金額記入_Value = 0
				Case CStr(L_DATA.Value) = ""
					GF_FR_金額記入_Value = 0
				Case Else
					' Converting to Long rounds any fraction half to even: 10.5 gives 10 and 11.5
					' gives 12.
					GF_FR_金額記入_Value = L_DATA.Value
			End Select
		Catch ex As Exception
			GS_Cursors_Default()
			GF_FR_金額記入_Value = 0
			MessageBox.Show(ex.Message, "GF_FR_金額記入_Value", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function

	'レポート記入文字列 Text
	'***フォーム　⇒　データベース****************************************
	Public Function GF_FR_文字記入_Text(ByVal L_DATA) As String
		Try
			Select Case True
				Case L_DATA.Text Is System.DBNull.Value
					GF_FR_文字記入_Text = ""
				Case L_DATA.Text = ""
					GF_FR_文字記入_Text = ""
				Case Else
					GF_FR_文字記入_Text = L_DATA.Text
			End Select
		Catch ex As Exception
			GS_Cursors_Default()
			GF_FR_文字記入_Text = ""
			MessageBox.Show(ex.Message, "GF_FR_文字記入_Text", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function
	'レポート記入数字
	Public Function GF_FR_数字記入_Text(ByVal L_DATA) As Double
		Try
			Select Case True
				Case L_DATA.Text Is System.DBNull.Value
					GF_FR_数字記入_Text = 0
				' CStr repeats the string form of .Text before the empty comparison.
				Case CStr(L_DATA.Text) = ""
					GF_FR_数字記入_Text = 0
				Case Else
					GF_FR_数字記入_Text = L_DATA.Text
			End Select
		Catch ex As Exception
			GS_Cursors_Default()
			GF_FR_数字記入_Text = 0
			MessageBox.Show(ex.Message, "GF_FR_数字記入_Text", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function
	'レポート記入金額
	Public Function GF_FR_金額記入_Text(ByVal L_DATA) As Long
		Try
			Select Case True
				Case L_DATA.Text Is System.DBNull.Value
					GF_FR_金額記入_Text = 0
				Case CStr(L_DATA.Text) = ""
					GF_FR_金額記入_Text = 0
				Case Else
					' "1500" gives 1500, while text such as "1,500" or "abc" may fail to convert,
					' and then the Catch returns 0.
					GF_FR_金額記入_Text = L_DATA.Text
			End Select
		Catch ex As Exception
			GS_Cursors_Default()
			GF_FR_金額記入_Text = 0
			MessageBox.Show(ex.Message, "GF_FR_金額記入_Text", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function
	'レポート記入_日付 Text -> Date型
	Public Function GF_FR_日付記入_Text(ByVal L_DATA) As Date
		Try
			Select Case True
				Case L_DATA.Text Is System.DBNull.Value
					GF_FR_日付記入_Text = Nothing
				Case L_DATA.Text = ""
					GF_FR_日付記入_Text = Nothing
				Case Else
					' CDate parses using the current culture, so the accepted formats follow the
					' machine's regional settings.
					GF_FR_日付記入_Text = CDate(L_DATA.Text)
			End Select
		Catch ex As Exception
			GS_Cursors_Default()
			GF_FR_日付記入_Text = Nothing
			MessageBox.Show(ex.Message, "GF_FR_日付記入_Text", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function
	'レポート記入_日付 Value -> string
	Public Function GF_FR_日付記入_Value(ByVal L_DATA) As String
		Try
			Select Case True
				' Only DBNull is tested here. Any other Value, including a Date, is turned into a
				' string by CStr in the current culture's format.
				Case L_DATA.Value Is System.DBNull.Value
					GF_FR_日付記入_Value = ""
				Case Else
					GF_FR_日付記入_Value = CStr(L_DATA.Value)
			End Select
		Catch ex As Exception
			GS_Cursors_Default()
			GF_FR_日付記入_Value = ""
			MessageBox.Show(ex.Message, "GF_FR_日付記入_Value", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Function

End Module

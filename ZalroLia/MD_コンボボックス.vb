''' <summary>
''' Category and data-type lists for the entry forms' combo boxes, and the name-to-ID lookups.
''' The table stores hold T_分類 / T_データ種類 in ID order from slot 1; the combo fillers reload
''' them first, so a combo always shows the current rows and keeps the text it had.
''' </summary>
Module MD_コンボボックス

    Public G_分類ID() As Long
    Public G_分類名() As String
    Public G_分類_Index As Long

    ''' <summary>
    ''' The data-type names use the same 1-based layout, kept private so only this module fills and
    ''' reads them.
    ''' </summary>
    Private G_データ種類名() As String
    Private G_データ種類_Index As Long

    '-------------------------------------------------------
    '   分類名 → 分類ID (0 = 未登録)
    '-------------------------------------------------------
    Public Function GF_分類ID_設定(ByVal L_分類名 As String) As Long
        Dim dt As New DataTable
        GF_分類ID_設定 = 0
        ' This is a string comparison: empty or single-space input does not sort above a space, so
        ' the lookup is skipped and 0 is returned.
        If L_分類名 > " " Then
            ' When the lookup reports a match, the ID is read from the first returned row, so with
            ' duplicate names the first one wins.
            If New clsT_分類名(999999).get分類名_Name(dt, L_分類名) Then GF_分類ID_設定 = dt.Rows(0)("分類ID")
        End If
    End Function

    '-------------------------------------------------------
    '   データ種類 → データ種類ID (0 = 未登録)
    '-------------------------------------------------------
    Public Function GF_データ種類ID_設定(ByVal L_データ種類 As String) As Long
        Dim dt As New DataTable
        GF_データ種類ID_設定 = 0
        If L_データ種類 > " " Then
            If New clsT_データ種類(999999).getデータ種類_Name(dt, L_データ種類) Then GF_データ種類ID_設定 = dt.Rows(0)("データ種類ID")
        End If
    End Function

    '-------------------------------------------------------
    '   分類名 → TreeView1 の分類Node名 (Nb_ + 分類ID)
    '-------------------------------------------------------
    Public Function GF_分類ID_Node設定(ByVal L_分類名 As String) As String
        ' The ID is zero-padded to G_階層ID_Len: ID 12 with a length of 4 gives "Nb_0012", and an
        ' unknown name gives ID 0, so "Nb_0000".
        GF_分類ID_Node設定 = "Nb_" & GF_数字_String変換(GF_分類ID_設定(L_分類名), G_階層ID_Len)
    End Function

    Public Sub GS_分類名_テーブルストアー()
        Try
            Dim dt As New DataTable
            Dim I As Integer
            Call New clsT_分類名(999999).getList分類名(dt)
            ' ReDim to the row count gives slots 0 to Count, so table row I-1 lands in slot I; an
            ' empty table leaves only slot 0 and an index of 0.
            ReDim G_分類ID(dt.Rows.Count)
            ReDim G_分類名(dt.Rows.Count)
            For I = 1 To dt.Rows.Count
                G_分類ID(I) = dt.Rows(I - 1)("分類ID")
                G_分類名(I) = dt.Rows(I - 1)("分類名")
            Next
            G_分類_Index = dt.Rows.Count
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_分類名_テーブルストアー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Public Sub GS_データ種類_テーブルストアー()
        Try
            Dim dt As New DataTable
            Dim I As Integer
            Call New clsT_データ種類(999999).getListデータ種類(dt)
            ReDim G_データ種類名(dt.Rows.Count)
            For I = 1 To dt.Rows.Count
                G_データ種類名(I) = dt.Rows(I - 1)("データ種類")
            Next
            G_データ種類_Index = dt.Rows.Count
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_データ種類_テーブルストアー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Public Sub GS_分類名_コンボボックス(ByVal C1 As ComboBox, ByVal C2 As ComboBox, ByVal C3 As ComboBox, ByVal C4 As ComboBox, ByVal C5 As ComboBox)
        ' The store is reloaded once, and the same list then fills all five combos.
        GS_分類名_テーブルストアー()
        For Each C As ComboBox In New ComboBox() {C1, C2, C3, C4, C5}
            コンボボックス設定(C, G_分類名, G_分類_Index, Nothing)
        Next
    End Sub

    ''' <summary>
    ''' The bulk-change form's target lists: "分類無し" first, which clears that level.
    ''' </summary>
    Public Sub GS_分類名_コンボボックス_変換先(ByVal C1 As ComboBox, ByVal C2 As ComboBox, ByVal C3 As ComboBox, ByVal C4 As ComboBox, ByVal C5 As ComboBox)
        GS_分類名_テーブルストアー()
        For Each C As ComboBox In New ComboBox() {C1, C2, C3, C4, C5}
            コンボボックス設定(C, G_分類名, G_分類_Index, "分類無し")
        Next
    End Sub

    Public Sub GS_データ種類_コンボボックス(ByVal C As ComboBox)
        GS_データ種類_テーブルストアー()
        コンボボックス設定(C, G_データ種類名, G_データ種類_Index, Nothing)
    End Sub

    Public Sub GS_第一分類名_コンボボックス(ByVal C As ComboBox)
        Try
            Dim dt As New DataTable
            Call New cls照会(99999999).getListQ_第一分類名(dt)
            データ設定(C, dt, "第一分類名")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_第一分類名_コンボボックス", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Public Sub GS_文字項目01_コンボボックス(ByVal C As ComboBox)
        Try
            Dim dt As New DataTable
            Call New clsT_データ管理(99999999).getListデータ管理_文字項目01(dt)
            データ設定(C, dt, "文字項目01")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_文字項目01_コンボボックス", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Public Sub GS_文字項目02_コンボボックス(ByVal C As ComboBox)
        Try
            Dim dt As New DataTable
            Call New clsT_データ管理(99999999).getListデータ管理_文字項目02(dt)
            データ設定(C, dt, "文字項目02")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_文字項目02_コンボボックス", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub データ設定(ByVal C As ComboBox, ByVal dt As DataTable, ByVal L_列 As String)
        ' The array is sized to Count + 1 to follow the 1-based layout; a DBNull value leaves its
        ' slot as Nothing, which the filler skips.
        Dim L_名() As String = New String(dt.Rows.Count) {}
        Dim I As Integer
        For I = 1 To dt.Rows.Count
            If Not IsDBNull(dt.Rows(I - 1)(L_列)) Then L_名(I) = dt.Rows(I - 1)(L_列)
        Next
        コンボボックス設定(C, L_名, dt.Rows.Count, Nothing)
    End Sub

    Private Sub コンボボックス設定(ByVal C As ComboBox, ByVal L_名() As String, ByVal L_件数 As Long, ByVal L_先頭 As String)
        ' The current text is saved before Clear and written back afterwards, so the user's value
        ' survives the refill even when it is no longer in the list.
        Dim L_Text As String = C.Text
        Dim I As Long
        C.Items.Clear()
        ' A header item, when given, is added first, at index 0.
        If L_先頭 IsNot Nothing Then C.Items.Add(L_先頭)
        For I = 1 To L_件数
            ' Nothing, empty and single-space entries are skipped; duplicates are added as they
            ' come.
            If L_名(I) > " " Then C.Items.Add(L_名(I))
        Next
        C.Text = L_Text
    End Sub

End Module

Public Class clsListViewItemComparer
    Implements IComparer


    ' 列番号
    Private col As Integer

    ' コンストラクタ
    Public Sub New()
        col = 0
    End Sub

    ' コンストラクタ
    ' 列番号を設定
    Public Sub New(ByVal column As Integer)
        col = column
    End Sub

    ' x が y より小さい場合は 0 より小さい値を返す。 
    ' x が y と等しい場合は 0 を返す。 
    ' x が y より大きい場合は 0 より大きい値を返す。 
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Try
            ' Culture-aware text compare, so numbers sort as text: "10" comes before "9".
            Return String.Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
        Catch ex As Exception
            ' On failure, such as a column beyond the item's SubItems, the message shows and
            ' Compare returns 0.
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "Compare", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

End Class

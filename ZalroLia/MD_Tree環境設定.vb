''' <summary>
''' Loads the media player's volume from the environment table and saves the player's current volume
''' back to it, building clsT_環境 with 1 in both directions.
''' </summary>
Module MD_Tree環境設定
    '=============================================================
    Public Sub GS_Tree_環境設定()
        Try
            Dim clsT_環境 As New clsT_環境(1)  'QUAVORO
            Dim dtb環境 As New DataTable                      'QUAVORO

            If clsT_環境.getT_環境(dtb環境) = True Then       'QUAVORO 

                ' Reads only the first row. A True result that comes with no rows throws here and
                ' ends in the message box.
                F_照会_Tree_AxWindowsMediaPlayer1.settings.volume = dtb環境.Rows(0)("WindowsMediaPlayer_volume")
            Else
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_Tree_環境設定", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    '=============================================================
    Public Sub GS_Tree_環境設定_更新()
        Try
            Dim clsT_環境 As New clsT_環境(1)        'QUAVORO
            Dim dtb環境 As New DataTable                      'QUAVORO

            ' The player's current volume is placed on the object before the update call writes
            ' it. The update's result does not change what happens next.
            clsT_環境.pintWindowsMediaPlayer_volume = F_照会_Tree_AxWindowsMediaPlayer1.settings.volume     '更新時の値セット

            If clsT_環境.updateT_環境_更新() = True Then          'QUAVORO
            Else

            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_Tree_環境設定_更新", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    '=============================================================
End Module

' Menu and picture handlers for the requisition approval form: the detail checkbox reloads the
' requisition list, clicking the item picture opens an enlargement dialog, refresh reloads two
' lists, and each remaining menu item triggers the matching button's click.
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class 請購單核准
    Inherits System.Windows.Forms.Form

#Region "選單"
    Private Sub 詳細資料2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 詳細資料2_ch.Click
        If 詳細資料2_ch.Checked = True Then
            詳細資料2_ch.Checked = True
        Else
            詳細資料2_ch.Checked = False
        End If
        Set_請購單清單()
    End Sub

    ''' <summary>
    ''' With no image loaded, the click does nothing; otherwise the image is placed in 圖片傳遞 before
    ''' the modal dialog opens.
    ''' </summary>
    Private Sub 物料圖_pb_Click(sender As Object, e As EventArgs) Handles 物料圖_pb.Click
        If IsNothing(物料圖_pb.Image) = False Then
            圖片傳遞 = 物料圖_pb.Image
            My.Forms.圖片放大視窗.ShowDialog()
        End If
    End Sub
    Private Sub 重新整理_tsm_Click(sender As Object, e As EventArgs) Handles 重新整理_tsm.Click
        Set_清單1()
        Set_清單3()

    End Sub
    ''' <summary>
    ''' PerformClick runs the button's own Click handler, so menu item and button share one code
    ''' path.
    ''' </summary>
    Private Sub 請購單核准_tsm_Click(sender As Object, e As EventArgs) Handles 請購單核准_tsm.Click
        請購單核准_bt.PerformClick()
    End Sub
    Private Sub 請購單作廢_tsm_Click(sender As Object, e As EventArgs) Handles 請購單作廢_tsm.Click
        請購單作廢_bt.PerformClick()
    End Sub
    Private Sub 刪除請購單上點選資料_tsm_Click(sender As Object, e As EventArgs) Handles 刪除請購單上點選資料_tsm.Click
        刪除請購單上點選資料_bt.PerformClick()
    End Sub
    Private Sub 存檔_tsm_Click(sender As Object, e As EventArgs) Handles 存檔_tsm.Click
        存檔_bt.PerformClick()
    End Sub
#End Region

End Class

' Right-click menu handlers for the 未入庫_dgv grid: they set or clear each row's 表頭(44) cell, reload
' the list with a temporary purchase-order filter, or forward to existing buttons through
' PerformClick.
Partial Public Class 採購單驗收
    Inherits System.Windows.Forms.Form

    Private Sub 全部取消1_tsm_Click(sender As Object, e As EventArgs) Handles 全部取消1_tsm.Click
        For I = 0 To 未入庫_dgv.Rows.Count - 1 Step +1
            未入庫_dgv.Rows(I).Cells(表頭(44)).Value = False
        Next
    End Sub

    Private Sub 依單號全部選擇_tsm_Click(sender As Object, e As EventArgs) Handles 依單號全部選擇_tsm.Click
        For I = 0 To 未入庫_dgv.Rows.Count - 1 Step +1
            ' Only an exact text match with 採購單號1_tb marks a row; unmatched rows keep their
            ' current value.
            If 採購單號1_tb.Text = 未入庫_dgv.Rows(I).Cells(表頭(18)).Value.ToString Then
                未入庫_dgv.Rows(I).Cells(表頭(44)).Value = True
            End If
        Next
    End Sub

    Private Sub 採購單號查詢_tsm_Click(sender As Object, e As EventArgs) Handles 採購單號查詢_tsm.Click
        PA = InputBox(對話框(3))
        ' Quotes are doubled so input stays inside the N'' literal, e.g. ab'c becomes ab''c.
        KKKJJ2 = " AND (採購單明細表.採購單號 LIKE N'%" & Replace(PA, "'", "''") & "%') "
        Set_準備指定入庫清單()
        ' The filter is cleared right after the reload, so it applies to that one call only.
        KKKJJ2 = ""
        PA = ""
    End Sub

    Private Sub 開立指定入庫單_tsm_Click(sender As Object, e As EventArgs) Handles 開立指定入庫單_tsm.Click
        開立指定入庫單_bt.PerformClick()
    End Sub

    Private Sub 選定內容加入指定入庫申請單_tsm_Click(sender As Object, e As EventArgs) Handles 選定內容加入指定入庫申請單_tsm.Click
        選定內容加入指定入庫申請單_bt.PerformClick()
    End Sub

    Private Sub 指定入庫申請單建立完成_tsm_Click(sender As Object, e As EventArgs) Handles 指定入庫申請單建立完成_tsm.Click
        指定入庫申請單建立完成_bt.PerformClick()
    End Sub

End Class

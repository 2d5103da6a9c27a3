Partial Public Class TORRIDOR_ERP_SYS
    ''' <summary>
    ''' Show must follow the loop. If 物料資料庫 is an MDI child, opening it first would close it along
    ''' with the other children.
    ''' </summary>
    Private Sub 物料資料庫_tsm_Click(sender As Object, e As EventArgs) Handles 物料資料庫_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        物料資料庫.Show()
        物料資料庫.BringToFront()
    End Sub
    ''' <summary>
    ''' The 庫存查詢 menu item opens 庫存管理, so the two names differ.
    ''' </summary>
    Private Sub 庫存查詢_tsm_Click(sender As Object, e As EventArgs) Handles 庫存查詢_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        庫存管理.Show()
        庫存管理.BringToFront()
    End Sub
    ''' <summary>
    ''' The 機台 cost screen is 機台零件成本建檔, a separate form from the 機構件 one opened below.
    ''' </summary>
    Private Sub 機台成本_tsm_Click(sender As Object, e As EventArgs) Handles 機台成本_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        機台零件成本建檔.Show()
        機台零件成本建檔.BringToFront()
    End Sub
    Private Sub 機構件成本_tsm_Click(sender As Object, e As EventArgs) Handles 機構件成本_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        機構件零件成本建檔.Show()
        機構件零件成本建檔.BringToFront()
    End Sub
    ''' <summary>
    ''' The 機台機構組件BOM表 menu item opens 機台零件BOM表.
    ''' </summary>
    Private Sub 機台機構組件BOM表_tsm_Click(sender As Object, e As EventArgs) Handles 機台機構組件BOM表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        機台零件BOM表.Show()
        機台零件BOM表.BringToFront()
    End Sub
    ''' <summary>
    ''' The 機構件零組件BOM表 menu item opens 機構件零件BOM表.
    ''' </summary>
    Private Sub 機構件零組件BOM表_tsm_Click(sender As Object, e As EventArgs) Handles 機構件零組件BOM表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        機構件零件BOM表.Show()
        機構件零件BOM表.BringToFront()
    End Sub
End Class

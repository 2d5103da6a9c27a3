''' <summary>
''' Requisition history: every requisition the user may see with its approval, order and receipt
''' state; a row's lines, with the order each went to, come below it (all of them when 依請購單_ch is
''' ticked, else only those of the order in 採購單號_tb).
''' </summary>
Partial Public Class 請購單歷史檔案
    Inherits System.Windows.Forms.Form

    Private Sub 清單()
        ' Headings the requisition screens have not named yet get their column's own name.
        Dim 名稱 As New Dictionary(Of Integer, String) From {{11, "項次"}, {12, "品名"}, {13, "規格"}, {14, "備註"}, {15, "數量"}, {16, "單位"},
            {17, "用途"}, {18, "單號"}, {19, "申請人"}, {20, "申請日期"}, {21, "核准人"}, {22, "核准日期"}, {23, "已採購"}, {24, "採購單號"},
            {25, "已收貨"}, {30, "需求日期"}, {42, "已申請入庫"}, {43, "已入庫"}, {134, "合約號"}}
        For Each 項 In 名稱
            If 表頭(項.Key) = "" Then 表頭(項.Key) = 項.Value
        Next
        Dim ds As New DataSet
        清單_dgv.DataSource = Nothing
        SQL_請採購系統管理.SQL_建築物料請購單一覽表_已核准()
        da.Fill(ds)
        清單_dgv.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    Private Sub 明細()
        Dim ds As New DataSet
        明細_dgv.DataSource = Nothing
        SQL_請採購系統管理.SQL_建築物料請購單一覽表_請購單清單()
        da.Fill(ds)
        明細_dgv.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    Private Sub 請購單歷史檔案_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        清單()
    End Sub

    Private Sub 登入閒置控制(sender As Object, e As EventArgs) Handles Me.MouseMove, Me.KeyPress
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub 清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        請購單號_tb.Text = 清單_dgv.Item(0, e.RowIndex).Value.ToString
        採購單號_tb.Text = 清單_dgv.Rows(e.RowIndex).Cells(表頭(24)).Value.ToString
        明細()
    End Sub

    Private Sub 依請購單_ch_Click(sender As Object, e As EventArgs) Handles 依請購單_ch.Click
        明細()
    End Sub

    Private Sub 重新整理_bt_Click(sender As Object, e As EventArgs) Handles 重新整理_bt.Click
        清單()
        明細_dgv.DataSource = Nothing
    End Sub
End Class

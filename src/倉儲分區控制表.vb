''' <summary>
''' Warehouse zones: level (倉級), number (倉名編號) and name (倉名), with CXL marking a zone no longer
''' used. The list and every change go through SQL_倉儲系統管理's 倉儲分區控制表 routines.
''' </summary>
Public Class 倉儲分區控制表
    Private Sub 倉儲分區控制表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        ' The list query names its columns after 表頭(68) to 表頭(70).
        表頭(68) = "倉級"
        表頭(69) = "倉名編號"
        表頭(70) = "倉名"
        讀取清單()
    End Sub

    Private Sub 讀取清單()
        Dim ds As New DataSet
        清單_dgv.DataSource = Nothing
        SQL_倉儲系統管理.SQL_倉儲分區控制表_清單()
        da.Fill(ds)
        清單_dgv.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    Private Sub 清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        倉級_tb.Text = 清單_dgv(0, e.RowIndex).Value.ToString
        倉名編號_tb.Text = 清單_dgv(1, e.RowIndex).Value.ToString
        倉名_tb.Text = 清單_dgv(2, e.RowIndex).Value.ToString
        CXL_ch.Checked = 清單_dgv(3, e.RowIndex).Value IsNot DBNull.Value AndAlso 清單_dgv(3, e.RowIndex).Value
    End Sub

    ''' <summary>
    ''' A new zone gets the number after the last one (its letters kept, its digits counted up) when
    ''' 倉名編號_tb is left empty.
    ''' </summary>
    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If 倉級_tb.Text = "" Or 倉名_tb.Text = "" Then
            MsgBox("倉級及倉名不可空白!!")
            Exit Sub
        End If
        CXL_ch.Checked = False
        SQL_倉儲系統管理.SQL_倉儲分區控制表_倉名查詢()
        If dr.Read Then
            conn.Close()
            MsgBox("此倉名已存在!!")
            Exit Sub
        End If
        conn.Close()
        If 倉名編號_tb.Text = "" Then
            Dim 末 As String = "W000"
            SQL_倉儲系統管理.SQL_倉儲分區控制表_最後一筆()
            If dr.Read Then 末 = dr("倉名編號").ToString
            conn.Close()
            Dim 字 = 末.TrimEnd("0123456789".ToCharArray())
            Dim 數 = 末.Substring(字.Length)
            倉名編號_tb.Text = 字 & (Val(數) + 1).ToString.PadLeft(Math.Max(數.Length, 1), "0"c)
        End If
        SQL_倉儲系統管理.SQL_倉儲分區控制表_新增()
        conn.Close()
        MsgBox("存檔完成!!")
        讀取清單()
    End Sub

    Private Sub 修改_bt_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        If 倉名編號_tb.Text = "" Then
            MsgBox("請先選擇倉名!!")
            Exit Sub
        End If
        SQL_倉儲系統管理.SQL_倉儲分區控制表_修改()
        conn.Close()
        MsgBox("存檔完成!!")
        讀取清單()
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 倉名編號_tb.Text = "" Then
            MsgBox("請先選擇倉名!!")
            Exit Sub
        End If
        If MsgBox("確定要刪除嗎?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        SQL_倉儲系統管理.SQL_倉儲分區控制表_刪除()
        conn.Close()
        倉名編號_tb.Text = ""
        讀取清單()
    End Sub
End Class

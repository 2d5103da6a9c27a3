Imports System.IO

''' <summary>
''' What the first and second order approvals share: the signature picture named by 圖片編碼_tb
''' (GCM主管簽名檔管理), a verification code not yet in use, and the order list's first heading.
''' </summary>
Module 採購單核准共用
    ''' <summary>
    ''' Clears pb first, so a code with no record shows nothing; a 簽名檔圖片 value that is not a Byte(),
    ''' such as a database null, is skipped, and when several rows match, the last one read stays.
    ''' </summary>
    Friend Sub 簽名檔讀取(pb As PictureBox, 編碼 As String)
        ' PA1 is set before the call because the query method takes no arguments.
        PA1 = 編碼
        SQL_跨介面共用.SQL_主管簽名檔管理_圖片流水號()
        pb.Image = Nothing
        While dr.Read
            If TypeOf dr("簽名檔圖片") Is Byte() Then pb.Image = Image.FromStream(New MemoryStream(CType(dr("簽名檔圖片"), Byte())))
        End While
        conn.Close()
    End Sub

    ''' <summary>Eight letters and digits, drawn again while SQL_建築驗證碼 finds them taken.</summary>
    Friend Function 新驗證碼() As String
        ' The 32 characters leave out I, O, 0 and 1.
        Dim 字 = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789"
        Dim 亂數 As New Random
        Dim 已用 As Boolean
        Do
            ' Each of the eight positions draws an index from 0 to 31, so there are 32^8 possible
            ' codes.
            PA20 = New String(Enumerable.Range(0, 8).Select(Function(i) 字(亂數.Next(字.Length))).ToArray())
            ' If the check returns a row, the code counts as taken and the loop draws again.
            SQL_跨介面共用.SQL_建築驗證碼()
            已用 = dr.Read
            conn.Close()
        Loop While 已用
        ' PA20 still holds the last code drawn, which the check found free.
        Return PA20
    End Function

    ''' <summary>
    ''' 查詢 must leave da ready to fill. This method fills the grid and then closes conn.
    ''' </summary>
    Friend Sub 清單載入(清單 As DataGridView, 查詢 As Action)
        ' The heading is set only while it is empty, so a loaded heading is kept.
        If 表頭(18) = "" Then 表頭(18) = "採購單號"
        Dim ds As New DataSet
        清單.DataSource = Nothing
        查詢()
        da.Fill(ds)
        清單.DataSource = ds.Tables(0)
        conn.Close()
    End Sub
End Module

Partial Public Class 採購單一級核准
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Val stops at the first comma, so a total shown as "1,500" is read as 1. It stays 0 until a
    ''' row is clicked.
    ''' </summary>
    Private 總價 As Double

    Private Sub 採購單一級核准_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        清單載入(清單_dgv, AddressOf SQL_請採購系統管理.SQL_建築物料採購單一級核准_清單)
    End Sub

    Private Sub 清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        採購單號_tb.Text = 清單_dgv.Item(0, e.RowIndex).Value.ToString
        總價 = Val(清單_dgv.Item("總價", e.RowIndex).Value.ToString)
        驗證碼_tb.Text = ""
    End Sub

    Private Sub 圖片編碼_tb_TextChanged(sender As Object, e As EventArgs) Handles 圖片編碼_tb.TextChanged
        簽名檔讀取(簽名檔_pb, 圖片編碼_tb.Text)
    End Sub

    ''' <summary>
    ''' 核准_bt approves the order outright unless its total is above 建築採購簽核級別基數; such an order, and
    ''' any sent with 送二級_bt, gets the first approval only and is left to the second.
    ''' </summary>
    Private Sub 核准_bt_Click(sender As Object, e As EventArgs) Handles 核准_bt.Click, 送二級_bt.Click
        If 採購單號_tb.Text = "" Then MsgBox(採購單號_lb.Text & " ?") : Exit Sub
        ' DTP is set before every approval query.
        DTP = Format(Now, "yyyy/MM/dd HH:mm:ss")
        ' With a base of 50,000, clicking 核准_bt on a total of 80,000 gives only the first approval
        ' and shows the message.
        If sender Is 核准_bt AndAlso 總價 > 建築採購簽核級別基數 Then
            MsgBox(採購單號_tb.Text & " 總價 " & Format(總價, "#,##0") & " > " & Format(建築採購簽核級別基數, "#,##0") & "，轉送採購單二級核准")
            SQL_請採購系統管理.SQL_建築物料採購單一級核准_需二級()
        ElseIf sender Is 核准_bt Then
            驗證碼_tb.Text = 新驗證碼()
            ' A new verification code is made only when the first approval is final.
            SQL_請採購系統管理.SQL_建築物料採購單一級核准_不需二級()
        Else
            ' 送二級_bt always sends the order to the second level, whatever its total.
            SQL_請採購系統管理.SQL_建築物料採購單一級核准_需二級()
        End If
        conn.Close()
        採購單號_tb.Text = ""
        清單載入(清單_dgv, AddressOf SQL_請採購系統管理.SQL_建築物料採購單一級核准_清單)
    End Sub
End Class

Partial Public Class 採購單二級核准
    Inherits System.Windows.Forms.Form

    Private Sub 採購單二級核准_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        清單載入(清單_dgv, AddressOf SQL_請採購系統管理.SQL_建築物料採購單二級核准_清單)
    End Sub

    Private Sub 清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        採購單號_tb.Text = 清單_dgv.Item(0, e.RowIndex).Value.ToString
        驗證碼_tb.Text = ""
    End Sub

    Private Sub 圖片編碼_tb_TextChanged(sender As Object, e As EventArgs) Handles 圖片編碼_tb.TextChanged
        簽名檔讀取(簽名檔_pb, 圖片編碼_tb.Text)
    End Sub

    ''' <summary>
    ''' Every approval here is final, so each one gets a new verification code.
    ''' </summary>
    Private Sub 核准_bt_Click(sender As Object, e As EventArgs) Handles 核准_bt.Click
        If 採購單號_tb.Text = "" Then MsgBox(採購單號_lb.Text & " ?") : Exit Sub
        DTP = Format(Now, "yyyy/MM/dd HH:mm:ss")
        驗證碼_tb.Text = 新驗證碼()
        SQL_請採購系統管理.SQL_建築物料採購單二級核准_核准()
        conn.Close()
        採購單號_tb.Text = ""
        清單載入(清單_dgv, AddressOf SQL_請採購系統管理.SQL_建築物料採購單二級核准_清單)
    End Sub
End Class

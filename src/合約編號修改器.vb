''' <summary>
''' Opened by 合約執行進度 with the clicked contract in PA18 and its 甲方, 日期, 序號 in PA19 to PA21.
''' The new number is built like the quotation's: 乙方-甲方 日期-序號.
''' </summary>
Public Class 合約編號修改器

    ''' <summary>
    ''' Split(PA18, "-")(0) takes the text before the first hyphen as 乙方, e.g. "PGS-ABC 0101-3"
    ''' gives "PGS".
    ''' </summary>
    Private Sub 合約編號修改器_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        舊合約編號_tb.Text = PA18
        乙方_cb.Items.Clear()
        乙方_cb.Items.AddRange(New Object() {"PGS", "HX"})
        乙方_cb.Text = Split(PA18, "-")(0)
        甲方_tb.Text = PA19
        日期_tb.Text = PA20
        序號_tb.Text = PA21
    End Sub

    ''' <summary>
    ''' Runs on each of the four TextChanged events, including the ones raised by the assignments in
    ''' Load. For example, PGS, ABC, 0101 and 3 give "PGS-ABC 0101-3".
    ''' </summary>
    Private Sub 編號組合(sender As Object, e As EventArgs) Handles 乙方_cb.TextChanged, 甲方_tb.TextChanged, 日期_tb.TextChanged, 序號_tb.TextChanged
        新合約編號_tb.Text = 乙方_cb.Text & "-" & 甲方_tb.Text & " " & 日期_tb.Text & "-" & 序號_tb.Text
    End Sub

    Private Sub 確定_bt_Click(sender As Object, e As EventArgs) Handles 確定_bt.Click
        If 乙方_cb.Text = "" Or 甲方_tb.Text = "" Or 日期_tb.Text = "" Or 序號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("合約編號資料不完整!!")
            Else
                MsgBox("The contract number is incomplete!!")
            End If
            Exit Sub
        End If
        ' Only 序號 has to be numeric; the other three parts are only checked for being non-empty.
        If Not IsNumeric(序號_tb.Text) Then
            If 系統語言 = "繁體中文" Then
                MsgBox("序號只能是數字!!")
            Else
                MsgBox("Serial numbers can only be numbers!!")
            End If
            Exit Sub
        End If

        ' PA holds the new number only for this lookup. A row from dr means the number is already
        ' in use. The connection is closed on both paths.
        PA = 新合約編號_tb.Text
        SQL_業務系統管理.SQL_合約查詢()
        PA = ""
        If dr.Read Then
            conn.Close()
            If 系統語言 = "繁體中文" Then
                MsgBox("系統內已有相同單號，無法進行合約號轉移!!")
            Else
                MsgBox("The same order number already exists in the system!!")
            End If
            Exit Sub
        End If
        conn.Close()

        ' PA17 to PA21 are overwritten before SQL_合約編號修改 runs, so PA18 now holds the new number,
        ' not the one passed in.
        PA17 = 舊合約編號_tb.Text
        PA18 = 新合約編號_tb.Text
        PA19 = 甲方_tb.Text
        PA20 = 日期_tb.Text
        PA21 = 序號_tb.Text
        SQL_業務系統管理.SQL_合約編號修改()
        conn.Close()
        If 系統語言 = "繁體中文" Then
            MsgBox("合約編號修改完成!!")
        Else
            MsgBox("Contract number changed!!")
        End If
        Close()
    End Sub

    Private Sub 取消_bt_Click(sender As Object, e As EventArgs) Handles 取消_bt.Click
        Close()
    End Sub

End Class

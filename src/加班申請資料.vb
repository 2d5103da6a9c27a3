' Reviews overtime requests: on load the form puts the current user in the reviewer box and fills
' the grid through Set_加班明細, which rebuilds the shared DataSet ds1 from scratch. Clicking a row
' copies its fields into the edit boxes and decides whether the current user signs as first or
' second approver. RowPostPaint draws a blue divider where the date changes between consecutive
' rows, and weekend rows are tinted pink both after loading and while painting.
Imports System.Data.SqlClient
Public Class 加班申請資料
    Private ReadOnly ds1 As New DataSet
    Private Sub Set_加班明細()
        月清單_DGV.DataSource = Nothing
        ' Clearing ds1 first keeps a repeated Fill from appending the same rows again to the bound
        ' table.
        ds1.Clear()
        月清單_DGV.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月清單_DGV.ColumnHeadersHeight = 40
        月清單_DGV.AllowUserToAddRows = False
        ' SQL_加班申請清單 has to run before the Fill below, since ds1 is filled through da and conn is
        ' closed only after binding.
        SQL_加班申請清單()
        da.Fill(ds1)
        月清單_DGV.DataSource = ds1.Tables(0)
        conn.Close()
        ' 把編號隱藏
        月清單_DGV.Columns(1).Visible = False
        月清單_DGV.Columns(0).FillWeight = 60
        月清單_DGV.Columns(2).FillWeight = 70
        月清單_DGV.Columns(3).FillWeight = 60
        月清單_DGV.Columns(4).FillWeight = 70
        月清單_DGV.Columns(5).FillWeight = 100
        月清單_DGV.Columns(6).FillWeight = 200
        月清單_DGV.Columns(7).FillWeight = 70
        月清單_DGV.Columns(8).FillWeight = 80
        月清單_DGV.Columns(9).FillWeight = 70
        月清單_DGV.Columns(10).FillWeight = 80
        月清單_DGV.Columns(11).FillWeight = 50
        月清單_DGV.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

        ' Weekend rows are found by the text of the 星期 column, so a row reading 星期六 or 星期日 gets a
        ' pink background.
        For i As Integer = 0 To 月清單_DGV.Rows.Count - 1
            If 月清單_DGV.Rows(i).Cells("星期").Value.ToString = "星期六" Then
                月清單_DGV.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 月清單_DGV.Rows(i).Cells("星期").Value.ToString = "星期日" Then
                月清單_DGV.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            End If
        Next

    End Sub
    Private Sub 加班申請資料_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        審核人_tb.Text = gUserName
        請假類別_cb.SelectedIndex = 0
        Call Set_加班明細()
    End Sub

    Private Sub 月清單_DGV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 月清單_DGV.CellClick
        ' Header clicks report RowIndex -1 and are ignored.
        If e.RowIndex = -1 Then Exit Sub
        員工編號_tb.Text = 月清單_DGV.Item("員工編號", e.RowIndex).Value.ToString
        申請人_tb.Text = 月清單_DGV.Item("姓名", e.RowIndex).Value.ToString
        特假日期_tb.Text = 月清單_DGV.Item("日期", e.RowIndex).Value.ToString
        審核人1_tb.Text = 月清單_DGV.Item("核准人1", e.RowIndex).Value.ToString
        事由_tb.Text = 月清單_DGV.Item("事由紀錄", e.RowIndex).Value.ToString
        審核人2_tb.Text = 月清單_DGV.Item("核准人2", e.RowIndex).Value.ToString
        DTP1_tb.Text = 月清單_DGV.Item("核准日期1", e.RowIndex).Value.ToString
        DTP2_tb.Text = 月清單_DGV.Item("核准日期2", e.RowIndex).Value.ToString
        ' The current user takes the first empty approver slot. With no first approver, the user
        ' becomes approver 1 and approver 2 is blanked; otherwise the user becomes approver 2.
        If 審核人1_tb.Text = "" Then
            審核人1_tb.Text = gUserName
            審核人2_tb.Text = ""
        Else
            審核人2_tb.Text = gUserName
        End If
    End Sub

    ''' <summary>
    ''' Only the first ten characters of 日期 are compared, so rows sharing that prefix form one group
    ''' with no line between them.
    ''' </summary>
    Private Sub 月清單_DGV_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月清單_DGV.RowPostPaint
        '定義一隻筆（顏色，粗細）
        Using greenPen As New Pen(Color.Blue, 2)

        '當繪製到資料列<最後一筆>時,跳開（總合計那行）
        If e.RowIndex = 月清單_DGV.Rows.Count - 1 Then Exit Sub

        '當RowIndex<最後一筆>的資料【日期】≠RowIndex<最後一筆>+1的資料【日期】時，也就是與下一筆資料的日期不同，開始畫線
        If Strings.Left(月清單_DGV.Item("日期", e.RowIndex).Value.ToString, 10) <> Strings.Left(月清單_DGV.Item("日期", e.RowIndex + 1).Value.ToString, 10) Then
            'DataGridView若已顯示RowHeader，要把寬度加進去，不然會從表格中間開始畫船型
            Dim iLeft As Integer = IIf(月清單_DGV.RowHeadersVisible = True, 月清單_DGV.RowHeadersWidth, 0)

            'Y軸，畫<第一筆>資料的【最底部】，也就是與第二筆的交界線
            Dim iTop = e.RowBounds.Top + e.RowBounds.Height - 1

            'X軸，定義<第一筆>資料的長度+行頭x(DataGridView已顯示RowHeader，就要把行頭寬度加進去，否則就會從表格中間開始畫船型)-Scroll捲軸的x
            Dim iWidth = iLeft + Me.月清單_DGV.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - Me.月清單_DGV.HorizontalScrollingOffset

            '畫線
            e.Graphics.DrawLine(greenPen, iLeft, iTop, iWidth, iTop)

        Else
            ' When a row's date matches the next row's, the weekend colour of every row is
            ' reapplied during this paint.
            For i As Integer = 0 To 月清單_DGV.Rows.Count - 1
                If 月清單_DGV.Rows(i).Cells("星期").Value.ToString = "星期六" Then
                    月清單_DGV.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                ElseIf 月清單_DGV.Rows(i).Cells("星期").Value.ToString = "星期日" Then
                    月清單_DGV.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                End If
            Next
        End If
        End Using
    End Sub
End Class

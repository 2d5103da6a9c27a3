' Lists overtime requests in a grid, lets the current user pick one, and records an approval, a
' rejection or an automatic approval through the SQL_休假與加班 routines. Set_加班明細 reloads ds1 through
' da and rebinds the grid; it runs on load and again after every decision so the grid shows the
' new status. Clicking a row copies its fields into the text boxes and puts the current user into
' the first empty approver slot. The approval buttons assign the shared PA, PA1 and PA2 values
' before they call the SQL routine.
Imports System.Data.SqlClient
Public Class 加班核准
    ''' <summary>
    ''' ReadOnly, so each reload clears and refills this same DataSet instead of replacing it.
    ''' </summary>
    Private ReadOnly ds1 As New DataSet
    Private Sub Set_加班明細()
        月清單_DGV.DataSource = Nothing
        ' Emptying the tables first keeps Fill from adding the new rows on top of the previous
        ' load.
        ds1.Clear()
        月清單_DGV.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月清單_DGV.ColumnHeadersHeight = 40
        月清單_DGV.AllowUserToAddRows = False
        SQL_休假與加班.SQL_加班申請明細()
        da.Fill(ds1)
        月清單_DGV.DataSource = ds1.Tables(0)
        conn.Close()
        '
        月清單_DGV.Columns(1).Visible = False
        月清單_DGV.Columns(0).FillWeight = 60
        月清單_DGV.Columns(2).FillWeight = 90
        月清單_DGV.Columns(3).FillWeight = 60
        月清單_DGV.Columns(4).FillWeight = 90
        月清單_DGV.Columns(5).FillWeight = 100
        月清單_DGV.Columns(6).FillWeight = 200
        月清單_DGV.Columns(7).FillWeight = 80
        月清單_DGV.Columns(8).FillWeight = 90
        月清單_DGV.Columns(9).FillWeight = 80
        月清單_DGV.Columns(10).FillWeight = 90
        月清單_DGV.Columns(11).FillWeight = 60
        月清單_DGV.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
        '色彩背景
        For i As Integer = 0 To 月清單_DGV.Rows.Count - 1
            ' Saturday and Sunday rows are shaded pink.
            If 月清單_DGV.Rows(i).Cells("星期").Value.ToString = "星期六" Then
                月清單_DGV.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 月清單_DGV.Rows(i).Cells("星期").Value.ToString = "星期日" Then
                月清單_DGV.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            End If
        Next
    End Sub
    Private Sub 加班核准_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        審核人_tb.Text = gUserName
        請假類別_cb.SelectedIndex = 0
        Set_加班明細()
    End Sub

    ''' <summary>
    ''' Bound to CellClick, so a click anywhere in a row fires it.
    ''' </summary>
    Private Sub 月清單_DGV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 月清單_DGV.CellClick
        ' Header clicks report row -1 and are ignored.
        If e.RowIndex = -1 Then Exit Sub
        員工編號_tb.Text = 月清單_DGV.Item("員工編號", e.RowIndex).Value.ToString
        申請人_tb.Text = 月清單_DGV.Item("姓名", e.RowIndex).Value.ToString
        特假日期_tb.Text = 月清單_DGV.Item("日期", e.RowIndex).Value.ToString
        審核人1_tb.Text = 月清單_DGV.Item("核准人1", e.RowIndex).Value.ToString
        事由_tb.Text = 月清單_DGV.Item("事由紀錄", e.RowIndex).Value.ToString
        審核人2_tb.Text = 月清單_DGV.Item("核准人2", e.RowIndex).Value.ToString
        DTP1_tb.Text = 月清單_DGV.Item("核准日期1", e.RowIndex).Value.ToString
        DTP2_tb.Text = 月清單_DGV.Item("核准日期2", e.RowIndex).Value.ToString
        ' A row with no 核准人1 makes the user the first approver. Otherwise the user becomes the
        ' second approver, so a row whose 核准人1 is "A" ends with 審核人2 set to gUserName.
        If 審核人1_tb.Text = "" Then
            審核人1_tb.Text = gUserName
            審核人2_tb.Text = ""
        Else
            審核人2_tb.Text = gUserName
        End If
    End Sub

    Private Sub 月清單_DGV_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月清單_DGV.RowPostPaint
        ' Repaints the weekend shading for every row each time any row is painted.
        For i As Integer = 0 To 月清單_DGV.Rows.Count - 1
            If 月清單_DGV.Rows(i).Cells("星期").Value.ToString = "星期六" Then
                月清單_DGV.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 月清單_DGV.Rows(i).Cells("星期").Value.ToString = "星期日" Then
                月清單_DGV.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            End If
        Next
    End Sub

    Private Sub 加班核准_bt_Click(sender As Object, e As EventArgs) Handles 加班核准_bt.Click

        If 特假日期_tb.Text = "" Then
            MsgBox("日期不能為空白")
            Exit Sub
        End If

        ' With only a first approver the status stays 申請中 and PA1 is today. With both approvers it
        ' becomes 已核准, keeping the first approver's date and stamping today into PA2.
        If 審核人1_tb.Text <> "" And 審核人2_tb.Text = "" Then
            PA = "申請中"
            PA1 = Format(Today, "yyyy/MM/dd")
            PA2 = ""
        ElseIf 審核人1_tb.Text <> "" And 審核人2_tb.Text <> "" Then
            PA = "已核准"
            PA1 = DTP1_tb.Text
            PA2 = Format(Today, "yyyy/MM/dd")
        End If
        SQL_休假與加班.SQL_加班審核核准()
        Set_加班明細()
        MsgBox("審核完成")
    End Sub

    Private Sub 加班未准_bt_Click(sender As Object, e As EventArgs) Handles 加班未准_bt.Click
        If 特假日期_tb.Text = "" Then
            MsgBox("日期不能為空白")
            Exit Sub
        End If
        ' Rejection sets no PA values before its call.
        SQL_休假與加班.SQL_加班審核未准()
        Set_加班明細()
        MsgBox("審核完成")

    End Sub

    Private Sub 默認核准_bt_Click(sender As Object, e As EventArgs) Handles 默認核准_bt.Click
        If 特假日期_tb.Text = "" Then
            MsgBox("日期不能為空白")
            Exit Sub
        End If
        審核人1_tb.Text = "自動核准"
        審核人2_tb.Text = "自動核准"
        PA = "已核准"
        PA1 = Format(Today, "yyyy/MM/dd")
        PA2 = Format(Today, "yyyy/MM/dd")
        SQL_休假與加班.SQL_加班審核核准()
        Set_加班明細()
        MsgBox("審核完成")
    End Sub
End Class

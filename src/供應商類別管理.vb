' A Windows form for keeping supplier categories, shown in a grid and edited through three text
' boxes. Each category code has up to three rows, one per label text (A1_lb, A2_lb, A3_lb), with
' the category text in column 2. Clicking a row copies that code's three texts into the boxes.
' Add, edit and delete pass values through the shared fields PA1–PA3 to SQL_請採購系統管理 routines, then
' reload the grid through 清單1.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.DataVisualization.Charting
Public Class 供應商類別管理
    ''' <summary>
    ''' The one DataSet is reused on every reload rather than recreated.
    ''' </summary>
    Dim ds As New DataSet()
    Private Sub 清單1()
        類別清單_dgv.DataSource = Nothing
        ' DataAdapter.Fill appends to an existing table, so without this clear each reload would
        ' duplicate every row.
        ds.Clear()
        類別清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        類別清單_dgv.ColumnHeadersHeight = 25
        類別清單_dgv.AllowUserToAddRows = False
        類別清單_dgv.RowTemplate.Height = 35
        SQL_請採購系統管理.SQL_供應商類別()
        列印用SQL = SQL1
        ' Uses the shared da, so SQL_供應商類別 must be called first.
        da.Fill(ds)
        類別清單_dgv.DataSource = ds.Tables(0)
        類別清單_dgv.Columns(0).FillWeight = 50
        類別清單_dgv.Columns(1).FillWeight = 50
        類別清單_dgv.Columns(2).FillWeight = 200
    End Sub

    Private Sub 供應商類別管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        類別編號_tb.Enabled = False
        清單1()

    End Sub
    Private Sub 類別清單_dgv_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles 類別清單_dgv.CellClick
        ' RowIndex -1 is the column header row, which has no data.
        If e.RowIndex = -1 Then
            Return
        End If
        類別編號_tb.Text = 類別清單_dgv.Item(0, e.RowIndex).Value.ToString
        ' Every row is scanned; a row fills a box only when its code matches and its column 1
        ' equals that box's label. If a code has no row for a label, that box keeps its previous
        ' text.
        For a = 0 To 類別清單_dgv.Rows.Count - 1 Step 1
            If 類別清單_dgv.Item(0, a).Value.ToString = 類別編號_tb.Text And 類別清單_dgv.Item(1, a).Value.ToString = A1_lb.Text Then
                類別1_tb.Text = 類別清單_dgv.Item(2, a).Value.ToString
            ElseIf 類別清單_dgv.Item(0, a).Value.ToString = 類別編號_tb.Text And 類別清單_dgv.Item(1, a).Value.ToString = A2_lb.Text Then
                類別2_tb.Text = 類別清單_dgv.Item(2, a).Value.ToString
            ElseIf 類別清單_dgv.Item(0, a).Value.ToString = 類別編號_tb.Text And 類別清單_dgv.Item(1, a).Value.ToString = A3_lb.Text Then
                類別3_tb.Text = 類別清單_dgv.Item(2, a).Value.ToString
            End If
        Next a
    End Sub

    Private Sub 類別清單_dgv_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs) Handles 類別清單_dgv.RowPostPaint
        Using p As New Pen(Color.Blue, 2)
        ' The last row has no following row to compare with.
        If e.RowIndex = 類別清單_dgv.Rows.Count - 1 Then
            Return
        End If
        ' A 2-pixel blue line under a row whose next row has a different code separates adjacent
        ' groups of one code.
        If 類別清單_dgv.Item(0, e.RowIndex).Value.ToString <> 類別清單_dgv.Item(0, e.RowIndex + 1).Value.ToString Then
            Dim x1 = CInt(IIf(類別清單_dgv.RowHeadersVisible = True,
                    類別清單_dgv.RowHeadersWidth, 0))
            Dim y1 = CInt(e.RowBounds.Top + e.RowBounds.Height - 1)
            ' The line ends at the right edge of the visible columns, shifted left by the
            ' horizontal scroll.
            Dim x2 = CInt(x1 + 類別清單_dgv.Columns.GetColumnsWidth(
        DataGridViewElementStates.Visible) - 類別清單_dgv.HorizontalScrollingOffset)
            Dim y2 = y1
            e.Graphics.DrawLine(p, x1, y1, x2, y2)
        Else
            Return
        End If
        End Using

    End Sub

    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        ' With no existing record, "N0000" is the fallback, so the first new code becomes N0001.
        SQL_請採購系統管理.SQL_供應商類別管理_最後一筆資料()
        If dr.Read Then
            類別編號_tb.Text = dr("編碼").ToString
        Else
            類別編號_tb.Text = "N0000"
        End If
        conn.Close()
        ' The last four characters give the number, plus one, then zero-padded. For example, N0042
        ' gives 42 + 1 = 43, which becomes N0043.
        Dim numa As Integer = CInt(Double.Parse(Microsoft.VisualBasic.Right(類別編號_tb.Text, 4)) + 1)
        If numa < 10 Then
            類別編號_tb.Text = "N000" & numa
        ElseIf numa > 9 And numa < 100 Then
            類別編號_tb.Text = "N00" & numa
        ElseIf numa > 99 And numa < 1000 Then
            類別編號_tb.Text = "N0" & numa
        ElseIf numa > 999 Then
            類別編號_tb.Text = "N" & numa
        End If

        ' Three inserts share the new code, one per label, with PA2 set to the label and PA3 to
        ' its box.
        For A = 0 To 2 Step 1
            PA1 = 類別編號_tb.Text
            If A = 0 Then
                PA2 = A1_lb.Text
                PA3 = 類別1_tb.Text
            ElseIf A = 1 Then
                PA2 = A2_lb.Text
                PA3 = 類別2_tb.Text
            ElseIf A = 2 Then
                PA2 = A3_lb.Text
                PA3 = 類別3_tb.Text
            End If
            SQL_請採購系統管理.SQL_供應商類別管理_新增()
        Next A
        清單1()
    End Sub

    Private Sub 修改_bt_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        ' An empty code means no row has been clicked or added.
        If 類別編號_tb.Text = "" Then
            MsgBox("No Data Selected")
            Return
        End If
        For A = 0 To 2 Step 1
            PA1 = 類別編號_tb.Text
            If A = 0 Then
                PA2 = A1_lb.Text
                PA3 = 類別1_tb.Text
            ElseIf A = 1 Then
                PA2 = A2_lb.Text
                PA3 = 類別2_tb.Text
            ElseIf A = 2 Then
                PA2 = A3_lb.Text
                PA3 = 類別3_tb.Text
            End If
            SQL_請採購系統管理.SQL_供應商類別管理_修改()
        Next A
        清單1()
        MsgBox("Save complete")
        Return
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 類別編號_tb.Text = "" Then
            MsgBox("No Data Selected")
            Return
        End If
        ' Only the code is passed; the labels and texts are not sent.
        PA1 = 類別編號_tb.Text
        SQL_請採購系統管理.SQL_供應商類別管理_刪除()
        清單1()
        MsgBox("Delete complete")
        Return
    End Sub
End Class

' Loads three purchase-request lists into grids: unapproved, voided and approved. Each method
' clears its grid's binding, calls a shared SQL routine, fills a new DataSet through the shared
' adapter da, binds the first table and closes the shared connection conn. It then keeps columns
' 0, 1, 2 and 6 visible and hides the others up to 11. The SQL routine must run before da.Fill,
' because the fill uses whatever query da holds at that point.
Imports System.Management
Imports System.Web
'-----------------------------------------雲端用------------------------------------------------------
Imports CefSharp
'-----------------------------------------------------------------------------------------------------

Partial Public Class 請購單申請
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the unapproved grid. The result set needs at least 12 columns, or the Columns(11)
    ''' lookup below throws.
    ''' </summary>
    Private Sub Set_清單2()
        ' A new DataSet on each call means rows from an earlier load are never merged into this
        ' one.
        Dim ds As New DataSet()
        未核准_dgv.DataSource = Nothing
        ds.Clear()

        未核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '自定義欄位標題的水平大小
        未核准_dgv.ColumnHeadersHeight = 40 '設定標題儲存格大小
        未核准_dgv.AllowUserToAddRows = False

        ' This call must come before da.Fill, which reads from the shared adapter.
        SQL_跨介面共用.SQL_建築物料請購單申請_未核准()
        da.Fill(ds)
        未核准_dgv.DataSource = ds.Tables(0)
        conn.Close()

        未核准_dgv.Columns(0).FillWeight = 120 '請購單
        未核准_dgv.Columns(1).FillWeight = 160 '廠商名稱
        未核准_dgv.Columns(2).FillWeight = 90 '廠商名稱


        未核准_dgv.Columns(3).Visible = False
        未核准_dgv.Columns(4).Visible = False
        未核准_dgv.Columns(5).Visible = False
        未核准_dgv.Columns(7).Visible = False
        未核准_dgv.Columns(8).Visible = False
        未核准_dgv.Columns(9).Visible = False
        未核准_dgv.Columns(10).Visible = False
        未核准_dgv.Columns(11).Visible = False
        未核准_dgv.Columns(6).FillWeight = 120

    End Sub
    ''' <summary>
    ''' Fill weights are relative: 120, 160, 90 and 120 sum to 490, so when the columns fill the
    ''' grid, column 1 gets 160/490, about a third of the width.
    ''' </summary>
    Private Sub Set_清單3()
        Dim ds As New DataSet()
        作廢清單_dgv.DataSource = Nothing
        ds.Clear()

        作廢清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '自定義欄位標題的水平大小
        作廢清單_dgv.ColumnHeadersHeight = 40 '設定標題儲存格大小
        作廢清單_dgv.AllowUserToAddRows = False

        ' Uses the same shared-adapter order as the unapproved list; only the query routine
        ' differs.
        SQL_跨介面共用.SQL_建築物料請購單申請_作廢清單()
        da.Fill(ds)
        作廢清單_dgv.DataSource = ds.Tables(0)
        conn.Close()

        作廢清單_dgv.Columns(0).FillWeight = 120 '請購單
        作廢清單_dgv.Columns(1).FillWeight = 160 '廠商名稱
        作廢清單_dgv.Columns(2).FillWeight = 90 '廠商名稱

        作廢清單_dgv.Columns(3).Visible = False
        作廢清單_dgv.Columns(4).Visible = False
        作廢清單_dgv.Columns(5).Visible = False
        作廢清單_dgv.Columns(7).Visible = False
        作廢清單_dgv.Columns(8).Visible = False
        作廢清單_dgv.Columns(9).Visible = False
        作廢清單_dgv.Columns(10).Visible = False
        作廢清單_dgv.Columns(11).Visible = False
        作廢清單_dgv.Columns(6).FillWeight = 120
    End Sub

    ''' <summary>
    ''' The approved list gets its query from SQL_請採購系統管理 instead of SQL_跨介面共用, but binds and lays
    ''' out its columns the same way.
    ''' </summary>
    Private Sub Set_清單4()
        Dim ds As New DataSet()
        已核准_dgv.DataSource = Nothing
        ds.Clear()

        已核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '自定義欄位標題的水平大小
        已核准_dgv.ColumnHeadersHeight = 40 '設定標題儲存格大小
        已核准_dgv.AllowUserToAddRows = False

        SQL_請採購系統管理.SQL_建築物料請購單申請_已核准()
        da.Fill(ds)
        已核准_dgv.DataSource = ds.Tables(0)
        conn.Close()

        已核准_dgv.Columns(0).FillWeight = 120 '請購單
        已核准_dgv.Columns(1).FillWeight = 160 '廠商名稱
        已核准_dgv.Columns(2).FillWeight = 90 '廠商名稱


        已核准_dgv.Columns(3).Visible = False
        已核准_dgv.Columns(4).Visible = False
        已核准_dgv.Columns(5).Visible = False
        已核准_dgv.Columns(7).Visible = False
        已核准_dgv.Columns(8).Visible = False
        已核准_dgv.Columns(9).Visible = False
        已核准_dgv.Columns(10).Visible = False
        已核准_dgv.Columns(11).Visible = False
        已核准_dgv.Columns(6).FillWeight = 120

    End Sub
End Class

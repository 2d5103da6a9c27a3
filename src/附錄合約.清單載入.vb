' Loads a contract list, an appendix list, a party-number dropdown and a language table into this
' form's grids and combo box. Each loader calls a query routine in SQL_業務系統管理 or SQL_跨介面共用. It
' then reads the shared da or dr and closes the shared conn, so the query call must come first.
' The contract loader also copies the filter control texts into PA46 and PA47 before its query.
' After binding, it hides most columns by position.
Partial Public Class 附錄合約
    Inherits System.Windows.Forms.Form

    Private Sub Set_合約清單()
        Dim ds As New DataSet
        合約_dgv.DataSource = Nothing
        ds.Clear()
        合約_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約_dgv.ColumnHeadersHeight = 25
        合約_dgv.AllowUserToAddRows = False '取消最后一空白行
        ' The combo-box texts are copied into the shared PA46 and PA47 right before the query
        ' routine is called, so the current filter choices are in place when the query runs.
        PA46 = 合約編號1_cb.Text
        PA47 = 工程期1_ch.Text


        SQL_業務系統管理.SQL_合約清單()

        da.Fill(ds)
        合約_dgv.DataSource = ds.Tables(0)
        ' Columns are then addressed by index, so the result must have at least 29 columns (0–28)
        ' or an index out of range is thrown. Only columns 0 and 24 stay shown among those.
        conn.Close()
        合約_dgv.Columns(0).FillWeight = 160
        合約_dgv.Columns(1).Visible = False
        合約_dgv.Columns(2).Visible = False
        合約_dgv.Columns(3).Visible = False
        合約_dgv.Columns(4).Visible = False
        合約_dgv.Columns(5).Visible = False
        合約_dgv.Columns(6).Visible = False
        合約_dgv.Columns(7).Visible = False
        合約_dgv.Columns(8).Visible = False
        合約_dgv.Columns(9).Visible = False
        合約_dgv.Columns(10).Visible = False
        合約_dgv.Columns(11).Visible = False
        合約_dgv.Columns(12).Visible = False
        合約_dgv.Columns(13).Visible = False
        合約_dgv.Columns(14).Visible = False
        合約_dgv.Columns(15).Visible = False
        合約_dgv.Columns(16).Visible = False
        合約_dgv.Columns(17).Visible = False
        合約_dgv.Columns(18).Visible = False
        合約_dgv.Columns(19).Visible = False
        合約_dgv.Columns(20).Visible = False
        合約_dgv.Columns(21).Visible = False
        合約_dgv.Columns(22).Visible = False
        合約_dgv.Columns(23).Visible = False
        合約_dgv.Columns(24).FillWeight = 100
        合約_dgv.Columns(25).Visible = False
        合約_dgv.Columns(26).Visible = False
        合約_dgv.Columns(27).Visible = False
        合約_dgv.Columns(28).Visible = False


        合約_dgv.Columns("工程").FillWeight = 300
        合約_dgv.Columns("Project").FillWeight = 300

        ' For example, with 系統語言 = "繁體中文" and 放大 = True, 工程 is shown. In that case Project keeps
        ' its default visibility.
        If 系統語言 = "繁體中文" Then
            If 放大 = True Then
                合約_dgv.Columns("工程").Visible = True
            Else
                合約_dgv.Columns("工程").Visible = False
            End If
        Else
            If 放大 = True Then
                合約_dgv.Columns("Project").Visible = True
            Else
                合約_dgv.Columns("Project").Visible = False
            End If
        End If
        合約_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
    End Sub


    ''' <summary>
    ''' Needs at least 8 result columns. Columns 1 and 7 are shown with weights 160 and 70.
    ''' </summary>
    Private Sub Set_附錄清單()
        Dim ds As New DataSet
        合約附錄_dgv.DataSource = Nothing
        ds.Clear()

        合約附錄_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約附錄_dgv.ColumnHeadersHeight = 25
        合約附錄_dgv.AllowUserToAddRows = False '取消最后一空白行

        SQL_業務系統管理.SQL_附錄合約_清單查詢()

        da.Fill(ds)
        合約附錄_dgv.DataSource = ds.Tables(0)
        conn.Close()

        合約附錄_dgv.Columns(0).Visible = False
        合約附錄_dgv.Columns(1).FillWeight = 160
        合約附錄_dgv.Columns(2).Visible = False
        合約附錄_dgv.Columns(3).Visible = False
        合約附錄_dgv.Columns(4).Visible = False
        合約附錄_dgv.Columns(5).Visible = False
        合約附錄_dgv.Columns(6).Visible = False
        合約附錄_dgv.Columns(7).FillWeight = 70
        合約附錄_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度


    End Sub

    Private Sub 甲方條件下拉清單讀取()

        SQL_業務系統管理.SQL合約條件讀取()
        合約編號1_cb.Items.Clear()
        合約編號1_cb.Items.Add("")


        ' Each row adds its 約號甲方 value after the leading blank item. Duplicate values are added
        ' again.
        While dr.Read
            合約編號1_cb.Items.Add(dr("約號甲方"))
        End While
        conn.Close()

    End Sub

    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ' ds8 is a shared set. Clearing it before Fill keeps a reload from adding rows to the
        ' previous ones.
        ds8.Clear()

        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False '取消最后一空白行

        SQL_跨介面共用.SQL_系統語言導入()

        da.Fill(ds8)
        語言_dgv.DataSource = ds8.Tables(0)
        conn.Close()

    End Sub

End Class

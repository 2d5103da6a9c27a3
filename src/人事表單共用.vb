'休假申請、加班申請、到離職管理、國定假日設定共用：人員清單、年份下拉、清單載入與週末底色
Module 人事表單共用
    Friend Sub 載入人員(清單 As DataGridView, 資料 As DataSet)
        ' The SQL_ call prepares the shared da that 載入清單 fills from; column 0 of the person grid
        ' is then hidden.
        SQL_休假與加班.SQL_國定假日設定_人員()
        載入清單(清單, 資料)
        清單.Columns(0).Visible = False
    End Sub
    Friend Sub 載入年月(年 As ComboBox, 月 As ComboBox)
        SQL_休假與加班.SQL_國定假日設定_新增()
        年.Items.Clear()
        Do While dr.Read
            年.Items.Add(dr("年份").ToString)
        Loop
        conn.Close()
        年.SelectedItem = Year(Today).ToString
        ' If this year is not among the 年份 rows, SelectedIndex is -1 and the first year is picked;
        ' an empty list picks none.
        If 年.SelectedIndex < 0 And 年.Items.Count > 0 Then 年.SelectedIndex = 0
        月.SelectedIndex = Month(Today) - 1
    End Sub
    '呼叫前先由 SQL_ 程序設好 da
    Friend Sub 載入清單(清單 As DataGridView, 資料 As DataSet)
        清單.DataSource = Nothing
        資料.Clear()
        da.Fill(資料)
        清單.DataSource = 資料.Tables(0)
        conn.Close()
        ' Grids without a 星期 column stop here; otherwise 星期六 and 星期日 rows turn pink.
        If Not 清單.Columns.Contains("星期") Then Exit Sub
        For Each 列 As DataGridViewRow In 清單.Rows
            If 列.Cells("星期").Value.ToString = "星期六" Or 列.Cells("星期").Value.ToString = "星期日" Then 列.DefaultCellStyle.BackColor = Color.LightPink
        Next
    End Sub
End Module

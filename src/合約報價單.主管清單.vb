' Loads the supervisor grid and the contract grid on the quote form. Each method clears the grid's
' binding, calls a shared query helper, then fills a new DataSet through the shared adapter da. It
' binds the first table, closes the shared conn and sets column widths. The helper must be called
' right before da.Fill.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports CefSharp.WinForms

Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    Private Sub Set_主管清單()
        Dim Ds As New DataSet
        主管_dgv.DataSource = Nothing
        Ds.Clear()
        主管_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        主管_dgv.ColumnHeadersHeight = 25
        主管_dgv.AllowUserToAddRows = False
        主管_dgv.RowTemplate.Height = 45

        SQL_人事系統管理.SQL_系統組織結構圖_單位主管1()
        da.Fill(Ds)
        主管_dgv.DataSource = Ds.Tables(0)
        conn.Close()
        主管_dgv.Columns(0).FillWeight = 100
        主管_dgv.Columns(1).FillWeight = 50
        主管_dgv.Columns(2).FillWeight = 150
    End Sub

    Private Sub Set_合約清單1()
        Dim Ds As New DataSet
        合約1_dgv.DataSource = Nothing
        Ds.Clear()
        合約1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約1_dgv.ColumnHeadersHeight = 25
        合約1_dgv.AllowUserToAddRows = False

        ' The search text and the contract number go into PA and PA46 ahead of the query helper
        ' call.
        PA = 關鍵字搜尋1_tb.Text
        PA46 = 合約編號2_cb.Text

        SQL_業務系統管理.SQL_合約清單_報價用()
        da.Fill(Ds)
        合約1_dgv.DataSource = Ds.Tables(0)
        conn.Close()
        合約1_dgv.Columns(0).FillWeight = 130
        合約1_dgv.Columns("工程名稱_中").FillWeight = 280
        合約1_dgv.Columns("簽回").FillWeight = 40
        合約1_dgv.Columns("審核通過").FillWeight = 40
        合約1_dgv.Columns("停止").FillWeight = 40
        Dim i As Integer
        ' Columns 1 to 38 are hidden, and column 0 stays shown. 工程名稱_中 is made visible again after
        ' the loops, even if it falls in this range. The grid needs at least 39 columns here.
        For i = 1 To 38
            合約1_dgv.Columns(i).Visible = False
        Next

        ' Null 停止 and 簽回 cells are set to False, so every row holds a Boolean in both columns.
        For i = 0 To 合約1_dgv.Rows.Count - 1 Step +1
            If IsDBNull(合約1_dgv.Item("停止", i).Value) Then
                合約1_dgv.Item("停止", i).Value = False
            End If
            If IsDBNull(合約1_dgv.Item("簽回", i).Value) Then
                合約1_dgv.Item("簽回", i).Value = False
            End If
        Next
        合約1_dgv.Columns("工程名稱_中").Visible = True
    End Sub
End Class

' Fills the form's grids from the database: group code lists, their language variants, five
' comparison lists, a code list with its translated names, a specification header and an
' information table. Each loader follows the same steps. It unbinds the grid, sets the header
' height, turns off the new-row line, calls a query routine, fills a new DataSet from the shared
' da, binds table 0, closes conn, and then adjusts columns by fixed index. Those indexes assume
' the query returns at least that many columns in that order. Set_清單1 ends by calling Set_清單1_語轉,
' so both code grids are reloaded from the same group text box value.
Imports System.ComponentModel
Imports System.Net
Imports System.Net.Mail
Imports DotNetBarcode
Imports DotNetBarcode.Constants
Imports Microsoft.Win32
Imports seldavik.倉儲資料庫
Partial Public Class 物料資料庫
    Inherits System.Windows.Forms.Form

#Region "控件組"
    Public Property Credentials As ICredentials
#End Region
#Region "sub"
    Private Sub Set_物料群組()
        Dim ds_ As New DataSet
        Dim ds As New DataSet
        Dim ds1 As New DataSet
        Dim ds2 As New DataSet
        Dim ds3 As New DataSet
        Dim ds4 As New DataSet
        物料群組_dgv.DataSource = Nothing
        ds_.Clear()
        群組碼1_dgv.DataSource = Nothing
        ds1.Clear()
        群組碼2_dgv.DataSource = Nothing
        ds2.Clear()
        群組碼3_dgv.DataSource = Nothing
        ds3.Clear()
        群組碼4_dgv.DataSource = Nothing
        ds4.Clear()
        群組碼5_dgv.DataSource = Nothing
        ds.Clear()

        物料群組_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        群組碼1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        群組碼2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        群組碼3_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        群組碼4_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        群組碼5_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing

        物料群組_dgv.ColumnHeadersHeight = 25
        群組碼1_dgv.ColumnHeadersHeight = 25
        群組碼2_dgv.ColumnHeadersHeight = 25
        群組碼3_dgv.ColumnHeadersHeight = 25
        群組碼4_dgv.ColumnHeadersHeight = 25
        群組碼5_dgv.ColumnHeadersHeight = 25

        物料群組_dgv.AllowUserToAddRows = False
        群組碼1_dgv.AllowUserToAddRows = False
        群組碼2_dgv.AllowUserToAddRows = False
        群組碼3_dgv.AllowUserToAddRows = False
        群組碼4_dgv.AllowUserToAddRows = False
        群組碼5_dgv.AllowUserToAddRows = False

        ' Only this one query routine is called. Nothing between the six fills below changes da,
        ' so each Fill reruns the same command and every grid gets its own copy of the same rows.
        ' Because the DataSets are separate, edits made in one grid stay out of the other five
        ' tables.
        SQL_倉儲系統管理.SQL_物料資料庫_群組碼清單()

        da.Fill(ds_)
        物料群組_dgv.DataSource = (ds_.Tables().Item(0))
        ' DataAdapter.Fill leaves a connection open if it was already open when Fill started.
        ' Closing after each fill puts conn back in the closed state before the next Fill.
        conn.Close()

        da.Fill(ds2)
        群組碼2_dgv.DataSource = (ds2.Tables().Item(0))
        conn.Close()
        da.Fill(ds1)
        群組碼1_dgv.DataSource = (ds1.Tables().Item(0))
        conn.Close()
        da.Fill(ds3)
        群組碼3_dgv.DataSource = (ds3.Tables().Item(0))
        conn.Close()
        da.Fill(ds4)
        群組碼4_dgv.DataSource = (ds4.Tables().Item(0))
        conn.Close()

        da.Fill(ds)
        群組碼5_dgv.DataSource = (ds.Tables().Item(0))
        conn.Close()

        物料群組_dgv.Columns.Item(0).ReadOnly = True
        群組碼1_dgv.Columns.Item(0).ReadOnly = True
        群組碼2_dgv.Columns.Item(0).ReadOnly = True
        群組碼3_dgv.Columns.Item(0).ReadOnly = True
        群組碼4_dgv.Columns.Item(0).ReadOnly = True
        群組碼5_dgv.Columns.Item(0).ReadOnly = True

    End Sub
    Private Sub Set_物料群組_語轉()
        Dim ds_ As New DataSet
        Dim ds As New DataSet
        Dim ds1 As New DataSet
        Dim ds2 As New DataSet
        Dim ds3 As New DataSet
        Dim ds4 As New DataSet
        物料群組_語言_dgv.DataSource = Nothing
        ds_.Clear()
        物料群組_語言1_dgv.DataSource = Nothing
        ds1.Clear()
        物料群組_語言2_dgv.DataSource = Nothing
        ds2.Clear()
        物料群組_語言3_dgv.DataSource = Nothing
        ds3.Clear()
        物料群組_語言4_dgv.DataSource = Nothing
        ds4.Clear()
        物料群組_語言5_dgv.DataSource = Nothing
        ds.Clear()

        物料群組_語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料群組_語言1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料群組_語言2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料群組_語言3_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料群組_語言4_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料群組_語言5_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing

        物料群組_語言_dgv.ColumnHeadersHeight = 25
        物料群組_語言1_dgv.ColumnHeadersHeight = 25
        物料群組_語言2_dgv.ColumnHeadersHeight = 25
        物料群組_語言3_dgv.ColumnHeadersHeight = 25
        物料群組_語言4_dgv.ColumnHeadersHeight = 25
        物料群組_語言5_dgv.ColumnHeadersHeight = 25
        物料群組_語言_dgv.RowTemplate.Height = 25
        物料群組_語言2_dgv.RowTemplate.Height = 25
        物料群組_語言3_dgv.RowTemplate.Height = 25
        物料群組_語言4_dgv.RowTemplate.Height = 25
        物料群組_語言5_dgv.RowTemplate.Height = 25

        物料群組_語言_dgv.AllowUserToAddRows = False
        物料群組_語言1_dgv.AllowUserToAddRows = False
        物料群組_語言2_dgv.AllowUserToAddRows = False
        物料群組_語言3_dgv.AllowUserToAddRows = False
        物料群組_語言4_dgv.AllowUserToAddRows = False
        物料群組_語言5_dgv.AllowUserToAddRows = False

        ' This follows the Set_物料群組 pattern with the language query. Afterwards, column 0 is
        ' hidden and column 1 is made read-only on every grid, so the result needs at least two
        ' columns. 物料群組_語言1_dgv is the one grid here whose RowTemplate.Height is not set.
        SQL_倉儲系統管理.SQL_物料資料庫_群組碼清單_含語言()

        da.Fill(ds_)
        物料群組_語言_dgv.DataSource = (ds_.Tables().Item(0))
        conn.Close()

        da.Fill(ds2)
        物料群組_語言2_dgv.DataSource = (ds2.Tables().Item(0))
        conn.Close()
        da.Fill(ds1)
        物料群組_語言1_dgv.DataSource = (ds1.Tables().Item(0))
        conn.Close()
        da.Fill(ds3)
        物料群組_語言3_dgv.DataSource = (ds3.Tables().Item(0))
        conn.Close()
        da.Fill(ds4)
        物料群組_語言4_dgv.DataSource = (ds4.Tables().Item(0))
        conn.Close()

        da.Fill(ds)
        物料群組_語言5_dgv.DataSource = (ds.Tables().Item(0))
        conn.Close()

        物料群組_語言_dgv.Columns.Item(0).Visible = False
        物料群組_語言_dgv.Columns.Item(1).ReadOnly = True
        物料群組_語言1_dgv.Columns.Item(0).Visible = False
        物料群組_語言1_dgv.Columns.Item(1).ReadOnly = True
        物料群組_語言2_dgv.Columns.Item(0).Visible = False
        物料群組_語言2_dgv.Columns.Item(1).ReadOnly = True
        物料群組_語言3_dgv.Columns.Item(0).Visible = False
        物料群組_語言3_dgv.Columns.Item(1).ReadOnly = True
        物料群組_語言4_dgv.Columns.Item(0).Visible = False
        物料群組_語言4_dgv.Columns.Item(1).ReadOnly = True
        物料群組_語言5_dgv.Columns.Item(0).Visible = False
        物料群組_語言5_dgv.Columns.Item(1).ReadOnly = True

    End Sub
    ''' <summary>
    ''' RowTemplate.Height has to be set before DataSource is bound, because only rows created after
    ''' that copy the template. The five Set_比對 loaders differ only in the query routine they call
    ''' and the grid they fill.
    ''' </summary>
    Private Sub Set_比對1()
        Dim ds As New DataSet
        比對1_dgv.DataSource = Nothing
        ds.Clear()
        比對1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        比對1_dgv.ColumnHeadersHeight = 25
        比對1_dgv.AllowUserToAddRows = False
        比對1_dgv.RowTemplate.Height = 25
        SQL_倉儲系統管理.SQL_比對1()
        da.Fill(ds)
        比對1_dgv.DataSource = (ds.Tables().Item(0))
        conn.Close()
    End Sub
    Private Sub Set_比對2()
        Dim ds As New DataSet
        比對2_dgv.DataSource = Nothing
        ds.Clear()
        比對2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        比對2_dgv.ColumnHeadersHeight = 25
        比對2_dgv.AllowUserToAddRows = False
        比對2_dgv.RowTemplate.Height = 25
        SQL_倉儲系統管理.SQL_比對2()
        da.Fill(ds)
        比對2_dgv.DataSource = (ds.Tables().Item(0))
        conn.Close()
    End Sub
    Private Sub Set_比對3()
        Dim ds As New DataSet
        比對3_dgv.DataSource = Nothing
        ds.Clear()
        比對3_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        比對3_dgv.ColumnHeadersHeight = 25
        比對3_dgv.AllowUserToAddRows = False
        比對3_dgv.RowTemplate.Height = 25
        SQL_倉儲系統管理.SQL_比對3()
        da.Fill(ds)
        比對3_dgv.DataSource = (ds.Tables().Item(0))
        ' Column 2 of the third comparison grid gets FillWeight 250 after binding. Since the
        ' default weight is 100, it takes two and a half times the share of an untouched column.
        conn.Close()
        比對3_dgv.Columns.Item(2).FillWeight = 250
    End Sub
    Private Sub Set_比對4()
        Dim ds As New DataSet
        比對4_dgv.DataSource = Nothing
        ds.Clear()
        比對4_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        比對4_dgv.ColumnHeadersHeight = 25
        比對4_dgv.AllowUserToAddRows = False
        比對4_dgv.RowTemplate.Height = 25
        SQL_倉儲系統管理.SQL_比對4()
        da.Fill(ds)
        比對4_dgv.DataSource = (ds.Tables().Item(0))
        conn.Close()
    End Sub
    Private Sub Set_比對5()
        Dim ds As New DataSet
        比對5_dgv.DataSource = Nothing
        ds.Clear()
        比對5_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        比對5_dgv.ColumnHeadersHeight = 25
        比對5_dgv.AllowUserToAddRows = False
        比對5_dgv.RowTemplate.Height = 25
        SQL_倉儲系統管理.SQL_比對5()
        da.Fill(ds)
        比對5_dgv.DataSource = (ds.Tables().Item(0))
        conn.Close()
    End Sub
    Private Sub Set_清單1()
        Dim ds As New DataSet
        物料編碼_dgv.DataSource = Nothing
        ds.Clear()
        物料編碼_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料編碼_dgv.ColumnHeadersHeight = 25
        物料編碼_dgv.AllowUserToAddRows = False
        ' Row height changes only when exactly one spacing box is checked: large gives 95, medium
        ' 75, small 55. If two boxes or none are checked, no branch matches and the template keeps
        ' whatever height it had from the previous load.
        If 小間距_ch.Checked = False And 中間距_ch.Checked = False And 大間距_ch.Checked = True Then
            物料編碼_dgv.RowTemplate.Height = 95
        ElseIf 小間距_ch.Checked = False And 中間距_ch.Checked = True And 大間距_ch.Checked = False Then
            物料編碼_dgv.RowTemplate.Height = 75
        ElseIf 小間距_ch.Checked = True And 中間距_ch.Checked = False And 大間距_ch.Checked = False Then
            物料編碼_dgv.RowTemplate.Height = 55
        End If

        ' PA takes the group code text just before the query routine runs. Set_清單1_語轉 repeats this
        ' assignment before its own query.
        PA = 群組碼1_tb.Text
        SQL_倉儲系統管理.SQL_物料資料庫_物料編碼庫()
        da.Fill(ds)
        物料編碼_dgv.DataSource = (ds.Tables().Item(0))
        ' The column settings below address indexes 0 to 7, so the result must have at least eight
        ' columns. Weights are relative, so column 2 at 450 gets nine times the share of column 0
        ' at 50. Columns 0 to 5 are read-only and column 7 is hidden, which leaves column 6 as the
        ' visible editable one. EditOnEnter opens a cell for editing as soon as it gets focus.
        conn.Close()

        物料編碼_dgv.Columns.Item(0).FillWeight = 50
        物料編碼_dgv.Columns.Item(1).FillWeight = 148
        物料編碼_dgv.Columns.Item(2).FillWeight = 450
        物料編碼_dgv.Columns.Item(7).Visible = False
        物料編碼_dgv.Columns.Item(3).FillWeight = 50
        物料編碼_dgv.Columns.Item(4).FillWeight = 50
        物料編碼_dgv.Columns.Item(5).FillWeight = 100
        物料編碼_dgv.Columns.Item(6).FillWeight = 100

        物料編碼_dgv.Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料編碼_dgv.Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料編碼_dgv.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料編碼_dgv.Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        物料編碼_dgv.Columns.Item(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料編碼_dgv.Columns.Item(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料編碼_dgv.Columns.Item(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料編碼_dgv.Columns.Item(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        物料編碼_dgv.Columns.Item(0).ReadOnly = True
        物料編碼_dgv.Columns.Item(1).ReadOnly = True
        物料編碼_dgv.Columns.Item(2).ReadOnly = True
        物料編碼_dgv.Columns.Item(3).ReadOnly = True
        物料編碼_dgv.Columns.Item(4).ReadOnly = True
        物料編碼_dgv.Columns.Item(5).ReadOnly = True
        物料編碼_dgv.EditMode = DataGridViewEditMode.EditOnEnter

        ' The result must contain a column named Image that the grid generated as an image column,
        ' which it does for byte-array or image data. If Item returns Nothing the next line throws
        ' a NullReferenceException, and a column of another type makes CType throw. Zoom scales
        ' each picture to fit its cell while keeping its aspect ratio.
        Dim columnImage1 As DataGridViewImageColumn = CType(物料編碼_dgv.Columns.Item("Image"), DataGridViewImageColumn)
        columnImage1.ImageLayout = DataGridViewImageCellLayout.Zoom

        ' Column 0 is overwritten with a 1-based row number and column 4 is reset to False. Three
        ' rows get 1, 2 and 3; an empty result runs 0 To -1 and skips the loop. These writes go
        ' into the bound DataTable, so both columns must accept those value types.
        For i = 0 To (物料編碼_dgv.Rows.Count - 1)
            物料編碼_dgv.Item(0, i).Value = (i + 1)
            物料編碼_dgv.Item(4, i).Value = False
        Next
        BL1 = False

        ' The translated-name grid is reloaded right after the code grid, so both reflect the same
        ' group code.
        Set_清單1_語轉()
    End Sub
    Private Sub Set_清單1_語轉()
        Dim ds As New DataSet
        物料品名_語轉_dgv.DataSource = Nothing
        ds.Clear()
        物料品名_語轉_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料品名_語轉_dgv.ColumnHeadersHeight = 25
        物料品名_語轉_dgv.AllowUserToAddRows = False


        物料品名_語轉_dgv.RowTemplate.Height = 25
        ' The same group text box value is assigned again here, so this loader gives the same
        ' input whether it is called from Set_清單1 or on its own.
        PA = 群組碼1_tb.Text
        ' Columns 0 to 3 are configured after binding, so the query must return at least four
        ' columns. Column 0 is hidden, all four are read-only, and column 3, at weight 450, gets
        ' three times the share of column 1 at 150.
        SQL_倉儲系統管理.SQL_物料資料庫_物料編碼庫_語轉()
        da.Fill(ds)
        物料品名_語轉_dgv.DataSource = (ds.Tables().Item(0))
        conn.Close()

        物料品名_語轉_dgv.Columns.Item(0).Visible = False
        物料品名_語轉_dgv.Columns.Item(1).FillWeight = 150
        物料品名_語轉_dgv.Columns.Item(2).FillWeight = 100
        物料品名_語轉_dgv.Columns.Item(3).FillWeight = 450

        物料品名_語轉_dgv.Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料品名_語轉_dgv.Columns.Item(0).ReadOnly = True
        物料品名_語轉_dgv.Columns.Item(1).ReadOnly = True
        物料品名_語轉_dgv.Columns.Item(2).ReadOnly = True
        物料品名_語轉_dgv.Columns.Item(3).ReadOnly = True

    End Sub
    Private Sub Set_物料規格庫()
        Dim ds As New DataSet
        規格表頭_dgv.DataSource = Nothing
        ds.Clear()

        規格表頭_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        規格表頭_dgv.ColumnHeadersHeight = 25
        規格表頭_dgv.RowTemplate.Height = 25

        規格表頭_dgv.AllowUserToAddRows = False

        ' This query comes from the shared cross-form routine set, not the warehouse one; filling
        ' and closing follow the same steps as the other loaders.
        SQL_跨介面共用.SQL_規格庫抬頭讀取三()

        da.Fill(ds)
        規格表頭_dgv.DataSource = (ds.Tables().Item(0))
        ' Columns 1 to 8 share an equal weight of 143.75, and columns 0 and 9 get 90 and 100, for
        ' a total of 1340. Each middle column therefore takes roughly 10.7 percent of the fill
        ' width. Only columns 0 to 8 are made read-only, so column 9 and any later column stay
        ' editable.
        conn.Close()

        規格表頭_dgv.Columns.Item(0).FillWeight = 90
        規格表頭_dgv.Columns.Item(1).FillWeight = 143.75
        規格表頭_dgv.Columns.Item(2).FillWeight = 143.75
        規格表頭_dgv.Columns.Item(3).FillWeight = 143.75
        規格表頭_dgv.Columns.Item(4).FillWeight = 143.75
        規格表頭_dgv.Columns.Item(5).FillWeight = 143.75
        規格表頭_dgv.Columns.Item(6).FillWeight = 143.75
        規格表頭_dgv.Columns.Item(7).FillWeight = 143.75
        規格表頭_dgv.Columns.Item(8).FillWeight = 143.75
        規格表頭_dgv.Columns.Item(9).FillWeight = 100

        規格表頭_dgv.Columns.Item(0).ReadOnly = True
        規格表頭_dgv.Columns.Item(1).ReadOnly = True
        規格表頭_dgv.Columns.Item(2).ReadOnly = True
        規格表頭_dgv.Columns.Item(3).ReadOnly = True
        規格表頭_dgv.Columns.Item(4).ReadOnly = True
        規格表頭_dgv.Columns.Item(5).ReadOnly = True
        規格表頭_dgv.Columns.Item(6).ReadOnly = True
        規格表頭_dgv.Columns.Item(7).ReadOnly = True
        規格表頭_dgv.Columns.Item(8).ReadOnly = True
    End Sub
    Private Sub 物料資訊控制表()
        Dim ds As New DataSet
        物料資訊_dgv.DataSource = Nothing
        ds.Clear()
        物料資訊_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料資訊_dgv.ColumnHeadersHeight = 25
        物料資訊_dgv.AllowUserToAddRows = False

        ' The second set of spacing boxes chooses the height: large gives 55, medium 40, small 25.
        ' Any other mix of checks leaves the earlier row height in place.
        If 小間距1_ch.Checked = False And 中間距1_ch.Checked = False And 大間距1_ch.Checked = True Then
            物料資訊_dgv.RowTemplate.Height = 55
        ElseIf 小間距1_ch.Checked = False And 中間距1_ch.Checked = True And 大間距1_ch.Checked = False Then
            物料資訊_dgv.RowTemplate.Height = 40
        ElseIf 小間距1_ch.Checked = True And 中間距1_ch.Checked = False And 大間距1_ch.Checked = False Then
            物料資訊_dgv.RowTemplate.Height = 25
        End If


        ' PA is set from the specification header text box only around the query call. It is
        ' emptied again before Fill, so the next loader that reads PA does not find this value.
        PA = 規格庫抬頭指定_tb.Text
        SQL_倉儲系統管理.SQL_物料資料庫_物料資訊控制表()

        PA = ""
        da.Fill(ds)
        物料資訊_dgv.DataSource = (ds.Tables().Item(0))
        ' Columns 0, 5 and 6 are hidden and columns 0 to 5 are read-only. That leaves column 7, at
        ' weight 60, as the visible column that can be edited. At least eight columns are needed
        ' for these indexes.
        conn.Close()
        物料資訊_dgv.Columns.Item(0).Visible = False
        物料資訊_dgv.Columns.Item(1).FillWeight = 80
        物料資訊_dgv.Columns.Item(2).FillWeight = 166
        物料資訊_dgv.Columns.Item(3).FillWeight = 60
        物料資訊_dgv.Columns.Item(4).FillWeight = 60
        物料資訊_dgv.Columns.Item(7).FillWeight = 60
        物料資訊_dgv.Columns.Item(5).Visible = False
        物料資訊_dgv.Columns.Item(6).Visible = False
        物料資訊_dgv.Columns.Item(0).ReadOnly = True
        物料資訊_dgv.Columns.Item(1).ReadOnly = True
        物料資訊_dgv.Columns.Item(2).ReadOnly = True
        物料資訊_dgv.Columns.Item(3).ReadOnly = True
        物料資訊_dgv.Columns.Item(4).ReadOnly = True
        物料資訊_dgv.Columns.Item(5).ReadOnly = True

        ' The same Image column rule as in Set_清單1 applies here: the cast or the line after it
        ' throws if the result has no image column with that name.
        Dim columnImage1 As DataGridViewImageColumn = CType(物料資訊_dgv.Columns.Item("Image"), DataGridViewImageColumn)
        columnImage1.ImageLayout = DataGridViewImageCellLayout.Zoom

    End Sub

#End Region



End Class

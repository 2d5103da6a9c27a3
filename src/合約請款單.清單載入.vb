' Loads the contract-billing form's grids from database queries and sets their layout. Every Set_
' method follows one pattern: unbind the grid, clear its own DataSet, call a SQL_業務系統管理 helper
' before filling through the shared da, bind the grid to the first table, close the shared conn,
' then hide, weight and format columns by position. Because da, dr and conn are shared, each query
' finishes and closes the connection before the next one starts. The Load handler fills the
' dropdown first, sets PA, and then loads only the contract list. Two input handlers reset the
' idle timer on TORRIDOR_ERP_SYS.
Partial Public Class 合約請款單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the contract list into 合約_dgv and shows only column 0, column 24 and, when 放大 is True,
    ''' 工程名稱_中. Columns are hidden by position up to index 30, so the result must have at least 31
    ''' columns in this order, or Columns(n) throws. When all three are shown, the Fill weights
    ''' 160:100:300 split the width so that column 0 gets 160/560, about 29 percent.
    ''' </summary>
    Private Sub Set_合約清單()
        合約_dgv.DataSource = Nothing '清空資料      
        ' Fill adds rows to an existing table instead of replacing them, so the old rows are
        ' cleared first or a reload would show duplicates. The grid is unbound on the line before,
        ' so it does not react to the emptied table.
        ds6.Clear()
        合約_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約_dgv.ColumnHeadersHeight = 25   '設定欄位高度
        合約_dgv.AllowUserToAddRows = False  '不能新增行
        ' PA46 and PA47 are set before the query helper runs, so any use of them there sees the
        ' current dropdown and term text.
        PA46 = 合約編號1_cb.Text
        PA47 = 工程期1_ch.Text
        SQL_業務系統管理.SQL_合約清單_請款用()
        ' On the first run Fill creates the table, and Tables(0) then holds the result. Later runs
        ' refill the same table.
        da.Fill(ds6)
        合約_dgv.DataSource = ds6.Tables(0)
        ' Fill leaves a connection that was already open still open, so the shared conn is closed
        ' here before any other query uses it.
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
        合約_dgv.Columns(29).Visible = False
        合約_dgv.Columns(30).Visible = False
        合約_dgv.Columns("工程名稱_中").FillWeight = 300
        ' This setting comes after the loop that hides columns by index, so it decides visibility
        ' even if 工程名稱_中 is one of columns 1 to 30.
        If 放大 Then
            合約_dgv.Columns("工程名稱_中").Visible = True
        Else
            合約_dgv.Columns("工程名稱_中").Visible = False
        End If
        ' Mono shares the width among the Fill columns only when the grid is bound or laid out, not
        ' when columns are hidden, so without this the two shown columns keep a 31st of it each.
        合約_dgv.PerformLayout()
    End Sub

    ''' <summary>
    ''' Loads the appendix list and leaves only columns 1 and 7 visible, so the result needs at
    ''' least eight columns. With weights 160:70, column 1 takes 160/230, about 70 percent of the
    ''' width.
    ''' </summary>
    Private Sub Set_附錄清單()

        合約附錄_dgv.DataSource = Nothing '清空資料
        ' Clearing ds1 keeps Fill from appending the new rows under the previous result.
        Me.ds1.Clear()
        合約附錄_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約附錄_dgv.ColumnHeadersHeight = 25   '設定欄位高度
        合約附錄_dgv.AllowUserToAddRows = False  '不能新增行
        SQL_業務系統管理.SQL_附錄合約_清單查詢1()
        da.Fill(Me.ds1)
        合約附錄_dgv.DataSource = Me.ds1.Tables(0)
        ' The shared connection is closed, as in the other loaders, so the next helper call starts
        ' from a closed conn.
        conn.Close()

        合約附錄_dgv.Columns(0).Visible = False '隱藏
        合約附錄_dgv.Columns(1).FillWeight = 160
        合約附錄_dgv.Columns(2).Visible = False '隱藏
        合約附錄_dgv.Columns(3).Visible = False '隱藏 
        合約附錄_dgv.Columns(4).Visible = False '隱藏 
        合約附錄_dgv.Columns(5).Visible = False '隱藏
        合約附錄_dgv.Columns(6).Visible = False '隱藏 
        合約附錄_dgv.Columns(7).FillWeight = 70
        合約附錄_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

    End Sub
    ''' <summary>
    ''' Sets 幣別 to " (RP)" and then loads the quotation summary. Columns 1 to 7 are shown, with 1, 2
    ''' and 6 read-only, and the result needs at least ten columns. The visible weights add up to
    ''' 610, so column 2 gets 210/610, about 34 percent. The 40-pixel header and the 45-pixel rows
    ''' with wrapping leave room for text on more than one line.
    ''' </summary>
    Private Sub Set_合約報價總表()
        幣別 = " (RP)"
        報價總表_dgv.DataSource = Nothing '清空資料
        ' Clearing ds15 stops a reload from stacking new rows on the old ones.
        ds15.Clear()
        報價總表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        報價總表_dgv.ColumnHeadersHeight = 40   '設定欄位高度
        報價總表_dgv.AllowUserToAddRows = False  '不能新增行
        報價總表_dgv.RowTemplate.Height = 45    '設定行高
        報價總表_dgv.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True  '設定多行文字可視
        SQL_業務系統管理.SQL_合約報價總表()
        da.Fill(ds15)
        報價總表_dgv.DataSource = ds15.Tables(0)
        conn.Close()

        報價總表_dgv.Columns(0).Visible = False '隱藏合約流水號

        報價總表_dgv.Columns(8).Visible = False '隱藏ID
        報價總表_dgv.Columns(9).Visible = False '隱藏ID
        報價總表_dgv.Columns(0).FillWeight = 50
        報價總表_dgv.Columns(1).FillWeight = 50
        報價總表_dgv.Columns(2).FillWeight = 210
        報價總表_dgv.Columns(3).FillWeight = 50
        報價總表_dgv.Columns(4).FillWeight = 50
        報價總表_dgv.Columns(5).FillWeight = 80
        報價總表_dgv.Columns(6).FillWeight = 80
        報價總表_dgv.Columns(7).FillWeight = 90
        ' "#,##0" shows 1234567 as 1,234,567 with no decimals. It applies only to numeric cell
        ' values. Text values are shown as they are.
        For i = 4 To 6
            報價總表_dgv.Columns(i).DefaultCellStyle.Format = "#,##0"
        Next
        For i = 4 To 6
            報價總表_dgv.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        ' Only the headers of columns 0 to 7 are centered. Columns 8 and 9 are hidden above.
        For i = 0 To 7
            報價總表_dgv.Columns(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter  '標頭置中
        Next
        報價總表_dgv.Columns(1).ReadOnly = True
        報價總表_dgv.Columns(2).ReadOnly = True
        報價總表_dgv.Columns(6).ReadOnly = True
        報價總表_dgv.EditMode = DataGridViewEditMode.EditOnEnter       '進入編輯模式，不 需要點兩次才能選取    
    End Sub
    ''' <summary>
    ''' Loads the payment-request list. Columns 1, 3, 4, 5, 8 and 9 stay visible, so the result
    ''' needs at least ten columns. The amount columns 3, 4, 5 and 8 use thousands separators and
    ''' are right-aligned. The visible weights add up to 430, so columns 4 and 8 each get 100/430,
    ''' about 23 percent.
    ''' </summary>
    Private Sub Set_請款清單()
        請款單_dgv.DataSource = Nothing '清空資料
        ds2.Clear()
        請款單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        請款單_dgv.ColumnHeadersHeight = 25   '設定欄位高度
        請款單_dgv.AllowUserToAddRows = False  '不能新增行

        SQL_業務系統管理.SQL_請款單_清單查詢()
        da.Fill(ds2)
        請款單_dgv.DataSource = ds2.Tables(0)
        conn.Close()

        請款單_dgv.Columns(0).Visible = False '隱藏合約流水號
        請款單_dgv.Columns(1).FillWeight = 50
        請款單_dgv.Columns(2).Visible = False '隱藏ID
        請款單_dgv.Columns(3).FillWeight = 50
        請款單_dgv.Columns(4).FillWeight = 100
        請款單_dgv.Columns(5).FillWeight = 50
        請款單_dgv.Columns(6).Visible = False '隱藏ID
        請款單_dgv.Columns(7).Visible = False '隱藏ID
        請款單_dgv.Columns(8).FillWeight = 100
        請款單_dgv.Columns(9).FillWeight = 80
        請款單_dgv.Columns(3).DefaultCellStyle.Format = "#,##0"
        請款單_dgv.Columns(4).DefaultCellStyle.Format = "#,##0"
        請款單_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        請款單_dgv.Columns(8).DefaultCellStyle.Format = "#,##0"
        請款單_dgv.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        請款單_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        請款單_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        請款單_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        請款單_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
    End Sub
    ''' <summary>
    ''' Loads the detail grid for the first period. Columns 2 to 5 are visible, with 2 and 5
    ''' read-only, so only columns 3 and 4 accept edits. EditOnEnter starts editing as soon as a
    ''' cell gets focus. Column 4 keeps two decimals, so 12.5 shows as 12.50, while columns 2 and 5
    ''' show whole numbers. Column 3 takes 140/230 of the width.
    ''' </summary>
    Private Sub Set_合約明細1()
        第1期_dgv.DataSource = Nothing '清空資料
        ds7.Clear()
        第1期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        第1期_dgv.ColumnHeadersHeight = 25   '設定欄位高度
        第1期_dgv.AllowUserToAddRows = False  '不能新增行

        ' All five detail loaders call this same helper. Each fills its own DataSet, so the five
        ' grids never share a table.
        SQL_業務系統管理.SQL_合約明細讀取()
        da.Fill(ds7)
        第1期_dgv.DataSource = ds7.Tables(0)
        conn.Close()

        第1期_dgv.Columns(0).Visible = False '隱藏合約流水號
        第1期_dgv.Columns(1).Visible = False '隱藏
        第1期_dgv.Columns(2).FillWeight = 20
        第1期_dgv.Columns(3).FillWeight = 140
        第1期_dgv.Columns(4).FillWeight = 20
        第1期_dgv.Columns(5).FillWeight = 50
        第1期_dgv.Columns(2).ReadOnly = True
        第1期_dgv.Columns(5).ReadOnly = True
        第1期_dgv.EditMode = DataGridViewEditMode.EditOnEnter


        第1期_dgv.Columns(2).DefaultCellStyle.Format = "#,##0"
        第1期_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        第1期_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        第1期_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第1期_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第1期_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

    End Sub
    ''' <summary>
    ''' Same layout as Set_合約明細1, applied to 第2期_dgv through ds8.
    ''' </summary>
    Private Sub Set_合約明細2()
        第2期_dgv.DataSource = Nothing '清空資料
        ds8.Clear()
        第2期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        第2期_dgv.ColumnHeadersHeight = 25   '設定欄位高度
        第2期_dgv.AllowUserToAddRows = False  '不能新增行

        SQL_業務系統管理.SQL_合約明細讀取()
        da.Fill(ds8)
        第2期_dgv.DataSource = ds8.Tables(0)
        conn.Close()

        第2期_dgv.Columns(0).Visible = False '隱藏合約流水號
        第2期_dgv.Columns(1).Visible = False '隱藏
        第2期_dgv.Columns(2).FillWeight = 20
        第2期_dgv.Columns(3).FillWeight = 140
        第2期_dgv.Columns(4).FillWeight = 20
        第2期_dgv.Columns(5).FillWeight = 50
        第2期_dgv.Columns(2).ReadOnly = True
        第2期_dgv.Columns(5).ReadOnly = True
        第2期_dgv.EditMode = DataGridViewEditMode.EditOnEnter


        第2期_dgv.Columns(2).DefaultCellStyle.Format = "#,##0"
        第2期_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        第2期_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        第2期_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第2期_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第2期_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

    End Sub
    ''' <summary>
    ''' Same layout as Set_合約明細1, applied to 第3期_dgv through ds9.
    ''' </summary>
    Private Sub Set_合約明細3()
        第3期_dgv.DataSource = Nothing '清空資料
        ds9.Clear()
        第3期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        第3期_dgv.ColumnHeadersHeight = 25   '設定欄位高度
        第3期_dgv.AllowUserToAddRows = False  '不能新增行

        SQL_業務系統管理.SQL_合約明細讀取()
        da.Fill(ds9)
        第3期_dgv.DataSource = ds9.Tables(0)
        conn.Close()

        第3期_dgv.Columns(0).Visible = False '隱藏合約流水號
        第3期_dgv.Columns(1).Visible = False '隱藏
        第3期_dgv.Columns(2).FillWeight = 20
        第3期_dgv.Columns(3).FillWeight = 140
        第3期_dgv.Columns(4).FillWeight = 20
        第3期_dgv.Columns(5).FillWeight = 50
        第3期_dgv.Columns(2).ReadOnly = True
        第3期_dgv.Columns(5).ReadOnly = True
        第3期_dgv.EditMode = DataGridViewEditMode.EditOnEnter


        第3期_dgv.Columns(2).DefaultCellStyle.Format = "#,##0"
        第3期_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        第3期_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        第3期_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第3期_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第3期_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

    End Sub
    ''' <summary>
    ''' Same layout as Set_合約明細1, applied to 第4期_dgv through ds10.
    ''' </summary>
    Private Sub Set_合約明細4()
        第4期_dgv.DataSource = Nothing '清空資料
        ds10.Clear()
        第4期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        第4期_dgv.ColumnHeadersHeight = 25   '設定欄位高度
        第4期_dgv.AllowUserToAddRows = False  '不能新增行

        SQL_業務系統管理.SQL_合約明細讀取()
        da.Fill(ds10)
        第4期_dgv.DataSource = ds10.Tables(0)
        conn.Close()

        第4期_dgv.Columns(0).Visible = False '隱藏合約流水號
        第4期_dgv.Columns(1).Visible = False '隱藏
        第4期_dgv.Columns(2).FillWeight = 20
        第4期_dgv.Columns(3).FillWeight = 140
        第4期_dgv.Columns(4).FillWeight = 20
        第4期_dgv.Columns(5).FillWeight = 50
        第4期_dgv.Columns(2).ReadOnly = True
        第4期_dgv.Columns(5).ReadOnly = True
        第4期_dgv.EditMode = DataGridViewEditMode.EditOnEnter


        第4期_dgv.Columns(2).DefaultCellStyle.Format = "#,##0"
        第4期_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        第4期_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        第4期_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第4期_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第4期_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
    End Sub
    ''' <summary>
    ''' Same layout as Set_合約明細1, applied to 第5期_dgv through ds11.
    ''' </summary>
    Private Sub Set_合約明細5()
        第5期_dgv.DataSource = Nothing '清空資料
        ds11.Clear()
        第5期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        第5期_dgv.ColumnHeadersHeight = 25    '設定欄位高度
        第5期_dgv.AllowUserToAddRows = False   '不能新增行

        SQL_業務系統管理.SQL_合約明細讀取()
        da.Fill(ds11)
        第5期_dgv.DataSource = ds11.Tables(0)
        conn.Close()

        第5期_dgv.Columns(0).Visible = False '隱藏合約流水號
        第5期_dgv.Columns(1).Visible = False '隱藏
        第5期_dgv.Columns(2).FillWeight = 20
        第5期_dgv.Columns(3).FillWeight = 140
        第5期_dgv.Columns(4).FillWeight = 20
        第5期_dgv.Columns(5).FillWeight = 50
        第5期_dgv.Columns(2).ReadOnly = True
        第5期_dgv.Columns(5).ReadOnly = True
        第5期_dgv.EditMode = DataGridViewEditMode.EditOnEnter

        第5期_dgv.Columns(2).DefaultCellStyle.Format = "#,##0"
        第5期_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        第5期_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        第5期_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第5期_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第5期_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
    End Sub
    ''' <summary>
    ''' Refills the 合約編号1_cb dropdown from the shared reader dr, after the helper call has prepared
    ''' it. A blank item goes first so the user can leave the selection empty. If the query returns
    ''' no rows, the list holds only that blank item. Values are added in reader order, and
    ''' duplicates are kept.
    ''' </summary>
    Private Sub 甲方條件下拉清單讀取()
        SQL_業務系統管理.SQL合約條件讀取()
        合約編號1_cb.Items.Clear() '合約編號
        合約編號1_cb.Items.Add("") '合約編號
        ' Read returns False after the last row, which ends the loop. Each row adds the 約號甲方
        ' column as one item.
        While dr.Read = True
            合約編號1_cb.Items.Add(dr.Item("約號甲方"))
        End While
        conn.Close()
    End Sub

    ''' <summary>
    ''' The order matters here. The form joins the parent and is maximized inside its client area,
    ''' and the dropdown is filled before Set_合約清單 reads its text. The five 工程款 defaults of 30, 40,
    ''' 20, 5 and 5 add up to 100. Only the contract list is loaded at this point, and the other
    ''' grids stay empty until their Set_ methods are called.
    ''' </summary>
    Private Sub 合約請款單_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        先建視窗(第2期_dgv, 第3期_dgv, 第4期_dgv, 第5期_dgv)
        Me.AutoScroll = True
        工程款1_nud.Value = 30
        工程款2_nud.Value = 40
        工程款3_nud.Value = 20
        工程款4_nud.Value = 5
        工程款5_nud.Value = 5
        視窗2_pl.Visible = False

        報告移交單_ch.Enabled = False ' True指可輸入 False 指不可
        ' The five SOP picture boxes all start with the same resource image.
        SOP3_P.Image = My.Resources._1_124
        SOP4_P.Image = My.Resources._1_124
        SOP5_P.Image = My.Resources._1_124
        SOP6_P.Image = My.Resources._1_124
        SOP7_P.Image = My.Resources._1_124
        ' Zoom scales each image to fit its box and keeps the image's proportions.
        SOP3_P.SizeMode = PictureBoxSizeMode.Zoom
        SOP4_P.SizeMode = PictureBoxSizeMode.Zoom
        SOP5_P.SizeMode = PictureBoxSizeMode.Zoom
        SOP6_P.SizeMode = PictureBoxSizeMode.Zoom
        SOP7_P.SizeMode = PictureBoxSizeMode.Zoom

        甲方條件下拉清單讀取()

        ' This runs after the dropdown is filled, and it reads the dropdown and term texts as they
        ' stand when the form loads, and the keyword box, which is empty then.
        PA = 關鍵字搜尋_tb.Text
        ' Set_合約清單 also reads PA46 and PA47 from the dropdown and term text at this point.
        Set_合約清單()

        合約報價單_Siz() '清單寬度

        報告移交_bt.Visible = False '隱藏


    End Sub

    Private Sub 合約請款單_Closed(sender As Object, e As EventArgs) Handles Me.Closed

    End Sub
    ''' <summary>
    ''' Sets the row fonts. 合約_dgv gets a fixed 7.6 pt, and the other seven grids take the size from
    ''' TORRIDOR_ERP_SYS.字體_NUD, converted from Decimal to Single, so a value of 10.5 becomes 10.5
    ''' pt. A value of 0 would make the Font constructor throw, because a font size must be greater
    ''' than zero. The row style applies to rows that already exist, so calling this after loading
    ''' still takes effect.
    ''' </summary>
    Private Sub 合約報價單_Siz()
        MyModule1.清單字體大小調整()
        合約_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6)
        合約附錄_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        請款單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        第1期_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        第2期_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        第3期_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        第4期_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        第5期_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
    End Sub

    ''' <summary>
    ''' Setting Enabled to False and then True restarts the countdown of TORRIDOR_ERP_SYS.Timer1,
    ''' together with zeroing timeNow, so the idle-logout clock counts from this event. Only mouse
    ''' moves over the form's own surface raise this; moves over child controls do not.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove '閒置timeNow歸零
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' The form's KeyPress is raised only when the form itself gets the key or KeyPreview is on, as
    ''' it is here, so typing inside a grid resets the idle clock too.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress  '閒置timeNow歸零
        ' The same reset as in the MouseMove handler. e is declared as EventArgs, and Handles
        ' accepts this because KeyPressEventArgs derives from it.
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub


End Class

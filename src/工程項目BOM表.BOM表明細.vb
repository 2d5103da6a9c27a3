' Loads the project's BOM detail grid and the material list grid, and wires the form's start-up,
' resizing, idle-timer and save-shortcut behaviour. Each loader follows the same order: call a
' shared SQL helper, then fill the shared adapter da or read the shared reader dr, then close the
' shared conn. After binding, the grids are configured by column position, and item numbers and
' text are written into the bound rows. The BOM detail loader builds each row's 項目 text from 品名
' plus up to eight attribute pairs held in the hidden columns. The material list is split into a
' before-load step, the query, and an after-load step; its parameter PA1 comes from 群組碼_tb.
Partial Public Class 工程項目BOM表
    Inherits Form

    ''' <summary>
    ''' Rebuilds the BOM detail grid from scratch. A new DataSet is created on each call, so rows
    ''' from an earlier load never carry over. Rows whose 料號 is empty only get their 項次. For each
    ''' other row, 項目 becomes 品名 plus a space plus the joined spec text.
    ''' </summary>
    Private Sub Set_BOM表明細()
        Dim dt As DataSet = New DataSet()

        ' Unbinding before the layout properties are changed lets the new row height and header
        ' settings apply to the rows created by the next bind.
        BOM表明細_dgv.DataSource = Nothing
        dt.Clear()

        BOM表明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        BOM表明細_dgv.ColumnHeadersHeight = 25
        BOM表明細_dgv.AllowUserToAddRows = False
        BOM表明細_dgv.RowTemplate.Height = 45
        SQL_業務系統管理.SQL_BOM表明細()
        ' Fills from the shared adapter that the preceding SQL call leaves ready; the connection
        ' is closed right after, so later code must not read from it.
        da.Fill(dt) '資料集 dt
        BOM表明細_dgv.DataSource = dt.Tables(0)
        conn.Close()

        ' Columns are addressed by position, so the query's column order must stay fixed. Columns
        ' 6 to 34 are hidden here because they hold the data that 項目 is built from.
        BOM表明細_dgv.Columns(0).FillWeight = 30
        BOM表明細_dgv.Columns(0).Visible = False
        BOM表明細_dgv.CurrentCell = Nothing '排序格隱藏後不留在編輯中, 否則重新排序後點一下又寫回舊排序
        BOM表明細_dgv.Columns(1).FillWeight = 30
        BOM表明細_dgv.Columns(2).FillWeight = 200
        BOM表明細_dgv.Columns(3).FillWeight = 30
        BOM表明細_dgv.Columns(4).FillWeight = 30
        BOM表明細_dgv.Columns(5).FillWeight = 50
        BOM表明細_dgv.Columns(6).Visible = False
        ' The upper bound 34 requires the query to return at least 35 columns, or Columns(i)
        ' throws.
        For i = 7 To 34
            BOM表明細_dgv.Columns(i).Visible = False
        Next
        BOM表明細_dgv.Columns("數量").DefaultCellStyle.Format = "#,##0"

        BOM表明細_dgv.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        BOM表明細_dgv.EditMode = DataGridViewEditMode.EditOnEnter '改一下點一下格子直接可編輯
        BOM表明細_dgv.Columns(1).ReadOnly = True
        BOM表明細_dgv.Columns(5).ReadOnly = True

        For i = 3 To 4
            BOM表明細_dgv.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        For i = 0 To BOM表明細_dgv.Rows.Count - 1 Step 1
            ' 項次 is recomputed from the row's position on every load, so it always runs 1, 2, 3 …
            ' in display order, whatever the database holds.
            BOM表明細_dgv.Rows(i).Cells("項次").Value = i + 1
            ' DBNull.ToString returns "", so a null 料號 is treated the same as an empty one.
            If BOM表明細_dgv.Rows(i).Cells("料號").Value.ToString = "" Then

            Else
                物料規格 = ""
                ' With 詳細資料2_ch checked, each non-empty attribute An is shown as AAn=An; otherwise
                ' only An is shown. Empty attributes are skipped, and "、" is placed only between
                ' values that were added. Example: A1="10mm", A2="" and A3="SUS" with labels
                ' AA1="徑" and AA3="材" give "徑=10mm、材=SUS" in detailed mode and "10mm、SUS"
                ' otherwise.
                If 詳細資料2_ch.Checked = True Then
                    If BOM表明細_dgv.Rows(i).Cells("A1").Value.ToString = "" Then

                    Else
                        Dim A1 As String
                        A1 = BOM表明細_dgv.Rows(i).Cells("AA1").Value.ToString & "=" & BOM表明細_dgv.Rows(i).Cells("A1").Value.ToString
                        物料規格 = A1
                    End If
                    If BOM表明細_dgv.Rows(i).Cells("A2").Value.ToString = "" Then

                    Else
                        Dim A2 As String
                        A2 = BOM表明細_dgv.Rows(i).Cells("AA2").Value.ToString & "=" & BOM表明細_dgv.Rows(i).Cells("A2").Value
                        If 物料規格 = "" Then
                            物料規格 = A2
                        Else
                            物料規格 &= "、" & A2
                        End If
                    End If
                    If BOM表明細_dgv.Rows(i).Cells("A3").Value.ToString = "" Then

                    Else
                        Dim A3 As String
                        A3 = BOM表明細_dgv.Rows(i).Cells("AA3").Value.ToString & "=" & BOM表明細_dgv.Rows(i).Cells("A3").Value
                        If 物料規格 = "" Then
                            物料規格 = A3
                        Else
                            物料規格 &= "、" & A3
                        End If
                    End If
                    If BOM表明細_dgv.Rows(i).Cells("A4").Value.ToString = "" Then

                    Else
                        Dim A4 As String
                        A4 = BOM表明細_dgv.Rows(i).Cells("AA4").Value.ToString & "=" & BOM表明細_dgv.Rows(i).Cells("A4").Value
                        If 物料規格 = "" Then
                            物料規格 = A4
                        Else
                            物料規格 &= "、" & A4
                        End If
                    End If
                    If BOM表明細_dgv.Rows(i).Cells("A5").Value.ToString = "" Then

                    Else
                        Dim A5 As String
                        A5 = BOM表明細_dgv.Rows(i).Cells("AA5").Value.ToString & "=" & BOM表明細_dgv.Rows(i).Cells("A5").Value
                        If 物料規格 = "" Then
                            物料規格 = A5
                        Else
                            物料規格 &= "、" & A5
                        End If
                    End If
                    If BOM表明細_dgv.Rows(i).Cells("A6").Value.ToString = "" Then

                    Else
                        Dim A6 As String
                        A6 = BOM表明細_dgv.Rows(i).Cells("AA6").Value.ToString & "=" & BOM表明細_dgv.Rows(i).Cells("A6").Value
                        If 物料規格 = "" Then
                            物料規格 = A6
                        Else
                            物料規格 &= "、" & A6
                        End If
                    End If
                    If BOM表明細_dgv.Rows(i).Cells("A7").Value.ToString = "" Then

                    Else
                        Dim A7 As String
                        A7 = BOM表明細_dgv.Rows(i).Cells("AA7").Value.ToString & "=" & BOM表明細_dgv.Rows(i).Cells("A7").Value
                        If 物料規格 = "" Then
                            物料規格 = A7
                        Else
                            物料規格 &= "、" & A7
                        End If
                    End If
                    If BOM表明細_dgv.Rows(i).Cells("A8").Value.ToString = "" Then

                    Else
                        Dim A8 As String
                        A8 = BOM表明細_dgv.Rows(i).Cells("AA8").Value.ToString & "=" & BOM表明細_dgv.Rows(i).Cells("A8").Value
                        If 物料規格 = "" Then
                            物料規格 = A8
                        Else
                            物料規格 &= "、" & A8
                        End If
                    End If
                Else
                    If BOM表明細_dgv.Rows(i).Cells("A1").Value.ToString = "" Then

                    Else
                        Dim A1 As String
                        A1 = BOM表明細_dgv.Rows(i).Cells("A1").Value.ToString
                        物料規格 = A1
                    End If
                    If BOM表明細_dgv.Rows(i).Cells("A2").Value.ToString = "" Then

                    Else
                        Dim A2 As String
                        A2 = BOM表明細_dgv.Rows(i).Cells("A2").Value
                        If 物料規格 = "" Then
                            物料規格 = A2
                        Else
                            物料規格 &= "、" & A2
                        End If
                    End If
                    If BOM表明細_dgv.Rows(i).Cells("A3").Value.ToString = "" Then

                    Else
                        Dim A3 As String
                        A3 = BOM表明細_dgv.Rows(i).Cells("A3").Value
                        If 物料規格 = "" Then
                            物料規格 = A3
                        Else
                            物料規格 &= "、" & A3
                        End If
                    End If
                    If BOM表明細_dgv.Rows(i).Cells("A4").Value.ToString = "" Then

                    Else
                        Dim A4 As String
                        A4 = BOM表明細_dgv.Rows(i).Cells("A4").Value
                        If 物料規格 = "" Then
                            物料規格 = A4
                        Else
                            物料規格 &= "、" & A4
                        End If
                    End If
                    If BOM表明細_dgv.Rows(i).Cells("A5").Value.ToString = "" Then

                    Else
                        Dim A5 As String
                        A5 = BOM表明細_dgv.Rows(i).Cells("A5").Value
                        If 物料規格 = "" Then
                            物料規格 = A5
                        Else
                            物料規格 &= "、" & A5
                        End If
                    End If
                    If BOM表明細_dgv.Rows(i).Cells("A6").Value.ToString = "" Then

                    Else
                        Dim A6 As String
                        A6 = BOM表明細_dgv.Rows(i).Cells("A6").Value
                        If 物料規格 = "" Then
                            物料規格 = A6
                        Else
                            物料規格 &= "、" & A6
                        End If
                    End If
                    If BOM表明細_dgv.Rows(i).Cells("A7").Value.ToString = "" Then

                    Else
                        Dim A7 As String
                        A7 = BOM表明細_dgv.Rows(i).Cells("A7").Value
                        If 物料規格 = "" Then
                            物料規格 = A7
                        Else
                            物料規格 &= "、" & A7
                        End If
                    End If
                    If BOM表明細_dgv.Rows(i).Cells("A8").Value.ToString = "" Then

                    Else
                        Dim A8 As String
                        A8 = BOM表明細_dgv.Rows(i).Cells("A8").Value
                        If 物料規格 = "" Then
                            物料規格 = A8
                        Else
                            物料規格 &= "、" & A8
                        End If
                    End If
                End If
                If BOM表明細_dgv.Rows(i).Cells("料號").Value.ToString = "" Then

                Else
                    ' When every attribute is empty, 物料規格 stays "", and 項目 ends as 品名 followed by
                    ' a single trailing space.
                    BOM表明細_dgv.Rows(i).Cells("項目").Value = BOM表明細_dgv.Rows(i).Cells("品名").Value.ToString & " " & 物料規格
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Clears the material list and sets its layout before the query runs. ds4 is reused across
    ''' loads, so Clear is needed to keep old rows from being appended to the new fill.
    ''' </summary>
    Private Sub Set_DGV1載入前設定()

        物料清單_dgv.DataSource = Nothing
        ds4.Clear()

        物料清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料清單_dgv.ColumnHeadersHeight = 25 '設定欄位高度與可視大小
        物料清單_dgv.AllowUserToAddRows = False '隱藏最末空白列
        ' The row height changes only when exactly one of the three spacing boxes is checked. With
        ' none checked, or more than one, the template keeps the height from the previous load.
        If 小間距_ch.Checked = False And 中間距_ch.Checked = False And 大間距_ch.Checked = True Then
            物料清單_dgv.RowTemplate.Height = 65 '設定列高與文字方向-橫(沒有使用換行時會自動校正寬度不會超出欄寬)
        ElseIf 小間距_ch.Checked = False And 中間距_ch.Checked = True And 大間距_ch.Checked = False Then
            物料清單_dgv.RowTemplate.Height = 45
        ElseIf 小間距_ch.Checked = True And 中間距_ch.Checked = False And 大間距_ch.Checked = False Then
            物料清單_dgv.RowTemplate.Height = 25
        End If
        ' Opens the connection that Set_DG1載入後設定 later closes in its Finally block, so both
        ' methods must be called as a pair.
        ConnOpen_ERP()
    End Sub
    ''' <summary>
    ''' Fixed call order: PA1 is set first so the query can use it, then the before-load step, the
    ''' query set-up, and the fill and layout step.
    ''' </summary>
    Private Sub Set_清單1()
        PA1 = 群組碼_tb.Text
        Set_DGV1載入前設定()
        SQL_業務系統管理.SQL_合約試算分表_物料清單一()
        Set_DG1載入後設定()
    End Sub
    ''' <summary>
    ''' Fills ds4 and shapes the material list. The Finally block closes the connection even when
    ''' the fill throws, but the column setup below is then skipped because the exception still
    ''' propagates.
    ''' </summary>
    Private Sub Set_DG1載入後設定()
        '1.CmdSet_For_DGV()執行語法＆帶入參數  DS面板填充器    FOR抓資料集位置
        Try
            CmdSet_For_DGV()
            da.Fill(ds4)
            物料清單_dgv.DataSource = ds4.Tables(0)
        Finally
            conn.Close()
        End Try
        物料清單_dgv.Columns(0).Visible = False
        物料清單_dgv.Columns(1).FillWeight = 80
        物料清單_dgv.Columns(2).FillWeight = 175
        物料清單_dgv.Columns(3).Visible = False
        物料清單_dgv.Columns(4).Visible = False
        物料清單_dgv.Columns(5).FillWeight = 45
        物料清單_dgv.Columns(0).ReadOnly = True '項次
        物料清單_dgv.Columns(1).ReadOnly = True '料號
        物料清單_dgv.Columns(2).ReadOnly = True

        ' Numbers column 0 by row position, the same way the BOM detail grid numbers its rows.
        For i = 0 To 物料清單_dgv.Rows.Count - 1 Step 1
            物料清單_dgv(0, i).Value = i + 1 '項次
        Next

        ' The image column is shown only in normal speed mode. The cast requires the 圖檔 column to
        ' be bound as an image column; it is set to Zoom so each picture scales to fit its cell.
        If 低網速模式 = False Then
            物料清單_dgv.Columns(6).FillWeight = 50
            物料清單_dgv.Columns(6).Visible = True
            Dim 圖檔欄 As DataGridViewImageColumn = CType(物料清單_dgv.Columns("圖檔"), DataGridViewImageColumn)
            圖檔欄.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            ' In low-speed mode, column 6 is hidden only when the result has exactly seven
            ' columns; any other layout is left as bound.
            If 物料清單_dgv.Columns.Count = 7 Then
                物料清單_dgv.Columns(6).Visible = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Each dropdown loader clears its items first, so calling it again does not duplicate entries.
    ''' It then reads the shared reader dr until it runs out and closes the connection.
    ''' </summary>
    Private Sub 群組碼_cb_語轉_下拉表單資料載入()
        SQL_倉儲系統管理.SQL_群組碼_語轉_下拉清單()
        新群組1_cb.Items.Clear()
        While dr.Read
            新群組1_cb.Items.Add(dr.Item("群組"))
        End While
        conn.Close()
    End Sub
    Private Sub 群組編碼_cb_下拉表單資料載入()
        SQL_跨介面共用.SQL_群組碼_下拉清單()
        群組編碼_cb.Items.Clear()
        While dr.Read
            群組編碼_cb.Items.Add(dr.Item("群組碼"))
        End While
        conn.Close()
    End Sub
    ''' <summary>
    ''' An empty first item is inserted before the contract numbers, so the user can select a blank
    ''' value.
    ''' </summary>
    Private Sub 甲方條件下拉清單讀取()
        SQL_業務系統管理.SQL合約條件讀取()
        合約編號1_cb.Items.Clear()

        合約編號1_cb.Items.Add("")
        While dr.Read
            合約編號1_cb.Items.Add(dr.Item("約號甲方"))
        End While
        conn.Close()
    End Sub
    ''' <summary>
    ''' Runs the form as a maximized MDI child of the main window. KeyPreview lets Form_KeyDown see
    ''' Ctrl+S even while a grid or text box has focus.
    ''' </summary>
    Private Sub 工程項目BOM表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True '軸動
        物料清單_dgv.BringToFront()
        Me.KeyPreview = True
    End Sub
    ''' <summary>
    ''' Loads the lists after the form is visible. 新群組1_cb.SelectedIndex = 0 depends on the loader
    ''' two lines earlier having added at least one item; with an empty list, the assignment throws.
    ''' </summary>
    Private Sub 工程項目BOM表_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        甲方條件下拉清單讀取()
        Set_合約清單()
        Set_BOM表控制()
        群組碼_cb_語轉_下拉表單資料載入()
        SQL_倉儲系統管理.SQL_群組碼_語轉_下拉清單()
        群組編碼_cb_下拉表單資料載入()
        新群組1_cb.SelectedIndex = 0
        合約報價單_Siz()
    End Sub

    Private Sub 合約報價單_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        合約報價單_Siz()
    End Sub
    ''' <summary>
    ''' 合約_dgv keeps a fixed 7.6 size. The other grids follow the main window's font-size control,
    ''' so they pick up a change in it on the next resize.
    ''' </summary>
    Private Sub 合約報價單_Siz()
        MyModule1.清單字體大小調整()
        合約_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6)
        BOM表控制_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
        BOM表明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
        物料清單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
        物料規格_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
        報價明細表_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
    End Sub
    Private Sub 工程項目BOM表_Closed(sender As Object, e As EventArgs) Handles Me.Closed
    End Sub
    ''' <summary>
    ''' Any mouse movement resets the idle counter. Turning Timer1 off and on again restarts its
    ''' interval, so the next tick is a full interval away.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0 '登入計時器－用滑鼠在作動的話時間設定為0 代表還在使用
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0 '登入計時器－使用鍵盤在作動的話時間設定為0 代表還在使用
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Ctrl+S saves only when the first tab is selected. PerformClick raises the save button's
    ''' Click event, so the save logic stays in one place.
    ''' </summary>
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.Control = True And e.KeyCode = Keys.S Then
            If TabControl1.SelectedIndex = 0 Then
                存檔_bt.PerformClick()
            End If
        End If
    End Sub
End Class

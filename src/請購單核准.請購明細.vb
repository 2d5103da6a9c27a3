' Loads a list from the database into two grids that share one DataTable, then rewrites each row's
' spec cell as a single readable string. Set_請購單清單 picks a row height from three spacing
' checkboxes. It fills a DataSet through the shared adapter da after the SQL_請採購系統管理 call, closes
' the shared connection conn, and lays out the visible grid. Row by row, it then loads up to eight
' header labels through SQL_跨介面共用, using the shared PA3 and reader dr. It joins label=value pairs
' into the cell named by 表頭(13). Set_請購單清單1 runs last, after every row has been rewritten.
Partial Public Class 請購單核准
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds both grids from a fresh query on each call. Columns are addressed by position 0 to
    ''' 20, so the query's column order must match the indexes used below, or the wrong columns get
    ''' hidden, sized and formatted.
    ''' </summary>
    Private Sub Set_請購單清單()
        Dim ds As New DataSet
        請購明細_dgv.DataSource = Nothing
        ds.Clear()

        請購明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        請購明細_dgv.ColumnHeadersHeight = 25     '欄位抬頭高度
        請購明細_dgv.AllowUserToAddRows = False
        ' A height is chosen only when exactly one spacing box is checked: large gives 65, medium
        ' 35, small 25. Any other mix leaves RowTemplate.Height as it was. It is set before
        ' binding so the rows created by the new DataSource take it.
        If 小間距_ch.Checked = False And 中間距_ch.Checked = False And 大間距_ch.Checked = True Then
            請購明細_dgv.RowTemplate.Height = 65     '訂單明細資料列高度
        ElseIf 小間距_ch.Checked = False And 中間距_ch.Checked = True And 大間距_ch.Checked = False Then
            請購明細_dgv.RowTemplate.Height = 35     '訂單明細資料列高度
        ElseIf 小間距_ch.Checked = True And 中間距_ch.Checked = False And 大間距_ch.Checked = False Then
            請購明細_dgv.RowTemplate.Height = 25     '訂單明細資料列高度
        End If

        ' da is filled right after this call, so the call must leave da set up for the list query.
        ' Both grids are then bound to the same ds.Tables(0), so they show one table, not two
        ' copies.
        Call SQL_請採購系統管理.SQL_建築物料請購單核准_請購單清單()
        da.Fill(ds)
        請購明細_dgv.DataSource = ds.Tables(0)
        請購明細1_dgv.DataSource = ds.Tables(0)
        ' The shared conn is closed once the fill is done, before the label lookups below use it
        ' again.
        conn.Close()

        請購明細_dgv.Columns(0).Visible = False
        請購明細_dgv.Columns(1).FillWeight = 80         '設定欄寬(%)
        請購明細_dgv.Columns(2).FillWeight = 250        '設定欄寬(%)
        請購明細_dgv.Columns(3).FillWeight = 250        '設定欄寬(%)
        請購明細_dgv.Columns(4).FillWeight = 120        '設定欄寬(%)
        請購明細_dgv.Columns(5).FillWeight = 80         '設定欄寬(%)
        請購明細_dgv.Columns(6).FillWeight = 80         '設定欄寬(%)
        請購明細_dgv.Columns(7).FillWeight = 120         '設定欄寬(%)

        請購明細_dgv.Columns(8).Visible = False
        請購明細_dgv.Columns(9).Visible = False
        請購明細_dgv.Columns(10).Visible = False
        請購明細_dgv.Columns(11).Visible = False
        請購明細_dgv.Columns(12).Visible = False
        請購明細_dgv.Columns(13).Visible = False
        請購明細_dgv.Columns(14).Visible = False
        請購明細_dgv.Columns(15).Visible = False
        請購明細_dgv.Columns(16).Visible = False
        請購明細_dgv.Columns(17).Visible = False
        請購明細_dgv.Columns(18).Visible = False
        請購明細_dgv.Columns(19).Visible = False

        請購明細_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        請購明細_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購明細_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        '---------------------若資料行是唯讀, 則該資料行欄位就無法複製----------------------
        請購明細_dgv.Columns(0).ReadOnly = True
        請購明細_dgv.Columns(1).ReadOnly = True
        請購明細_dgv.Columns(2).ReadOnly = True
        請購明細_dgv.Columns(3).ReadOnly = True
        請購明細_dgv.Columns(4).ReadOnly = False
        請購明細_dgv.Columns(6).ReadOnly = True
        請購明細_dgv.EditMode = DataGridViewEditMode.EditOnEnter

        ' The column at index 20 is shown only when 低網速模式 is False. In low-speed mode it is hidden
        ' instead.
        If 低網速模式 = False Then
            請購明細_dgv.Columns(20).FillWeight = 80        '設定欄寬(%)
            請購明細_dgv.Columns(20).Visible = True
            ' DirectCast needs the column named 圖檔 to be a DataGridViewImageColumn; any other
            ' column type throws InvalidCastException here.
            Dim imgCol As DataGridViewImageColumn = DirectCast(請購明細_dgv.Columns("圖檔"), DataGridViewImageColumn)
            ' Zoom scales each picture to fit its cell while keeping its proportions.
            imgCol.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            ' The count check keeps index 20 from throwing when the result has fewer than 21
            ' columns.
            If 請購明細_dgv.Columns.Count = 21 Then
                請購明細_dgv.Columns(20).Visible = False
            End If
        End If

        '---------------------檢測規格庫文字抬頭----------------------
        AAA1 = ""
        ' The labels start empty on every call, so if the first lookup returns no row, the first
        ' group's spec text has nothing before each "=".
        AAA2 = ""
        AAA3 = ""
        AAA4 = ""
        AAA5 = ""
        AAA6 = ""
        AAA7 = ""
        AAA8 = ""
        ' AllowUserToAddRows was turned off above, so Rows.Count counts only data rows and no
        ' blank placeholder row reaches the ToString calls below.
        For j As Integer = 0 To 請購明細_dgv.Rows.Count - 1
            If j = 0 Then                                                                 '第一行讀表頭 _ 是新品尺寸庫順序可能不同在此將表頭指出 讓編輯器自己去對應欄位
                ' PA3 is the shared value set before the label lookup; after the call, the labels
                ' are read from the shared reader dr.
                PA3 = 請購明細_dgv.Rows(j).Cells("規格庫抬頭指定").Value
                Call SQL_跨介面共用.SQL_規格庫抬頭讀取()
                ' If no row comes back, AAA1 to AAA8 keep the values they held before this lookup.
                If dr.Read Then
                    AAA1 = dr("A1")
                    AAA2 = dr("A2")
                    AAA3 = dr("A3")
                    AAA4 = dr("A4")
                    AAA5 = dr("A5")
                    AAA6 = dr("A6")
                    AAA7 = dr("A7")
                    AAA8 = dr("A8")
                End If
                ' conn is closed once the labels are copied; dr is not read again until the next
                ' lookup.
                conn.Close()

            Else
                ' Labels are loaded again only when 規格庫抬頭指定 differs from the previous row, so
                ' consecutive rows with the same value share one query. For example, values X, X,
                ' Y, X cause three lookups.
                If 請購明細_dgv.Rows(j).Cells("規格庫抬頭指定").Value.ToString <> 請購明細_dgv.Rows(j - 1).Cells("規格庫抬頭指定").Value.ToString Then
                    PA3 = 請購明細_dgv.Rows(j).Cells("規格庫抬頭指定").Value
                    Call SQL_跨介面共用.SQL_規格庫抬頭讀取()
                    ' When this lookup finds nothing, the labels of the previous group stay in use
                    ' for this row.
                    If dr.Read Then
                        AAA1 = dr("A1")
                        AAA2 = dr("A2")
                        AAA3 = dr("A3")
                        AAA4 = dr("A4")
                        AAA5 = dr("A5")
                        AAA6 = dr("A6")
                        AAA7 = dr("A7")
                        AAA8 = dr("A8")
                    End If
                    conn.Close()
                End If
            End If

            ' These staging strings are declared inside the loop, so every row starts with them
            ' empty.
            Dim 補土墊層規格 As String = ""
            Dim 灌模塑型規格 As String = ""
            Dim 表層裝飾規格 As String = ""
            Dim 標示類規格 As String = ""
            Dim 零星工資類 As String = ""
            Dim 貨物搬運類規格 As String = ""
            ' The cell named by 表頭(13) is both the first spec input and the place the result is
            ' written, so its raw value is replaced by the joined text.
            Dim 太空包裝資材類 As String = ""

            物料規格 = ""

            ' 規格庫編號 decides how many spec cells are joined: SQLB03 uses three, and each code after
            ' it adds one, up to eight for SQLB08. Any other code leaves 物料規格 empty, and that
            ' empty string is still written back. Example: SQLB03 with the 表頭(13) cell "10", A2
            ' empty, A3 "5" and labels L1 and L3 gives "L1=10 - L3=5".
            If 請購明細_dgv.Rows(j).Cells("規格庫編號").Value = "SQLB03" Then
                '-------------------------規格庫編號:"SQLB03" 補土墊層規格-------------------------------
                If 請購明細_dgv.Rows(j).Cells(表頭(13)).Value.ToString <> "" Then
                    補土墊層規格 = AAA1 & "=" & 請購明細_dgv.Rows(j).Cells(表頭(13)).Value.ToString
                    物料規格 = 補土墊層規格
                End If
                ' A DBNull cell gives "" through ToString, so empty database values are skipped. "
                ' - " is added only when text is already there, so a blank first cell leaves no
                ' leading separator: A2 "7" alone gives "L2=7".
                If 請購明細_dgv.Rows(j).Cells("A2").Value.ToString <> "" Then
                    補土墊層規格 = AAA2 & "=" & 請購明細_dgv.Rows(j).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = 補土墊層規格
                    Else
                        物料規格 = 物料規格 & " - " & 補土墊層規格
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A3").Value.ToString <> "" Then
                    補土墊層規格 = AAA3 & "=" & 請購明細_dgv.Rows(j).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = 補土墊層規格
                    Else
                        物料規格 = 物料規格 & " - " & 補土墊層規格
                    End If
                End If
            ElseIf 請購明細_dgv.Rows(j).Cells("規格庫編號").Value = "SQLB04" Then
                '-------------------------規格庫編號:"SQLB04" 灌模塑型規格-------------------------------
                If 請購明細_dgv.Rows(j).Cells(表頭(13)).Value.ToString <> "" Then
                    灌模塑型規格 = AAA1 & "=" & 請購明細_dgv.Rows(j).Cells(表頭(13)).Value.ToString
                    物料規格 = 灌模塑型規格
                End If
                ' Same pattern as SQLB03, with a fourth pair from A4 under label AAA4.
                If 請購明細_dgv.Rows(j).Cells("A2").Value.ToString <> "" Then
                    灌模塑型規格 = AAA2 & "=" & 請購明細_dgv.Rows(j).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = 灌模塑型規格
                    Else
                        物料規格 = 物料規格 & " - " & 灌模塑型規格
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A3").Value.ToString <> "" Then
                    灌模塑型規格 = AAA3 & "=" & 請購明細_dgv.Rows(j).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = 灌模塑型規格
                    Else
                        物料規格 = 物料規格 & " - " & 灌模塑型規格
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A4").Value.ToString <> "" Then
                    灌模塑型規格 = AAA4 & "=" & 請購明細_dgv.Rows(j).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = 灌模塑型規格
                    Else
                        物料規格 = 物料規格 & " - " & 灌模塑型規格
                    End If
                End If
            ElseIf 請購明細_dgv.Rows(j).Cells("規格庫編號").Value = "SQLB05" Then
                '-------------------------規格庫編號:"SQLB05" 表層裝飾規格-------------------------------
                If 請購明細_dgv.Rows(j).Cells(表頭(13)).Value.ToString <> "" Then
                    表層裝飾規格 = AAA1 & "=" & 請購明細_dgv.Rows(j).Cells(表頭(13)).Value.ToString
                    物料規格 = 表層裝飾規格
                End If
                ' Same pattern as SQLB04, extended with A4 and A5.
                If 請購明細_dgv.Rows(j).Cells("A2").Value.ToString <> "" Then
                    表層裝飾規格 = AAA2 & "=" & 請購明細_dgv.Rows(j).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = 表層裝飾規格
                    Else
                        物料規格 = 物料規格 & " - " & 表層裝飾規格
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A3").Value.ToString <> "" Then
                    表層裝飾規格 = AAA3 & "=" & 請購明細_dgv.Rows(j).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = 表層裝飾規格
                    Else
                        物料規格 = 物料規格 & " - " & 表層裝飾規格
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A4").Value.ToString <> "" Then
                    表層裝飾規格 = AAA4 & "=" & 請購明細_dgv.Rows(j).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = 表層裝飾規格
                    Else
                        物料規格 = 物料規格 & " - " & 表層裝飾規格
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A5").Value.ToString <> "" Then
                    表層裝飾規格 = AAA5 & "=" & 請購明細_dgv.Rows(j).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = 表層裝飾規格
                    Else
                        物料規格 = 物料規格 & " - " & 表層裝飾規格
                    End If
                End If
            ElseIf 請購明細_dgv.Rows(j).Cells("規格庫編號").Value = "SQLB06" Then
                '-------------------------規格庫編號:"SQLB06" 標示類規格-------------------------------
                If 請購明細_dgv.Rows(j).Cells(表頭(13)).Value.ToString <> "" Then
                    標示類規格 = AAA1 & "=" & 請購明細_dgv.Rows(j).Cells(表頭(13)).Value.ToString
                    物料規格 = 標示類規格
                End If
                ' Same pattern as SQLB05, extended through A6.
                If 請購明細_dgv.Rows(j).Cells("A2").Value.ToString <> "" Then
                    標示類規格 = AAA2 & "=" & 請購明細_dgv.Rows(j).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = 標示類規格
                    Else
                        物料規格 = 物料規格 & " - " & 標示類規格
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A3").Value.ToString <> "" Then
                    標示類規格 = AAA3 & "=" & 請購明細_dgv.Rows(j).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = 標示類規格
                    Else
                        物料規格 = 物料規格 & " - " & 標示類規格
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A4").Value.ToString <> "" Then
                    標示類規格 = AAA4 & "=" & 請購明細_dgv.Rows(j).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = 標示類規格
                    Else
                        物料規格 = 物料規格 & " - " & 標示類規格
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A5").Value.ToString <> "" Then
                    標示類規格 = AAA5 & "=" & 請購明細_dgv.Rows(j).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = 標示類規格
                    Else
                        物料規格 = 物料規格 & " - " & 標示類規格
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A6").Value.ToString <> "" Then
                    標示類規格 = AAA6 & "=" & 請購明細_dgv.Rows(j).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = 標示類規格
                    Else
                        物料規格 = 物料規格 & " - " & 標示類規格
                    End If
                End If
            ElseIf 請購明細_dgv.Rows(j).Cells("規格庫編號").Value = "SQLB07" Then
                '-------------------------規格庫編號:"SQLB07" 零星工資類規格-------------------------------
                If 請購明細_dgv.Rows(j).Cells(表頭(13)).Value.ToString <> "" Then
                    零星工資類 = AAA1 & "=" & 請購明細_dgv.Rows(j).Cells(表頭(13)).Value.ToString
                    物料規格 = 零星工資類
                End If
                ' Same pattern as SQLB06, extended through A7.
                If 請購明細_dgv.Rows(j).Cells("A2").Value.ToString <> "" Then
                    零星工資類 = AAA2 & "=" & 請購明細_dgv.Rows(j).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = 零星工資類
                    Else
                        物料規格 = 物料規格 & " - " & 零星工資類
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A3").Value.ToString <> "" Then
                    零星工資類 = AAA3 & "=" & 請購明細_dgv.Rows(j).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = 零星工資類
                    Else
                        物料規格 = 物料規格 & " - " & 零星工資類
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A4").Value.ToString <> "" Then
                    零星工資類 = AAA4 & "=" & 請購明細_dgv.Rows(j).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = 零星工資類
                    Else
                        物料規格 = 物料規格 & " - " & 零星工資類
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A5").Value.ToString <> "" Then
                    零星工資類 = AAA5 & "=" & 請購明細_dgv.Rows(j).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = 零星工資類
                    Else
                        物料規格 = 物料規格 & " - " & 零星工資類
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A6").Value.ToString <> "" Then
                    零星工資類 = AAA6 & "=" & 請購明細_dgv.Rows(j).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = 零星工資類
                    Else
                        物料規格 = 物料規格 & " - " & 零星工資類
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A7").Value.ToString <> "" Then
                    零星工資類 = AAA7 & "=" & 請購明細_dgv.Rows(j).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = 零星工資類
                    Else
                        物料規格 = 物料規格 & " - " & 零星工資類
                    End If
                End If
            ElseIf 請購明細_dgv.Rows(j).Cells("規格庫編號").Value = "SQLB08" Then
                '-------------------------規格庫編號:"SQLB08" 貨物搬運類-------------------------------
                If 請購明細_dgv.Rows(j).Cells(表頭(13)).Value.ToString <> "" Then
                    貨物搬運類規格 = AAA1 & "=" & 請購明細_dgv.Rows(j).Cells(表頭(13)).Value.ToString
                    物料規格 = 貨物搬運類規格
                End If
                ' Same pattern as SQLB07, extended through A8.
                If 請購明細_dgv.Rows(j).Cells("A2").Value.ToString <> "" Then
                    貨物搬運類規格 = AAA2 & "=" & 請購明細_dgv.Rows(j).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = 貨物搬運類規格
                    Else
                        物料規格 = 物料規格 & " - " & 貨物搬運類規格
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A3").Value.ToString <> "" Then
                    貨物搬運類規格 = AAA3 & "=" & 請購明細_dgv.Rows(j).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = 貨物搬運類規格
                    Else
                        物料規格 = 物料規格 & " - " & 貨物搬運類規格
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A4").Value.ToString <> "" Then
                    貨物搬運類規格 = AAA4 & "=" & 請購明細_dgv.Rows(j).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = 貨物搬運類規格
                    Else
                        物料規格 = 物料規格 & " - " & 貨物搬運類規格
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A5").Value.ToString <> "" Then
                    貨物搬運類規格 = AAA5 & "=" & 請購明細_dgv.Rows(j).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = 貨物搬運類規格
                    Else
                        物料規格 = 物料規格 & " - " & 貨物搬運類規格
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A6").Value.ToString <> "" Then
                    貨物搬運類規格 = AAA6 & "=" & 請購明細_dgv.Rows(j).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = 貨物搬運類規格
                    Else
                        物料規格 = 物料規格 & " - " & 貨物搬運類規格
                    End If
                End If
                If 請購明細_dgv.Rows(j).Cells("A7").Value.ToString <> "" Then
                    貨物搬運類規格 = AAA7 & "=" & 請購明細_dgv.Rows(j).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = 貨物搬運類規格
                    Else
                        物料規格 = 物料規格 & " - " & 貨物搬運類規格
                    End If
                End If
                ' A8 is staged in 太空包裝資材類 rather than 貨物搬運類規格, but it is appended to 物料規格 in the
                ' same way.
                If 請購明細_dgv.Rows(j).Cells("A8").Value.ToString <> "" Then
                    太空包裝資材類 = AAA8 & "=" & 請購明細_dgv.Rows(j).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = 太空包裝資材類
                    Else
                        物料規格 = 物料規格 & " - " & 太空包裝資材類
                    End If
                End If
            End If
            請購明細_dgv.Rows(j).Cells(表頭(13)).Value = 物料規格
        Next
        ' Runs only after every row's 表頭(13) cell has been replaced, so anything it reads from the
        ' grids already holds the joined spec text.
        Call Set_請購單清單1()
    End Sub


End Class

' Loads three grids on the contract quote form from the database: the quote detail lines for the
' current contract, the document library database status list, and the BOM control list. Each
' loader follows the same order. It unbinds the grid and sets its sizing, then calls a
' parameterless query routine from the SQL modules. Next it fills a fresh DataSet through the
' shared `da`, binds table 0, closes the shared `conn`, and then tunes columns by index or name.
' The quote detail loader also inserts a checkbox column and rebuilds each row's DESCRIPTION from
' its name plus the spec values ticked in D1–D8.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Management
Imports Microsoft.VisualBasic.FileIO

Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the quote detail grid for the contract number in 合約編號_1_tb. Columns are cleared
    ''' first, so nothing from a previous load survives, including the inserted 選擇 column. The
    ''' result table must have at least 59 columns and the named columns ITEM, DESCRIPTION, UNIT,
    ''' QTY, 料號, S, 品名, 預設, S1–S8, D1–D8, A1–A8 and AA1–AA8, or the index and name lookups below
    ''' throw.
    ''' </summary>
    Private Sub Set_合約報價明細表1() '設定物料庫存資料

        Dim dataSet As New DataSet
        報價明細表2_dgv.DataSource = Nothing
        dataSet.Clear()
        報價明細表2_dgv.Columns.Clear()


        報價明細表2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '儲存格大小
        報價明細表2_dgv.ColumnHeadersHeight = 40 '儲存格大小設定
        報價明細表2_dgv.AllowUserToAddRows = False '取消使用者'新增'選項
        報價明細表2_dgv.RowTemplate.Height = 45 '列表寬度
        報價明細表2_dgv.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True 'dgv 數值自動欄寬設定

        ' The contract number goes into the shared PA before the query routine is called, and that
        ' routine takes no arguments, so this assignment must come first.
        PA = 合約編號_1_tb.Text

        SQL_業務系統管理.SQL_合約報價明細表()
        da.Fill(dataSet)
        報價明細表2_dgv.DataSource = dataSet.Tables(0)
        ' The filled DataTable lives in memory, so the grid stays bound after the connection is
        ' closed.
        conn.Close()

        報價明細表2_dgv.Columns(0).FillWeight = 50
        報價明細表2_dgv.Columns(1).FillWeight = 50
        報價明細表2_dgv.Columns(2).FillWeight = 200
        報價明細表2_dgv.Columns(3).FillWeight = 50
        報價明細表2_dgv.Columns(4).FillWeight = 50
        報價明細表2_dgv.Columns(5).FillWeight = 80
        報價明細表2_dgv.Columns(6).FillWeight = 80

        報價明細表2_dgv.Columns(7).FillWeight = 100
        報價明細表2_dgv.Columns(8).FillWeight = 50


        報價明細表2_dgv.Columns(34).FillWeight = 80
        報價明細表2_dgv.Columns(33).FillWeight = 40

        報價明細表2_dgv.Columns(6).FillWeight = 50
        報價明細表2_dgv.Columns(42).FillWeight = 20
        報價明細表2_dgv.Columns(43).FillWeight = 20
        報價明細表2_dgv.Columns(44).FillWeight = 20
        報價明細表2_dgv.Columns(45).FillWeight = 20
        報價明細表2_dgv.Columns(46).FillWeight = 20
        報價明細表2_dgv.Columns(47).FillWeight = 20
        報價明細表2_dgv.Columns(48).FillWeight = 20
        報價明細表2_dgv.Columns(49).FillWeight = 20
        報價明細表2_dgv.Columns(50).FillWeight = 20
        報價明細表2_dgv.Columns(50).FillWeight = 20
        報價明細表2_dgv.Columns("料號").FillWeight = 30
        報價明細表2_dgv.Columns("S").Visible = False

        ' Hides every column from 0 to 58, including the ones just weighted; the named columns
        ' below are switched back on, so only ITEM, DESCRIPTION, UNIT, QTY and 料號 show, plus any
        ' column past index 58. The weights set above take effect only on columns that end up
        ' visible.
        For i As Integer = 0 To 58
            報價明細表2_dgv.Columns(i).Visible = False
        Next


        報價明細表2_dgv.Columns("QTY").DefaultCellStyle.Format = "#,##0"
        報價明細表2_dgv.Columns("UNIT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        報價明細表2_dgv.Columns("QTY").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        報價明細表2_dgv.Columns("ITEM").Visible = True
        報價明細表2_dgv.Columns("DESCRIPTION").Visible = True
        報價明細表2_dgv.Columns("UNIT").Visible = True
        報價明細表2_dgv.Columns("QTY").Visible = True
        報價明細表2_dgv.Columns("料號").Visible = True

        報價明細表2_dgv.Columns("ITEM").ReadOnly = True
        報價明細表2_dgv.Columns("DESCRIPTION").ReadOnly = True
        報價明細表2_dgv.Columns("UNIT").ReadOnly = True
        報價明細表2_dgv.Columns("QTY").ReadOnly = True
        報價明細表2_dgv.Columns("料號").ReadOnly = True


        ' The checkbox column is inserted at index 0 after all index-based settings, so those
        ' indices referred to the data columns; any later positional access is shifted by one. It
        ' binds to a data column named 選擇 if the table has one.
        Set_報價係數_dgv_勾選項()
        報價明細表2_dgv.Columns("選擇").FillWeight = 30

        ' Handles each row in turn. Rows without a 料號 get all D1–D8 ticks cleared and keep their
        ' DESCRIPTION. Rows with a 料號 may take default ticks from S1–S8 and then get DESCRIPTION
        ' rebuilt. 預設 is set to False at the end of every row, so another pass over the same grid
        ' would not recopy the defaults.
        For j As Integer = 0 To 報價明細表2_dgv.Rows.Count - 1

            ' A DBNull 料號 gives "" from ToString, so rows with a null part number also take this
            ' branch.
            If 報價明細表2_dgv.Rows(j).Cells("料號").Value.ToString = "" Then
                報價明細表2_dgv.Rows(j).Cells("D1").Value = False
                報價明細表2_dgv.Rows(j).Cells("D2").Value = False
                報價明細表2_dgv.Rows(j).Cells("D3").Value = False
                報價明細表2_dgv.Rows(j).Cells("D4").Value = False
                報價明細表2_dgv.Rows(j).Cells("D5").Value = False
                報價明細表2_dgv.Rows(j).Cells("D6").Value = False
                報價明細表2_dgv.Rows(j).Cells("D7").Value = False
                報價明細表2_dgv.Rows(j).Cells("D8").Value = False

            End If
            If 報價明細表2_dgv.Rows(j).Cells("料號").Value.ToString <> "" Then

                ' When the row is flagged as default, the stored S1–S8 values overwrite the D1–D8
                ' ticks before the spec text is built, so the defaults decide which slots appear.
                If 報價明細表2_dgv.Rows(j).Cells("預設").Value = True Then
                    報價明細表2_dgv.Rows(j).Cells("D1").Value = 報價明細表2_dgv.Rows(j).Cells("S1").Value
                    報價明細表2_dgv.Rows(j).Cells("D2").Value = 報價明細表2_dgv.Rows(j).Cells("S2").Value
                    報價明細表2_dgv.Rows(j).Cells("D3").Value = 報價明細表2_dgv.Rows(j).Cells("S3").Value
                    報價明細表2_dgv.Rows(j).Cells("D4").Value = 報價明細表2_dgv.Rows(j).Cells("S4").Value
                    報價明細表2_dgv.Rows(j).Cells("D5").Value = 報價明細表2_dgv.Rows(j).Cells("S5").Value
                    報價明細表2_dgv.Rows(j).Cells("D6").Value = 報價明細表2_dgv.Rows(j).Cells("S6").Value
                    報價明細表2_dgv.Rows(j).Cells("D7").Value = 報價明細表2_dgv.Rows(j).Cells("S7").Value
                    報價明細表2_dgv.Rows(j).Cells("D8").Value = 報價明細表2_dgv.Rows(j).Cells("S8").Value

                End If

                物料規格 = ""
                Dim St1, St2, St3, St4, St5, St6, St7, St8 As String

                ' The checkbox picks the format of each slot. Checked gives "label=value" using
                ' AAn and An; unchecked gives just An. For example, AA1="長", A1="10mm" with D1
                ' ticked, A2 empty, and AA3="色", A3="紅" with D3 ticked give "長=10mm、色=紅" when
                ' checked and "10mm、紅" when unchecked.
                If 詳細資料_ch.Checked = True Then
                    '------S1
                    If 報價明細表2_dgv.Rows(j).Cells("A1").Value.ToString <> "" Then
                        ' A slot is included only when its value An is non-empty and its tick Dn
                        ' is set; an empty An skips the slot even if ticked.
                        If 報價明細表2_dgv.Rows(j).Cells("D1").Value = True Then
                            St1 = 報價明細表2_dgv.Rows(j).Cells("AA1").Value.ToString & "=" & 報價明細表2_dgv.Rows(j).Cells("A1").Value.ToString
                            物料規格 = St1
                        End If
                    End If
                    '------S2
                    If 報價明細表2_dgv.Rows(j).Cells("A2").Value.ToString <> "" Then

                        If 報價明細表2_dgv.Rows(j).Cells("D2").Value = True Then
                            St2 = 報價明細表2_dgv.Rows(j).Cells("AA2").Value.ToString & "=" & 報價明細表2_dgv.Rows(j).Cells("A2").Value
                            ' The first included slot starts the string and later ones are
                            ' prefixed with "、". This avoids a leading separator when earlier
                            ' slots were skipped, for example when only D2 and D5 are ticked.
                            If 物料規格 = "" Then
                                物料規格 = St2
                            Else
                                物料規格 = 物料規格 & "、" & St2
                            End If
                        End If
                    End If
                    '------S3
                    If 報價明細表2_dgv.Rows(j).Cells("A3").Value.ToString <> "" Then

                        If 報價明細表2_dgv.Rows(j).Cells("D3").Value = True Then

                            St3 = 報價明細表2_dgv.Rows(j).Cells("AA3").Value.ToString & "=" & 報價明細表2_dgv.Rows(j).Cells("A3").Value
                            If 物料規格 = "" Then
                                物料規格 = St3
                            Else
                                物料規格 = 物料規格 & "、" & St3
                            End If
                        End If
                    End If
                    '------S4

                    If 報價明細表2_dgv.Rows(j).Cells("A4").Value.ToString <> "" Then

                        If 報價明細表2_dgv.Rows(j).Cells("D4").Value = True Then
                            St4 = 報價明細表2_dgv.Rows(j).Cells("AA4").Value.ToString & "=" & 報價明細表2_dgv.Rows(j).Cells("A4").Value
                            If 物料規格 = "" Then
                                物料規格 = St4
                            Else
                                物料規格 = 物料規格 & "、" & St4
                            End If
                        End If
                    End If
                    '------S5

                    If 報價明細表2_dgv.Rows(j).Cells("A5").Value.ToString <> "" Then

                        If 報價明細表2_dgv.Rows(j).Cells("D5").Value = True Then

                            St5 = 報價明細表2_dgv.Rows(j).Cells("AA5").Value.ToString & "=" & 報價明細表2_dgv.Rows(j).Cells("A5").Value
                            If 物料規格 = "" Then
                                物料規格 = St5
                            Else
                                物料規格 = 物料規格 & "、" & St5
                            End If
                        End If
                    End If
                    '------S6

                    If 報價明細表2_dgv.Rows(j).Cells("A6").Value.ToString <> "" Then

                        If 報價明細表2_dgv.Rows(j).Cells("D6").Value = True Then

                            St6 = 報價明細表2_dgv.Rows(j).Cells("AA6").Value.ToString & "=" & 報價明細表2_dgv.Rows(j).Cells("A6").Value
                            If 物料規格 = "" Then
                                物料規格 = St6
                            Else
                                物料規格 = 物料規格 & "、" & St6
                            End If
                        End If
                    End If

                    '------S7

                    If 報價明細表2_dgv.Rows(j).Cells("A7").Value.ToString <> "" Then


                        If 報價明細表2_dgv.Rows(j).Cells("D7").Value = True Then

                            St7 = 報價明細表2_dgv.Rows(j).Cells("AA7").Value.ToString & "=" & 報價明細表2_dgv.Rows(j).Cells("A7").Value
                            If 物料規格 = "" Then
                                物料規格 = St7
                            Else
                                物料規格 = 物料規格 & "、" & St7
                            End If
                        End If
                    End If
                    '------S8

                    If 報價明細表2_dgv.Rows(j).Cells("A8").Value.ToString <> "" Then

                        If 報價明細表2_dgv.Rows(j).Cells("D8").Value = True Then

                            St8 = 報價明細表2_dgv.Rows(j).Cells("AA8").Value.ToString & "=" & 報價明細表2_dgv.Rows(j).Cells("A8").Value

                            If 物料規格 = "" Then
                                物料規格 = St8
                            Else
                                物料規格 = 物料規格 & "、" & St8
                            End If
                        End If
                    End If


                Else


                    '------S1
                    If 報價明細表2_dgv.Rows(j).Cells("A1").Value.ToString <> "" Then

                        If 報價明細表2_dgv.Rows(j).Cells("D1").Value = True Then

                            ' Same slot rules as the detailed branch, but only the value An is
                            ' used, without its AAn label.
                            St1 = 報價明細表2_dgv.Rows(j).Cells("A1").Value.ToString
                            物料規格 = St1
                        End If
                    End If
                    '------S2
                    If 報價明細表2_dgv.Rows(j).Cells("A2").Value.ToString <> "" Then

                        If 報價明細表2_dgv.Rows(j).Cells("D2").Value = True Then

                            St2 = 報價明細表2_dgv.Rows(j).Cells("A2").Value
                            If 物料規格 = "" Then
                                物料規格 = St2
                            Else
                                物料規格 = 物料規格 & "、" & St2
                            End If
                        End If
                    End If
                    '------S3
                    If 報價明細表2_dgv.Rows(j).Cells("A3").Value.ToString <> "" Then

                        If 報價明細表2_dgv.Rows(j).Cells("D3").Value = True Then

                            St3 = 報價明細表2_dgv.Rows(j).Cells("A3").Value
                            If 物料規格 = "" Then
                                物料規格 = St3
                            Else
                                物料規格 = 物料規格 & "、" & St3
                            End If
                        End If
                    End If
                    '------S4

                    If 報價明細表2_dgv.Rows(j).Cells("A4").Value.ToString <> "" Then

                        If 報價明細表2_dgv.Rows(j).Cells("D4").Value = True Then
                            St4 = 報價明細表2_dgv.Rows(j).Cells("A4").Value
                            If 物料規格 = "" Then
                                物料規格 = St4
                            Else
                                物料規格 = 物料規格 & "、" & St4
                            End If
                        End If
                    End If
                    '------S5

                    If 報價明細表2_dgv.Rows(j).Cells("A5").Value.ToString <> "" Then

                        If 報價明細表2_dgv.Rows(j).Cells("D5").Value = True Then

                            St5 = 報價明細表2_dgv.Rows(j).Cells("A5").Value
                            If 物料規格 = "" Then
                                物料規格 = St5
                            Else
                                物料規格 = 物料規格 & "、" & St5
                            End If
                        End If
                    End If
                    '------S6

                    If 報價明細表2_dgv.Rows(j).Cells("A6").Value.ToString <> "" Then

                        If 報價明細表2_dgv.Rows(j).Cells("D6").Value = True Then

                            St6 = 報價明細表2_dgv.Rows(j).Cells("A6").Value
                            If 物料規格 = "" Then
                                物料規格 = St6
                            Else
                                物料規格 = 物料規格 & "、" & St6
                            End If
                        End If
                    End If

                    '------S7

                    If 報價明細表2_dgv.Rows(j).Cells("A7").Value.ToString <> "" Then


                        If 報價明細表2_dgv.Rows(j).Cells("D7").Value = True Then

                            St7 = 報價明細表2_dgv.Rows(j).Cells("A7").Value
                            If 物料規格 = "" Then
                                物料規格 = St7
                            Else
                                物料規格 = 物料規格 & "、" & St7
                            End If
                        End If
                    End If
                    '------S8

                    If 報價明細表2_dgv.Rows(j).Cells("A8").Value.ToString <> "" Then

                        If 報價明細表2_dgv.Rows(j).Cells("D8").Value = True Then

                            St8 = 報價明細表2_dgv.Rows(j).Cells("A8").Value

                            If 物料規格 = "" Then
                                物料規格 = St8
                            Else
                                物料規格 = 物料規格 & "、" & St8
                            End If
                        End If

                    End If

                End If
                ' DESCRIPTION becomes 品名, a space, then the joined specs. With no slot selected
                ' the result is 品名 followed by a trailing space, and the original DESCRIPTION is
                ' replaced.
                If 報價明細表2_dgv.Rows(j).Cells("料號").Value.ToString <> "" Then

                    報價明細表2_dgv.Rows(j).Cells("DESCRIPTION").Value = 報價明細表2_dgv.Rows(j).Cells("品名").Value.ToString & " " & 物料規格

                End If

            End If
            報價明細表2_dgv.Rows(j).Cells("預設").Value = False

        Next

    End Sub

    ''' <summary>
    ''' Creates the 選擇 checkbox column and puts it first in the quote detail grid. Calling it again
    ''' without clearing the columns would add a second column with the same name.
    ''' </summary>
    Private Sub Set_報價係數_dgv_勾選項()

        Dim chk As New DataGridViewCheckBoxColumn
        chk.FillWeight = 30
        chk.DataPropertyName = "選擇"
        chk.HeaderText = "選擇"
        chk.Name = "選擇"
        報價明細表2_dgv.Columns.Insert(0, chk)


    End Sub
    ''' <summary>
    ''' Loads the document library database list into 圖庫清單_dgv. Before the query runs, it stores the
    ''' captions "資料庫" and "狀態" in slots 165 and 166 of the shared 表頭 array. Only the first two
    ''' columns get widths, in a 100:20 ratio.
    ''' </summary>
    Private Sub Set_合約文件圖庫資料庫狀態() '設定物料庫存資料
        Dim dataSet As New DataSet
        圖庫清單_dgv.DataSource = Nothing
        dataSet.Clear()
        圖庫清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '儲存格大小
        圖庫清單_dgv.ColumnHeadersHeight = 25 '儲存格大小設定
        圖庫清單_dgv.AllowUserToAddRows = False '取消使用者'新增'選項
        表頭(165) = "資料庫"
        表頭(166) = "狀態"
        SQL_系統設定.SQL_工程文件資料庫管理查詢()
        da.Fill(dataSet)
        圖庫清單_dgv.DataSource = dataSet.Tables(0)
        conn.Close()

        圖庫清單_dgv.Columns(0).FillWeight = 100
        圖庫清單_dgv.Columns(1).FillWeight = 20
    End Sub

    ''' <summary>
    ''' Loads the BOM control list into BOM表控制_dgv. It narrows column 0, widens column 1, hides
    ''' column 2, locks the first two columns against edits, and then renumbers the rows.
    ''' </summary>
    Private Sub Set_BOM表控制()


        Dim dataSet As New DataSet
        BOM表控制_dgv.DataSource = Nothing
        dataSet.Clear()
        BOM表控制_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '儲存格大小
        BOM表控制_dgv.ColumnHeadersHeight = 25 '儲存格大小設定
        BOM表控制_dgv.AllowUserToAddRows = False '取消使用者'新增'選項
        BOM表控制_dgv.RowTemplate.Height = 45 '列表高度

        SQL_業務系統管理.SQL_BOM表控制1()
        da.Fill(dataSet)
        BOM表控制_dgv.DataSource = dataSet.Tables(0)
        conn.Close()

        BOM表控制_dgv.Columns(0).FillWeight = 15
        BOM表控制_dgv.Columns(1).FillWeight = 100
        ' The table must have at least three columns for this index to exist.
        BOM表控制_dgv.Columns(2).Visible = False
        BOM表控制_dgv.Columns(0).ReadOnly = True
        BOM表控制_dgv.Columns(1).ReadOnly = True

        ' 項次 is overwritten with the row's position counted from 1, so three rows become 1, 2 and
        ' 3 whatever the database returned. An empty result skips the loop, because 0 To -1 runs
        ' no iterations.
        For j As Integer = 0 To BOM表控制_dgv.Rows.Count - 1
            BOM表控制_dgv.Rows(j).Cells("項次").Value = j + 1
        Next

    End Sub


End Class

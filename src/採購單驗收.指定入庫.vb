' Loads the records not yet put into stock into 未入庫_dgv, lays out that grid, and rewrites each
' row's 表頭(13) cell as one combined specification text. The query is run by SQL_建築物料來料驗收與指定入庫_未入庫,
' with PA14 set first, and its result comes back through the shared adapter da. Header labels come
' through the shared reader dr after PA3 is set and SQL_規格庫抬頭讀取 is called. Both paths leave conn
' open, so it is closed after each use. The AAA1 to AAA8 labels persist across rows as a cache.
Imports System.Data.SqlClient
Imports System.Data
Imports System.Runtime.Remoting.Metadata
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports System.ComponentModel
Partial Public Class 採購單驗收
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills and formats the grid, then walks the rows once, building each row's specification from
    ''' 表頭(13) and A2 to A8. Grid column positions 0 to 16 are tied to the column order the query
    ''' returns, so changing the SELECT order moves these settings onto other columns.
    ''' </summary>
    Private Sub Set_準備指定入庫清單()
        Dim myDS_First As New DataSet

        未入庫_dgv.DataSource = Nothing
        myDS_First.Clear()
        未入庫_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing

        未入庫_dgv.ColumnHeadersHeight = 25


        未入庫_dgv.AllowUserToAddRows = False
        ' Row height is set only when exactly one spacing box is checked. With none or several
        ' checked, RowTemplate.Height keeps whatever value it already had.
        If 小間距_ch.Checked = False And 中間距_ch.Checked = False And 大間距_ch.Checked = True Then
            未入庫_dgv.RowTemplate.Height = 65

        ElseIf 小間距_ch.Checked = False And 中間距_ch.Checked = True And 大間距_ch.Checked = False Then
            未入庫_dgv.RowTemplate.Height = 45

        ElseIf 小間距_ch.Checked = True And 中間距_ch.Checked = False And 大間距_ch.Checked = False Then

            未入庫_dgv.RowTemplate.Height = 25

        End If

        ' PA14 must be set before the query call, which then prepares da for the Fill below.
        PA14 = KKKJJ2
        SQL_建築物料來料驗收與指定入庫_未入庫()
        ' Fill runs whatever command the call above placed in da. Only table 0 is bound, and conn
        ' is closed right after.
        da.Fill(myDS_First)
        未入庫_dgv.DataSource = myDS_First.Tables(0)
        conn.Close()
        未入庫_dgv.Columns(0).FillWeight = 50
        未入庫_dgv.Columns(1).FillWeight = 170
        未入庫_dgv.Columns(3).FillWeight = 250
        未入庫_dgv.Columns(4).FillWeight = 250
        未入庫_dgv.Columns(5).FillWeight = 250
        未入庫_dgv.Columns(6).FillWeight = 90
        未入庫_dgv.Columns(7).FillWeight = 90

        未入庫_dgv.Columns(8).Visible = False
        未入庫_dgv.Columns(9).Visible = False
        未入庫_dgv.Columns(10).Visible = False

        未入庫_dgv.Columns(11).Visible = False
        未入庫_dgv.Columns(12).Visible = False
        未入庫_dgv.Columns(13).FillWeight = 80

        未入庫_dgv.Columns(14).Visible = False
        未入庫_dgv.Columns(15).Visible = False
        未入庫_dgv.Columns("A2").Visible = False
        未入庫_dgv.Columns("A3").Visible = False
        未入庫_dgv.Columns("A4").Visible = False
        未入庫_dgv.Columns("A5").Visible = False
        未入庫_dgv.Columns("A6").Visible = False
        未入庫_dgv.Columns("A7").Visible = False
        未入庫_dgv.Columns("A8").Visible = False

        未入庫_dgv.Columns("規格庫編號").Visible = False

        未入庫_dgv.Columns("規格庫抬頭指定").Visible = False

        未入庫_dgv.Columns(2).FillWeight = 100
        未入庫_dgv.Columns(1).ReadOnly = True
        未入庫_dgv.Columns(3).ReadOnly = True
        未入庫_dgv.Columns(4).ReadOnly = True

        未入庫_dgv.Columns(5).ReadOnly = False
        未入庫_dgv.Columns(6).ReadOnly = True
        未入庫_dgv.Columns(7).ReadOnly = True
        未入庫_dgv.Columns(0).ReadOnly = False
        未入庫_dgv.Columns(12).ReadOnly = True
        未入庫_dgv.Columns(13).ReadOnly = True

        未入庫_dgv.Columns(6).DefaultCellStyle.Format = "#,##0"
        未入庫_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        未入庫_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Every row's 表頭(44) cell is set to False before the grid is shown. On an empty result the
        ' loop body never runs.
        For i = 0 To 未入庫_dgv.Rows.Count - 1
            未入庫_dgv.Rows(i).Cells(表頭(44)).Value = False
        Next

        ' In normal mode column 15 and the 圖檔 image column are shown, with images zoomed to fit
        ' the cell. In 低網速模式, column 16 is hidden only when the grid has exactly 17 columns.
        If 低網速模式 = False Then
            未入庫_dgv.Columns(15).FillWeight = 80
            未入庫_dgv.Columns(15).Visible = True
            ' The cast assumes 圖檔 is bound as an image column. It would fail if the query returned
            ' that column under another type.
            Dim img As DataGridViewImageColumn = 未入庫_dgv.Columns("圖檔")
            img.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else

            If 未入庫_dgv.Columns.Count = 17 Then
                未入庫_dgv.Columns(16).Visible = False
            End If

        End If

        ' Rows are scanned in order so the header labels can be reused while consecutive rows
        ' share the same 規格庫抬頭指定 value.
        For i = 0 To 未入庫_dgv.Rows.Count - 1

            ' The first row always loads its labels, because the cache may still hold values from
            ' an earlier call.
            If i = 0 Then
                AAA1 = ""
                AAA2 = ""
                AAA3 = ""
                AAA4 = ""
                AAA5 = ""
                AAA6 = ""
                AAA7 = ""
                AAA8 = ""
                ' When dr.Read finds no row, all eight labels stay empty. In detail mode a value
                ' of 10 would then come out as "=10".
                PA3 = 未入庫_dgv.Rows(i).Cells("規格庫抬頭指定").Value
                SQL_規格庫抬頭讀取()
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
                ' The reader path also leaves conn open, so it is closed before the next query or
                ' row.
                conn.Close()
            Else

                ' The lookup repeats only when the value differs from the previous row. Rows with
                ' equal values that are not next to each other cause one query per group, not one
                ' overall.
                If 未入庫_dgv.Rows(i).Cells("規格庫抬頭指定").Value.ToString = 未入庫_dgv.Rows(i - 1).Cells("規格庫抬頭指定").Value.ToString Then
                Else
                    AAA1 = ""
                    AAA2 = ""
                    AAA3 = ""
                    AAA4 = ""
                    AAA5 = ""
                    AAA6 = ""
                    AAA7 = ""
                    AAA8 = ""
                    PA3 = 未入庫_dgv.Rows(i).Cells("規格庫抬頭指定").Value
                    SQL_規格庫抬頭讀取()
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


            物料規格 = ""

            ' Detail mode writes each non-empty part as label=value, joined by "、". Example: with
            ' AAA1="L", AAA3="W", 表頭(13)="10", A2 empty and A3="5", the result is "L=10、W=5".
            ' Without detail mode the same row gives "10、5".
            If 詳細資料2_ch.Checked = True Then

                ' An empty 表頭(13) leaves 物料規格 empty. The first non-empty A column then starts the
                ' string with no leading separator.
                If 未入庫_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim KK1 As String
                    KK1 = AAA1 & "=" & 未入庫_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = KK1
                End If

                ' Each of A2 to A8 follows the same pattern. It appends only when the cell text is
                ' non-empty, and it adds "、" only if something was already collected.
                If 未入庫_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim KK2 As String
                    ' The cell value is joined as-is. A DBNull cell is skipped by the ToString
                    ' check above, so nothing is appended for it.
                    KK2 = AAA2 & "=" & 未入庫_dgv.Rows(i).Cells("A2").Value

                    If 物料規格 = "" Then
                        物料規格 = KK2
                    Else
                        物料規格 = 物料規格 & "、" & KK2
                    End If

                End If

                If 未入庫_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim KK3 As String
                    KK3 = AAA3 & "=" & 未入庫_dgv.Rows(i).Cells("A3").Value

                    If 物料規格 = "" Then
                        物料規格 = KK3
                    Else
                        物料規格 = 物料規格 & "、" & KK3
                    End If

                End If

                If 未入庫_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim KK4 As String
                    KK4 = AAA4 & "=" & 未入庫_dgv.Rows(i).Cells("A4").Value

                    If 物料規格 = "" Then
                        物料規格 = KK4
                    Else
                        物料規格 = 物料規格 & "、" & KK4
                    End If

                End If

                If 未入庫_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    Dim KK5 As String
                    KK5 = AAA5 & "=" & 未入庫_dgv.Rows(i).Cells("A5").Value

                    If 物料規格 = "" Then
                        物料規格 = KK5
                    Else
                        物料規格 = 物料規格 & "、" & KK5
                    End If

                End If

                If 未入庫_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    Dim KK6 As String
                    KK6 = AAA6 & "=" & 未入庫_dgv.Rows(i).Cells("A6").Value

                    If 物料規格 = "" Then
                        物料規格 = KK6
                    Else
                        物料規格 = 物料規格 & "、" & KK6
                    End If

                End If

                If 未入庫_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    Dim KK7 As String
                    KK7 = AAA7 & "=" & 未入庫_dgv.Rows(i).Cells("A7").Value

                    If 物料規格 = "" Then
                        物料規格 = KK7
                    Else
                        物料規格 = 物料規格 & "、" & KK7
                    End If

                End If

                If 未入庫_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    Dim KK8 As String
                    KK8 = AAA8 & "=" & 未入庫_dgv.Rows(i).Cells("A8").Value

                    If 物料規格 = "" Then
                        物料規格 = KK8
                    Else
                        物料規格 = 物料規格 & "、" & KK8
                    End If

                End If
            Else
                ' Plain mode keeps the same skip-empty and separator rules, but leaves out the
                ' header labels.
                If 未入庫_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then

                    Dim KK1 As String
                    KK1 = 未入庫_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = KK1
                End If

                If 未入庫_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim KK2 As String
                    ' The value is converted to String implicitly, then joined like the detail
                    ' branch. Example: A2="3" after 表頭(13)="10" gives "10、3".
                    KK2 = 未入庫_dgv.Rows(i).Cells("A2").Value

                    If 物料規格 = "" Then
                        物料規格 = KK2
                    Else
                        物料規格 = 物料規格 & "、" & KK2
                    End If

                End If

                If 未入庫_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim KK3 As String
                    KK3 = 未入庫_dgv.Rows(i).Cells("A3").Value

                    If 物料規格 = "" Then
                        物料規格 = KK3
                    Else
                        物料規格 = 物料規格 & "、" & KK3
                    End If

                End If

                If 未入庫_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim KK4 As String
                    KK4 = 未入庫_dgv.Rows(i).Cells("A4").Value

                    If 物料規格 = "" Then
                        物料規格 = KK4
                    Else
                        物料規格 = 物料規格 & "、" & KK4
                    End If

                End If

                If 未入庫_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    Dim KK5 As String
                    KK5 = 未入庫_dgv.Rows(i).Cells("A5").Value

                    If 物料規格 = "" Then
                        物料規格 = KK5
                    Else
                        物料規格 = 物料規格 & "、" & KK5
                    End If

                End If

                If 未入庫_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    Dim KK6 As String
                    KK6 = 未入庫_dgv.Rows(i).Cells("A6").Value

                    If 物料規格 = "" Then
                        物料規格 = KK6
                    Else
                        物料規格 = 物料規格 & "、" & KK6
                    End If

                End If

                If 未入庫_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    Dim KK7 As String
                    KK7 = 未入庫_dgv.Rows(i).Cells("A7").Value

                    If 物料規格 = "" Then
                        物料規格 = KK7
                    Else
                        物料規格 = 物料規格 & "、" & KK7
                    End If

                End If

                If 未入庫_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    Dim KK8 As String
                    KK8 = 未入庫_dgv.Rows(i).Cells("A8").Value

                    ' This is the last part. After it the combined text overwrites 表頭(13) in the
                    ' bound table row. Running the method again re-queries, so the rewritten text
                    ' does not build on itself.
                    If 物料規格 = "" Then
                        物料規格 = KK8
                    Else
                        物料規格 = 物料規格 & "、" & KK8
                    End If

                End If
            End If

            未入庫_dgv.Rows(i).Cells(表頭(13)).Value = 物料規格
        Next

    End Sub

End Class

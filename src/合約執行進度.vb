' Shows a form listing contracts, each with eight stage pictures and a warranty-expiry column, and
' filters the list by a client picked from a drop-down. On load the language table is read first,
' because it sets the header names in 表頭 and the two 對話框 texts that Set_清單 uses to find columns
' and fill cells. The drop-down and the list are built only after the form is shown. Set_清單
' queries the list, fills blank cells, works out each row's stage pictures, then accepts, sorts,
' hides and sizes the columns. Clicking a row stores its key in PA18 to PA21 and repeats the
' picture rules for the SOP picture boxes. The edit button passes those values to 合約編號修改器 and then
' reloads the list.
Imports System.ComponentModel
Public Class 合約執行進度

    ''' <summary>
    ''' ds8 lasts as long as the form and is refilled on every Set_語言 call. 對話框 holds two texts,
    ''' entries 0 and 1, read from the language table and written into the warranty column of rows
    ''' that have no project or no acceptance date.
    ''' </summary>
    Dim ds8 As New DataSet, 對話框(1) As String

    ''' <summary>
    ''' Rebinds 甲方1_dgv to the result of SQL_甲1. Because da.Fill runs right after that call, SQL_甲1
    ''' must leave da loaded with this grid's query. The rows stay in the local DataSet after conn
    ''' is closed.
    ''' </summary>
    Private Sub Set_甲方1()

        Dim ds11 As DataSet = New DataSet
        With 甲方1_dgv
            .DataSource = Nothing
            ds11.Clear()
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            .ColumnHeadersHeight = 25
            .AllowUserToAddRows = False
        End With

        SQL_業務系統管理.SQL_甲1()
        ' A fresh DataSet is filled on each call, so rows from earlier loads never pile up in this
        ' grid.
        da.Fill(ds11)
        甲方1_dgv.DataSource = ds11.Tables(0)
        conn.Close()

    End Sub

    ''' <summary>
    ''' Same pattern as Set_甲方1 for the second client grid, driven by SQL_甲2. 甲方_cb_下拉表單資料載入 reads
    ''' both grids right after these two calls.
    ''' </summary>
    Private Sub Set_甲方2()

        Dim ds11 As DataSet = New DataSet

        With 甲方2_dgv
            .DataSource = Nothing
            ds11.Clear()
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            .ColumnHeadersHeight = 25
            .AllowUserToAddRows = False
        End With

        SQL_業務系統管理.SQL_甲2()
        da.Fill(ds11)
        甲方2_dgv.DataSource = ds11.Tables(0)

        conn.Close()

    End Sub

    ''' <summary>
    ''' Reloads the contract list and derives the display columns from the row data. Callers set PA
    ''' before calling, and SQL2 is set here before SQL_合約清單查詢 runs. Each row then gets its warranty
    ''' text, contract-number parts, 乙方 code, zero-filled ratios and amounts, and eight stage
    ''' pictures. Only after that loop is the table accepted, sorted and laid out.
    ''' </summary>
    Private Sub Set_清單()

        Dim ds7 As New DataSet

        With 合約清單_dgv
            .DataSource = Nothing
            ds7.Clear()
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            .ColumnHeadersHeight = 40
            .AllowUserToAddRows = False
        End With

        ' Only the exact text 繁體中文 selects the Chinese project-name column. Any other language
        ' setting selects the English one.
        If Module1.系統語言 = "繁體中文" Then
            SQL2 = "工程名稱_中"
        Else
            SQL2 = "工程名稱_英"
        End If

        SQL_業務系統管理.SQL_合約清單查詢()
        da.Fill(ds7)
        圖片清單綁定(合約清單_dgv, ds7.Tables(0))
        conn.Close()

        合約清單_dgv.Columns("驗收完成日期").Visible = False
        合約清單_dgv.Columns("保固期限").Visible = False

        ' Every cell here is read through Value.ToString. A DBNull value becomes an empty string
        ' and takes the blank branches, but a cell whose value is Nothing would throw.
        For i = 0 To 合約清單_dgv.Rows.Count - 1  '計算保固期

            ' Warranty text: a row with no project value (the column named by 表頭(152)) gets
            ' 對話框(0). A project with no acceptance date gets 對話框(1). A project with an acceptance
            ' date and a warranty period gets a computed expiry. An empty 保固期限 leaves the queried
            ' value in place.
            If Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString = "" Then
                Me.合約清單_dgv.Rows(i).Cells(表頭(116)).Value = 對話框(0)
            Else
                If Me.合約清單_dgv.Rows(i).Cells("驗收完成日期").Value.ToString = "" Then

                    Me.合約清單_dgv.Rows(i).Cells(表頭(116)).Value = 對話框(1)

                ElseIf Me.合約清單_dgv.Rows(i).Cells("保固期限").Value.ToString <> "" Then
                    ' DTP1 sits on the hidden Panel1 and serves only as a date holder here. The
                    ' expiry is the acceptance date plus 保固期限 months. With 12 the date moves on
                    ' one year, and a day past the end of the target month falls back to that
                    ' month's last day. A row with an empty 保固期限 skips this step.
                    DTP1.Value = CDate(Me.合約清單_dgv.Rows(i).Cells("驗收完成日期").Value.ToString)
                    ' The month count is text that is converted to Integer for AddMonths, so a
                    ' non-numeric 保固期限 throws. The result is stored as yyyy/MM/dd text. Example:
                    ' 保固期限 24 moves the acceptance date on two years and keeps its day.
                    Me.合約清單_dgv.Rows(i).Cells(表頭(116)).Value = Format(DTP1.Value.AddMonths(Me.合約清單_dgv.Rows(i).Cells("保固期限").Value.ToString), "yyyy/MM/dd")
                End If
            End If

            ' A row without a contract number takes AB2 as its number and copies B1, B2 and B3
            ' into 甲方, 日期 and 序號. The 日期 filled here is also what the list is sorted on later.
            If Me.合約清單_dgv.Rows(i).Cells(表頭(134)).Value.ToString = "" Then
                Me.合約清單_dgv.Rows(i).Cells(表頭(134)).Value = Me.合約清單_dgv.Rows(i).Cells("AB2").Value.ToString
                Me.合約清單_dgv.Rows(i).Cells("甲方").Value = Me.合約清單_dgv.Rows(i).Cells("B1").Value.ToString
                Me.合約清單_dgv.Rows(i).Cells("日期").Value = Me.合約清單_dgv.Rows(i).Cells("B2").Value.ToString
                Me.合約清單_dgv.Rows(i).Cells("序號").Value = Me.合約清單_dgv.Rows(i).Cells("B3").Value.ToString
            End If

            ' 乙方 depends only on the first two characters of the contract number as set above. A
            ' number starting with HX gives HX; anything else, including an empty number, gives
            ' PGS.
            If Strings.Left(合約清單_dgv.Rows(i).Cells(表頭(134)).Value.ToString, 2) = "HX" Then
                Me.合約清單_dgv.Rows(i).Cells("乙方").Value = "HX"
            Else
                Me.合約清單_dgv.Rows(i).Cells("乙方").Value = "PGS"
            End If

            ' Blank ratios and amounts become the text 0.0000 because every stage rule below
            ' compares against that exact string. Any other spelling of zero, such as 0 or 0.00,
            ' counts as non-zero in those rules.
            If Me.合約清單_dgv.Rows(i).Cells("第一期比例").Value.ToString = "" Then
                Me.合約清單_dgv.Rows(i).Cells("第一期比例").Value = "0.0000"
            End If

            If 合約清單_dgv.Rows(i).Cells("第二期比例").Value.ToString = "" Then
                Me.合約清單_dgv.Rows(i).Cells("第二期比例").Value = "0.0000"
            End If

            If 合約清單_dgv.Rows(i).Cells("第三期比例").Value.ToString = "" Then
                Me.合約清單_dgv.Rows(i).Cells("第三期比例").Value = "0.0000"
            End If

            If Me.合約清單_dgv.Rows(i).Cells("第四期比例").Value.ToString = "" Then
                Me.合約清單_dgv.Rows(i).Cells("第四期比例").Value = "0.0000"
            End If

            If 合約清單_dgv.Rows(i).Cells("第五期比例").Value.ToString = "" Then
                Me.合約清單_dgv.Rows(i).Cells("第五期比例").Value = "0.0000"
            End If

            If Me.合約清單_dgv.Rows(i).Cells("預付款").Value.ToString = "" Then
                Me.合約清單_dgv.Rows(i).Cells("預付款").Value = "0.0000"
            End If

            If 合約清單_dgv.Rows(i).Cells("到貨款").Value.ToString = "" Then
                Me.合約清單_dgv.Rows(i).Cells("到貨款").Value = "0.0000"
            End If

            If Me.合約清單_dgv.Rows(i).Cells("施工款").Value.ToString = "" Then
                Me.合約清單_dgv.Rows(i).Cells("施工款").Value = "0.0000"
            End If

            If 合約清單_dgv.Rows(i).Cells("驗收款").Value.ToString = "" Then
                Me.合約清單_dgv.Rows(i).Cells("驗收款").Value = "0.0000"
            End If

            If Me.合約清單_dgv.Rows(i).Cells("保留款").Value.ToString = "" Then
                Me.合約清單_dgv.Rows(i).Cells("保留款").Value = "0.0000"
            End If

            ' SOP1 and SOP2 depend on the 報價 cell and the project cell. The four branches cover
            ' every mix of empty and non-empty, so exactly one runs. Only the first branch, with
            ' both cells empty, sets all eight pictures to _1_124; the other branches leave SOP3
            ' to SOP8 to the rules that follow.
            If Me.合約清單_dgv.Rows(i).Cells("報價").Value.ToString = "" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString = "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP1/報價").Value = My.Resources._1_124
                Me.合約清單_dgv.Rows(i).Cells("SOP2/立約").Value = My.Resources._1_124
                Me.合約清單_dgv.Rows(i).Cells("SOP3/收訂").Value = My.Resources._1_124
                Me.合約清單_dgv.Rows(i).Cells("SOP4/到料").Value = My.Resources._1_124
                Me.合約清單_dgv.Rows(i).Cells("SOP5/施工").Value = My.Resources._1_124
                Me.合約清單_dgv.Rows(i).Cells("SOP6/驗收").Value = My.Resources._1_124
                Me.合約清單_dgv.Rows(i).Cells("SOP7/保固").Value = My.Resources._1_124
                Me.合約清單_dgv.Rows(i).Cells("SOP8/結案").Value = My.Resources._1_124
            ElseIf Me.合約清單_dgv.Rows(i).Cells("報價").Value.ToString <> "" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString = "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP1/報價").Value = My.Resources._1_123
                Me.合約清單_dgv.Rows(i).Cells("SOP2/立約").Value = My.Resources._1_125
            ElseIf Me.合約清單_dgv.Rows(i).Cells("報價").Value.ToString = "" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP1/報價").Value = My.Resources._1_125
                Me.合約清單_dgv.Rows(i).Cells("SOP2/立約").Value = My.Resources._1_123
            ElseIf Me.合約清單_dgv.Rows(i).Cells("報價").Value.ToString <> "" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP1/報價").Value = My.Resources._1_123
                Me.合約清單_dgv.Rows(i).Cells("SOP2/立約").Value = My.Resources._1_123
            End If

            ' Stages 3 to 7 share one pattern that pairs a period ratio with an amount. With a
            ' project present: ratio and amount both non-zero give _1_125, a non-zero ratio with a
            ' zero amount gives _1_123, and both zero give _1_124. A zero ratio with a non-zero
            ' amount gives _1_122 even without a project. Example: 第一期比例 0.3000, 預付款 0.0000 and a
            ' project give _1_123.
            If Me.合約清單_dgv.Rows(i).Cells("第一期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(i).Cells("預付款").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP3/收訂").Value = My.Resources._1_125
            ElseIf Me.合約清單_dgv.Rows(i).Cells("第一期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(i).Cells("預付款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP3/收訂").Value = My.Resources._1_123
            ElseIf Me.合約清單_dgv.Rows(i).Cells("第一期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells("預付款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP3/收訂").Value = My.Resources._1_124
            ElseIf Me.合約清單_dgv.Rows(i).Cells("第一期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells("預付款").Value.ToString <> "0.0000" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP3/收訂").Value = My.Resources._1_122
            End If

            ' SOP4 pairs 第二期比例 with 到貨款 under the same rules.
            If Me.合約清單_dgv.Rows(i).Cells("第二期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(i).Cells("到貨款").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP4/到料").Value = My.Resources._1_125
            ElseIf Me.合約清單_dgv.Rows(i).Cells("第二期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(i).Cells("到貨款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP4/到料").Value = My.Resources._1_123
            ElseIf Me.合約清單_dgv.Rows(i).Cells("第二期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells("到貨款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP4/到料").Value = My.Resources._1_124
            ElseIf Me.合約清單_dgv.Rows(i).Cells("第二期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells("到貨款").Value.ToString <> "0.0000" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP4/到料").Value = My.Resources._1_122
            End If

            ' SOP5 pairs 第三期比例 with 施工款 under the same rules.
            If Me.合約清單_dgv.Rows(i).Cells("第三期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(i).Cells("施工款").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP5/施工").Value = My.Resources._1_125
            ElseIf Me.合約清單_dgv.Rows(i).Cells("第三期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(i).Cells("施工款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP5/施工").Value = My.Resources._1_123
            ElseIf Me.合約清單_dgv.Rows(i).Cells("第三期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells("施工款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP5/施工").Value = My.Resources._1_124
            ElseIf Me.合約清單_dgv.Rows(i).Cells("第三期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells("施工款").Value.ToString <> "0.0000" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP5/施工").Value = My.Resources._1_122
            End If

            ' SOP6 pairs 第四期比例 with 驗收款 under the same rules.
            If Me.合約清單_dgv.Rows(i).Cells("第四期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(i).Cells("驗收款").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP6/驗收").Value = My.Resources._1_125
            ElseIf Me.合約清單_dgv.Rows(i).Cells("第四期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(i).Cells("驗收款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP6/驗收").Value = My.Resources._1_123
            ElseIf Me.合約清單_dgv.Rows(i).Cells("第四期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells("驗收款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP6/驗收").Value = My.Resources._1_124
            ElseIf Me.合約清單_dgv.Rows(i).Cells("第四期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells("驗收款").Value.ToString <> "0.0000" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP6/驗收").Value = My.Resources._1_122
            End If

            ' SOP7 pairs 第五期比例 with 保留款 under the same rules.
            If Me.合約清單_dgv.Rows(i).Cells("第五期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(i).Cells("保留款").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP7/保固").Value = My.Resources._1_125
            ElseIf Me.合約清單_dgv.Rows(i).Cells("第五期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(i).Cells("保留款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP7/保固").Value = My.Resources._1_123
            ElseIf Me.合約清單_dgv.Rows(i).Cells("第五期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells("保留款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP7/保固").Value = My.Resources._1_124
            ElseIf Me.合約清單_dgv.Rows(i).Cells("第五期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells("保留款").Value.ToString <> "0.0000" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP7/保固").Value = My.Resources._1_122
            End If

            ' SOP8 checks only the five amounts and the project. All five at 0.0000 with a project
            ' give _1_123, and any non-zero amount with a project gives _1_125. A row without a
            ' project always ends at _1_124.
            If Me.合約清單_dgv.Rows(i).Cells("預付款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells("到貨款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells("施工款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells("驗收款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells("保留款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP8/結案").Value = My.Resources._1_123
            ElseIf (Me.合約清單_dgv.Rows(i).Cells("預付款").Value.ToString <> "0.0000" Or Me.合約清單_dgv.Rows(i).Cells("到貨款").Value.ToString <> "0.0000" Or Me.合約清單_dgv.Rows(i).Cells("施工款").Value.ToString <> "0.0000" Or Me.合約清單_dgv.Rows(i).Cells("驗收款").Value.ToString <> "0.0000" Or Me.合約清單_dgv.Rows(i).Cells("保留款").Value.ToString <> "0.0000") And Me.合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                Me.合約清單_dgv.Rows(i).Cells("SOP8/結案").Value = My.Resources._1_125
            Else
                Me.合約清單_dgv.Rows(i).Cells("SOP8/結案").Value = My.Resources._1_124
            End If
        Next

        ' Accepted first, as in 合約結案控制表: Mono's sorted view of modified rows maps some rows wrongly.
        ds7.Tables(0).AcceptChanges()
        合約清單_dgv.Sort(合約清單_dgv.Columns("日期"), ListSortDirection.Descending)

        ' Columns 3 to 21 are hidden by position, so this depends on the column order produced by
        ' the query and the binding helper. A result with fewer than 22 columns throws here.
        For i = 3 To 21
            Me.合約清單_dgv.Columns(i).Visible = False
        Next

        合約清單_dgv.Columns(0).FillWeight = 45
        合約清單_dgv.Columns(1).FillWeight = 165
        合約清單_dgv.Columns(2).FillWeight = 70
        合約清單_dgv.Columns("SOP1/報價").FillWeight = 20
        合約清單_dgv.Columns("SOP2/立約").FillWeight = 20
        合約清單_dgv.Columns("SOP3/收訂").FillWeight = 20
        合約清單_dgv.Columns("SOP4/到料").FillWeight = 20
        合約清單_dgv.Columns("SOP5/施工").FillWeight = 20
        合約清單_dgv.Columns("SOP6/驗收").FillWeight = 20
        合約清單_dgv.Columns("SOP7/保固").FillWeight = 20
        合約清單_dgv.Columns("SOP8/結案").FillWeight = 20
        合約清單_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

        ' Each lookup is converted to DataGridViewImageColumn, which throws if the named column is
        ' not an image column. Zoom then scales each picture to fit its cell while keeping its
        ' proportions.
        Dim img1 As DataGridViewImageColumn = 合約清單_dgv.Columns("SOP1/報價")

        Dim img2 As DataGridViewImageColumn = 合約清單_dgv.Columns("SOP2/立約")

        Dim img3 As DataGridViewImageColumn = 合約清單_dgv.Columns("SOP3/收訂")

        Dim img4 As DataGridViewImageColumn = 合約清單_dgv.Columns("SOP4/到料")

        Dim img5 As DataGridViewImageColumn = 合約清單_dgv.Columns("SOP5/施工")

        Dim img6 As DataGridViewImageColumn = 合約清單_dgv.Columns("SOP6/驗收")

        Dim img7 As DataGridViewImageColumn = 合約清單_dgv.Columns("SOP7/保固")

        Dim img8 As DataGridViewImageColumn = 合約清單_dgv.Columns("SOP8/結案")

        img1.ImageLayout = DataGridViewImageCellLayout.Zoom
        img2.ImageLayout = DataGridViewImageCellLayout.Zoom
        img3.ImageLayout = DataGridViewImageCellLayout.Zoom
        img4.ImageLayout = DataGridViewImageCellLayout.Zoom
        img5.ImageLayout = DataGridViewImageCellLayout.Zoom
        img6.ImageLayout = DataGridViewImageCellLayout.Zoom
        img7.ImageLayout = DataGridViewImageCellLayout.Zoom
        img8.ImageLayout = DataGridViewImageCellLayout.Zoom

    End Sub

    ''' <summary>
    ''' Fills the client drop-down with a blank first entry, then each name in 甲方1_dgv in order,
    ''' then each name from 甲方2_dgv not already in 甲方1_dgv. Repeats within a single grid are kept,
    ''' because only 甲方2 names are checked, and only against 甲方1. Example: grid 1 holding A, B and
    ''' grid 2 holding B, C give blank, A, B, C.
    ''' </summary>
    Private Sub 甲方_cb_下拉表單資料載入()

        Call Set_甲方1()
        Call Set_甲方2()
        甲方_cb.Items.Clear()
        甲方_cb.Items.Add("")

        ' ch16 is sized to hold every name from both client grids.
        Dim ch16(甲方1_dgv.Rows.Count + 甲方2_dgv.Rows.Count) As String, i, j, k, int6 As Integer, bool6, bool7, bool8 As Boolean

        ' i counts the names stored so far and ends as the number of entries to copy. With both
        ' grids empty it stays 0, and only the blank entry is added.
        i = 0
        For j = 0 To 甲方1_dgv.Rows.Count - 1
            ' Column 0 of each client grid supplies the name.
            ch16(i) = 甲方1_dgv.Rows(j).Cells(0).Value.ToString
            i = i + 1
        Next
        For j = 0 To 甲方2_dgv.Rows.Count - 1
            bool6 = True
            ' The scan of 甲方1_dgv runs once per 甲方2 row, so the cost grows with the product of the
            ' two row counts.
            For k = 0 To 甲方1_dgv.Rows.Count - 1
                If 甲方1_dgv.Rows(k).Cells(0).Value.ToString = 甲方2_dgv.Rows(j).Cells(0).Value.ToString Then
                    bool6 = False
                    Exit For
                End If
            Next k
            If bool6 = True Then
                ch16(i) = 甲方2_dgv.Rows(j).Cells(0).Value.ToString
                i = i + 1
            End If
        Next j

        ' Only the first i slots are copied. The spare slot at the end of ch16, and any slots left
        ' empty by skipped duplicates, are never read.
        For int6 = 0 To i - 1
            甲方_cb.Items.Add(ch16(int6))
        Next int6

    End Sub

    ''' <summary>
    ''' Reloads the language table into 語言_dgv. ds8 outlives each call, so it is cleared before
    ''' Fill; without that, each reload would append another copy of the rows.
    ''' </summary>
    Private Sub Set_語言()

        With 語言_dgv
            .DataSource = Nothing
            ds8.Clear()
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            .ColumnHeadersHeight = 25
            .AllowUserToAddRows = False
        End With

        SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds8)
        語言_dgv.DataSource = ds8.Tables(0)
        conn.Close()

    End Sub

    ''' <summary>
    ''' Matches each language row's 控件 key to the form caption, a label, one of three header names
    ''' in 表頭, or one of the two 對話框 texts. This must run before Set_清單, because the headers at 134,
    ''' 152 and 116 name the grid columns that Set_清單 reads and writes. A key that never appears
    ''' keeps its earlier value, and for a key listed twice the last row wins.
    ''' </summary>
    Private Sub 語言轉換讀取()

        Set_語言()
        conn.Close()
        ' The grid indexer takes the column name first and the row index second.
        For k = 0 To 語言_dgv.Rows.Count - 1
            If 語言_dgv("控件", k).Value.ToString = "合約執行進度" Then
                Me.Text = 語言_dgv("內容", k).Value.ToString
            End If
            If 語言_dgv("控件", k).Value.ToString = "甲方_lb" Then
                甲方_lb.Text = 語言_dgv("內容", k).Value.ToString
            End If
            If 語言_dgv("控件", k).Value.ToString = "合約號_lb" Then
                合約號_lb.Text = 語言_dgv("內容", k).Value.ToString
            End If
            If 語言_dgv("控件", k).Value.ToString = "dgv_合約號" Then
                表頭(134) = 語言_dgv("內容", k).Value.ToString
            End If
            If 語言_dgv("控件", k).Value.ToString = "dgv_工程" Then
                表頭(152) = 語言_dgv("內容", k).Value.ToString
            End If
            If 語言_dgv("控件", k).Value.ToString = "dgv_保固到期" Then
                表頭(116) = 語言_dgv("內容", k).Value.ToString
            End If
            If 語言_dgv("控件", k).Value.ToString = "對話框1" Then
                對話框(0) = 語言_dgv("內容", k).Value.ToString
            End If
            If 語言_dgv("控件", k).Value.ToString = "對話框2" Then
                對話框(1) = 語言_dgv("內容", k).Value.ToString
            End If
        Next

    End Sub

    ''' <summary>
    ''' Attaches the form to the main window and sets the shared flags. It then loads the language
    ''' texts and starts every SOP picture box at _1_124 with zoom scaling. The grids are filled
    ''' later, in the Shown handler.
    ''' </summary>
    Private Sub 合約執行進度_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        MdiParent = TORRIDOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        AutoScroll = True
        H(101) = True
        介面 = "H101"

        語言轉換讀取()

        SOP1_P.Image = My.Resources._1_124
        SOP2_P.Image = My.Resources._1_124
        SOP3_P.Image = My.Resources._1_124
        SOP4_P.Image = My.Resources._1_124
        SOP5_P.Image = My.Resources._1_124
        SOP6_P.Image = My.Resources._1_124
        SOP7_P.Image = My.Resources._1_124
        SOP8_P.Image = My.Resources._1_124
        SOP1_P.SizeMode = PictureBoxSizeMode.Zoom             '圖形自動縮放
        SOP2_P.SizeMode = PictureBoxSizeMode.Zoom             '圖形自動縮放
        SOP3_P.SizeMode = PictureBoxSizeMode.Zoom             '圖形自動縮放
        SOP4_P.SizeMode = PictureBoxSizeMode.Zoom             '圖形自動縮放
        SOP5_P.SizeMode = PictureBoxSizeMode.Zoom             '圖形自動縮放
        SOP6_P.SizeMode = PictureBoxSizeMode.Zoom             '圖形自動縮放
        SOP7_P.SizeMode = PictureBoxSizeMode.Zoom             '圖形自動縮放
        SOP8_P.SizeMode = PictureBoxSizeMode.Zoom             '圖形自動縮放


    End Sub

    ''' <summary>
    ''' Builds the drop-down first, then loads the list with PA emptied, so the first list does not
    ''' reuse an earlier value of PA.
    ''' </summary>
    Private Sub 合約執行進度_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        Call 甲方_cb_下拉表單資料載入()
        PA = ""
        Call Set_清單()

    End Sub

    ''' <summary>
    ''' Clears the H(101) flag that the Load handler set.
    ''' </summary>
    Private Sub 合約執行進度_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed

        H(101) = False

    End Sub

    ''' <summary>
    ''' Rereads the language texts and then rebuilds the list, so the new header names and the
    ''' project-name column for the current language take effect. 介面 is set again, as in Load.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click

        介面 = "H101"
        語言轉換讀取()
        Call Set_清單()

    End Sub

    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove

        ' Any mouse movement resets timeNow and restarts Timer1 on the main form. Turning the
        ' timer off and on again starts its interval from zero.
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' KeyPreview is on, so key presses in child controls reach this handler too. MouseMove, by
    ''' contrast, fires only over the form's own surface.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress

        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Stores the clicked row's values for the edit button and shows its stage pictures in SOP1_P
    ''' to SOP8_P.
    ''' </summary>
    Private Sub 合約清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約清單_dgv.CellClick

        ' Clicks on the header row have row index -1 and are ignored.
        If e.RowIndex = -1 Then Exit Sub

        Me.合約號_tb.Text = 合約清單_dgv.Rows(e.RowIndex).Cells(0).Value.ToString
        PA18 = 合約清單_dgv.Rows(e.RowIndex).Cells(0).Value.ToString
        ' Columns 14 to 16 are read by position. Each falls back to the column four places further
        ' on (18 to 20) when empty, so both sets of positions depend on the query's column order.
        If 合約清單_dgv.Rows(e.RowIndex).Cells(14).Value.ToString = "" Then
            PA19 = 合約清單_dgv.Rows(e.RowIndex).Cells(18).Value.ToString

        Else
            PA19 = 合約清單_dgv.Rows(e.RowIndex).Cells(14).Value.ToString
        End If

        If 合約清單_dgv.Rows(e.RowIndex).Cells(15).Value.ToString = "" Then
            PA20 = 合約清單_dgv.Rows(e.RowIndex).Cells(19).Value.ToString
        Else
            PA20 = 合約清單_dgv.Rows(e.RowIndex).Cells(15).Value.ToString
        End If

        If 合約清單_dgv.Rows(e.RowIndex).Cells(16).Value.ToString = "" Then
            PA21 = 合約清單_dgv.Rows(e.RowIndex).Cells(20).Value.ToString
        Else
            PA21 = 合約清單_dgv.Rows(e.RowIndex).Cells(16).Value.ToString
        End If

        ' The same rules as in Set_清單 decide the header pictures, so keep both in step. Whenever
        ' no branch matches, the picture keeps the image from the previously clicked row.
        If Me.合約清單_dgv.Rows(e.RowIndex).Cells("報價").Value.ToString = "" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString = "" Then
            SOP1_P.Image = My.Resources._1_124
            SOP2_P.Image = My.Resources._1_124
            SOP3_P.Image = My.Resources._1_124
            SOP4_P.Image = My.Resources._1_124
            SOP5_P.Image = My.Resources._1_124
            SOP6_P.Image = My.Resources._1_124
            SOP7_P.Image = My.Resources._1_124
            SOP8_P.Image = My.Resources._1_124
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("報價").Value.ToString <> "" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString = "" Then
            SOP1_P.Image = My.Resources._1_123
            SOP2_P.Image = My.Resources._1_125
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("報價").Value.ToString = "" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP1_P.Image = My.Resources._1_125
            SOP2_P.Image = My.Resources._1_123
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("報價").Value.ToString <> "" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP1_P.Image = My.Resources._1_123
            SOP2_P.Image = My.Resources._1_123
        End If

        If Me.合約清單_dgv.Rows(e.RowIndex).Cells("第一期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("預付款").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP3_P.Image = My.Resources._1_125
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("第一期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("預付款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP3_P.Image = My.Resources._1_123
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("第一期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("預付款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP3_P.Image = My.Resources._1_124
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("第一期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("預付款").Value.ToString <> "0.0000" Then
            SOP3_P.Image = My.Resources._1_122
        End If

        If Me.合約清單_dgv.Rows(e.RowIndex).Cells("第二期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("到貨款").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP4_P.Image = My.Resources._1_125
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("第二期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("到貨款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP4_P.Image = My.Resources._1_123
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("第二期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("到貨款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP4_P.Image = My.Resources._1_124
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("第二期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("到貨款").Value.ToString <> "0.0000" Then
            SOP4_P.Image = My.Resources._1_122
        End If

        If Me.合約清單_dgv.Rows(e.RowIndex).Cells("第三期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("施工款").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP5_P.Image = My.Resources._1_125
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("第三期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("施工款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP5_P.Image = My.Resources._1_123
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("第三期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("施工款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP5_P.Image = My.Resources._1_124
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("第三期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("施工款").Value.ToString <> "0.0000" Then
            SOP5_P.Image = My.Resources._1_122
        End If

        If Me.合約清單_dgv.Rows(e.RowIndex).Cells("第四期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("驗收款").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP6_P.Image = My.Resources._1_125
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("第四期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("驗收款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP6_P.Image = My.Resources._1_123
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("第四期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("驗收款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP6_P.Image = My.Resources._1_124
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("第四期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("驗收款").Value.ToString <> "0.0000" Then
            SOP6_P.Image = My.Resources._1_122
        End If

        If Me.合約清單_dgv.Rows(e.RowIndex).Cells("第五期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("保留款").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP7_P.Image = My.Resources._1_125
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("第五期比例").Value.ToString <> "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("保留款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP7_P.Image = My.Resources._1_123
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("第五期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("保留款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP7_P.Image = My.Resources._1_124
        ElseIf Me.合約清單_dgv.Rows(e.RowIndex).Cells("第五期比例").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("保留款").Value.ToString <> "0.0000" Then
            SOP7_P.Image = My.Resources._1_122
        End If

        If Me.合約清單_dgv.Rows(e.RowIndex).Cells("預付款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("到貨款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("施工款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("驗收款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells("保留款").Value.ToString = "0.0000" And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP8_P.Image = My.Resources._1_123
        ElseIf (Me.合約清單_dgv.Rows(e.RowIndex).Cells("預付款").Value.ToString <> "0.0000" Or Me.合約清單_dgv.Rows(e.RowIndex).Cells("到貨款").Value.ToString <> "0.0000" Or Me.合約清單_dgv.Rows(e.RowIndex).Cells("施工款").Value.ToString <> "0.0000" Or Me.合約清單_dgv.Rows(e.RowIndex).Cells("驗收款").Value.ToString <> "0.0000" Or Me.合約清單_dgv.Rows(e.RowIndex).Cells("保留款").Value.ToString <> "0.0000") And Me.合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP8_P.Image = My.Resources._1_125
        Else
            SOP8_P.Image = My.Resources._1_124
        End If

    End Sub

    ''' <summary>
    ''' Passes the chosen client's text to Set_清單 through PA, then empties PA so later reloads do
    ''' not reuse it. Choosing the blank first entry passes an empty text.
    ''' </summary>
    Private Sub 甲方_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 甲方_cb.SelectedIndexChanged

        PA = 甲方_cb.Text
        Call Set_清單()
        PA = ""

    End Sub

    ''' <summary>
    ''' Only users with 登入人級別 of 3 or lower may edit. PA18 is set only by a row click, so without
    ''' one the no-data message appears. After the modal 合約編號修改器 closes, PA18 to PA21 are cleared
    ''' and the list is reloaded, so the next edit needs a fresh row click.
    ''' </summary>
    Private Sub 修改合約編號_bt_Click(sender As Object, e As EventArgs) Handles 修改合約編號_bt.Click

        If 登入人級別 > 3 Then

            If Module1.系統語言 = "繁體中文" Then
                MsgBox("權限不足!!")
            Else
                MsgBox("Insufficient Permissions")
            End If

        Else

            If PA18 = "" Then
                If Module1.系統語言 = "繁體中文" Then
                    MsgBox("沒有資料")
                Else
                    MsgBox("No Date")
                End If
            Else
                合約編號修改器.ShowDialog()
                PA18 = ""
                PA19 = ""
                PA20 = ""
                PA21 = ""
                Call Set_清單()

            End If
        End If

    End Sub

End Class

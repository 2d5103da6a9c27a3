' Handlers for the material form: copying spec rows to new part numbers, creating a new coded
' material from an existing one with its image and spec rows, batch deleting, switching list
' spacing and toggling panels. The database helpers take their inputs from the shared PA to PA12
' fields and leave query results in the shared dr reader on the shared conn connection. The fields
' assigned just before each helper call therefore decide what it acts on, and conn is closed after
' each read. Several handlers set BL1 to True and PA1 to a group code only around a refresh call,
' then clear both.
Imports System.Timers 'Timer計時器命名空間
Imports System.Threading '執行緒命名空間
Imports System.Data.SqlClient '資料庫連線命名空間
Partial Public Class 物料資料庫
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies every ticked row of 物料明細2_dgv into the spec table under the part rule in 料號原則3_tb.
    ''' Each copy gets a new four-digit suffix, and the spec lists are reloaded at the end.
    ''' </summary>
    Private Sub 資料複製_bt_Click(sender As Object, e As EventArgs) Handles 資料複製_bt.Click
        ' Without a part rule nothing is copied; the handler stops before touching the PA fields
        ' or the database.
        If 料號原則3_tb.Text = "" Then
            MsgBox(對話框(9))
            Exit Sub
        End If

        ' PA, PA1 and PA4 carry the same part rule and PA3 the group code for the whole loop. Only
        ' PA2 and PA5 to PA12 change per row, so these are set once before the loop.
        PA = 料號原則3_tb.Text
        PA1 = 料號原則3_tb.Text
        PA3 = 群組碼5_tb.Text
        PA4 = 料號原則3_tb.Text
        Dim NA As Integer


        ' 資料數 is set and the progress routine is called for every row, ticked or not. With no rows
        ' the body never runs, and only the reload and the message follow.
        For K = 0 To 物料明細2_dgv.Rows.Count - 1
            資料數 = 物料明細2_dgv.Rows.Count
            MyMoule.進度條()
            ' Only rows whose column 15 cell is True are copied; under late binding a cell whose
            ' Value is Nothing compares as False and is skipped.
            If 物料明細2_dgv(15, K).Value = True Then
                ' The suffix query runs with the fixed PA, PA1, PA3 and PA4 values, and its row is
                ' read through dr below.
                SQL_物料規格表_後四碼()

                If dr.Read Then
                    ' The next suffix is the stored 後四碼 value plus one, zero-padded to four
                    ' characters: 6 becomes "0007", 41 becomes "0042", 998 becomes "0999", and
                    ' 9999 becomes the unpadded "10000". Text that does not start with a number
                    ' gives Val 0, hence "0001".
                    NA = Val(dr("後四碼")) + 1
                    If NA < 10 Then
                        原始料號1_tb.Text = "000" & NA
                    ElseIf NA > 9 And NA < 100 Then
                        原始料號1_tb.Text = "00" & NA
                    ElseIf NA > 99 And NA < 1000 Then
                        原始料號1_tb.Text = "0" & NA
                    ElseIf NA > 999 Then
                        原始料號1_tb.Text = NA
                    End If
                Else
                    原始料號1_tb.Text = "0001"
                End If
                ' The close sits outside the If, so conn is closed on both paths before the next
                ' helper call.
                conn.Close()


                ' The padded suffix is taken from the text box, so when the loop ends the box
                ' shows the last suffix generated.
                PA2 = 原始料號1_tb.Text
                ' Columns 4 to 11 map in order to PA5 to PA12; a cell whose Value is Nothing makes
                ' ToString throw here.
                PA5 = 物料明細2_dgv(4, K).Value.ToString
                PA6 = 物料明細2_dgv(5, K).Value.ToString
                PA7 = 物料明細2_dgv(6, K).Value.ToString
                PA8 = 物料明細2_dgv(7, K).Value.ToString
                PA9 = 物料明細2_dgv(8, K).Value.ToString
                PA10 = 物料明細2_dgv(9, K).Value.ToString
                PA11 = 物料明細2_dgv(10, K).Value.ToString
                PA12 = 物料明細2_dgv(11, K).Value.ToString
                ' The insert runs only when this lookup returns no row, so an entry the lookup
                ' already finds is not inserted again.
                SQL_物料規格表_料號查詢()
                If dr.Read Then
                    conn.Close()
                Else
                    SQL_物料規格表_新增()
                    conn.Close()
                End If


            End If
        Next

        ' The progress bar and 最終數 are cleared after the loop, before the reload.
        TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0

        ' PA2 now holds the part rule instead of the last suffix, and PA3 holds the header choice
        ' instead of the group code, as inputs for the two reload routines.
        PA2 = 料號原則3_tb.Text
        PA3 = 規格庫抬頭指定4_cb.Text
        讀取料號規格_01()
        讀取料號規格_03()

        MsgBox(對話框(0))


    End Sub

    ''' <summary>
    ''' After OK confirmation, deletes every ticked row of 物料明細3_dgv by its Nomor_Bagian value, then
    ''' reloads the spec lists.
    ''' </summary>
    Private Sub 批量刪除_bt_Click(sender As Object, e As EventArgs) Handles 批量刪除_bt.Click
        Dim RESULT As Integer

        If 料號原則3_tb.Text = "" Then
            MsgBox(對話框(20))
            Exit Sub
        End If

        ' On Cancel nothing is deleted, but conn is still closed, the lists are still reloaded and
        ' the same 對話框(0) message appears.
        RESULT = MsgBox(對話框(12), MsgBoxStyle.OkCancel)
        If RESULT = MsgBoxResult.Ok Then
            For K = 0 To 物料明細3_dgv.Rows.Count - 1
                ' Rows are addressed by column name here rather than by index. Each ticked row
                ' puts its part number in PA and runs one delete call.
                If 物料明細3_dgv("Pick", K).Value = True Then
                    PA = 物料明細3_dgv("Nomor_Bagian", K).Value.ToString
                    SQL_物料資料庫_物料資訊控制表刪除1()
                End If
            Next
            MsgBox(對話框(11))
        End If
        conn.Close()

        PA2 = 料號原則3_tb.Text
        PA3 = 規格庫抬頭指定4_cb.Text
        讀取料號規格_01()
        讀取料號規格_03()

        MsgBox(對話框(0))
    End Sub

    ''' <summary>
    ''' Creates a new coded material from the form fields and refuses a part rule that already
    ''' exists. It inserts the code record and its unit, copies the image under a new serial, and
    ''' inserts the control-table entry. Every row of 物料明細4_dgv is then copied as a spec row, and
    ''' the group view is refreshed.
    ''' </summary>
    Private Sub 資料複製1_bt_Click(sender As Object, e As EventArgs) Handles 資料複製1_bt.Click
        Dim SSTR As String
        Dim NA As Integer
        ' Both the part rule and the name are required; either one blank stops the handler before
        ' any database call.
        If 料號原則5_tb.Text = "" Or 物料品名2_tb.Text = "" Then
            MsgBox(對話框(1))
            Exit Sub
        End If
        PA = 料號原則5_tb.Text
        SQL_物料資料庫_物料編碼庫重複確認()
        ' A row from the duplicate check aborts with 對話框(13); conn and dr are closed on both
        ' paths, so neither stays open after the check.
        If dr.Read Then
            MsgBox(對話框(13))
            conn.Close()
            dr.Close()
            Exit Sub
        Else
            conn.Close()
            dr.Close()
        End If

        PA1 = 群組碼6_tb.Text
        PA2 = 料號原則5_tb.Text
        PA3 = 物料品名2_tb.Text
        SQL_物料資料庫_物料編碼庫新增()

        ' PA1 to PA3 are reassigned for the unit update: PA1 moves from group code to unit, PA2
        ' from part rule to group code, and PA3 from name to part rule.
        PA1 = 單位_tb.Text
        PA2 = 群組碼6_tb.Text
        PA3 = 料號原則5_tb.Text
        SQL_物料編碼庫_單位修改()

        ' SSTR keeps the old image number before the text box is overwritten below; it goes to
        ' PA4, so the copy receives both the old and the new number.
        SSTR = 圖檔編號1_tb.Text
        SQL_物料資料庫_物料圖片流水號最後一筆()
        If dr.Read Then
            ' The serial is the last eight characters of the stored 圖片流水號 read as a number, so
            ' "PG00000123" gives 123. Double.Parse throws if those characters are not numeric.
            ' With no row the count starts at 0.
            EDR = Double.Parse(Strings.Right(dr("圖片流水號").ToString(), 8))
        Else
            EDR = 0
        End If
        conn.Close()
        ' The incremented serial is padded to eight digits after the PG prefix: 124 gives
        ' "PG00000124" and 10000 gives "PG00010000". From 100000000 on the digits are not padded,
        ' and the code grows past ten characters.
        EDR += 1
        If EDR < 10 Then
            ESTR = "PG0000000" & EDR
        ElseIf EDR > 9 And EDR < 100 Then
            ESTR = "PG000000" & EDR
        ElseIf EDR > 99 And EDR < 1000 Then
            ESTR = "PG00000" & EDR
        ElseIf EDR > 999 And EDR < 10000 Then
            ESTR = "PG0000" & EDR
        ElseIf EDR > 9999 And EDR < 100000 Then
            ESTR = "PG000" & EDR
        ElseIf EDR > 99999 And EDR < 1000000 Then
            ESTR = "PG00" & EDR
        ElseIf EDR > 999999 And EDR < 10000000 Then
            ESTR = "PG0" & EDR
        ElseIf EDR > 9999999 Then
            ESTR = "PG" & EDR
        End If

        圖檔編號1_tb.Text = ESTR
        ' PA2 is set again because the unit update above left it holding the group code.
        PA4 = SSTR
        PA5 = 圖檔編號1_tb.Text
        PA2 = 料號原則5_tb.Text
        SQL_物料資料庫_複製圖檔()

        ' The shared setup routine runs between the image copy and the control-table insert; PA6
        ' to PA10 are assigned after it.
        SET_新增按鈕程式共用2()

        PA6 = 物料品名2_tb.Text
        PA7 = 群組碼6_tb.Text
        PA8 = 料號原則5_tb.Text
        PA9 = 規格庫編號5_cb.Text
        PA10 = 規格庫抬頭指定5_cb.Text

        SQL_物料資料庫_物料資訊控制表新增()

        SET_新增按鈕程式共用3()

        PA = 料號原則5_tb.Text
        PA1 = 料號原則5_tb.Text
        PA3 = 群組碼6_tb.Text
        PA4 = 料號原則5_tb.Text

        ' Unlike the first copy handler, no tick column is checked. Every row of 物料明細4_dgv is
        ' copied, each with its own next suffix from the query.
        For K = 0 To 物料明細4_dgv.Rows.Count - 1
            資料數 = 物料明細4_dgv.Rows.Count
            MyMoule.進度條()
            SQL_物料規格表_後四碼()

            If dr.Read Then
                NA = Val(dr("後四碼")) + 1
                If NA < 10 Then
                    原始料號2_tb.Text = "000" & NA
                ElseIf NA > 9 And NA < 100 Then
                    原始料號2_tb.Text = "00" & NA
                ElseIf NA > 99 And NA < 1000 Then
                    原始料號2_tb.Text = "0" & NA
                ElseIf NA > 999 Then
                    原始料號2_tb.Text = NA
                End If
            Else
                原始料號2_tb.Text = "0001"
            End If
            conn.Close()
            PA2 = 原始料號2_tb.Text
            PA5 = 物料明細4_dgv(4, K).Value.ToString
            PA6 = 物料明細4_dgv(5, K).Value.ToString
            PA7 = 物料明細4_dgv(6, K).Value.ToString
            PA8 = 物料明細4_dgv(7, K).Value.ToString
            PA9 = 物料明細4_dgv(8, K).Value.ToString
            PA10 = 物料明細4_dgv(9, K).Value.ToString
            PA11 = 物料明細4_dgv(10, K).Value.ToString
            PA12 = 物料明細4_dgv(11, K).Value.ToString
            SQL_物料規格表_料號查詢()
            If dr.Read Then
                conn.Close()
            Else
                SQL_物料規格表_新增()
                conn.Close()
            End If
        Next
        TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0
        MsgBox(對話框(0))
        ' conn and dr are closed again after the message. BL1 and PA1 then hold the new group code
        ' only for the duration of the 物料資訊控制表3 refresh.
        conn.Close()
        dr.Close()
        BL1 = True
        PA1 = 群組碼6_tb.Text
        物料資訊控制表3()
        PA1 = ""
        BL1 = False
    End Sub

    ''' <summary>
    ''' The three spacing boxes act as one exclusive choice. The handler is wired to Click, so
    ''' setting Checked here does not re-enter it, and Set_清單1 then runs with the new choice.
    ''' </summary>
    Private Sub 小間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距_ch.Click
        小間距_ch.Checked = True
        中間距_ch.Checked = False
        大間距_ch.Checked = False
        Set_清單1()
    End Sub

    Private Sub 中間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = True
        大間距_ch.Checked = False
        Set_清單1()
    End Sub

    Private Sub 大間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = False
        大間距_ch.Checked = True
        Set_清單1()
    End Sub

    ''' <summary>
    ''' The same exclusive choice for the first group view: BL1 and PA1 (set to 群組碼(0)) hold only
    ''' around the 物料資訊控制表 call. Sets 2 to 5 repeat this with 群組碼(1) to 群組碼(4) and 物料資訊控制表1 to
    ''' 物料資訊控制表4.
    ''' </summary>
    Private Sub 小間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距1_ch.Click
        小間距1_ch.Checked = True
        中間距1_ch.Checked = False
        大間距1_ch.Checked = False
        BL1 = True
        PA1 = 群組碼(0)
        物料資訊控制表()
        PA1 = ""
        BL1 = False
    End Sub

    Private Sub 中間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = True
        大間距1_ch.Checked = False
        BL1 = True
        PA1 = 群組碼(0)
        物料資訊控制表()
        PA1 = ""
        BL1 = False
    End Sub

    Private Sub 大間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = False
        大間距1_ch.Checked = True
        BL1 = True
        PA1 = 群組碼(0)
        物料資訊控制表()
        PA1 = ""
        BL1 = False
    End Sub

    Private Sub 小間距2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距2_ch.Click
        小間距2_ch.Checked = True
        中間距2_ch.Checked = False
        大間距2_ch.Checked = False
        BL1 = True
        PA1 = 群組碼(1)
        物料資訊控制表1()
        PA1 = ""
        BL1 = False
    End Sub

    Private Sub 中間距2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距2_ch.Click
        小間距2_ch.Checked = False
        中間距2_ch.Checked = True
        大間距2_ch.Checked = False
        BL1 = True
        PA1 = 群組碼(1)
        物料資訊控制表1()
        PA1 = ""
        BL1 = False
    End Sub

    Private Sub 大間距2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距2_ch.Click
        小間距2_ch.Checked = False
        中間距2_ch.Checked = False
        大間距2_ch.Checked = True
        BL1 = True
        PA1 = 群組碼(1)
        物料資訊控制表1()
        PA1 = ""
        BL1 = False
    End Sub

    Private Sub 小間距3_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距3_ch.Click
        小間距3_ch.Checked = True
        中間距3_ch.Checked = False
        大間距3_ch.Checked = False
        BL1 = True
        PA1 = 群組碼(2)
        物料資訊控制表2()
        PA1 = ""
        BL1 = False
    End Sub

    Private Sub 中間距3_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距3_ch.Click
        小間距3_ch.Checked = False
        中間距3_ch.Checked = True
        大間距3_ch.Checked = False
        BL1 = True
        PA1 = 群組碼(2)
        物料資訊控制表2()
        PA1 = ""
        BL1 = False
    End Sub

    Private Sub 大間距3_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距3_ch.Click
        小間距3_ch.Checked = False
        中間距3_ch.Checked = False
        大間距3_ch.Checked = True
        BL1 = True
        PA1 = 群組碼(2)
        物料資訊控制表2()
        PA1 = ""
        BL1 = False
    End Sub

    Private Sub 小間距4_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距4_ch.Click
        小間距4_ch.Checked = True
        中間距4_ch.Checked = False
        大間距4_ch.Checked = False
        BL1 = True
        PA1 = 群組碼(3)
        物料資訊控制表3()
        PA1 = ""
        BL1 = False
    End Sub

    Private Sub 中間距4_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距4_ch.Click
        小間距4_ch.Checked = False
        中間距4_ch.Checked = True
        大間距4_ch.Checked = False
        BL1 = True
        PA1 = 群組碼(3)
        物料資訊控制表3()
        PA1 = ""
        BL1 = False
    End Sub

    Private Sub 大間距4_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距4_ch.Click
        小間距4_ch.Checked = False
        中間距4_ch.Checked = False
        大間距4_ch.Checked = True
        BL1 = True
        PA1 = 群組碼(3)
        物料資訊控制表3()
        PA1 = ""
        BL1 = False
    End Sub

    Private Sub 小間距5_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距5_ch.Click
        小間距5_ch.Checked = True
        中間距5_ch.Checked = False
        大間距5_ch.Checked = False
        BL1 = True
        PA1 = 群組碼(4)
        物料資訊控制表4()
        PA1 = ""
        BL1 = False
    End Sub

    Private Sub 中間距5_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距5_ch.Click
        小間距5_ch.Checked = False
        中間距5_ch.Checked = True
        大間距5_ch.Checked = False
        BL1 = True
        PA1 = 群組碼(4)
        物料資訊控制表4()
        PA1 = ""
        BL1 = False
    End Sub

    Private Sub 大間距5_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距5_ch.Click
        小間距5_ch.Checked = False
        中間距5_ch.Checked = False
        大間距5_ch.Checked = True
        BL1 = True
        PA1 = 群組碼(4)
        物料資訊控制表4()
        PA1 = ""
        BL1 = False
    End Sub

    ''' <summary>
    ''' Columns 1 and 2 of 物料編碼_dgv are editable only while the batch box is checked.
    ''' </summary>
    Private Sub 批量選擇_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 批量選擇_ch.Click
        If 批量選擇_ch.Checked = False Then
            物料編碼_dgv.Columns(1).ReadOnly = True
            物料編碼_dgv.Columns(2).ReadOnly = True
        Else
            物料編碼_dgv.Columns(1).ReadOnly = False
            物料編碼_dgv.Columns(2).ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Runs the five comparison routines in order, 1 to 5.
    ''' </summary>
    Private Sub Reset_bt_Click(sender As Object, e As EventArgs) Handles Reset_bt.Click
        Set_比對1()
        Set_比對2()
        Set_比對3()
        Set_比對4()
        Set_比對5()
    End Sub

    ''' <summary>
    ''' Toggles 物料群組1_Panel; BringToFront on show keeps it above overlapping controls. Cancel_bt
    ''' toggles the same panel the same way.
    ''' </summary>
    Private Sub 修改群組_bt_Click(sender As Object, e As EventArgs) Handles 修改群組_bt.Click
        If 物料群組1_Panel.Visible = False Then
            物料群組1_Panel.Visible = True
            物料群組1_Panel.BringToFront()
        Else
            物料群組1_Panel.Visible = False
        End If
    End Sub

    Private Sub Cancel_bt_Click(sender As Object, e As EventArgs) Handles Cancel_bt.Click
        If 物料群組1_Panel.Visible = False Then
            物料群組1_Panel.Visible = True
            物料群組1_Panel.BringToFront()
        Else
            物料群組1_Panel.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the translation grid in the same toggle manner.
    ''' </summary>
    Private Sub 轉換_bt_Click(sender As Object, e As EventArgs) Handles 轉換_bt.Click
        If 物料品名_語轉_dgv.Visible = False Then
            物料品名_語轉_dgv.Visible = True
            物料品名_語轉_dgv.BringToFront()
        Else
            物料品名_語轉_dgv.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Column 16 is written only on rows where columns 17 to 23 are all True, so ticking S1 again
    ''' restores the rows it cleared. S2 to S5 write columns 17 to 20 the same way, each on rows
    ''' where the other seven of columns 16 to 23 are all True.
    ''' </summary>
    Private Sub S1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles S1_ch.CheckedChanged
        For K = 0 To 物料明細5_dgv.Rows.Count - 1
            ' None of S1 to S5 writes columns 21 to 23, so a row with any of them False is left
            ' untouched by all five boxes. If two of columns 16 to 20 are False in one row,
            ' neither can be restored this way: S1 needs 17 True and S2 needs 16 True.
            If 物料明細5_dgv(17, K).Value = True And 物料明細5_dgv(18, K).Value = True And 物料明細5_dgv(19, K).Value = True And 物料明細5_dgv(20, K).Value = True And 物料明細5_dgv(21, K).Value = True And 物料明細5_dgv(22, K).Value = True And 物料明細5_dgv(23, K).Value = True Then
                物料明細5_dgv(16, K).Value = S1_ch.Checked
            End If
        Next
    End Sub

    Private Sub S2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles S2_ch.CheckedChanged
        For K = 0 To 物料明細5_dgv.Rows.Count - 1
            If 物料明細5_dgv(16, K).Value = True And 物料明細5_dgv(18, K).Value = True And 物料明細5_dgv(19, K).Value = True And 物料明細5_dgv(20, K).Value = True And 物料明細5_dgv(21, K).Value = True And 物料明細5_dgv(22, K).Value = True And 物料明細5_dgv(23, K).Value = True Then
                物料明細5_dgv(17, K).Value = S2_ch.Checked
            End If
        Next
    End Sub

    Private Sub S3_ch_CheckedChanged(sender As Object, e As EventArgs) Handles S3_ch.CheckedChanged
        For K = 0 To 物料明細5_dgv.Rows.Count - 1
            If 物料明細5_dgv(16, K).Value = True And 物料明細5_dgv(17, K).Value = True And 物料明細5_dgv(19, K).Value = True And 物料明細5_dgv(20, K).Value = True And 物料明細5_dgv(21, K).Value = True And 物料明細5_dgv(22, K).Value = True And 物料明細5_dgv(23, K).Value = True Then
                物料明細5_dgv(18, K).Value = S3_ch.Checked
            End If
        Next
    End Sub

    Private Sub S4_ch_CheckedChanged(sender As Object, e As EventArgs) Handles S4_ch.CheckedChanged
        For K = 0 To 物料明細5_dgv.Rows.Count - 1
            If 物料明細5_dgv(16, K).Value = True And 物料明細5_dgv(17, K).Value = True And 物料明細5_dgv(18, K).Value = True And 物料明細5_dgv(20, K).Value = True And 物料明細5_dgv(21, K).Value = True And 物料明細5_dgv(22, K).Value = True And 物料明細5_dgv(23, K).Value = True Then
                物料明細5_dgv(19, K).Value = S4_ch.Checked
            End If
        Next
    End Sub

    Private Sub S5_ch_CheckedChanged(sender As Object, e As EventArgs) Handles S5_ch.CheckedChanged
        For K = 0 To 物料明細5_dgv.Rows.Count - 1
            If 物料明細5_dgv(16, K).Value = True And 物料明細5_dgv(17, K).Value = True And 物料明細5_dgv(18, K).Value = True And 物料明細5_dgv(19, K).Value = True And 物料明細5_dgv(21, K).Value = True And 物料明細5_dgv(22, K).Value = True And 物料明細5_dgv(23, K).Value = True Then
                物料明細5_dgv(20, K).Value = S5_ch.Checked
            End If
        Next
    End Sub

End Class

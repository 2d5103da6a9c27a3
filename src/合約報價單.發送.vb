' Event handlers for the contract quotation form. Sending copies the form's fields into shared PA
' and BL variables, calls 匯率(), then calls SQL_業務系統管理.SQL_合約修改1, and finally clicks the query
' button again. Clicking a picture passes a non-empty image to 圖片放大視窗 through 圖片傳遞 and shows it
' modally. The three spacing boxes work as one exclusive choice that rebuilds the list through
' Set_清單1. The wage, material and profit boxes reapply the column layout and formatting of
' 報價明細表_dgv. The revision button asks the user to confirm, then toggles a panel holding old and
' new contract-number fields.
Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    Private Sub 發送_bt_Click(sender As Object, e As EventArgs) Handles 發送_bt.Click
        ' An empty contract number stops the send before any shared field is touched. Any 系統語言
        ' value other than 繁體中文 gets the English message.
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("No option contract!!")

            End If
            Exit Sub
        End If
        ' Control values are copied into shared fields before the save call. PA36 is assigned
        ' twice, so the value left in it is the one from 客戶名稱_tb.
        PA37 = 合約種類_cb.Text
        PA36 = 合約種類_tb.Text
        PA = 合約編號_tb.Text
        PA36 = 客戶名稱_tb.Text
        PA35 = 負責人_A_cb.Text
        PA34 = 工程地點_tb.Text
        PA33 = 客戶地址_tb.Text
        PA32 = 工程名稱_中_tb.Text
        PA31 = 工程名稱_英_tb.Text
        PA30 = 選擇公司_cb.Text
        PA29 = 負責人_B_cb.Text
        PA28 = 我司地址_tb.Text
        PA27 = NUD3.Value
        PA26 = 工程款1_nud.Value
        PA25 = 工程款2_nud.Value
        PA24 = 工程款3_nud.Value
        PA23 = 工程款4_nud.Value
        PA22 = 工程款5_nud.Value
        PA21 = 工期_nud.Value
        PA20 = 逾期_bt.Text
        PA19 = 最高扣款_bt.Text
        PA18 = 逾期_英_bt.Text
        PA17 = 最高扣款_英_bt.Text
        PA16 = 減價_bt.Text
        PA15 = 廠區_中文_tb.Text
        PA14 = 頁數_bt.Text
        PA12 = 合約種類_cb.Text
        ' The date is stored as text with a four-digit year, then two-digit month and day,
        ' separated by slashes.
        PA13 = Format(立約日期_dtp.Value, "yyyy/MM/dd")
        PA44 = 合約編號2_tb.Text
        PA45 = 合約編號3_tb.Text
        PA46 = 合約編號1_tb.Text
        PA47 = 工程期_ch.Text
        ' BL1 is reset to False on every send. BL2 and BL3 follow the before-tax and after-tax
        ' rounding boxes.
        BL1 = False
        PA10 = 折讓比例_nud.Value
        PA9 = 歸零位數_nud.Value
        BL2 = 稅前歸零_ch.Checked
        BL3 = 稅後歸零_ch.Checked

        ' The first checked currency box in this order wins. If none is checked, PA11 keeps
        ' whatever value it already held.
        If 美金_ch.Checked Then
            PA11 = "美金"
        ElseIf 台幣_ch.Checked Then
            PA11 = "台幣"
        ElseIf 人民幣_ch.Checked Then
            PA11 = "人民幣"
        ElseIf 印尼盾_ch.Checked Then
            PA11 = "印尼盾"
        End If
        匯率()
        PA48 = 匯率1
        ' The save runs only after every shared field above has been set. The completion message
        ' and the refresh query follow it.
        Call SQL_業務系統管理.SQL_合約修改1()
        If 系統語言 = "繁體中文" Then
            MsgBox("報價編輯完成，請通知主管放行!!")
        Else
            MsgBox("The quotation editing is completed, please notify the supervisor to release!!")

        End If
        查詢_bt.PerformClick()
    End Sub

    Private Sub 物料圖_pb_Click(sender As Object, e As EventArgs) Handles 物料圖_pb.Click
        ' A click on an empty picture box does nothing, so the zoom window never opens without an
        ' image.
        If Not IsNothing(物料圖_pb.Image) Then
            圖片傳遞 = 物料圖_pb.Image
            圖片放大視窗.ShowDialog()
        End If
    End Sub

    Private Sub 物料圖1_pb_Click(sender As Object, e As EventArgs) Handles 物料圖1_pb.Click
        If Not IsNothing(物料圖1_pb.Image) Then
            圖片傳遞 = 物料圖1_pb.Image
            圖片放大視窗.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' This handler runs on Click. It forces the clicked box on and the other two off, so it acts
    ''' like a radio button even when an already-checked box is clicked again.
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
    ''' The checkbox's own state only decides which branch is taken.
    ''' </summary>
    Private Sub 工資_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 工資_ch.Click
        If 工資_ch.Checked Then
            工資_ch.Checked = True
        Else
            工資_ch.Checked = False
        End If
        ' Column 8's current visibility picks the routine, so the profit columns keep their
        ' present state while the wage choice is reapplied. Formatting runs last.
        If 報價明細表_dgv.Columns(8).Visible = False Then
            Set_報價明細表_dgv_利潤表關閉()
        Else
            Call Set_報價明細表_dgv_利潤表開啟()
        End If
        Call Set_合約報價明細表格式()
    End Sub

    ''' <summary>
    ''' Same pattern as the wage box: the layout routine follows column 8's visibility, then
    ''' formatting is reapplied.
    ''' </summary>
    Private Sub 材料_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 材料_ch.Click
        If 材料_ch.Checked Then
            材料_ch.Checked = True
        Else
            材料_ch.Checked = False
        End If
        If 報價明細表_dgv.Columns(8).Visible = False Then
            Set_報價明細表_dgv_利潤表關閉()
        Else
            Call Set_報價明細表_dgv_利潤表開啟()
        End If
        Call Set_合約報價明細表格式()
    End Sub

    ''' <summary>
    ''' For the profit box, the box's own state chooses between opening and closing the profit
    ''' columns.
    ''' </summary>
    Private Sub 利潤表_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 利潤表_ch.Click
        If 利潤表_ch.Checked Then
            利潤表_ch.Checked = True
            Call Set_報價明細表_dgv_利潤表開啟()
        Else
            利潤表_ch.Checked = False
            Call Set_報價明細表_dgv_利潤表關閉()
        End If
        Call Set_合約報價明細表格式()
    End Sub

    Private Sub 合約改版_bt_Click(sender As Object, e As EventArgs) Handles 合約改版_bt.Click
        Dim 訊息1, 訊息2, 訊息3, 訊息4, 訊息5 As String

        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇合約，才能進行改版複製!!")
            Else
                MsgBox("Please select the contract first before you can copy the revised version!!")

            End If
            Exit Sub
        End If
        ' The English text leaves 訊息5 empty, so that dialog ends with a blank line.
        If 系統語言 = "繁體中文" Then
            訊息1 = "合約報價單改版後將發生下列變化，確認下列問題!!"
            訊息2 = "1、系統將依照舊版合約報價內容複製出新的合約報價。"
            訊息3 = "舊版合約報價將停用關閉，不在後續功能中顯示。"
            訊息4 = "3、請購、採購、入庫、出庫、工程等系統中與原編號"
            訊息5 = "     相連的資料都將歸檔到新的合約編號中。"

        Else
            訊息1 = "The following changes will occur after the revision of the contract quotation, please confirm the following problems!!"
            訊息2 = "1. The system will copy the new contract quotation according to the content of the old contract quotation."
            訊息3 = "The old version of contract quotes will be disabled and will not be displayed in subsequent functions."
            訊息4 = "3. The data connected with the original number in the systems of requisition, procurement, storage, delivery, engineering and other systems will be archived in the new contract number."
            訊息5 = ""
        End If
        Dim dResult As MsgBoxResult
        dResult = MsgBox(訊息1 & vbNewLine & 訊息2 & vbNewLine _
                         & 訊息3 & vbNewLine & 訊息4 & vbNewLine _
                         & 訊息5, MsgBoxStyle.OkCancel)
        ' Cancel leaves everything unchanged.
        If dResult = MsgBoxResult.Ok Then
            ' With the panel hidden, Ok resets the three mode boxes. It copies each current
            ' contract-number part into both the old (_o) and new (_n) fields, leaves the third
            ' new part empty and disables the first two new fields. It then shows the panel at a
            ' fixed point and brings it to front. If the panel is already shown, Ok hides it.
            If 視窗4_pl.Visible = False Then
                新建_ch.Checked = False
                改版_ch.Checked = False
                轉移_ch.Checked = False
                合約編號_n_cb.Text = ""
                合約編號1_n_tb.Text = ""
                合約編號2_n_tb.Text = ""
                合約編號3_n_tb.Text = ""
                合約編號_n_cb.Enabled = False
                合約編號1_n_tb.Enabled = False
                合約編號2_n_tb.Enabled = False
                合約編號_o_cb.Text = 合約編號_cb.Text
                合約編號_n_cb.Text = 合約編號_cb.Text
                合約編號1_o_tb.Text = 合約編號1_tb.Text
                合約編號1_n_tb.Text = 合約編號1_tb.Text
                合約編號2_o_tb.Text = 合約編號2_tb.Text
                合約編號2_n_tb.Text = 合約編號2_tb.Text
                合約編號3_o_tb.Text = 合約編號3_tb.Text
                合約編號3_n_tb.Text = ""
                新建_ch.ForeColor = Color.Black
                改版_ch.ForeColor = Color.Black
                轉移_ch.ForeColor = Color.Black
                視窗4_pl.Location = New System.Drawing.Point(520, 200)
                視窗4_pl.Visible = True
                視窗4_pl.BringToFront()
            ElseIf 視窗4_pl.Visible = True Then
                視窗4_pl.Visible = False

            End If
        End If

    End Sub

End Class

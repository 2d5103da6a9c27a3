' Applies one language's texts to this form and fills the spec-header combo boxes from the
' database. 語言轉換讀取 walks the rows of the grid 語言_dgv, each a key in column "控件" and a text in
' column "內容", and copies the text into control captions, the 表頭 header array and the 對話框 message
' array. 規格庫抬頭指定_cb_下拉表單資料載入 runs a query helper, then reads the shared reader dr into six combo
' boxes. Both methods close the shared connection conn once they are done with it.
Imports System.Data.OleDb

Partial Public Class 物料資料庫
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every row of 語言_dgv is tested against every key literal below, with no early exit. A key
    ''' with no matching literal is ignored and leaves designer text in place. If the same key
    ''' appears in two rows, the later row's text wins because it is assigned last.
    ''' </summary>
    Private Sub 語言轉換讀取()
1: '設定語言
        Call Set_語言()
        ' The loop below reads only the grid 語言_dgv, not the connection, so the shared conn is
        ' closed as soon as Set_語言 returns.
        conn.Close()

2: For Row = 0 To 語言_dgv.Rows.Count - 1

            '主頁面

            If 語言_dgv.Item("控件", Row).Value.ToString = "物料資料庫" Then Me.Text = 語言_dgv.Item("內容", Row).Value.ToString
            ' Tab-page captions: each of these keys names exactly one tab page, so one row sets
            ' one caption.
            If 語言_dgv.Item("控件", Row).Value.ToString = "物料檔案說明_tp" Then 物料檔案說明_tp.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "物料群組_物料編碼_物料圖片_控制_tp" Then 物料群組_物料編碼_物料圖片_控制_tp.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "規格庫表頭_物料規格_資訊_控制_tp" Then 規格庫表頭_物料規格_資訊_控制_tp.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "物料規格批量複製_tp" Then 物料規格批量複製_tp.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "物料檔案快速拷貝_tp" Then 物料檔案快速拷貝_tp.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "報價用規格呈現控制_tp" Then 報價用規格呈現控制_tp.Text = 語言_dgv.Item("內容", Row).Value.ToString
            ' One key can set several controls. A single row with key "群組碼_lb" sets ten labels,
            ' 群組碼_lb and 群組碼1_lb through 群組碼9_lb, so all of them always show the same text.
            If 語言_dgv.Item("控件", Row).Value.ToString = "群組碼_lb" Then 群組碼_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "群組碼_lb" Then 群組碼1_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "群組碼_lb" Then 群組碼2_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "群組碼_lb" Then 群組碼3_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "群組碼_lb" Then 群組碼4_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "群組碼_lb" Then 群組碼5_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "群組碼_lb" Then 群組碼6_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "群組碼_lb" Then 群組碼7_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "群組碼_lb" Then 群組碼8_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "群組碼_lb" Then 群組碼9_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            ' Key "品名_lb" has no control of its own here; it fills 品名1_lb through 品名5_lb.
            If 語言_dgv.Item("控件", Row).Value.ToString = "品名_lb" Then 品名1_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "品名_lb" Then 品名2_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "品名_lb" Then 品名3_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "品名_lb" Then 品名4_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "品名_lb" Then 品名5_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            ' Key "物料原則2_lb" sets both 物料原則2_lb and 物料原則3_lb.
            If 語言_dgv.Item("控件", Row).Value.ToString = "物料原則2_lb" Then 物料原則2_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "物料原則2_lb" Then 物料原則3_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            ' Key "物料原則_tb" sets four labels, 物料原則_lb, 物料原則1_lb, 物料原則4_lb and 物料原則5_lb, even
            ' though the key ends in _tb. Adding a label to this group means adding another line
            ' with this same key.
            If 語言_dgv.Item("控件", Row).Value.ToString = "物料原則_tb" Then 物料原則_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "物料原則_tb" Then 物料原則1_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "物料原則_tb" Then 物料原則4_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "物料原則_tb" Then 物料原則5_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "檔案名稱_lb" Then 檔案名稱_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "伺服器FTP文件夾_lb" Then 伺服器FTP文件夾_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "修改清單資料後存檔_bt" Then 修改清單資料後存檔_bt.Text = 語言_dgv.Item("內容", Row).Value.ToString
            ' Key "規格庫編號_lb" fills the six numbered labels 規格庫編號1_lb to 規格庫編號6_lb. No control
            ' named 規格庫編號_lb is set from it.
            If 語言_dgv.Item("控件", Row).Value.ToString = "規格庫編號_lb" Then 規格庫編號1_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "規格庫編號_lb" Then 規格庫編號2_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "規格庫編號_lb" Then 規格庫編號3_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "規格庫編號_lb" Then 規格庫編號4_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "規格庫編號_lb" Then 規格庫編號5_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "規格庫編號_lb" Then 規格庫編號6_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            ' Key "規格庫抬頭指定_lb" works the same way, filling 規格庫抬頭指定1_lb to 規格庫抬頭指定6_lb. These
            ' labels sit beside the combo boxes filled by 規格庫抬頭指定_cb_下拉表單資料載入.
            If 語言_dgv.Item("控件", Row).Value.ToString = "規格庫抬頭指定_lb" Then 規格庫抬頭指定1_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "規格庫抬頭指定_lb" Then 規格庫抬頭指定2_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "規格庫抬頭指定_lb" Then 規格庫抬頭指定3_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "規格庫抬頭指定_lb" Then 規格庫抬頭指定4_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "規格庫抬頭指定_lb" Then 規格庫抬頭指定5_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "規格庫抬頭指定_lb" Then 規格庫抬頭指定6_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            ' Key "流水號_lb" sets both the unnumbered label and 流水號1_lb.
            If 語言_dgv.Item("控件", Row).Value.ToString = "流水號_lb" Then 流水號_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "流水號_lb" Then 流水號1_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            ' Key "資料複製_bt" captions two buttons, so both copy buttons always read alike.
            If 語言_dgv.Item("控件", Row).Value.ToString = "資料複製_bt" Then 資料複製_bt.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "資料複製_bt" Then 資料複製1_bt.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "規格_lb" Then 規格_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "修改料號權限_ch" Then 修改料號權限_ch.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "自動取得流水號_bt" Then 自動取得流水號_bt.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "料號修改_bt" Then 料號修改_bt.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "料號修改存檔_bt" Then 料號修改存檔_bt.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "改料號原則_ch" Then 改料號原則_ch.Text = 語言_dgv.Item("內容", Row).Value.ToString
            ' Key "全部選擇_bt" captions three buttons, the unnumbered one and copies 1 and 2. Key
            ' "全部取消_bt" below follows the same pattern.
            If 語言_dgv.Item("控件", Row).Value.ToString = "全部選擇_bt" Then 全部選擇_bt.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "全部選擇_bt" Then 全部選擇1_bt.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "全部選擇_bt" Then 全部選擇2_bt.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "全部取消_bt" Then 全部取消_bt.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "全部取消_bt" Then 全部取消1_bt.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "全部取消_bt" Then 全部取消2_bt.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "批量選擇_ch" Then 批量選擇_ch.Text = 語言_dgv.Item("內容", Row).Value.ToString


            ' From here on, each key sets one control of the same name, except key "圖檔編號_lb",
            ' which sets both 圖檔編號_lb and 圖檔編號1_lb.
            If 語言_dgv.Item("控件", Row).Value.ToString = "讀取無圖片資料_bt" Then 讀取無圖片資料_bt.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "說明1_ld" Then 說明1_ld.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "舊群組_lb" Then 舊群組_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "新群組_lb" Then 新群組_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "群組轉換_bt" Then 群組轉換_bt.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "PC_lb" Then PC_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "圖檔編號_lb" Then 圖檔編號_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "圖檔編號_lb" Then 圖檔編號1_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "說明2_lb" Then 說明2_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString


            ' Captions for the spec-header editing controls. Each key maps to one control of the
            ' same name.
            If 語言_dgv.Item("控件", Row).Value.ToString = "規格庫表頭_lb" Then 規格庫表頭_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "說明3_lb" Then 說明3_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "新的表頭_lb" Then 新的表頭_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "舊的表頭_lb" Then 舊的表頭_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            ' Key "物料規格表_lb" sets only the numbered label 物料規格表1_lb.
            If 語言_dgv.Item("控件", Row).Value.ToString = "物料規格表_lb" Then 物料規格表1_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            ' Key "物料資訊控制表_lb" fans out to five labels, the unnumbered one and copies 1 to 4.
            If 語言_dgv.Item("控件", Row).Value.ToString = "物料資訊控制表_lb" Then 物料資訊控制表_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "物料資訊控制表_lb" Then 物料資訊控制表1_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "物料資訊控制表_lb" Then 物料資訊控制表2_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "物料資訊控制表_lb" Then 物料資訊控制表3_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "物料資訊控制表_lb" Then 物料資訊控制表4_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString


            If 語言_dgv.Item("控件", Row).Value.ToString = "修改料號權限_ch" Then 修改料號權限_ch.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "修改料號權限_ch" Then 修改料號權限_ch.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "修改料號權限_ch" Then 修改料號權限_ch.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "修改料號權限_ch" Then 修改料號權限_ch.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "修改料號權限_ch" Then 修改料號權限_ch.Text = 語言_dgv.Item("內容", Row).Value.ToString
            ' Group-box captions. Each is matched by its own name.
            If 語言_dgv.Item("控件", Row).Value.ToString = "舊的資料_gb" Then 舊的資料_gb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "新的資料_gb" Then 新的資料_gb.Text = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "不變的資料_gb" Then 不變的資料_gb.Text = 語言_dgv.Item("內容", Row).Value.ToString


            If 語言_dgv.Item("控件", Row).Value.ToString = "單位_lb" Then 單位_lb.Text = 語言_dgv.Item("內容", Row).Value.ToString


            ' Grid column titles are not applied to a grid here. They are stored in the 表頭 array
            ' at fixed indices: 11, 16 and 62 to 67. Every other slot of 表頭 keeps whatever value
            ' it already held. Other code that builds grid headers from 表頭 must use these same
            ' indices.
            If 語言_dgv.Item("控件", Row).Value.ToString = "清單_dgv_項次" Then 表頭(11) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "清單_dgv_單位" Then 表頭(16) = 語言_dgv.Item("內容", Row).Value.ToString

            ' Indices 62 to 67 are a contiguous run, in key order 群組碼, 料號原則, 原則說明, 最低庫存, 最高庫存, 指定.
            If 語言_dgv.Item("控件", Row).Value.ToString = "清單_dgv_群組碼" Then 表頭(62) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "清單_dgv_料號原則" Then 表頭(63) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "清單_dgv_原則說明" Then 表頭(64) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "清單_dgv_最低庫存" Then 表頭(65) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "清單_dgv_最高庫存" Then 表頭(66) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "清單_dgv_指定" Then 表頭(67) = 語言_dgv.Item("內容", Row).Value.ToString

            ' Message texts go into 對話框 with a one-off shift: key "對話框N" lands at index N-1. For
            ' example, "對話框1" fills 對話框(0), and "對話框23" fills 對話框(22). The keys shown reach only
            ' index 22.
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框1" Then 對話框(0) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框2" Then 對話框(1) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框3" Then 對話框(2) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框4" Then 對話框(3) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框5" Then 對話框(4) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框6" Then 對話框(5) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框7" Then 對話框(6) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框8" Then 對話框(7) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框9" Then 對話框(8) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框10" Then 對話框(9) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框11" Then 對話框(10) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框12" Then 對話框(11) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框13" Then 對話框(12) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框14" Then 對話框(13) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框15" Then 對話框(14) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框16" Then 對話框(15) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框17" Then 對話框(16) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框18" Then 對話框(17) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框19" Then 對話框(18) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框20" Then 對話框(19) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框21" Then 對話框(20) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框22" Then 對話框(21) = 語言_dgv.Item("內容", Row).Value.ToString
            If 語言_dgv.Item("控件", Row).Value.ToString = "對話框23" Then 對話框(22) = 語言_dgv.Item("內容", Row).Value.ToString
            ' A button caption placed after the message block. Order does not matter here, because
            ' every test runs for every row.
            If 語言_dgv.Item("控件", Row).Value.ToString = "批量刪除_bt" Then 批量刪除_bt.Text = 語言_dgv.Item("內容", Row).Value.ToString

        Next

    End Sub

    ''' <summary>
    ''' Fills six combo boxes with the same list of allowed spec-header values, read from column
    ''' "規格庫抬頭指定" of the query result.
    ''' </summary>
    Private Sub 規格庫抬頭指定_cb_下拉表單資料載入()
        ' The helper leaves its result in the shared reader dr, which is read right after. The
        ' helper must run before the loop, and nothing else may reuse dr in between.
        SQL_倉儲系統管理.SQL_物料資訊控制表_規格庫抬頭指定()

        規格庫抬頭指定_cb.Items.Clear()
        規格庫抬頭指定1_cb.Items.Clear()
        規格庫抬頭指定2_cb.Items.Clear()
        規格庫抬頭指定3_cb.Items.Clear()
        規格庫抬頭指定4_cb.Items.Clear()
        規格庫抬頭指定5_cb.Items.Clear()
        ' Each row's value is added to all six boxes in the same pass, so the six lists stay in
        ' the same order. The boxes are cleared first, so calling this method again rebuilds the
        ' lists instead of appending duplicates. If the query returns no rows, all six boxes end
        ' up empty.
        While dr.Read = True

            規格庫抬頭指定_cb.Items.Add(dr.Item("規格庫抬頭指定"))
            規格庫抬頭指定2_cb.Items.Add(dr.Item("規格庫抬頭指定"))
            規格庫抬頭指定1_cb.Items.Add(dr.Item("規格庫抬頭指定"))
            規格庫抬頭指定3_cb.Items.Add(dr.Item("規格庫抬頭指定"))
            規格庫抬頭指定4_cb.Items.Add(dr.Item("規格庫抬頭指定"))
            規格庫抬頭指定5_cb.Items.Add(dr.Item("規格庫抬頭指定"))

        End While
        ' The connection is closed only after the reader has been read to the end, because an
        ' OleDb reader needs its connection open while rows are read.
        conn.Close()
    End Sub

End Class

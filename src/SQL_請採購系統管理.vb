Imports System.Data.SqlClient

''' <summary>
''' Builds the SQL text for the purchase-request, purchase-order, supplier, supplier-price and
''' goods-receipt screens and hands it on to be run. Nearly every routine follows one order: call
''' ConnOpen_ERP, assign the statement to the shared SQL1, then call CmdSet_For_DGV for grid queries
''' or CmdSet_For_dr for single reads and writes. Some routines first build a filter in SQL2 or an
''' optional image column in 低網. Inputs come through shared variables such as PA, PA1–PA20, NU1,
''' BL1, BL2, DTP and DTP2, or straight from form text boxes, so callers must set them before each
''' call. Status columns link the routines into one flow: empty approver fields, '0' flags and the
''' 作廢 prefix decide which list a document shows up in.
''' </summary>
Module SQL_請採購系統管理

    '字串常值中的單引號處理
    Private Function SQL引號(ByVal 文字 As String) As String
        ' Doubles each single quote so the text stays inside one N'...' literal; for example
        ' O'Neil becomes O''Neil. LIKE wildcards are left untouched, so %, _ and [ still act as
        ' patterns when the result follows LIKE.
        Return 文字.Replace("'", "''")
    End Function

    'LIKE 比對用：萬用字元視為一般字元並處理單引號
    Friend Function SQL比對(ByVal 文字 As String) As String
        ' Wraps [, % and _ in brackets so LIKE matches them literally, then doubles single quotes.
        ' The [ replacement must run first, because if it ran later it would also rewrite the
        ' brackets added for % and _. For example A_1%'B becomes A[_]1[%]''B, and [x becomes [[]x.
        Return 文字.Replace("[", "[[]").Replace("%", "[%]").Replace("_", "[_]").Replace("'", "''")
    End Function

#Region "請購單 ########################################################################################"
#Region "請購單申請  ##########################################"

#Region "列表"
    '建築物料請購單申請_已核准
    Friend Sub SQL_建築物料請購單申請_已核准()
        Call ConnOpen_ERP()
        ' Lists requests that have an approver and are not voided (the approver does not start
        ' with 作廢). It only shows applicants whose 職稱 matches a 職稱 the current user holds with 授權
        ' = 1 in the cross-department table, so a user with no such grant gets no rows. gUserName
        ' follows LIKE without escaping, so its text is read as a pattern. Dates are cut to their
        ' first 10 characters, and the highest request number comes first.
        SQL1 = "SELECT      請購單控制表.請購單號 AS [" & 表頭(18) & "], 請購單控制表.申請人 AS [" & 表頭(19) & "], 
                            LEFT(請購單控制表.申請日期, 10) AS [" & 表頭(20) & "], 請購單控制表.核准人 AS [" & 表頭(21) & "], 
                            LEFT(請購單控制表.核准日期, 10) AS [" & 表頭(22) & "], 請購單控制表.需求日期,
                            請購單控制表.合約號 AS [" & 表頭(134) & "], 備註, 乙方, 甲方, 立約日, 序號
                FROM        請購單控制表 INNER JOIN
                            我的資料庫.dbo.使用者權限管理表 ON 請購單控制表.申請人 = 我的資料庫.dbo.使用者權限管理表.姓名 INNER JOIN
                                (SELECT          姓名, 帳號, 職稱, 時效, 授權
                                  FROM           我的資料庫.dbo.系統跨部門權限表
                                  WHERE         (姓名 LIKE N'" & gUserName & "') AND (授權 = 1)) AS QQQ ON 
                            我的資料庫.dbo.使用者權限管理表.職稱 = QQQ.職稱
                WHERE      (請購單控制表.核准人 NOT LIKE N'作廢%') AND (請購單控制表.核准人 NOT LIKE N'')  ORDER BY 請購單控制表.請購單號 DESC"
        Call CmdSet_For_DGV()
    End Sub

    '建築物料請購單申請_請購單清單
    Friend Sub SQL_建築物料請購單申請_請購單清單()
        Call ConnOpen_ERP()
        ' 低網 adds the image column only when low-bandwidth mode is off. The 物料圖庫 join stays in
        ' both modes, so lines whose material has no image record are dropped either way.
        If 低網速模式 = False Then
            低網 = ", 物料圖庫.圖檔"
        Else
            低網 = ""
        End If

        ' Shows the lines of the request typed on the 請購單申請 form, and SQL比對 makes that number
        ' match literally. Every join except the warehouse one is INNER, so a line drops out if
        ' its material lacks a code, info, spec or 系統語言 translation row, or if its 規格庫編號 is NULL.
        ' Rows sort by the column aliased 表頭(11), which holds 項次.
        SQL1 = "SELECT      請購單明細表.請購單號, 請購單明細表.項次 AS [" & 表頭(11) & "], 物料編碼庫轉語言.品名 AS [" & 表頭(12) & "], 
                            物料規格表.A1 AS [" & 表頭(13) & "], 請購單明細表.備註 AS [" & 表頭(14) & "], 請購單明細表.數量 AS [" & 表頭(15) & "], 
                            物料編碼庫.單位 AS [" & 表頭(16) & "], 倉儲分區控制表.倉名 AS [" & 表頭(17) & "], 請購單明細表.群組碼, 請購單明細表.群組原則, 
                            請購單明細表.料號, 物料資訊控制表.規格庫抬頭指定, 物料資訊控制表.規格庫編號, 物料規格表.A2, 
                            物料規格表.A3, 物料規格表.A4, 物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8 " & 低網 & "
                 FROM       請購單明細表 INNER JOIN
                            物料編碼庫 ON 請購單明細表.群組碼 = 物料編碼庫.群組碼 AND 
                            請購單明細表.群組原則 = 物料編碼庫.料號原則 INNER JOIN
                            物料圖庫 ON 物料編碼庫.群組碼 = 物料圖庫.群組碼 AND 物料編碼庫.料號原則 = 物料圖庫.料號原則 INNER JOIN
                            物料資訊控制表 ON 物料編碼庫.料號原則 = 物料資訊控制表.料號原則 INNER JOIN
                            物料規格表 ON 請購單明細表.料號 = 物料規格表.料號 LEFT OUTER JOIN
                            倉儲分區控制表 ON 請購單明細表.用途 = 倉儲分區控制表.倉名編號 INNER JOIN
                            物料編碼庫轉語言 ON 物料編碼庫.料號原則 = 物料編碼庫轉語言.料號原則 AND 
                            物料編碼庫.群組碼 = 物料編碼庫轉語言.群組碼
                 WHERE  (請購單明細表.請購單號 LIKE N'" & SQL比對(請購單申請.請購單號_tb.Text) & "') AND (物料資訊控制表.規格庫編號 IS NOT NULL) AND (物料編碼庫轉語言.語言 LIKE N'" & 系統語言 & "')
                 ORDER BY   [" & 表頭(11) & "]"
        Call CmdSet_For_DGV()
    End Sub

    '請購單需求日其修改
    Friend Sub SQL_請購單需求日其修改()
        Call ConnOpen_ERP()
        ' Writes DTP as the 需求日期 of the request whose number matches PA1. PA1 is used as a LIKE
        ' pattern, so a % in it would update every request it matches.
        SQL1 = "UPDATE 請購單控制表 SET 需求日期 = '" & DTP & "' WHERE 請購單號 LIKE N'" & PA1 & "'"
        Call CmdSet_For_dr()
    End Sub

#End Region

#Region "增刪改"
    '建築物料請購單申請_增選取資料驗證
    Friend Sub SQL_建築物料請購單申請_增選取資料驗證()
        Call ConnOpen_ERP()
        ' Returns the newest line (highest 項次) of request PA1 that already uses 料號 PA2. An empty
        ' result means the material is not on the request yet.
        SQL1 = "SELECT TOP(1) 料號 FROM 請購單明細表 WHERE 請購單號 LIKE N'" & PA1 & "' AND 料號 LIKE N'" & PA2 & "' ORDER BY 項次 DESC"
        Call CmdSet_For_dr()
    End Sub

    '請購單明細表_項次最後一筆
    Friend Sub SQL_請購單明細表_項次最後一筆()
        Call ConnOpen_ERP()
        ' Reads the highest 項次 on request PA1 so the caller can number the next line. A request
        ' with no lines gives an empty result.
        SQL1 = "SELECT TOP(1) 項次 FROM 請購單明細表 WHERE 請購單號 LIKE N'" & PA1 & "' ORDER BY 項次 DESC"
        Call CmdSet_For_dr()
    End Sub

    '請購單明細表_新增
    Friend Sub SQL_請購單明細表_新增()
        Call ConnOpen_ERP()
        ' Column order maps PA to 請購單號, PA1 to 品名, PA2 to 規格, PA3 to 備註, NU1 to 數量, PA4 to 單位, PA5
        ' to 用途, PA6 to 項次, PA7 to 群組碼, PA8 to 群組原則 and PA9 to 料號. Every value, quantity included,
        ' is sent as a Unicode string literal, and the server converts it to the column type.
        SQL1 = "INSERT INTO 請購單明細表 (請購單號, 品名, 規格, 備註, 數量, 單位, 用途, 項次, 群組碼, 群組原則, 料號) 
                VALUES (N'" & PA & "',N'" & PA1 & "',N'" & PA2 & "',N'" & PA3 & "',N'" & NU1 & "',N'" & PA4 & "',N'" & PA5 & "',N'" & PA6 & "',N'" & PA7 & "',N'" & PA8 & "',N'" & PA9 & "')"
        Call CmdSet_For_dr()
    End Sub

    '請購單控制表_流水號查詢
    Friend Sub SQL_請購單控制表_流水號查詢()
        Call ConnOpen_ERP()
        ' Returns at most one request number matching the pattern PA, so the caller learns whether
        ' any number of that shape is already taken.
        SQL1 = "SELECT TOP (1)  請購單號 FROM 請購單控制表 WHERE ( 請購單號 LIKE N'" & PA & "')"
        Call CmdSet_For_dr()
    End Sub

    '請購單控制表_新增
    Friend Sub SQL_請購單控制表_新增()
        Call ConnOpen_ERP()
        ' Creates the request header with gUserName as applicant and DTP as date. 核准人, 核准日期 and
        ' 採購單號 start empty, and 已採購 and 已收貨 start at '0'. The empty 核准人 keeps the request out of
        ' every approved list until SQL_建築物料請購單核准_請購單核准 fills it. PA1 supplies 合約號, and PA43–PA47
        ' supply 備註, 乙方, 甲方, 立約日 and 序號.
        SQL1 = "INSERT INTO 請購單控制表 (請購單號, 申請人, 申請日期, 核准人, 核准日期, 已採購, 已收貨, 採購單號,合約號, 備註, 乙方, 甲方, 立約日, 序號) 
                VALUES (N'" & PA & "',N'" & gUserName & "',N'" & DTP & "',N'',N'',N'0',N'0',N'',N'" & PA1 & "',N'" & PA43 & "',N'" & PA44 & "',N'" & PA45 & "',N'" & PA46 & "',N'" & PA47 & "')"
        Call CmdSet_For_dr()
    End Sub

    '請購單控制表_刪除
    Friend Sub SQL_請購單控制表_刪除()
        Call ConnOpen_ERP()
        ' Removes only the header. The lines in 請購單明細表 are removed by SQL_請購單明細表_刪除 with the same
        ' PA.
        SQL1 = "DELETE FROM 請購單控制表 WHERE (請購單號 LIKE N'" & PA & "')"
        Call CmdSet_For_dr()
    End Sub

    '請購單明細表_刪除
    Friend Sub SQL_請購單明細表_刪除()
        Call ConnOpen_ERP()
        ' Removes every line of the request matching PA, separately from the header delete.
        SQL1 = "DELETE FROM 請購單明細表 WHERE (請購單號 LIKE N'" & PA & "')"
        Call CmdSet_For_dr()
    End Sub
#End Region

#End Region

#Region "請購單審核"

    '請購單審核_申請人資料
    Friend Sub SQL_請購單審核_申請人資料()
        Call ConnOpen_ERP()
        ' Reads the applicant's department, section, group and grade, matching 帳號 exactly against
        ' the text in the approval form's 申請人 box.
        SQL1 = "SELECT 部門, 課別, 組別, 級別 FROM 我的資料庫.dbo.使用者權限管理表 WHERE (帳號 = '" & SQL引號(請購單核准.申請人_tb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub

    '建築物料請購單核准_請購單清單
    Friend Sub SQL_建築物料請購單核准_請購單清單()
        Call ConnOpen_ERP()
        If 低網速模式 = False Then
            低網 = ", 物料圖庫.圖檔"
        Else
            低網 = ""
        End If
        ' Same line view as the application screen, but for the approval form's request number.
        ' That number passes through SQL引號 only, so wildcards in it still act as patterns. 物料資訊控制表
        ' is LEFT joined, yet the 規格庫編號 IS NOT NULL test still drops lines that have no info row.
        ' 圖檔編號 is added to the selected columns here.
        SQL1 = "SELECT      請購單明細表.請購單號, 請購單明細表.項次 AS [" & 表頭(11) & "], 
                            物料編碼庫轉語言.品名 AS [" & 表頭(12) & "], 物料規格表.A1 AS [" & 表頭(13) & "], 
                            請購單明細表.備註 AS [" & 表頭(14) & "], 請購單明細表.數量 AS [" & 表頭(15) & "], 
                            物料編碼庫.單位 AS [" & 表頭(16) & "], 倉儲分區控制表.倉名 AS [" & 表頭(17) & "], 物料規格表.圖檔編號, 
                            請購單明細表.群組碼, 請購單明細表.群組原則, 物料資訊控制表.規格庫編號, 
                            物料資訊控制表.規格庫抬頭指定, 物料規格表.A2, 物料規格表.A3, 物料規格表.A4, 物料規格表.A5, 物料規格表.A6, 
                            物料規格表.A7, 物料規格表.A8 " & 低網 & "
                FROM        請購單明細表 INNER JOIN
                            物料編碼庫 ON 請購單明細表.群組碼 = 物料編碼庫.群組碼 AND 
                            請購單明細表.群組原則 = 物料編碼庫.料號原則 INNER JOIN
                            物料圖庫 ON 物料編碼庫.群組碼 = 物料圖庫.群組碼 AND 
                            物料編碼庫.料號原則 = 物料圖庫.料號原則 LEFT OUTER JOIN
                            物料資訊控制表 ON 請購單明細表.群組原則 = 物料資訊控制表.料號原則 LEFT OUTER JOIN
                            物料規格表 ON 請購單明細表.料號 = 物料規格表.料號 LEFT OUTER JOIN
                            倉儲分區控制表 ON 請購單明細表.用途 = 倉儲分區控制表.倉名編號 INNER JOIN
                            物料編碼庫轉語言 ON 物料編碼庫.料號原則 = 物料編碼庫轉語言.料號原則 AND 
                            物料編碼庫.群組碼 = 物料編碼庫轉語言.群組碼
                WHERE      (請購單明細表.請購單號 LIKE N'" & SQL引號(請購單核准.請購單號_tb.Text) & "') AND (物料資訊控制表.規格庫編號 IS NOT NULL) AND (物料編碼庫轉語言.語言 LIKE N'" & 系統語言 & "')
                ORDER BY   [" & 表頭(11) & "]"
        Call CmdSet_For_DGV()
    End Sub

    '建築物料請購單核准_請購單核准
    Friend Sub SQL_建築物料請購單核准_請購單核准()
        Call ConnOpen_ERP()
        ' Stamps PA1 as approver and DTP as approval date on the request whose number equals PA
        ' exactly. A PA1 starting with 作廢 removes the request from the lists that exclude that
        ' prefix, just as an empty PA1 keeps it out of them.
        SQL1 = "UPDATE 請購單控制表 SET 核准人 = N'" & PA1 & "', 核准日期 = N'" & DTP & "' WHERE (請購單號 = N'" & PA & "')"
        Call CmdSet_For_dr()
    End Sub

    '合約號確認
    Friend Sub SQL_合約號確認()
        Call ConnOpen_ERP()
        ' Returns the contract number when one matches PA, which lets the caller check that a
        ' typed 合約號 exists.
        SQL1 = "SELECT  合約編號  FROM  合約控制表  WHERE  (合約編號 LIKE N'" & PA & "')"
        Call CmdSet_For_dr()
    End Sub

#End Region

#Region "請購單一覽表"

    '建築物料請購單一覽表_請購單清單
    Friend Sub SQL_建築物料請購單一覽表_請購單清單()
        Call ConnOpen_ERP()
        ' With the by-request box checked, the filter uses the request number alone. Otherwise it
        ' also requires the purchase number from QQQ to match the second text box, which drops
        ' request lines that have no purchase line.
        If 請購單歷史檔案.依請購單_ch.Checked = True Then
            SQL2 = "WHERE  (請購單明細表.請購單號 LIKE N'" & SQL引號(請購單歷史檔案.請購單號_tb.Text) & "') AND 
                           (物料資訊控制表.規格庫編號 IS NOT NULL) AND (物料編碼庫轉語言.語言 LIKE N'" & 系統語言 & "')"
        Else
            SQL2 = "WHERE  (請購單明細表.請購單號 LIKE N'" & SQL引號(請購單歷史檔案.請購單號_tb.Text) & "') AND 
                           (物料資訊控制表.規格庫編號 IS NOT NULL) AND (物料編碼庫轉語言.語言 LIKE N'" & 系統語言 & "')  AND 
                           (QQQ.採購單號 LIKE N'" & SQL引號(請購單歷史檔案.採購單號_tb.Text) & "')"
        End If
        If 低網速模式 = False Then
            低網 = ", 物料圖庫.圖檔"
        Else
            低網 = ""
        End If
        ' QQQ collects purchase lines that point at the same request and joins them to request
        ' lines by 料號. Each line then shows its purchase number and its 已入庫 and 已申請入庫 flags, and a
        ' line bought on two purchase lines of the same material appears twice. The final INNER
        ' JOIN to the translation table requires a 物料編碼庫 match despite the earlier outer joins.
        ' Rows sort by purchase number, the 表頭(24) alias.
        SQL1 = "SELECT      請購單明細表.請購單號, 請購單明細表.項次 AS [" & 表頭(11) & "], 物料編碼庫轉語言.品名 AS [" & 表頭(12) & "], 
                            物料規格表.A1 AS [" & 表頭(13) & "], 請購單明細表.備註 AS [" & 表頭(14) & "], 請購單明細表.數量 AS [" & 表頭(15) & "], 
                            物料編碼庫.單位 AS [" & 表頭(16) & "], 倉儲分區控制表.倉名 AS [" & 表頭(17) & "], 請購單明細表.群組碼, 請購單明細表.群組原則, 
                            請購單明細表.料號, 物料資訊控制表.規格庫編號, 物料資訊控制表.規格庫抬頭指定, 物料規格表.A2, 物料規格表.A3, 物料規格表.A4, 
                            物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8, QQQ.採購單號 AS [" & 表頭(24) & "], 
                            QQQ.已入庫 AS [" & 表頭(43) & "], QQQ.已申請入庫 AS [" & 表頭(42) & "], 物料規格表.圖檔編號 " & 低網 & "
                FROM        物料圖庫 RIGHT OUTER JOIN
                            請購單明細表 LEFT OUTER JOIN
                                (SELECT          採購單控制表.採購單號, 採購單明細表.請購單號, 
                                                 採購單控制表.一級核准, 採購單控制表.核准, 
                                                 採購單明細表.群組碼, 採購單明細表.料號原則, 
                                                 採購單明細表.料號, 採購單明細表.已入庫, 
                                                 採購單明細表.已申請入庫
                                  FROM           採購單控制表 INNER JOIN
                                                 採購單明細表 ON 
                                                 採購單控制表.採購單號 = 採購單明細表.採購單號
                                  WHERE         (採購單明細表.請購單號 LIKE N'" & SQL引號(請購單歷史檔案.請購單號_tb.Text) & "')) AS QQQ ON 
                            請購單明細表.料號 = QQQ.料號 ON 請購單明細表.群組碼 = 物料圖庫.群組碼 AND 
                            請購單明細表.群組原則 = 物料圖庫.料號原則 LEFT OUTER JOIN
                            物料編碼庫 ON 請購單明細表.群組碼 = 物料編碼庫.群組碼 AND 
                            請購單明細表.群組原則 = 物料編碼庫.料號原則 LEFT OUTER JOIN
                            物料資訊控制表 ON 請購單明細表.群組原則 = 物料資訊控制表.料號原則 LEFT OUTER JOIN
                            倉儲分區控制表 ON 請購單明細表.用途 = 倉儲分區控制表.倉名編號 LEFT OUTER JOIN
                            物料規格表 ON 請購單明細表.料號 = 物料規格表.料號 INNER JOIN
                            物料編碼庫轉語言 ON 物料編碼庫.料號原則 = 物料編碼庫轉語言.料號原則 AND 
                            物料編碼庫.群組碼 = 物料編碼庫轉語言.群組碼 " & SQL2 & "
                ORDER BY   [" & 表頭(24) & "]"
        Call CmdSet_For_DGV()
    End Sub

    '建築物料請購單一覽表_已核准
    Friend Sub SQL_建築物料請購單一覽表_已核准()
        Call ConnOpen_ERP()
        ' Grades of 7 or lower see every request, while higher grades see only their own. For
        ' example, grade 5 gets no WHERE clause and grade 8 gets the applicant filter.
        If Val(登入人級別) <= 7 Then
            SQL2 = ""
        Else
            SQL2 = "  WHERE   (請購單控制表.申請人 LIKE N'" & gUserName & "') "
        End If
        ' WWW groups request lines by number and 已採購, so a request whose lines differ in 已採購 gives
        ' one row per distinct value. QQQ does the same for request and purchase-number pairs, so
        ' a request split across two purchase orders shows twice. The single HX空白圖片 picture chosen
        ' by 序號 is repeated into SOP1 to SOP8. Sorting is by the first 10 characters of 申請日期,
        ' newest first, then 立約日 descending, then 序號.
        SQL1 = "SELECT      請購單控制表.請購單號 AS [" & 表頭(18) & "], 請購單控制表.申請人 AS [" & 表頭(19) & "], LEFT(請購單控制表.申請日期, 10) AS [" & 表頭(20) & "], 
                            請購單控制表.核准人 AS [" & 表頭(21) & "], LEFT(請購單控制表.核准日期, 10) AS [" & 表頭(22) & "], 請購單控制表.已採購 AS [" & 表頭(23) & "], 
                            QQQ.採購單號 AS [" & 表頭(24) & "], 請購單控制表.已收貨 AS [" & 表頭(25) & "], 採購單控制表.一級核准 AS [Approv L1], 
                            採購單控制表.核准 AS [Approv L2] , 請購單控制表.需求日期 AS [" & 表頭(30) & "], WWW.已採購,請購單控制表.合約號 AS [" & 表頭(134) & "], 
                            HX空白圖片.圖片 AS [SOP1], HX空白圖片.圖片 AS [SOP2], HX空白圖片.圖片 AS [SOP3], HX空白圖片.圖片 AS [SOP4], HX空白圖片.圖片 AS [SOP5],
                            HX空白圖片.圖片 AS [SOP6], HX空白圖片.圖片 AS [SOP7], HX空白圖片.圖片 AS [SOP8]
                FROM       (SELECT  請購單號, 已採購  FROM  請購單明細表  GROUP BY  請購單號, 已採購) AS WWW RIGHT OUTER JOIN 請購單控制表 LEFT OUTER JOIN
                            HX空白圖片 ON 請購單控制表.序號 = HX空白圖片.選擇 ON WWW.請購單號 = 請購單控制表.請購單號 LEFT OUTER JOIN 採購單控制表 INNER JOIN
                           (SELECT  採購單號, 請購單號  FROM  採購單明細表  GROUP BY  採購單號, 請購單號) AS QQQ ON 採購單控制表.採購單號 = QQQ.採購單號 ON 
                            請購單控制表.請購單號 = QQQ.請購單號 " & SQL2 & " 
                 ORDER BY   LEFT(請購單控制表.申請日期, 10) DESC, 請購單控制表.立約日 DESC, 請購單控制表.序號"
        Call CmdSet_For_DGV()
    End Sub

#End Region

#End Region

#Region "入庫申請 #########################################################################################"

    ''' <summary>
    ''' Finds warehouse entries with no warehouse work recorded whose 倉級 and 倉名編號 pair matches no
    ''' partition; the LEFT JOIN leaves 倉名編號_1 NULL for them. GROUP BY over every selected column
    ''' collapses them to one row per distinct combination.
    ''' </summary>
    Friend Sub SQL_入庫申請無指定()
        Call ConnOpen_ERP()

        SQL1 = "SELECT     倉儲明細表.執行單號, 倉儲分區控制表.倉名, 倉儲明細表.倉級, 倉儲分區控制表.倉級 AS 倉級_1, 
                           倉儲明細表.倉名編號, 倉儲分區控制表.倉名編號 AS 倉名編號_1
                FROM       倉儲明細表 LEFT OUTER JOIN
                           倉儲分區控制表 ON 倉儲明細表.倉級 = 倉儲分區控制表.倉級 AND 
                           倉儲明細表.倉名編號 = 倉儲分區控制表.倉名編號
                WHERE     (倉儲明細表.倉庫作業 LIKE N'') AND (倉儲分區控制表.倉名編號 IS NULL)
                GROUP BY   倉儲明細表.執行單號, 倉儲分區控制表.倉名, 倉儲明細表.倉級, 倉儲分區控制表.倉級, 
                           倉儲明細表.倉名編號, 倉儲分區控制表.倉名編號"
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Reassigns warehouse grade PA2 and number PA3 to every entry of 執行單號 PA1. Once that pair
    ''' exists in 倉儲分區控制表, the entries leave the unmatched list above.
    ''' </summary>
    Friend Sub SQL_倉儲明細表修正入庫資料()
        Call ConnOpen_ERP()
        SQL1 = "UPDATE 倉儲明細表 SET 倉級 = N'" & PA2 & "', 倉名編號 = N'" & PA3 & "' WHERE (執行單號 LIKE N'" & PA1 & "')"
        Call CmdSet_For_dr()
    End Sub

#End Region

#Region "採購單 #########################################################################################"
#Region "採購單申請  ##########################################"
#Region "結構"
#End Region

#Region "請購單清單"
    '採購單詢價_請購單清單
    Friend Sub SQL_採購單詢價_請購單清單()
        Call ConnOpen_ERP()
        If 低網速模式 = False Then
            低網 = ", 物料圖庫.圖檔 AS Image"
        Else
            低網 = ""
        End If
        ' Candidate lines for a purchase order. The request must be approved and not voided, its
        ' 用途 must contain PA1 (an empty PA1 matches every non-NULL 用途), and the line must not be
        ' bought yet (已採購 NULL or 0). 物料圖庫 and 物料編碼庫 are joined on 料號原則 alone here. Rows are
        ' ordered by warehouse name, then request number.
        SQL1 = "SELECT      請購單明細表.請購單號 AS [" & 表頭(11) & "], 請購單明細表.請購單號 AS [" & 表頭(88) & "],請購單控制表.合約號 AS [" & 表頭(134) & "], 
                            物料編碼庫轉語言.品名 AS [" & 表頭(12) & "], 物料規格表.A1 AS [" & 表頭(13) & "], 
                            物料規格表.A2, 物料規格表.A3, 物料規格表.A4, 物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8, 請購單明細表.備註 AS [" & 表頭(14) & "], 
                            請購單明細表.數量 AS [" & 表頭(15) & "], 請購單明細表.用途, 倉儲分區控制表.倉名 AS [" & 表頭(17) & "], 請購單明細表.項次, 物料編碼庫.單位 AS [" & 表頭(16) & "], 
                            請購單明細表.群組碼 AS [" & 表頭(62) & "], 請購單明細表.群組原則, 請購單明細表.料號 AS [" & 表頭(77) & "], 採購單明細表.採購單號, 
                            請購單控制表.申請人 AS [" & 表頭(19) & "], 請購單控制表.核准人 AS [" & 表頭(21) & "], 請購單控制表.需求日期 AS [" & 表頭(30) & "], 物料資訊控制表.規格庫編號, 
                            物料資訊控制表.規格庫抬頭指定, 請購單明細表.已採購 AS [" & 表頭(44) & "] " & 低網 & "
                 FROM       請購單明細表 LEFT OUTER JOIN
                            採購單明細表 ON 請購單明細表.項次 = 採購單明細表.項次 AND 
                            請購單明細表.請購單號 = 採購單明細表.請購單號 LEFT OUTER JOIN
                            物料圖庫 ON 請購單明細表.群組原則 = 物料圖庫.料號原則 LEFT OUTER JOIN
                            請購單控制表 ON 請購單明細表.請購單號 = 請購單控制表.請購單號 LEFT OUTER JOIN
                            物料編碼庫 ON 請購單明細表.群組原則 = 物料編碼庫.料號原則 LEFT OUTER JOIN
                            倉儲分區控制表 ON 請購單明細表.用途 = 倉儲分區控制表.倉名編號 LEFT OUTER JOIN
                            物料規格表 ON 請購單明細表.料號 = 物料規格表.料號 LEFT OUTER JOIN
                            物料資訊控制表 ON 請購單明細表.群組原則 = 物料資訊控制表.料號原則 INNER JOIN
                            物料編碼庫轉語言 ON 物料編碼庫.料號原則 = 物料編碼庫轉語言.料號原則 AND 
                            物料編碼庫.群組碼 = 物料編碼庫轉語言.群組碼
                 WHERE     (請購單控制表.核准人 NOT LIKE N'') AND (請購單控制表.核准人 NOT LIKE N'作廢%') AND (請購單明細表.用途 LIKE N'%" & PA1 & "%') AND 
                           (請購單明細表.已採購 IS NULL OR 請購單明細表.已採購 = 0) AND (物料資訊控制表.規格庫編號 IS NOT NULL) AND (物料編碼庫轉語言.語言 LIKE N'" & 系統語言 & "')
                 ORDER BY   倉儲分區控制表.倉名, 請購單明細表.請購單號"
        Call CmdSet_For_DGV()
    End Sub

    '採購單詢價_採購
    Friend Sub SQL_採購單詢價_採購()
        Call ConnOpen_ERP()
        ' Lists open purchase orders that are not approved and have no supplier yet, highest
        ' number first.
        SQL1 = "SELECT 採購單號 AS [" & 表頭(18) & "], 供應商編號, 需求日期, 使用地點, 核對員, 核對日期, 詢價員, 尋價日期, 核准, 核准日期, 簽名檔編號, 驗證碼, 請購單號, DISC, 稅, PPN
                FROM 採購單控制表 WHERE (核准 LIKE N'') AND (供應商編號 LIKE N'') ORDER BY   採購單號 DESC"

        Call CmdSet_For_DGV()
    End Sub

    '採購單詢價_明細
    Friend Sub SQL_採購單詢價_明細()
        Call ConnOpen_ERP()
        If 低網速模式 = False Then
            低網 = ", 物料圖庫.圖檔 AS Image"
        Else
            低網 = ""
        End If
        ' Shows the lines of purchase order PA2 with the line total 數量 * 單價. The HX選擇按鈕 value
        ' fills two columns, one under 表頭(44) and one under Cancel order, and 單價 is repeated as
        ' OUP.
        SQL1 = "SELECT      採購單明細表.採購單號, 採購單明細表.項次 AS [" & 表頭(11) & "], 採購單明細表.合約號 AS [" & 表頭(134) & "], 物料編碼庫轉語言.品名 AS [" & 表頭(12) & "], 
                            物料規格表.A1 AS [" & 表頭(13) & "], 
                            採購單明細表.備註 AS [" & 表頭(14) & "], 採購單明細表.數量 AS [" & 表頭(15) & "], 物料編碼庫.單位 AS [" & 表頭(16) & "], 採購單明細表.單價 AS [" & 表頭(26) & "], 
                            採購單明細表.數量 * 採購單明細表.單價 AS [" & 表頭(27) & "], 採購單明細表.群組碼, 採購單明細表.料號原則, 採購單明細表.料號, 物料規格表.圖檔編號, 
                            HX選擇按鈕.選擇 AS [" & 表頭(44) & "], 採購單明細表.項次, 物料規格表.A2, 物料規格表.A3, 物料規格表.A4, 物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 
                            物料規格表.A8, 物料資訊控制表.規格庫編號, 物料資訊控制表.規格庫抬頭指定, 採購單明細表.請購單號 AS [" & 表頭(88) & "] , HX選擇按鈕.選擇 AS [Cancel order],
                            採購單明細表.單價 AS OUP " & 低網 & "
                FROM        採購單明細表 LEFT OUTER JOIN
                            物料資訊控制表 ON 採購單明細表.料號原則 = 物料資訊控制表.料號原則 LEFT OUTER JOIN
                            物料圖庫 ON 採購單明細表.群組碼 = 物料圖庫.群組碼 AND 
                            採購單明細表.料號原則 = 物料圖庫.料號原則 LEFT OUTER JOIN
                            物料編碼庫 ON 採購單明細表.群組碼 = 物料編碼庫.群組碼 AND 
                            採購單明細表.料號原則 = 物料編碼庫.料號原則 LEFT OUTER JOIN
                            HX選擇按鈕 ON 採購單明細表.採購單號 = HX選擇按鈕.對應 LEFT OUTER JOIN
                            物料規格表 ON 採購單明細表.料號 = 物料規格表.料號 INNER JOIN
                            物料編碼庫轉語言 ON 物料編碼庫.料號原則 = 物料編碼庫轉語言.料號原則 AND 
                            物料編碼庫.群組碼 = 物料編碼庫轉語言.群組碼
                WHERE      (採購單明細表.採購單號 LIKE N'" & PA2 & "') AND (物料資訊控制表.規格庫編號 IS NOT NULL) AND (物料編碼庫轉語言.語言 LIKE N'" & 系統語言 & "')
                ORDER BY   [" & 表頭(11) & "]"
        Call CmdSet_For_DGV()
    End Sub

    '採購單詢價_採購明細刪除
    Friend Sub SQL_採購單詢價_採購明細刪除()
        Call ConnOpen_ERP()
        ' Removes one purchase line, identified by order PA, request PA2 and 項次 PA3.
        SQL1 = "DELETE FROM 採購單明細表 WHERE (採購單號 LIKE N'" & PA & "' AND 請購單號 LIKE N'" & PA2 & "' AND 項次 LIKE N'" & PA3 & "')"
        Call CmdSet_For_dr()
    End Sub

    '採購單詢價_控制刪除
    Friend Sub SQL_採購單詢價_控制刪除()
        Call ConnOpen_ERP()
        ' Deletes the purchase-order header only. SQL_採購單詢價_明細刪除 clears its lines with the same
        ' PA.
        SQL1 = "DELETE FROM 採購單控制表 WHERE (採購單號 LIKE N'" & PA & "')"
        Call CmdSet_For_dr()
    End Sub

    '採購單詢價_明細刪除
    Friend Sub SQL_採購單詢價_明細刪除()
        Call ConnOpen_ERP()
        ' Deletes every line of purchase order PA.
        SQL1 = "DELETE FROM 採購單明細表 WHERE (採購單號 LIKE N'" & PA & "')"
        Call CmdSet_For_dr()
    End Sub

    '料號比對價格
    Friend Sub SQL_料號比對價格()
        Call ConnOpen_ERP()
        ' Price history of 料號 PA across purchase lines, skipping lines whose 單價 is zero or less.
        SQL1 = "SELECT   採購單號 AS  [" & 表頭(24) & "] , 合約號 AS  [" & 表頭(134) & "], 申請人 AS  [" & 表頭(19) & "], 單價 AS  [" & 表頭(26) & "]
                             FROM 採購單明細表
                             WHERE  (料號 LIKE N'" & PA & "') AND 單價 > 0"
        Call CmdSet_For_DGV()
    End Sub

    '物料最新單價查詢
    Friend Sub SQL_物料最新單價查詢()
        Call ConnOpen_ERP()
        ' Reads price, note and date of each product in the list of supplier 流水碼 PA14.
        SQL1 = "SELECT 料號, 單價, 備註, 日期 FROM 供應商產品清單 WHERE (流水碼 LIKE '" & PA14 & "')"
        Call CmdSet_For_DGV()
    End Sub

    '建築物料採購單生成_明細
    Friend Sub SQL_建築物料採購單生成_明細()
        Call ConnOpen_ERP()
        If 低網速模式 = False Then
            低網 = ", 物料圖庫.圖檔 AS Image"
        Else
            低網 = ""
        End If
        ' PA20 chooses the source: A takes the not-yet-bought lines of request PA1, and B takes
        ' the existing lines of purchase order PA2. For any other PA20, SQL1 is not reassigned, so
        ' CmdSet_For_DGV receives whatever SQL1 held before.
        If PA20 = "A" Then
            ' In mode A, the 數量 column also fills the price and total columns (表頭(26) and 表頭(27)),
            ' so the grid has them before pricing. OUP carries the price of a matching purchase
            ' line, or 0 through ISNULL when there is none, and [SP%] and [KEY] carry the request
            ' number.
            SQL1 = "SELECT  請購單明細表.請購單號 AS [" & 表頭(18) & "], 請購單明細表.項次 AS [" & 表頭(11) & "], 請購單控制表.合約號 AS [" & 表頭(134) & "],
                            物料編碼庫轉語言.品名 AS [" & 表頭(12) & "], 物料規格表.A1 AS [" & 表頭(13) & "], 
                            請購單明細表.備註 AS [" & 表頭(14) & "], 請購單明細表.數量 AS [" & 表頭(15) & "], 
                            物料編碼庫.單位 AS [" & 表頭(16) & "], 請購單明細表.數量 AS [" & 表頭(26) & "], 
                            請購單明細表.數量 AS [" & 表頭(27) & "], 請購單明細表.群組碼, 
                            請購單明細表.群組原則 AS 料號原則, 請購單明細表.料號, 物料規格表.圖檔編號, 
                            請購單明細表.已採購 AS [" & 表頭(28) & "], 請購單明細表.項次, 請購單明細表.請購單號 AS [KEY], 物料資訊控制表.規格庫編號, 
                            物料資訊控制表.規格庫抬頭指定, 物料規格表.A2, 物料規格表.A3, 物料規格表.A4, 
                            物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8,
                            ISNULL(採購單明細表.單價, 0) AS OUP, 請購單明細表.請購單號 AS [SP%], 請購單控制表.申請人 AS [" & 表頭(19) & "] " & 低網 & "
                    FROM    請購單明細表 INNER JOIN
                            物料圖庫 ON 請購單明細表.群組碼 = 物料圖庫.群組碼 AND 
                            請購單明細表.群組原則 = 物料圖庫.料號原則 INNER JOIN
                            物料編碼庫 ON 請購單明細表.群組碼 = 物料編碼庫.群組碼 AND 
                            請購單明細表.群組原則 = 物料編碼庫.料號原則 LEFT OUTER JOIN
                            物料資訊控制表 ON 請購單明細表.群組原則 = 物料資訊控制表.料號原則 LEFT OUTER JOIN
                            請購單控制表 ON 請購單明細表.請購單號 = 請購單控制表.請購單號 LEFT OUTER JOIN
                            物料規格表 ON 請購單明細表.料號 = 物料規格表.料號 INNER JOIN
                            物料編碼庫轉語言 ON 物料編碼庫.料號原則 = 物料編碼庫轉語言.料號原則 AND 
                            物料編碼庫.群組碼 = 物料編碼庫轉語言.群組碼 LEFT OUTER JOIN
                            採購單明細表 ON 請購單明細表.請購單號 = 採購單明細表.請購單號 AND 
                            請購單明細表.項次 = 採購單明細表.項次
                    WHERE  (請購單明細表.請購單號 LIKE N'" & PA1 & "') AND 
                           (請購單明細表.已採購 IS NULL OR 請購單明細表.已採購 = 0) AND (物料編碼庫轉語言.語言 LIKE N'" & 系統語言 & "')
                    ORDER BY   [" & 表頭(11) & "]"

        ElseIf PA20 = "B" Then

            ' Mode B keeps the same column layout but from the purchase side: the real 單價, the
            ' total 數量 * 單價, the HX選擇按鈕 value in the 表頭(28) column, and 申請人 in [SP%].
            SQL1 = "SELECT  採購單明細表.採購單號 AS [" & 表頭(18) & "], 採購單明細表.項次 AS [" & 表頭(11) & "], 採購單明細表.合約號 AS [" & 表頭(134) & "],
                            物料編碼庫轉語言.品名 AS [" & 表頭(12) & "], 物料規格表.A1 AS [" & 表頭(13) & "], 
                            採購單明細表.備註 AS [" & 表頭(14) & "], 採購單明細表.數量 AS [" & 表頭(15) & "], 
                            物料編碼庫.單位 AS [" & 表頭(16) & "], 採購單明細表.單價 AS [" & 表頭(26) & "], 
                            採購單明細表.數量 * 採購單明細表.單價 AS [" & 表頭(27) & "], 採購單明細表.群組碼, 
                            採購單明細表.料號原則, 採購單明細表.料號, 物料規格表.圖檔編號, 
                            HX選擇按鈕.選擇 AS [" & 表頭(28) & "], 採購單明細表.項次, 採購單明細表.請購單號 AS [KEY], 物料資訊控制表.規格庫編號, 
                            物料資訊控制表.規格庫抬頭指定, 物料規格表.A2, 物料規格表.A3, 物料規格表.A4, 
                            物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8,
                            採購單明細表.單價 AS OUP, 採購單明細表.申請人 AS [SP%] , 採購單明細表.申請人 AS [" & 表頭(19) & "] " & 低網 & "
                    FROM    採購單明細表 INNER JOIN
                            物料圖庫 ON 採購單明細表.群組碼 = 物料圖庫.群組碼 AND 
                            採購單明細表.料號原則 = 物料圖庫.料號原則 INNER JOIN
                            物料編碼庫 ON 採購單明細表.群組碼 = 物料編碼庫.群組碼 AND 
                            採購單明細表.料號原則 = 物料編碼庫.料號原則 LEFT OUTER JOIN
                            物料資訊控制表 ON 採購單明細表.料號原則 = 物料資訊控制表.料號原則 LEFT OUTER JOIN
                            HX選擇按鈕 ON 採購單明細表.採購單號 = HX選擇按鈕.對應 LEFT OUTER JOIN
                            物料規格表 ON 採購單明細表.料號 = 物料規格表.料號 INNER JOIN
                            物料編碼庫轉語言 ON 物料編碼庫.料號原則 = 物料編碼庫轉語言.料號原則 AND 
                            物料編碼庫.群組碼 = 物料編碼庫轉語言.群組碼
                    WHERE  (採購單明細表.採購單號 LIKE N'" & PA2 & "') AND (物料編碼庫轉語言.語言 LIKE N'" & 系統語言 & "')
                    ORDER BY   [" & 表頭(11) & "]"
        End If
        Call CmdSet_For_DGV()
    End Sub

    '建築物料採購單生成_請購
    Friend Sub SQL_建築物料採購單生成_請購()
        Call ConnOpen_ERP()
        ' Approved, non-voided requests that still have an unbought line. The grouping includes
        ' each line's 用途 and warehouse name, so a request with lines for two different 用途 gives
        ' two rows.
        SQL1 = "SELECT      請購單控制表.請購單號 AS [" & 表頭(18) & "], 請購單控制表.申請人, LEFT(請購單控制表.申請日期, 10) 
                            AS 申請日期, 請購單控制表.核准人, LEFT(請購單控制表.核准日期, 10) AS 核准日期, 
                            請購單控制表.已採購, 請購單控制表.採購單號, 請購單控制表.已收貨, 
                            請購單明細表.用途, 倉儲分區控制表.倉名
                FROM        請購單控制表 INNER JOIN 請購單明細表 ON 
                            請購單控制表.請購單號 = 請購單明細表.請購單號 LEFT OUTER JOIN
                            倉儲分區控制表 ON 請購單明細表.用途 = 倉儲分區控制表.倉名編號
                WHERE       (請購單控制表.核准人 NOT LIKE N'') AND (請購單控制表.核准人 NOT LIKE N'作廢%') AND 
                            (請購單明細表.已採購 IS NULL OR
                            請購單明細表.已採購 = 0)
                GROUP BY   請購單控制表.請購單號, 請購單控制表.申請人, LEFT(請購單控制表.申請日期, 10), 
                            請購單控制表.核准人, LEFT(請購單控制表.核准日期, 10), 請購單控制表.已採購, 
                            請購單控制表.採購單號, 請購單控制表.已收貨, 請購單明細表.用途, 
                            倉儲分區控制表.倉名
                ORDER BY   請購單控制表.請購單號 DESC"
        Call CmdSet_For_DGV()
    End Sub

    '建築物料採購單生成_採購
    Friend Sub SQL_建築物料採購單生成_採購()
        Call ConnOpen_ERP()
        ' Unapproved purchase orders, with or without a supplier. They are sorted by the 8
        ' characters starting at position 7 of the number, so for a number like XXXXXX12345678YY
        ' the sort key is 12345678.
        SQL1 = "SELECT 採購單號 AS [" & 表頭(18) & "], 供應商編號, 需求日期, 使用地點, 核對員, 核對日期, 詢價員, 尋價日期, 核准, 核准日期, 簽名檔編號, 驗證碼, 請購單號, DISC, 稅, PPN
                FROM 採購單控制表 WHERE (核准 LIKE N'') ORDER BY   SUBSTRING(採購單號, 7, 8) DESC"
        Call CmdSet_For_DGV()
    End Sub


#End Region

#Region "增刪改"

    '採購單控制表_新增
    Friend Sub SQL_採購單控制表_新增()
        Call ConnOpen_ERP()
        ' Maps PA1 to 採購單號, PA2 to 供應商編號, DTP2 to 需求日期, PA3 to 使用地點, PA4 to 核對員, PA5 to 核對日期, PA6
        ' to 請購單號, PA7 to DISC, BL1 to 稅 and PA8 to PPN, with gUserName and DTP as inquirer and
        ' inquiry date. 核准 and 一級核准 start empty and the accounting and cash flags start at '0', so
        ' the order begins in the unapproved lists.
        SQL1 = "INSERT INTO 採購單控制表 (採購單號, 供應商編號, 需求日期, 使用地點, 核對員, 核對日期, 詢價員, 尋價日期, 核准, 核准日期, 
                            簽名檔編號, 驗證碼, 請購單號, DISC, 稅, PPN, 採購員, 採購日期, 已會計, 已出納, 現金, 備用金, 公帳, 一級核准, 
                            一級核准核准日期, 一級核准簽名檔編號) VALUES (N'" & PA1 & "',N'" & PA2 & "',N'" & DTP2 & "',N'" & PA3 & "',N'" & PA4 & "',N'" & PA5 & "',N'" & gUserName & "',
                            N'" & DTP & "', N'', N'', N'', N'', N'" & PA6 & "', N'" & PA7 & "', N'" & BL1 & "', N'" & PA8 & "', N'', N'', 
                            N'0', N'0', N'0', N'0', N'0', N'', N'', N'')"
        Call CmdSet_For_dr()
    End Sub

    '採購單控制表_刪除
    Friend Sub SQL_採購單控制表_刪除()
        Call ConnOpen_ERP()
        ' Same header delete as SQL_採購單詢價_控制刪除, but keyed on PA1.
        SQL1 = "DELETE FROM 採購單控制表 WHERE (採購單號 LIKE N'" & PA1 & "')"
        Call CmdSet_For_dr()
    End Sub

    '請購單控制表_轉採修改
    Friend Sub SQL_請購單控制表_轉採修改()
        Call ConnOpen_ERP()
        ' Marks request PA6 as bought by setting 已採購 to '1', and records purchase order PA1 on it.
        SQL1 = "UPDATE 請購單控制表 SET  已採購 = N'1', 採購單號 = N'" & PA1 & "' WHERE (請購單號 LIKE N'" & PA6 & "')"
        Call CmdSet_For_dr()
    End Sub

    '請購單明細表_轉採修改
    Friend Sub SQL_請購單明細表_轉採修改()
        Call ConnOpen_ERP()
        ' Sets 已採購 on one request line (request PA2, 項次 PA3) to PA9.
        SQL1 = "UPDATE 請購單明細表 SET  已採購 = N'" & PA9 & "' WHERE (請購單號 LIKE N'" & PA2 & "') AND (項次 LIKE N'" & PA3 & "') "
        Call CmdSet_For_dr()
    End Sub

    '請購單明細表_退採修改
    Friend Sub SQL_請購單明細表_退採修改()
        Call ConnOpen_ERP()
        ' Resets a request line's 已採購 to '0', which puts it back in the candidate lists that
        ' accept NULL or 0.
        SQL1 = "UPDATE 請購單明細表 SET  已採購 = N'0' WHERE (請購單號 LIKE N'" & PA2 & "') AND (項次 LIKE N'" & PA3 & "')"
        Call CmdSet_For_dr()
    End Sub

    '採購單明細表_新增
    Friend Sub SQL_採購單明細表_新增()
        Call ConnOpen_ERP()
        ' Maps PA1 to 採購單號, PA14 to 合約號, PA4 to 品名, PA5 to 規格, PA6 to 備註, NU1 to 數量, PA8 to 單位,
        ' PA10 to 單價, PA3 to 項次, PA11 to 群組碼, PA12 to 料號原則, PA13 to 料號, PA2 to 請購單號 and PA15 to
        ' 申請人. 已收貨, 已入庫 and 已申請入庫 start at '0', the value the receiving lists test for.
        SQL1 = "INSERT INTO 採購單明細表 (採購單號,合約號, 品名, 規格, 備註, 數量, 單位, 單價, 項次, 已收貨, 群組碼, 料號原則, 料號, 已入庫, 已申請入庫, 請購單號,申請人) 
                      VALUES (N'" & PA1 & "',N'" & PA14 & "',N'" & PA4 & "',N'" & PA5 & "',N'" & PA6 & "',N'" & NU1 & "',N'" & PA8 & "',N'" & PA10 & "',N'" & PA3 & "',N'0',
                              N'" & PA11 & "',N'" & PA12 & "',N'" & PA13 & "',N'0',N'0',N'" & PA2 & "', N'" & PA15 & "')"
        Call CmdSet_For_dr()
    End Sub


    '採購單控制表_單號最後一筆
    Friend Sub SQL_採購單控制表_單號最後一筆()
        Call ConnOpen_ERP()
        ' Returns at most one order number matching the pattern PA1, which serves as an existence
        ' check for a generated number.
        SQL1 = "SELECT TOP (1)  採購單號 FROM 採購單控制表 WHERE ( 採購單號 LIKE N'" & PA1 & "')"
        Call CmdSet_For_dr()
    End Sub

    '採購單明細表_修改
    Friend Sub SQL_採購單明細表_修改()
        Call ConnOpen_ERP()
        ' Updates the note, price, quantity and unit of one line, keyed by order PA5, request PA4
        ' and 項次 PA10. Only the note passes through SQL引號, and the numeric values go in as strings
        ' for the server to convert.
        SQL1 = "UPDATE 採購單明細表 SET  備註 = N'" & SQL引號(PA6) & "', 單價 = N'" & PA7 & "', 數量 = N'" & PA8 & "', 單位 = N'" & PA9 & "' 
                WHERE (採購單號 LIKE N'" & PA5 & "') AND (請購單號 LIKE N'" & PA4 & "') AND (項次 LIKE N'" & PA10 & "')"
        Call CmdSet_For_dr()
    End Sub

    '採購單明細表_修改備註
    Friend Sub SQL_採購單明細表_修改備註()
        Call ConnOpen_ERP()
        ' Same key as the full update, but changes only 備註.
        SQL1 = "UPDATE 採購單明細表 SET  備註 = N'" & SQL引號(PA6) & "' 
                WHERE (採購單號 LIKE N'" & PA5 & "') AND (請購單號 LIKE N'" & PA4 & "') AND (項次 LIKE N'" & PA10 & "')"
        Call CmdSet_For_dr()
    End Sub

    '採購單供應商_清空
    Friend Sub SQL_採購單供應商_清空()
        Call ConnOpen_ERP()
        ' Blanks the supplier of the order typed on the edit form, matched literally through
        ' SQL比對. An order with an empty supplier returns to the inquiry list and leaves the
        ' first-level approval list, which requires a supplier.
        SQL1 = "UPDATE 採購單控制表 SET  供應商編號 = '' 
                WHERE (採購單號 LIKE N'" & SQL比對(採購單編輯.採購單號_tb.Text) & "')  "
        Call CmdSet_For_dr()
    End Sub

#End Region

#End Region

#Region "供應商類別"


    '供應商類別
    Friend Sub SQL_供應商類別()
        Call ConnOpen_ERP()
        ' All categories in every language, ordered by code, then language.
        SQL1 = "SELECT 編碼, 語言, 類別 FROM 供應商類別 ORDER BY   編碼, 語言"
        Call CmdSet_For_DGV()
    End Sub


    '供應商類別管理_最後一筆資料
    Friend Sub SQL_供應商類別管理_最後一筆資料()
        Call ConnOpen_ERP()
        ' Highest category 編碼, from which the caller can derive the next code. An empty table
        ' gives no row.
        SQL1 = "SELECT TOP (1) 編碼 FROM 供應商類別 ORDER BY 編碼 DESC"
        Call CmdSet_For_dr()
    End Sub

    '供應商類別管理_新增
    Friend Sub SQL_供應商類別管理_新增()
        Call ConnOpen_ERP()
        ' Stores one row per code and language: PA1 is the 編碼, PA2 the 語言 and PA3 the 類別 name.
        SQL1 = "INSERT INTO 供應商類別 (編碼, 語言, 類別) VALUES (N'" & PA1 & "',N'" & PA2 & "',N'" & PA3 & "')"
        Call CmdSet_For_dr()
    End Sub

    '供應商類別管理_修改
    Friend Sub SQL_供應商類別管理_修改()
        Call ConnOpen_ERP()
        ' Renames category PA1 for language PA2 only.
        SQL1 = "UPDATE 供應商類別 SET 類別 = N'" & PA3 & "' WHERE 編碼 LIKE N'" & PA1 & "' AND 語言 LIKE N'" & PA2 & "'"
        Call CmdSet_For_dr()
    End Sub

    '供應商類別管理_刪除
    Friend Sub SQL_供應商類別管理_刪除()
        Call ConnOpen_ERP()
        ' Deletes code PA1 in every language at once.
        SQL1 = "DELETE 供應商類別 WHERE 編碼 LIKE N'" & PA1 & "'"
        Call CmdSet_For_dr()
    End Sub

    '供應商類別_下拉清單
    Friend Sub SQL_供應商類別_下拉清單()
        Call ConnOpen_ERP()
        ' Category names in 系統語言, in code order, for a drop-down list.
        SQL1 = "SELECT 類別 FROM 供應商類別 WHERE 語言 LIKE N'" & 系統語言 & "' ORDER BY 編碼"
        Call CmdSet_For_dr()
    End Sub


#End Region

#Region "供應商資料表"

#Region "供應商資料管理"
    '建築物料供應商資料管理_清單
    Friend Sub SQL_建築物料供應商資料管理_清單()
        Call ConnOpen_ERP()

        ' An empty PA skips filtering. Any other PA is wrapped in % and searched in the serial,
        ' category, name, address and three contact fields, so a hit in any one field keeps the
        ' supplier.
        If PA = "" Then
            SQL2 = ""
        Else
            SQL2 = " WHERE 我的資料庫.dbo.供應商資料表.流水碼 LIKE N'%" & PA & "%' OR QQQ.類別 LIKE N'%" & PA & "%' OR 我的資料庫.dbo.供應商資料表.公司名 LIKE N'%" & PA & "%' OR 我的資料庫.dbo.供應商資料表.公司地址 LIKE N'%" & PA & "%' OR 
                           我的資料庫.dbo.供應商資料表.聯繫人1 LIKE N'%" & PA & "%' OR 我的資料庫.dbo.供應商資料表.聯繫人2 LIKE N'%" & PA & "%' OR 我的資料庫.dbo.供應商資料表.聯繫人3 LIKE N'%" & PA & "%' "

        End If
        ' QQQ narrows categories to 系統語言 before the LEFT JOIN. Each supplier therefore appears
        ' once per matching category row, and suppliers without one keep a NULL category. The 供應商
        ' column, which is joined to 編碼, is also returned as [key].
        SQL1 = "SELECT 我的資料庫.dbo.供應商資料表.流水碼 AS [" & 表頭(49) & "], QQQ.類別 AS [" & 表頭(50) & "], 我的資料庫.dbo.供應商資料表.公司名 AS [" & 表頭(51) & "], 我的資料庫.dbo.供應商資料表.公司地址 AS [" & 表頭(52) & "], 
                       我的資料庫.dbo.供應商資料表.公司電話1 AS [" & 表頭(53) & "], 我的資料庫.dbo.供應商資料表.公司電話2 AS [" & 表頭(54) & "], 我的資料庫.dbo.供應商資料表.公司電話3 AS [" & 表頭(55) & "], 
                       我的資料庫.dbo.供應商資料表.公司傳真1 AS [" & 表頭(56) & "], 我的資料庫.dbo.供應商資料表.公司傳真2 AS [" & 表頭(57) & "], 我的資料庫.dbo.供應商資料表.公司傳真3 AS [" & 表頭(58) & "], 
                       我的資料庫.dbo.供應商資料表.聯繫人1 AS [" & 表頭(59) & "], 我的資料庫.dbo.供應商資料表.聯繫人2 AS [" & 表頭(60) & "], 我的資料庫.dbo.供應商資料表.聯繫人3 AS [" & 表頭(61) & "], 我的資料庫.dbo.供應商資料表.聯繫人1職稱, 聯繫人2職稱, 
                       我的資料庫.dbo.供應商資料表.聯繫人3職稱, 我的資料庫.dbo.供應商資料表.聯繫人1電話, 我的資料庫.dbo.供應商資料表.聯繫人2電話, 我的資料庫.dbo.供應商資料表.聯繫人3電話, 我的資料庫.dbo.供應商資料表.聯繫人1郵箱, 我的資料庫.dbo.供應商資料表.聯繫人2郵箱, 
                       我的資料庫.dbo.供應商資料表.聯繫人3郵箱, 我的資料庫.dbo.供應商資料表.供應商 AS [key] 
                FROM   我的資料庫.dbo.供應商資料表 LEFT OUTER JOIN
                                (SELECT          編碼, 語言, 類別
                                  FROM           供應商類別
                                  WHERE         (供應商類別.語言 LIKE N'" & 系統語言 & "')) AS QQQ ON 我的資料庫.dbo.供應商資料表.供應商 = QQQ.編碼
                " & SQL2 & " 
                ORDER BY 我的資料庫.dbo.供應商資料表.流水碼"

        Call CmdSet_For_DGV()
    End Sub

#End Region

#Region "供應商資料管理細項"

#Region "增刪改"

    '建築物料供應商資料管理_最後一筆資料
    Friend Sub SQL_建築物料供應商資料管理_最後一筆資料()
        Call ConnOpen_ERP()
        ' Highest supplier serial, for numbering the next supplier.
        SQL1 = "SELECT TOP (1) 流水碼 FROM 我的資料庫.dbo.供應商資料表 ORDER BY 流水碼 DESC"
        Call CmdSet_For_dr()
    End Sub

    '供應商資料表_新增
    Friend Sub SQL_供應商資料表_新增()
        Call ConnOpen_ERP()
        ' Takes every field from the supplier form, each passed through SQL引號. The short-name box
        ' is written to the 供應商 column, which the list joins to a category 編碼.
        SQL1 = "INSERT INTO 我的資料庫.dbo.供應商資料表 (流水碼, 供應商, 公司名, 公司地址, 公司電話1, 公司電話2, 公司電話3, 公司傳真1, 公司傳真2, 公司傳真3, 聯繫人1, 聯繫人2, 聯繫人3, 聯繫人1職稱, 
                                          聯繫人2職稱, 聯繫人3職稱, 聯繫人1電話, 聯繫人2電話, 聯繫人3電話, 聯繫人1郵箱, 聯繫人2郵箱, 聯繫人3郵箱) 
                VALUES (N'" & SQL引號(供應商管理.供應商編號_tb.Text) & "',N'" & SQL引號(供應商管理.供應商簡稱_tb.Text) & "',N'" & SQL引號(供應商管理.公司名_tb.Text) & "',
                        N'" & SQL引號(供應商管理.地址_tb.Text) & "',N'" & SQL引號(供應商管理.電話1_tb.Text) & "',N'" & SQL引號(供應商管理.電話2_tb.Text) & "',
                        N'" & SQL引號(供應商管理.電話3_tb.Text) & "', N'" & SQL引號(供應商管理.傳真1_tb.Text) & "',N'" & SQL引號(供應商管理.傳真2_tb.Text) & "',
                        N'" & SQL引號(供應商管理.傳真3_tb.Text) & "',N'" & SQL引號(供應商管理.聯繫人1_tb.Text) & "', N'" & SQL引號(供應商管理.聯繫人2_tb.Text) & "',
                        N'" & SQL引號(供應商管理.聯繫人3_tb.Text) & "',N'" & SQL引號(供應商管理.職稱1_tb.Text) & "',N'" & SQL引號(供應商管理.職稱2_tb.Text) & "',
                        N'" & SQL引號(供應商管理.職稱3_tb.Text) & "',N'" & SQL引號(供應商管理.聯繫電話1_tb.Text) & "',N'" & SQL引號(供應商管理.聯繫電話2_tb.Text) & "',
                        N'" & SQL引號(供應商管理.聯繫電話3_tb.Text) & "',N'" & SQL引號(供應商管理.信箱1_tb.Text) & "',N'" & SQL引號(供應商管理.信箱2_tb.Text) & "',
                        N'" & SQL引號(供應商管理.信箱3_tb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub

    '供應商資料表_修改
    Friend Sub SQL_供應商資料表_修改()
        Call ConnOpen_ERP()
        ' Overwrites every field except 流水碼, which identifies the row by exact match.
        SQL1 = "UPDATE 我的資料庫.dbo.供應商資料表 SET 供應商 = N'" & SQL引號(供應商管理.供應商簡稱_tb.Text) & "', 公司名 = N'" & SQL引號(供應商管理.公司名_tb.Text) & "', 
                                        公司地址 = N'" & SQL引號(供應商管理.地址_tb.Text) & "', 公司電話1 = N'" & SQL引號(供應商管理.電話1_tb.Text) & "', 
                                        公司電話2 = N'" & SQL引號(供應商管理.電話2_tb.Text) & "', 公司電話3 = N'" & SQL引號(供應商管理.電話3_tb.Text) & "', 
                                        公司傳真1 = N'" & SQL引號(供應商管理.傳真1_tb.Text) & "', 公司傳真2 = N'" & SQL引號(供應商管理.傳真2_tb.Text) & "', 
                                        公司傳真3 = N'" & SQL引號(供應商管理.傳真3_tb.Text) & "', 聯繫人1 = N'" & SQL引號(供應商管理.聯繫人1_tb.Text) & "', 
                                        聯繫人2 = N'" & SQL引號(供應商管理.聯繫人2_tb.Text) & "', 聯繫人3 = N'" & SQL引號(供應商管理.聯繫人3_tb.Text) & "', 
                                        聯繫人1職稱 = N'" & SQL引號(供應商管理.職稱1_tb.Text) & "', 聯繫人2職稱 = N'" & SQL引號(供應商管理.職稱2_tb.Text) & "', 
                                        聯繫人3職稱 = N'" & SQL引號(供應商管理.職稱3_tb.Text) & "', 聯繫人1電話 = N'" & SQL引號(供應商管理.聯繫電話1_tb.Text) & "', 
                                        聯繫人2電話 = N'" & SQL引號(供應商管理.聯繫電話2_tb.Text) & "', 聯繫人3電話 = N'" & SQL引號(供應商管理.聯繫電話3_tb.Text) & "', 
                                        聯繫人1郵箱 = N'" & SQL引號(供應商管理.信箱1_tb.Text) & "', 聯繫人2郵箱 = N'" & SQL引號(供應商管理.信箱2_tb.Text) & "', 
                                        聯繫人3郵箱 = N'" & SQL引號(供應商管理.信箱3_tb.Text) & "' 
                 WHERE (流水碼 = '" & SQL引號(供應商管理.供應商編號_tb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub

    '供應商資料表_刪除
    Friend Sub SQL_供應商資料表_刪除()
        Call ConnOpen_ERP()
        ' Deletes the supplier whose 流水碼 equals the form's number exactly.
        SQL1 = "DELETE FROM 我的資料庫.dbo.供應商資料表 WHERE (流水碼 = '" & SQL引號(供應商管理.供應商編號_tb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub

    '供應商類別管理_查詢
    Friend Sub SQL_供應商類別管理_查詢()
        Call ConnOpen_ERP()
        ' Finds the category row named PA20, which gives the caller its 編碼.
        SQL1 = "SELECT TOP (1) 編碼, 語言, 類別 FROM 供應商類別 WHERE 類別 LIKE N'" & PA20 & "' ORDER BY   編碼, 語言"
        Call CmdSet_For_dr()
    End Sub

#End Region

#End Region


#End Region

#Region "採購單一級核准"

    '建築物料採購單一級核准_清單
    Friend Sub SQL_建築物料採購單一級核准_清單()
        Call ConnOpen_ERP()
        ' Orders waiting for first-level approval: no final approval, a supplier set, and 一級核准
        ' empty or NULL. SUM gives each order's value, and the LEFT JOIN keeps orders without
        ' lines, whose total is NULL. Orders are sorted by characters 7 to 14 of the number,
        ' descending.
        SQL1 = "SELECT      採購單控制表.採購單號 AS [" & 表頭(18) & "], 採購單控制表.供應商編號, 採購單控制表.需求日期, 採購單控制表.使用地點, 
                            採購單控制表.核對員, 採購單控制表.核對日期, 採購單控制表.詢價員, 採購單控制表.尋價日期, 採購單控制表.核准, 
                            採購單控制表.核准日期, 採購單控制表.簽名檔編號, 採購單控制表.驗證碼, 採購單控制表.請購單號, 採購單控制表.DISC, 
                            採購單控制表.稅, 採購單控制表.PPN, 採購單控制表.一級核准, 採購單控制表.一級核准核准日期, 採購單控制表.一級核准簽名檔編號, 
                            SUM(採購單明細表.數量 * 採購單明細表.單價) AS 總價
                FROM        採購單控制表 LEFT OUTER JOIN 採購單明細表 ON 採購單控制表.採購單號 = 採購單明細表.採購單號
                WHERE      (採購單控制表.核准 LIKE N'') AND (採購單控制表.供應商編號 NOT LIKE N'') AND 
                           (採購單控制表.一級核准 LIKE N'' OR 採購單控制表.一級核准 IS NULL)
                GROUP BY    採購單控制表.採購單號, 採購單控制表.供應商編號, 採購單控制表.需求日期, 採購單控制表.使用地點, 採購單控制表.核對員, 
                            採購單控制表.核對日期, 採購單控制表.詢價員, 採購單控制表.尋價日期, 採購單控制表.核准, 採購單控制表.核准日期, 
                            採購單控制表.簽名檔編號, 採購單控制表.驗證碼, 採購單控制表.請購單號, 採購單控制表.DISC, 採購單控制表.稅, 採購單控制表.PPN, 
                            採購單控制表.一級核准, 採購單控制表.一級核准核准日期, 採購單控制表.一級核准簽名檔編號
                ORDER BY   SUBSTRING(採購單控制表.採購單號, 7, 8) DESC"
        Call CmdSet_For_DGV()
    End Sub

    '建築物料採購單一級核准_不需二級
    Friend Sub SQL_建築物料採購單一級核准_不需二級()
        Call ConnOpen_ERP()
        ' Used when no second level is needed. One update writes the same user, date and signature
        ' code into both the first-level and final approval fields, so the order moves straight
        ' into the approved lists. The order number is matched literally through SQL比對.
        SQL1 = "UPDATE 採購單控制表 SET  一級核准 = N'" & gUserName & "', 一級核准核准日期 = N'" & DTP & "',一級核准簽名檔編號 = N'" & SQL引號(採購單一級核准.圖片編碼_tb.Text) & "',
                                                     核准 = N'" & gUserName & "', 核准日期 = N'" & DTP & "', 簽名檔編號 = N'" & SQL引號(採購單一級核准.圖片編碼_tb.Text) & "', 
                                                   驗證碼 = N'" & 採購單一級核准.驗證碼_tb.Text & "' 
                WHERE (採購單號 LIKE N'" & SQL比對(採購單一級核准.採購單號_tb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub

    '建築物料採購單一級核准_需二級
    Friend Sub SQL_建築物料採購單一級核准_需二級()
        Call ConnOpen_ERP()
        ' Fills only the first-level fields. 核准 stays empty, which is what puts the order in the
        ' second-level list.
        SQL1 = "UPDATE 採購單控制表 SET  一級核准 = N'" & gUserName & "', 一級核准核准日期 = N'" & DTP & "',一級核准簽名檔編號 = N'" & SQL引號(採購單一級核准.圖片編碼_tb.Text) & "' 
                WHERE (採購單號 LIKE N'" & SQL比對(採購單一級核准.採購單號_tb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Renumbers line PA20 of order PA19 to 項次 PA18.
    ''' </summary>
    Friend Sub SQL_建築物料採購單一級核准料_新項次()
        Call ConnOpen_ERP()
        SQL1 = "UPDATE 採購單明細表 SET 項次 = N'" & PA18 & "' WHERE (採購單號 LIKE N'" & PA19 & "' AND 項次 LIKE N'" & PA20 & "')"
        Call CmdSet_For_dr()
    End Sub

#End Region

#Region "採購單二級核准"

    '建築物料採購單二級核准_清單
    Friend Sub SQL_建築物料採購單二級核准_清單()
        Call ConnOpen_ERP()
        ' Orders that have first-level approval but no final approval, sorted by characters 7 to
        ' 14 of the number, descending.
        SQL1 = "SELECT 採購單號 AS [" & 表頭(18) & "], 供應商編號, 需求日期, 使用地點, 核對員, 核對日期, 詢價員, 尋價日期, 核准, 核准日期, 簽名檔編號, 
                       驗證碼, 請購單號, DISC, 稅, PPN, 一級核准簽名檔編號
                FROM 採購單控制表 WHERE (核准 LIKE N'') AND (一級核准 NOT LIKE N'') ORDER BY   SUBSTRING(採購單號, 7, 8) DESC"
        Call CmdSet_For_DGV()
    End Sub

    '建築物料採購單二級核准_核准
    Friend Sub SQL_建築物料採購單二級核准_核准()
        Call ConnOpen_ERP()
        ' Final approval: user, date, signature code and verification code from the second-level
        ' form, with the order number matched literally.
        SQL1 = "UPDATE 採購單控制表 SET  核准 = N'" & gUserName & "', 核准日期 = N'" & DTP & "', 簽名檔編號 = N'" & SQL引號(採購單二級核准.圖片編碼_tb.Text) & "', 
                       驗證碼 = N'" & 採購單二級核准.驗證碼_tb.Text & "' 
                WHERE (採購單號 LIKE N'" & SQL比對(採購單二級核准.採購單號_tb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub

#End Region

#Region "商品報價比對 ##############################################################################"
#Region "供應商商品項目"
    '供應商商品_歷史採購清單
    Friend Sub SQL_供應商商品_歷史採購清單()
        Call ConnOpen_ERP()
        ' Past prices from supplier PA's orders. The WHERE on 供應商編號 narrows the FULL OUTER JOIN,
        ' so lines with no header drop out. 單據日 takes characters 7 to 14 of the number. The sort
        ' uses characters 7 to 18, so rows are grouped by material, newest first within each.
        SQL1 = "SELECT    採購單控制表.供應商編號, 採購單明細表.料號, 採購單明細表.單價, SUBSTRING(採購單明細表.採購單號, 7, 8) AS 單據日
                FROM      採購單明細表 FULL OUTER JOIN 採購單控制表 ON 採購單明細表.採購單號 = 採購單控制表.採購單號
                WHERE    (採購單控制表.供應商編號 LIKE '" & PA & "')
                ORDER BY  採購單明細表.料號, SUBSTRING(採購單明細表.採購單號, 7, 12) DESC"
        Call CmdSet_For_DGV()
    End Sub

    '供應商商品_採購清單
    Friend Sub SQL_供應商商品_採購清單()
        ' 低網 is set before the connection is opened; nothing in between depends on that order.
        If 低網速模式 = False Then
            低網 = ", 物料圖庫.圖檔 AS Image"
        Else
            低網 = ""
        End If
        Call ConnOpen_ERP()
        ' Products of supplier PA with their specs, where QQ supplies the 規格庫抬頭 captions in 系統語言
        ' as AA1 to AA8. The RIGHT OUTER JOIN keeps every product row. The WHERE on 物料編碼庫轉語言.語言
        ' then drops products whose material found no translation, because 語言 is NULL for them.
        SQL1 = "SELECT    供應商產品清單.流水碼 AS 項次, 供應商產品清單.料號, 物料編碼庫轉語言.品名, 供應商產品清單.單價, 供應商產品清單.備註, 
                          物料資訊控制表.規格庫編號, 物料規格表.A1, 物料規格表.A2, 物料規格表.A3, 物料規格表.A4, 物料規格表.A5, 
                          物料規格表.A6, 物料規格表.A7, 物料規格表.A8, QQ.A1 AS AA1, QQ.A2 AS AA2, QQ.A3 AS AA3, QQ.A4 AS AA4, 
                          QQ.A5 AS AA5, QQ.A6 AS AA6, QQ.A7 AS AA7, QQ.A8 AS AA8, 供應商產品清單.日期, 物料資訊控制表.群組碼, 物料資訊控制表.料號原則 " & 低網 & "
                FROM      物料資訊控制表 INNER JOIN
                          物料規格表 ON 物料資訊控制表.料號原則 = 物料規格表.料號原則 INNER JOIN
                          物料圖庫 ON 物料規格表.料號原則 = 物料圖庫.料號原則 INNER JOIN
                          (SELECT          規格庫抬頭指定, A1, A2, A3, A4, A5, A6, A7, A8, 語言
                           FROM            規格庫抬頭
                           WHERE          (語言 LIKE '" & 系統語言 & "')) AS QQ ON 
                          物料資訊控制表.規格庫抬頭指定 = QQ.規格庫抬頭指定 INNER JOIN
                          物料編碼庫轉語言 ON 物料規格表.料號原則 = 物料編碼庫轉語言.料號原則 RIGHT OUTER JOIN
                          供應商產品清單 ON 物料規格表.料號 = 供應商產品清單.料號
                WHERE    (供應商產品清單.流水碼 LIKE '" & PA & "') AND (物料編碼庫轉語言.語言 LIKE '" & 系統語言 & "')
                ORDER BY  供應商產品清單.料號"
        Call CmdSet_For_DGV()
    End Sub

    '供應商商品_採購清單_新增
    Friend Sub SQL_供應商商品_採購清單_新增()
        Call ConnOpen_ERP()
        ' Adds product PA2 for supplier PA1 with price PA3, note PA4 and date PA5.
        SQL1 = "INSERT INTO 供應商產品清單 (流水碼, 料號, 單價, 備註, 日期) VALUES (N'" & PA1 & "',N'" & PA2 & "',N'" & PA3 & "',N'" & PA4 & "',N'" & PA5 & "')"
        Call CmdSet_For_dr()
    End Sub

    '供應商商品_採購清單_修改
    Friend Sub SQL_供應商商品_採購清單_修改()
        Call ConnOpen_ERP()
        ' Changes the price and date of product PA2 for supplier PA1.
        SQL1 = "UPDATE 供應商產品清單 SET 單價 = N'" & PA3 & "', 日期 = N'" & PA5 & "' WHERE 流水碼 LIKE N'" & PA1 & "' AND 料號 LIKE N'" & PA2 & "'"
        Call CmdSet_For_dr()
    End Sub

    '供應商商品_採購清單_查詢
    Friend Sub SQL_供應商商品_採購清單_查詢()
        Call ConnOpen_ERP()
        ' Returns 料號 when supplier PA1 already lists PA2. An empty result means the caller should
        ' insert rather than update.
        SQL1 = "SELECT 料號 FROM  供應商產品清單 WHERE 流水碼 LIKE N'" & PA1 & "' AND 料號 LIKE N'" & PA2 & "'"
        Call CmdSet_For_dr()
    End Sub

    '供應商商品_採購清單_修改1
    Friend Sub SQL_供應商商品_採購清單_修改1()
        Call ConnOpen_ERP()
        ' Changes the price and note, with the note passed through SQL引號.
        SQL1 = "UPDATE 供應商產品清單 SET 單價 = N'" & PA3 & "', 備註 = N'" & SQL引號(PA4) & "' WHERE 流水碼 LIKE N'" & PA1 & "' AND 料號 LIKE N'" & PA2 & "'"
        Call CmdSet_For_dr()
    End Sub

    '供應商商品_採購清單_刪除
    Friend Sub SQL_供應商商品_採購清單_刪除()
        Call ConnOpen_ERP()
        ' Removes product PA2 from supplier PA1's list.
        SQL1 = "DELETE 供應商產品清單 WHERE 流水碼 LIKE N'" & PA1 & "' AND 料號 LIKE N'" & PA2 & "'"
        Call CmdSet_For_dr()
    End Sub

#End Region

#End Region


#Region "採購單一覽表"
    '建築物料採購單一覽表_明細
    Friend Sub SQL_建築物料採購單一覽表_明細()
        Call ConnOpen_ERP()
        If 低網速模式 = False Then
            低網 = ", 物料圖庫.圖檔 AS Image"
        Else
            低網 = ""
        End If
        ' Lines of the order typed on the history form. 採購單號 is aliased 請購單號, and the real 請購單號 is
        ' returned as [KEY].
        SQL1 = "SELECT      採購單明細表.採購單號 AS 請購單號, 採購單明細表.項次 AS [" & 表頭(11) & "], 採購單明細表.合約號 AS [" & 表頭(134) & "],
                            物料編碼庫轉語言.品名 AS [" & 表頭(12) & "], 物料規格表.A1 AS [" & 表頭(13) & "], 
                            採購單明細表.備註 AS [" & 表頭(14) & "], 採購單明細表.數量 AS [" & 表頭(15) & "], 
                            採購單明細表.單位 AS [" & 表頭(16) & "], 採購單明細表.單價 AS [" & 表頭(26) & "], 
                            採購單明細表.數量 * 採購單明細表.單價 AS [" & 表頭(27) & "], 採購單明細表.群組碼, 
                            採購單明細表.料號原則, 採購單明細表.料號, 物料規格表.圖檔編號, 採購單明細表.項次, 採購單明細表.請購單號 AS [KEY], 物料資訊控制表.規格庫編號, 
                            物料資訊控制表.規格庫抬頭指定, 物料規格表.A2, 物料規格表.A3, 物料規格表.A4, 
                            物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8,採購單明細表.申請人 AS [" & 表頭(19) & "]" & 低網 & "
                 FROM       採購單明細表 INNER JOIN
                            物料圖庫 ON 採購單明細表.群組碼 = 物料圖庫.群組碼 AND 
                            採購單明細表.料號原則 = 物料圖庫.料號原則 INNER JOIN
                            物料編碼庫 ON 採購單明細表.群組碼 = 物料編碼庫.群組碼 AND 
                            採購單明細表.料號原則 = 物料編碼庫.料號原則 LEFT OUTER JOIN
                            物料資訊控制表 ON 採購單明細表.料號原則 = 物料資訊控制表.料號原則 LEFT OUTER JOIN
                            HX選擇按鈕 ON 採購單明細表.採購單號 = HX選擇按鈕.對應 LEFT OUTER JOIN
                            物料規格表 ON 採購單明細表.料號 = 物料規格表.料號 INNER JOIN
                            物料編碼庫轉語言 ON 物料編碼庫.料號原則 = 物料編碼庫轉語言.料號原則 AND 
                            物料編碼庫.群組碼 = 物料編碼庫轉語言.群組碼
                 WHERE     (採購單明細表.採購單號 LIKE N'" & SQL引號(採購單歷史檔案.採購單號_tb.Text) & "') AND (物料編碼庫轉語言.語言 LIKE N'" & 系統語言 & "')
                 ORDER BY   [" & 表頭(11) & "]"
        Call CmdSet_For_DGV()
    End Sub


    '建築物料採購單一覽表_已核准
    Friend Sub SQL_建築物料採購單一覽表_已核准()
        Call ConnOpen_ERP()
        ' Approved, non-voided orders with buyer and print data, sorted by characters 7 to 14 of
        ' the number.
        SQL1 = "SELECT 採購單號 AS [" & 表頭(18) & "], 供應商編號, 需求日期, 使用地點, 核對員, 核對日期, 詢價員, 尋價日期, 核准, 核准日期, 簽名檔編號, 驗證碼, 請購單號, DISC, 稅, PPN, 
                           一級核准簽名檔編號, 一級核准核准日期, 採購員, 採購日期
                FROM 採購單控制表 WHERE (核准 NOT LIKE N'') AND (核准 NOT LIKE N'作廢%') ORDER BY   SUBSTRING(採購單號, 7, 8) DESC"
        Call CmdSet_For_DGV()
    End Sub

    '建築物料採購單一覽表_已作廢
    Friend Sub SQL_建築物料採購單一覽表_已作廢()
        Call ConnOpen_ERP()
        ' Grades of 4 or lower see every voided order; other grades see only the orders where they
        ' were the inquirer.
        If Val(登入人級別) <= 4 Then
            SQL1 = "SELECT 採購單號 AS [" & 表頭(18) & "], 供應商編號, 需求日期, 使用地點, 核對員, 核對日期, 詢價員, 尋價日期, 核准, 核准日期, 簽名檔編號, 驗證碼, 請購單號, DISC, 稅, PPN, 
                           一級核准簽名檔編號
                    FROM 採購單控制表 WHERE (核准 LIKE N'作廢%') ORDER BY   採購單號 DESC"
        Else
            SQL1 = "SELECT 採購單號 AS [" & 表頭(18) & "], 供應商編號, 需求日期, 使用地點, 核對員, 核對日期, 詢價員, 尋價日期, 核准, 核准日期, 簽名檔編號, 驗證碼, 請購單號, DISC, 稅, PPN, 
                           一級核准簽名檔編號
                    FROM 採購單控制表 WHERE (詢價員 LIKE N'" & gUserName & "') AND (核准 LIKE N'作廢%') ORDER BY   採購單號 DESC"
        End If
        Call CmdSet_For_DGV()
    End Sub

    '物料採購單_首次列印
    Friend Sub SQL_物料採購單_首次列印()
        Call ConnOpen_ERP()

        ' Stamps the current user and Today as buyer and purchase date on the order from the
        ' history form. Today becomes text through concatenation, so its format follows the
        ' machine's culture settings.
        SQL1 = "UPDATE 採購單控制表 SET  採購員 = N'" & gUserName & "', 採購日期 = N'" & Today & "' WHERE (採購單號 LIKE N'" & SQL比對(採購單歷史檔案.採購單號_tb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub
#End Region

#Region "來料驗收與指定入庫"
    '建築物料來料驗收與指定入庫_入庫明細
    Friend Sub SQL_建築物料來料驗收與指定入庫_入庫明細()
        Call ConnOpen_ERP()
        If 低網速模式 = False Then
            低網 = ", 物料圖庫.圖檔"
        Else
            低網 = ""
        End If
        ' Warehouse entries of 執行單號 PA20. The RIGHT OUTER JOINs keep every entry even without a
        ' material or purchase match, but the last INNER JOIN to the translation table then
        ' requires a 物料編碼庫 match in 系統語言.
        SQL1 = "SELECT      倉儲明細表.資料流水號 AS [" & 表頭(137) & "],採購單明細表.合約號 AS [" & 表頭(134) & "], 物料編碼庫轉語言.品名 AS [" & 表頭(12) & "], 
                            物料規格表.A1 AS [" & 表頭(13) & "], 倉儲明細表.入庫 AS [" & 表頭(45) & "], 倉儲明細表.出庫 AS [" & 表頭(46) & "], 
                            物料編碼庫.單位 AS [" & 表頭(16) & "], 倉儲明細表.備註 AS [" & 表頭(14) & "], 物料規格表.群組碼, 物料規格表.料號原則, 
                            物料規格表.圖檔編號, 物料規格表.群組碼 AS 群組碼1, 物料規格表.A2, 物料規格表.A3, 物料規格表.A4, 物料規格表.A5, 物料規格表.A6, 
                            物料規格表.A7, 物料規格表.A8, 物料資訊控制表.規格庫編號, 物料資訊控制表.規格庫抬頭指定 " & 低網 & "
                 FROM       物料圖庫 INNER JOIN
                            物料規格表 ON 物料圖庫.群組碼 = 物料規格表.群組碼 AND 
                            物料圖庫.料號原則 = 物料規格表.料號原則 INNER JOIN
                            物料編碼庫 ON 物料規格表.群組碼 = 物料編碼庫.群組碼 AND 
                            物料規格表.料號原則 = 物料編碼庫.料號原則 INNER JOIN
                            物料資訊控制表 ON 物料規格表.群組碼 = 物料資訊控制表.群組碼 AND 
                            物料規格表.料號原則 = 物料資訊控制表.料號原則 RIGHT OUTER JOIN
                            採購單明細表 RIGHT OUTER JOIN
                            倉儲明細表 ON 採購單明細表.料號 = 倉儲明細表.料號 AND 採購單明細表.採購單號 = 倉儲明細表.採購單號 ON 
                            物料規格表.料號 = 倉儲明細表.料號 INNER JOIN
                            物料編碼庫轉語言 ON 物料編碼庫.料號原則 = 物料編碼庫轉語言.料號原則 AND 
                            物料編碼庫.群組碼 = 物料編碼庫轉語言.群組碼
                 WHERE     (倉儲明細表.執行單號 LIKE N'" & PA20 & "') AND (物料編碼庫轉語言.語言 LIKE N'" & 系統語言 & "')
                 ORDER BY   倉儲明細表.資料流水號"
        Call CmdSet_For_DGV()
    End Sub
    '建築物料來料驗收與指定入庫_已核准
    Friend Sub SQL_建築物料來料驗收與指定入庫_已核准()
        Call ConnOpen_ERP()
        ' Approved, non-voided orders with at least one line whose 已收貨 is 0, one row per order
        ' through GROUP BY. A NULL 已收貨 fails the = 0 test; SQL_建築物料來料驗收與指定入庫_已收貨NULL修改 turns such
        ' NULLs into '0'.
        SQL1 = "SELECT      採購單控制表.採購單號 AS [" & 表頭(18) & "], 採購單控制表.供應商編號, 採購單控制表.需求日期, 採購單控制表.使用地點, 
                            採購單控制表.核對員, 採購單控制表.核對日期, 採購單控制表.詢價員, 採購單控制表.尋價日期, 採購單控制表.核准, 
                            採購單控制表.核准日期, 採購單控制表.簽名檔編號, 採購單控制表.驗證碼, 採購單控制表.請購單號, 採購單控制表.DISC, 
                            採購單控制表.稅, 採購單控制表.PPN
                 FROM       採購單控制表 LEFT OUTER JOIN 採購單明細表 ON 採購單控制表.採購單號 = 採購單明細表.採購單號
                 WHERE      (採購單控制表.核准 NOT LIKE N'') AND (採購單控制表.核准 NOT LIKE N'作廢%') AND (採購單明細表.已收貨 = 0)
                 GROUP BY   採購單控制表.採購單號, 採購單控制表.供應商編號, 採購單控制表.需求日期, 採購單控制表.使用地點, 採購單控制表.核對員, 
                            採購單控制表.核對日期, 採購單控制表.詢價員, 採購單控制表.尋價日期, 採購單控制表.核准, 採購單控制表.核准日期, 
                            採購單控制表.簽名檔編號, 採購單控制表.驗證碼, 採購單控制表.請購單號, 採購單控制表.DISC, 採購單控制表.稅, 採購單控制表.PPN
                 ORDER BY   採購單控制表.採購單號 DESC"
        Call CmdSet_For_DGV()
    End Sub
    '建築物料來料驗收與指定入庫_採購明細
    Friend Sub SQL_建築物料來料驗收與指定入庫_採購明細()
        Call ConnOpen_ERP()
        If 低網速模式 = False Then
            低網 = ", 物料圖庫.圖檔"
        Else
            低網 = ""
        End If
        ' Lines of the order typed on the receiving form, with their 已收貨 flag and line total.
        SQL1 = "SELECT      採購單明細表.採購單號 AS 請購單號, 採購單明細表.項次 AS [" & 表頭(11) & "],採購單明細表.合約號 AS [" & 表頭(134) & "],
                            物料編碼庫轉語言.品名 AS [" & 表頭(12) & "], 物料規格表.A1 AS [" & 表頭(13) & "], 
                            採購單明細表.備註 AS [" & 表頭(14) & "], 採購單明細表.數量 AS [" & 表頭(15) & "], 
                            採購單明細表.單位 AS [" & 表頭(16) & "], 採購單明細表.單價 AS [" & 表頭(26) & "], 
                            採購單明細表.數量 * 採購單明細表.單價 AS [" & 表頭(27) & "], 
                            採購單明細表.已收貨 AS [" & 表頭(25) & "], 採購單明細表.群組碼, 
                            採購單明細表.料號原則, 採購單明細表.料號, 物料規格表.圖檔編號, 採購單明細表.項次, 物料規格表.A2, 物料規格表.A3, 
                            物料規格表.A4, 物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8, 
                            物料資訊控制表.規格庫編號, 物料資訊控制表.規格庫抬頭指定 " & 低網 & "
                FROM        採購單明細表 INNER JOIN
                            物料圖庫 ON 採購單明細表.群組碼 = 物料圖庫.群組碼 AND 
                            採購單明細表.料號原則 = 物料圖庫.料號原則 INNER JOIN
                            物料編碼庫 ON 採購單明細表.群組碼 = 物料編碼庫.群組碼 AND 
                            採購單明細表.料號原則 = 物料編碼庫.料號原則 LEFT OUTER JOIN
                            物料資訊控制表 ON 採購單明細表.料號原則 = 物料資訊控制表.料號原則 LEFT OUTER JOIN
                            物料規格表 ON 採購單明細表.料號 = 物料規格表.料號 INNER JOIN
                            物料編碼庫轉語言 ON 物料編碼庫.料號原則 = 物料編碼庫轉語言.料號原則 AND 
                            物料編碼庫.群組碼 = 物料編碼庫轉語言.群組碼
                 WHERE     (採購單明細表.採購單號 LIKE N'" & SQL引號(採購單驗收.採購單號_tb.Text) & "') AND (物料編碼庫轉語言.語言 LIKE N'" & 系統語言 & "')
                 ORDER BY   [" & 表頭(11) & "]"
        Call CmdSet_For_DGV()
    End Sub

    '建築物料來料驗收與指定入庫_未入庫
    Friend Sub SQL_建築物料來料驗收與指定入庫_未入庫()
        Call ConnOpen_ERP()
        If 低網速模式 = False Then
            低網 = ", 物料圖庫.圖檔"
        Else
            低網 = ""
        End If
        ' Lines that are received (已收貨 = 1) but not yet put into storage (已申請入庫 = 0). PA14 is
        ' appended as raw SQL after the fixed conditions, so it must be empty or begin with AND.
        ' The first 3 characters of 使用地點 fill the 表頭(135) column.
        SQL1 = "SELECT      HX選擇按鈕.選擇 AS [" & 表頭(44) & "], 採購單明細表.採購單號 AS [" & 表頭(18) & "], 採購單明細表.合約號 AS [" & 表頭(134) & "] ,
                            物料編碼庫轉語言.品名 AS [" & 表頭(12) & "], 
                            物料規格表.A1 AS [" & 表頭(13) & "], 採購單明細表.備註 AS [" & 表頭(14) & "], 採購單明細表.數量 AS [" & 表頭(15) & "], 
                            採購單明細表.單位 AS [" & 表頭(16) & "], 採購單明細表.料號, 物料規格表.群組碼, 採購單明細表.料號原則, 物料規格表.圖檔編號, 
                            LEFT(採購單控制表.使用地點, 3) AS [" & 表頭(135) & "], 採購單控制表.使用地點 AS [" & 表頭(136) & "], 採購單明細表.項次 ,
                            採購單明細表.請購單號, 物料規格表.A2, 物料規格表.A3, 
                            物料規格表.A4, 物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8, 
                            物料資訊控制表.規格庫編號, 物料資訊控制表.規格庫抬頭指定" & 低網 & "
                FROM        採購單明細表 INNER JOIN 物料圖庫 ON 採購單明細表.群組碼 = 物料圖庫.群組碼 AND 採購單明細表.料號原則 = 物料圖庫.料號原則 INNER JOIN
                            採購單控制表 ON 採購單明細表.採購單號 = 採購單控制表.採購單號 INNER JOIN 物料編碼庫 ON 採購單明細表.群組碼 = 
                            物料編碼庫.群組碼 AND 採購單明細表.料號原則 = 物料編碼庫.料號原則 LEFT OUTER JOIN 物料規格表 ON 採購單明細表.料號 = 物料規格表.料號 LEFT OUTER JOIN
                            HX選擇按鈕 ON 採購單明細表.採購單號 = HX選擇按鈕.對應 LEFT OUTER JOIN
                            物料資訊控制表 ON 採購單明細表.料號原則 = 物料資訊控制表.料號原則 INNER JOIN
                            物料編碼庫轉語言 ON 物料編碼庫.料號原則 = 物料編碼庫轉語言.料號原則 AND 
                            物料編碼庫.群組碼 = 物料編碼庫轉語言.群組碼
                WHERE      (採購單明細表.已收貨 = 1) AND (採購單明細表.已申請入庫 = 0) AND (物料編碼庫轉語言.語言 LIKE N'" & 系統語言 & "') " & PA14 & "
                ORDER BY   [" & 表頭(18) & "], 採購單明細表.料號"
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_建築物料來料驗收與指定入庫_入庫申請()
        Call ConnOpen_ERP()
        ' One row per 執行單號 and warehouse name for entries flagged 指定入庫 that have no warehouse work
        ' and do have a purchase number, which are the values the insert below writes.
        SQL1 = "SELECT 倉儲明細表.執行單號 AS [" & 表頭(47) & "], 倉儲分區控制表.倉名 AS [" & 表頭(48) & "]
                FROM 倉儲明細表 LEFT OUTER JOIN 倉儲分區控制表 ON 倉儲明細表.倉級 = 倉儲分區控制表.倉級 AND 倉儲明細表.倉名編號 = 倉儲分區控制表.倉名編號
                WHERE (倉儲明細表.狀態 LIKE N'指定入庫') AND (倉儲明細表.倉庫作業 LIKE N'') AND (倉儲明細表.採購單號 NOT LIKE N'')
                GROUP BY 倉儲明細表.執行單號, 倉儲分區控制表.倉名"
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_建築物料來料驗收與指定入庫_已申請入庫NULL修改()
        Call ConnOpen_ERP()
        ' Turns NULL 已申請入庫 into '0' across all lines, because the not-yet-stored list tests = 0,
        ' which NULL fails.
        SQL1 = "UPDATE 採購單明細表 SET 已申請入庫 = N'0' WHERE (已申請入庫 IS NULL)"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_入庫申請無料號()
        Call ConnOpen_ERP()
        ' Warehouse entries whose material resolves to no 原則說明. The RIGHT OUTER JOINs keep all
        ' entries, and the NULL marks those with no spec, image or code row.
        SQL1 = "SELECT     倉儲明細表.資料流水號, 物料編碼庫.原則說明 AS 品名, 採購單明細表.規格, 倉儲明細表.入庫, 倉儲明細表.出庫, 
                           採購單明細表.單位, 倉儲明細表.備註, 物料規格表.群組碼, 物料規格表.料號原則, 物料規格表.圖檔編號, 
                           倉儲明細表.料號
                FROM       物料圖庫 INNER JOIN
                           物料規格表 ON 物料圖庫.群組碼 = 物料規格表.群組碼 AND 
                           物料圖庫.料號原則 = 物料規格表.料號原則 INNER JOIN
                           物料編碼庫 ON 物料規格表.料號原則 = 物料編碼庫.料號原則 RIGHT OUTER JOIN
                           採購單明細表 RIGHT OUTER JOIN
                           倉儲明細表 ON 採購單明細表.料號 = 倉儲明細表.料號 AND 採購單明細表.採購單號 = 倉儲明細表.採購單號 ON 
                           物料規格表.料號 = 倉儲明細表.料號
                WHERE     (物料編碼庫.原則說明 IS NULL)
                ORDER BY   倉儲明細表.資料流水號"
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Only assigns SQL1; it opens no connection and runs nothing itself. It selects materials
    ''' whose 群組碼 starts with PA1 (a % is appended), aliased No, PN_Bagian and Pernyataan_Prinsip,
    ''' and ORDER BY refers to those aliases.
    ''' </summary>
    Friend Sub SQL_物料清單一()
        SQL1 = "SELECT 物料編碼庫.群組碼 AS No, 物料編碼庫.料號原則 AS PN_Bagian, 物料編碼庫.原則說明 AS Pernyataan_Prinsip, 物料編碼庫.群組碼, 物料編碼庫.料號原則, 
                       物料編碼庫.單位
                FROM   物料編碼庫 INNER JOIN 物料圖庫 ON 物料編碼庫.群組碼 = 物料圖庫.群組碼 AND 物料編碼庫.料號原則 = 物料圖庫.料號原則
                WHERE  (物料編碼庫.群組碼 LIKE N'" & PA1 & "%')
                ORDER BY   Pernyataan_Prinsip, PN_Bagian"
    End Sub

    Friend Sub SQL_建築物料來料驗收與指定入庫_已收貨NULL修改()
        Call ConnOpen_ERP()
        ' Turns NULL 已收貨 into '0' so those lines pass the = 0 test of the receiving list.
        SQL1 = "UPDATE 採購單明細表 SET  已收貨 = N'0' WHERE (已收貨 IS NULL)"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_建築物料來料驗收與指定入庫_倉儲明細表_新增()
        Call ConnOpen_ERP()
        ' Maps PA3 to 資料流水號, PA4 to 執行單號, PA5 to 倉級, PA6 to 倉名編號, PA2 to 料號, PA7 to the 入庫
        ' quantity, PA9 to 備註 and PA8 to 採購單號. 出庫 is '0', 狀態 is 指定入庫 and 倉庫作業 is empty, which are
        ' the values the storage-request list filters on.
        SQL1 = "INSERT INTO 倉儲明細表 (資料流水號, 執行單號, 倉級, 倉名編號, 料號, 入庫, 出庫, 備註, 狀態, 採購單號, 申請人, 申請日期, 審核人, 審核日期, 倉庫作業, 作業日期, 使用位置) 
                VALUES (N'" & PA3 & "',N'" & PA4 & "',N'" & PA5 & "',N'" & PA6 & "',N'" & PA2 & "',N'" & PA7 & "', N'0', N'" & PA9 & "', N'指定入庫', N'" & PA8 & "', N'" & gUserName & "', 
                        N'" & DTP & "', N'', N'', N'', N'', N'')"
        Call CmdSet_For_dr()
    End Sub


    Friend Sub SQL_採購單明細表_已申請入庫修改()
        Call ConnOpen_ERP()
        ' Flags every line of order PA8 with 料號 PA2 as requested for storage, which takes them off
        ' the not-yet-stored list. If two lines share a material, both are flagged.
        SQL1 = "UPDATE 採購單明細表 SET 已申請入庫 = N'1' WHERE (採購單號 LIKE N'" & PA8 & "' AND 料號 LIKE N'" & PA2 & "')"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_採購單明細表_已收貨修改()
        Call ConnOpen_ERP()
        ' Sets 已收貨 of line PA2 on order PA1 to BL1.
        SQL1 = "UPDATE 採購單明細表 SET  已收貨 = N'" & BL1 & "' WHERE (採購單號 LIKE N'" & PA1 & "') AND (項次 LIKE N'" & PA2 & "')"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_請購單控制表_已收貨修改()
        Call ConnOpen_ERP()
        ' Sets 已收貨 to BL2 on every request header whose 採購單號 matches PA3.
        SQL1 = "UPDATE 請購單控制表 SET  已收貨 = N'" & BL2 & "' WHERE (採購單號 LIKE N'" & PA3 & "')"
        Call CmdSet_For_dr()
    End Sub


#End Region

#End Region

End Module

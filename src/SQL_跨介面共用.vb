''' <summary>
''' Holds the SQL builders that many screens share for the ERP data. Each Sub opens a connection
''' with ConnOpen_ERP or ConnOpen, writes one statement into the shared SQL1 string, and passes it
''' to CmdSet_For_dr or CmdSet_For_DGV to run. Inputs come from module-level globals such as PA and
''' its numbered variants, NU1, BL1, DTP, DTP2, gUserName and 系統語言, so a caller has to set them
''' before the call. Bracketed aliases from the 表頭 array or the AAA variables name many of the
''' result columns. SQL1 is overwritten on every call, so only the most recently built statement is
''' the one that runs. The three 物料清單 Subs only build SQL1 and 低網.
''' </summary>
Module SQL_跨介面共用
    '工程圖片資料庫查詢
    Friend Sub SQL_圖片資料庫查詢()
        Call ConnOpen_ERP()
        ' TOP (1) with ORDER BY 工程圖片資料庫 returns the first database by name among the rows flagged
        ' 是否可用 = 0. If no row carries that flag, nothing comes back.
        SQL1 = "SELECT TOP (1) 工程圖片資料庫, 是否可用 FROM 工程圖片資料庫管理 WHERE 是否可用 = 0 ORDER BY 工程圖片資料庫"
        Call CmdSet_For_dr()
    End Sub
    '工程文件資料庫查詢
    Friend Sub SQL_文件資料庫查詢()
        Call ConnOpen_ERP()
        ' Uses the same selection rule as the image lookup above, here on 工程文件資料庫管理: the first row
        ' by name with 是否可用 = 0, or no row at all.
        SQL1 = "SELECT TOP (1) 工程文件資料庫, 是否可用 FROM 工程文件資料庫管理 WHERE 是否可用 = 0 ORDER BY 工程文件資料庫"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_倉儲明細表_備註修改_使用位置1()
        Call ConnOpen_ERP()
        ' Single quotes in PA are doubled so the remark stays inside the N'...' literal. The row
        ' is chosen by exact 資料流水號 equality with PA1. This UPDATE goes through the same
        ' CmdSet_For_dr call as the reads.
        SQL1 = "UPDATE 倉儲明細表 SET 備註 = N'" & Replace(PA, "'", "''") & "' WHERE (資料流水號 = N'" & PA1 & "')"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_加權平均()
        Call ConnOpen_ERP()
        ' Weighted average price per part. For example, lines of 10 at 5 and 30 at 9 give
        ' (50+270)/40 = 8. Rows with 單價 of 0 or below are left out. If the remaining quantities of
        ' a part sum to zero, SQL Server raises a divide-by-zero error.
        SQL1 = "SELECT    料號, SUM(數量 * 單價) / SUM(數量) AS 單價
                             FROM      採購單明細表
                             WHERE (料號 LIKE  N'" & PA & "') AND  單價 > 0
                             GROUP BY  料號 "
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_最近日期()
        Call ConnOpen_ERP()
        ' The WHERE conditions on 料號 and 單價 discard control rows that have no priced detail row.
        ' TOP(1) ordered by 核准日期 DESC then returns the price from the most recently approved order
        ' for the part.
        SQL1 = "SELECT   TOP(1) 採購單明細表.料號, 採購單明細表.單價
                             FROM     採購單明細表 RIGHT OUTER Join 採購單控制表 ON 採購單明細表.採購單號 = 採購單控制表.採購單號
                             WHERE    (料號 LIKE  N'" & PA & "') AND  單價 > 0
                             ORDER BY 採購單控制表.核准日期  DESC "
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_FTP資料夾路徑分配()
        Call ConnOpen()
        ' This read and the next few use ConnOpen rather than ConnOpen_ERP, so they run on
        ' whatever connection ConnOpen sets up.
        SQL1 = "SELECT 資料夾名稱, 指定頁面, 備註, 指定 FROM FTP資料夾管理 ORDER BY 指定"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_系統使用者卡號讀取()
        Call ConnOpen()
        ' Rows are sorted by 級別 ascending, then by ID卡號 descending within each level.
        SQL1 = "SELECT 姓名, 級別, ID卡號, 部門 FROM 使用者權限管理表 ORDER BY 級別, ID卡號 DESC"
        Call CmdSet_For_DGV()
    End Sub
    '系统版本验证
    Friend Sub SQL_系統版本號驗證()
        Call ConnOpen()
        ' There is no WHERE clause and no TOP, so every row of 版本號管理 comes back, in no guaranteed
        ' order.
        SQL1 = "SELECT 系統認證版本號 FROM 版本號管理 "
        Call CmdSet_For_dr()
    End Sub
    '指定倉庫_下拉表單
    Friend Sub SQL_指定倉庫_下拉表單()
        Call ConnOpen_ERP()
        ' 倉儲倉級2 is matched with LIKE, so a value that contains % or _ matches several levels. CXL
        ' = '0' keeps only rows carrying that flag.
        SQL1 = "SELECT 倉名 FROM 倉儲分區控制表 WHERE (倉級 LIKE N'" & 倉儲倉級2 & "') AND CXL = '0' ORDER BY 倉級, 倉名編號"
        Call CmdSet_For_dr()
    End Sub
    '系統語言導入
    Friend Sub SQL_系統語言導入()
        Call ConnOpen_ERP()
        ' Both 介面 and 系統語言 must match, which yields the 控件/內容 pairs for that one combination,
        ' sorted by 控件.
        SQL1 = "SELECT 控件, 內容 FROM 系統介面語言 WHERE (編碼 LIKE N'" & 介面 & "') AND (語言 LIKE N'" & 系統語言 & "') ORDER BY 控件"
        Call CmdSet_For_DGV()
    End Sub
    '系統預設值
    Friend Sub SQL_系統預設值()
        Call ConnOpen()
        ' Returns these seven columns from every row of 系統預設值. Nothing in the query limits the
        ' result to a single row.
        SQL1 = "SELECT 密碼重設天數, 行政採購二級, 建築採購二級, 比例1, 比例2, 比例3, 圖片伺服器上限 FROM 系統預設值"
        Call CmdSet_For_dr()
    End Sub
    '系统语言
    Friend Sub SQL_系統語言()
        Call ConnOpen_ERP()
        ' 系統介面語言 holds one row per control per language. GROUP BY 語言 collapses this so each
        ' language appears once, sorted descending.
        SQL1 = "SELECT 語言 FROM 系統介面語言 GROUP BY 語言 ORDER BY 語言 DESC"
        Call CmdSet_For_dr()
    End Sub
    '系統閒置時間設定讀取
    Friend Sub SQL_系統閒置時間設定讀取()
        Call ConnOpen()
        ' Reads timeExit and timeExit2 together from every row of 系統閒置時間設定.
        SQL1 = "SELECT timeExit, timeExit2 FROM 系統閒置時間設定"
        Call CmdSet_For_dr()
    End Sub
    '指定倉儲_資料讀取
    Friend Sub SQL_指定倉儲_資料讀取()
        Call ConnOpen_ERP()
        ' This is the reverse of the drop-down list: given the warehouse name in PA6, it returns
        ' that warehouse's level and number. It uses the same CXL = '0' filter.
        SQL1 = "SELECT 倉級, 倉名編號 FROM 倉儲分區控制表 WHERE (倉名 LIKE N'" & PA6 & "') AND CXL = '0'"
        Call CmdSet_For_dr()
    End Sub
    '倉名下拉清單
    Friend Sub SQL_倉名_下拉清單()
        Call ConnOpen_ERP()
        ' Unlike 指定倉庫_下拉表單, there is no level filter here: it lists every warehouse with CXL =
        ' '0', ordered by level and then 倉名編號.
        SQL1 = "SELECT 倉名 FROM 倉儲分區控制表 WHERE CXL = '0' ORDER BY 倉級, 倉名編號"
        Call CmdSet_For_dr()
    End Sub


    '//讀取圖片
    Friend Sub SQL_物料圖庫_圖檔讀取()
        Call ConnOpen_ERP()
        ' Both 群組碼 (PA1) and 料號原則 (PA2) must match, which makes this the narrowest of the image
        ' reads.
        SQL1 = "SELECT 圖檔 FROM 物料圖庫 WHERE 群組碼 LIKE N'" & PA1 & "' AND 料號原則  LIKE N'" & PA2 & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料圖庫_圖檔讀取一()
        Call ConnOpen_ERP()
        ' Matches on 料號原則 alone, so several groups that share a rule can each return an image row.
        SQL1 = "SELECT 圖檔 FROM 物料圖庫 WHERE 料號原則 LIKE N'" & PA2 & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料圖庫_圖檔讀取二()
        Call ConnOpen_ERP()
        ' Runs the same statement as 圖檔讀取三. This one goes through CmdSet_For_dr, while that one
        ' goes through CmdSet_For_DGV.
        SQL1 = "SELECT 圖檔 FROM 物料圖庫 WHERE 圖片流水號 LIKE N'" & PA3 & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料圖庫_圖檔讀取三()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 圖檔 FROM 物料圖庫 WHERE 圖片流水號 LIKE N'" & PA3 & "'"
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_供應商資料表_公司名_下拉用()
        Call ConnOpen_ERP()
        ' PA is wrapped in % on both sides, so any supplier whose 供應商 contains the text matches.
        ' The three-part name reaches 我的資料庫 from the ERP connection.
        SQL1 = "SELECT 公司名 FROM 我的資料庫.dbo.供應商資料表 WHERE 供應商 LIKE N'%" & Replace(PA, "'", "''") & "%' ORDER BY 公司名"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_主管簽名檔管理_圖片流水號()
        Call ConnOpen_ERP()
        ' Returns the signature image stored under the 圖片流水號 in PA1.
        SQL1 = "SELECT 簽名檔圖片 FROM 我的資料庫.dbo.GCM主管簽名檔管理 WHERE 圖片流水號 LIKE N'" & PA1 & "'"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_規格庫抬頭讀取()
        Call ConnOpen_ERP()
        ' The language comes from the global 系統語言. 規格庫抬頭讀取_列印用 below runs the same query but takes
        ' the language from PA20.
        SQL1 = "SELECT 規格庫抬頭指定, A1, A2, A3, A4, A5, A6, A7, A8 FROM 規格庫抬頭 WHERE 規格庫抬頭指定 LIKE N'" & PA3 & "' AND 語言 LIKE N'" & 系統語言 & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_規格庫抬頭讀取_列印用()
        Call ConnOpen_ERP()
        ' PA20 supplies the language here, so a printout can use a language other than 系統語言.
        SQL1 = "SELECT 規格庫抬頭指定, A1, A2, A3, A4, A5, A6, A7, A8 FROM 規格庫抬頭 WHERE 規格庫抬頭指定 LIKE N'" & PA3 & "' AND 語言 LIKE N'" & PA20 & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_規格庫抬頭讀取二()
        Call ConnOpen_ERP()
        ' Reads the eight spec values A1–A8 for the part in PA4 from 物料規格表, not from 規格庫抬頭.
        SQL1 = "SELECT A1, A2, A3, A4, A5, A6, A7, A8 FROM 物料規格表 WHERE 料號 LIKE N'" & PA4 & "'"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_規格庫抬頭讀取三()
        Call ConnOpen_ERP()
        ' 表頭(67) names the first column, and LG carries 語言. Rows are sorted by header key, then by
        ' language descending.
        SQL1 = "SELECT 規格庫抬頭指定 AS [" & 表頭(67) & "], A1, A2, A3, A4, A5, A6, A7, A8, 語言 AS LG FROM  規格庫抬頭 ORDER BY 規格庫抬頭指定, 語言 DESC"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_年份清單_下拉清單()
        Call ConnOpen()
        ' Years are sorted descending, so the largest value comes first in the list.
        SQL1 = "SELECT  年份 FROM 年份清單 ORDER BY 年份 DESC"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_倉儲明細執行單號_刪除()
        Call ConnOpen_ERP()
        ' Removes the 執行單號 record only. 倉儲明細表_刪除 removes the detail rows that carry the same
        ' number, and each runs as its own separate statement.
        SQL1 = "DELETE FROM 倉儲明細執行單號 WHERE (執行單號 LIKE N'" & PA1 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_倉儲明細表_刪除()
        Call ConnOpen_ERP()
        ' Deletes every detail row whose 執行單號 matches PA1. Because the match uses LIKE, a % in PA1
        ' widens it to many numbers.
        SQL1 = "DELETE FROM 倉儲明細表 WHERE (執行單號 LIKE N'" & PA1 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_倉儲明細表_刪除二()
        Call ConnOpen_ERP()
        ' Deletes by 資料流水號 instead of 執行單號, which removes a single row when PA1 is an exact
        ' serial.
        SQL1 = "DELETE FROM 倉儲明細表 WHERE (資料流水號 LIKE N'" & PA1 & "')"
        Call CmdSet_For_dr()
    End Sub
    '倉儲明細執行單號_執行單號驗證
    Friend Sub SQL_倉儲明細執行單號_執行單號驗證()
        Call ConnOpen_ERP()
        ' Returns the number when it already exists. An empty result means PA1 is not recorded
        ' yet.
        SQL1 = "SELECT 執行單號 FROM 倉儲明細執行單號 WHERE (執行單號 LIKE N'" & PA1 & "')"
        Call CmdSet_For_dr()
    End Sub
    '倉儲明細執行單號_新增
    Friend Sub SQL_倉儲明細執行單號_新增()
        Call ConnOpen_ERP()
        ' Inserts without checking for an existing row. 執行單號驗證 is the read that reports whether
        ' PA1 is already present.
        SQL1 = "INSERT INTO 倉儲明細執行單號 (執行單號) VALUES (N'" & PA1 & "')"
        Call CmdSet_For_dr()
    End Sub
    '倉儲明細表_最後一筆資料
    Friend Sub SQL_倉儲明細表_最後一筆資料()
        Call ConnOpen_ERP()
        ' TOP (1) with DESC returns the highest 資料流水號 in the table, ordered according to that
        ' column's type.
        SQL1 = "SELECT TOP (1) 資料流水號 FROM 倉儲明細表 ORDER BY 資料流水號 DESC"
        Call CmdSet_For_dr()
    End Sub
    '物料規格表_查詢
    Friend Sub SQL_物料規格表_查詢()
        Call ConnOpen_ERP()
        ' An empty result means no spec row exists for the part pattern in PA.
        SQL1 = " SELECT  料號
                              FROM 物料規格表 
                              WHERE (料號 LIKE N'" & PA & "')"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_請購單明細表_刪除一筆資料()
        Call ConnOpen_ERP()
        ' The part number is concatenated into the text, while requisition number and line number
        ' are bound as the parameters @請購單號 and @項次.
        SQL1 = "DELETE FROM 請購單明細表 WHERE (料號 LIKE N'" & PA & "') AND (請購單號 = @請購單號) AND (項次 = @項次)"
        ' cmd is shared, so any parameters left over from an earlier call are cleared before the
        ' two used here are added.
        cmd.Parameters.Clear()
        ' AddWithValue infers the SQL type from the current values of PA2 and PA3.
        cmd.Parameters.AddWithValue("@請購單號", PA2)
        cmd.Parameters.AddWithValue("@項次", PA3)
        Call CmdSet_For_dr()
        ' Clearing again afterwards stops @請購單號 and @項次 from being sent along with the next
        ' statement that uses cmd.
        cmd.Parameters.Clear()
    End Sub
    Friend Sub SQL_倉儲明細表_備註修改()
        Call ConnOpen_ERP()
        ' Same remark update as SQL_倉儲明細表_備註修改_使用位置1, but it reads the text from PA10 and the
        ' serial from PA11.
        SQL1 = "UPDATE 倉儲明細表 SET 備註 = N'" & Replace(PA10, "'", "''") & "' WHERE (資料流水號 = N'" & PA11 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_倉儲明細表_確認單據是否申請()
        Call ConnOpen_ERP()
        ' A returned row means part PA2 already appears under 執行單號 PA1.
        SQL1 = "SELECT 料號 FROM 倉儲明細表 WHERE 執行單號 LIKE N'" & PA1 & "' AND 料號 LIKE N'" & PA2 & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_倉儲明細表_審核確認()
        Call ConnOpen_ERP()
        ' Writes the current user (quotes doubled) and DTP as reviewer and review date on every
        ' row of 執行單號 PA10 whose 倉級 matches PA11.
        SQL1 = "UPDATE 倉儲明細表 SET 審核人 = N'" & Replace(gUserName, "'", "''") & "', 審核日期 = N'" & DTP & "' WHERE (執行單號 = N'" & PA10 & "') AND (倉級 LIKE N'" & PA11 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_倉儲明細表_審核作廢()
        Call ConnOpen_ERP()
        ' Selects the same rows as 審核確認, but writes the reviewer as 作廢- followed by the user name,
        ' so the void is recorded in 審核人 itself.
        SQL1 = "UPDATE 倉儲明細表 SET 審核人 = N'作廢-" & Replace(gUserName, "'", "''") & "', 審核日期 = N'" & DTP & "' WHERE (執行單號 = N'" & PA10 & "') AND (倉級 LIKE N'" & PA11 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_倉庫資料查詢一()
        Call ConnOpen_ERP()
        ' Looks up level and name by the 倉名編號 in PA10.
        SQL1 = "SELECT 倉級, 倉名 FROM 倉儲分區控制表 WHERE (倉名編號 LIKE N'" & PA10 & "') AND CXL = '0'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_倉儲領料申請_使用工地()
        Call ConnOpen_ERP()
        ' 倉級 is fixed at N'3'. Apart from that, the list has the same shape as 指定倉庫_下拉表單.
        SQL1 = "SELECT 倉名 FROM 倉儲分區控制表 WHERE (倉級 LIKE N'3') AND CXL = '0' ORDER BY 倉級, 倉名編號"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_群組碼_下拉清單()
        Call ConnOpen_ERP()
        SQL1 = "SELECT  群組碼 FROM 物料群組 ORDER BY 群組碼"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_料號原則_下拉清單()
        Call ConnOpen_ERP()
        ' Lists the rules under the group code in PA, sorted by rule for the drop-down.
        SQL1 = "SELECT 料號原則 FROM 物料編碼庫 WHERE 群組碼 LIKE N'" & PA & "' ORDER BY 料號原則"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_料號原則前二_下拉清單()
        Call ConnOpen_ERP()
        ' Returns each distinct two-character prefix of 料號原則 once. For example, rules XY-PART-0001
        ' and XY-BOLT-0002 both yield XY.
        SQL1 = "SELECT LEFT(料號原則, 2) AS 原則前二 FROM 物料編碼庫 GROUP BY LEFT(料號原則, 2)"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_料號原則中段_下拉清單()
        Call ConnOpen_ERP()
        ' Drops the first three and the last five characters of each rule. Trace for XY-PART-0001:
        ' from position 4 gives PART-0001, reversed gives 1000-TRAP, from position 6 gives TRAP,
        ' reversed again gives PART. Rules of eight characters or fewer yield an empty string.
        SQL1 = "SELECT REVERSE(SUBSTRING(REVERSE(SUBSTRING(料號原則, 4, 50)), 6, 50)) AS 原則中段
                FROM 物料編碼庫
                WHERE (LEFT(料號原則, 2) LIKE N'" & PA9 & "')
                GROUP BY   REVERSE(SUBSTRING(REVERSE(SUBSTRING(料號原則, 4, 50)), 6, 50))
                ORDER BY   原則中段"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資訊控制表_原則查詢()
        Call ConnOpen_ERP()
        ' Returns the name, group, rule and spec-library keys for the rule in PA2.
        SQL1 = "SELECT 品名, 群組碼, 料號原則, 規格庫編號, 規格庫抬頭指定 FROM 物料資訊控制表 WHERE 料號原則 LIKE N'" & PA2 & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_倉儲明細表_備註修改_使用位置()
        Call ConnOpen_ERP()
        ' Updates 備註 and 使用位置 of the row with 資料流水號 PA12 in one statement.
        SQL1 = "UPDATE 倉儲明細表 SET 備註 = N'" & PA10 & "', 使用位置 = N'" & PA11 & "' WHERE (資料流水號 = N'" & PA12 & "')"
        Call CmdSet_For_dr()
    End Sub


    '建築.行政驗證碼
    Friend Sub SQL_行政驗證碼()
        Call ConnOpen_ERP()
        ' Returns the code when PA20 already exists in 樣品採購單控制表. An empty result means the code is
        ' not used yet.
        SQL1 = "SELECT 驗證碼 FROM 樣品採購單控制表 WHERE 驗證碼 LIKE N'" & PA20 & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_建築驗證碼()
        Call ConnOpen_ERP()
        ' Runs the identical statement to 行政驗證碼; both check 驗證碼 against 樣品採購單控制表.
        SQL1 = "SELECT 驗證碼 FROM 樣品採購單控制表 WHERE 驗證碼 LIKE N'" & PA20 & "'"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_主管簽名檔管理()
        Call ConnOpen_ERP()
        ' Level 0 sees every signature, newest serial first. Val also returns 0 for an empty or
        ' non-numeric 登入人級別, so those values take this branch too.
        If Val(登入人級別) = 0 Then
            SQL1 = "SELECT 圖片流水號 AS [" & 表頭(87) & "], 簽名檔人名 FROM 我的資料庫.dbo.GCM主管簽名檔管理 ORDER BY 圖片流水號 DESC"
        Else
            ' A non-zero level sees only rows whose 簽名檔人名 matches the user's own name, in
            ' ascending order.
            SQL1 = "SELECT 圖片流水號 AS [" & 表頭(87) & "], 簽名檔人名 FROM 我的資料庫.dbo.GCM主管簽名檔管理 WHERE 簽名檔人名 LIKE N'" & Replace(gUserName, "'", "''") & "' ORDER BY 圖片流水號"
        End If
        Call CmdSet_For_DGV()
    End Sub

    '//建築物料請購單_建築物料請購單申請_未核准
    Friend Sub SQL_建築物料請購單申請_未核准()
        Call ConnOpen_ERP()
        ' The QQQ subquery keeps the 職稱 values the current user is authorised for (授權 = 1). Joined
        ' through the applicant's 職稱, it shows only requisitions from those titles. 核准人 LIKE N''
        ' matches only an empty approver. A user with several authorised rows for one 職稱 sees each
        ' requisition once per such row.
        SQL1 = "SELECT      請購單控制表.請購單號 AS [" & 表頭(18) & "], 請購單控制表.申請人 AS [" & 表頭(19) & "], 
                            LEFT(請購單控制表.申請日期, 10) AS [" & 表頭(20) & "], 請購單控制表.核准人 AS [" & 表頭(21) & "], 
                            LEFT(請購單控制表.核准日期, 10) AS [" & 表頭(22) & "], 請購單控制表.需求日期,
                            請購單控制表.合約號 AS [" & 表頭(134) & "], 備註, 乙方, 甲方, 立約日, 序號
                FROM        請購單控制表 INNER JOIN
                            我的資料庫.dbo.使用者權限管理表 ON 請購單控制表.申請人 = 我的資料庫.dbo.使用者權限管理表.姓名 INNER JOIN
                                (SELECT          姓名, 帳號, 職稱, 時效, 授權
                                  FROM            我的資料庫.dbo.系統跨部門權限表
                                  WHERE         (姓名 LIKE N'" & Replace(gUserName, "'", "''") & "') AND (授權 = 1)) AS QQQ ON 
                            我的資料庫.dbo.使用者權限管理表.職稱 = QQQ.職稱
                WHERE      (請購單控制表.核准人 LIKE N'')  ORDER BY 請購單控制表.請購單號 DESC"
        Call CmdSet_For_DGV()
    End Sub
    '建築物料請購單_建築物料請購單申請_作廢清單
    Friend Sub SQL_建築物料請購單申請_作廢清單()
        Call ConnOpen_ERP()
        ' Uses the same joins as the pending list. Only the filter differs: it takes 核准人 values
        ' that begin with 作廢.
        SQL1 = "SELECT      請購單控制表.請購單號 AS [" & 表頭(18) & "], 請購單控制表.申請人 AS [" & 表頭(19) & "], 
                            LEFT(請購單控制表.申請日期, 10) AS [" & 表頭(20) & "], 請購單控制表.核准人 AS [" & 表頭(21) & "], 
                            LEFT(請購單控制表.核准日期, 10) AS [" & 表頭(22) & "], 請購單控制表.需求日期,
                            請購單控制表.合約號 AS [" & 表頭(134) & "], 備註, 乙方, 甲方, 立約日, 序號
                FROM        請購單控制表 INNER JOIN
                            我的資料庫.dbo.使用者權限管理表 ON 請購單控制表.申請人 = 我的資料庫.dbo.使用者權限管理表.姓名 INNER JOIN
                                (SELECT          姓名, 帳號, 職稱, 時效, 授權
                                  FROM 我的資料庫.dbo.系統跨部門權限表
                                  WHERE         (姓名 LIKE N'" & gUserName & "') AND (授權 = 1)) AS QQQ ON 
                            我的資料庫.dbo.使用者權限管理表.職稱 = QQQ.職稱
                WHERE      (請購單控制表.核准人 LIKE N'作廢%')  ORDER BY 請購單控制表.請購單號 DESC"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_建築物料請購單申請_存檔()
        Call ConnOpen_ERP()
        ' NU1 is written into 數量 as an N'' literal, which SQL Server converts to the column type.
        ' The line is chosen by 請購單號 PA4 and 項次 PA5.
        SQL1 = "UPDATE 請購單明細表 SET 備註 = N'" & Replace(PA1, "'", "''") & "', 數量 = N'" & NU1 & "', 單位 = N'" & Replace(PA2, "'", "''") & "', 用途 = N'" & Replace(PA3, "'", "''") & "'
                   WHERE (請購單號 LIKE N'" & PA4 & "' AND 項次 LIKE N'" & PA5 & "')"
        Call CmdSet_For_dr()
    End Sub
    '請購單明細表_指定刪除
    Friend Sub SQL_請購單明細表_指定刪除()
        Call ConnOpen_ERP()
        ' Deletes one requisition line, chosen by 請購單號 PA1 and 項次 PA2.
        SQL1 = "DELETE FROM 請購單明細表 WHERE (請購單號 LIKE N'" & PA1 & "' AND 項次 LIKE N'" & PA2 & "')"
        Call CmdSet_For_dr()
    End Sub
    '請購單明細表_項次修改
    Friend Sub SQL_請購單明細表_項次修改()
        Call ConnOpen_ERP()
        ' Renumbers a line: the row now at 項次 PA2 receives 項次 PA. If PA already exists on that
        ' requisition, both rows then share it.
        SQL1 = "UPDATE 請購單明細表 SET 項次 = N'" & PA & "' WHERE (請購單號 LIKE N'" & PA1 & "' AND 項次 LIKE N'" & PA2 & "')"
        Call CmdSet_For_dr()
    End Sub
    '行政物料請購單_樣品請購單申請_未核准清單
    Friend Sub SQL_行政物料請購單申請_未核准()
        Call ConnOpen_ERP()
        ' Applies the same title-based approval filter as the construction pending list, over the
        ' 樣品 tables, and returns only five columns.
        SQL1 = "SELECT   樣品請購單控制表.請購單號 AS [" & 表頭(18) & "], 樣品請購單控制表.申請人 AS [" & 表頭(19) & "], LEFT(樣品請購單控制表.申請日期, 10) AS [" & 表頭(20) & "], 
                         樣品請購單控制表.核准人 AS [" & 表頭(21) & "], LEFT(樣品請購單控制表.核准日期, 10) AS [" & 表頭(22) & "] 
                FROM     樣品請購單控制表 INNER JOIN 我的資料庫.dbo.使用者權限管理表 ON 樣品請購單控制表.申請人 = 我的資料庫.dbo.使用者權限管理表.姓名 INNER JOIN
                                (SELECT  姓名, 帳號, 職稱, 時效, 授權
                                  FROM   我的資料庫.dbo.系統跨部門權限表
                                  WHERE (姓名 LIKE N'" & gUserName & "') AND (授權 = 1)) AS QQQ ON 我的資料庫.dbo.使用者權限管理表.職稱 = QQQ.職稱 
                WHERE   (樣品請購單控制表.核准人 LIKE N'') 
                ORDER BY 樣品請購單控制表.請購單號 DESC"
        Call CmdSet_For_DGV()
    End Sub
    '行政物料請購單_樣品請購單申請_作廢清單
    Friend Sub SQL_行政物料請購單申請_作廢清單()
        Call ConnOpen_ERP()
        ' This is the 樣品 counterpart of the construction void list: it keeps approvers that start
        ' with 作廢.
        SQL1 = "SELECT   樣品請購單控制表.請購單號 AS [" & 表頭(18) & "], 樣品請購單控制表.申請人 AS [" & 表頭(19) & "], LEFT(樣品請購單控制表.申請日期, 10) AS [" & 表頭(20) & "], 
                         樣品請購單控制表.核准人 AS [" & 表頭(21) & "], LEFT(樣品請購單控制表.核准日期, 10) AS [" & 表頭(22) & "] 
                FROM     樣品請購單控制表 INNER JOIN 我的資料庫.dbo.使用者權限管理表 ON 樣品請購單控制表.申請人 = 我的資料庫.dbo.使用者權限管理表.姓名 INNER JOIN
                                (SELECT  姓名, 帳號, 職稱, 時效, 授權
                                  FROM   我的資料庫.dbo.系統跨部門權限表
                                  WHERE (姓名 LIKE N'" & gUserName & "') AND (授權 = 1)) AS QQQ ON 我的資料庫.dbo.使用者權限管理表.職稱 = QQQ.職稱 
                WHERE   (樣品請購單控制表.核准人 LIKE N'作廢%') 
                ORDER BY 樣品請購單控制表.請購單號 DESC"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_樣品請購單明細表_修改()
        Call ConnOpen_ERP()
        ' Updates six columns on the line identified by PA6 and PA7. Text fields have their quotes
        ' doubled, and 數量 comes from NU1.
        SQL1 = "UPDATE 樣品請購單明細表 SET  品名 = N'" & Replace(PA1, "'", "''") & "', 規格 = N'" & Replace(PA2, "'", "''") & "', 備註 = N'" & Replace(PA3, "'", "''") & "', 數量 = N'" & NU1 & "', 單位 = N'" & Replace(PA4, "'", "''") & "', 用途 = N'" & Replace(PA5, "'", "''") & "' 
                WHERE (請購單號 LIKE N'" & PA6 & "' AND 項次 LIKE N'" & PA7 & "')"
        Call CmdSet_For_dr()
    End Sub
    '樣品請購單明細表_指定刪除
    Friend Sub SQL_樣品請購單明細表_指定刪除()
        Call ConnOpen_ERP()
        ' Deletes one sample requisition line, chosen by PA10 and PA11.
        SQL1 = "DELETE FROM 樣品請購單明細表 WHERE (請購單號 LIKE N'" & PA10 & "' AND 項次 LIKE N'" & PA11 & "')"
        Call CmdSet_For_dr()
    End Sub
    '樣品請購單明細表_項次修改
    Friend Sub SQL_樣品請購單明細表_項次修改()
        Call ConnOpen_ERP()
        ' Renumbers a line the same way as 請購單明細表_項次修改, on the sample detail table.
        SQL1 = "UPDATE 樣品請購單明細表 SET 項次 = N'" & PA & "' WHERE (請購單號 LIKE N'" & PA1 & "' AND 項次 LIKE N'" & PA2 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_行政物料採購單生成_供應商資料一()
        Call ConnOpen_ERP()
        ' Finds a supplier by 供應商編碼 in PA1.
        SQL1 = "SELECT 公司名, 公司地址, 公司電話1 FROM 我的資料庫.dbo.供應商資料表 WHERE 供應商編碼 LIKE N'" & PA1 & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_行政物料採購單生成_供應商資料二()
        Call ConnOpen_ERP()
        ' Finds a supplier by 公司名 and returns its 流水碼 along with its contact columns.
        SQL1 = "SELECT 流水碼, 公司地址, 公司電話1, 公司傳真1 FROM 我的資料庫.dbo.供應商資料表 WHERE 公司名 LIKE N'" & PA1 & "'"
        Call CmdSet_For_dr()
    End Sub
    '建築物料採購單_建築物料採購單生成_供應商資料一
    Friend Sub SQL_建築物料採購單生成_供應商資料一()
        Call ConnOpen_ERP()
        ' Returns the same columns as 行政物料採購單生成_供應商資料一, but keyed by 流水碼 instead of 供應商編碼.
        SQL1 = "SELECT 公司名, 公司地址, 公司電話1 FROM 我的資料庫.dbo.供應商資料表 WHERE 流水碼 LIKE N'" & PA1 & "'"
        Call CmdSet_For_dr()
    End Sub
    '建築物料採購單_建築物料採購單生成_供應商資料二
    Friend Sub SQL_建築物料採購單生成_供應商資料二()
        Call ConnOpen_ERP()
        ' Adds 聯繫人1郵箱 to the columns returned by the 行政 version.
        SQL1 = "SELECT 流水碼, 公司地址, 公司電話1, 公司傳真1,聯繫人1郵箱 FROM 我的資料庫.dbo.供應商資料表 WHERE 公司名 LIKE N'" & PA1 & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_樣品採購單明細表_修改()
        Call ConnOpen_ERP()
        ' Updates the sample purchase line by 請購單號 PA5 and 項次 PA10. 單價, 數量 and 單位 come from
        ' PA7–PA9.
        SQL1 = "UPDATE 樣品採購單明細表 SET  品名 = N'" & Replace(PA11, "'", "''") & "', 規格 = N'" & Replace(PA12, "'", "''") & "', 備註 = N'" & Replace(PA6, "'", "''") & "', 單價 = N'" & PA7 & "', 數量 = N'" & PA8 & "', 單位 = N'" & PA9 & "' 
                WHERE (行政物料請購單號 LIKE N'" & PA5 & "') AND (項次 LIKE N'" & PA10 & "')"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_樣品採購單明細表()
        Call ConnOpen_ERP()
        ' 數量 * 單價 gives the line total; for example, 4 at 2.5 shows 10. Rows are ordered by the
        ' 表頭(11) alias, which is 項次.
        SQL1 = "SELECT 行政物料請購單號 AS 請購單號, 項次 AS [" & 表頭(11) & "], 品名 AS [" & 表頭(12) & "], 規格 AS [" & 表頭(13) & "], 備註 AS [" & 表頭(14) & "], 數量 AS [" & 表頭(15) & "], 
                       單位 AS [" & 表頭(16) & "], 單價 AS [" & 表頭(26) & "], 數量 * 單價 AS [" & 表頭(27) & "], 項次 AS 項次01 ,申請人 AS [" & 表頭(19) & "]  FROM  樣品採購單明細表 
                       WHERE 行政物料請購單號 LIKE N'" & PA10 & "' ORDER BY [" & 表頭(11) & "]"
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_樣品採購單控制表_作廢()
        Call ConnOpen_ERP()
        ' Voids the whole sample purchase order by writing 作廢- and the user name into 核准.
        SQL1 = "UPDATE 樣品採購單控制表 SET  核准 = N'作廢-" & gUserName & "' WHERE (行政物料請購單號 LIKE N'" & PA11 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_樣品採購單控制表_修改()
        Call ConnOpen_ERP()
        ' Rewrites the header fields. DTP2 goes to 需求日期, DTP to 核對日期, and BL1 to 稅.
        SQL1 = "UPDATE 樣品採購單控制表 SET  供應商編號 = N'" & PA1 & "', 需求日期 = N'" & DTP2 & "', 使用地點 = N'" & PA2 & "', 核對日期 = N'" & DTP & "' , DISC = N'" & PA3 & "', 
                                                 稅 = N'" & BL1 & "', PPN = N'" & PA4 & "'
                WHERE (行政物料請購單號 LIKE N'" & PA5 & "')"
        Call CmdSet_For_dr()
    End Sub
    '採購單價齊查詢
    Friend Sub SQL_採購單價查詢()
        Call ConnOpen_ERP()
        ' SUBSTRING takes characters 7 to 14 of 採購單號. For a 14-character number, that is its last
        ' eight characters. Sorting that text descending picks the first row returned.
        SQL1 = "SELECT  TOP (1) SUBSTRING(採購單號, 7, 8) AS 採購日, 單價  FROM  採購單明細表  WHERE  (料號 LIKE N'" & PA47 & "')  ORDER BY  採購日 DESC"
        Call CmdSet_For_dr()
    End Sub
    '採購單明細表
    Friend Sub SQL_採購單明細表()
        Call ConnOpen_ERP()
        ' 低網 is a shared global, so any later statement that concatenates it gets the value set
        ' most recently. In normal mode the image column is appended as Image.
        If 低網速模式 = False Then
            低網 = ", 物料圖庫.圖檔 AS Image"
        Else
            低網 = ""
        End If
        ' The INNER JOINs drop lines whose rule has no 物料圖庫 or 物料編碼庫 row, or has no translated
        ' name in 系統語言. The LEFT JOINs keep lines even when spec or info rows are missing.
        SQL1 = "SELECT      採購單明細表.採購單號, 採購單明細表.項次 AS [" & 表頭(11) & "],採購單明細表.合約號 AS [" & 表頭(134) & "], 物料編碼庫轉語言.品名 AS [" & 表頭(12) & "], 
                            物料規格表.A1 AS [" & 表頭(13) & "], 採購單明細表.備註 AS [" & 表頭(14) & "], 採購單明細表.數量 AS [" & 表頭(15) & "], 
                            採購單明細表.單位 AS [" & 表頭(16) & "], 採購單明細表.單價 AS [" & 表頭(26) & "], 
                            採購單明細表.數量 * 採購單明細表.單價 AS [" & 表頭(27) & "], 採購單明細表.群組碼, 
                            採購單明細表.料號原則, 採購單明細表.料號, 物料規格表.圖檔編號, 採購單明細表.項次 AS 項次01, 物料規格表.A2, 物料規格表.A3, 
                            物料規格表.A4, 物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8, 
                            物料資訊控制表.規格庫編號, 物料資訊控制表.規格庫抬頭指定, 採購單明細表.請購單號 AS [KEY],
                            採購單明細表.單價 AS OUP, 採購單明細表.申請人 AS [SP%] , 採購單明細表.申請人 AS [" & 表頭(19) & "]" & 低網 & "
                FROM        採購單明細表 INNER JOIN
                            物料圖庫 ON 採購單明細表.群組碼 = 物料圖庫.群組碼 AND 
                            採購單明細表.料號原則 = 物料圖庫.料號原則 INNER JOIN
                            物料編碼庫 ON 採購單明細表.群組碼 = 物料編碼庫.群組碼 AND 
                            採購單明細表.料號原則 = 物料編碼庫.料號原則 LEFT OUTER JOIN
                            物料資訊控制表 ON 採購單明細表.料號原則 = 物料資訊控制表.料號原則 LEFT OUTER JOIN
                            物料規格表 ON 採購單明細表.料號 = 物料規格表.料號 INNER JOIN
                            物料編碼庫轉語言 ON 物料編碼庫.料號原則 = 物料編碼庫轉語言.料號原則 AND 
                            物料編碼庫.群組碼 = 物料編碼庫轉語言.群組碼
                WHERE      (採購單明細表.採購單號 LIKE N'" & PA10 & "') AND (物料編碼庫轉語言.語言 LIKE N'" & 系統語言 & "')
                ORDER BY   採購單明細表.項次"
        Call CmdSet_For_DGV()

    End Sub
    '採購單控制表
    Friend Sub SQL_採購單控制表_修改()
        Call ConnOpen_ERP()
        ' Rewrites supplier, dates, location and discount/tax fields of purchase order PA5.
        SQL1 = "UPDATE 採購單控制表 SET  供應商編號 = N'" & PA1 & "', 需求日期 = N'" & DTP2 & "', 使用地點 = N'" & PA2 & "', 核對日期 = N'" & DTP & "' , 
                                         DISC = N'" & PA3 & "', 稅 = N'" & BL1 & "', PPN = N'" & PA4 & "'
                WHERE (採購單號 LIKE N'" & PA5 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_採購單控制表_編輯()
        Call ConnOpen_ERP()
        ' Updates the same fields as 採購單控制表_修改 and also sets 核對員 to the current user.
        SQL1 = "UPDATE 採購單控制表 SET  供應商編號 = N'" & PA1 & "', 需求日期 = N'" & DTP2 & "', 使用地點 = N'" & PA2 & "', 核對日期 = N'" & DTP & "' , 
                                         DISC = N'" & PA3 & "', 稅 = N'" & BL1 & "', PPN = N'" & PA4 & "', 核對員 = '" & gUserName & "'
                WHERE (採購單號 LIKE N'" & PA5 & "')"
        Call CmdSet_For_dr()


    End Sub
    '採購單明細表
    Friend Sub SQL_採購單明細表_修改二()
        Call ConnOpen_ERP()
        ' The line is located by all three keys: 採購單號 PA5, 請購單號 PA4 and 項次 PA10.
        SQL1 = "UPDATE 採購單明細表 SET  品名 = N'" & Replace(PA11, "'", "''") & "', 規格 = N'" & Replace(PA12, "'", "''") & "', 備註 = N'" & Replace(PA6, "'", "''") & "', 單價 = N'" & PA7 & "', 數量 = N'" & PA8 & "', 單位 = N'" & PA9 & "' 
                WHERE (採購單號 LIKE N'" & PA5 & "') AND (請購單號 LIKE N'" & PA4 & "') AND (項次 LIKE N'" & PA10 & "')"
        Call CmdSet_For_dr()
    End Sub
    '建築/行政物料採購單_樣品採購單明細表_刪除
    Friend Sub SQL_樣品採購單明細表_刪除()
        Call ConnOpen_ERP()
        ' Deletes one sample purchase line, chosen by PA1 and PA2.
        SQL1 = "DELETE FROM 樣品採購單明細表 WHERE (行政物料請購單號 LIKE N'" & PA1 & "' AND 項次 LIKE N'" & PA2 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_行政物料採購單一級核准料_新項次()
        Call ConnOpen_ERP()
        ' Moves the line at 項次 PA20 to 項次 PA18 on sample order PA19.
        SQL1 = "UPDATE 樣品採購單明細表 SET 項次 = N'" & PA18 & "' WHERE (行政物料請購單號 LIKE N'" & PA19 & "' AND 項次 LIKE N'" & PA20 & "')"
        Call CmdSet_For_dr()
    End Sub
    '建築/行政物料採購單_採購單明細表_刪除
    Friend Sub SQL_採購單明細表_刪除()
        Call ConnOpen_ERP()
        ' Deletes one purchase line, chosen by 採購單號 PA1 and 項次 PA3.
        SQL1 = "DELETE FROM 採購單明細表 WHERE (採購單號 LIKE N'" & PA1 & "' AND 項次 LIKE N'" & PA3 & "')"
        Call CmdSet_For_dr()
    End Sub
    '建築/行政物料採購單_採購單控制表_作廢
    Friend Sub SQL_採購單控制表_作廢()
        Call ConnOpen_ERP()
        ' Voids the purchase order by writing 作廢- and the user name into 核准.
        SQL1 = "UPDATE 採購單控制表 SET  核准 = N'作廢-" & gUserName & "' WHERE (採購單號 LIKE N'" & PA11 & "')"
        Call CmdSet_For_dr()
    End Sub


    '//物料規格

    Friend Sub SQL_物料規格_SQLB03()
        Call ConnOpen_ERP()
        ' SQLB03 to SQLB08 run the same query. The suffix is the number of A columns renamed from
        ' AAA1 upward: here A1–A3 get caller-set headers and A4–A8 keep their names. The LEFT JOIN
        ' on 群組碼 = 對應 supplies Pilih, and a group with several 對應 rows repeats each part.
        SQL1 = "SELECT 物料規格表.群組碼, 物料規格表.料號原則, 物料規格表.料號 AS No, 物料規格表.圖檔編號, 物料規格表.A1 AS [" & AAA1 & "], 物料規格表.A2 AS [" & AAA2 & "], 
                               物料規格表.A3 AS [" & AAA3 & "], 物料規格表.A4, 物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8, HX選擇按鈕.選擇 AS Pilih, 
                               物料編碼庫.原則說明, 物料規格表.最低庫存量 AS [申請數 Terapkan], 物料規格表.料號 AS Nomor_Bagian
                FROM 物料規格表 LEFT OUTER JOIN 物料編碼庫 ON 物料規格表.群組碼 = 物料編碼庫.群組碼 AND 物料規格表.料號原則 = 物料編碼庫.料號原則 LEFT OUTER JOIN
                             HX選擇按鈕 ON 物料規格表.群組碼 = HX選擇按鈕.對應
                WHERE (物料規格表.料號原則 LIKE N'" & PA & "') AND (物料規格表.群組碼 LIKE N'" & PA4 & "')
                ORDER BY 物料規格表.料號"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_物料規格_SQLB04()
        Call ConnOpen_ERP()
        ' A4 now also takes its header from AAA4.
        SQL1 = "SELECT 物料規格表.群組碼, 物料規格表.料號原則, 物料規格表.料號 AS No, 物料規格表.圖檔編號, 物料規格表.A1 AS [" & AAA1 & "], 物料規格表.A2 AS [" & AAA2 & "], 
                               物料規格表.A3 AS [" & AAA3 & "], 物料規格表.A4 AS [" & AAA4 & "], 物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8, HX選擇按鈕.選擇 AS Pilih, 
                               物料編碼庫.原則說明, 物料規格表.最低庫存量 AS [申請數 Terapkan], 物料規格表.料號 AS Nomor_Bagian
                FROM 物料規格表 LEFT OUTER JOIN 物料編碼庫 ON 物料規格表.群組碼 = 物料編碼庫.群組碼 AND 物料規格表.料號原則 = 物料編碼庫.料號原則 LEFT OUTER JOIN
                             HX選擇按鈕 ON 物料規格表.群組碼 = HX選擇按鈕.對應
                WHERE (物料規格表.料號原則 LIKE N'" & PA & "') AND (物料規格表.群組碼 LIKE N'" & PA4 & "')
                ORDER BY 物料規格表.料號"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_物料規格_SQLB05()
        Call ConnOpen_ERP()
        ' A5 is renamed as well, from AAA5.
        SQL1 = "SELECT 物料規格表.群組碼, 物料規格表.料號原則, 物料規格表.料號 AS No, 物料規格表.圖檔編號, 物料規格表.A1 AS [" & AAA1 & "], 物料規格表.A2 AS [" & AAA2 & "], 
                               物料規格表.A3 AS [" & AAA3 & "], 物料規格表.A4 AS [" & AAA4 & "], 物料規格表.A5 AS [" & AAA5 & "], 物料規格表.A6, 物料規格表.A7, 物料規格表.A8, 
                               HX選擇按鈕.選擇 AS Pilih, 物料編碼庫.原則說明, 物料規格表.最低庫存量 AS [申請數 Terapkan], 物料規格表.料號 AS Nomor_Bagian
                        FROM 物料規格表 LEFT OUTER JOIN 物料編碼庫 ON 物料規格表.群組碼 = 物料編碼庫.群組碼 AND 物料規格表.料號原則 = 物料編碼庫.料號原則 LEFT OUTER JOIN
                             HX選擇按鈕 ON 物料規格表.群組碼 = HX選擇按鈕.對應
                        WHERE (物料規格表.料號原則 LIKE N'" & PA & "') AND (物料規格表.群組碼 LIKE N'" & PA4 & "') ORDER BY 物料規格表.料號"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_物料規格_SQLB06()
        Call ConnOpen_ERP()
        ' A1–A6 carry caller-set headers.
        SQL1 = "SELECT 物料規格表.群組碼, 物料規格表.料號原則, 物料規格表.料號 AS No, 物料規格表.圖檔編號, 物料規格表.A1 AS [" & AAA1 & "], 物料規格表.A2 AS [" & AAA2 & "], 
                               物料規格表.A3 AS [" & AAA3 & "], 物料規格表.A4 AS [" & AAA4 & "], 物料規格表.A5 AS [" & AAA5 & "], 物料規格表.A6 AS [" & AAA6 & "], 物料規格表.A7, 物料規格表.A8, 
                               HX選擇按鈕.選擇 AS Pilih, 物料編碼庫.原則說明, 物料規格表.最低庫存量 AS [申請數 Terapkan], 物料規格表.料號 AS Nomor_Bagian
                        FROM 物料規格表 LEFT OUTER JOIN 物料編碼庫 ON 物料規格表.群組碼 = 物料編碼庫.群組碼 AND 物料規格表.料號原則 = 物料編碼庫.料號原則 LEFT OUTER JOIN
                             HX選擇按鈕 ON 物料規格表.群組碼 = HX選擇按鈕.對應
                        WHERE (物料規格表.料號原則 LIKE N'" & PA & "') AND (物料規格表.群組碼 LIKE N'" & PA4 & "') ORDER BY 物料規格表.料號"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_物料規格_SQLB07()
        Call ConnOpen_ERP()
        ' Only A8 keeps its raw name here.
        SQL1 = "SELECT 物料規格表.群組碼, 物料規格表.料號原則, 物料規格表.料號 AS No, 物料規格表.圖檔編號, 物料規格表.A1 AS [" & AAA1 & "], 物料規格表.A2 AS [" & AAA2 & "], 
                               物料規格表.A3 AS [" & AAA3 & "], 物料規格表.A4 AS [" & AAA4 & "], 物料規格表.A5 AS [" & AAA5 & "], 物料規格表.A6 AS [" & AAA6 & "], 物料規格表.A7 AS [" & AAA7 & "], 
                               物料規格表.A8, HX選擇按鈕.選擇 AS Pilih, 物料編碼庫.原則說明, 物料規格表.最低庫存量 AS [申請數 Terapkan], 物料規格表.料號 AS Nomor_Bagian
                        FROM 物料規格表 LEFT OUTER JOIN 物料編碼庫 ON 物料規格表.群組碼 = 物料編碼庫.群組碼 AND 物料規格表.料號原則 = 物料編碼庫.料號原則 LEFT OUTER JOIN
                             HX選擇按鈕 ON 物料規格表.群組碼 = HX選擇按鈕.對應
                        WHERE (物料規格表.料號原則 LIKE N'" & PA & "') AND (物料規格表.群組碼 LIKE N'" & PA4 & "') ORDER BY 物料規格表.料號"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_物料規格_SQLB08()
        Call ConnOpen_ERP()
        ' All eight spec columns are renamed, from AAA1 through AAA8.
        SQL1 = "SELECT 物料規格表.群組碼, 物料規格表.料號原則, 物料規格表.料號 AS No, 物料規格表.圖檔編號, 物料規格表.A1 AS [" & AAA1 & "], 物料規格表.A2 AS [" & AAA2 & "], 
                               物料規格表.A3 AS [" & AAA3 & "], 物料規格表.A4 AS [" & AAA4 & "], 物料規格表.A5 AS [" & AAA5 & "], 物料規格表.A6 AS [" & AAA6 & "], 物料規格表.A7 AS [" & AAA7 & "], 
                               物料規格表.A8 AS [" & AAA8 & "], HX選擇按鈕.選擇 AS Pilih, 物料編碼庫.原則說明, 物料規格表.最低庫存量 AS [申請數 Terapkan], 物料規格表.料號 AS Nomor_Bagian
                        FROM 物料規格表 LEFT OUTER JOIN 物料編碼庫 ON 物料規格表.群組碼 = 物料編碼庫.群組碼 AND 物料規格表.料號原則 = 物料編碼庫.料號原則 LEFT OUTER JOIN
                             HX選擇按鈕 ON 物料規格表.群組碼 = HX選擇按鈕.對應
                        WHERE (物料規格表.料號原則 LIKE N'" & PA & "') AND (物料規格表.群組碼 LIKE N'" & PA4 & "') ORDER BY 物料規格表.料號"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_建築物料請購單申請_物料清單一()
        ' Only builds SQL1. No connection is opened and nothing is executed here. 低網速模式 decides
        ' whether the image column is appended.
        If 低網速模式 = False Then
            低網 = ", 物料圖庫.圖檔"
        Else
            低網 = ""
        End If
        ' PA1 followed by % makes a prefix match on 群組碼. The join on 物料編碼庫轉語言 limited to 系統語言
        ' drops rules that have no name in that language.
        SQL1 = "SELECT     物料編碼庫.群組碼 AS No, 物料編碼庫.料號原則 AS PN_Bagian, 物料編碼庫轉語言.品名 AS Pernyataan_Prinsip, 物料編碼庫.群組碼, 物料編碼庫.料號原則, 
                           物料編碼庫.單位 AS [" & 表頭(16) & "] " & 低網 & "
                FROM       物料編碼庫 INNER JOIN 物料圖庫 ON 物料編碼庫.群組碼 = 物料圖庫.群組碼 AND 物料編碼庫.料號原則 = 物料圖庫.料號原則 INNER JOIN
                           物料編碼庫轉語言 ON 物料編碼庫.料號原則 = 物料編碼庫轉語言.料號原則 AND 物料編碼庫.群組碼 = 物料編碼庫轉語言.群組碼
                WHERE     (物料編碼庫.群組碼 LIKE N'" & PA1 & "%') AND (物料編碼庫轉語言.語言 LIKE N'" & 系統語言 & "')
                ORDER BY   Pernyataan_Prinsip, PN_Bagian"
    End Sub

    Friend Sub SQL_建築物料請購單申請_物料清單二()
        If 低網速模式 = False Then
            低網 = ", 物料圖庫.圖檔"
        Else
            低網 = ""
        End If
        ' Prefix match on 料號原則. It uses 原則說明 for the name, so there is no language join.
        SQL1 = "SELECT    物料編碼庫.群組碼 AS No, 物料編碼庫.料號原則 AS PN_Bagian, 物料編碼庫.原則說明 AS Pernyataan_Prinsip, 物料編碼庫.群組碼, 
                          物料編碼庫.料號原則, 物料編碼庫.單位 AS [" & 表頭(16) & "] " & 低網 & "
                FROM      物料編碼庫 INNER JOIN 物料圖庫 ON 物料編碼庫.群組碼 = 物料圖庫.群組碼 AND 物料編碼庫.料號原則 = 物料圖庫.料號原則
                WHERE     物料編碼庫.料號原則 LIKE N'" & PA1 & "%'
                ORDER BY  Pernyataan_Prinsip, PN_Bagian"
    End Sub
    Friend Sub SQL_建築物料請購單申請_物料清單三()
        If 低網速模式 = False Then
            低網 = ", 物料圖庫.圖檔"
        Else
            低網 = ""
        End If
        ' PA is searched as a substring in 群組碼, 料號原則 or 原則說明, and a match in any one of them is
        ' enough.
        SQL1 = "SELECT    物料編碼庫.群組碼 AS No, 物料編碼庫.料號原則 AS PN_Bagian, 物料編碼庫.原則說明 AS Pernyataan_Prinsip, 物料編碼庫.群組碼, 
                          物料編碼庫.料號原則, 物料編碼庫.單位 AS [" & 表頭(16) & "] " & 低網 & "
                FROM      物料編碼庫 INNER JOIN 物料圖庫 ON 物料編碼庫.群組碼 = 物料圖庫.群組碼 AND 物料編碼庫.料號原則 = 物料圖庫.料號原則
                WHERE     物料編碼庫.群組碼 LIKE N'%" & Replace(PA, "'", "''") & "%' OR 物料編碼庫.料號原則 LIKE N'%" & Replace(PA, "'", "''") & "%' OR 物料編碼庫.原則說明 LIKE N'%" & Replace(PA, "'", "''") & "%'
                ORDER BY  Pernyataan_Prinsip, PN_Bagian"
    End Sub
    Friend Sub SQL_建築物料請購單申請_物料規格讀取()
        Call ConnOpen_ERP()
        ' The INNER JOIN keeps a rule only when both 物料資訊控制表 and 物料編碼庫 have it.
        SQL1 = "SELECT  物料編碼庫.原則說明 AS 品名, 物料資訊控制表.群組碼, 物料資訊控制表.料號原則, 物料資訊控制表.規格庫編號, 物料資訊控制表.規格庫抬頭指定
                    FROM    物料資訊控制表 INNER JOIN 物料編碼庫 ON 物料資訊控制表.群組碼 = 物料編碼庫.群組碼 AND 物料資訊控制表.料號原則 = 物料編碼庫.料號原則
                    WHERE  (物料資訊控制表.料號原則 LIKE N'" & PA & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_建築物料請購單申請_物料狀況查詢()
        Call ConnOpen_ERP()
        ' The LEFT JOIN keeps a part that has no warehouse rows; its sums then come back NULL. For
        ' example, rows with 入庫 10 and 5 and 出庫 3 give 入庫 15 and 出庫 3.
        SQL1 = "SELECT  物料規格表.料號, 物料規格表.最高庫存量, SUM(倉儲明細表.入庫) AS 入庫, SUM(倉儲明細表.出庫) AS 出庫
                    FROM    物料規格表 LEFT OUTER JOIN 倉儲明細表 ON 物料規格表.料號 = 倉儲明細表.料號
                    WHERE   (物料規格表.料號 LIKE N'" & PA3 & "')
                    GROUP BY   物料規格表.料號, 物料規格表.最高庫存量"
        Call CmdSet_For_dr()
    End Sub

End Module

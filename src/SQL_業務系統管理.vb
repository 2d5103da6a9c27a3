Imports System.Data.SqlClient

''' <summary>
''' 業務系統 (contracts, quotations, trial sheets, BOM, billing, appendix, signed-back documents).
''' Every value a routine puts into its SQL goes in as an nvarchar parameter: on the shared cmd for
''' CmdSet_For_dr, on da.SelectCommand for CmdSet_For_DGV. The contract tables live in
''' TORRIDOR-ERP-SYS (ConnOpen_ERP), the exchange rates in 我的資料庫 (ConnOpen) and the signed-back
''' pictures in the picture catalog named by 圖片庫 (ConnOpen_工程SQL).
''' </summary>
Module SQL_業務系統管理

#Region "共用"
    '參數以文字(nvarchar)傳入，Nothing 與 DBNull 成為空字串；先清掉 cmd 上的舊參數
    Private Sub 參數組(ByVal ParamArray 名值() As Object)
        ' Values come in name, value pairs. Clearing first stops a name left from an earlier
        ' routine from appearing twice, which SQL Server would reject as a duplicate variable.
        cmd.Parameters.Clear()
        ' A trailing name with no value is skipped: with five items the loop runs only for i = 0
        ' and 2.
        For i As Integer = 0 To 名值.Length - 2 Step 2
            ' AddWithValue with a String gives an nvarchar parameter, and SQL Server converts it
            ' to the column's type when the statement runs.
            cmd.Parameters.AddWithValue(CStr(名值(i)), 文字(名值(i + 1)))
        Next
    End Sub
    'CmdSet_For_DGV 之後，把參數加到 da 自己的 SelectCommand
    Private Sub 表參數組(ByVal ParamArray 名值() As Object)
        ' There is no Clear here because CmdSet_For_DGV has just built a new adapter, so its
        ' SelectCommand starts with no parameters.
        For i As Integer = 0 To 名值.Length - 2 Step 2
            da.SelectCommand.Parameters.AddWithValue(CStr(名值(i)), 文字(名值(i + 1)))
        Next
    End Sub
    Private Function 文字(ByVal 值 As Object) As String
        ' Nothing and DBNull both become the empty string, so no parameter is ever sent as null.
        If 值 Is Nothing OrElse IsDBNull(值) Then Return ""
        Return CStr(值)
    End Function
    '數值欄位：去掉千分位逗號，空白當 0
    Private Function 數值(ByVal 值 As Object) As String
        ' For example, " 1,234.50 " becomes "1234.50", and "" becomes "0".
        Dim S As String = 文字(值).Replace(",", "").Trim()
        If S = "" Then Return "0"
        Return S
    End Function
    '位元欄位：True/False (布林或文字) 成為 1/0
    Private Function 位元(ByVal 值 As Object) As String
        ' An empty value counts as 0; otherwise CBool decides, so "True", "False", a Boolean or
        ' numeric text all work, and other text throws.
        If 文字(值) = "" Then Return "0"
        Return If(CBool(值), "1", "0")
    End Function
    'LIKE 用的 %關鍵字%
    Private Function 模糊(ByVal 值 As Object) As String
        ' For example, 王 becomes %王%; an empty value becomes %%, which matches every non-NULL
        ' text.
        Return "%" & 文字(值) & "%"
    End Function
    '合約期數條件：只有「第…期」才篩選；有些呼叫端不設 PA47，那時 PA47 可能還是別的用途留下的值
    Private Function 期數(ByVal 值 As Object) As String
        ' For example, 第二期 becomes %第二期%. Anything else, empty included, becomes % and lets every
        ' contract through; COALESCE in 合約清單條件 turns a NULL 合約期數 into '' so that it still matches.
        If 文字(值) Like "第*期" Then Return "%" & 文字(值) & "%"
        Return "%"
    End Function
    '放進 [ ] 的欄位別名
    Private Function 欄名(ByVal 值 As Object) As String
        ' Doubling ] keeps a header such as a]b inside its brackets as one name: [a]]b].
        Return Replace(文字(值), "]", "]]")
    End Function
    '直接接進 SQL 字串的文字 (呼叫端自己開連線與 da 的清單、BULK 路徑)
    Private Function SQL字串(ByVal 值 As Object) As String
        ' Doubling single quotes keeps the value inside its N'…' literal: O'Neil becomes O''Neil.
        Return Replace(文字(值), "'", "''")
    End Function

    '料號 → 物料規格表、物料資訊控制表、規格庫抬頭 (AA1~AA8)、物料編碼庫轉語言 (品名)；語言參數 @語言
    Private Function 物料規格連結(ByVal 表 As String) As String
        ' Every join is LEFT OUTER, so a line whose 料號 has no spec row still appears, with the
        ' joined columns NULL. The @語言 filters sit in the ON clauses, so a missing translation
        ' only leaves 品名 NULL and does not drop the line.
        Return " LEFT OUTER JOIN 物料規格表 ON " & 表 & ".料號 = 物料規格表.料號
                 LEFT OUTER JOIN 物料資訊控制表 ON 物料規格表.群組碼 = 物料資訊控制表.群組碼 AND 物料規格表.料號原則 = 物料資訊控制表.料號原則
                 LEFT OUTER JOIN 規格庫抬頭 ON 物料資訊控制表.規格庫抬頭指定 = 規格庫抬頭.規格庫抬頭指定 AND 規格庫抬頭.語言 = @語言
                 LEFT OUTER JOIN 物料編碼庫轉語言 ON 物料規格表.群組碼 = 物料編碼庫轉語言.群組碼 AND 物料規格表.料號原則 = 物料編碼庫轉語言.料號原則 AND 物料編碼庫轉語言.語言 = @語言 "
    End Function

    '合約清單的關鍵字、甲方與期數條件 (@PA, @PA46, @PA47)
    Private Const 合約清單條件 As String = "(合約控制表.合約編號 LIKE @PA OR 合約控制表.客戶名稱 LIKE @PA OR 合約控制表.負責人A LIKE @PA OR
                  合約控制表.工程地點 LIKE @PA OR 合約控制表.客戶地址 LIKE @PA OR 合約控制表.工程名稱_中 LIKE @PA OR
                  合約控制表.工程名稱_英 LIKE @PA) AND (COALESCE(合約控制表.約號甲方, N'') LIKE @PA46) AND (COALESCE(合約控制表.合約期數, N'') LIKE @PA47) "
#End Region

#Region "合約清單"
    '合約報價單 / 工程項目BOM表：0 合約編號，34~38 幣別~歸零位數，39 簽回 40 審核通過 41 停止
    Friend Sub SQL_合約清單_報價用()
        ' ConnOpen_ERP closes any reader left on dr and reopens conn with the ERP connection
        ' string, which is why every routine here begins with it, even when conn is already open.
        Call ConnOpen_ERP()
        ' The three flags are renamed so the grid can read them as 簽回, 審核通過 and 停止, and stopped
        ' contracts stay in this list, unlike in SQL_合約清單.
        SQL1 = "SELECT  合約編號, 約號甲方, 約號排序, 約號尾序, 報價說明, 客戶名稱, 負責人A, 工程地點, 客戶地址, 工程名稱_中, 工程名稱_英,
                        負責人B, 我司地址, 工程總價, 第一期比例, 第二期比例, 第三期比例, 第四期比例, 第五期比例, 工期,
                        逾期_中, 最高扣罰_中, 逾期_英, 最高扣罰_英, 減價, 工程廠區, 頁數, 立約日期, 合約種類, 合約期數, 選擇公司, 匯率,
                        簽回檔圖庫, 剩餘款, 幣別, 折讓比例, 稅前歸零, 稅後歸零, 歸零位數,
                        報價簽回 AS 簽回, 報價放行 AS 審核通過, 合約停止 AS 停止
                FROM    合約控制表
                WHERE   " & 合約清單條件 & "
                ORDER BY 約號排序 DESC, 合約編號 DESC"
        ' The parameters are added after CmdSet_For_DGV because that call creates the adapter they
        ' belong to; added before it, they would sit on the old adapter and be lost.
        Call CmdSet_For_DGV()
        表參數組("@PA", 模糊(PA), "@PA46", 模糊(PA46), "@PA47", 期數(PA47))
    End Sub

    '附錄合約：0 合約號(表頭134)，24 立約日期(表頭116)，工程、Project、客戶名稱、工程總價
    Friend Sub SQL_合約清單()
        Call ConnOpen_ERP()
        ' Two headers come from 表頭 entries 134 and 116 through 欄名, so the column names follow the
        ' chosen language, and code that reads these columns by name must use the same 表頭 text.
        SQL1 = "SELECT  合約編號 AS [" & 欄名(表頭(134)) & "], 約號甲方, 約號排序, 約號尾序, 客戶名稱, 負責人A, 工程地點, 客戶地址,
                        工程名稱_中 AS 工程, 工程名稱_英 AS Project, 負責人B, 我司地址, 工程總價,
                        第一期比例, 第二期比例, 第三期比例, 第四期比例, 第五期比例, 工期, 合約種類, 合約期數, 幣別, 匯率, 選擇公司,
                        立約日期 AS [" & 欄名(表頭(116)) & "], 追加減, 已請款, 剩餘款, 保固期限
                FROM    合約控制表
                WHERE   " & 合約清單條件 & " AND (合約停止 = 0 OR 合約停止 IS NULL)
                ORDER BY 約號排序 DESC, 合約編號 DESC"
        Call CmdSet_For_DGV()
        表參數組("@PA", 模糊(PA), "@PA46", 模糊(PA46), "@PA47", 期數(PA47))
    End Sub

    '合約請款單：0 合約編號，24 立約日期，驗收完成日期、保固期限、比例與工程總價
    Friend Sub SQL_合約清單_請款用()
        Call ConnOpen_ERP()
        ' The filter is the same as in the other lists, but only active contracts are kept; a NULL
        ' 合約停止 counts as active.
        SQL1 = "SELECT  合約編號, 約號甲方, 約號排序, 約號尾序, 客戶名稱, 負責人A, 工程地點, 客戶地址, 工程名稱_中, 工程名稱_英,
                        負責人B, 我司地址, 工程總價, 第一期比例, 第二期比例, 第三期比例, 第四期比例, 第五期比例, 工期,
                        合約種類, 合約期數, 幣別, 匯率, 選擇公司, 立約日期, 驗收完成日期, 保固期限, 追加減, 已請款, 剩餘款, 結算金額
                FROM    合約控制表
                WHERE   " & 合約清單條件 & " AND (合約停止 = 0 OR 合約停止 IS NULL)
                ORDER BY 約號排序 DESC, 合約編號 DESC"
        Call CmdSet_For_DGV()
        表參數組("@PA", 模糊(PA), "@PA46", 模糊(PA46), "@PA47", 期數(PA47))
    End Sub

    '合約結案控制表：WHERE 條件由呼叫端組在 SQL2；4~13 比例與各期未請款；訂金~保固為圖片欄
    Friend Sub SQL_合約清單_結案用()
        Call ConnOpen_ERP()
        ' All five picture columns come from the one HX空白圖片 row matched on 合約編號, so they hold the
        ' same value, or NULL when there is no match. 保固到期日 and 保固剩餘(天) start as copies of 驗收完成日期,
        ' 排序 starts at 0, and SQL2 is spliced in as the whole WHERE clause, so it may be empty.
        SQL1 = "SELECT  合約控制表.合約編號, 合約控制表.工程名稱_中 AS 工程, 合約控制表.立約日期, 合約控制表.工期,
                        合約控制表.第一期比例, 合約控制表.第二期比例, 合約控制表.第三期比例, 合約控制表.第四期比例, 合約控制表.第五期比例,
                        合約控制表.預付款, 合約控制表.到貨款, 合約控制表.施工款, 合約控制表.驗收款, 合約控制表.保留款,
                        [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片.圖片 AS 訂金, [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片.圖片 AS 到料,
                        [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片.圖片 AS 施工, [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片.圖片 AS 驗收,
                        [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片.圖片 AS 保固,
                        合約控制表.剩餘款, 合約控制表.驗收完成日期, 合約控制表.保固期限 AS [保固期限(月)],
                        合約控制表.驗收完成日期 AS 保固到期日, 合約控制表.驗收完成日期 AS [保固剩餘(天)], 合約控制表.結案備註,
                        合約控制表.客戶名稱, 合約控制表.工程總價, 合約控制表.追加減, 合約控制表.結算金額, 合約控制表.已請款, 0 AS 排序
                FROM    合約控制表 LEFT OUTER JOIN
                        [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片 ON 合約控制表.合約編號 = [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片.選擇
                " & SQL2 & "
                ORDER BY 合約控制表.合約編號"
        Call CmdSet_For_DGV()
    End Sub

    '合約驗收控制表：WHERE 條件由呼叫端組在 SQL2；11 工程主管 (呼叫端在 11 插入下拉欄)
    Friend Sub SQL_合約驗收控制表查詢()
        Call ConnOpen_ERP()
        ' 0 AS [已完成/未完成天數] puts a zero column at index 5. SQL2 supplies the whole WHERE clause, so
        ' it must begin with WHERE or be empty.
        SQL1 = "SELECT  合約編號, 工程名稱_中 AS 工程, 工期, 立約日期, 驗收開始日期, 0 AS [已完成/未完成天數], 驗收完成日期, 保固期限,
                        驗收簽回 AS 簽回, 驗收備註, 工地驗收備註, 工程主管, 簽回檔圖庫
                FROM    合約控制表
                " & SQL2 & "
                ORDER BY 驗收開始日期 DESC, 合約編號 DESC"
        Call CmdSet_For_DGV()
    End Sub

    '合約文件簽回存檔
    Friend Sub SQL_合約清單_簽回存檔()
        Call ConnOpen_ERP()
        ' Only the number, the customer and the two project names are searched, and there is no 期數
        ' condition, so only @PA and @PA46 are added.
        SQL1 = "SELECT  合約編號, 工程名稱_中, 客戶名稱, 工程名稱_英, 報價簽回, 合約簽回, 請款簽回, 執行驗收, 驗收簽回, 開始保固, 保固簽回, 其他文件, 簽回檔圖庫
                FROM    合約控制表
                WHERE  (合約編號 LIKE @PA OR 客戶名稱 LIKE @PA OR 工程名稱_中 LIKE @PA OR 工程名稱_英 LIKE @PA) AND (COALESCE(約號甲方, N'') LIKE @PA46) AND
                       (合約停止 = 0 OR 合約停止 IS NULL)
                ORDER BY 約號排序 DESC, 合約編號 DESC"
        Call CmdSet_For_DGV()
        表參數組("@PA", 模糊(PA), "@PA46", 模糊(PA46))
    End Sub

    '合約執行進度：合約控制表與工程進度表對齊；0 合約號 1 工程 2 保固到期，14~16 合約方 甲方/日期/序號，17~20 工程進度方 AB2 B1~B3
    Friend Sub SQL_合約清單查詢()
        Call ConnOpen_ERP()
        ' SQL2 is a 合約控制表 column name spliced in after A., so it must name a real column. Q.報價 is
        ' non-NULL only when 合約報價總表 has lines for the contract. The FULL OUTER JOIN also returns
        ' progress rows that have no contract; their A. columns are NULL, and they still pass the
        ' 合約停止 test through IS NULL.
        SQL1 = "SELECT  A.合約編號 AS [" & 欄名(表頭(134)) & "], A." & SQL2 & " AS [" & 欄名(表頭(152)) & "], A.驗收完成日期 AS [" & 欄名(表頭(116)) & "],
                        A.選擇公司 AS 乙方, Q.報價, A.第一期比例, A.第二期比例, A.第三期比例, A.第四期比例, A.第五期比例,
                        A.預付款, A.到貨款, A.施工款, A.驗收款, A.約號甲方 AS 甲方, A.約號排序 AS 日期, A.約號尾序 AS 序號,
                        B.合約編號 AS AB2, B.甲方 AS B1, B.立約號 AS B2, B.序號 AS B3, A.保留款,
                        [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片.圖片 AS [SOP1/報價], [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片.圖片 AS [SOP2/立約],
                        [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片.圖片 AS [SOP3/收訂], [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片.圖片 AS [SOP4/到料],
                        [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片.圖片 AS [SOP5/施工], [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片.圖片 AS [SOP6/驗收],
                        [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片.圖片 AS [SOP7/保固], [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片.圖片 AS [SOP8/結案],
                        A.驗收完成日期, A.保固期限
                FROM    合約控制表 AS A LEFT OUTER JOIN
                       (SELECT 合約編號 AS 報價 FROM 合約報價總表 GROUP BY 合約編號) AS Q ON A.合約編號 = Q.報價 FULL OUTER JOIN
                       (SELECT 合約編號, 甲方, 立約號, 序號 FROM 工程進度表 GROUP BY 合約編號, 甲方, 立約號, 序號) AS B ON A.合約編號 = B.合約編號 LEFT OUTER JOIN
                        [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片 ON A.合約編號 = [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片.選擇
                WHERE  (A.約號甲方 LIKE @PA OR B.甲方 LIKE @PA) AND (A.合約停止 = 0 OR A.合約停止 IS NULL)"
        Call CmdSet_For_DGV()
        表參數組("@PA", 模糊(PA))
    End Sub

    '合約執行進度 甲方清單：合約控制表
    Friend Sub SQL_甲1()
        Call ConnOpen_ERP()
        ' GROUP BY returns each 甲方 once. Blank names are left out, and a NULL fails <> N'' as
        ' well, so it is dropped too.
        SQL1 = "SELECT 約號甲方 FROM 合約控制表 WHERE 約號甲方 <> N'' GROUP BY 約號甲方 ORDER BY 約號甲方"
        Call CmdSet_For_DGV()
    End Sub
    '合約執行進度 甲方清單：工程進度表
    Friend Sub SQL_甲2()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 甲方 FROM 工程進度表 WHERE 甲方 <> N'' GROUP BY 甲方 ORDER BY 甲方"
        Call CmdSet_For_DGV()
    End Sub

    '甲方條件下拉清單
    Friend Sub SQL合約條件讀取()
        ' This is the same list as SQL_甲1, read through the shared reader; 參數組() with no pairs
        ' only clears cmd's old parameters.
        Call ConnOpen_ERP()
        SQL1 = "SELECT 約號甲方 FROM 合約控制表 WHERE 約號甲方 <> N'' GROUP BY 約號甲方 ORDER BY 約號甲方"
        參數組()
        Call CmdSet_For_dr()
    End Sub
#End Region

#Region "合約控制表"
    Friend Sub SQL_合約查詢()
        Call ConnOpen_ERP()
        ' This works as an existence check: a row back means the number is already taken.
        SQL1 = "SELECT 合約編號 FROM 合約控制表 WHERE 合約編號 = @PA"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        ' Clearing after the run keeps these parameters from reaching a later routine that runs
        ' cmd without calling 參數組.
        cmd.Parameters.Clear()
    End Sub

    '同一立約日 (YYMMDD) 的最後一個合約編號
    Friend Sub SQL_合約流水號_最後一筆資料()
        Call ConnOpen_ERP()
        ' 約號尾序 is converted to float so that 10 ranks above 9; in text order 9 would come first.
        SQL1 = "SELECT TOP (1) 合約編號 FROM 合約控制表 WHERE 約號排序 = @PA ORDER BY CONVERT(float, 約號尾序) DESC"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約新增()
        Call ConnOpen_ERP()
        ' The parameter names follow the form's PA numbers, not the column order. 報價放行 starts at
        ' 0, 結算金額 and 剩餘款 both start at the total @PA27, and 追加減 and 已請款 start at 0.
        SQL1 = "INSERT INTO 合約控制表 (合約編號, 客戶名稱, 負責人A, 工程地點, 客戶地址, 工程名稱_中, 工程名稱_英, 選擇公司, 負責人B, 我司地址,
                       工程總價, 第一期比例, 第二期比例, 第三期比例, 第四期比例, 第五期比例, 工期, 逾期_中, 最高扣罰_中, 逾期_英, 最高扣罰_英,
                       減價, 工程廠區, 頁數, 合約種類, 立約日期, 約號排序, 約號尾序, 約號甲方, 合約期數, 合約停止, 折讓比例, 歸零位數,
                       稅前歸零, 稅後歸零, 幣別, 匯率, 報價放行, 結算金額, 剩餘款, 追加減, 已請款)
                VALUES (@PA, @PA36, @PA35, @PA34, @PA33, @PA32, @PA31, @PA30, @PA29, @PA28,
                       @PA27, @PA26, @PA25, @PA24, @PA23, @PA22, @PA21, @PA20, @PA19, @PA18, @PA17,
                       @PA16, @PA15, @PA14, @PA12, @PA13, @PA44, @PA45, @PA46, @PA47, @BL1, @PA10, @PA9,
                       @BL2, @BL3, @PA11, @PA48, 0, @PA27, @PA27, 0, 0)"
        合約欄位參數()
        ' The INSERT runs through ExecuteReader; the reader it leaves has no rows and is closed by
        ' the next database call.
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約修改1()
        Call ConnOpen_ERP()
        ' Every form field is rewritten, but none of the control columns (報價放行, 結算金額, 剩餘款 and the
        ' rest); the row is found by @PA.
        SQL1 = "UPDATE 合約控制表 SET 客戶名稱 = @PA36, 負責人A = @PA35, 工程地點 = @PA34, 客戶地址 = @PA33, 工程名稱_中 = @PA32, 工程名稱_英 = @PA31,
                       選擇公司 = @PA30, 負責人B = @PA29, 我司地址 = @PA28, 工程總價 = @PA27, 第一期比例 = @PA26, 第二期比例 = @PA25,
                       第三期比例 = @PA24, 第四期比例 = @PA23, 第五期比例 = @PA22, 工期 = @PA21, 逾期_中 = @PA20, 最高扣罰_中 = @PA19,
                       逾期_英 = @PA18, 最高扣罰_英 = @PA17, 減價 = @PA16, 工程廠區 = @PA15, 頁數 = @PA14, 合約種類 = @PA12, 立約日期 = @PA13,
                       約號排序 = @PA44, 約號尾序 = @PA45, 約號甲方 = @PA46, 合約期數 = @PA47, 合約停止 = @BL1, 折讓比例 = @PA10,
                       歸零位數 = @PA9, 稅前歸零 = @BL2, 稅後歸零 = @BL3, 幣別 = @PA11, 匯率 = @PA48
                WHERE  合約編號 = @PA"
        合約欄位參數()
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '合約新增 / 合約修改1 共用：呼叫端先把表單欄位放進 PA~PA48、BL1~BL3
    Private Sub 合約欄位參數()
        參數組("@PA", PA, "@PA36", PA36, "@PA35", PA35, "@PA34", PA34, "@PA33", PA33, "@PA32", PA32, "@PA31", PA31,
              "@PA30", PA30, "@PA29", PA29, "@PA28", PA28, "@PA27", 數值(PA27), "@PA26", 數值(PA26), "@PA25", 數值(PA25),
              "@PA24", 數值(PA24), "@PA23", 數值(PA23), "@PA22", 數值(PA22), "@PA21", 數值(PA21), "@PA20", PA20, "@PA19", PA19,
              "@PA18", PA18, "@PA17", PA17, "@PA16", PA16, "@PA15", PA15, "@PA14", PA14, "@PA12", PA12, "@PA13", PA13,
              "@PA44", PA44, "@PA45", PA45, "@PA46", PA46, "@PA47", PA47, "@BL1", 位元(BL1), "@PA10", 數值(PA10),
              "@PA9", 數值(PA9), "@BL2", 位元(BL2), "@BL3", 位元(BL3), "@PA11", PA11, "@PA48", 數值(PA48))
    End Sub

    Friend Sub SQL_合約修改_報價說明()
        Call ConnOpen_ERP()
        ' Both values are read straight from the 合約報價單 form, so that form must be loaded.
        SQL1 = "UPDATE 合約控制表 SET 報價說明 = @說明 WHERE 合約編號 = @合約"
        參數組("@說明", 合約報價單.報價說明_tb.Text, "@合約", 合約報價單.合約編號_tb.Text)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約控制表預估利潤存檔()
        Call ConnOpen_ERP()
        ' The eleven estimate figures are all numbers, so commas are stripped and blanks become 0
        ' before they are sent.
        SQL1 = "UPDATE 合約控制表 SET 預估工資成本 = @PA37, 預估工資報價 = @PA38, 工資利潤比 = @PA39, 預估材料成本 = @PA40, 預估材料報價 = @PA41,
                       材料利潤比 = @PA42, 總成本 = @PA43, 總報價 = @PA44, 利潤比1 = @PA45, 利潤比2 = @PA46, 預估利潤 = @PA47
                WHERE  合約編號 = @合約"
        參數組("@PA37", 數值(PA37), "@PA38", 數值(PA38), "@PA39", 數值(PA39), "@PA40", 數值(PA40), "@PA41", 數值(PA41),
              "@PA42", 數值(PA42), "@PA43", 數值(PA43), "@PA44", 數值(PA44), "@PA45", 數值(PA45), "@PA46", 數值(PA46),
              "@PA47", 數值(PA47), "@合約", 合約報價單.合約編號_tb.Text)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約刪除()
        Call ConnOpen_ERP()
        ' Only the control row is deleted; quotation, trial, billing and appendix rows have their
        ' own delete routines.
        SQL1 = "DELETE FROM 合約控制表 WHERE 合約編號 = @PA"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約停用()
        Call ConnOpen_ERP()
        ' Setting BL1 to True hides the contract from every list that keeps only rows where 合約停止
        ' is 0 or NULL.
        SQL1 = "UPDATE 合約控制表 SET 合約停止 = @BL1 WHERE 合約編號 = @PA"
        參數組("@BL1", 位元(BL1), "@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '改版前讀取舊合約的控制資料
    Friend Sub SQL_合約控制表讀取()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 報價說明, 驗收開始日期, 驗收完成日期, 驗收備註, 保固地址, 結案備註, 工程主管, 工地驗收備註, 簽回檔圖庫,
                       追加減, 結算金額, 已請款, 剩餘款, 預付款, 到貨款, 施工款, 驗收款, 保留款, 保固期限,
                       預估工資成本, 預估工資報價, 工資利潤比, 預估材料成本, 預估材料報價, 材料利潤比, 總成本, 總報價, 利潤比1, 利潤比2, 預估利潤,
                       驗收結果, 合約停止, 報價簽回, 合約簽回, 請款簽回, 驗收簽回, 保固簽回, 報價放行, 其他文件
                FROM   合約控制表 WHERE 合約編號 = @PA"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '改版後把舊合約的控制資料寫到新合約；合約停止 (PA17) 不帶過去，SQL_合約停用 剛把舊合約停用
    Friend Sub SQL_合約控制表_改版修正()
        Call ConnOpen_ERP()
        ' The numbering skips @PA17, so no value for it is added below. The dates @PA11 and @PA12
        ' go in as text, and SQL Server turns an empty string into 1900-01-01 in a date column.
        SQL1 = "UPDATE 合約控制表 SET 報價說明 = @PA1, 追加減 = @PA2, 結算金額 = @PA3, 已請款 = @PA4, 剩餘款 = @PA5, 預付款 = @PA6, 到貨款 = @PA7,
                       施工款 = @PA8, 驗收款 = @PA9, 保留款 = @PA10, 驗收開始日期 = @PA11, 驗收完成日期 = @PA12, 驗收結果 = @PA13,
                       驗收備註 = @PA14, 保固期限 = @PA15, 保固地址 = @PA16, 結案備註 = @PA18, 工程主管 = @PA19, 工地驗收備註 = @PA20,
                       預估工資成本 = @PA21, 預估工資報價 = @PA22, 工資利潤比 = @PA23, 預估材料成本 = @PA24, 預估材料報價 = @PA25,
                       材料利潤比 = @PA26, 總成本 = @PA27, 總報價 = @PA28, 利潤比1 = @PA29, 利潤比2 = @PA30, 預估利潤 = @PA31,
                       簽回檔圖庫 = @PA32, 報價簽回 = @PA33, 合約簽回 = @PA34, 請款簽回 = @PA35, 驗收簽回 = @PA36, 保固簽回 = @PA37,
                       報價放行 = @PA38, 其他文件 = @PA39
                WHERE  合約編號 = @PA"
        參數組("@PA1", PA1, "@PA2", 數值(PA2), "@PA3", 數值(PA3), "@PA4", 數值(PA4), "@PA5", 數值(PA5), "@PA6", 數值(PA6),
              "@PA7", 數值(PA7), "@PA8", 數值(PA8), "@PA9", 數值(PA9), "@PA10", 數值(PA10), "@PA11", PA11, "@PA12", PA12,
              "@PA13", 位元(PA13), "@PA14", PA14, "@PA15", 數值(PA15), "@PA16", PA16, "@PA18", PA18, "@PA19", PA19, "@PA20", PA20,
              "@PA21", 數值(PA21), "@PA22", 數值(PA22), "@PA23", 數值(PA23), "@PA24", 數值(PA24), "@PA25", 數值(PA25),
              "@PA26", 數值(PA26), "@PA27", 數值(PA27), "@PA28", 數值(PA28), "@PA29", 數值(PA29), "@PA30", 數值(PA30),
              "@PA31", 數值(PA31), "@PA32", PA32, "@PA33", 位元(PA33), "@PA34", 位元(PA34), "@PA35", 位元(PA35),
              "@PA36", 位元(PA36), "@PA37", 位元(PA37), "@PA38", 位元(PA38), "@PA39", 位元(PA39), "@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '轉移：PA17 舊號 → PA18 新號 (PA19 甲方 PA20 立約日 PA21 序號)，合約的各個明細一起改號
    Friend Sub SQL_合約編號修改()
        Call ConnOpen_ERP()
        ' The eleven UPDATEs run as one batch in the order listed; if one of them fails, the ones
        ' before it have already taken effect.
        SQL1 = "UPDATE 合約控制表 SET 合約編號 = @PA18, 約號甲方 = @PA19, 約號排序 = @PA20, 約號尾序 = @PA21 WHERE 合約編號 = @PA17;
                UPDATE 合約報價總表 SET 合約編號 = @PA18 WHERE 合約編號 = @PA17;
                UPDATE 合約報價明細表 SET 合約編號 = @PA18 WHERE 合約編號 = @PA17;
                UPDATE 合約報價係數 SET 合約編號 = @PA18 WHERE 合約編號 = @PA17;
                UPDATE 合約試算分表 SET 合約編號 = @PA18 WHERE 合約編號 = @PA17;
                UPDATE 合約試算控制表 SET 合約編號 = @PA18 WHERE 合約編號 = @PA17;
                UPDATE 合約試算明細表 SET 合約編號 = @PA18 WHERE 合約編號 = @PA17;
                UPDATE 合約明細 SET 合約編號 = @PA18 WHERE 合約編號 = @PA17;
                UPDATE 合約本文 SET 合約編號 = @PA18 WHERE 合約編號 = @PA17;
                UPDATE 附錄合約 SET 合約編號 = @PA18 WHERE 合約編號 = @PA17;
                UPDATE 請款單 SET 合約編號 = @PA18 WHERE 合約編號 = @PA17"
        參數組("@PA17", PA17, "@PA18", PA18, "@PA19", PA19, "@PA20", PA20, "@PA21", PA21)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '改版：請購單改到新合約號 (PA 舊號，PA1 新號，PA2 乙方 PA3 甲方 PA4 立約日 PA5 序號)
    Friend Sub SQL_請購單改合約號()
        Call ConnOpen_ERP()
        ' 請購單控制表 gets the new number and its parts, while 採購單明細表 gets only the number.
        SQL1 = "UPDATE 請購單控制表 SET 合約號 = @PA1, 乙方 = @PA2, 甲方 = @PA3, 立約日 = @PA4, 序號 = @PA5 WHERE 合約號 = @PA;
                UPDATE 採購單明細表 SET 合約號 = @PA1 WHERE 合約號 = @PA"
        參數組("@PA", PA, "@PA1", PA1, "@PA2", PA2, "@PA3", PA3, "@PA4", PA4, "@PA5", PA5)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '改版：工程進度與工程責任改到新合約號
    Friend Sub SQL_工程系統改合約號()
        Call ConnOpen_ERP()
        ' This has the same shape as the 請購單 update: 工程進度表 gets the new number and its parts,
        ' 工程責任表 only the number.
        SQL1 = "UPDATE 工程進度表 SET 合約編號 = @PA1, 乙方 = @PA2, 甲方 = @PA3, 立約號 = @PA4, 序號 = @PA5 WHERE 合約編號 = @PA;
                UPDATE 工程責任表 SET 合約編號 = @PA1 WHERE 合約編號 = @PA"
        參數組("@PA", PA, "@PA1", PA1, "@PA2", PA2, "@PA3", PA3, "@PA4", PA4, "@PA5", PA5)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '改版：呼叫端逐一把 圖片庫 設成每個文件資料庫，這裡改其中的合約文檔與簽回圖片
    Friend Sub SQL_圖庫系統改合約號()
        Call ConnOpen_工程SQL()
        ' This runs on the picture-database connection, not the ERP one. The first three tables
        ' key on 合約號, while 合約簽回圖庫 keys on 合約編號.
        SQL1 = "UPDATE 合約文檔控制表 SET 合約號 = @PA1 WHERE 合約號 = @PA;
                UPDATE 合約文檔說明 SET 合約號 = @PA1 WHERE 合約號 = @PA;
                UPDATE 合約文檔操作紀錄 SET 合約號 = @PA1 WHERE 合約號 = @PA;
                UPDATE 合約簽回圖庫 SET 合約編號 = @PA1 WHERE 合約編號 = @PA"
        參數組("@PA", PA, "@PA1", PA1)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '合約請款單：附錄追加減、結算、已請款、剩餘款與五期未請款
    Friend Sub SQL_控制表_請款修改()
        Call ConnOpen_ERP()
        ' All nine values are amounts and go through 數值, so "1,200" is stored as 1200 and a blank
        ' as 0.
        SQL1 = "UPDATE 合約控制表 SET 追加減 = @PA1, 結算金額 = @PA2, 已請款 = @PA3, 剩餘款 = @PA4, 預付款 = @PA5, 到貨款 = @PA6,
                       施工款 = @PA7, 驗收款 = @PA8, 保留款 = @PA9
                WHERE  合約編號 = @PA"
        參數組("@PA1", 數值(PA1), "@PA2", 數值(PA2), "@PA3", 數值(PA3), "@PA4", 數值(PA4), "@PA5", 數值(PA5),
              "@PA6", 數值(PA6), "@PA7", 數值(PA7), "@PA8", 數值(PA8), "@PA9", 數值(PA9), "@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_控制表_結案修改()
        Call ConnOpen_ERP()
        SQL1 = "UPDATE 合約控制表 SET 結案備註 = @PA3 WHERE 合約編號 = @PA"
        參數組("@PA3", PA3, "@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '驗收完成 (PA1 完成日，PA2 驗收結果，PA3 備註，PA4 保固月數，PA5 工期)；驗收完成即開始保固
    Friend Sub SQL_控制表_驗收修改2()
        Call ConnOpen_ERP()
        ' @PA2 sets both 驗收結果 and 開始保固, so a passed inspection switches the warranty on and a
        ' failed one switches it off.
        SQL1 = "UPDATE 合約控制表 SET 驗收完成日期 = @PA1, 驗收結果 = @PA2, 開始保固 = @PA2, 驗收備註 = @PA3, 保固期限 = @PA4, 工期 = @PA5
                WHERE  合約編號 = @PA"
        參數組("@PA1", PA1, "@PA2", 位元(PA2), "@PA3", PA3, "@PA4", 數值(PA4), "@PA5", 數值(PA5), "@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_控制表_驗收修改3()
        Call ConnOpen_ERP()
        SQL1 = "UPDATE 合約控制表 SET 工地驗收備註 = @PA3 WHERE 合約編號 = @PA"
        參數組("@PA3", PA3, "@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_控制表_驗收修改4()
        Call ConnOpen_ERP()
        SQL1 = "UPDATE 合約控制表 SET 工程主管 = @PA3 WHERE 合約編號 = @PA"
        參數組("@PA3", PA3, "@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '簽回文件入系統後，在 SQL2 指名的欄位 (報價簽回、合約簽回、…、其他文件) 注記，並記下所在圖庫
    Friend Sub SQL_合約控制表簽回檔注記()
        Call ConnOpen_ERP()
        ' SQL2 names the flag column and goes through 欄名 inside brackets: with SQL2 = 合約簽回 the
        ' statement becomes SET [合約簽回] = @BL1. A name that is not a column of 合約控制表 makes the
        ' UPDATE fail.
        SQL1 = "UPDATE 合約控制表 SET [" & 欄名(SQL2) & "] = @BL1, 簽回檔圖庫 = @圖片庫 WHERE 合約編號 = @PA1"
        參數組("@BL1", 位元(BL1), "@圖片庫", 圖片庫, "@PA1", PA1)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub
#End Region

#Region "客戶資料、合約種類、下拉"
    '依甲方簡稱 (PA30) 讀客戶
    Friend Sub SQL_客戶資料讀取()
        Call ConnOpen_ERP()
        ' The match is on 簡稱, the short name, exactly; no row back means the short name is not on
        ' file.
        SQL1 = "SELECT 簡稱, 客戶名稱, 負責人, 地址 FROM 客戶資料表 WHERE 簡稱 = @PA30"
        參數組("@PA30", PA30)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_客戶資料表_修改負責人()
        Call ConnOpen_ERP()
        ' The match is on the full 客戶名稱, so every row with that name gets the new 負責人.
        SQL1 = "UPDATE 客戶資料表 SET 負責人 = @PA43 WHERE 客戶名稱 = @PA42"
        參數組("@PA43", PA43, "@PA42", PA42)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_客戶資料表_最後一筆資料()
        Call ConnOpen_ERP()
        ' On an empty table no row comes back, so dr.Read() returns False.
        SQL1 = "SELECT TOP (1) 流水號 FROM 客戶資料表 ORDER BY 流水號 DESC"
        參數組()
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約系統中新增客戶資料()
        Call ConnOpen_ERP()
        ' 流水號 is supplied by the caller, not generated by the database.
        SQL1 = "INSERT INTO 客戶資料表 (流水號, 簡稱, 客戶名稱, 地址, 負責人) VALUES (@PA29, @PA41, @PA40, @PA39, @PA38)"
        參數組("@PA29", PA29, "@PA41", PA41, "@PA40", PA40, "@PA39", PA39, "@PA38", PA38)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '客戶資料表 畫面的清單
    Friend Sub SQL_客戶資料表_清單()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 流水號, 簡稱, 客戶名稱, 負責人, 地址 FROM 客戶資料表 ORDER BY 流水號"
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_客戶名稱讀取()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 客戶名稱 FROM 客戶資料表 WHERE 客戶名稱 <> N'' GROUP BY 客戶名稱 ORDER BY 客戶名稱"
        參數組()
        Call CmdSet_For_dr()
    End Sub

    '我司負責人下拉
    Friend Sub SQL負責人B讀取()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 負責人B FROM 合約控制表 WHERE 負責人B <> N'' GROUP BY 負責人B ORDER BY 負責人B"
        參數組()
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約種類讀取()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 中, 英 FROM 合約種類 ORDER BY 中"
        參數組()
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約種類英文讀取()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 英 FROM 合約種類 WHERE 中 = @PA10"
        參數組("@PA10", PA10)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約種類查詢()
        Call ConnOpen_ERP()
        ' A row back means the 中 name already exists.
        SQL1 = "SELECT 中 FROM 合約種類 WHERE 中 = @PA37"
        參數組("@PA37", PA37)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約種類新增()
        Call ConnOpen_ERP()
        SQL1 = "INSERT INTO 合約種類 (中, 英) VALUES (@PA37, @PA36)"
        參數組("@PA37", PA37, "@PA36", PA36)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '立約月份的匯率 (PA48 年，PA49 月)
    Friend Sub SQL_匯率查詢()
        Call ConnOpen()
        ' A trailing % matches by prefix, so 月 '1' becomes '1%' and also matches '10', '11' and
        ' '12'.
        SQL1 = "SELECT 中心匯率, 美金匯率, 印尼匯率 FROM 歷史匯率表 WHERE (年 LIKE @PA48) AND (月 LIKE @PA49)"
        參數組("@PA48", 文字(PA48) & "%", "@PA49", 文字(PA49) & "%")
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '係數項目_cb
    Friend Sub SQL_合約係數表下拉1()
        Call ConnOpen_ERP()
        ' These are the distinct non-blank items across every contract's coefficients, templates
        ' included.
        SQL1 = "SELECT 項目 FROM 合約報價係數 WHERE 項目 <> N'' GROUP BY 項目 ORDER BY 項目"
        參數組()
        Call CmdSet_For_dr()
    End Sub
    '係數單位_cb
    Friend Sub SQL_合約係數表下拉2()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 單位 FROM 合約報價係數 WHERE 單位 <> N'' GROUP BY 單位 ORDER BY 單位"
        參數組()
        Call CmdSet_For_dr()
    End Sub

    '合約本文範本 (PA = "範本")
    Friend Sub SQL_合約清單_範本()
        Call ConnOpen_ERP()
        ' PA holds the template key here, and the clauses come back in 項次 order.
        SQL1 = "SELECT 項次, 標題, 內容_中, 內容_英 FROM 合約本文 WHERE 合約編號 = @PA ORDER BY 項次"
        Call CmdSet_For_DGV()
        表參數組("@PA", PA)
    End Sub

    Friend Sub SQL_合約本文刪除_依合約()
        Call ConnOpen_ERP()
        ' This deletes every clause filed under PA, so a PA equal to the template key would remove
        ' the template.
        SQL1 = "DELETE FROM 合約本文 WHERE 合約編號 = @PA"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub
#End Region

#Region "合約明細 (工程款五期細項)"
    '0 合約編號 1 期數 2 細項 3 內容 4 比例 5 金額 (PA 合約，PA1 期數)
    Friend Sub SQL_合約明細讀取()
        Call ConnOpen_ERP()
        ' PA1 selects one payment stage, and 細項 orders the sub-items within it.
        SQL1 = "SELECT 合約編號, 期數, 細項, 內容, 比例, 金額 FROM 合約明細 WHERE 合約編號 = @PA AND 期數 = @PA1 ORDER BY 細項"
        Call CmdSet_For_DGV()
        表參數組("@PA", PA, "@PA1", PA1)
    End Sub

    Friend Sub SQL_合約明細新增()
        Call ConnOpen_ERP()
        ' A new sub-item starts with empty 內容 and zero 比例 and 金額; its 細項 number goes through 數值,
        ' so a blank becomes 0.
        SQL1 = "INSERT INTO 合約明細 (合約編號, 期數, 細項, 內容, 比例, 金額) VALUES (@PA, @PA1, @PA2, N'', 0, 0)"
        參數組("@PA", PA, "@PA1", PA1, "@PA2", 數值(PA2))
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約明細修改()
        Call ConnOpen_ERP()
        ' The row is found by contract, stage and sub-item; @PA2 goes through 數值 here too, so it
        ' matches the value SQL_合約明細新增 stored.
        SQL1 = "UPDATE 合約明細 SET 內容 = @PA3, 比例 = @NU1, 金額 = @NU2 WHERE 合約編號 = @PA AND 期數 = @PA1 AND 細項 = @PA2"
        參數組("@PA3", PA3, "@NU1", 數值(NU1), "@NU2", 數值(NU2), "@PA", PA, "@PA1", PA1, "@PA2", 數值(PA2))
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約明細刪除()
        Call ConnOpen_ERP()
        SQL1 = "DELETE FROM 合約明細 WHERE 合約編號 = @PA AND 期數 = @PA1 AND 細項 = @PA2"
        參數組("@PA", PA, "@PA1", PA1, "@PA2", 數值(PA2))
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約明細刪除_全部()
        Call ConnOpen_ERP()
        SQL1 = "DELETE FROM 合約明細 WHERE 合約編號 = @PA"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub
#End Region

#Region "合約報價總表"
    '0 排序 1 ITEM 2 DESCRIPTION 3 UNIT 4 QTY 5 UNIT PRICE 6 AMOUNT 7 REMARKS 8 流水號 9 明細連動
    Friend Sub SQL_合約報價總表()
        Call ConnOpen_ERP()
        ' 幣別 is added inside the bracketed header, after UNIT PRICE and after AMOUNT, so code that
        ' reads these columns by name must add the same 幣別 text.
        SQL1 = "SELECT 排序, 項次 AS ITEM, 項目 AS DESCRIPTION, 單位 AS UNIT, 數量 AS QTY, 單價 AS [UNIT PRICE" & 欄名(幣別) & "],
                       合價 AS [AMOUNT" & 欄名(幣別) & "], 備註 AS REMARKS, 流水號, 明細連動
                FROM   合約報價總表 WHERE 合約編號 = @PA ORDER BY 排序"
        Call CmdSet_For_DGV()
        表參數組("@PA", PA)
    End Sub

    Friend Sub SQL_合約報價總表_最後一筆資料()
        Call ConnOpen_ERP()
        ' This is the highest 流水號 across every contract, not only the current one.
        SQL1 = "SELECT TOP (1) 流水號 FROM 合約報價總表 ORDER BY 流水號 DESC"
        參數組()
        Call CmdSet_For_dr()
    End Sub

    '本合約最後一個主排序 (不含 "-1" 之類的暫時子排序)
    Friend Sub SQL_合約報價總表_最後一筆排序()
        Call ConnOpen_ERP()
        ' No row back means the contract has no main rows yet.
        SQL1 = "SELECT TOP (1) 排序 FROM 合約報價總表 WHERE 合約編號 = @PA AND 排序 NOT LIKE N'%-%' ORDER BY 排序 DESC"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約報價總表_新增資料()
        Call ConnOpen_ERP()
        ' 流水號 comes from the caller, and 合約編號 ties the line to its contract.
        SQL1 = "INSERT INTO 合約報價總表 (流水號, 合約編號, 排序, 項次, 項目, 單位, 數量, 單價, 合價, 備註, 明細連動)
                VALUES (@PA9, @PA, @PA1, @PA2, @PA3, @PA4, @PA5, @PA6, @PA7, @PA8, @PA10)"
        參數組("@PA9", PA9, "@PA", PA, "@PA1", PA1, "@PA2", PA2, "@PA3", PA3, "@PA4", PA4, "@PA5", 數值(PA5),
              "@PA6", 數值(PA6), "@PA7", 數值(PA7), "@PA8", PA8, "@PA10", PA10)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約報價總表_存檔()
        Call ConnOpen_ERP()
        ' The match is on 流水號 alone, so 合約編號 is never changed here.
        SQL1 = "UPDATE 合約報價總表 SET 排序 = @PA1, 項次 = @PA2, 項目 = @PA3, 單位 = @PA4, 數量 = @PA5, 單價 = @PA6, 合價 = @PA7,
                       備註 = @PA8, 明細連動 = @PA10
                WHERE  流水號 = @PA9"
        參數組("@PA1", PA1, "@PA2", PA2, "@PA3", PA3, "@PA4", PA4, "@PA5", 數值(PA5), "@PA6", 數值(PA6), "@PA7", 數值(PA7),
              "@PA8", PA8, "@PA10", PA10, "@PA9", PA9)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約報價總表_刪除資料()
        Call ConnOpen_ERP()
        SQL1 = "DELETE FROM 合約報價總表 WHERE 流水號 = @PA9"
        參數組("@PA9", PA9)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約總表刪除_全部()
        Call ConnOpen_ERP()
        SQL1 = "DELETE FROM 合約報價總表 WHERE 合約編號 = @PA"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub
#End Region

#Region "合約報價明細表"
    ''' <summary>
    ''' 60 columns, in the order the grids index them: 0 排序, 1~7 ITEM~REMARKS, 8 實際數量, 9~12 工資,
    ''' 13~16 材料, 17 利潤, 18 流水號, 19 合約編號, 20 料號, 21 料號原則, 22 品名, 23 預設, 24 規格庫抬頭指定,
    ''' 25~32 A1~A8, 33 不計, 34 材料係數, 35~42 S1~S8, 43~50 D1~D8, 51~58 AA1~AA8, 59 S.
    ''' </summary>
    Friend Sub SQL_合約報價明細表()
        Call ConnOpen_ERP()
        ' Costs use 實際數量 and quotes use 數量. With 數量 10, 實際數量 12, labour cost 5 and labour quote 8,
        ' 工資成本後價 is 60 and 工資報價後價 is 80. 利潤 subtracts both costs from both quotes, and any NULL
        ' price makes it NULL. S1~S8 fall back to 0, so lines without a spec row read False, not
        ' NULL.
        SQL1 = "SELECT  合約報價明細表.排序, 合約報價明細表.項次 AS ITEM, 合約報價明細表.項目 AS DESCRIPTION, 合約報價明細表.單位 AS UNIT,
                        合約報價明細表.數量 AS QTY, 合約報價明細表.單價 AS [UNIT PRICE" & 欄名(幣別) & "], 合約報價明細表.合價 AS [AMOUNT" & 欄名(幣別) & "],
                        合約報價明細表.備註 AS REMARKS, 合約報價明細表.實際數量,
                        合約報價明細表.工資成本單價, 合約報價明細表.實際數量 * 合約報價明細表.工資成本單價 AS 工資成本後價,
                        合約報價明細表.工資報價單價, 合約報價明細表.數量 * 合約報價明細表.工資報價單價 AS 工資報價後價,
                        合約報價明細表.材料成本單價, 合約報價明細表.實際數量 * 合約報價明細表.材料成本單價 AS 材料成本後價,
                        合約報價明細表.材料報價單價, 合約報價明細表.數量 * 合約報價明細表.材料報價單價 AS 材料報價後價,
                        合約報價明細表.數量 * (合約報價明細表.工資報價單價 + 合約報價明細表.材料報價單價)
                          - 合約報價明細表.實際數量 * (合約報價明細表.工資成本單價 + 合約報價明細表.材料成本單價) AS 利潤,
                        合約報價明細表.流水號, 合約報價明細表.合約編號, 合約報價明細表.料號, 物料規格表.料號原則, 物料編碼庫轉語言.品名,
                        合約報價明細表.預設, 物料資訊控制表.規格庫抬頭指定,
                        物料規格表.A1, 物料規格表.A2, 物料規格表.A3, 物料規格表.A4, 物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8,
                        合約報價明細表.不計, 合約報價明細表.材料係數,
                        COALESCE(物料規格表.S1, CAST(0 AS bit)) AS S1, COALESCE(物料規格表.S2, CAST(0 AS bit)) AS S2,
                        COALESCE(物料規格表.S3, CAST(0 AS bit)) AS S3, COALESCE(物料規格表.S4, CAST(0 AS bit)) AS S4,
                        COALESCE(物料規格表.S5, CAST(0 AS bit)) AS S5, COALESCE(物料規格表.S6, CAST(0 AS bit)) AS S6,
                        COALESCE(物料規格表.S7, CAST(0 AS bit)) AS S7, COALESCE(物料規格表.S8, CAST(0 AS bit)) AS S8,
                        合約報價明細表.D1, 合約報價明細表.D2, 合約報價明細表.D3, 合約報價明細表.D4,
                        合約報價明細表.D5, 合約報價明細表.D6, 合約報價明細表.D7, 合約報價明細表.D8,
                        規格庫抬頭.A1 AS AA1, 規格庫抬頭.A2 AS AA2, 規格庫抬頭.A3 AS AA3, 規格庫抬頭.A4 AS AA4,
                        規格庫抬頭.A5 AS AA5, 規格庫抬頭.A6 AS AA6, 規格庫抬頭.A7 AS AA7, 規格庫抬頭.A8 AS AA8,
                        合約報價明細表.S
                FROM    合約報價明細表 " & 物料規格連結("合約報價明細表") & "
                WHERE   合約報價明細表.合約編號 = @PA
                ORDER BY 合約報價明細表.排序"
        ' The @語言 parameter added below feeds the joins from 物料規格連結; without it the query fails.
        Call CmdSet_For_DGV()
        表參數組("@PA", PA, "@語言", 系統語言)
    End Sub

    Friend Sub SQL_合約報價明細表_最後一筆資料()
        Call ConnOpen_ERP()
        SQL1 = "SELECT TOP (1) 流水號 FROM 合約報價明細表 ORDER BY 流水號 DESC"
        參數組()
        Call CmdSet_For_dr()
    End Sub

    '本合約最後一個主排序 (不含 "005-1" 之類的子排序)
    Friend Sub SQL_合約報價明細表_最後一筆排序()
        Call ConnOpen_ERP()
        ' Only main rows count; a row whose 排序 contains a dash is skipped, and no row back means
        ' there are none yet.
        SQL1 = "SELECT TOP (1) 排序 FROM 合約報價明細表 WHERE 合約編號 = @PA AND 排序 NOT LIKE N'%-%' ORDER BY 排序 DESC"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    'PA9 新流水號，PA 合約，PA1 排序，PA2~PA16 欄位，BL 不計，BL1~BL8 D1~D8，BL9 預設
    Friend Sub SQL_合約報價明細表_新增資料()
        Call ConnOpen_ERP()
        ' S always starts at 0, and an empty 材料係數 (@PA16) is stored as NULL through NULLIF, not as
        ' an empty string.
        SQL1 = "INSERT INTO 合約報價明細表 (流水號, 合約編號, 排序, 項次, 項目, 單位, 數量, 單價, 合價, 備註, 實際數量, 工資成本單價, 工資報價單價,
                       材料成本單價, 材料報價單價, 料號, 不計, 材料係數, 預設, D1, D2, D3, D4, D5, D6, D7, D8, S)
                VALUES (@PA9, @PA, @PA1, @PA2, @PA3, @PA4, @PA5, @PA6, @PA7, @PA8, @PA10, @PA11, @PA12,
                       @PA13, @PA14, @PA15, @BL, NULLIF(@PA16, N''), @BL9, @BL1, @BL2, @BL3, @BL4, @BL5, @BL6, @BL7, @BL8, 0)"
        參數組("@PA9", PA9, "@PA", PA, "@PA1", PA1, "@PA2", PA2, "@PA3", PA3, "@PA4", PA4, "@PA5", 數值(PA5), "@PA6", 數值(PA6),
              "@PA7", 數值(PA7), "@PA8", PA8, "@PA10", 數值(PA10), "@PA11", 數值(PA11), "@PA12", 數值(PA12), "@PA13", 數值(PA13),
              "@PA14", 數值(PA14), "@PA15", PA15, "@BL", 位元(BL), "@PA16", PA16, "@BL9", 位元(BL9), "@BL1", 位元(BL1),
              "@BL2", 位元(BL2), "@BL3", 位元(BL3), "@BL4", 位元(BL4), "@BL5", 位元(BL5), "@BL6", 位元(BL6), "@BL7", 位元(BL7),
              "@BL8", 位元(BL8))
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '逐列存檔 (PA9 流水號)；D1~D8 已是目前的選擇，預設不再套用
    Friend Sub SQL_合約報價明細表_存檔()
        Call ConnOpen_ERP()
        ' 不計 and D1~D8 go through 位元, so a checkbox value of True or False is stored as 1 or 0.
        SQL1 = "UPDATE 合約報價明細表 SET 排序 = @PA1, 項次 = @PA2, 項目 = @PA3, 單位 = @PA4, 數量 = @PA5, 單價 = @PA6, 合價 = @PA7, 備註 = @PA8,
                       實際數量 = @PA10, 工資成本單價 = @PA11, 工資報價單價 = @PA12, 材料成本單價 = @PA13, 材料報價單價 = @PA14, 料號 = @PA15,
                       不計 = @BL, 材料係數 = NULLIF(@PA16, N''), 預設 = 0, D1 = @BL1, D2 = @BL2, D3 = @BL3, D4 = @BL4, D5 = @BL5, D6 = @BL6,
                       D7 = @BL7, D8 = @BL8
                WHERE  流水號 = @PA9"
        參數組("@PA1", PA1, "@PA2", PA2, "@PA3", PA3, "@PA4", PA4, "@PA5", 數值(PA5), "@PA6", 數值(PA6), "@PA7", 數值(PA7),
              "@PA8", PA8, "@PA10", 數值(PA10), "@PA11", 數值(PA11), "@PA12", 數值(PA12), "@PA13", 數值(PA13), "@PA14", 數值(PA14),
              "@PA15", PA15, "@BL", 位元(BL), "@PA16", PA16, "@BL1", 位元(BL1), "@BL2", 位元(BL2), "@BL3", 位元(BL3),
              "@BL4", 位元(BL4), "@BL5", 位元(BL5), "@BL6", 位元(BL6), "@BL7", 位元(BL7), "@BL8", 位元(BL8), "@PA9", PA9)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '改指定材料 (PA9 流水號，PA15 料號，PA2 ITEM，PA4 單位，PA5 數量)；SQL2 可帶 ", 材料成本單價 = N'…'"
    Friend Sub SQL_合約報價明細表_存檔_料號()
        Call ConnOpen_ERP()
        ' SQL2 is spliced in as extra SET items, and Replace turns "N '" into "N'" so that a
        ' literal written with a space still reads as a Unicode string. 預設 becomes 1, and 實際數量 is
        ' reset to the new 數量.
        SQL1 = "UPDATE 合約報價明細表 SET 料號 = @PA15, 項次 = @PA2, 單位 = @PA4, 數量 = @PA5, 實際數量 = @PA5, 預設 = 1
                       " & Replace(文字(SQL2), "N '", "N'") & "
                WHERE  流水號 = @PA9"
        參數組("@PA15", PA15, "@PA2", PA2, "@PA4", PA4, "@PA5", 數值(PA5), "@PA9", PA9)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約報價明細表_刪除資料()
        Call ConnOpen_ERP()
        SQL1 = "DELETE FROM 合約報價明細表 WHERE 流水號 = @PA9"
        參數組("@PA9", PA9)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約報價明細刪除_全部()
        Call ConnOpen_ERP()
        SQL1 = "DELETE FROM 合約報價明細表 WHERE 合約編號 = @PA"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub
#End Region

#Region "合約報價係數"
    '0 流水號 1 合約號碼 2 項目 3 係數 4 單位 (PA 空白 = 範本)
    Friend Sub SQL_合約報價係數()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 流水號, 合約編號 AS 合約號碼, 項目, 係數, 單位 FROM 合約報價係數 WHERE 合約編號 = @PA ORDER BY 流水號"
        Call CmdSet_For_DGV()
        表參數組("@PA", PA)
    End Sub

    '報價明細表 係數 下拉欄
    Friend Sub SQL_合約報價係數_下拉()
        Call ConnOpen_ERP()
        ' The items come in 流水號 order, which is the order SQL_合約報價係數 lists them in.
        SQL1 = "SELECT 項目 FROM 合約報價係數 WHERE 合約編號 = @PA ORDER BY 流水號"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約報價係數_最後一筆資料()
        Call ConnOpen_ERP()
        SQL1 = "SELECT TOP (1) 流水號 FROM 合約報價係數 ORDER BY 流水號 DESC"
        參數組()
        Call CmdSet_For_dr()
    End Sub

    '有資料表示本合約已有同名項目
    Friend Sub SQL_合約報價係數資料不重複()
        Call ConnOpen_ERP()
        ' The match is on the exact 項目 text within one contract.
        SQL1 = "SELECT 流水號 FROM 合約報價係數 WHERE 合約編號 = @PA AND 項目 = @PA2"
        參數組("@PA", PA, "@PA2", PA2)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約報價係數_新增()
        Call ConnOpen_ERP()
        ' Only 係數 goes through 數值; 項目 and 單位 stay text.
        SQL1 = "INSERT INTO 合約報價係數 (流水號, 合約編號, 項目, 係數, 單位) VALUES (@PA1, @PA, @PA2, @PA3, @PA4)"
        參數組("@PA1", PA1, "@PA", PA, "@PA2", PA2, "@PA3", 數值(PA3), "@PA4", PA4)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '呼叫端只給 PA (合約) 與 PA1 (流水號)，新的係數與單位取自表單；項目是這筆的名稱，不在這裡改
    Friend Sub SQL_合約報價係數修改()
        Call ConnOpen_ERP()
        ' The new values are read from the 合約報價單 form, so that form must be loaded.
        SQL1 = "UPDATE 合約報價係數 SET 係數 = @係數, 單位 = @單位 WHERE 合約編號 = @PA AND 流水號 = @PA1"
        參數組("@係數", 數值(合約報價單.係數_nup.Value), "@單位", 合約報價單.係數單位_cb.Text, "@PA", PA, "@PA1", PA1)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約報價係數刪除()
        Call ConnOpen_ERP()
        SQL1 = "DELETE FROM 合約報價係數 WHERE 合約編號 = @PA AND 流水號 = @PA1"
        參數組("@PA", PA, "@PA1", PA1)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約報價係數刪除_全部()
        Call ConnOpen_ERP()
        ' The extra 合約編號 <> N'' keeps an empty PA from deleting the template coefficients, whose
        ' 合約編號 is empty.
        SQL1 = "DELETE FROM 合約報價係數 WHERE 合約編號 = @PA AND 合約編號 <> N''"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub
#End Region

#Region "合約試算"
    '試算分表 (試算表名稱、表號 B01…)
    Friend Sub SQL_合約試算分表查詢()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 試算表, 表號 FROM 合約試算分表 WHERE 合約編號 = @PA ORDER BY 表號"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '同名試算表 (PA3)
    Friend Sub SQL_合約試算分表重複查詢()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 表號, 係數 FROM 合約試算分表 WHERE 合約編號 = @PA AND 試算表 = @PA3"
        參數組("@PA", PA, "@PA3", PA3)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約試算分表_最後一筆資料()
        Call ConnOpen_ERP()
        ' No row back means the contract has no trial sheet yet.
        SQL1 = "SELECT TOP (1) 表號 FROM 合約試算分表 WHERE 合約編號 = @PA ORDER BY 表號 DESC"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約試算分表_新增()
        Call ConnOpen_ERP()
        ' A new sheet starts with 係數 0.
        SQL1 = "INSERT INTO 合約試算分表 (合約編號, 試算表, 表號, 係數) VALUES (@PA, @PA1, @PA2, 0)"
        參數組("@PA", PA, "@PA1", PA1, "@PA2", PA2)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約試算分表_試算表修改()
        Call ConnOpen_ERP()
        SQL1 = "UPDATE 合約試算分表 SET 試算表 = @PA1 WHERE 合約編號 = @PA AND 表號 = @PA2"
        參數組("@PA1", PA1, "@PA", PA, "@PA2", PA2)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約試算分表刪除()
        Call ConnOpen_ERP()
        ' This deletes every sheet of the contract, not a single 表號.
        SQL1 = "DELETE FROM 合約試算分表 WHERE 合約編號 = @PA"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '試算控制表：一個表號下的樓層/迴路，表頭 A01~A40 對應試算明細表的 A01~A40
    Friend Sub SQL_合約試算控制表查詢()
        Call ConnOpen_ERP()
        ' The query is the same as SQL_合約試算控制表_查詢, but it is read through dr, not an adapter.
        SQL1 = "SELECT 表頭, [樓層/迴路] FROM 合約試算控制表 WHERE 合約編號 = @PA AND 表號 = @PA2 ORDER BY 表頭"
        參數組("@PA", PA, "@PA2", PA2)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約試算控制表_查詢()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 表頭, [樓層/迴路] FROM 合約試算控制表 WHERE 合約編號 = @PA AND 表號 = @PA2 ORDER BY 表頭"
        Call CmdSet_For_DGV()
        表參數組("@PA", PA, "@PA2", PA2)
    End Sub

    '同名樓層/迴路 (PA4)
    Friend Sub SQL_合約試算控制表重複查詢()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 表頭 FROM 合約試算控制表 WHERE 合約編號 = @PA AND 表號 = @PA2 AND [樓層/迴路] = @PA4"
        參數組("@PA", PA, "@PA2", PA2, "@PA4", PA4)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約試算控制表_最後一筆資料()
        Call ConnOpen_ERP()
        ' 表頭 holds slots A01~A40, and the highest one in use comes back first.
        SQL1 = "SELECT TOP (1) 表頭 FROM 合約試算控制表 WHERE 合約編號 = @PA AND 表號 = @PA2 ORDER BY 表頭 DESC"
        參數組("@PA", PA, "@PA2", PA2)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約試算控制表_新增()
        Call ConnOpen_ERP()
        ' @PA5 is the 表頭 slot that the new floor or loop takes.
        SQL1 = "INSERT INTO 合約試算控制表 (合約編號, 表號, 表頭, [樓層/迴路]) VALUES (@PA, @PA2, @PA5, @PA4)"
        參數組("@PA", PA, "@PA2", PA2, "@PA5", PA5, "@PA4", PA4)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約試算控制表_樓層迴路修改()
        Call ConnOpen_ERP()
        ' This renames a floor or loop in place; its 表頭 slot stays the same, and 合約試算明細表 is not
        ' touched.
        SQL1 = "UPDATE 合約試算控制表 SET [樓層/迴路] = @PA4 WHERE 合約編號 = @PA AND 表號 = @PA2 AND 表頭 = @PA5"
        參數組("@PA4", PA4, "@PA", PA, "@PA2", PA2, "@PA5", PA5)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約試算控制表刪除()
        Call ConnOpen_ERP()
        ' This removes the headers of every sheet of the contract.
        SQL1 = "DELETE FROM 合約試算控制表 WHERE 合約編號 = @PA"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    ''' <summary>
    ''' 55 columns: 0 料號, 1 名稱, 2 樓層/迴路 (the grid writes the spec text there), 3~42 A01~A40 headed
    ''' 合約試算表頭(1~40), 43 不輸出, 44 Total, 45 係數, 46 規格庫抬頭指定, 47~54 A1~A8.
    ''' </summary>
    Friend Sub SQL_合約試算明細表_查詢()
        Call ConnOpen_ERP()
        Dim 動態欄 As String = ""
        ' Each pass adds "合約試算明細表.Ann AS [name], " for slots 01 to 40; the last trailing comma is
        ' closed by 不輸出 in SQL1.
        For i As Integer = 1 To 40
            Dim 表頭名 As String = 文字(合約試算表頭(i))
            ' An empty header entry becomes the slot number with a dot, so slot 7 with no name is
            ' headed "7.".
            If 表頭名 = "" Then 表頭名 = CStr(i) & "."
            動態欄 &= "合約試算明細表.A" & Format(i, "00") & " AS [" & 欄名(表頭名) & "], "
        Next
        ' Rows are sorted by 規格庫抬頭指定 first, so items that share a spec layout sit together; a NULL
        ' there, meaning no match, sorts first.
        SQL1 = "SELECT  合約試算明細表.料號, 物料編碼庫轉語言.品名 AS 名稱, 合約試算明細表.註記 AS [樓層/迴路], " & 動態欄 & "
                        合約試算明細表.不輸出, 合約試算明細表.合計 AS Total, 合約試算明細表.係數,
                        COALESCE(物料資訊控制表.規格庫抬頭指定, N'') AS 規格庫抬頭指定,
                        物料規格表.A1, 物料規格表.A2, 物料規格表.A3, 物料規格表.A4, 物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8
                FROM    合約試算明細表 " & 物料規格連結("合約試算明細表") & "
                WHERE   合約試算明細表.合約編號 = @PA AND 合約試算明細表.表號 = @PA2
                ORDER BY 物料資訊控制表.規格庫抬頭指定, 合約試算明細表.料號"
        Call CmdSet_For_DGV()
        表參數組("@PA", PA, "@PA2", PA2, "@語言", 系統語言)
    End Sub

    '同一表號已有此料號 (PA6)
    Friend Sub SQL_合約試算明細表重複查詢()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 料號 FROM 合約試算明細表 WHERE 合約編號 = @PA AND 表號 = @PA2 AND 料號 = @PA6"
        參數組("@PA", PA, "@PA2", PA2, "@PA6", PA6)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約試算明細表_新增物料()
        Call ConnOpen_ERP()
        ' The forty column names and forty zeros are built side by side, so the two INSERT lists
        ' stay the same length: ", A01" pairs with ", 0".
        Dim 欄 As String = "", 值 As String = ""
        For i As Integer = 1 To 40
            欄 &= ", A" & Format(i, "00")
            值 &= ", 0"
        Next
        ' A new item starts with an empty 註記, and every slot, 不輸出, 合計 and 係數 start at 0.
        SQL1 = "INSERT INTO 合約試算明細表 (合約編號, 表號, 料號, 註記" & 欄 & ", 不輸出, 合計, 係數)
                VALUES (@PA, @PA2, @PA6, N''" & 值 & ", 0, 0, 0)"
        參數組("@PA", PA, "@PA2", PA2, "@PA6", PA6)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '逐列存檔：PA 合約，PA1 表號，PA43 料號，PA2~PA41 為 A01~A40，BL1 不輸出，PA42 合計
    Friend Sub SQL_合約試算明細表_修改()
        Call ConnOpen_ERP()
        ' 值(0) holds PA2 for A01 and 值(39) holds PA41 for A40; this array order must stay in step
        ' with the @A loop below.
        Dim 值() As String = {PA2, PA3, PA4, PA5, PA6, PA7, PA8, PA9, PA10, PA11, PA12, PA13, PA14, PA15, PA16, PA17, PA18, PA19, PA20,
                              PA21, PA22, PA23, PA24, PA25, PA26, PA27, PA28, PA29, PA30, PA31, PA32, PA33, PA34, PA35, PA36, PA37, PA38,
                              PA39, PA40, PA41}
        Dim 設定 As String = ""
        For i As Integer = 1 To 40
            設定 &= "A" & Format(i, "00") & " = @A" & Format(i, "00") & ", "
        Next
        SQL1 = "UPDATE 合約試算明細表 SET " & 設定 & "不輸出 = @BL1, 合計 = @PA42
                WHERE  合約編號 = @PA AND 表號 = @PA1 AND 料號 = @PA43"
        參數組("@BL1", 位元(BL1), "@PA42", 數值(PA42), "@PA", PA, "@PA1", PA1, "@PA43", PA43)
        ' These are added after 參數組, which clears cmd first, and each slot goes through 數值, so a
        ' blank cell is saved as 0.
        For i As Integer = 1 To 40
            cmd.Parameters.AddWithValue("@A" & Format(i, "00"), 數值(值(i - 1)))
        Next
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約試算明細表_刪除()
        Call ConnOpen_ERP()
        ' The contract, 表號 (PA1) and 料號 (PA43) together pick a single item.
        SQL1 = "DELETE FROM 合約試算明細表 WHERE 合約編號 = @PA AND 表號 = @PA1 AND 料號 = @PA43"
        參數組("@PA", PA, "@PA1", PA1, "@PA43", PA43)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約試算明細表刪除()
        Call ConnOpen_ERP()
        SQL1 = "DELETE FROM 合約試算明細表 WHERE 合約編號 = @PA"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '物料清單 (群組碼 PA1 開頭)：呼叫端已開 ConnOpen_ERP，之後自己做 CmdSet_For_DGV，所以這裡只組 SQL1
    Friend Sub SQL_合約試算分表_物料清單一()
        ' 低網速模式 decides whether 物料圖庫.圖檔 is selected; leaving that picture column out keeps the
        ' result small.
        If 低網速模式 = False Then
            低網 = ", 物料圖庫.圖檔"
        Else
            低網 = ""
        End If
        ' PA1 and 系統語言 are written into the text through SQL字串, not sent as parameters, because
        ' the caller builds a new adapter from SQL1 that would carry no parameters. 群組碼 matches by
        ' prefix, so PA1 "A" lists every group starting with A, and the INNER JOIN leaves out
        ' materials with no 物料圖庫 row.
        SQL1 = "SELECT     物料編碼庫.群組碼 AS No, 物料編碼庫.料號原則 AS PN_Bagian, 物料編碼庫轉語言.品名 AS Pernyataan_Prinsip, 物料編碼庫.群組碼, 物料編碼庫.料號原則,
                           物料編碼庫.單位 AS [" & 欄名(表頭(16)) & "] " & 低網 & "
                FROM       物料編碼庫 INNER JOIN 物料圖庫 ON 物料編碼庫.群組碼 = 物料圖庫.群組碼 AND 物料編碼庫.料號原則 = 物料圖庫.料號原則 INNER JOIN
                           物料編碼庫轉語言 ON 物料編碼庫.料號原則 = 物料編碼庫轉語言.料號原則 AND 物料編碼庫.群組碼 = 物料編碼庫轉語言.群組碼
                WHERE     (物料編碼庫.群組碼 LIKE N'" & SQL字串(PA1) & "%') AND (物料編碼庫轉語言.語言 LIKE N'" & SQL字串(系統語言) & "')
                ORDER BY   Pernyataan_Prinsip, PN_Bagian"
    End Sub
#End Region

#Region "請款單"
    '0 合約編號 1 期數 2 請款編號 3 比例 4 請款金額 5 稅金 6 請款內容 7 審批意見 8 請款總額 9 申請時間 10 付款期限
    Friend Sub SQL_請款單_清單查詢()
        Call ConnOpen_ERP()
        ' The contract number is read from the 合約請款單 form, not from PA.
        SQL1 = "SELECT 合約編號, 期數, 請款編號, 比例, 請款金額, 稅金, 請款內容, 審批意見, 請款總額, 申請時間, 付款期限
                FROM   請款單 WHERE 合約編號 = @合約 ORDER BY 請款編號"
        Call CmdSet_For_DGV()
        表參數組("@合約", 合約請款單.合約編號_tb.Text)
    End Sub

    Friend Sub SQL_請款單_最後一筆資料()
        Call ConnOpen_ERP()
        ' This is the highest 請款編號 across every contract.
        SQL1 = "SELECT TOP (1) 請款編號 FROM 請款單 ORDER BY 請款編號 DESC"
        參數組()
        Call CmdSet_For_dr()
    End Sub

    '這張請款單是否已存在 (PA1)
    Friend Sub SQL_請款單_最後一筆資料1()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 請款編號 FROM 請款單 WHERE 請款編號 = @PA1"
        參數組("@PA1", PA1)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_請款單_新增()
        Call ConnOpen_ERP()
        SQL1 = "INSERT INTO 請款單 (請款編號, 合約編號, 期數, 請款內容, 請款金額, 稅金, 付款期限, 申請時間, 審批意見, 請款總額, 比例)
                VALUES (@PA1, @PA, @PA2, @PA3, @PA4, @PA5, @PA6, @PA7, @PA8, @PA9, @PA10)"
        請款單參數()
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_請款單_修改()
        Call ConnOpen_ERP()
        SQL1 = "UPDATE 請款單 SET 合約編號 = @PA, 期數 = @PA2, 請款內容 = @PA3, 請款金額 = @PA4, 稅金 = @PA5, 付款期限 = @PA6, 申請時間 = @PA7,
                       審批意見 = @PA8, 請款總額 = @PA9, 比例 = @PA10
                WHERE  請款編號 = @PA1"
        請款單參數()
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    ''' <summary>
    ''' Insert and update share these parameters: the amounts 請款金額, 稅金, 請款總額 and 比例 go through 數值,
    ''' while dates and text go in unchanged.
    ''' </summary>
    Private Sub 請款單參數()
        參數組("@PA", PA, "@PA1", PA1, "@PA2", PA2, "@PA3", PA3, "@PA4", 數值(PA4), "@PA5", 數值(PA5), "@PA6", PA6, "@PA7", PA7,
              "@PA8", PA8, "@PA9", 數值(PA9), "@PA10", 數值(PA10))
    End Sub

    Friend Sub SQL_請款單_刪除()
        Call ConnOpen_ERP()
        SQL1 = "DELETE FROM 請款單 WHERE 請款編號 = @PA1"
        參數組("@PA1", PA1)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約請款刪除_全部()
        Call ConnOpen_ERP()
        SQL1 = "DELETE FROM 請款單 WHERE 合約編號 = @PA"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub
#End Region

#Region "附錄合約"
    '附錄合約畫面：0 合約編號 1 附錄編號(表頭99) 2 立約日期 3 原金額 4 追加減 5 總金額 6 其他內容 7 停用(表頭179)
    Friend Sub SQL_附錄合約_清單查詢()
        Call ConnOpen_ERP()
        ' The headers for 附錄編號 and 停用 come from 表頭 entries 99 and 179, so they follow the chosen
        ' language; the newest appendix comes first.
        SQL1 = "SELECT 合約編號, 附錄編號 AS [" & 欄名(表頭(99)) & "], 立約日期, 原金額, 追加減, 總金額, 其他內容, 停用 AS [" & 欄名(表頭(179)) & "]
                FROM   附錄合約 WHERE 合約編號 = @合約 ORDER BY 附錄編號 DESC"
        Call CmdSet_For_DGV()
        表參數組("@合約", 附錄合約.合約編號_tb.Text)
    End Sub

    '合約請款單：同樣的欄位，欄名不翻譯
    Friend Sub SQL_附錄合約_清單查詢1()
        Call ConnOpen_ERP()
        ' The contract number comes from 合約請款單, not from the 附錄合約 form.
        SQL1 = "SELECT 合約編號, 附錄編號, 立約日期, 原金額, 追加減, 總金額, 其他內容, 停用
                FROM   附錄合約 WHERE 合約編號 = @合約 ORDER BY 附錄編號 DESC"
        Call CmdSet_For_DGV()
        表參數組("@合約", 合約請款單.合約編號_tb.Text)
    End Sub

    Friend Sub SQL_附錄合約_最後一筆資料()
        Call ConnOpen_ERP()
        SQL1 = "SELECT TOP (1) 附錄編號 FROM 附錄合約 ORDER BY 附錄編號 DESC"
        參數組()
        Call CmdSet_For_dr()
    End Sub

    '這份附錄是否已存在 (PA1)
    Friend Sub SQL_附錄合約_最後一筆資料1()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 附錄編號 FROM 附錄合約 WHERE 附錄編號 = @PA1"
        參數組("@PA1", PA1)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_附錄合約_新增()
        Call ConnOpen_ERP()
        SQL1 = "INSERT INTO 附錄合約 (附錄編號, 合約編號, 立約日期, 原金額, 追加減, 總金額, 其他內容, 停用)
                VALUES (@PA1, @PA, @PA2, @PA3, @PA4, @PA5, @PA6, @BL1)"
        附錄參數()
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_附錄合約_修改()
        Call ConnOpen_ERP()
        SQL1 = "UPDATE 附錄合約 SET 合約編號 = @PA, 立約日期 = @PA2, 原金額 = @PA3, 追加減 = @PA4, 總金額 = @PA5, 其他內容 = @PA6, 停用 = @BL1
                WHERE  附錄編號 = @PA1"
        附錄參數()
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Private Sub 附錄參數()
        參數組("@PA", PA, "@PA1", PA1, "@PA2", PA2, "@PA3", 數值(PA3), "@PA4", 數值(PA4), "@PA5", 數值(PA5), "@PA6", PA6,
              "@BL1", 位元(BL1))
    End Sub

    Friend Sub SQL_附錄合約_刪除()
        Call ConnOpen_ERP()
        SQL1 = "DELETE FROM 附錄合約 WHERE 附錄編號 = @PA1"
        參數組("@PA1", PA1)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約附錄刪除_全部()
        Call ConnOpen_ERP()
        SQL1 = "DELETE FROM 附錄合約 WHERE 合約編號 = @PA"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub
#End Region

#Region "BOM表"
    '工程項目BOM表：0 流水號(隱藏) 1 項目
    Friend Sub SQL_BOM表控制()
        Call ConnOpen_ERP()
        SQL1 = "SELECT 流水號, 項目 FROM BOM表控制 ORDER BY 流水號"
        Call CmdSet_For_DGV()
    End Sub

    '合約報價單：0 項次(由畫面編號) 1 項目 2 流水號(隱藏)
    Friend Sub SQL_BOM表控制1()
        Call ConnOpen_ERP()
        ' 流水號 is selected twice: once as 項次, which the grid renumbers, and once kept as the key.
        SQL1 = "SELECT 流水號 AS 項次, 項目, 流水號 FROM BOM表控制 ORDER BY 流水號"
        Call CmdSet_For_DGV()
    End Sub

    '同名主項目 (PA1)
    Friend Sub SQL_BOM表控制_項目查詢()
        Call ConnOpen_ERP()
        ' A row back means the main item name is already in use.
        SQL1 = "SELECT 流水號 FROM BOM表控制 WHERE 項目 = @PA1"
        參數組("@PA1", PA1)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_BOM表控制流水號查詢()
        Call ConnOpen_ERP()
        SQL1 = "SELECT TOP (1) 流水號 FROM BOM表控制 ORDER BY 流水號 DESC"
        參數組()
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_BOM表控制_新增()
        Call ConnOpen_ERP()
        ' 流水號 is supplied by the caller.
        SQL1 = "INSERT INTO BOM表控制 (流水號, 項目) VALUES (@PA, @PA1)"
        參數組("@PA", PA, "@PA1", PA1)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_BOM表控制_存檔()
        Call ConnOpen_ERP()
        SQL1 = "UPDATE BOM表控制 SET 項目 = @PA1 WHERE 流水號 = @PA"
        參數組("@PA1", PA1, "@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_BOM表控制_刪除()
        Call ConnOpen_ERP()
        SQL1 = "DELETE FROM BOM表控制 WHERE 流水號 = @PA"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    ''' <summary>
    ''' 36 columns for both BOM grids (PA = BOM 流水號): 0 排序, 1 項次 (renumbered by the grid), 2 項目,
    ''' 3 單位, 4 數量, 5 料號, 6 明細流水, 7 流水號, 8 料號原則, 9 群組碼, 10 品名, 11 規格庫抬頭指定,
    ''' 12~19 A1~A8, 20~27 AA1~AA8, 28~35 S1~S8.
    ''' </summary>
    Friend Sub SQL_BOM表明細()
        Call ConnOpen_ERP()
        ' 排序 is selected twice, so the grid can overwrite 項次 while 排序 keeps the stored order.
        ' S1~S8 have no COALESCE here, so lines without a spec row return NULL.
        SQL1 = "SELECT  BOM表明細.排序, BOM表明細.排序 AS 項次, BOM表明細.項目, BOM表明細.單位, BOM表明細.數量, BOM表明細.料號,
                        BOM表明細.明細流水, BOM表明細.流水號, 物料規格表.料號原則, 物料規格表.群組碼, 物料編碼庫轉語言.品名,
                        物料資訊控制表.規格庫抬頭指定,
                        物料規格表.A1, 物料規格表.A2, 物料規格表.A3, 物料規格表.A4, 物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8,
                        規格庫抬頭.A1 AS AA1, 規格庫抬頭.A2 AS AA2, 規格庫抬頭.A3 AS AA3, 規格庫抬頭.A4 AS AA4,
                        規格庫抬頭.A5 AS AA5, 規格庫抬頭.A6 AS AA6, 規格庫抬頭.A7 AS AA7, 規格庫抬頭.A8 AS AA8,
                        物料規格表.S1, 物料規格表.S2, 物料規格表.S3, 物料規格表.S4, 物料規格表.S5, 物料規格表.S6, 物料規格表.S7, 物料規格表.S8
                FROM    BOM表明細 " & 物料規格連結("BOM表明細") & "
                WHERE   BOM表明細.流水號 = @PA
                ORDER BY BOM表明細.排序"
        Call CmdSet_For_DGV()
        表參數組("@PA", PA, "@語言", 系統語言)
    End Sub

    Friend Sub SQL_BOM表明細流水號查詢1()
        Call ConnOpen_ERP()
        ' 明細流水 is numbered across every BOM, not within each BOM.
        SQL1 = "SELECT TOP (1) 明細流水 FROM BOM表明細 ORDER BY 明細流水 DESC"
        參數組()
        Call CmdSet_For_dr()
    End Sub

    '本 BOM 最後一個主排序 (B01…，不含 "B03-1" 之類的子排序)
    Friend Sub SQL_BOM表明細流水號查詢()
        Call ConnOpen_ERP()
        SQL1 = "SELECT TOP (1) 排序 FROM BOM表明細 WHERE 流水號 = @PA AND 排序 NOT LIKE N'%-%' ORDER BY 排序 DESC"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    'PA BOM 流水號，PA6 排序，PA2 項目，PA3 料號，PA4 數量，PA5 單位，PA7 明細流水
    Friend Sub SQL_BOM表明細_新增()
        Call ConnOpen_ERP()
        ' @PA7 (明細流水) is the line's own key, and @PA (流水號) is the BOM it belongs to.
        SQL1 = "INSERT INTO BOM表明細 (明細流水, 流水號, 排序, 項目, 料號, 數量, 單位) VALUES (@PA7, @PA, @PA6, @PA2, @PA3, @PA4, @PA5)"
        參數組("@PA7", PA7, "@PA", PA, "@PA6", PA6, "@PA2", PA2, "@PA3", PA3, "@PA4", 數值(PA4), "@PA5", PA5)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_BOM表明細_存檔()
        Call ConnOpen_ERP()
        ' The match is on 明細流水, and 流水號 is not set, so a line never moves to another BOM here.
        SQL1 = "UPDATE BOM表明細 SET 排序 = @PA1, 項目 = @PA2, 料號 = @PA3, 數量 = @PA4, 單位 = @PA5 WHERE 明細流水 = @PA7"
        參數組("@PA1", PA1, "@PA2", PA2, "@PA3", PA3, "@PA4", 數值(PA4), "@PA5", PA5, "@PA7", PA7)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_BOM表明細_存檔_料號()
        Call ConnOpen_ERP()
        SQL1 = "UPDATE BOM表明細 SET 料號 = @PA3 WHERE 明細流水 = @PA7"
        參數組("@PA3", PA3, "@PA7", PA7)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_BOM表明細_刪除()
        Call ConnOpen_ERP()
        SQL1 = "DELETE FROM BOM表明細 WHERE 明細流水 = @PA7"
        參數組("@PA7", PA7)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_BOM表明細_刪除_全部()
        Call ConnOpen_ERP()
        ' This deletes every line of one BOM.
        SQL1 = "DELETE FROM BOM表明細 WHERE 流水號 = @PA"
        參數組("@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub
#End Region

#Region "簽回文件圖庫 (圖片庫)"
    '某合約某階段 (PA1 合約，PA2 報價/合約/請款/驗收/保固/其他) 的圖片清單：Item 文件號，IMG 圖片
    Friend Sub SQL_合約清單_簽回存檔_圖片清單()
        Call ConnOpen_工程SQL()
        ' This runs on the picture-database connection; pictures come back in 文件號 order.
        SQL1 = "SELECT 文件號 AS Item, 圖片 AS IMG FROM 合約簽回圖庫 WHERE 合約編號 = @PA1 AND 文件類別 = @PA2 ORDER BY 文件號"
        Call CmdSet_For_DGV()
        表參數組("@PA1", PA1, "@PA2", PA2)
    End Sub

    Friend Sub SQL_合約清單_簽回存檔_圖片讀取()
        Call ConnOpen_工程SQL()
        ' The contract, the stage and the document number together pick one picture.
        SQL1 = "SELECT 圖片 FROM 合約簽回圖庫 WHERE 合約編號 = @PA1 AND 文件類別 = @PA2 AND 文件號 = @PA3"
        參數組("@PA1", PA1, "@PA2", PA2, "@PA3", PA3)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    Friend Sub SQL_合約清單_簽回存檔_最後一筆編號查詢()
        Call ConnOpen_工程SQL()
        ' No row back means the stage has no pictures for that contract yet.
        SQL1 = "SELECT TOP (1) 文件號 FROM 合約簽回圖庫 WHERE 合約編號 = @PA1 AND 文件類別 = @PA2 ORDER BY 文件號 DESC"
        參數組("@PA1", PA1, "@PA2", PA2)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    'FTP 上傳的圖檔讀進 圖片庫 (PA3 新文件號)；BULK 路徑只能寫在字串裡
    Friend Sub SQL_合約清單_簽回存檔_圖片入系統()
        Call ConnOpen_工程SQL()
        ' OPENROWSET BULK reads the file on the database server's disk, at FTP物理位置, then folder
        ' AA(1), then the file name. SINGLE_BLOB returns the whole file as the single column
        ' BULKCOLUMN. Backslashes become slashes before GetFileName, so "a\b" plus ".jpg" gives
        ' "b.jpg".
        SQL1 = "INSERT INTO 合約簽回圖庫 (合約編號, 文件類別, 文件號, 圖片)
                SELECT @PA1, @PA2, @PA3, BULKCOLUMN FROM OPENROWSET ( BULK '" & SQL字串(FTP物理位置 & AA(1) & "\" & System.IO.Path.GetFileName(Replace(合約文件簽回存檔.檔案名稱_tb.Text & 合約文件簽回存檔.副檔名_tb.Text, "\", "/"))) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE"
        參數組("@PA1", PA1, "@PA2", PA2, "@PA3", PA3)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub
#End Region

End Module

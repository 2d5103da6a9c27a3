''' <summary>
''' Routines of the contract menu screens (報價審核, 利潤預估, 請款控制, 驗收單, 保固書) over 合約控制表.
''' </summary>
Partial Module SQL_業務系統管理

    '合約控制表清單：關鍵字 @PA (合約編號、客戶名稱、工程名稱)，停用的合約不列；條件 由呼叫端加在後面
    Private Sub 控制表清單(ByVal 欄 As String, ByVal 條件 As String)
        ' Builds the list query for the five contract screens below. 欄 and 條件 go into the SQL text
        ' as written, so 條件 must be empty or start with AND. Only the keyword is bound, as @PA.
        Call ConnOpen_ERP()
        ' One keyword value is matched against the contract number, the customer and both project
        ' names. A NULL 合約停止 counts as active, and 合約編號 DESC breaks ties in 約號排序.
        SQL1 = "SELECT " & 欄 & " FROM 合約控制表
                WHERE  (合約編號 LIKE @PA OR 客戶名稱 LIKE @PA OR 工程名稱_中 LIKE @PA OR 工程名稱_英 LIKE @PA) AND
                       (合約停止 = 0 OR 合約停止 IS NULL) " & 條件 & "
                ORDER BY 約號排序 DESC, 合約編號 DESC"
        Call CmdSet_For_DGV()
        表參數組("@PA", 模糊(PA))
    End Sub

    '合約報價單審核：BL2 True 時只列未放行的
    Friend Sub SQL_合約報價審核清單()
        控制表清單("合約編號, 工程名稱_中 AS 工程, 客戶名稱, 立約日期, 工程總價, 幣別, 報價簽回 AS 簽回, 報價放行 AS 審核通過",
                   If(BL2, "AND (報價放行 = 0 OR 報價放行 IS NULL)", ""))
    End Sub

    ''' <summary>
    ''' Writes the approval flag from BL1. The 利潤預估, 請款控制 and 驗收單 lists require 報價放行 = 1, so
    ''' clearing the flag drops the contract from those lists.
    ''' </summary>
    Friend Sub SQL_合約報價放行()
        Call ConnOpen_ERP()
        SQL1 = "UPDATE 合約控制表 SET 報價放行 = @BL1 WHERE 合約編號 = @PA"
        參數組("@BL1", 位元(BL1), "@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '合約利潤預估表：合約報價單存的預估利潤欄位
    Friend Sub SQL_合約利潤預估清單()
        控制表清單("合約編號, 工程名稱_中 AS 工程, 工程總價, 預估工資成本, 預估工資報價, 工資利潤比, 預估材料成本, 預估材料報價, 材料利潤比,
                    總成本, 總報價, 利潤比1, 利潤比2, 預估利潤", "AND 報價放行 = 1")
    End Sub

    '合約請款控制表：合約請款單存的金額欄位
    Friend Sub SQL_合約請款控制清單()
        控制表清單("合約編號, 工程名稱_中 AS 工程, 工程總價, 追加減, 結算金額, 已請款, 剩餘款, 預付款, 到貨款, 施工款, 驗收款, 保留款",
                   "AND 報價放行 = 1")
    End Sub

    '合約驗收單：已放行、尚未驗收完成的合約
    Friend Sub SQL_合約驗收單清單()
        控制表清單("合約編號, 工程名稱_中 AS 工程, 客戶名稱, 立約日期, 工期, 驗收開始日期, 驗收備註",
                   "AND 報價放行 = 1 AND (驗收結果 = 0 OR 驗收結果 IS NULL)")
    End Sub

    '開始驗收 (PA1 驗收開始日期，PA3 驗收備註)
    Friend Sub SQL_控制表_驗收開始()
        Call ConnOpen_ERP()
        ' Sets 執行驗收 but leaves 驗收結果 alone, so the contract stays in SQL_合約驗收單清單 after acceptance
        ' starts. Only 驗收結果 = 1 moves it to the 保固 list.
        SQL1 = "UPDATE 合約控制表 SET 驗收開始日期 = @PA1, 執行驗收 = 1, 驗收備註 = @PA3 WHERE 合約編號 = @PA"
        參數組("@PA1", PA1, "@PA3", PA3, "@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '合約保固書：驗收完成的合約
    Friend Sub SQL_合約保固清單()
        控制表清單("合約編號, 工程名稱_中 AS 工程, 客戶名稱, 驗收完成日期, 保固期限, 保固地址", "AND 驗收結果 = 1")
    End Sub

    Friend Sub SQL_控制表_保固地址修改()
        Call ConnOpen_ERP()
        SQL1 = "UPDATE 合約控制表 SET 保固地址 = @PA3 WHERE 合約編號 = @PA"
        參數組("@PA3", PA3, "@PA", PA)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

    '合約文件簽回存檔：刪除一張簽回圖片 (PA1 合約，PA2 階段，PA3 文件號)
    Friend Sub SQL_合約清單_簽回存檔_圖片刪除()
        ' Uses the 工程SQL connection, not ERP like the other routines here. Every row that matches
        ' all three keys is deleted.
        Call ConnOpen_工程SQL()
        SQL1 = "DELETE FROM 合約簽回圖庫 WHERE 合約編號 = @PA1 AND 文件類別 = @PA2 AND 文件號 = @PA3"
        參數組("@PA1", PA1, "@PA2", PA2, "@PA3", PA3)
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub

End Module

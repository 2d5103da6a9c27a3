''' <summary>
''' Builds the SQL for the scheduling screens. Each procedure calls ConnOpen_AM, writes one
''' statement into the shared SQL1 from shared variables such as PA, PA1, Do1 and BL1, and then
''' passes it to CmdSet_For_DGV or CmdSet_For_dr. The procedures take no arguments, so callers must
''' set those variables first. Text values go through SqlText before they are placed in quoted
''' literals.
''' </summary>
Module SQL_排班系統
    ''' <summary>
    ''' Doubles each single quote so the text stays one literal, turning O'Neil into O''Neil;
    ''' Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Function SqlText(value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    '排班明細======================================================================================================================
    Friend Sub SQL_排班系統_月份()
        ConnOpen_AM()
        ' The LEFT OUTER JOIN keeps every day whose 日期 starts with PA1, a slash and PA2, and 休假 is
        ' NULL when nothing matches. GROUP BY leaves one row per date and category, so a day with
        ' two categories appears twice.
        SQL1 = "SELECT 萬年曆.日期, 萬年曆.星期, AQAQ.請假類別 AS 休假
                FROM   萬年曆 LEFT OUTER JOIN
                                (SELECT 日期 AS 日, 請假類別 FROM 人事請假單
                                 WHERE          (請假類別 NOT LIKE '特休') AND (請假類別 NOT LIKE '%假') 
                                 GROUP BY    日期, 請假類別) AS AQAQ ON 萬年曆.日期 = AQAQ.日
                WHERE (萬年曆.日期 LIKE '" & SqlText(PA1) & "/" & SqlText(PA2) & "%')"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_排班系統_人員排班()
        ConnOpen_AM()
        ' Rows with an empty name or a 班別 starting with 休 are skipped, so 天數 counts worked entries
        ' per person for the month prefix PA.
        SQL1 = "SELECT     姓名, COUNT(姓名) AS 天數, SUM(排時) AS 本月應上時數, SUM(排時) AS 已排班時數, SUM(排時) AS 未排班時數
                FROM       排班資料表
                WHERE     (日期 LIKE '" & SqlText(PA) & "%') AND (姓名 NOT LIKE '') AND (班別  NOT LIKE '休%')
                GROUP BY   姓名 ORDER BY   姓名"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_排班系統_當天排班()
        ConnOpen_AM()
        ' No % is appended, so PA must match a whole 日期.
        SQL1 = "SELECT   班別, COUNT(姓名) AS 人數
                FROM     排班資料表
                WHERE   (日期 LIKE '" & SqlText(PA) & "') AND (姓名 NOT LIKE '')
                GROUP BY 班別 ORDER BY   班別"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_排班系統_班別_下拉()
        ConnOpen_AM()
        SQL1 = "SELECT 時段 FROM 時段設定 ORDER BY ID"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_排班系統_職務_下拉()
        ConnOpen_AM()
        SQL1 = "SELECT 職務 FROM 工作職務 ORDER BY   職務"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_排班系統_班別_人員()
        ConnOpen_AM()
        ' Sorting casts Password to int, so each selected Password must be numeric. 班別_人員_全
        ' returns the same list without the IsLockedOut filter.
        SQL1 = "SELECT   DIN AS [No.], DIN AS 編號, UserName AS 姓名
                FROM     ras_Users
                WHERE   (IsLockedOut = 0) AND (DIN <> 18) AND (DIN <> 19) AND (DIN <> 21)
                ORDER BY   CAST(Password AS int)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_排班系統_班別_人員_全()
        ConnOpen_AM()
        SQL1 = "SELECT   DIN AS [No.], DIN AS 編號, UserName AS 姓名
                FROM     ras_Users
                WHERE   (DIN <> 18) AND (DIN <> 19) AND (DIN <> 21)
                ORDER BY   CAST(Password AS int)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_排班系統_班別_排班()
        ConnOpen_AM()
        ' Casting 項次 to INT sorts numerically, putting 10 after 9 rather than after 1.
        SQL1 = "SELECT   姓名, 班別, 上班時段, 時數, 半天, 休息, 一段, 二段, 顏色1, 顏色2
                FROM     排班資料表
                WHERE   (日期 LIKE '" & SqlText(PA) & "')
                ORDER BY CAST(項次 AS INT)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_排班系統_個人整月排班()
        ConnOpen_AM()
        ' RIGHT(日期, 2) exposes the last two date characters as 項次, and 姓名 must equal PA2 exactly.
        SQL1 = "SELECT   RIGHT(日期, 2) AS 項次, 姓名, 班別, 上班時段, 時數, 半天, 休息, 一段, 二段, 顏色1, 顏色2
                FROM     排班資料表
                WHERE   (日期 LIKE '" & SqlText(PA) & "%') AND (姓名 LIKE '" & SqlText(PA2) & "')
                ORDER BY 日期"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_排班系統_個人整月星期()
        ConnOpen_AM()
        SQL1 = "SELECT 星期, 班表簽認 FROM 萬年曆 WHERE (日期 LIKE '" & SqlText(PA) & "%') ORDER BY 日期"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_排班明細_判斷是否有資料()
        ConnOpen_AM()
        SQL1 = "SELECT 日期 FROM 排班資料表 WHERE 日期 LIKE '" & SqlText(PA) & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_排班明細_刪除當天()
        ConnOpen_AM()
        ' Clears all rows for day PA, so rows added afterwards by 新增當天 replace the old ones rather
        ' than sit beside them.
        SQL1 = "DELETE 排班資料表 WHERE 日期 LIKE '" & SqlText(PA) & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_排班明細_新增當天()
        ConnOpen_AM()
        ' Do1 fills 休息 without quotes, so its text must form a valid number; the N prefix marks
        ' the text values as Unicode literals.
        SQL1 = "INSERT INTO 排班資料表 (日期, 項次, 姓名, 班別, 上班時段, 時數, 半天, 休息, 一段, 二段, 排時, 顏色1, 顏色2)
                VALUES (N'" & SqlText(PA) & "', N'" & SqlText(PA1) & "', N'" & SqlText(PA2) & "', N'" & SqlText(PA3) & "', N'" & SqlText(PA4) & "', N'" & Do2 & "', '" & BL1 & "', " & Do1 & ", N'" & SqlText(PA5) & "', N'" & SqlText(PA6) & "', '" & Do3 & "', 
                        N'" & SqlText(PA7) & "', N'" & SqlText(PA8) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_排班簽核讀取()
        ConnOpen_AM()
        SQL1 = "SELECT 班表簽認, 值日生1, 值日生2 FROM 萬年曆 WHERE 日期 LIKE '" & SqlText(PA) & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_排班簽核()
        ConnOpen_AM()
        ' Sets the flag that 排班簽核讀取 returns as 班表簽認.
        SQL1 = "UPDATE 萬年曆 SET 班表簽認 = 'Y' WHERE 日期 LIKE '" & SqlText(PA) & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_值日生存檔()
        ConnOpen_AM()
        SQL1 = "UPDATE 萬年曆 SET 值日生1 = '" & SqlText(PA13) & "', 值日生2 = '" & SqlText(PA14) & "' WHERE 日期 LIKE '" & SqlText(PA) & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_排班明細_上午上班()
        ConnOpen_AM()
        SQL1 = "SELECT 上午上班 FROM 時段設定 WHERE 時段 like N'" & SqlText(PA3) & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_排班系統_星期()
        ConnOpen_AM()
        SQL1 = "SELECT 星期 FROM   萬年曆 WHERE (萬年曆.日期 LIKE '" & SqlText(PA) & "%')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_門診_健保()
        ConnOpen_AM()
        ' Differs from SQL_門診_美容 only in the fixed 診別, and PA6 chooses the 星期.
        SQL1 = "SELECT 星期, 診別, 早, 中, 晚 FROM 門診資料 WHERE 星期 LIKE '" & SqlText(PA6) & "' AND 診別 LIKE '健保'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_門診_美容()
        ConnOpen_AM()
        SQL1 = "SELECT 星期, 診別, 早, 中, 晚 FROM 門診資料 WHERE 星期 LIKE '" & SqlText(PA6) & "' AND 診別 LIKE '美容'"
        CmdSet_For_dr()
    End Sub

End Module

''' <summary>
''' Builds SQL text for the personnel screens, covering the ID-card list and card assignment and the
''' organisation-chart drill-down from department to 處, 課 and 組 and their people. Each routine
''' follows the same order: it opens a connection with ConnOpen_ERP or ConnOpen, writes the
''' statement into the shared SQL1, then calls CmdSet_For_DGV to fill a grid or CmdSet_For_dr to get
''' a reader. SQL1 must be set before that call, because the call executes whatever SQL1 holds at
''' that moment. Text values are escaped by doubling single quotes. Because most filters use LIKE, a
''' % or _ in a value still acts as a wildcard.
''' </summary>
Module SQL_人事系統管理

    ''' <summary>
    ''' Lists every user with an ID-card column. Column captions come from 表頭 indexes 4 to 10, so
    ''' renaming a header changes the grid's column names.
    ''' </summary>
    Friend Sub SQL_人員ID卡系統配置設定_清單()

        Call ConnOpen_ERP()

        ' Val returns 0 for empty or non-numeric text, so such a login level also takes the
        ' unfiltered branch; any level of 2 or above sees only rows where CC24 = 0.
        If Val(登入人級別) <= 1 Then

            SQL1 = "SELECT 姓名 AS [" & 表頭(4) & "], 帳號 AS [" & 表頭(5) & "], 部門 AS [" & 表頭(6) & "], 課別 AS [" & 表頭(7) & "], 組別 AS [" & 表頭(8) & "], 
                           職稱 AS [" & 表頭(9) & "], ID卡號 AS [" & 表頭(10) & "] FROM 我的資料庫.dbo.使用者權限管理表 ORDER BY 職稱"

        Else

            SQL1 = "SELECT 姓名 AS [" & 表頭(4) & "], 帳號 AS [" & 表頭(5) & "], 部門 AS [" & 表頭(6) & "], 課別 AS [" & 表頭(7) & "], 組別 AS [" & 表頭(8) & "], 
                           職稱 AS [" & 表頭(9) & "], ID卡號 AS [" & 表頭(10) & "] FROM 我的資料庫.dbo.使用者權限管理表 WHERE CC24 = 0 ORDER BY 職稱"
        End If

        Call CmdSet_For_DGV()

    End Sub

    ''' <summary>
    ''' Writes the card number onto the user row whose account and name both match the text boxes;
    ''' if either differs, no row is changed and no error is raised here.
    ''' </summary>
    Friend Sub SQL_人員ID卡系統配置設定_配卡()

        Call ConnOpen_ERP()

        SQL1 = "UPDATE 我的資料庫.dbo.使用者權限管理表 SET ID卡號 = N'" & Replace(人員ID卡系統配置設定.ID卡號_tb.Text, "'", "''") & "' 
                WHERE (帳號 = N'" & Replace(人員ID卡系統配置設定.帳號_tb.Text, "'", "''") & "') AND (姓名 = N'" & Replace(人員ID卡系統配置設定.姓名_tb.Text, "'", "''") & "')"

        Call CmdSet_For_dr()

    End Sub
#Region "系統組織結構圖"
    ''' <summary>
    ''' Fetches the 級別 of whoever matches PA47; SQL_系統組織結構圖_單位主管1 reads this result before it builds
    ''' its own query.
    ''' </summary>
    Friend Sub SQL_系統組織結_級別讀取()

        Call ConnOpen_ERP()

        SQL1 = "SELECT 級別 FROM 我的資料庫.dbo.使用者權限管理表 WHERE (姓名 LIKE N'" & Replace(PA47, "'", "''") & "')"

        Call CmdSet_For_dr()

    End Sub

    Friend Sub SQL_系統組織結構圖_單位主管1()

        Call SQL_系統組織結_級別讀取()

        ' Only the first matching row is read. If none matches, PA46 is set to 0 so the list
        ' below comes back empty.
        If dr.Read Then

            ' The level is kept as text and pasted unquoted into the CAST comparison below, so it
            ' must hold digits only.
            PA46 = dr("級別")

        Else

            PA46 = "0"

        End If

        ' The connection is opened again before the second statement runs, and the level reader
        ' has been consumed by then.
        Call ConnOpen_ERP()

        ' Finds leads for PA47: it takes the 職稱 of the PA47 row, finds other names authorised (授權
        ' = 1) for that 職稱 in the cross-department table, and keeps only those whose numeric level
        ' is below PA46. For example, PA46 "05" gives "CAST(級別 AS int) < 05", which keeps levels
        ' 01 to 04, because '00' is excluded separately. Rows come back ordered by the lead's
        ' level.
        SQL1 = "SELECT  QQ.姓名 AS Lead, QQ.級別 as Level, QQ.職稱 AS Jobtitle
                FROM    我的資料庫.dbo.使用者權限管理表 INNER JOIN  我的資料庫.dbo.系統跨部門權限表 ON 我的資料庫.dbo.使用者權限管理表.職稱 = 我的資料庫.dbo.系統跨部門權限表.職稱 INNER JOIN
                       (SELECT  姓名, 級別, 職稱  FROM  我的資料庫.dbo.使用者權限管理表 AS 使用者權限管理表_1  WHERE  (CAST(級別 AS int) < " & PA46 & ") AND (級別 NOT LIKE '00')) AS QQ ON 
                        我的資料庫.dbo.系統跨部門權限表.姓名 = QQ.姓名
                WHERE  (我的資料庫.dbo.使用者權限管理表.姓名 LIKE N'" & Replace(PA47, "'", "''") & "') AND (我的資料庫.dbo.系統跨部門權限表.授權 = 1) AND (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'" & Replace(PA47, "'", "''") & "')
                ORDER BY QQ.級別"

        Call CmdSet_For_DGV()

    End Sub

    ''' <summary>
    ''' Department codes ending in NA or starting with 9 are left out of the list.
    ''' </summary>
    Friend Sub SQL_系統組織結構圖_部門()

        Call ConnOpen_ERP()

        '-----   這邊改為部門鍵表資料查詢  2024/02/01 add  -----
        SQL1 = "SELECT 部門 FROM HX部門清單 WHERE (部門 NOT LIKE N'%NA') AND (部門 NOT LIKE N'9%') ORDER BY 部門"

        Call CmdSet_For_dr()

    End Sub

    Friend Sub SQL_系統組織結構圖_部門_人員()

        Call ConnOpen_ERP()

        ' Returns people whose 處, 課 and 組 all hold the placeholder codes, meaning they sit
        ' directly under the department rather than under a sub-unit.
        SQL1 = "SELECT  姓名 FROM  我的資料庫.dbo.使用者權限管理表 WHERE (部門 LIKE N'" & Replace(PA, "'", "''") & "') AND (處別 LIKE N'00.NA') AND (課別 LIKE N'000.NA') AND (組別 LIKE N'0000.NA')"

        Call CmdSet_For_dr()

    End Sub

    Friend Sub SQL_系統組織結構圖_處別()

        Call ConnOpen_ERP()

        ' GROUP BY collapses the many 職稱 rows sharing a 處 into one entry per 處 for the chosen
        ' department.
        SQL1 = "SELECT 處 FROM HX職稱清單 WHERE (部 LIKE N'" & Replace(PA, "'", "''") & "') AND (處 NOT LIKE N'%NA') GROUP BY   處 ORDER BY   處"

        Call CmdSet_For_dr()

    End Sub

    ''' <summary>
    ''' Same list as above but across all departments, and it opens its connection with ConnOpen
    ''' rather than ConnOpen_ERP.
    ''' </summary>
    Friend Sub SQL_系統組織結構圖_處別1()

        Call ConnOpen()

        SQL1 = "SELECT 處 FROM HX職稱清單 WHERE (處 NOT LIKE N'%NA') GROUP BY 處 ORDER BY   處"

        Call CmdSet_For_dr()

    End Sub

    Friend Sub SQL_系統組織結構圖_處別_人員()

        Call ConnOpen()

        ' Returns people assigned to the 處 itself, with no 課 or 組 beneath it.
        SQL1 = "SELECT  姓名 FROM  我的資料庫.dbo.使用者權限管理表 WHERE (處別 LIKE N'" & Replace(PA, "'", "''") & "') AND (課別 LIKE N'000.NA') AND (組別 LIKE N'0000.NA')"

        Call CmdSet_For_dr()

    End Sub

    Friend Sub SQL_系統組織結構圖_課別()

        Call ConnOpen()

        ' Lists the 課 under the chosen 部 and 處 pair, one entry per 課.
        SQL1 = "SELECT 課 FROM HX職稱清單 WHERE (部 LIKE N'" & Replace(PA, "'", "''") & "') AND (處 LIKE N'" & Replace(PA1, "'", "''") & "') AND (課 NOT LIKE N'%NA') GROUP BY   課 ORDER BY   課"

        Call CmdSet_For_dr()

    End Sub

    Friend Sub SQL_系統組織結構圖_課別1()

        Call ConnOpen()

        ' Lists every 課 across all departments, one entry each.
        SQL1 = "SELECT 課 FROM HX職稱清單 WHERE (課 NOT LIKE N'%NA') GROUP BY   課 ORDER BY   課"

        Call CmdSet_For_dr()

    End Sub

    Friend Sub SQL_系統組織結構圖_課別_人員()

        Call ConnOpen()

        ' Returns people assigned to the 課 with no 組 beneath it.
        SQL1 = "SELECT  姓名 FROM  我的資料庫.dbo.使用者權限管理表 WHERE (課別 LIKE N'" & Replace(PA, "'", "''") & "') AND (組別 LIKE N'0000.NA')"

        Call CmdSet_For_dr()

    End Sub

    Friend Sub SQL_系統組織結構圖_組別()

        Call ConnOpen()

        ' Lists 組 under the chosen 部, 處 and 課, so all three values must already be set.
        SQL1 = "SELECT 組 FROM HX職稱清單 WHERE (部 LIKE N'" & Replace(PA, "'", "''") & "') AND (處 LIKE N'" & Replace(PA1, "'", "''") & "') AND (課 LIKE N'" & Replace(PA2, "'", "''") & "')  AND (組 NOT LIKE N'%NA') GROUP BY   組 ORDER BY   組"

        Call CmdSet_For_dr()

    End Sub

    Friend Sub SQL_系統組織結構圖_組別1()

        Call ConnOpen()

        ' Lists every 組 across all departments, one entry each.
        SQL1 = "SELECT 組 FROM HX職稱清單 WHERE (組 NOT LIKE N'%NA') GROUP BY 組 ORDER BY 組"

        Call CmdSet_For_dr()

    End Sub

    Friend Sub SQL_系統組織結構圖_組別_人員()

        Call ConnOpen()

        ' Returns everyone in the 組, because the 組 is the lowest level and no placeholder check is
        ' needed.
        SQL1 = "SELECT  姓名 FROM  我的資料庫.dbo.使用者權限管理表 WHERE (組別 LIKE N'" & Replace(PA, "'", "''") & "')"

        Call CmdSet_For_dr()

    End Sub

    Friend Sub SQL_系統組織結構圖_人員()

        Call ConnOpen()

        ' Shows each person authorised for a 職稱 whose 部, 處, 課 or 組 equals the single value in PA.
        ' In SQL, AND binds tighter than OR, so each of the four OR branches has to repeat the
        ' authorisation, NA, fixed-name and test-name exclusions; if one copy is dropped, the
        ' exclusions stop applying to that branch. GROUP BY on 姓名 gives one row per name, so a
        ' person matching several branches is joined once.
        SQL1 = "SELECT      我的資料庫.dbo.使用者權限管理表.姓名 AS [" & 表頭(4) & "], 我的資料庫.dbo.使用者權限管理表.職稱 AS [" & 表頭(9) & "], 我的資料庫.dbo.使用者權限管理表.級別 AS [" & 表頭(138) & "], 我的資料庫.dbo.使用者權限管理表.部門, 
                            我的資料庫.dbo.使用者權限管理表.處別, 我的資料庫.dbo.使用者權限管理表.課別, 我的資料庫.dbo.使用者權限管理表.組別, 
                            我的資料庫.dbo.使用者權限管理表.帳號
                FROM              我的資料庫.dbo.使用者權限管理表 INNER JOIN
                                (SELECT            我的資料庫.dbo.系統跨部門權限表.姓名
                                  FROM             我的資料庫.dbo.系統跨部門權限表 INNER JOIN
                                                   HX職稱清單 ON 我的資料庫.dbo.系統跨部門權限表.職稱 = HX職稱清單.職稱
                                  WHERE           (我的資料庫.dbo.系統跨部門權限表.授權 = 1) AND (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'NA') AND 
                                                  (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'王小明') AND 
                                                  (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'WANG TA WEI') AND 
                                                  (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'%test%') AND 
                                                  (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'%測試%') AND 
                                                  (HX職稱清單.部 LIKE N'" & Replace(PA, "'", "''") & "') OR
                                                  (我的資料庫.dbo.系統跨部門權限表.授權 = 1) AND (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'NA') AND 
                                                  (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'王小明') AND 
                                                  (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'WANG TA WEI') AND 
                                                  (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'%test%') AND 
                                                  (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'%測試%') AND 
                                                  (HX職稱清單.處 LIKE N'" & Replace(PA, "'", "''") & "') OR
                                                  (我的資料庫.dbo.系統跨部門權限表.授權 = 1) AND (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'NA') AND 
                                                  (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'王小明') AND 
                                                  (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'WANG TA WEI') AND 
                                                  (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'%test%') AND 
                                                  (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'%測試%') AND 
                                                  (HX職稱清單.課 LIKE N'" & Replace(PA, "'", "''") & "') OR
                                                  (我的資料庫.dbo.系統跨部門權限表.授權 = 1) AND (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'NA') AND 
                                                  (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'王小明') AND 
                                                  (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'WANG TA WEI') AND 
                                                  (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'%test%') AND 
                                                  (我的資料庫.dbo.系統跨部門權限表.姓名 NOT LIKE N'%測試%') AND 
                                                  (HX職稱清單.組 LIKE N'" & Replace(PA, "'", "''") & "')
                GROUP BY   我的資料庫.dbo.系統跨部門權限表.姓名) AS QQQ ON 我的資料庫.dbo.使用者權限管理表.姓名 = QQQ.姓名
                ORDER BY   我的資料庫.dbo.使用者權限管理表.級別"
        Call CmdSet_For_DGV()

    End Sub

    Friend Sub SQL_系統組織結構圖_人員1()

        Call ConnOpen()

        ' Returns the level '02' holders without any unit filter, giving the top of the chart.
        SQL1 = "SELECT 姓名, 職稱, 級別 FROM 我的資料庫.dbo.使用者權限管理表 WHERE (級別 LIKE N'02')"

        Call CmdSet_For_dr()

    End Sub

    Friend Sub SQL_系統組織結構圖_人員2()

        Call ConnOpen()

        ' Finds level '03' people authorised for a 職稱 that exists only at department level, with
        ' 處, 課 and 組 all 'NA'. The RIGHT OUTER JOIN can yield title rows without a person, but the
        ' 授權 and 級別 conditions discard them.
        SQL1 = "SELECT     我的資料庫.dbo.系統跨部門權限表.姓名, 我的資料庫.dbo.使用者權限管理表.職稱, 我的資料庫.dbo.使用者權限管理表.級別
                FROM       我的資料庫.dbo.系統跨部門權限表 INNER JOIN
                           我的資料庫.dbo.使用者權限管理表 ON 我的資料庫.dbo.系統跨部門權限表.姓名 = 我的資料庫.dbo.使用者權限管理表.姓名 AND 
                           我的資料庫.dbo.系統跨部門權限表.帳號 = 我的資料庫.dbo.使用者權限管理表.帳號 RIGHT OUTER JOIN
                           HX職稱清單 ON 我的資料庫.dbo.系統跨部門權限表.職稱 = HX職稱清單.職稱
                WHERE     (HX職稱清單.部 LIKE N'" & Replace(PA, "'", "''") & "') AND (HX職稱清單.處 LIKE N'NA') AND (HX職稱清單.課 LIKE N'NA') AND 
                          (HX職稱清單.組 LIKE N'NA') AND (我的資料庫.dbo.系統跨部門權限表.授權 = 1) AND (我的資料庫.dbo.使用者權限管理表.級別 LIKE N'03')
                GROUP BY   我的資料庫.dbo.系統跨部門權限表.姓名, 我的資料庫.dbo.使用者權限管理表.職稱, 我的資料庫.dbo.使用者權限管理表.級別
                ORDER BY   我的資料庫.dbo.系統跨部門權限表.姓名"

        Call CmdSet_For_DGV()

    End Sub

    Friend Sub SQL_系統組織結構圖_人員3()

        Call ConnOpen()

        ' Finds level '04' people at the same depth as the chosen 處, matching both the 部 and 處
        ' values while 課 and 組 are 'NA'.
        SQL1 = "SELECT     我的資料庫.dbo.系統跨部門權限表.姓名, 我的資料庫.dbo.使用者權限管理表.職稱, 我的資料庫.dbo.使用者權限管理表.級別
                FROM       我的資料庫.dbo.系統跨部門權限表 INNER JOIN
                           我的資料庫.dbo.使用者權限管理表 ON 我的資料庫.dbo.系統跨部門權限表.姓名 = 我的資料庫.dbo.使用者權限管理表.姓名 AND 
                           我的資料庫.dbo.系統跨部門權限表.帳號 = 我的資料庫.dbo.使用者權限管理表.帳號 RIGHT OUTER JOIN
                           HX職稱清單 ON 我的資料庫.dbo.系統跨部門權限表.職稱 = HX職稱清單.職稱
                WHERE     (HX職稱清單.部 LIKE N'" & Replace(PA, "'", "''") & "') AND (HX職稱清單.處 LIKE N'" & Replace(PA1, "'", "''") & "') AND (HX職稱清單.課 LIKE N'NA') AND 
                          (HX職稱清單.組 LIKE N'NA') AND (我的資料庫.dbo.系統跨部門權限表.授權 = 1) AND (我的資料庫.dbo.使用者權限管理表.級別 LIKE N'04')
                GROUP BY   我的資料庫.dbo.系統跨部門權限表.姓名, 我的資料庫.dbo.使用者權限管理表.職稱, 我的資料庫.dbo.使用者權限管理表.級別
                ORDER BY   我的資料庫.dbo.系統跨部門權限表.姓名"

        Call CmdSet_For_DGV()

    End Sub

    Friend Sub SQL_系統組織結構圖_人員4()

        Call ConnOpen()

        ' Finds level '05' people at the same depth as the chosen 課, matching 部, 處 and 課 while the
        ' 組 column is 'NA'.
        SQL1 = "SELECT     我的資料庫.dbo.系統跨部門權限表.姓名, 我的資料庫.dbo.使用者權限管理表.職稱, 我的資料庫.dbo.使用者權限管理表.級別
                FROM       我的資料庫.dbo.系統跨部門權限表 INNER JOIN
                           我的資料庫.dbo.使用者權限管理表 ON 我的資料庫.dbo.系統跨部門權限表.姓名 = 我的資料庫.dbo.使用者權限管理表.姓名 AND 
                           我的資料庫.dbo.系統跨部門權限表.帳號 = 我的資料庫.dbo.使用者權限管理表.帳號 RIGHT OUTER JOIN
                           HX職稱清單 ON 我的資料庫.dbo.系統跨部門權限表.職稱 = HX職稱清單.職稱
                WHERE     (HX職稱清單.部 LIKE N'" & Replace(PA, "'", "''") & "') AND (HX職稱清單.處 LIKE N'" & Replace(PA1, "'", "''") & "') AND (HX職稱清單.課 LIKE N'" & Replace(PA2, "'", "''") & "') AND 
                          (HX職稱清單.組 LIKE N'NA') AND (我的資料庫.dbo.系統跨部門權限表.授權 = 1) AND (我的資料庫.dbo.使用者權限管理表.級別 LIKE N'05')
                GROUP BY   我的資料庫.dbo.系統跨部門權限表.姓名, 我的資料庫.dbo.使用者權限管理表.職稱, 我的資料庫.dbo.使用者權限管理表.級別
                ORDER BY   我的資料庫.dbo.系統跨部門權限表.姓名"

        Call CmdSet_For_DGV()

    End Sub

    Friend Sub SQL_系統組織結構圖_人員5()

        Call ConnOpen()

        ' At 組 depth, levels '06' to '09' are all accepted. The parentheses group these four OR
        ' tests so that they do not override the 部, 處, 課, 組 and 授權 conditions.
        SQL1 = "SELECT     我的資料庫.dbo.系統跨部門權限表.姓名, 我的資料庫.dbo.使用者權限管理表.職稱, 我的資料庫.dbo.使用者權限管理表.級別
                FROM       我的資料庫.dbo.系統跨部門權限表 INNER JOIN
                           我的資料庫.dbo.使用者權限管理表 ON 我的資料庫.dbo.系統跨部門權限表.姓名 = 我的資料庫.dbo.使用者權限管理表.姓名 AND 
                           我的資料庫.dbo.系統跨部門權限表.帳號 = 我的資料庫.dbo.使用者權限管理表.帳號 RIGHT OUTER JOIN
                           HX職稱清單 ON 我的資料庫.dbo.系統跨部門權限表.職稱 = HX職稱清單.職稱
                WHERE     (HX職稱清單.部 LIKE N'" & Replace(PA, "'", "''") & "') AND (HX職稱清單.處 LIKE N'" & Replace(PA1, "'", "''") & "') AND (HX職稱清單.課 LIKE N'" & Replace(PA2, "'", "''") & "') AND 
                          (HX職稱清單.組 LIKE N'" & Replace(PA3, "'", "''") & "') AND (我的資料庫.dbo.系統跨部門權限表.授權 = 1) AND ((我的資料庫.dbo.使用者權限管理表.級別 LIKE N'06') OR 
                          (我的資料庫.dbo.使用者權限管理表.級別 LIKE N'07') OR (我的資料庫.dbo.使用者權限管理表.級別 LIKE N'08') OR (我的資料庫.dbo.使用者權限管理表.級別 LIKE N'09'))
                GROUP BY   我的資料庫.dbo.系統跨部門權限表.姓名, 我的資料庫.dbo.使用者權限管理表.職稱, 我的資料庫.dbo.使用者權限管理表.級別
                ORDER BY   我的資料庫.dbo.系統跨部門權限表.姓名"

        Call CmdSet_For_DGV()

    End Sub

#End Region


End Module

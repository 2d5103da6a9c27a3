Imports System.Data.SqlClient
''' <summary>
''' Builds SQL text for leave requests, public-holiday entries, per-day 下診 values on the 萬年曆
''' calendar, and overtime requests. Every method follows the same order: open a connection, assign
''' the shared SQL1, then call a parameterless CmdSet_For_DGV (for grid queries) or CmdSet_For_dr
''' (for lookups and writes), so SQL1 must be set before that call. Inputs come from shared
''' variables (PA, PA1, PA2, DTP, gUserName) or straight from form controls. Status text moves from
''' 申請中 to 已核准 or 未核准, and the filters in the other methods depend on those exact strings.
''' </summary>
Module SQL_休假與加班
    '國定假日設定 =================================================================================
    Friend Sub SQL_國定假日設定_月份考勤()
        ConnOpen_AM()
        ' The employee and month filter sits inside the subquery rather than in the outer WHERE,
        ' so the LEFT JOIN still returns every calendar day of the month; days without leave get
        ' NULL leave columns. PA1 and PA2 are joined with a slash into a prefix pattern, for
        ' example PA1/PA2%.
        SQL1 = "SELECT      萬年曆.日期, 萬年曆.星期, AA.請假類別, AA.事由, AA.是否生效, AA.核准人, AA.核准日期
                FROM             萬年曆 LEFT OUTER JOIN
                                (SELECT           員工編號, 日期, 請假類別, 事由, 是否生效, 核准人, 核准日期
                                 FROM             人事請假單
                                 WHERE           (員工編號 LIKE '" & PA & "') AND (日期 LIKE '" & PA1 & "/" & PA2 & "%')) AS AA ON 萬年曆.日期 = AA.日期
                WHERE          (萬年曆.日期 LIKE '" & PA1 & "/" & PA2 & "%')
                ORDER BY   萬年曆.日期"
        CmdSet_For_DGV()
    End Sub
    '=== 休假申請 處理員工請假申請 =========================================================
    Friend Sub SQL_休假申請()
        ConnOpen_AM()
        ' The INNER JOINs drop any leave row whose date is missing from 萬年曆 or whose 員工編號 has no
        ' matching ras_Users.DIN. NOT LIKE with no wildcard works as not-equal here, and rows
        ' whose 是否生效 is NULL are also left out.
        SQL1 = "SELECT ras_Users.UserName AS 姓名, 人事請假單.員工編號 AS 編號, 人事請假單.日期, 萬年曆.星期, 人事請假單.請假類別, 
                       人事請假單.事由, 人事請假單.是否生效, 人事請假單.核准人, 人事請假單.核准日期
                FROM   人事請假單 INNER JOIN
                       萬年曆 ON 人事請假單.日期 = 萬年曆.日期 INNER JOIN
                       ras_Users ON 人事請假單.員工編號 = ras_Users.DIN
                WHERE (人事請假單.是否生效 NOT LIKE '已核准')
                ORDER BY ras_Users.UserName, 人事請假單.員工編號"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_休假清單()
        ConnOpen_AM()
        ' Lists approved leave other than 國定假日 entries, newest date first, so the holiday rows
        ' created by 國定假日申請 and 國定假日核准 do not appear here.
        SQL1 = "SELECT ras_Users.UserName AS 姓名, 人事請假單.員工編號 AS 編號, 人事請假單.日期, 萬年曆.星期, 人事請假單.請假類別, 
                       人事請假單.事由, 人事請假單.是否生效, 人事請假單.核准人, 人事請假單.核准日期
                FROM   人事請假單 INNER JOIN
                       萬年曆 ON 人事請假單.日期 = 萬年曆.日期 INNER JOIN
                       ras_Users ON 人事請假單.員工編號 = ras_Users.DIN
                WHERE (人事請假單.是否生效 LIKE '已核准') AND (人事請假單.請假類別 NOT LIKE N'國定假日')
                ORDER BY 人事請假單.日期 DESC, ras_Users.UserName, 人事請假單.員工編號"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_國定假日設定_人員()
        ConnOpen_AM()
        ' DIN is returned twice under two aliases, and GROUP BY collapses repeated DIN/UserName
        ' pairs into one row.
        SQL1 = "SELECT     DIN AS [No.], DIN AS 編號, UserName AS 姓名
                FROM       ras_Users
                GROUP BY   DIN, UserName
                ORDER BY   編號"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_國定假日設定_查詢()
        ConnOpen_AM()
        ' PA1 has no wildcard, so this matches one exact date for the employee unless the text
        ' itself contains % or _.
        SQL1 = "SELECT 員工編號 FROM 人事請假單 WHERE (員工編號 LIKE N'" & PA & "') AND (日期 LIKE '" & PA1 & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_國定假日設定_新增()
        ConnOpen_AM()
        SQL1 = "SELECT  年份 FROM 年份清單 ORDER BY 年份 DESC"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_國定假日設定_核准()
        ConnOpen()
        ' Runs the same query as 國定假日設定_新增, but opens the connection with ConnOpen instead of
        ' ConnOpen_AM.
        SQL1 = "SELECT  年份 FROM 年份清單 ORDER BY 年份 DESC"
        CmdSet_For_dr()
    End Sub


    Friend Sub SQL_國定假日申請()
        ConnOpen_AM()
        ' INSERT … SELECT with no FROM inserts exactly one row. Single quotes are doubled in the
        ' date and reason text. 核准人 and 核准日期 are left unset until 國定假日核准 fills them.
        SQL1 = "INSERT INTO 人事請假單 (員工編號, 日期, 請假類別, 事由, 是否生效) 
                SELECT N'" & PA & "',N'" & Replace(國定假日設定.請假日期_tb.Text, "'", "''") & "',N'" & 國定假日設定.請假類別_cb.Text & "','" &
                       Replace(國定假日設定.TextBox5.Text, "'", "''") & "','申請中'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_國定假日核准()
        ConnOpen_AM()
        ' The trailing % makes this approve every row for the employee whose date starts with the
        ' textbox text. The approver is the fixed text 系統設定, not gUserName.
        SQL1 = "UPDATE 人事請假單 SET 核准人 = N'系統設定', 核准日期 = N'" & DTP & "', 是否生效 = N'已核准' 
                WHERE (員工編號 LIKE N'" & PA & "') AND (日期 LIKE '" & 國定假日設定.請假日期_tb.Text & "%')"
        CmdSet_For_dr()
    End Sub

    '下診事件 =================================================================================
    Friend Sub SQL_下診時間設設定()
        ConnOpen_AM()
        SQL1 = "SELECT 日期, 星期, 下診 FROM 萬年曆 WHERE (日期 LIKE '" & PA1 & "/" & PA2 & "%') ORDER BY   日期"
        CmdSet_For_DGV()
    End Sub
    '下診時間設定 =================================================================================
    Friend Sub SQL_下診時間設新增()
        ConnOpen_AM()
        ' In this method PA holds the date pattern and PA1 the value written, unlike the methods
        ' above where PA is matched against 員工編號. The shared variables change meaning from method
        ' to method.
        SQL1 = "UPDATE 萬年曆 SET 下診 = '" & PA1 & "' WHERE (日期 LIKE '" & PA & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_下診時間設刪除()
        ConnOpen_AM()
        ' Clears 下診 to an empty string rather than NULL.
        SQL1 = "UPDATE 萬年曆 SET 下診 = '' WHERE (日期 LIKE '" & PA & "')"
        CmdSet_For_dr()
    End Sub
    '=== 加班申請 處理員工加班申請 =========================================================
    Friend Sub SQL_加班申請()
        ConnOpen_AM()
        ' Same LEFT JOIN month layout as 國定假日設定_月份考勤, but reads 加班申請單, which has two approver and
        ' date slots.
        SQL1 = "SELECT      萬年曆.日期, 萬年曆.星期, AA.加班狀態, AA.事由紀錄, AA.是否生效, AA.核准人1, AA.核准日期1, AA.核准人2, AA.核准日期2
                FROM             萬年曆 LEFT OUTER JOIN
                                (SELECT           員工編號, 日期, 加班狀態, 事由紀錄, 是否生效, 核准人1, 核准日期1, 核准人2, 核准日期2
                                 FROM             加班申請單
                                 WHERE           (員工編號 LIKE '" & PA & "') AND (日期 LIKE '" & PA1 & "/" & PA2 & "%')) AS AA ON 萬年曆.日期 = AA.日期
                WHERE          (萬年曆.日期 LIKE '" & PA1 & "/" & PA2 & "%')
                ORDER BY   萬年曆.日期"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_加班申請刪除()
        ConnOpen_AM()
        ' The 員工編號 text is concatenated without quotes, so it is compared as a number; an empty
        ' textbox leaves the statement ending in "=" and the command fails.
        SQL1 = "DELETE FROM  加班申請單  WHERE 日期 LIKE '" & Replace(加班申請.特假日期_tb.Text, "'", "''") & "' AND 員工編號 = " & 加班申請.員工編號_tb.Text & ""
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_加班申請新增()
        ConnOpen_AM()
        ' Both approver slots start as empty strings instead of NULL. That keeps new rows visible
        ' to 加班申請明細, because NOT LIKE against NULL yields unknown and would drop them.
        SQL1 = "INSERT INTO 加班申請單  (員工編號, 日期, 加班狀態, 事由紀錄, 是否生效, 核准人1, 核准人2)
                VALUES (N'" & 加班申請.員工編號_tb.Text & "',N'" & 加班申請.特假日期_tb.Text & "',
                 N'" & 加班申請.請假類別_cb.Text & "' , N'" & Replace(加班申請.事由_tb.Text, "'", "''") & "','申請中', '', '')"
        CmdSet_For_dr()
    End Sub
    '=== 加班審核 ========================================================================
    Friend Sub SQL_加班申請明細()
        ConnOpen_AM()
        ' Shows rows still 申請中 where the current user is not already approver 1, and where at
        ' least one slot lacks the 未准 prefix. Example: 核准人1='未准-X' and 核准人2='' still passes on the
        ' second test. The LEFT JOIN keeps requests from unknown employees, with a NULL 姓名.
        SQL1 = "SELECT      ras_Users.UserName AS 姓名, 加班申請單.員工編號, 加班申請單.日期, 萬年曆.星期, 萬年曆.下診, 加班申請單.加班狀態, 
                            加班申請單.事由紀錄, 加班申請單.核准人1, 加班申請單.核准日期1, 加班申請單.核准人2, 加班申請單.核准日期2, 
                            加班申請單.是否生效
                FROM        加班申請單 INNER JOIN
                            萬年曆 ON 加班申請單.日期 = 萬年曆.日期 LEFT OUTER JOIN
                            ras_Users ON 加班申請單.員工編號 = ras_Users.DIN
                WHERE       (加班申請單.核准人1 NOT LIKE '" & gUserName & "') AND (加班申請單.是否生效 LIKE '申請中') AND
                            ((加班申請單.核准人1 NOT LIKE '未准%') OR
                            (加班申請單.核准人2 NOT LIKE '未准%'))
                ORDER BY 加班申請單.日期, 加班申請單.員工編號"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_加班申請清單()
        ConnOpen_AM()
        ' The pattern %核准 matches both 已核准 and the 未核准 written by 加班審核未准, so the list covers
        ' decided requests either way.
        SQL1 = "SELECT      ras_Users.UserName AS 姓名, 加班申請單.員工編號, 加班申請單.日期, 萬年曆.星期, 萬年曆.下診, 加班申請單.加班狀態, 
                            加班申請單.事由紀錄, 加班申請單.核准人1, 加班申請單.核准日期1, 加班申請單.核准人2, 加班申請單.核准日期2, 
                            加班申請單.是否生效
                FROM        加班申請單 INNER JOIN
                            萬年曆 ON 加班申請單.日期 = 萬年曆.日期 LEFT OUTER JOIN
                            ras_Users ON 加班申請單.員工編號 = ras_Users.DIN
                WHERE      (加班申請單.是否生效 LIKE '%核准')
                ORDER BY    加班申請單.日期 DESC, 加班申請單.員工編號"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_加班審核核准()
        ConnOpen_AM()
        ' Here PA, PA1 and PA2 supply the status and the two approval dates, not employee or month
        ' values.
        SQL1 = "UPDATE  加班申請單 SET  核准人1 = N'" & 加班核准.審核人1_tb.Text & "',  核准人2 = N'" & 加班核准.審核人2_tb.Text & "', 是否生效 = '" & PA & "', 
                                        核准日期1 = '" & PA1 & "', 核准日期2 = '" & PA2 & "'
                WHERE 日期 LIKE '" & 加班核准.特假日期_tb.Text & "' AND 員工編號 = " & 加班核准.員工編號_tb.Text & ""
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_加班審核未准()
        ConnOpen_AM()
        ' Prefixes both approvers with 未准-, which is the prefix 加班申請明細 tests for. It stamps date 1
        ' with today in yyyy/MM/dd form and clears date 2.
        SQL1 = "UPDATE  加班申請單 SET  核准人1 = N'未准-" & 加班核准.審核人1_tb.Text & "',  核准人2 = N'未准-" & 加班核准.審核人2_tb.Text & "', 是否生效 = '未核准', 
                                        核准日期1 = '" & Format(Today(), "yyyy/MM/dd") & "', 核准日期2 = ''
                WHERE 日期 LIKE '" & 加班核准.特假日期_tb.Text & "' AND 員工編號 = " & 加班核准.員工編號_tb.Text & ""
        CmdSet_For_dr()
    End Sub
    '=== 休假申請 處理員工請假申請 =========================================================
    Friend Sub SQL_休假申請明細()
        ConnOpen_AM()
        ' No joins and no ORDER BY, so rows come back in whatever order the server returns them.
        SQL1 = "SELECT 員工編號, 日期, 請假類別, 核准人, 核准日期, 是否生效, 事由
                FROM   人事請假單
                WHERE (是否生效 NOT LIKE '已核准')"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_申請新增()
        ConnOpen_AM()
        SQL1 = "INSERT INTO 人事請假單  ( 員工編號, 日期, 請假類別,事由,是否生效)
                VALUES (N'" & 休假申請.員工編號_tb.Text & "',N'" & 休假申請.特假日期_tb.Text & "',
                 N'" & 休假申請.請假類別_cb.Text & "' , N'" & Replace(休假申請.事由_tb.Text, "'", "''") & "','申請中')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_申請刪除()
        ConnOpen_AM()
        SQL1 = "DELETE FROM  人事請假單  WHERE 日期 LIKE '" & 休假申請.特假日期_tb.Text & "' AND 員工編號 = " & 休假申請.員工編號_tb.Text & ""
        CmdSet_For_dr()
    End Sub
    '=== 休假核准 處理員工請假核准 =========================================================
    Friend Sub SQL_核准修改()
        ConnOpen_AM()
        ' Records the logged-in gUserName and DTP as the approver and approval date. The date is
        ' matched without a wildcard.
        SQL1 = "UPDATE  人事請假單  SET   核准人= N'" & gUserName & "',核准日期= N'" & DTP & "',是否生效= '已核准'
                WHERE 日期 LIKE '" & 休假核准.請假日期_tb.Text & "' AND 員工編號 = " & 休假核准.員工編號_tb.Text & ""
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_申請新增1()
        ConnOpen()
        ' Same insert as 申请新增 but reads the 到離職管理 form and opens the connection with ConnOpen.
        SQL1 = "INSERT INTO 人事請假單  ( 員工編號, 日期, 請假類別,事由,是否生效)
                VALUES (N'" & 到離職管理.員工編號_tb.Text & "',N'" & Replace(到離職管理.特假日期_tb.Text, "'", "''") & "',
                 N'" & 到離職管理.請假類別_cb.Text & "' , N'" & Replace(到離職管理.事由_tb.Text, "'", "''") & "','申請中')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_申請刪除1()
        ConnOpen()
        ' Unlike 申請刪除, 員工編號 is quoted and matched with LIKE, so it is compared as text.
        SQL1 = "DELETE FROM  人事請假單  WHERE 日期 LIKE '" & 到離職管理.特假日期_tb.Text & "' AND 員工編號 LIKE '" & 到離職管理.員工編號_tb.Text & "'"
        CmdSet_For_dr()
    End Sub
End Module

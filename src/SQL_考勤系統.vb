''' <summary>
''' Builds the SQL text for the attendance screens and for edits to punch records. Each routine
''' opens the attendance connection with ConnOpen_AM, writes its statement into the shared SQL1,
''' then passes it on through CmdSet_For_dr or CmdSet_For_DGV. Callers set inputs beforehand in
''' shared variables: PA is the employee number, and PA1, PA2 and PA3 are the year, month and day.
''' DTPS holds shift boundary times, and PA4 changes meaning from routine to routine.
''' </summary>
Module SQL_考勤系統
    ''年份下拉
    Friend Sub SQL_考勤明細表_年份_下拉()
        ConnOpen_AM()
        SQL1 = "SELECT  年份 FROM 年份清單 ORDER BY 年份 DESC"
        CmdSet_For_dr()
    End Sub
    ''人員下拉
    Friend Sub SQL_考勤明細表_人員()
        ConnOpen_AM()
        SQL1 = "SELECT   ras_Users.DIN AS [No.], ras_Users.DIN AS 編號, ras_Users.UserName AS 姓名, 使用者權限管理表.CC18
                FROM     ras_Users INNER JOIN 使用者權限管理表 ON ras_Users.DIN = 使用者權限管理表.DIN
                ORDER BY 編號"
        CmdSet_For_DGV()
    End Sub
    ''考勤明細表
    Friend Sub SQL_考勤明細表_月份考勤()
        ConnOpen_AM()
        ' Starts from the calendar table so every day of the month appears, even with no schedule,
        ' leave or overtime. Those three sources are left-joined by date. The columns named for
        ' shift times and hours are copies of the weekday, so the result already has those
        ' columns. Month matching is a text prefix 'PA1/PA2%', so PA2 must be written exactly as
        ' the stored dates write the month.
        SQL1 = "SELECT   萬年曆.日期, 萬年曆.星期, AA.請假類別 AS 休假類別, AA.事由 AS 假期內容, AA.是否生效, AA.核准人, AA.核准日期, 
                         萬年曆.星期 AS 班別判斷, 萬年曆.星期 AS 一段上班, 萬年曆.星期 AS 一段下班, 萬年曆.星期 AS 休息1, 
                         萬年曆.星期 AS 二段上班, 萬年曆.星期 AS 二段下班, 萬年曆.星期 AS 休息2, 萬年曆.星期 AS 加班上班, 
                         萬年曆.星期 AS 加班下班, 萬年曆.星期 AS 一段工時, 萬年曆.星期 AS 二段工時, 萬年曆.星期 AS 加班工時, 
                         萬年曆.星期 AS 一段加班, 萬年曆.星期 AS 二段加班, QQ.半天, QQ.班別, 萬年曆.下診 AS 最後下診, 
                         BB.申請狀態, BB.加班狀態
                FROM     萬年曆 LEFT OUTER JOIN
                        (SELECT 排班資料表.日期, 排班資料表.項次, 排班資料表.姓名, 排班資料表.班別, 排班資料表.上班時段, 
                                排班資料表.時數, 排班資料表.半天, 排班資料表.休息, 排班資料表.一段, 排班資料表.二段, 
                                排班資料表.排時, ras_Users.DIN
                         FROM 排班資料表 INNER JOIN ras_Users ON 排班資料表.姓名 = ras_Users.UserName
                         WHERE (排班資料表.日期 LIKE '" & PA1 & "/" & PA2 & "%') AND (ras_Users.DIN = " & PA & ")) AS QQ ON 萬年曆.日期 = QQ.日期 LEFT OUTER JOIN
                        (SELECT 員工編號, 日期, 請假類別, 事由, 是否生效, 核准人, 核准日期
                         FROM   人事請假單
                         WHERE (員工編號 LIKE '" & PA & "') AND (日期 LIKE '" & PA1 & "/" & PA2 & "%')) AS AA ON 萬年曆.日期 = AA.日期 LEFT OUTER JOIN
                        (SELECT 員工編號, 日期, 加班狀態, 是否生效 AS 申請狀態
                         FROM   加班申請單
                         WHERE (員工編號 LIKE '" & PA & "') AND (日期 LIKE '" & PA1 & "/" & PA2 & "%')) AS BB ON 萬年曆.日期 = BB.日期
                WHERE   (萬年曆.日期 LIKE '" & PA1 & "/" & PA2 & "%')
                ORDER BY 萬年曆.日期"
        CmdSet_For_DGV()
    End Sub
    ''考勤明細表_考勤流水
    Friend Sub SQL_考勤明細表_考勤流水()
        ConnOpen_AM()
        ' Lists every raw punch of the month. Style 120 renders each one as yyyy-mm-dd hh:mi:ss,
        ' and ID is returned twice, once under [No.].
        SQL1 = "SELECT   ID AS [No.], ID, CONVERT(varchar(100), Clock, 120) AS 打卡時間
                FROM     ras_AttRecord
                WHERE   (DIN = " & PA & ") AND (MONTH(Clock) = '" & PA2 & "') AND (YEAR(Clock) = '" & PA1 & "')
                ORDER BY Clock"
        CmdSet_For_DGV()
    End Sub
    ''考勤明細表_班別
    Friend Sub SQL_考勤明細表_班別()
        ConnOpen_AM()
        ' The ID > 0 filter leaves any row with ID 0 or below out of the shift list.
        SQL1 = "SELECT ID, 時段, 上午上班, 一段休息, 下午上班, 二段休息, 加班上班, 時段1, 時段2, 時段3, 時段4, 時段5, 時段6, 時段7, 時段8 
                FROM  時段設定 WHERE ID > 0 ORDER BY ID"
        CmdSet_For_DGV()
    End Sub
    ''考勤明細表_打卡讀取_上午上班
    Friend Sub SQL_考勤明細表_打卡讀取_上午上班()
        ConnOpen_AM()
        ' Style 24 returns only hh:mi:ss. The window runs from 05:00 of the chosen day, so earlier
        ' punches belong to the previous night's overtime read.
        SQL1 = "SELECT   CONVERT(varchar(100), Clock, 24) AS 打卡時間
                FROM     ras_AttRecord
                WHERE   (DIN = " & PA & ") AND (DAY(Clock) = '" & PA3 & "') AND (MONTH(Clock) = '" & PA2 & "') AND (YEAR(Clock) = '" & PA1 & "') AND 
                        (Clock >= '" & PA1 & "/" & PA2 & "/" & PA3 & " 05:00:00')
                ORDER BY Clock"
        CmdSet_For_DGV()
    End Sub
    ''考勤明細表_打卡讀取_中午下或上班
    Friend Sub SQL_考勤明細表_打卡讀取_中午下上班()
        ConnOpen_AM()
        ' Takes punches of the chosen day from DTPS(0) up to 23:59:59.
        SQL1 = "SELECT   CONVERT(varchar(100), Clock, 24) AS 打卡時間
                FROM     ras_AttRecord
                WHERE   (DIN = " & PA & ") AND (DAY(Clock) = '" & PA3 & "') AND (MONTH(Clock) = '" & PA2 & "') AND (YEAR(Clock) = '" & PA1 & "') AND 
                        (Clock < '" & PA1 & "/" & PA2 & "/" & PA3 & " 23:59:59' AND Clock >= '" & PA1 & "/" & PA2 & "/" & PA3 & " " & DTPS(0) & "')
        ORDER BY Clock"
        CmdSet_For_DGV()
    End Sub
    ''考勤明細表_打卡讀取_晚上下上班
    Friend Sub SQL_考勤明細表_打卡讀取_晚上下上班()
        ConnOpen_AM()
        ' Takes only punches between DTPS(2) and DTPS(3) of the chosen day.
        SQL1 = "SELECT   CONVERT(varchar(100), Clock, 24) AS 打卡時間
                FROM     ras_AttRecord
                WHERE   (DIN = " & PA & ") AND (DAY(Clock) = '" & PA3 & "') AND (MONTH(Clock) = '" & PA2 & "') AND (YEAR(Clock) = '" & PA1 & "') AND 
                        (Clock < '" & PA1 & "/" & PA2 & "/" & PA3 & " " & DTPS(3) & "' AND Clock >= '" & PA1 & "/" & PA2 & "/" & PA3 & " " & DTPS(2) & "')
                ORDER BY Clock"
        CmdSet_For_DGV()
    End Sub
    ''考勤明細表_打卡讀取_加班下班
    Friend Sub SQL_考勤明細表_打卡讀取_加班下班()
        ConnOpen_AM()
        ' Has no day filter, unlike the other reads. It spans DTPS(4) on the chosen day to 05:00
        ' of PA4, so PA4 must hold the next day's date text. That lets overtime past midnight
        ' count up to the 05:00 start of the morning read.
        SQL1 = "SELECT   CONVERT(varchar(100), Clock, 24) AS 打卡時間
                FROM     ras_AttRecord
                WHERE   (DIN = " & PA & ") AND (Clock < '" & PA4 & " 05:00:00' AND Clock >= '" & PA1 & "/" & PA2 & "/" & PA3 & " " & DTPS(4) & "')
                ORDER BY Clock"
        CmdSet_For_DGV()
    End Sub
    ''讀取編號
    Friend Sub SQL_考勤明細表_讀取編號()
        ConnOpen_AM()
        ' Doubling apostrophes keeps a name such as O'Neil inside the N'...' literal.
        SQL1 = "SELECT DIN FROM ras_Users WHERE (UserName LIKE N'" & Replace(CStr(gUserName), "'", "''") & "')"
        CmdSet_For_dr()
    End Sub
    ''讀取日期
    Friend Sub SQL_讀取日期()
        ConnOpen_AM()
        ' Returns the month's dates and weekdays, using the same prefix match as the monthly
        ' detail.
        SQL1 = "SELECT 日期, 星期 FROM 萬年曆 WHERE   日期 LIKE '" & PA1 & "/" & PA2 & "%' ORDER BY 日期"
        CmdSet_For_DGV()
    End Sub
    ''時間新增
    Friend Sub SQL_時間新增()
        ConnOpen_AM()
        ' PA4 here is the employee number and PA3 a full clock timestamp. Today() fills
        ' CollectDate and LastUpdatedDate in the local date text format.
        SQL1 = "INSERT INTO ras_AttRecord (DN, DIN, Clock, VerifyMode, Action, AttTypeId, CollectDate, JobCode, Antipassback, LastUpdatedUID, 
                            LastUpdatedDate, Remark) 
                VALUES ('1', '" & Replace(CStr(PA4), "'", "''") & "', '" & Replace(CStr(PA3), "'", "''") & "', '0', '1', 'H01', '" & Today() & "', 0, 0, 0, '" & Today() & "', '')"
        CmdSet_For_dr()
    End Sub
    ''時間修改
    Friend Sub SQL_時間修改()
        ConnOpen_AM()
        ' PA4 holds the punch record ID for both update and delete.
        SQL1 = "UPDATE ras_AttRecord SET Clock = N'" & Replace(CStr(PA3), "'", "''") & "' WHERE ID = " & PA4 & ""
        CmdSet_For_dr()
    End Sub
    ''時間刪除
    Friend Sub SQL_時間刪除()
        ConnOpen_AM()
        SQL1 = "DELETE ras_AttRecord  WHERE ID = " & PA4 & ""
        CmdSet_For_dr()
    End Sub
End Module

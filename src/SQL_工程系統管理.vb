''' <summary>
''' Builds SQL Server statements for engineering-project screens and hands each one off. Every
''' method opens a connection with ConnOpen_ERP, ConnOpen_工程SQL or ConnOpen, assigns the statement
''' to the shared SQL1, then calls CmdSet_For_dr or CmdSet_For_DGV. No method takes parameters or
''' returns a value. Inputs come from controls on the 系統通用變數管理 and 合約文件圖庫管理 forms and from shared
''' variables such as PA to PA46, BL1 to BL5, 表頭, SQL2 and 清單列表, so callers set those first. Most
''' text values pass through SQL文字 or SQL比對 before being placed between quotes.
''' </summary>
Module SQL_工程系統管理

    ''' <summary>
    ''' Doubles every single quote, so it's becomes it''s and stays inside one quoted SQL literal.
    ''' Other characters pass through unchanged, including the LIKE wildcards % and _.
    ''' </summary>
    Private Function SQL文字(ByVal 值 As String) As String
        Return Replace(值, "'", "''")
    End Function

    '----------------------------------工程進度質感庫管理-----------------------------------
    Friend Sub SQL_工程圖片資料庫管理查詢1()
        ConnOpen_ERP()

        ' The pattern has no wildcard of its own, so LIKE matches the typed library name exactly
        ' unless the text itself contains % or _. A returned row carries that library's 是否可用 flag.
        SQL1 = "SELECT 工程圖片資料庫, 是否可用 FROM 工程圖片資料庫管理 WHERE 工程圖片資料庫 LIKE N'" & SQL文字(系統通用變數管理.圖片資料庫名稱_tb.Text) & "'"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程文件資料庫管理查詢1()
        ConnOpen_ERP()

        SQL1 = "SELECT 工程文件資料庫, 是否可用 FROM 工程文件資料庫管理 WHERE 工程文件資料庫 LIKE N'" & SQL文字(系統通用變數管理.文件資料庫名稱_tb.Text) & "'"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程圖片資料庫管理查詢新增()
        ConnOpen_ERP()

        ' A Boolean joined into a string becomes True or False. SQL Server turns those strings
        ' into 1 or 0 when the target column is bit.
        SQL1 = "INSERT INTO 工程圖片資料庫管理 (工程圖片資料庫, 是否可用) VALUES ('" & SQL文字(系統通用變數管理.圖片資料庫名稱_tb.Text) & "','" & 系統通用變數管理.是否可用_ch.Checked & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程文件資料庫管理查詢新增()
        ConnOpen_ERP()

        ' Same as the picture-library insert, but it reads the separate checkbox 是否可用1_ch.
        SQL1 = "INSERT INTO 工程文件資料庫管理 (工程文件資料庫, 是否可用) VALUES ('" & SQL文字(系統通用變數管理.文件資料庫名稱_tb.Text) & "','" & 系統通用變數管理.是否可用1_ch.Checked & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程圖片資料庫管理查詢修改()
        ConnOpen_ERP()

        ' Only the flag changes. The name serves as the row key in WHERE, so this statement cannot
        ' rename a library.
        SQL1 = "UPDATE 工程圖片資料庫管理 SET 是否可用 = '" & 系統通用變數管理.是否可用_ch.Checked & "' WHERE 工程圖片資料庫 LIKE N'" & SQL文字(系統通用變數管理.圖片資料庫名稱_tb.Text) & "'"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程文件資料庫管理查詢修改()
        ConnOpen_ERP()

        SQL1 = "UPDATE 工程文件資料庫管理 SET 是否可用 = '" & 系統通用變數管理.是否可用1_ch.Checked & "' WHERE 工程文件資料庫 LIKE N'" & SQL文字(系統通用變數管理.文件資料庫名稱_tb.Text) & "'"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_資料庫大小查驗()
        ConnOpen_ERP()

        ' sys.master_files has one row per data or log file and reports size in 8-KB pages. For
        ' example, 1280 pages gives 1280 * 8.0 / 1024 = 10 MB. A database with one data file and
        ' one log file returns two rows. PA must hold the database name.
        SQL1 = "SELECT  size * 8.0 / 1024 AS '大小' FROM    sys.master_files WHERE  (DB_NAME(database_id) LIKE N'" & SQL文字(PA) & "')"

        CmdSet_For_dr()
    End Sub


    Friend Sub SQL_合約工程文件資料庫管理查詢2()
        ConnOpen_工程SQL()

        ' Lists only libraries whose 是否可用 is 0, sorted by name. SQL_合約工程文件資料庫管理查詢修改1 sets the flag
        ' to 1, which drops a library from this list.
        SQL1 = "SELECT 工程文件資料庫, 是否可用 FROM 工程文件資料庫管理 WHERE 是否可用 = 0 ORDER BY 工程文件資料庫"

        CmdSet_For_DGV()
    End Sub


    Friend Sub SQL_合約工程文檔_文件號查詢()
        ConnOpen_工程SQL()

        ' Returns at most one row, the highest 文件號 under the column's own ordering, or no row when
        ' the table is empty.
        SQL1 = "SELECT TOP (1) 文件號 FROM 合約文檔控制表 ORDER BY 文件號 DESC"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約工程文檔_版本號查詢()
        ConnOpen_工程SQL()

        ' Highest 版次 recorded for the form's document number; no row means that number has no
        ' version yet.
        SQL1 = "SELECT TOP (1) 版次 FROM 合約文檔控制表 WHERE 文件號 LIKE N'" & SQL比對(合約文件圖庫管理.文件號_tb.Text) & "' ORDER BY 版次 DESC"

        CmdSet_For_dr()
    End Sub


    Friend Sub SQL_合約工程文件資料庫管理查詢修改1()
        ConnOpen_工程SQL()

        ' Sets 是否可用 = 1 for the library named in PA, so SQL_合約工程文件資料庫管理查詢2 stops listing it.
        SQL1 = "UPDATE 工程文件資料庫管理 SET 是否可用 = 1 WHERE 工程文件資料庫 LIKE N'" & SQL文字(PA) & "'"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約工程文檔控制表_新增()
        ConnOpen_工程SQL()

        ' Adds one control row per contract, document number and version. 上傳日期 is the date
        ' picker's display text, 上傳人員 comes from gUserName, and 圖庫 takes the shared 圖片庫 value.
        SQL1 = "INSERT INTO 合約文檔控制表 ( 合約號, 文件號, 文檔類型, 檔案名稱, 副檔名, 版次, 上傳日期, 上傳人員, 圖庫) 
                VALUES (N'" & SQL文字(合約文件圖庫管理.合約號_tb.Text) & "', N'" & SQL文字(合約文件圖庫管理.文件號_tb.Text) & "', N'" & SQL文字(合約文件圖庫管理.文檔類型_cb.Text) & "', 
                        N'" & SQL文字(合約文件圖庫管理.檔案名稱_tb.Text) & "', N'" & SQL文字(合約文件圖庫管理.副檔名_tb.Text) & "', N'" & SQL文字(合約文件圖庫管理.版本_tb.Text) & "', 
                        N'" & SQL文字(合約文件圖庫管理.上傳日期_dtp.Text) & "', N'" & SQL文字(gUserName) & "', '" & SQL文字(圖片庫) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約工程文檔_檔案說明檢查()
        ConnOpen_工程SQL()

        ' GROUP BY 文件號 collapses the per-language description rows, so any match yields one row.
        ' An empty result means the contract and document have no descriptions yet.
        SQL1 = "SELECT  文件號 FROM  合約文檔說明 WHERE (合約號 LIKE N'" & SQL比對(合約文件圖庫管理.合約號_tb.Text) & "') AND (文件號 LIKE N'" & SQL比對(合約文件圖庫管理.文件號_tb.Text) & "') GROUP BY 文件號"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約工程文檔_檔案說明新增1()
        ConnOpen_工程SQL()

        ' The three 檔案說明新增 methods each add one row with a fixed 語言: 繁體中文, English or Indonesian.
        ' They read 文檔說明1_tb, 2_tb and 3_tb respectively.
        SQL1 = "INSERT INTO 合約文檔說明 (合約號, 文件號, 語言, 文檔說明) 
                VALUES (N'" & SQL文字(合約文件圖庫管理.合約號_tb.Text) & "', N'" & SQL文字(合約文件圖庫管理.文件號_tb.Text) & "', N'繁體中文',  N'" & SQL文字(合約文件圖庫管理.文檔說明1_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約工程文檔_檔案說明新增2()
        ConnOpen_工程SQL()

        SQL1 = "INSERT INTO 合約文檔說明 (合約號, 文件號, 語言, 文檔說明) 
                VALUES (N'" & SQL文字(合約文件圖庫管理.合約號_tb.Text) & "', N'" & SQL文字(合約文件圖庫管理.文件號_tb.Text) & "', N'English',  N'" & SQL文字(合約文件圖庫管理.文檔說明2_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約工程文檔_檔案說明新增3()
        ConnOpen_工程SQL()

        SQL1 = "INSERT INTO 合約文檔說明 (合約號, 文件號, 語言, 文檔說明) 
                VALUES (N'" & SQL文字(合約文件圖庫管理.合約號_tb.Text) & "', N'" & SQL文字(合約文件圖庫管理.文件號_tb.Text) & "', N'Indonesian',  N'" & SQL文字(合約文件圖庫管理.文檔說明3_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約工程文檔控制表_修改()
        ConnOpen_工程SQL()

        ' Rewrites type, file name, extension, date and uploader for one version. The key columns
        ' (contract, document number, 版次) are matched, not changed.
        SQL1 = "UPDATE 合約文檔控制表 SET 文檔類型 = N'" & SQL文字(合約文件圖庫管理.文檔類型_cb.Text) & "', 檔案名稱 = N'" & SQL文字(合約文件圖庫管理.檔案名稱_tb.Text) & "',
                                          副檔名 = N'" & SQL文字(合約文件圖庫管理.副檔名_tb.Text) & "', 上傳日期 = N'" & SQL文字(合約文件圖庫管理.上傳日期_dtp.Text) & "',
                                          上傳人員 = N'" & SQL文字(gUserName) & "'
                WHERE (合約號 LIKE N'" & SQL比對(合約文件圖庫管理.合約號_tb.Text) & "') AND (文件號 LIKE N'" & SQL比對(合約文件圖庫管理.文件號_tb.Text) & "') AND 
                      (版次 LIKE N'" & SQL比對(合約文件圖庫管理.版本_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約工程文檔控制表_修改1()
        ConnOpen_工程SQL()

        ' Changes only 文檔類型 for the same contract, document and version key.
        SQL1 = "UPDATE 合約文檔控制表 SET 文檔類型 = N'" & SQL文字(合約文件圖庫管理.文檔類型_cb.Text) & "'
                WHERE (合約號 LIKE N'" & SQL比對(合約文件圖庫管理.合約號_tb.Text) & "') AND (文件號 LIKE N'" & SQL比對(合約文件圖庫管理.文件號_tb.Text) & "') AND 
                      (版次 LIKE N'" & SQL比對(合約文件圖庫管理.版本_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約工程文檔_檔案說明修改1()
        ConnOpen_工程SQL()

        ' Each 檔案說明修改 method updates one language's text, matched by contract, document number and
        ' 語言. A language with no row stays without one, because UPDATE adds nothing.
        SQL1 = "UPDATE 合約文檔說明 SET 文檔說明 = N'" & SQL文字(合約文件圖庫管理.文檔說明1_tb.Text) & "'
                WHERE (合約號 LIKE N'" & SQL比對(合約文件圖庫管理.合約號_tb.Text) & "') AND (文件號 LIKE N'" & SQL比對(合約文件圖庫管理.文件號_tb.Text) & "') AND (語言 LIKE N'繁體中文')"

        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_合約工程文檔_檔案說明修改2()
        ConnOpen_工程SQL()

        SQL1 = "UPDATE 合約文檔說明 SET 文檔說明 = N'" & SQL文字(合約文件圖庫管理.文檔說明2_tb.Text) & "'
                WHERE (合約號 LIKE N'" & SQL比對(合約文件圖庫管理.合約號_tb.Text) & "') AND (文件號 LIKE N'" & SQL比對(合約文件圖庫管理.文件號_tb.Text) & "') AND (語言 LIKE N'English')"

        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_合約工程文檔_檔案說明修改3()
        ConnOpen_工程SQL()

        SQL1 = "UPDATE 合約文檔說明 SET 文檔說明 = N'" & SQL文字(合約文件圖庫管理.文檔說明3_tb.Text) & "'
                WHERE (合約號 LIKE N'" & SQL比對(合約文件圖庫管理.合約號_tb.Text) & "') AND (文件號 LIKE N'" & SQL比對(合約文件圖庫管理.文件號_tb.Text) & "') AND (語言 LIKE N'Indonesian')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約工程文檔_文檔入系統()
        ConnOpen_ERP()

        ' OPENROWSET BULK with SINGLE_BLOB reads the whole file as one varbinary value,
        ' BULKCOLUMN, and the database server opens the path. Backslashes become slashes so
        ' GetFileName keeps only the last segment: a\b plus .pdf becomes a/b.pdf, then b.pdf, read
        ' under FTP物理位置 & AA(2). The bytes go to 合約文檔 over the ERP connection, separately from the
        ' control row.
        SQL1 = "INSERT INTO 合約文檔 (合約號, 文件號, 版次, 文檔) 
                SELECT N'" & SQL文字(合約文件圖庫管理.合約號_tb.Text) & "', N'" & SQL文字(合約文件圖庫管理.文件號_tb.Text) & "', N'" & SQL文字(合約文件圖庫管理.版本_tb.Text) & "', 
                BULKCOLUMN FROM OPENROWSET ( BULK '" & SQL文字(FTP物理位置 & AA(2) & "\" & System.IO.Path.GetFileName(Replace(合約文件圖庫管理.檔案名稱_tb.Text & 合約文件圖庫管理.副檔名_tb.Text, "\", "/"))) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約工程文檔_文檔修改()
        ConnOpen_ERP()

        ' Replaces the stored bytes of one version. Unlike the insert, the typed file name is used
        ' without trimming directories, so a name containing a backslash resolves into a
        ' subfolder.
        SQL1 = "UPDATE 合約文檔 SET 文檔 = BULKCOLUMN FROM OPENROWSET ( BULK '" & SQL文字(FTP物理位置 & AA(2) & "\" & 合約文件圖庫管理.檔案名稱_tb.Text & 合約文件圖庫管理.副檔名_tb.Text) & "', 
                                           SINGLE_BLOB) AS EMPLOYEEPICTURE
                WHERE (合約號 LIKE N'" & SQL比對(合約文件圖庫管理.合約號_tb.Text) & "') AND (文件號 LIKE N'" & SQL比對(合約文件圖庫管理.文件號_tb.Text) & "') AND 
                      (版次 LIKE N'" & SQL比對(合約文件圖庫管理.版本_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約工程文檔控制表()
        ConnOpen_工程SQL()

        ' Returns every version of every document under the contract: newest document number
        ' first, then highest 版次 first within one document.
        SQL1 = "SELECT 文件號, 文檔類型, 檔案名稱, 副檔名, 版次, 上傳日期, 上傳人員, 圖庫 FROM 合約文檔控制表 
                WHERE 合約號 LIKE N'" & SQL比對(合約文件圖庫管理.合約號_tb.Text) & "' ORDER BY 文件號 DESC, 版次 DESC"

        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約工程文檔說明()
        ConnOpen_工程SQL()

        ' One row per stored language for one document, sorted by the 語言 text.
        SQL1 = "SELECT     語言, 文檔說明  FROM  合約文檔說明
                WHERE     (合約號 LIKE N'" & SQL比對(合約文件圖庫管理.合約號_tb.Text) & "') AND (文件號 LIKE N'" & SQL比對(合約文件圖庫管理.文件號_tb.Text) & "')
                ORDER BY   語言"

        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_檔案類型下拉清單()
        ConnOpen_工程SQL()

        ' Distinct document types already used, sorted.
        SQL1 = "SELECT  文檔類型 FROM 合約文檔控制表 GROUP BY 文檔類型 ORDER BY 文檔類型"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約工程文檔_文檔下載()
        ConnOpen_ERP()

        ' Reads the stored bytes of one version through the grid-style call; no match gives an
        ' empty result.
        SQL1 = "SELECT 文檔 FROM 合約文檔        
                WHERE (合約號 LIKE N'" & SQL比對(合約文件圖庫管理.合約號_tb.Text) & "') AND (文件號 LIKE N'" & SQL比對(合約文件圖庫管理.文件號_tb.Text) & "') AND 
                      (版次 LIKE N'" & SQL比對(合約文件圖庫管理.版本_tb.Text) & "')"

        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約工程文檔操作紀錄()
        ConnOpen_工程SQL()

        ' Action log for one document across all of its versions, newest 時間 first.
        SQL1 = "SELECT    版次, 人員, 動作, 時間
                FROM      合約文檔操作紀錄
                WHERE    (合約號 LIKE N'" & SQL比對(合約文件圖庫管理.合約號_tb.Text) & "') AND (文件號 LIKE N'" & SQL比對(合約文件圖庫管理.文件號_tb.Text) & "')
                ORDER BY  時間 DESC"

        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約工程文檔操作紀錄_新增()
        ConnOpen_工程SQL()

        ' 動作 comes from PA43 and 時間 from the local clock. The time is written zero-padded with a
        ' colon before the milliseconds, so text ordering follows time order.
        SQL1 = "INSERT INTO 合約文檔操作紀錄 (合約號, 文件號, 版次, 人員, 動作, 時間) 
                SELECT N'" & SQL文字(合約文件圖庫管理.合約號_tb.Text) & "', N'" & SQL文字(合約文件圖庫管理.文件號_tb.Text) & "', N'" & SQL文字(合約文件圖庫管理.版本_tb.Text) & "', N'" & SQL文字(gUserName) & "', 
                       N'" & SQL文字(PA43) & "', N'" & DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss:fff") & "'"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約工程文檔控制表_刪除()
        ConnOpen_工程SQL()

        ' Removes only the control row. Stored bytes go through SQL_合約工程文檔_刪除 and descriptions
        ' through SQL_合約工程文檔說明_刪除, so removing one version fully takes separate calls.
        SQL1 = "DELETE 合約文檔控制表 
                WHERE (合約號 LIKE N'" & SQL比對(合約文件圖庫管理.合約號_tb.Text) & "') AND (文件號 LIKE N'" & SQL比對(合約文件圖庫管理.文件號_tb.Text) & "') AND 
                      (版次 LIKE N'" & SQL比對(合約文件圖庫管理.版本_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約工程文檔_刪除()
        ConnOpen_ERP()

        SQL1 = "DELETE 合約文檔        
                WHERE (合約號 LIKE N'" & SQL比對(合約文件圖庫管理.合約號_tb.Text) & "') AND (文件號 LIKE N'" & SQL比對(合約文件圖庫管理.文件號_tb.Text) & "') AND 
                      (版次 LIKE N'" & SQL比對(合約文件圖庫管理.版本_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約工程文檔說明_刪除()
        ConnOpen_工程SQL()

        ' Descriptions carry no 版次, so this deletes the descriptions shared by every version of
        ' the document.
        SQL1 = "DELETE  合約文檔說明
                WHERE     (合約號 LIKE N'" & SQL比對(合約文件圖庫管理.合約號_tb.Text) & "') AND (文件號 LIKE N'" & SQL比對(合約文件圖庫管理.文件號_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub


    '----------------------------------工程進度表-------------------------
    Friend Sub SQL_進度清單()
        ConnOpen_ERP()


        ' An empty PA drops the contract-number filter. Both branches match substrings, and an
        ' empty PA46 gives '%%', which matches every non-null 甲方.
        If PA = "" Then
            ' The join repeats a contract once per schedule row. GROUP BY over all selected
            ' columns collapses those repeats to one row per distinct contract and party
            ' combination.
            SQL1 = "SELECT    工程責任表.合約編號, 工程進度表.乙方, 工程進度表.甲方, 工程進度表.立約號, 工程進度表.序號, 
                              工程責任表.工程名稱_中, 工程責任表.工程名稱_英, 工程責任表.項目負責, 工程責任表.開始日期, 工程責任表.結束日期, 
                              工程責任表.間距
                    FROM      工程進度表 INNER JOIN
                              工程責任表 ON 工程進度表.合約編號 = 工程責任表.合約編號
                    WHERE    (工程進度表.甲方 LIKE N'%" & SQL文字(PA46) & "%')
                    GROUP BY  工程進度表.合約編號, 工程進度表.乙方, 工程進度表.甲方, 工程進度表.立約號, 工程進度表.序號, 
                              工程責任表.合約編號, 工程責任表.工程名稱_中, 工程責任表.工程名稱_英, 工程責任表.項目負責, 工程責任表.開始日期, 工程責任表.結束日期, 
                              工程責任表.間距
                    ORDER BY  工程進度表.甲方, 工程進度表.立約號 DESC, 工程進度表.序號 DESC"

        Else

            SQL1 = "SELECT    工程責任表.合約編號, 工程進度表.乙方, 工程進度表.甲方, 工程進度表.立約號, 工程進度表.序號, 
                              工程責任表.工程名稱_中, 工程責任表.工程名稱_英, 工程責任表.項目負責, 工程責任表.開始日期, 工程責任表.結束日期, 
                              工程責任表.間距
                    FROM      工程進度表 INNER JOIN
                              工程責任表 ON 工程進度表.合約編號 = 工程責任表.合約編號
                    WHERE    (工程責任表.合約編號 LIKE N'%" & SQL文字(PA) & "%') AND (工程進度表.甲方 LIKE N'%" & SQL文字(PA46) & "%')
                    GROUP BY  工程進度表.合約編號, 工程進度表.乙方, 工程進度表.甲方, 工程進度表.立約號, 工程進度表.序號, 
                              工程責任表.合約編號, 工程責任表.工程名稱_中, 工程責任表.工程名稱_英, 工程責任表.項目負責, 工程責任表.開始日期, 工程責任表.結束日期, 
                              工程責任表.間距
                    ORDER BY  工程進度表.甲方, 工程進度表.立約號 DESC, 工程進度表.序號 DESC"

        End If

        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL執行主管下拉()
        ConnOpen()

        ' The RIGHT OUTER JOIN keeps every name with 授權 = 1 even without a matching user row; such
        ' rows return null for all three selected columns. The inner GROUP BY removes duplicate
        ' grant rows.
        SQL1 = "SELECT    使用者權限管理表.姓名, 使用者權限管理表.帳號, 使用者權限管理表.職稱
                FROM      使用者權限管理表 RIGHT OUTER JOIN
                         (SELECT  姓名, 帳號, 時效, 授權  FROM    系統跨部門權限表   WHERE  (授權 = 1)
                          GROUP BY    姓名, 帳號, 時效, 授權) AS QQ ON 使用者權限管理表.姓名 = QQ.姓名
                ORDER BY  使用者權限管理表.職稱"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程責任表_最後一筆資料()
        ConnOpen_ERP()

        ' Highest 流水號 in 工程責任表, or no row on an empty table.
        SQL1 = "SELECT TOP(1) 流水號 FROM 工程責任表 ORDER BY 流水號 DESC"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程責任表_新增資料()
        ConnOpen_ERP()

        ' Variable mapping: PA9 is 流水號, PA is 合約編號, PA2 to PA6 fill 項目負責 through 工程名稱_英 in order,
        ' PA7 and PA8 are the dates, and PA1 is 間距.
        SQL1 = "INSERT INTO 工程責任表 (流水號, 合約編號, 項目負責, 人員帳號, 人員職稱, 工程名稱_中, 工程名稱_英, 開始日期, 結束日期, 間距) 
                VALUES (N'" & SQL文字(PA9) & "', N'" & SQL文字(PA) & "', N'" & SQL文字(PA2) & "', N'" & SQL文字(PA3) & "', N'" & SQL文字(PA4) & "', N'" & SQL文字(PA5) & "', N'" & SQL文字(PA6) & "', N'" & SQL文字(PA7) & "', N'" & SQL文字(PA8) & "', N'" & SQL文字(PA1) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程責任表_修改資料()
        ConnOpen_ERP()

        ' Matches on 合約編號 rather than 流水號, so every responsibility row with that contract number
        ' changes.
        SQL1 = "UPDATE 工程責任表 SET 項目負責 = N'" & SQL文字(PA2) & "', 人員帳號 = N'" & SQL文字(PA3) & "', 人員職稱 = N'" & SQL文字(PA4) & "', 工程名稱_中 = N'" & SQL文字(PA5) & "', 工程名稱_英 = N'" & SQL文字(PA6) & "', 
                                      開始日期 = N'" & SQL文字(PA7) & "', 結束日期 = N'" & SQL文字(PA8) & "', 間距 = N'" & SQL文字(PA1) & "'
                WHERE  合約編號 LIKE '" & SQL文字(PA) & "'"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程進度表_最後一筆資料()
        ConnOpen_ERP()

        SQL1 = "SELECT TOP(1) 流水號 FROM 工程進度表 ORDER BY 流水號 DESC"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程責任表_資料重複認證()
        ConnOpen_ERP()

        ' Any returned row means the contract already has a responsibility record.
        SQL1 = "SELECT 流水號 FROM 工程責任表 WHERE  合約編號 LIKE '" & SQL文字(PA) & "'"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程進度表_新增資料()
        ConnOpen_ERP()

        ' PA8 fills 乙方, PA12 fills 甲方, PA10 fills 立約號 and PA11 fills 序號. New items start with 綠 =
        ' 1 and the other four colour flags at 0.
        SQL1 = "INSERT INTO 工程進度表 (流水號, 合約編號, 排序, 項次, 項目, 預計開始, 預計天數, 預計結束, 乙方, 甲方, 立約號, 序號, 紅, 黃, 綠, 藍, 紫)
                VALUES (N'" & SQL文字(PA9) & "', N'" & SQL文字(PA) & "', N'" & SQL文字(PA2) & "', N'" & SQL文字(PA3) & "', N'" & SQL文字(PA4) & "', N'" & SQL文字(PA5) & "', N'" & SQL文字(PA6) & "', N'" & SQL文字(PA7) & "', 
                        N'" & SQL文字(PA8) & "', N'" & SQL文字(PA12) & "', N'" & SQL文字(PA10) & "', N'" & SQL文字(PA11) & "', '0', '0', '1', '0', '0')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程進度表_修改資料()
        ConnOpen_ERP()

        ' The BL variables do not follow column order: BL1 is 紅, BL2 藍, BL3 綠, BL4 黃 and BL5 紫.
        ' Contract and party columns keep their inserted values.
        SQL1 = "UPDATE 工程進度表 SET 排序 = N'" & SQL文字(PA2) & "', 項次 = N'" & SQL文字(PA3) & "', 項目 = N'" & SQL文字(PA4) & "', 預計開始 = N'" & SQL文字(PA5) & "', 預計天數 = N'" & SQL文字(PA6) & "', 預計結束 = N'" & SQL文字(PA7) & "', 
                                      紅 = '" & BL1 & "', 藍 = '" & BL2 & "', 綠 = '" & BL3 & "', 黃 = '" & BL4 & "', 紫 = '" & BL5 & "'
                WHERE (流水號 LIKE N'" & SQL文字(PA9) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程進度表_刪除資料()
        ConnOpen_ERP()

        ' Removes one schedule item by PA9. Staffing rows that point to it through 進度流水號 are not
        ' touched here.
        SQL1 = "DELETE 工程進度表 WHERE (流水號 LIKE N'" & SQL文字(PA9) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_進度明細清單()
        ConnOpen_ERP()

        ' Only 工程進度表 columns are selected, so the left join affects just the row count. An item
        ' matching several joined rows appears once per match, and an item with no match still
        ' appears once.
        SQL1 = "SELECT     工程進度表.流水號, 工程進度表.合約編號, 工程進度表.排序, 工程進度表.項次, 工程進度表.項目, 
                           工程進度表.預計開始, 工程進度表.預計天數, 工程進度表.預計結束, 工程進度表.乙方, 工程進度表.甲方, 
                           工程進度表.立約號, 工程進度表.序號, 工程進度表.紅, 工程進度表.黃, 工程進度表.綠, 工程進度表.藍, 
                           工程進度表.紫
                FROM       工程進度表 LEFT OUTER JOIN
                           [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片 ON 工程進度表.流水號 = [MIVETRO-GPS-ERP-SYS].dbo.HX空白圖片.選擇
                WHERE     (工程進度表.合約編號 LIKE '" & SQL文字(PA) & "')
                ORDER BY   工程進度表.排序"

        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_工程進度表_最後一筆排序()
        ConnOpen_ERP()

        ' Highest 排序 for the contract, or no row when it has no items yet.
        SQL1 = "SELECT TOP (1) 排序 FROM 工程進度表 WHERE 合約編號 LIKE N'" & SQL文字(PA) & "' ORDER BY 排序 DESC"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程進度表_刪除總表1()
        ConnOpen_ERP()

        ' The three 刪除總表 methods clear one contract from the schedule, responsibility and staffing
        ' tables in turn. Removing it from all three takes three calls.
        SQL1 = "DELETE 工程進度表 WHERE (合約編號 LIKE N'" & SQL文字(PA) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程進度表_刪除總表2()
        ConnOpen_ERP()

        SQL1 = "DELETE 工程責任表 WHERE (合約編號 LIKE N'" & SQL文字(PA) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程進度表_刪除總表3()
        ConnOpen_ERP()

        SQL1 = "DELETE 工程人員統計表 WHERE (合約編號 LIKE N'" & SQL文字(PA) & "')"

        CmdSet_For_dr()
    End Sub
    '----------------------------------工程人員統計------------------------
    Friend Sub SQL_派工人數紀錄表()
        ConnOpen_工程SQL()

        ' Headings come from the 表頭 array. 預計結束 appears twice, and QQ.人員 appears twice with one
        ' copy named 原始. QQ holds only staffing rows for day PA2/PA3/PA4, and the left join leaves
        ' QQ columns null for items with no entry that day. SQL2 is inserted raw after the 項目負責
        ' filter, so it must be empty or start with AND.
        SQL1 = "SELECT    工程進度表.專案結束 AS [" & 表頭(0) & "], 工程進度表.流水號 AS 專案流水, 工程責任表.項目負責, 工程進度表.排序, 工程進度表.合約編號 AS [" & 表頭(134) & "], 
                          工程進度表.項次 AS [" & 表頭(11) & "], 工程進度表.項目 AS [" & 表頭(155) & "], 工程進度表.預計開始 AS [" & 表頭(1) & "], 工程進度表.預計天數 AS [" & 表頭(2) & "], 
                          工程進度表.預計結束 AS [" & 表頭(3) & "], 工程進度表.預計結束 AS [" & 表頭(73) & "], QQ.案件主管, QQ.人員 AS [" & 表頭(15) & "], QQ.流水號, QQ.人員 AS 原始
                FROM      工程進度表 INNER JOIN
                          工程責任表 ON 工程進度表.合約編號 = 工程責任表.合約編號 LEFT OUTER JOIN
                         (SELECT  流水號, 進度流水號, 人員, 案件主管, 合約編號  FROM  工程人員統計表
                          WHERE  (年 LIKE N'" & SQL文字(PA2) & "') AND (月 LIKE N'" & SQL文字(PA3) & "') AND (日 LIKE N'" & SQL文字(PA4) & "')) AS QQ ON 
                          工程進度表.流水號 = QQ.進度流水號
                WHERE    (工程責任表.項目負責 LIKE N'" & SQL文字(PA1) & "') " & SQL2 & " AND (工程進度表.合約編號 LIKE '%" & SQL文字(PA5) & "%')
                ORDER BY  工程進度表.合約編號, 工程進度表.排序"

        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_人員統計表_最後一筆資料()
        ConnOpen_工程SQL()

        ' Highest 流水號 in 工程人員統計表, or no row on an empty table.
        SQL1 = "SELECT TOP(1) 流水號 FROM 工程人員統計表 ORDER BY 流水號 DESC"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_人員統計表_新增資料()
        ConnOpen_工程SQL()

        ' 周 is always written empty and PA5 is unused. PA links the row to a schedule item, and
        ' PA8 holds the contract number.
        SQL1 = "INSERT INTO 工程人員統計表 (流水號, 進度流水號, 年, 月, 日, 周, 人員, 案件主管, 合約編號)
                            VALUES (N'" & SQL文字(PA9) & "', N'" & SQL文字(PA) & "', N'" & SQL文字(PA2) & "', N'" & SQL文字(PA3) & "', N'" & SQL文字(PA4) & "', N'', N'" & SQL文字(PA6) & "', N'" & SQL文字(PA7) & "', N'" & SQL文字(PA8) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_人員統計表_修改資料()
        ConnOpen_工程SQL()

        ' Rewrites all fields except 周 and 合約編號 for the row whose 流水號 is PA9.
        SQL1 = "UPDATE 工程人員統計表 SET 進度流水號 = N'" & SQL文字(PA) & "', 年 = N'" & SQL文字(PA2) & "', 月 = N'" & SQL文字(PA3) & "', 日 = N'" & SQL文字(PA4) & "', 人員 = N'" & SQL文字(PA6) & "', 案件主管 = N'" & SQL文字(PA7) & "'
                WHERE (流水號 LIKE N'" & SQL文字(PA9) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_人員統計彙總表()
        ConnOpen_工程SQL()


        ' In X, every column except 日 and 人員 becomes a PIVOT grouping key, so each distinct item
        ' yields one row with one column per day. 清單列表 must list bracketed day values such as
        ' [1],[2],[3] that match 日. Days with no entry show null. LIKE '%%' only excludes null
        ' contract numbers.
        SQL1 = "SELECT  *
                FROM   (SELECT  工程進度表.排序, 工程人員統計表.合約編號 AS [" & 表頭(134) & "], 工程進度表.項次 AS [" & 表頭(11) & "], 工程進度表.項目 AS [" & 表頭(155) & "], 
                                工程進度表.項目 AS [" & 表頭(83) & "], 工程人員統計表.日, 工程人員統計表.人員
                        FROM    工程人員統計表 INNER JOIN 工程進度表 ON 工程人員統計表.進度流水號 = 工程進度表.流水號 INNER JOIN 工程責任表 ON 工程人員統計表.合約編號 = 工程責任表.合約編號
                        WHERE  (工程人員統計表.年 LIKE '" & SQL文字(PA5) & "') AND (工程人員統計表.月 LIKE '" & SQL文字(PA6) & "') AND (工程人員統計表.合約編號 LIKE '%%') AND 
                               (工程責任表.項目負責 LIKE '%" & SQL文字(PA7) & "%')) AS X 
                PIVOT (SUM(人員) FOR 日 IN (" & 清單列表 & ")) AS PVT ORDER BY [" & 表頭(134) & "], 排序"

        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_派工日期人數()
        ConnOpen_工程SQL()

        ' Totals 人員 per day for year PA5 and month PA6 across all contracts. Days with no rows are
        ' absent, not zero.
        SQL1 = "SELECT  日, SUM(人員) AS 人數  FROM  工程人員統計表  WHERE  (年 LIKE '" & SQL文字(PA5) & "') AND (月 LIKE '" & SQL文字(PA6) & "')  GROUP BY  日"

        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_進度表清單()
        ConnOpen_工程SQL()

        ' Distinct contract numbers containing PA; an empty PA lists every contract.
        SQL1 = "SELECT  合約編號  FROM  工程進度表  WHERE  (合約編號 LIKE '%" & SQL文字(PA) & "%')  GROUP BY  合約編號"

        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_工程進度表_派工開關()
        ConnOpen_工程SQL()

        ' BL1 is stored as True or False text in 專案結束, the first column shown by SQL_派工人數紀錄表.
        SQL1 = "UPDATE 工程進度表 SET 專案結束  = '" & BL1 & "' WHERE (流水號 LIKE N'" & SQL文字(PA) & "')"

        CmdSet_For_dr()
    End Sub

    '----------------------------------工程圖庫-----------------------------------------
    Friend Sub SQL_工程日報表()
        ConnOpen_工程SQL()


        ' The BETWEEN tests reduce to 開始日期 <= PA2 and 結束日期 >= PA2, so an item shows on every date
        ' within its span. The left join leaves QQ null when the item has no detail for PA2. PA2
        ' must use the stored date format for these comparisons to hold.
        SQL1 = "SELECT    工程日報項目表.流水號, 工程日報項目表.工地 AS [" & 表頭(75) & "], 工程日報項目表.排序, 工程日報項目表.項次 AS [" & 表頭(11) & "], 
                          工程日報項目表.項目 AS [" & 表頭(155) & "], 工程日報項目表.開始日期, 工程日報項目表.結束日期, QQ.建檔 AS [" & 表頭(28) & "], QQ.工作說明, 
                          QQ.圖片庫
                FROM      工程日報項目表 LEFT OUTER JOIN
                         (SELECT  進度流水號, 工程日期, 工作說明, 建檔, 圖片庫
                          FROM    工程進度明細表
                          WHERE  (工程日期 LIKE '" & SQL文字(PA2) & "')) AS QQ ON 工程日報項目表.流水號 = QQ.進度流水號
                WHERE    (工程日報項目表.開始日期 BETWEEN 工程日報項目表.開始日期 AND '" & SQL文字(PA2) & "') AND 
                         (工程日報項目表.結束日期 BETWEEN '" & SQL文字(PA2) & "' AND 工程日報項目表.結束日期) AND (工程日報項目表.工地主管 LIKE N'" & SQL文字(PA1) & "')
                ORDER BY  工程日報項目表.工地, 工程日報項目表.項目"

        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_讀取工程日報控制()
        ConnOpen_工程SQL()

        ' Reads the control rows for supervisor PA1 on date PA2, holding the morning and afternoon
        ' start and weather values.
        SQL1 = "SELECT 流水號, 上午開工, 下午開工, 上午天氣, 下午天氣 FROM 工程日報控制表 WHERE 工程日期 LIKE N'" & SQL文字(PA2) & "' AND 工地主管 LIKE N'" & SQL文字(PA1) & "'"

        CmdSet_For_dr()
    End Sub


    Friend Sub SQL_上午控制_下拉清單()
        ConnOpen_工程SQL()

        ' Morning options come from rows tagged 上午; the next method reads the 下午 rows the same
        ' way.
        SQL1 = "SELECT 上下午 FROM 工程進度_時間  WHERE 時段 LIKE N'上午' ORDER BY 上下午"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_下午控制_下拉清單()
        ConnOpen_工程SQL()

        SQL1 = "SELECT 上下午 FROM 工程進度_時間 WHERE 時段 LIKE N'下午' ORDER BY 上下午"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_天氣控制_下拉清單()
        ConnOpen_工程SQL()

        ' Weather names in the current 系統語言, sorted.
        SQL1 = "SELECT 天氣 FROM 工程進度_天氣 WHERE 語言 LIKE N'" & SQL文字(系統語言) & "' ORDER BY 天氣"

        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_天氣控制_讀取()
        ConnOpen_工程SQL()

        ' Looks up weather code PA40 and returns its name in 系統語言.
        SQL1 = "SELECT 天氣 FROM 工程進度_天氣 WHERE 編碼 LIKE N'" & SQL文字(PA40) & "' AND 語言 LIKE N'" & SQL文字(系統語言) & "' ORDER BY 天氣"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程日報控制表新增()
        ConnOpen_工程SQL()

        ' PA1 is the 流水號 and PA3 the supervisor. SQL_工程日報控制表修改 later updates the row by the same
        ' 流水號.
        SQL1 = "INSERT INTO 工程日報控制表 (流水號, 工程日期, 工地主管, 上午開工, 下午開工, 上午天氣, 下午天氣)
                VALUES (N'" & SQL文字(PA1) & "', N'" & SQL文字(PA2) & "', N'" & SQL文字(PA3) & "', N'" & SQL文字(PA4) & "', N'" & SQL文字(PA5) & "', N'" & SQL文字(PA6) & "', N'" & SQL文字(PA7) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程日報控制表修改()
        ConnOpen_工程SQL()

        SQL1 = "UPDATE 工程日報控制表 SET 上午開工 = N'" & SQL文字(PA4) & "', 下午開工 =  N'" & SQL文字(PA5) & "', 上午天氣 = N'" & SQL文字(PA6) & "', 下午天氣 = N'" & SQL文字(PA7) & "' WHERE 流水號 LIKE N'" & SQL文字(PA1) & "'"

        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_工程日報控制表流水號查詢()
        ConnOpen_工程SQL()

        ' Returns every serial, highest first, so the first row read is the highest.
        SQL1 = "SELECT 流水號 FROM 工程日報控制表 ORDER BY 流水號 DESC"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程進度明細表查詢()
        ConnOpen_工程SQL()

        SQL1 = "SELECT 工作說明, 建檔, 圖片庫 FROM 工程進度明細表 WHERE 進度流水號 LIKE N'" & SQL文字(PA10) & "' AND 工程日期 LIKE '" & SQL文字(PA2) & "'"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程進度明細表新增()
        ConnOpen_工程SQL()

        ' 建檔 is fixed at 1 for each new detail, and PA4 is unused.
        SQL1 = "INSERT INTO 工程進度明細表 (進度流水號, 工程日期, 工作說明, 建檔, 圖片庫) VALUES (N'" & SQL文字(PA10) & "', N'" & SQL文字(PA2) & "', N'" & SQL文字(PA3) & "', '1', N'" & SQL文字(PA5) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程進度明細表_工作說明單獨讀取()
        ConnOpen_工程SQL()

        ' Latest description for item PA18 by 工程日期, or no row when the item has none.
        SQL1 = "SELECT TOP (1) 工作說明 FROM 工程進度明細表 WHERE (進度流水號 LIKE '" & SQL文字(PA18) & "') ORDER BY 工程日期 DESC"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程進度明細表修改()
        ConnOpen_工程SQL()

        ' Changes only the description for item PA10 on date PA2; 建檔 and 圖片庫 keep their values.
        SQL1 = "UPDATE 工程進度明細表 SET 工作說明  = N'" & SQL文字(PA3) & "' WHERE (進度流水號 LIKE N'" & SQL文字(PA10) & "') AND (工程日期 LIKE N'" & SQL文字(PA2) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程進度明細表刪除()
        ConnOpen_工程SQL()

        ' Deletes the item's details for every date.
        SQL1 = "DELETE 工程進度明細表 WHERE (進度流水號 LIKE N'" & SQL文字(PA1) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程日報圖片清單()
        ConnOpen_ERP()

        ' The aliases Item and IMG label the picture number and image bytes.
        SQL1 = "SELECT 圖片號 AS Item, 圖片 AS IMG FROM 工程日報圖庫 WHERE 文件號 LIKE '" & SQL文字(PA1) & "' AND 工作內容 LIKE '" & SQL文字(PA2) & "' ORDER BY 圖片號"

        CmdSet_For_DGV()

    End Sub


    Friend Sub SQL_工程日報圖片讀取()
        ConnOpen_ERP()

        ' All three keys must match; the ORDER BY only affects duplicate matches.
        SQL1 = "SELECT 圖片 FROM 工程日報圖庫 WHERE 文件號 LIKE '" & SQL文字(PA1) & "' AND 工作內容 LIKE '" & SQL文字(PA2) & "' AND 圖片號 LIKE '" & SQL文字(PA3) & "' ORDER BY 圖片號 DESC"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程日報圖片最後一筆編號查詢()
        ConnOpen_ERP()

        ' All picture numbers for the document and work content, highest first. An empty result
        ' means none exist yet.
        SQL1 = "SELECT 圖片號 FROM 工程日報圖庫 WHERE 文件號 LIKE '" & SQL文字(PA1) & "' AND 工作內容 LIKE '" & SQL文字(PA2) & "' ORDER BY 圖片號 DESC"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程日報圖片刪除()
        ConnOpen_ERP()

        SQL1 = "DELETE 工程日報圖庫 WHERE 文件號 LIKE '" & SQL文字(PA1) & "' AND 工作內容 LIKE '" & SQL文字(PA2) & "' AND 圖片號 LIKE '" & SQL文字(PA3) & "'"

        CmdSet_For_dr()
    End Sub


    Friend Sub SQL_工程日報圖片刪除_全部()
        ConnOpen_ERP()

        ' Unlike SQL_工程日報圖片刪除, this removes the document's pictures across every 工作內容.
        SQL1 = "DELETE 工程日報圖庫 WHERE 文件號 LIKE '" & SQL文字(PA1) & "'"

        CmdSet_For_dr()
    End Sub


    Friend Sub SQL_工程進度項目新增()
        ConnOpen_ERP()

        ' 項次 is written empty and 結束日期 is fixed far in the future, so the new item stays in the
        ' daily report until SQL_工程進度項目結案 sets a real end.
        SQL1 = "INSERT INTO 工程日報項目表 (流水號, 工地主管, 開始日期, 結束日期, 工地, 項次, 項目) 
                VALUES (N'" & SQL文字(PA1) & "', N'" & SQL文字(PA2) & "', N'" & SQL文字(PA3) & "', '2100/01/01', N'" & SQL文字(PA4) & "', N'', N'" & SQL文字(PA25) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程進度項目修改()
        ConnOpen_ERP()

        SQL1 = "UPDATE 工程日報項目表 SET 項目 = N'" & SQL文字(PA25) & "' WHERE 流水號 LIKE N'" & SQL文字(PA1) & "'"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程進度項目刪除()
        ConnOpen_ERP()

        SQL1 = "DELETE 工程日報項目表 WHERE 流水號 LIKE N'" & SQL文字(PA1) & "'"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程進度項目流水號查詢()
        ConnOpen_ERP()

        ' Returns every serial, highest first.
        SQL1 = "SELECT 流水號 FROM 工程日報項目表 ORDER BY 流水號 DESC"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程進度項目結案()
        ConnOpen_ERP()

        ' Setting 結束日期 to PA19 removes the item from daily reports dated after PA19, given the
        ' report's 結束日期 >= date test.
        SQL1 = "UPDATE  工程日報項目表  SET  結束日期 = '" & SQL文字(PA19) & "'  WHERE  (流水號 LIKE '" & SQL文字(PA1) & "')"

        CmdSet_For_dr()
    End Sub


End Module

''' <summary>
''' Builds SQL text for the material coding, specification, image, comparison and warehouse-zone
''' screens, writing each statement into the shared SQL1 string. Values come from text boxes on the
''' 物料資料庫 and 倉儲分區控制表 forms or from shared variables such as PA, PA1 to PA12, BL1, 系統語言 and the 表頭
''' heading array. Most methods call ConnOpen_ERP and then pass SQL1 to CmdSet_For_DGV for grid
''' queries or to CmdSet_For_dr for the rest. Methods that call neither only set SQL1, so the caller
''' must run it before the next method overwrites it. Renaming a group code, 料號原則 or 料號 takes one
''' method per table, so each table changes only when its own method runs.
''' </summary>
Module SQL_倉儲系統管理
    ''' <summary>
    ''' Doubles each single quote so the value can sit inside an N'...' literal; for example, O'Neil
    ''' becomes O''Neil. Only quotes change, so in a LIKE pattern any %, _ or [ in the value still
    ''' works as pattern syntax.
    ''' </summary>
    Private Function 轉義文字(s As String) As String
        Return s.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Prepares a value for a literal LIKE match: quotes are doubled, then [, % and _ are each
    ''' wrapped in brackets. The [ replacement must run first, because if it ran later it would wrap
    ''' again the brackets added around % and _. Example: 50%_a[b becomes 50[%][_]a[[]b.
    ''' </summary>
    Private Function 轉義LIKE(s As String) As String
        Return s.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("_", "[_]")
    End Function
#Region "物料編碼庫 群組轉語言"
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    'SQL 物料編碼庫 群組轉語言
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

    Friend Sub SQL_物料資料庫_群組碼清單_含語言()
        ConnOpen_ERP()
        SQL1 = "SELECT  群組碼, 群組 AS [" & 表頭(62) & "] FROM 物料群組轉語言 WHERE 語言 LIKE N'" & 系統語言 & "' ORDER BY 群組碼"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_物料資料庫語言選定()
        ConnOpen_ERP()
        ' Loads every language row of the group code typed in 群組碼_tb, ordered by language; 轉義LIKE
        ' turns the LIKE into an exact match on the typed code.
        SQL1 = "SELECT 語言, 群組 FROM 物料群組轉語言 WHERE 群組碼 LIKE N'" & 轉義LIKE(物料資料庫.群組碼_tb.Text) & "' ORDER BY 語言"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_新增群組碼_語轉1()
        ' Each 新增群組碼_語轉 method builds one INSERT for one language and runs nothing itself. The
        ' numbering maps 1 to 繁體中文 with 類別1_tb, 2 to Indonesian with 類別3_tb, and 3 to English with
        ' 類別2_tb.
        SQL1 = "INSERT INTO 物料群組轉語言 (群組碼, 語言, 群組) VALUES" & " (N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "', '繁體中文', N'" & 轉義文字(物料資料庫.類別1_tb.Text) & "')"
    End Sub
    Friend Sub SQL_物料資料庫_新增群組碼_語轉2()
        SQL1 = "INSERT INTO 物料群組轉語言 (群組碼, 語言, 群組) VALUES" & " (N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "', 'Indonesian', N'" & 轉義文字(物料資料庫.類別3_tb.Text) & "')"
    End Sub
    Friend Sub SQL_物料資料庫_新增群組碼_語轉3()
        SQL1 = "INSERT INTO 物料群組轉語言 (群組碼, 語言, 群組) VALUES" & " (N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "', 'English', N'" & 轉義文字(物料資料庫.類別2_tb.Text) & "')"
    End Sub

    Friend Sub SQL_物料資料庫_群組碼刪除_語轉()
        ' Removes the translation rows of every language for the code in 群組碼_tb, using an exact =
        ' match.
        SQL1 = "DELETE FROM 物料群組轉語言 WHERE (群組碼 = N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "')"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼修改0_1()
        ' Renames the code in the 繁體中文 row to PA and takes the name from 類別1_tb; 0_2 and 0_3 do
        ' the same for Indonesian and English. The WHERE reads the old code from 群組碼_tb, so these
        ' must run before that box changes.
        SQL1 = "UPDATE 物料群組轉語言 SET 群組碼 = N'" & 轉義文字(PA) & "', 群組 = N'" & 轉義文字(物料資料庫.類別1_tb.Text) & "' WHERE 群組碼 LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "' AND 語言 LIKE N'繁體中文'"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼修改0_2()
        SQL1 = "UPDATE 物料群組轉語言 SET 群組碼 = N'" & 轉義文字(PA) & "', 群組 = N'" & 轉義文字(物料資料庫.類別3_tb.Text) & "' WHERE 群組碼 LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "' AND 語言 LIKE N'Indonesian'"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼修改0_3()
        SQL1 = "UPDATE 物料群組轉語言 SET 群組碼 = N'" & 轉義文字(PA) & "', 群組 = N'" & 轉義文字(物料資料庫.類別2_tb.Text) & "' WHERE 群組碼 LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "' AND 語言 LIKE N'English'"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼重複查詢_語轉1()
        ' Returns a row when this code already has this exact name in 繁體中文; 語轉2 and 語轉3 check
        ' Indonesian and English with the same text-box mapping as the inserts.
        SQL1 = "SELECT 群組 FROM 物料群組轉語言 WHERE 群組碼 LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "' AND 語言 LIKE N'繁體中文' AND 群組 = N'" & 轉義文字(物料資料庫.類別1_tb.Text) & "'"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼重複查詢_語轉2()
        SQL1 = "SELECT 群組 FROM 物料群組轉語言 WHERE 群組碼 LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "' AND 語言 LIKE N'Indonesian' AND 群組 = N'" & 轉義文字(物料資料庫.類別3_tb.Text) & "'"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼重複查詢_語轉3()
        SQL1 = "SELECT 群組 FROM 物料群組轉語言 WHERE 群組碼 LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "' AND 語言 LIKE N'English' AND 群組 = N'" & 轉義文字(物料資料庫.類別2_tb.Text) & "'"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼重複查詢_語轉反1()
        ' The 反 variants look for the same name in the same language under any other code, so a
        ' result means another group already uses the name.
        SQL1 = "SELECT 群組 FROM 物料群組轉語言 WHERE 群組碼 NOT LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "' AND 語言 LIKE N'繁體中文' AND 群組 = N'" & 轉義文字(物料資料庫.類別1_tb.Text) & "'"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼重複查詢_語轉反2()
        SQL1 = "SELECT 群組 FROM 物料群組轉語言 WHERE 群組碼 NOT LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "' AND 語言 LIKE N'Indonesian' AND 群組 = N'" & 轉義文字(物料資料庫.類別3_tb.Text) & "'"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼重複查詢_語轉反3()
        SQL1 = "SELECT 群組 FROM 物料群組轉語言 WHERE 群組碼 NOT LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "' AND 語言 LIKE N'English' AND 群組 = N'" & 轉義文字(物料資料庫.類別2_tb.Text) & "'"
    End Sub

    Friend Sub SQL_群組碼_語轉_下拉清單()
        ConnOpen_ERP()
        ' Fills a drop-down with the group names in the system language, ordered by group code
        ' rather than by name.
        SQL1 = "SELECT  群組 FROM 物料群組轉語言 WHERE 語言 LIKE N'" & 系統語言 & "' ORDER BY 群組碼"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_群組碼_語轉_選擇()
        ConnOpen_ERP()
        ' The reverse of the list above: finds the group code whose name in the system language
        ' equals PA.
        SQL1 = "SELECT  群組碼 FROM 物料群組轉語言 WHERE 語言 LIKE N'" & 系統語言 & "' AND 群組 = N'" & PA & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_物料編碼庫_語轉()
        ConnOpen_ERP()
        ' Lists every translated name of each 料號原則 in group PA for a grid; no language filter
        ' applies.
        SQL1 = "SELECT 群組碼, 料號原則, 語言, 品名 FROM 物料編碼庫轉語言 WHERE  (群組碼 LIKE N'" & PA & "') ORDER BY 料號原則"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_物料資料庫_物料編碼庫新增_語轉1()
        ConnOpen_ERP()
        ' Each 物料編碼庫新增_語轉 method runs its own INSERT with group PA1 and 料號原則 PA2. 語轉1 writes 繁體中文
        ' from 品名1_tb, 語轉2 English from 品名2_tb and 語轉3 Indonesian from 品名3_tb, which is a
        ' different number-to-language order from the group inserts above.
        SQL1 = "INSERT INTO 物料編碼庫轉語言 (群組碼, 料號原則, 語言, 品名)" & " VALUES (N'" & PA1 & "', N'" & PA2 & "', N'繁體中文', N'" & 物料資料庫.品名1_tb.Text & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_物料編碼庫新增_語轉2()
        ConnOpen_ERP()
        SQL1 = "INSERT INTO 物料編碼庫轉語言 (群組碼, 料號原則, 語言, 品名)" & " VALUES (N'" & PA1 & "', N'" & PA2 & "', N'English', N'" & 物料資料庫.品名2_tb.Text & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_物料編碼庫新增_語轉3()
        ConnOpen_ERP()
        SQL1 = "INSERT INTO 物料編碼庫轉語言 (群組碼, 料號原則, 語言, 品名)" & " VALUES (N'" & PA1 & "', N'" & PA2 & "', N'Indonesian', N'" & 物料資料庫.品名3_tb.Text & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_物料規格表刪除_語轉()
        ConnOpen_ERP()
        ' Removes every language row of 料號原則 PA2 within group PA1.
        SQL1 = "DELETE FROM 物料編碼庫轉語言 WHERE 群組碼 LIKE N'" & PA1 & "' AND 料號原則 LIKE N'" & PA2 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_修改品名後存檔_語轉1()
        ConnOpen_ERP()
        ' Changes 料號原則 PA4 to PA2 and sets the 繁體中文 name for group PA3; _語轉2 and _語轉3 do the same
        ' for English and Indonesian. Here the new 料號原則 is PA2, while 修改品名後存檔1 takes it from PA1.
        SQL1 = "UPDATE 物料編碼庫轉語言 SET 料號原則 = N'" & PA2 & "',品名 = N'" & 物料資料庫.品名1_tb.Text & "' 
                WHERE 群組碼 LIKE N'" & PA3 & "' AND 料號原則 LIKE N'" & PA4 & "' AND 語言 LIKE N'繁體中文'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_修改品名後存檔_語轉2()
        ConnOpen_ERP()
        SQL1 = "UPDATE 物料編碼庫轉語言 SET 料號原則 = N'" & PA2 & "',品名 = N'" & 物料資料庫.品名2_tb.Text & "' 
                WHERE 群組碼 LIKE N'" & PA3 & "' AND 料號原則 LIKE N'" & PA4 & "' AND 語言 LIKE N'English'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_修改品名後存檔_語轉3()
        ConnOpen_ERP()
        SQL1 = "UPDATE 物料編碼庫轉語言 SET 料號原則 = N'" & PA2 & "',品名 = N'" & 物料資料庫.品名3_tb.Text & "' 
                WHERE 群組碼 LIKE N'" & PA3 & "' AND 料號原則 LIKE N'" & PA4 & "' AND 語言 LIKE N'Indonesian'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_群組碼批量修改_語轉1()
        ConnOpen_ERP()
        ' Moves 料號原則 PA3 from group PA2 to group PA1 in the translation table; the 群組碼批量修改 methods
        ' make the same move in the other tables.
        SQL1 = "UPDATE 物料編碼庫轉語言 SET 群組碼 = N'" & PA1 & "' WHERE 群組碼 LIKE N'" & PA2 & "' AND 料號原則 LIKE N'" & PA3 & "'"
        CmdSet_For_dr()
    End Sub

#End Region

#Region "物料編碼庫"
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    'SQL 物料編碼庫
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

    Friend Sub SQL_物料資料庫_物料資訊控制表刪除1()
        ConnOpen_ERP()
        ' Deletes the specification rows whose 料號 matches PA.
        SQL1 = "DELETE FROM 物料規格表 WHERE 料號 LIKE N'" & PA & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_修正1()
        ConnOpen_ERP()
        ' Sets every zero maximum stock to 999. Rows added by SQL_物料規格表_新增 start with a maximum of
        ' 0, so they change whenever this runs.
        SQL1 = "UPDATE 物料規格表 SET 最高庫存量 = 999 WHERE (最高庫存量 = 0)"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_物料資訊控制表刪除()
        ' Deletes one info-control row only when group code, 料號原則 and name all match literally
        ' through 轉義LIKE. This method and the insert below only set SQL1.
        SQL1 = "DELETE FROM 物料資訊控制表 WHERE 群組碼 LIKE N'" & 轉義LIKE(物料資料庫.群組碼2_tb.Text) & "' AND 料號原則 LIKE N'" & 轉義LIKE(物料資料庫.物料原則2_tb.Text) & "' AND 品名  LIKE N'" & 轉義LIKE(物料資料庫.原則說明_tb.Text) & "'"
    End Sub
    Friend Sub SQL_物料資料庫_物料資訊控制表新增()
        ' PA6 to PA10 fill 品名, 群組碼, 料號原則, 規格庫編號 and 規格庫抬頭指定, in that order.
        SQL1 = "INSERT INTO 物料資訊控制表 (品名, 群組碼, 料號原則, 規格庫編號, 規格庫抬頭指定)" & " VALUES (N'" & PA6 & "', N'" & PA7 & "', N'" & PA8 & "', N'" & PA9 & "', N'" & PA10 & "')"
    End Sub

    Friend Sub SQL_物料資料庫_物料資訊控制表重複查詢()
        ' Returns a row when this group and 料號原則 pair is already in the info-control table; the
        ' caller runs SQL1.
        SQL1 = "SELECT 群組碼 FROM 物料資訊控制表 
                WHERE 群組碼 LIKE N'" & 物料資料庫.群組碼2_tb.Text & "' AND 料號原則 LIKE N'" & 物料資料庫.物料原則2_tb.Text & "'"
    End Sub
    Friend Sub SQL_物料資料庫_規格庫抬頭指定刪除()
        ConnOpen_ERP()
        ' Deletes every language row of the heading set named in 規格庫抬頭指定_tb.
        SQL1 = "DELETE FROM 規格庫抬頭 WHERE 規格庫抬頭指定 LIKE N'" & 轉義LIKE(物料資料庫.規格庫抬頭指定_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_規格庫抬頭指定修改()
        ConnOpen_ERP()
        ' Rewrites headings A1 to A8 of one heading set only for the language chosen in 系統語言_cb;
        ' rows for other languages keep their headings.
        SQL1 = "UPDATE 規格庫抬頭 SET A1 = N'" & 轉義文字(物料資料庫.A1_tb.Text) & "', A2 = N'" & 轉義文字(物料資料庫.A2_tb.Text) & "', A3 = N'" & 轉義文字(物料資料庫.A3_tb.Text) & "', A4 = N'" &
            轉義文字(物料資料庫.A4_tb.Text) & "', A5 = N'" & 轉義文字(物料資料庫.A5_tb.Text) & "', A6 = N'" & 轉義文字(物料資料庫.A6_tb.Text) & "', A7 = N'" & 轉義文字(物料資料庫.A7_tb.Text) & "', A8 = N'" & 轉義文字(物料資料庫.A8_tb.Text) & "' 
               WHERE 規格庫抬頭指定 LIKE N'" & 轉義LIKE(物料資料庫.規格庫抬頭指定_tb.Text) & "' AND 語言 LIKE N'" & 轉義LIKE(物料資料庫.系統語言_cb.Text) & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_規格庫抬頭指定新增()
        ConnOpen_ERP()
        ' Adds one heading-set row: the language comes from PA, and the set name and eight
        ' headings come from the text boxes.
        SQL1 = "INSERT INTO 規格庫抬頭 (規格庫抬頭指定, A1, A2, A3, A4, A5, A6, A7, A8, 語言)" &
            " VALUES (N'" & 轉義文字(物料資料庫.規格庫抬頭指定_tb.Text) & "', N'" & 轉義文字(物料資料庫.A1_tb.Text) & "', N'" & 轉義文字(物料資料庫.A2_tb.Text) & "', N'" & 轉義文字(物料資料庫.A3_tb.Text) & "', N'" & 轉義文字(物料資料庫.A4_tb.Text) & "', N'" & 轉義文字(物料資料庫.A5_tb.Text) & "', N'" & 轉義文字(物料資料庫.A6_tb.Text) & "', N'" & 轉義文字(物料資料庫.A7_tb.Text) & "', N'" & 轉義文字(物料資料庫.A8_tb.Text) & "' , '" & PA & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_物料資料庫_規格庫抬頭指定重複查詢()
        ConnOpen_ERP()
        ' Returns the rows of the heading set named in 規格庫抬頭指定_tb in any language, which shows
        ' whether the set already exists.
        SQL1 = "SELECT 規格庫抬頭指定, A1, A2, A3, A4, A5, A6, A7, A8 FROM 規格庫抬頭 WHERE 規格庫抬頭指定 LIKE N'" & 物料資料庫.規格庫抬頭指定_tb.Text & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_物料圖庫()
        ConnOpen_ERP()
        ' Deletes the single image row whose serial equals 圖檔編號_tb.
        SQL1 = "DELETE FROM 物料圖庫 WHERE (圖片流水號 = N'" & 轉義文字(物料資料庫.圖檔編號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_圖檔入系統()
        ConnOpen_ERP()
        ' OPENROWSET BULK with SINGLE_BLOB reads the whole file as one varbinary value named
        ' BULKCOLUMN, and INSERT ... SELECT stores it with the serial, group and 料號原則 from the
        ' text boxes. The database server reads the path, so the file must exist at FTP物理位置 &
        ' AA(1) & "\" & name as the server sees it. GetFileName keeps only the last part of
        ' 檔案名稱_tb.
        SQL1 = "INSERT INTO 物料圖庫 (圖片流水號, 群組碼, 料號原則, 圖檔) 
                SELECT '" & 轉義文字(物料資料庫.圖檔編號_tb.Text) & "', '" & 轉義文字(物料資料庫.群組碼1_tb.Text) & "', '" & 轉義文字(物料資料庫.物料原則_tb.Text) & "', 
                BULKCOLUMN FROM OPENROWSET ( BULK '" & FTP物理位置 & AA(1) & "\" & 轉義文字(System.IO.Path.GetFileName(物料資料庫.檔案名稱_tb.Text)) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_複製圖檔()
        ConnOpen_ERP()
        ' Copies the image row with serial PA4 into a new row with serial PA5 and 料號原則 PA2,
        ' keeping its picture and group code.
        SQL1 = "INSERT INTO 物料圖庫 (圖片流水號, 圖檔, 群組碼, 料號原則) SELECT '" & PA5 & "' AS 圖片流水號, 圖檔, 群組碼, '" & PA2 & "' AS 料號原則
                FROM        物料圖庫 AS 物料圖庫_1
                WHERE      (圖片流水號 LIKE N'" & PA4 & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_物料編碼庫刪除()
        ConnOpen_ERP()
        ' 物料編碼庫刪除, 物料資訊控制表刪除3, 物料規格表刪除 and 物料圖庫刪除 each delete the rows of 料號原則 PA2 in group PA1
        ' from one table. Rows in the other tables stay until their own method runs.
        SQL1 = "DELETE FROM 物料編碼庫 WHERE 群組碼 LIKE N'" & PA1 & "' AND 料號原則 LIKE N'" & PA2 & "'"
        CmdSet_For_dr()

    End Sub
    Friend Sub SQL_物料資料庫_物料資訊控制表刪除3()
        ConnOpen_ERP()
        SQL1 = "DELETE FROM 物料資訊控制表 WHERE 群組碼 LIKE N'" & PA1 & "' AND 料號原則 LIKE N'" & PA2 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_物料規格表刪除()
        ConnOpen_ERP()
        SQL1 = "DELETE FROM 物料規格表 WHERE 群組碼 LIKE N'" & PA1 & "' AND 料號原則 LIKE N'" & PA2 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_物料圖庫刪除()
        ConnOpen_ERP()
        SQL1 = "DELETE FROM 物料圖庫 WHERE 群組碼 LIKE N'" & PA1 & "' AND 料號原則 LIKE N'" & PA2 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_修改品名後存檔1()
        ConnOpen_ERP()
        ' The 修改品名後存檔 series renames 料號原則 PA4 to PA1 in group PA3, one table per method. Method 1
        ' also sets the description to PA2 and method 2 sets the name to PA2, while 3 to 6 change
        ' only the key. Method 6 works on 群組原則 in 請購單明細表, which holds that value there.
        SQL1 = "UPDATE 物料編碼庫 SET 料號原則 = N'" & PA1 & "',原則說明 = N'" & PA2 & "' WHERE 群組碼 LIKE N'" & PA3 & "' AND 料號原則 LIKE N'" & PA4 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_修改品名後存檔2()
        ConnOpen_ERP()
        SQL1 = "UPDATE 物料資訊控制表 SET 料號原則 = N'" & PA1 & "',品名 = N'" & PA2 & "' WHERE 群組碼 LIKE N'" & PA3 & "' AND 料號原則 LIKE N'" & PA4 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_修改品名後存檔3()
        ConnOpen_ERP()
        SQL1 = "UPDATE 物料圖庫 SET 料號原則 = N'" & PA1 & "' WHERE 群組碼 LIKE N'" & PA3 & "' AND 料號原則 LIKE N'" & PA4 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_修改品名後存檔4()
        ConnOpen_ERP()
        SQL1 = "UPDATE 物料規格表 SET 料號原則 = N'" & PA1 & "' WHERE 群組碼 LIKE N'" & PA3 & "' AND 料號原則 LIKE N'" & PA4 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_修改品名後存檔5()
        ConnOpen_ERP()
        SQL1 = "UPDATE 採購單明細表 SET 料號原則 = N'" & PA1 & "' WHERE 群組碼 LIKE N'" & PA3 & "' AND 料號原則 LIKE N'" & PA4 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_修改品名後存檔6()
        ConnOpen_ERP()
        SQL1 = "UPDATE 請購單明細表 SET 群組原則 = N'" & PA1 & "' WHERE 群組碼 LIKE N'" & PA3 & "' AND 群組原則 LIKE N'" & PA4 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_物料編碼庫新增()
        ConnOpen_ERP()
        ' Adds a code-library entry with group PA1, 料號原則 PA2 and description PA3; 單位 is not set
        ' here.
        SQL1 = "INSERT INTO 物料編碼庫 (群組碼, 料號原則, 原則說明) VALUES (N'" & PA1 & "', N'" & PA2 & "', N'" & PA3 & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_物料編碼庫重複確認()
        ConnOpen_ERP()
        ' Checks by 料號原則 alone across all groups, so a 料號原則 used in any group is found.
        SQL1 = "SELECT 群組碼, 料號原則, 原則說明 FROM 物料編碼庫 WHERE 料號原則 LIKE N'" & PA & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_物料編碼庫語轉重複確認()
        ConnOpen_ERP()
        ' The same check against the translation table.
        SQL1 = "SELECT 群組碼 FROM 物料編碼庫轉語言 WHERE 料號原則 LIKE N'" & PA & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_群組碼清單()
        ConnOpen_ERP()
        ' Grid list of every group code in 物料群組 under a heading taken from 表頭.
        SQL1 = "SELECT  群組碼 AS [" & 表頭(62) & "] FROM 物料群組 ORDER BY 群組碼"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_物料資料庫_群組碼刪除()
        ' The methods from 群組碼刪除 to 新增群組碼 only set SQL1; the caller opens the connection and runs
        ' each statement.
        SQL1 = "DELETE FROM 物料群組 WHERE (群組碼 = N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "')"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼修改1()
        ' 群組碼修改1 to 7 rename the code in 群組碼_tb to PA, one table each: 物料群組, 請購單明細表, 物料編碼庫, 物料圖庫,
        ' 物料資訊控制表, 物料規格表 and 採購單明細表. Each reads the old code from the text box, so all must run
        ' before that box changes.
        SQL1 = "UPDATE 物料群組 SET 群組碼 = N'" & 轉義文字(PA) & "' WHERE 群組碼 LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "'"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼修改2()
        SQL1 = "UPDATE 請購單明細表 SET 群組碼 = N'" & 轉義文字(PA) & "' WHERE 群組碼 LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "'"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼修改3()
        SQL1 = "UPDATE 物料編碼庫 SET 群組碼 = N'" & 轉義文字(PA) & "' WHERE 群組碼 LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "'"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼修改4()
        SQL1 = "UPDATE 物料圖庫 SET 群組碼 = N'" & 轉義文字(PA) & "' WHERE 群組碼 LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "'"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼修改5()
        SQL1 = "UPDATE 物料資訊控制表 SET 群組碼 = N'" & 轉義文字(PA) & "' WHERE 群組碼 LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "'"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼修改6()
        SQL1 = "UPDATE 物料規格表 SET 群組碼 = N'" & 轉義文字(PA) & "' WHERE 群組碼 LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "'"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼修改7()
        SQL1 = "UPDATE 採購單明細表 SET 群組碼 = N'" & 轉義文字(PA) & "' WHERE 群組碼 LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "'"
    End Sub
    Friend Sub SQL_物料資料庫_群組碼批量修改1()
        ConnOpen_ERP()
        ' The 群組碼批量修改 series moves 料號原則 PA3 from group PA2 to group PA1, one table per method;
        ' method 6 matches 群組原則 in 請購單明細表.
        SQL1 = "UPDATE 物料編碼庫 SET 群組碼 = N'" & PA1 & "' WHERE 群組碼 LIKE N'" & PA2 & "' AND 料號原則 LIKE N'" & PA3 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_群組碼批量修改2()
        ConnOpen_ERP()
        SQL1 = "UPDATE 物料資訊控制表 SET 群組碼 = N'" & PA1 & "' WHERE 群組碼 LIKE N'" & PA2 & "' AND 料號原則 LIKE N'" & PA3 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_群組碼批量修改3()
        ConnOpen_ERP()
        SQL1 = "UPDATE 物料圖庫 SET 群組碼 = N'" & PA1 & "' WHERE 群組碼 LIKE N'" & PA2 & "' AND 料號原則 LIKE N'" & PA3 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_群組碼批量修改4()
        ConnOpen_ERP()
        SQL1 = "UPDATE 物料規格表 SET 群組碼 = N'" & PA1 & "' WHERE 群組碼 LIKE N'" & PA2 & "' AND 料號原則 LIKE N'" & PA3 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_群組碼批量修改5()
        ConnOpen_ERP()
        SQL1 = "UPDATE 採購單明細表 SET 群組碼 = N'" & PA1 & "' WHERE 群組碼 LIKE N'" & PA2 & "' AND 料號原則 LIKE N'" & PA3 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_群組碼批量修改6()
        ConnOpen_ERP()
        SQL1 = "UPDATE 請購單明細表 SET 群組碼 = N'" & PA1 & "' WHERE 群組碼 LIKE N'" & PA2 & "' AND 群組原則 LIKE N'" & PA3 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資料庫_群組碼重複查詢()
        ' Returns a row when the code in 群組碼_tb already exists in 物料群組.
        SQL1 = "SELECT 群組碼 FROM 物料群組 WHERE 群組碼 LIKE N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "'"
    End Sub

    Friend Sub SQL_物料資料庫_新增群組碼()
        ' Adds the new code to 物料群組; its language names come from the 新增群組碼_語轉 inserts.
        SQL1 = "INSERT INTO 物料群組 (群組碼) VALUES (N'" & 轉義文字(物料資料庫.群組碼_tb.Text) & "')"
    End Sub

    Friend Sub SQL_物料資料庫_物料資訊控制表()
        ' SQL2 holds the WHERE clause and must be set before SQL1, which splices it in. With BL1
        ' False the grid filters by heading set PA, and with BL1 True by group code PA1; both keep
        ' only names in the system language.
        If BL1 = False Then
            SQL2 = " WHERE       物料資訊控制表.規格庫抬頭指定 LIKE N'" & PA & "'  AND (物料編碼庫轉語言.語言 LIKE N'" & 系統語言 & "') "
        ElseIf BL1 = True Then
            SQL2 = " WHERE       物料資訊控制表.群組碼 LIKE N'" & PA1 & "'  AND (物料編碼庫轉語言.語言 LIKE N'" & 系統語言 & "') "
        End If

        ConnOpen_ERP()
        ' The INNER JOINs keep a control row only when it has a code-library entry, an image row
        ' and a translation row, so a code missing from any of these does not appear in the grid.
        SQL1 = "SELECT      物料資訊控制表.群組碼 AS [" & 表頭(62) & "], 物料資訊控制表.料號原則 AS [" & 表頭(63) & "], 物料編碼庫轉語言.品名 AS [" & 表頭(64) & "], 
                            物料資訊控制表.規格庫編號 AS Keyword, 物料資訊控制表.規格庫抬頭指定 AS [" & 表頭(67) & "], 物料編碼庫.單位 AS [" & 表頭(16) & "], 
                            物料圖庫.圖片流水號 AS [Image No], 物料圖庫.圖檔 AS Image
                FROM        物料資訊控制表 INNER JOIN 物料編碼庫 ON 物料資訊控制表.群組碼 = 物料編碼庫.群組碼 AND 物料資訊控制表.料號原則 = 物料編碼庫.料號原則 INNER JOIN
                            物料圖庫 ON 物料資訊控制表.群組碼 = 物料圖庫.群組碼 AND 物料資訊控制表.料號原則 = 物料圖庫.料號原則 INNER JOIN
                            物料編碼庫轉語言 ON 物料編碼庫.料號原則 = 物料編碼庫轉語言.料號原則 " & SQL2 & "
                ORDER BY    物料資訊控制表.群組碼, 物料編碼庫轉語言.品名"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_物料資料庫_物料資訊控制表未新增()
        ConnOpen_ERP()
        ' The FULL OUTER JOIN, with HAVING requiring NULL control-table keys, lists code-library
        ' entries that have no info-control row yet. GROUP BY folds duplicate result rows into
        ' one.
        SQL1 = "SELECT     物料編碼庫.群組碼 AS [" & 表頭(62) & "], 物料編碼庫.料號原則 AS [" & 表頭(63) & "], 物料編碼庫.原則說明 AS [" & 表頭(64) & "], 
                           物料資訊控制表.群組碼, 物料資訊控制表.料號原則
                FROM       物料編碼庫 FULL OUTER JOIN 物料資訊控制表 ON 物料編碼庫.群組碼 = 物料資訊控制表.群組碼 AND 物料編碼庫.料號原則 = 
                           物料資訊控制表.料號原則
                GROUP BY   物料編碼庫.群組碼, 物料編碼庫.料號原則, 物料編碼庫.原則說明, 物料資訊控制表.群組碼, 物料資訊控制表.料號原則
                HAVING    (物料資訊控制表.群組碼 IS NULL) OR (物料資訊控制表.料號原則 IS NULL)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_物料資料庫_物料編碼庫()
        ConnOpen_ERP()
        ' With BL1 False this lists every entry of group PA and shows 選擇 as Pick. Otherwise it
        ' lists entries in all groups whose image row is missing or has an empty serial. The LEFT
        ' JOINs keep entries without a matching HX選擇按鈕 or image row, with NULLs in those columns.
        If BL1 = False Then
            SQL1 = "SELECT 物料編碼庫.群組碼 AS [" & 表頭(11) & "], 物料編碼庫.料號原則 AS [" & 表頭(63) & "], 物料編碼庫.原則說明 AS [" & 表頭(64) & "], 物料編碼庫.單位 AS [" & 表頭(16) & "], 
                           HX選擇按鈕.選擇 AS Pick, 物料圖庫.圖片流水號 AS [Image No], 物料圖庫.圖檔 AS Image, 物料編碼庫.群組碼
                    FROM    物料編碼庫 LEFT OUTER JOIN HX選擇按鈕 ON 物料編碼庫.群組碼 = HX選擇按鈕.對應 LEFT OUTER JOIN 物料圖庫 ON 物料編碼庫.群組碼 = 物料圖庫.群組碼 AND 
                            物料編碼庫.料號原則 = 物料圖庫.料號原則
                    WHERE  (物料編碼庫.群組碼 LIKE N'" & PA & "') ORDER BY 物料編碼庫.料號原則"
        Else
            SQL1 = "SELECT 物料編碼庫.群組碼 AS [" & 表頭(11) & "], 物料編碼庫.料號原則 AS [" & 表頭(63) & "], 物料編碼庫.原則說明 AS [" & 表頭(64) & "], 物料編碼庫.單位 AS [" & 表頭(16) & "], 
                           HX選擇按鈕.選擇, 物料圖庫.圖片流水號 AS [Image No], 物料圖庫.圖檔 AS Image, 物料編碼庫.群組碼
                    FROM    物料編碼庫 LEFT OUTER JOIN HX選擇按鈕 ON 物料編碼庫.群組碼 = HX選擇按鈕.對應 LEFT OUTER JOIN 物料圖庫 ON 物料編碼庫.群組碼 = 物料圖庫.群組碼 AND 
                            物料編碼庫.料號原則 = 物料圖庫.料號原則
                    WHERE  (物料圖庫.圖片流水號 LIKE N'' OR 物料圖庫.圖片流水號 IS NULL) ORDER BY 物料編碼庫.料號原則"

        End If
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_物料資訊控制表_規格庫抬頭指定()
        ConnOpen_ERP()
        ' GROUP BY gives each heading-set name once, in name order, for a drop-down.
        SQL1 = "SELECT 規格庫抬頭指定 FROM 規格庫抬頭 GROUP BY 規格庫抬頭指定 ORDER BY 規格庫抬頭指定"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_物料資料庫_物料圖片流水號最後一筆()
        ConnOpen_ERP()
        ' Returns the top image serial in descending order; an empty table gives no row.
        SQL1 = "SELECT TOP (1) 圖片流水號 FROM 物料圖庫 ORDER BY 圖片流水號 DESC"
        CmdSet_For_dr()
    End Sub

#End Region

#Region "物料規格表"
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    'SQL 物料規格表
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

    Friend Sub SQL_物料規格表_物料清單()
        ConnOpen_ERP()
        ' PA sets how many of A1 to A8 get headings: SQLB03 names A1 to A3 from PA4 to PA6, and
        ' each later code names one more, up to SQLB08, which names A1 to A8 from PA4 to PA11. Any
        ' other PA value sets no SQL1, so CmdSet_For_DGV reuses the SQL1 left by the previous
        ' call. The rows are those of 料號原則 PA2 in group PA1.
        If PA = "SQLB03" Then
            SQL1 = "SELECT 群組碼, 料號原則, 料號 AS Nomor_Bagian, 圖檔編號, A1 AS [" & PA4 & "], A2 AS [" & PA5 & "], A3 AS [" & PA6 & "], 
                           A4, A5, A6, A7, A8, 最低庫存量 AS [" & 表頭(65) & "], 料號 AS 原始料號, 最高庫存量 AS [" & 表頭(66) & "], 群組碼 AS No, S1, S2, S3, S4, 
                           S5, S6, S7, S8
                    FROM 物料規格表 
                    WHERE (料號原則 LIKE N'" & PA2 & "') AND (群組碼 LIKE N'" & PA1 & "') ORDER BY 料號"
        ElseIf PA = "SQLB04" Then
            SQL1 = "SELECT 群組碼, 料號原則, 料號 AS Nomor_Bagian, 圖檔編號, A1 AS [" & PA4 & "], A2 AS [" & PA5 & "], A3 AS [" & PA6 & "], 
                           A4 AS [" & PA7 & "], A5, A6, A7, A8, 最低庫存量 AS [" & 表頭(65) & "], 料號 AS 原始料號, 最高庫存量 AS [" & 表頭(66) & "], 
                           群組碼 AS No, S1, S2, S3, S4, S5, S6, S7, S8
                    FROM 物料規格表 
                    WHERE (料號原則 LIKE N'" & PA2 & "') AND (群組碼 LIKE N'" & PA1 & "') ORDER BY 料號"
        ElseIf PA = "SQLB05" Then
            SQL1 = "SELECT 群組碼, 料號原則, 料號 AS Nomor_Bagian, 圖檔編號, A1 AS [" & PA4 & "], A2 AS [" & PA5 & "], A3 AS [" & PA6 & "], 
                           A4 AS [" & PA7 & "], A5 AS [" & PA8 & "], A6, A7, A8, 最低庫存量 AS [" & 表頭(65) & "], 料號 AS 原始料號, 最高庫存量 AS [" & 表頭(66) & "], 
                           群組碼 AS No, S1, S2, S3, S4, S5, S6, S7, S8
                    FROM 物料規格表 
                    WHERE (料號原則 LIKE N'" & PA2 & "') AND (群組碼 LIKE N'" & PA1 & "') ORDER BY 料號"
        ElseIf PA = "SQLB06" Then
            SQL1 = "SELECT 群組碼, 料號原則, 料號 AS Nomor_Bagian, 圖檔編號, A1 AS [" & PA4 & "], A2 AS [" & PA5 & "], A3 AS [" & PA6 & "], 
                           A4 AS [" & PA7 & "], A5 AS [" & PA8 & "], A6 AS [" & PA9 & "], A7, A8, 最低庫存量 AS [" & 表頭(65) & "], 料號 AS 原始料號, 
                           最高庫存量 AS [" & 表頭(66) & "], 群組碼 AS No, S1, S2, S3, S4, S5, S6, S7, S8
                    FROM 物料規格表 
                    WHERE (料號原則 LIKE N'" & PA2 & "') AND (群組碼 LIKE N'" & PA1 & "') ORDER BY 料號"
        ElseIf PA = "SQLB07" Then
            SQL1 = "SELECT 群組碼, 料號原則, 料號 AS Nomor_Bagian, 圖檔編號, A1 AS [" & PA4 & "], A2 AS [" & PA5 & "], A3 AS [" & PA6 & "], 
                           A4 AS [" & PA7 & "], A5 AS [" & PA8 & "], A6 AS [" & PA9 & "], A7 AS [" & PA10 & "], 
                           A8, 最低庫存量 AS [" & 表頭(65) & "], 料號 AS 原始料號, 最高庫存量 AS [" & 表頭(66) & "], 群組碼 AS No, S1, S2, S3, S4, S5, S6, S7, S8
                    FROM 物料規格表 
                    WHERE (料號原則 LIKE N'" & PA2 & "') AND (群組碼 LIKE N'" & PA1 & "') ORDER BY 料號"
        ElseIf PA = "SQLB08" Then
            SQL1 = "SELECT 群組碼, 料號原則, 料號 AS Nomor_Bagian, 圖檔編號, A1 AS [" & PA4 & "], A2 AS [" & PA5 & "], A3 AS [" & PA6 & "], 
                           A4 AS [" & PA7 & "], A5 AS [" & PA8 & "], A6 AS [" & PA9 & "], A7 AS [" & PA10 & "], 
                           A8 AS [" & PA11 & "], 最低庫存量 AS [" & 表頭(65) & "], 料號 AS 原始料號, 最高庫存量 AS [" & 表頭(66) & "], 群組碼 AS No, S1, S2, S3, S4, S5, S6, S7, S8
                    FROM 物料規格表 
                    WHERE (料號原則 LIKE N'" & PA2 & "') AND (群組碼 LIKE N'" & PA1 & "') ORDER BY 料號"
        End If
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_物料編碼庫_單位修改()
        ConnOpen_ERP()
        ' Sets the unit of one code-library entry: unit PA1, group PA2, 料號原則 PA3.
        SQL1 = "UPDATE 物料編碼庫 SET  單位 = N'" & PA1 & "' WHERE (群組碼  LIKE N'" & PA2 & "' AND 料號原則 LIKE N'" & PA3 & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料規格表_修改()
        ConnOpen_ERP()
        ' Overwrites A1 to A8 and both stock limits of part PA11 with PA1 to PA10; the stock
        ' limits are sent as quoted text.
        SQL1 = "UPDATE 物料規格表 SET A1 = N'" & PA1 & "', A2 = N'" & PA2 & "', A3 = N'" & PA3 & "', A4 = N'" & PA4 & "', A5 = N'" & PA5 & "', A6 = N'" & PA6 & "', A7 = N'" & PA7 & "', 
                                          A8 = N'" & PA8 & "', 最低庫存量 = N'" & PA9 & "' , 最高庫存量 = N'" & PA10 & "'
                WHERE (料號  LIKE N'" & PA11 & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料規格表_修改1()
        ConnOpen_ERP()
        ' Sets the eight S flags of part PA11 from PA1 to PA8; PA9 and PA10 are not read.
        SQL1 = "UPDATE 物料規格表 SET S1 = N'" & PA1 & "', S2 = N'" & PA2 & "', S3 = N'" & PA3 & "', S4 = N'" & PA4 & "', S5 = N'" & PA5 & "', S6 = N'" & PA6 & "', S7 = N'" & PA7 & "', 
                                          S8 = N'" & PA8 & "' WHERE (料號  LIKE N'" & PA11 & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料編碼庫_品名修改()
        ConnOpen_ERP()
        ' Changes only the description to PA2 and leaves the key as it is; 品名修改 below does the
        ' same for the control table's 品名.
        SQL1 = "UPDATE 物料編碼庫 SET 原則說明 = N'" & PA2 & "' WHERE 群組碼 LIKE N'" & PA3 & "' AND 料號原則 LIKE N'" & PA4 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料資訊控制表_品名修改()
        ConnOpen_ERP()
        SQL1 = "UPDATE 物料資訊控制表 SET 品名 = N'" & PA2 & "' WHERE 群組碼 LIKE N'" & PA3 & "' AND 料號原則 LIKE N'" & PA4 & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_物料圖庫_圖片修改()
        ConnOpen_ERP()
        ' Replaces the picture of the image row whose serial is in 圖檔編號_tb with the file read
        ' through OPENROWSET, using the same server-side path rule as 圖檔入系統.
        SQL1 = "UPDATE 物料圖庫 SET 圖檔 = BULKCOLUMN FROM OPENROWSET (BULK '" & FTP物理位置 & AA(1) & "\" & 轉義文字(System.IO.Path.GetFileName(物料資料庫.檔案名稱_tb.Text)) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE 
                WHERE (圖片流水號 = '" & 轉義文字(物料資料庫.圖檔編號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_物料資訊控制表_資訊修改()
        ConnOpen_ERP()
        ' Two statements run in turn, each after its own ConnOpen_ERP. The first gives the control
        ' row of this group and 料號原則 its spec-library number and heading set. The second resets S1
        ' to S8 to 1 on every spec row with that 料號原則, in any group.
        SQL1 = "UPDATE 物料資訊控制表 SET 規格庫編號 = N'" & 轉義文字(物料資料庫.規格庫編號1_cb.Text) & "', 規格庫抬頭指定 = N'" & 轉義文字(物料資料庫.規格庫抬頭指定1_cb.Text) & "' 
                WHERE 群組碼 LIKE N'" & 轉義LIKE(物料資料庫.群組碼2_tb.Text) & "' AND 料號原則 LIKE N'" & 轉義LIKE(物料資料庫.物料原則2_tb.Text) & "'"
        CmdSet_For_dr()

        ConnOpen_ERP()
        SQL1 = "UPDATE 物料規格表 SET S1 = 1, S2 = 1, S3 = 1, S4 = 1, S5 = 1, S6 = 1, S7 = 1, S8 = 1 WHERE ( 料號原則 LIKE N'" & 物料資料庫.物料原則2_tb.Text & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_物料規格表_料號修改()
        ConnOpen_ERP()
        ' The 料號修改 methods for 物料規格表, 倉儲明細表, 請購單明細表, 採購單明細表 and 合約試算明細表 change part PA11 to PA10,
        ' one table each. A contract line whose part number was not changed then shows up in 比對4.
        SQL1 = "UPDATE 物料規格表 SET 料號 = N'" & PA10 & "' WHERE (料號  LIKE N'" & PA11 & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_倉儲明細表_料號修改()
        ConnOpen_ERP()
        SQL1 = "UPDATE 倉儲明細表 SET 料號 = N'" & PA10 & "' WHERE (料號  LIKE N'" & PA11 & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_請購單明細表_料號修改()
        ConnOpen_ERP()
        SQL1 = "UPDATE 請購單明細表 SET 料號 = N'" & PA10 & "' WHERE (料號  LIKE N'" & PA11 & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_採購單明細表_料號修改()
        ConnOpen_ERP()
        SQL1 = "UPDATE 採購單明細表 SET 料號 = N'" & PA10 & "' WHERE (料號  LIKE N'" & PA11 & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_合約試算明細表_料號修改()
        ConnOpen_ERP()
        SQL1 = "UPDATE 合約試算明細表 SET 料號 = N'" & PA10 & "' WHERE (料號  LIKE N'" & PA11 & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_物料規格表_後四碼()
        ConnOpen_ERP()
        ' Returns the last four characters of the highest 料號 under 料號原則 PA; for AB-0012 that is
        ' 0012. The ordering is textual, so AB-0012 outranks AB-0009 because both have the same
        ' width. No row comes back when the 料號原則 has no parts.
        SQL1 = "SELECT TOP (1) RIGHT(料號, 4) AS 後四碼 FROM 物料規格表 WHERE (料號原則 LIKE N'" & PA & "') ORDER BY 料號 DESC"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料規格表_料號查詢()
        ConnOpen_ERP()
        ' Searches for the number PA1 & "-" & PA2, the same form 新增 writes; with PA1 AB and PA2
        ' 0013 it looks for AB-0013.
        SQL1 = "SELECT 料號 FROM 物料規格表 WHERE (料號 LIKE N'" & PA1 & "-" & PA2 & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料規格表_新增()
        ConnOpen_ERP()
        ' Writes a new part: group PA3, 料號原則 PA4, number PA1-PA2, empty image number, A1 to A8
        ' from PA5 to PA12, both stock limits 0 and every S flag 1.
        SQL1 = "INSERT INTO 物料規格表 (群組碼, 料號原則, 料號, 圖檔編號, A1, A2, A3, A4, A5, A6, A7, A8, 最低庫存量, 最高庫存量, S1, S2, S3, S4, S5, S6, S7, S8) 
                VALUES (N'" & PA3 & "', N'" & PA4 & "', N'" & PA1 & "-" & PA2 & "', N'', N'" & PA5 & "', N'" & PA6 & "', N'" & PA7 & "', N'" & PA8 & "', N'" & PA9 & "', N'" & PA10 & "', 
                        N'" & PA11 & "', N'" & PA12 & "', N'0', N'0', N'1', N'1', N'1', N'1', N'1', N'1', N'1', N'1')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_物料規格表_刪除()
        ConnOpen_ERP()
        ' Deletes the part whose 料號 matches PA1.
        SQL1 = "DELETE FROM 物料規格表 WHERE (料號 LIKE N'" & PA1 & "')"
        CmdSet_For_dr()
    End Sub
#End Region

#Region "比對"
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    'SQL 比對
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Friend Sub SQL_比對1()
        ConnOpen_ERP()
        ' The inner WHERE on 物料圖庫.料號原則 drops rows with no image side, since NOT LIKE on NULL is
        ' not true. The unmatched inner rows are therefore images whose 料號原則 has no code-library
        ' entry. HX空白圖片 rows whose 選擇 matches no serial also come out, with every column empty.
        SQL1 = "SELECT          QQQ.圖片流水號, QQQ.圖片群組, QQQ.圖片料號, QQQ.編碼群組, QQQ.編碼料號
                FROM            HX空白圖片 FULL OUTER JOIN
                                (SELECT          物料圖庫.圖片流水號, 物料圖庫.群組碼 AS 圖片群組, 物料圖庫.料號原則 AS 圖片料號, 
                                                 物料編碼庫.群組碼 AS 編碼群組, 物料編碼庫.料號原則 AS 編碼料號
                                  FROM           物料編碼庫 FULL OUTER JOIN 物料圖庫 ON 物料編碼庫.料號原則 = 物料圖庫.料號原則
                                  WHERE           (物料圖庫.料號原則 NOT LIKE N'')) AS QQQ ON HX空白圖片.選擇 = QQQ.圖片流水號
                WHERE          (QQQ.圖片群組 IS NULL) OR (QQQ.編碼群組 IS NULL)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_比對2()
        ConnOpen_ERP()
        ' Compares code library and info-control rows by 料號原則 and lists rows missing on either
        ' side or with differing names. The <> test is not true when either name is NULL, so only
        ' the IS NULL tests catch one-sided rows.
        SQL1 = "SELECT          QQQ.編碼群組, QQQ.編碼料號, QQQ.編碼品名, QQQ.資訊群組, QQQ.資訊料號, QQQ.資訊品名
                FROM            HX空白圖片 FULL OUTER JOIN
                                (SELECT          物料編碼庫.群組碼 AS 編碼群組, 物料編碼庫.料號原則 AS 編碼料號, 
                                                 物料編碼庫.原則說明 AS 編碼品名, 物料資訊控制表.群組碼 AS 資訊群組, 
                                                 物料資訊控制表.料號原則 AS 資訊料號, 物料資訊控制表.品名 AS 資訊品名
                                  FROM           物料編碼庫 FULL OUTER JOIN 物料資訊控制表 ON 物料編碼庫.料號原則 = 物料資訊控制表.料號原則) AS QQQ ON 
                                HX空白圖片.選擇 = QQQ.編碼群組
                WHERE          (QQQ.資訊群組 IS NULL) OR (QQQ.編碼群組 IS NULL) OR (QQQ.編碼品名 <> QQQ.資訊品名)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_比對3()
        ConnOpen_ERP()
        ' Checks that group plus 料號原則 agree across code library, translations and spec table,
        ' joined on 料號原則 alone. + with a NULL gives NULL, so a condition can hold only when both
        ' tables have the row. Group AB with 001 and group AB0 with 01 both give AB001 and compare
        ' equal.
        SQL1 = "SELECT     物料編碼庫.群組碼, 物料編碼庫.料號原則, 物料編碼庫.原則說明, 
                           物料編碼庫轉語言.群組碼 AS 語轉群組碼, 物料編碼庫轉語言.料號原則 AS 語轉料號原則, 
                           物料編碼庫轉語言.語言, 物料編碼庫轉語言.品名, 物料規格表.群組碼 AS 規格群組碼, 
                           物料規格表.料號原則 AS 規格料號原則
                FROM       物料規格表 FULL OUTER JOIN
                           物料編碼庫轉語言 ON 物料規格表.料號原則 = 物料編碼庫轉語言.料號原則 FULL OUTER JOIN
                           物料編碼庫 ON 物料編碼庫轉語言.料號原則 = 物料編碼庫.料號原則
                GROUP BY   物料編碼庫.群組碼, 物料編碼庫.料號原則, 物料編碼庫.原則說明, 物料編碼庫轉語言.群組碼, 
                           物料編碼庫轉語言.料號原則, 物料編碼庫轉語言.語言, 物料編碼庫轉語言.品名, 物料規格表.群組碼, 
                           物料規格表.料號原則
                HAVING     (物料編碼庫.群組碼 + 物料編碼庫.料號原則 <> 物料編碼庫轉語言.群組碼 + 物料編碼庫轉語言.料號原則) OR
                           (物料編碼庫.群組碼 + 物料編碼庫.料號原則 <> 物料規格表.群組碼 + 物料規格表.料號原則) OR
                           (物料編碼庫轉語言.群組碼 + 物料編碼庫轉語言.料號原則 <> 物料規格表.群組碼 + 物料規格表.料號原則)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_比對4()
        ConnOpen_ERP()
        ' Lists contract trial lines whose 料號 has no row in the spec table.
        SQL1 = "SELECT  合約試算明細表.合約編號, 合約試算明細表.料號, 物料規格表.料號 AS 物料庫料號
                FROM    合約試算明細表 LEFT OUTER JOIN 物料規格表 ON 合約試算明細表.料號 = 物料規格表.料號
                WHERE  (物料規格表.料號 IS NULL)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_比對5()
        ConnOpen_ERP()
        ' Matches translations to the code library on group and 料號原則 together and lists rows with
        ' no partner. A matched entry whose 原則說明 is NULL is listed as well.
        SQL1 = "SELECT      物料編碼庫轉語言.群組碼 AS 語轉群組, 物料編碼庫轉語言.料號原則 AS 語轉編碼, 物料編碼庫轉語言.語言, 
                            物料編碼庫轉語言.品名, 物料編碼庫.原則說明, 物料編碼庫.料號原則, 物料編碼庫.群組碼
                FROM        物料編碼庫轉語言 FULL OUTER JOIN
                            物料編碼庫 ON 物料編碼庫轉語言.料號原則 = 物料編碼庫.料號原則 AND 
                            物料編碼庫轉語言.群組碼 = 物料編碼庫.群組碼
                WHERE      (物料編碼庫.原則說明 IS NULL) OR
                           (物料編碼庫轉語言.料號原則 IS NULL)"
        CmdSet_For_DGV()
    End Sub
#End Region

#Region "倉儲分區控制表"
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    'SQL 倉儲分區控制表
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

    Friend Sub SQL_倉儲分區控制表_清單()
        ConnOpen_ERP()
        ' Grid list of warehouse zones ordered by level and then number, with headings from 表頭;
        ' CXL keeps its own name.
        SQL1 = "SELECT 倉級 AS [" & 表頭(68) & "], 倉名編號 AS [" & 表頭(69) & "], 倉名 AS [" & 表頭(70) & "], CXL FROM 倉儲分區控制表 ORDER BY 倉級, 倉名編號"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_倉儲分區控制表_最後一筆()
        ConnOpen_ERP()
        ' Returns the highest 倉名編號; an empty table gives no row.
        SQL1 = "SELECT TOP(1) 倉名編號 FROM 倉儲分區控制表 ORDER BY 倉名編號 DESC"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_倉儲分區控制表_倉名查詢()
        ConnOpen_ERP()
        ' Checked is joined into the text as Visual Basic's True or False, so CXL is compared with
        ' N'True' or N'False'. New zones below write '0' instead.
        SQL1 = "SELECT 倉名編號 FROM 倉儲分區控制表 WHERE 倉名 LIKE N'" & 轉義文字(倉儲分區控制表.倉名_tb.Text) & "' AND CXL =  N'" & 倉儲分區控制表.CXL_ch.Checked & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_倉儲分區控制表_不重複查詢()
        ConnOpen_ERP()
        ' Returns a row when a zone with the same level, number, name and CXL state already
        ' exists.
        SQL1 = "SELECT 倉名編號 FROM 倉儲分區控制表 
                WHERE 倉級 LIKE N'" & 轉義文字(倉儲分區控制表.倉級_tb.Text) & "' AND 倉名編號 LIKE N'" & 轉義文字(倉儲分區控制表.倉名編號_tb.Text) & "' AND 
                      倉名 LIKE N'" & 轉義文字(倉儲分區控制表.倉名_tb.Text) & "' AND CXL =  N'" & 倉儲分區控制表.CXL_ch.Checked & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_倉儲分區控制表_新增()
        ConnOpen_ERP()
        ' Every new zone starts with CXL '0', whatever the check box shows.
        SQL1 = "INSERT INTO 倉儲分區控制表 (倉級, 倉名編號, 倉名, CXL) 
                VALUES (N'" & 轉義文字(倉儲分區控制表.倉級_tb.Text) & "',N'" & 轉義文字(倉儲分區控制表.倉名編號_tb.Text) & "',N'" & 轉義文字(倉儲分區控制表.倉名_tb.Text) & "', '0')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_倉儲分區控制表_修改()
        ConnOpen_ERP()
        ' Changes the name and CXL of the zone keyed by level and number; the level and number
        ' themselves stay the same.
        SQL1 = "UPDATE 倉儲分區控制表 SET 倉名 = N'" & 轉義文字(倉儲分區控制表.倉名_tb.Text) & "', CXL =  N'" & 倉儲分區控制表.CXL_ch.Checked & "'
                WHERE (倉級 LIKE N'" & 轉義文字(倉儲分區控制表.倉級_tb.Text) & "' AND 倉名編號 LIKE N'" & 轉義文字(倉儲分區控制表.倉名編號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_倉儲分區控制表_刪除()
        ConnOpen_ERP()
        ' Deletes only when level, number and name all match literally through 轉義LIKE.
        SQL1 = "DELETE FROM 倉儲分區控制表 
                WHERE 倉級 LIKE N'" & 轉義LIKE(倉儲分區控制表.倉級_tb.Text) & "' AND 倉名編號 LIKE N'" & 轉義LIKE(倉儲分區控制表.倉名編號_tb.Text) & "' AND 倉名 LIKE N'" & 轉義LIKE(倉儲分區控制表.倉名_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub
#End Region

End Module

USE [我的資料庫];

CREATE TABLE [dbo].[版本號管理] (
    [系統認證版本號] nvarchar(50) NULL
);

CREATE TABLE [dbo].[系統預設值] (
    [密碼重設天數] int NULL,
    [行政採購二級] int NULL,
    [建築採購二級] int NULL,
    [比例1] int NULL,
    [比例2] int NULL,
    [比例3] int NULL,
    [圖片伺服器上限] int NULL
);

CREATE TABLE [dbo].[系統閒置時間設定] (
    [timeExit] int NULL,
    [timeExit2] int NULL
);

CREATE TABLE [dbo].[FTP資料夾管理] (
    [指定] int NULL,
    [資料夾名稱] nvarchar(100) NULL,
    [指定頁面] nvarchar(100) NULL,
    [備註] nvarchar(255) NULL
);

CREATE TABLE [dbo].[使用者權限管理表] (
    [員工編號] nvarchar(50) NULL,
    [姓名] nvarchar(50) NULL,
    [帳號] nvarchar(50) NULL,
    [密碼] nvarchar(100) NULL,
    [密碼日期] nvarchar(20) NULL,
    [CC00] bit NULL,
    [CC01] bit NULL,
    [CC02] bit NULL,
    [CC03] bit NULL,
    [CC04] bit NULL,
    [CC05] bit NULL,
    [CC06] bit NULL,
    [CC07] bit NULL,
    [CC08] bit NULL,
    [CC09] bit NULL,
    [CC10] bit NULL,
    [CC11] bit NULL,
    [CC12] bit NULL,
    [CC13] bit NULL,
    [CC14] bit NULL,
    [CC15] bit NULL,
    [CC16] bit NULL,
    [CC17] bit NULL,
    [CC18] bit NULL,
    [CC19] bit NULL,
    [CC20] bit NULL,
    [CC21] bit NULL,
    [CC22] bit NULL,
    [CC23] bit NULL,
    [CC24] bit NULL,
    [CC25] bit NULL,
    [CC26] bit NULL,
    [CC27] bit NULL,
    [CC28] bit NULL,
    [CC29] bit NULL,
    [CC30] bit NULL,
    [CC31] bit NULL,
    [CC32] bit NULL,
    [DIN] int NULL,
    [ID卡號] nvarchar(50) NULL,
    [級別] nvarchar(10) NULL,
    [部門] nvarchar(50) NULL,
    [處別] nvarchar(50) NULL,
    [課別] nvarchar(50) NULL,
    [組別] nvarchar(50) NULL,
    [職稱] nvarchar(50) NULL
);

CREATE TABLE [dbo].[系統跨部門權限表] (
    [姓名] nvarchar(50) NULL,
    [帳號] nvarchar(50) NULL,
    [職稱] nvarchar(50) NULL,
    [授權] bit NULL,
    [時效] nvarchar(50) NULL
);

CREATE TABLE [dbo].[HX職稱清單] (
    [職稱] nvarchar(50) NULL,
    [部] nvarchar(50) NULL,
    [處] nvarchar(50) NULL,
    [課] nvarchar(50) NULL,
    [組] nvarchar(50) NULL
);

CREATE TABLE [dbo].[GCM主管簽名檔管理] (
    [圖片流水號] nvarchar(50) NULL,
    [簽名檔人名] nvarchar(50) NULL,
    [簽名檔圖片] image NULL
);

CREATE TABLE [dbo].[GCM請假類別] (
    [請假類別] nvarchar(50) NULL
);

CREATE TABLE [dbo].[人事資料表] (
    [員工編號] nvarchar(50) NULL,
    [姓名] nvarchar(50) NULL,
    [系統登入姓名] nvarchar(50) NULL,
    [入職日期] nvarchar(20) NULL,
    [離職日期] nvarchar(20) NULL
);

CREATE TABLE [dbo].[人事考勤明細表] (
    [員工編號] nvarchar(50) NULL,
    [日期] nvarchar(20) NULL,
    [上午上班] nvarchar(20) NULL,
    [下午下班] nvarchar(20) NULL,
    [請假類別] nvarchar(50) NULL
);

CREATE TABLE [dbo].[人事漏打卡補登紀錄] (
    [員工編號] nvarchar(50) NULL,
    [日期] nvarchar(20) NULL,
    [上午補登] bit NULL,
    [下午補登] bit NULL,
    [公出事由] nvarchar(500) NULL
);

CREATE TABLE [dbo].[年份清單] (
    [年份] nvarchar(10) NULL
);

CREATE TABLE [dbo].[供應商資料表] (
    [流水碼] nvarchar(50) NULL,
    [供應商] nvarchar(100) NULL,
    [供應商編碼] nvarchar(50) NULL,
    [公司名] nvarchar(255) NULL,
    [公司地址] nvarchar(255) NULL,
    [公司電話1] nvarchar(50) NULL,
    [公司電話2] nvarchar(50) NULL,
    [公司電話3] nvarchar(50) NULL,
    [公司傳真1] nvarchar(50) NULL,
    [公司傳真2] nvarchar(50) NULL,
    [公司傳真3] nvarchar(50) NULL,
    [聯繫人1] nvarchar(50) NULL,
    [聯繫人1職稱] nvarchar(50) NULL,
    [聯繫人1電話] nvarchar(50) NULL,
    [聯繫人1郵箱] nvarchar(100) NULL,
    [聯繫人2] nvarchar(50) NULL,
    [聯繫人2職稱] nvarchar(50) NULL,
    [聯繫人2電話] nvarchar(50) NULL,
    [聯繫人2郵箱] nvarchar(100) NULL,
    [聯繫人3] nvarchar(50) NULL,
    [聯繫人3職稱] nvarchar(50) NULL,
    [聯繫人3電話] nvarchar(50) NULL,
    [聯繫人3郵箱] nvarchar(100) NULL
);

CREATE TABLE [dbo].[機台成本紀錄表] (
    [流水碼] nvarchar(50) NULL,
    [品牌] nvarchar(100) NULL,
    [供應商] nvarchar(100) NULL,
    [科目] nvarchar(100) NULL,
    [類型] nvarchar(100) NULL,
    [品名] nvarchar(255) NULL,
    [型號及備註] nvarchar(500) NULL,
    [供應商成本] nvarchar(50) NULL,
    [進貨單價] money NULL,
    [幣別] nvarchar(20) NULL
);

CREATE TABLE [dbo].[機構件成本紀錄表] (
    [流水碼] nvarchar(50) NULL,
    [品牌] nvarchar(100) NULL,
    [供應商] nvarchar(100) NULL,
    [科目] nvarchar(100) NULL,
    [類型] nvarchar(100) NULL,
    [品名] nvarchar(255) NULL,
    [型號及備註] nvarchar(500) NULL,
    [供應商成本] nvarchar(50) NULL,
    [進貨單價] money NULL,
    [幣別] nvarchar(20) NULL
);

CREATE TABLE [dbo].[機構組件成本紀錄表] (
    [流水碼] nvarchar(50) NULL,
    [品牌] nvarchar(100) NULL,
    [供應商] nvarchar(100) NULL,
    [科目] nvarchar(100) NULL,
    [類型] nvarchar(100) NULL,
    [品名] nvarchar(255) NULL,
    [型號及備註] nvarchar(500) NULL,
    [供應商成本] nvarchar(50) NULL,
    [進貨單價] money NULL,
    [幣別] nvarchar(20) NULL
);

CREATE TABLE [dbo].[零件成本紀錄表] (
    [流水碼] nvarchar(50) NULL,
    [品牌] nvarchar(100) NULL,
    [供應商] nvarchar(100) NULL,
    [科目] nvarchar(100) NULL,
    [類型] nvarchar(100) NULL,
    [品名] nvarchar(255) NULL,
    [型號及備註] nvarchar(500) NULL,
    [供應商成本] nvarchar(50) NULL,
    [進貨單價] money NULL,
    [幣別] nvarchar(20) NULL,
    [安全庫存] float NULL
);

CREATE TABLE [dbo].[零組件成本紀錄表] (
    [流水碼] nvarchar(50) NULL,
    [品牌] nvarchar(100) NULL,
    [供應商] nvarchar(100) NULL,
    [科目] nvarchar(100) NULL,
    [類型] nvarchar(100) NULL,
    [品名] nvarchar(255) NULL,
    [型號及備註] nvarchar(500) NULL,
    [供應商成本] nvarchar(50) NULL,
    [進貨單價] money NULL,
    [幣別] nvarchar(20) NULL
);

CREATE TABLE [dbo].[機構成本科目類型表] (
    [科目] nvarchar(100) NULL,
    [類型] nvarchar(100) NULL
);

CREATE TABLE [dbo].[品牌資料] (
    [品牌] nvarchar(100) NULL
);

CREATE TABLE [dbo].[機台零件BOM表] (
    [機構碼] nvarchar(50) NULL,
    [零件流水碼] nvarchar(50) NULL,
    [數量] float NULL
);

CREATE TABLE [dbo].[機構件零件BOM表] (
    [機構碼] nvarchar(50) NULL,
    [零件流水碼] nvarchar(50) NULL,
    [數量] float NULL
);

CREATE TABLE [dbo].[機構組件零件BOM表] (
    [機構碼] nvarchar(50) NULL,
    [零件流水碼] nvarchar(50) NULL,
    [數量] float NULL
);

CREATE TABLE [dbo].[零組件零件BOM表] (
    [機構碼] nvarchar(50) NULL,
    [零件流水碼] nvarchar(50) NULL,
    [數量] float NULL
);

CREATE TABLE [dbo].[零件進銷存報表] (
    [零件編號] nvarchar(50) NULL,
    [進貨日期] nvarchar(20) NULL,
    [進貨數量] float NULL,
    [出貨數量] float NULL,
    [匯率] float NULL,
    [進貨確認] bit NULL
);

CREATE TABLE [dbo].[流水帳] (
    [流水號] nvarchar(50) NULL,
    [銀行] nvarchar(100) NULL,
    [日期] nvarchar(20) NULL,
    [類別] nvarchar(100) NULL,
    [明細] nvarchar(500) NULL,
    [收入] money NULL,
    [支出] money NULL
);

CREATE TABLE [dbo].[會計科目] (
    [編號] nvarchar(50) NULL,
    [層級] int NULL,
    [第一階] nvarchar(100) NULL,
    [第二階] nvarchar(100) NULL,
    [會計科目] nvarchar(100) NULL,
    [顯示] bit NULL,
    [顯示_ISC] bit NULL
);

CREATE TABLE [dbo].[財務控制表] (
    [支付單號] nvarchar(50) NULL,
    [申請人] nvarchar(50) NULL,
    [申請日期] nvarchar(50) NULL,
    [審核人] nvarchar(50) NULL,
    [審核日期] nvarchar(50) NULL,
    [核准圖檔] nvarchar(50) NULL,
    [簽名編碼] nvarchar(50) NULL
);

CREATE TABLE [dbo].[財務控制表_LANTAVIA] (
    [支付單號] nvarchar(50) NULL,
    [申請人] nvarchar(50) NULL,
    [申請日期] nvarchar(50) NULL,
    [審核人] nvarchar(50) NULL,
    [審核日期] nvarchar(50) NULL,
    [核准圖檔] nvarchar(50) NULL,
    [簽名編碼] nvarchar(50) NULL
);

CREATE TABLE [dbo].[財務流水帳] (
    [流水號] nvarchar(50) NULL,
    [支付單號] nvarchar(50) NULL,
    [項次] int NULL,
    [類別] nvarchar(50) NULL,
    [明細] nvarchar(500) NULL,
    [人員] nvarchar(50) NULL,
    [銀行] nvarchar(50) NULL,
    [備註] nvarchar(500) NULL,
    [匯率] float NULL,
    [含稅] bit NULL,
    [零用金] money NULL,
    [支票數] money NULL,
    [收入] money NULL,
    [支出] money NULL
);

CREATE TABLE [dbo].[財務流水帳_LANTAVIA] (
    [流水號] nvarchar(50) NULL,
    [支付單號] nvarchar(50) NULL,
    [項次] int NULL,
    [類別] nvarchar(50) NULL,
    [明細] nvarchar(500) NULL,
    [人員] nvarchar(50) NULL,
    [銀行] nvarchar(50) NULL,
    [備註] nvarchar(500) NULL,
    [匯率] float NULL,
    [含稅] bit NULL,
    [零用金] money NULL,
    [支票數] money NULL,
    [收入] money NULL,
    [支出] money NULL
);

CREATE TABLE [dbo].[財務彙總紀錄] (
    [日期] nvarchar(20) NULL,
    [主項] nvarchar(100) NULL,
    [子項] nvarchar(100) NULL,
    [子細項] nvarchar(100) NULL,
    [金額] money NULL
);

CREATE TABLE [dbo].[財務彙總紀錄_LANTAVIA] (
    [日期] nvarchar(20) NULL,
    [主項] nvarchar(100) NULL,
    [子項] nvarchar(100) NULL,
    [子細項] nvarchar(100) NULL,
    [金額] money NULL
);

CREATE TABLE [dbo].[匯率表] (
    [對應] nvarchar(50) NULL,
    [匯率] float NULL
);

CREATE TABLE [dbo].[歷史匯率表] (
    [年] nvarchar(10) NULL,
    [月] nvarchar(10) NULL,
    [中心匯率] float NULL,
    [印尼匯率] float NULL,
    [美金匯率] float NULL,
    [買進匯率] float NULL,
    [賣出匯率] float NULL
);

CREATE TABLE [dbo].[日月衝破] (
    [地支對衝] nvarchar(10) NULL,
    [日衝] nvarchar(20) NULL,
    [月破] nvarchar(20) NULL
);

CREATE TABLE [dbo].[地支五行] (
    [地支] nvarchar(10) NULL,
    [五行] nvarchar(10) NULL,
    [相] nvarchar(10) NULL,
    [氣] nvarchar(10) NULL,
    [休] nvarchar(10) NULL,
    [囚] nvarchar(10) NULL
);

CREATE TABLE [dbo].[八卦六親] (
    [卦數] nvarchar(20) NULL,
    [卦名] nvarchar(50) NULL,
    [五行] nvarchar(10) NULL,
    [初爻] nvarchar(20) NULL,
    [初爻伏一] nvarchar(20) NULL,
    [初爻伏二] nvarchar(20) NULL,
    [初爻伏三] nvarchar(20) NULL,
    [初爻卦身] nvarchar(20) NULL,
    [二爻] nvarchar(20) NULL,
    [二爻伏一] nvarchar(20) NULL,
    [二爻伏二] nvarchar(20) NULL,
    [二爻伏三] nvarchar(20) NULL,
    [二爻卦身] nvarchar(20) NULL,
    [三爻] nvarchar(20) NULL,
    [三爻伏一] nvarchar(20) NULL,
    [三爻伏二] nvarchar(20) NULL,
    [三爻伏三] nvarchar(20) NULL,
    [三爻卦身] nvarchar(20) NULL,
    [四爻] nvarchar(20) NULL,
    [四爻伏一] nvarchar(20) NULL,
    [四爻伏二] nvarchar(20) NULL,
    [四爻伏三] nvarchar(20) NULL,
    [四爻卦身] nvarchar(20) NULL,
    [五爻] nvarchar(20) NULL,
    [五爻伏一] nvarchar(20) NULL,
    [五爻伏二] nvarchar(20) NULL,
    [五爻伏三] nvarchar(20) NULL,
    [五爻卦身] nvarchar(20) NULL,
    [上爻] nvarchar(20) NULL,
    [上爻伏一] nvarchar(20) NULL,
    [上爻伏二] nvarchar(20) NULL,
    [上爻伏三] nvarchar(20) NULL,
    [上爻卦身] nvarchar(20) NULL,
    [世應初爻] nvarchar(10) NULL,
    [世應二爻] nvarchar(10) NULL,
    [世應三爻] nvarchar(10) NULL,
    [世應四爻] nvarchar(10) NULL,
    [世應五爻] nvarchar(10) NULL,
    [世應上爻] nvarchar(10) NULL
);

USE [TORRIDOR_AM_SYS];

CREATE TABLE [dbo].[ras_Users] (
    [UID] int NULL,
    [DIN] int NULL,
    [UserName] nvarchar(50) NULL,
    [Sex] nvarchar(10) NULL,
    [PIN] nvarchar(50) NULL,
    [Password] nvarchar(50) NULL,
    [PasswordQuestion] nvarchar(255) NULL,
    [PasswordAnswer] nvarchar(255) NULL,
    [IsApproved] bit NULL,
    [IsLockedOut] bit NULL,
    [CreateDate] datetime NULL,
    [LastLoginDate] datetime NULL,
    [DeptId] int NULL,
    [AttId] int NULL,
    [RuleId] int NULL,
    [WeekendId] int NULL,
    [Comment] nvarchar(255) NULL,
    [LastUpdatedUID] int NULL,
    [LastUpdatedDate] datetime NULL
);

CREATE TABLE [dbo].[ras_Enroll] (
    [DIN] int NULL,
    [BackupNumber] int NULL,
    [Password] nvarchar(50) NULL
);

CREATE TABLE [dbo].[ras_AttRecord] (
    [ID] int IDENTITY(1,1),
    [DN] int NULL,
    [DIN] int NULL,
    [Clock] datetime NULL,
    [VerifyMode] int NULL,
    [Action] int NULL,
    [AttTypeId] nvarchar(20) NULL,
    [CollectDate] datetime NULL,
    [JobCode] int NULL,
    [Antipassback] int NULL,
    [LastUpdatedUID] int NULL,
    [LastUpdatedDate] datetime NULL,
    [Remark] nvarchar(255) NULL
);

CREATE TABLE [dbo].[萬年曆] (
    [日期] nvarchar(20) NULL,
    [星期] nvarchar(10) NULL,
    [下診] nvarchar(20) NULL,
    [班表簽認] nvarchar(10) NULL,
    [值日生1] nvarchar(50) NULL,
    [值日生2] nvarchar(50) NULL,
    [西元] nvarchar(20) NULL,
    [年] nvarchar(10) NULL,
    [月] nvarchar(10) NULL,
    [旬] nvarchar(10) NULL,
    [日] nvarchar(10) NULL,
    [旬空1] nvarchar(10) NULL,
    [旬空2] nvarchar(10) NULL
);

CREATE TABLE [dbo].[人事請假單] (
    [員工編號] nvarchar(50) NULL,
    [日期] nvarchar(20) NULL,
    [請假類別] nvarchar(50) NULL,
    [事由] nvarchar(500) NULL,
    [是否生效] nvarchar(20) NULL,
    [核准人] nvarchar(50) NULL,
    [核准日期] nvarchar(20) NULL
);

CREATE TABLE [dbo].[加班申請單] (
    [員工編號] nvarchar(50) NULL,
    [日期] nvarchar(20) NULL,
    [加班狀態] nvarchar(50) NULL,
    [事由紀錄] nvarchar(500) NULL,
    [是否生效] nvarchar(20) NULL,
    [核准人1] nvarchar(50) NULL,
    [核准日期1] nvarchar(20) NULL,
    [核准人2] nvarchar(50) NULL,
    [核准日期2] nvarchar(20) NULL
);

CREATE TABLE [dbo].[排班資料表] (
    [日期] nvarchar(20) NULL,
    [項次] nvarchar(10) NULL,
    [姓名] nvarchar(50) NULL,
    [班別] nvarchar(50) NULL,
    [上班時段] nvarchar(50) NULL,
    [時數] float NULL,
    [半天] bit NULL,
    [休息] float NULL,
    [一段] nvarchar(50) NULL,
    [二段] nvarchar(50) NULL,
    [排時] float NULL,
    [顏色1] nvarchar(50) NULL,
    [顏色2] nvarchar(50) NULL
);

CREATE TABLE [dbo].[時段設定] (
    [ID] int NULL,
    [時段] nvarchar(50) NULL,
    [時段1] nvarchar(20) NULL,
    [時段2] nvarchar(20) NULL,
    [時段3] nvarchar(20) NULL,
    [時段4] nvarchar(20) NULL,
    [時段5] nvarchar(20) NULL,
    [時段6] nvarchar(20) NULL,
    [時段7] nvarchar(20) NULL,
    [時段8] nvarchar(20) NULL,
    [上午上班] nvarchar(20) NULL,
    [下午上班] nvarchar(20) NULL,
    [加班上班] nvarchar(20) NULL,
    [一段休息] nvarchar(20) NULL,
    [二段休息] nvarchar(20) NULL
);

CREATE TABLE [dbo].[工作職務] (
    [職務] nvarchar(50) NULL
);

CREATE TABLE [dbo].[門診資料] (
    [星期] nvarchar(10) NULL,
    [診別] nvarchar(20) NULL,
    [早] nvarchar(50) NULL,
    [中] nvarchar(50) NULL,
    [晚] nvarchar(50) NULL
);

USE [TORRIDOR-ERP-SYS];

CREATE TABLE [dbo].[系統介面語言] (
    [編碼] nvarchar(20) NULL,
    [控件] nvarchar(100) NULL,
    [語言] nvarchar(20) NULL,
    [內容] nvarchar(500) NULL
);

CREATE TABLE [dbo].[工程文件資料庫管理] (
    [工程文件資料庫] nvarchar(100) NULL,
    [是否可用] bit NULL
);

CREATE TABLE [dbo].[工程圖片資料庫管理] (
    [工程圖片資料庫] nvarchar(100) NULL,
    [是否可用] bit NULL
);

CREATE TABLE [dbo].[授權碼資料表] (
    [授權碼] nvarchar(50) NULL,
    [授權人] nvarchar(50) NULL,
    [授權功能] nvarchar(50) NULL,
    [已使用] bit NULL,
    [驗證碼] nvarchar(50) NULL
);

CREATE TABLE [dbo].[HX選擇按鈕] (
    [對應] nvarchar(50) NULL,
    [選擇] bit NULL
);

CREATE TABLE [dbo].[HX空白圖片] (
    [選擇] nvarchar(50) NULL,
    [圖片] image NULL
);

CREATE TABLE [dbo].[HX部門清單] (
    [部門] nvarchar(50) NULL
);

CREATE TABLE [dbo].[物料群組] (
    [群組碼] nvarchar(50) NULL
);

CREATE TABLE [dbo].[物料群組轉語言] (
    [群組碼] nvarchar(50) NULL,
    [語言] nvarchar(20) NULL,
    [群組] nvarchar(100) NULL
);

CREATE TABLE [dbo].[物料編碼庫] (
    [群組碼] nvarchar(50) NULL,
    [料號原則] nvarchar(50) NULL,
    [原則說明] nvarchar(255) NULL,
    [單位] nvarchar(20) NULL
);

CREATE TABLE [dbo].[物料編碼庫轉語言] (
    [群組碼] nvarchar(50) NULL,
    [料號原則] nvarchar(50) NULL,
    [語言] nvarchar(20) NULL,
    [品名] nvarchar(255) NULL
);

CREATE TABLE [dbo].[物料資訊控制表] (
    [群組碼] nvarchar(50) NULL,
    [料號原則] nvarchar(50) NULL,
    [品名] nvarchar(255) NULL,
    [規格庫編號] nvarchar(50) NULL,
    [規格庫抬頭指定] nvarchar(50) NULL
);

CREATE TABLE [dbo].[物料規格表] (
    [群組碼] nvarchar(50) NULL,
    [料號原則] nvarchar(50) NULL,
    [料號] nvarchar(50) NULL,
    [圖檔編號] nvarchar(50) NULL,
    [A1] nvarchar(255) NULL,
    [A2] nvarchar(255) NULL,
    [A3] nvarchar(255) NULL,
    [A4] nvarchar(255) NULL,
    [A5] nvarchar(255) NULL,
    [A6] nvarchar(255) NULL,
    [A7] nvarchar(255) NULL,
    [A8] nvarchar(255) NULL,
    [最低庫存量] float NULL,
    [最高庫存量] float NULL,
    [S1] bit NULL,
    [S2] bit NULL,
    [S3] bit NULL,
    [S4] bit NULL,
    [S5] bit NULL,
    [S6] bit NULL,
    [S7] bit NULL,
    [S8] bit NULL
);

CREATE TABLE [dbo].[物料圖庫] (
    [圖片流水號] nvarchar(50) NULL,
    [群組碼] nvarchar(50) NULL,
    [料號原則] nvarchar(50) NULL,
    [圖檔] image NULL
);

CREATE TABLE [dbo].[規格庫抬頭] (
    [規格庫抬頭指定] nvarchar(50) NULL,
    [語言] nvarchar(20) NULL,
    [A1] nvarchar(100) NULL,
    [A2] nvarchar(100) NULL,
    [A3] nvarchar(100) NULL,
    [A4] nvarchar(100) NULL,
    [A5] nvarchar(100) NULL,
    [A6] nvarchar(100) NULL,
    [A7] nvarchar(100) NULL,
    [A8] nvarchar(100) NULL
);

CREATE TABLE [dbo].[供應商類別] (
    [編碼] nvarchar(50) NULL,
    [語言] nvarchar(20) NULL,
    [類別] nvarchar(100) NULL
);

CREATE TABLE [dbo].[供應商產品清單] (
    [流水碼] nvarchar(50) NULL,
    [料號] nvarchar(50) NULL,
    [單價] money NULL,
    [日期] nvarchar(20) NULL,
    [備註] nvarchar(500) NULL
);

CREATE TABLE [dbo].[請購單控制表] (
    [請購單號] nvarchar(50) NULL,
    [申請人] nvarchar(50) NULL,
    [申請日期] nvarchar(50) NULL,
    [核准人] nvarchar(50) NULL,
    [核准日期] nvarchar(50) NULL,
    [需求日期] nvarchar(20) NULL,
    [合約號] nvarchar(50) NULL,
    [備註] nvarchar(500) NULL,
    [乙方] nvarchar(100) NULL,
    [甲方] nvarchar(100) NULL,
    [立約日] nvarchar(20) NULL,
    [序號] nvarchar(50) NULL,
    [採購單號] nvarchar(50) NULL,
    [已採購] bit NULL,
    [已收貨] bit NULL
);

CREATE TABLE [dbo].[請購單明細表] (
    [請購單號] nvarchar(50) NULL,
    [項次] int NULL,
    [品名] nvarchar(255) NULL,
    [規格] nvarchar(500) NULL,
    [備註] nvarchar(500) NULL,
    [數量] float NULL,
    [單位] nvarchar(20) NULL,
    [用途] nvarchar(50) NULL,
    [群組碼] nvarchar(50) NULL,
    [群組原則] nvarchar(50) NULL,
    [料號] nvarchar(50) NULL,
    [已採購] bit NULL
);

CREATE TABLE [dbo].[採購單控制表] (
    [採購單號] nvarchar(50) NULL,
    [請購單號] nvarchar(50) NULL,
    [供應商編號] nvarchar(50) NULL,
    [需求日期] nvarchar(20) NULL,
    [使用地點] nvarchar(100) NULL,
    [核對員] nvarchar(50) NULL,
    [核對日期] nvarchar(50) NULL,
    [詢價員] nvarchar(50) NULL,
    [尋價日期] nvarchar(50) NULL,
    [採購員] nvarchar(50) NULL,
    [採購日期] nvarchar(50) NULL,
    [核准] nvarchar(50) NULL,
    [核准日期] nvarchar(50) NULL,
    [簽名檔編號] nvarchar(50) NULL,
    [驗證碼] nvarchar(50) NULL,
    [一級核准] nvarchar(50) NULL,
    [一級核准核准日期] nvarchar(50) NULL,
    [一級核准簽名檔編號] nvarchar(50) NULL,
    [DISC] float NULL,
    [稅] bit NULL,
    [PPN] float NULL,
    [備用金] bit NULL,
    [公帳] bit NULL,
    [現金] bit NULL,
    [已出納] bit NULL,
    [已會計] bit NULL
);

CREATE TABLE [dbo].[採購單明細表] (
    [採購單號] nvarchar(50) NULL,
    [請購單號] nvarchar(50) NULL,
    [項次] int NULL,
    [合約號] nvarchar(50) NULL,
    [品名] nvarchar(255) NULL,
    [規格] nvarchar(500) NULL,
    [備註] nvarchar(500) NULL,
    [數量] float NULL,
    [單位] nvarchar(20) NULL,
    [單價] money NULL,
    [群組碼] nvarchar(50) NULL,
    [料號原則] nvarchar(50) NULL,
    [料號] nvarchar(50) NULL,
    [申請人] nvarchar(50) NULL,
    [已收貨] bit NULL,
    [已入庫] bit NULL,
    [已申請入庫] bit NULL
);

CREATE TABLE [dbo].[樣品請購單控制表] (
    [請購單號] nvarchar(50) NULL,
    [申請人] nvarchar(50) NULL,
    [申請日期] nvarchar(50) NULL,
    [核准人] nvarchar(50) NULL,
    [核准日期] nvarchar(50) NULL
);

CREATE TABLE [dbo].[樣品請購單明細表] (
    [請購單號] nvarchar(50) NULL,
    [項次] int NULL,
    [品名] nvarchar(255) NULL,
    [規格] nvarchar(500) NULL,
    [備註] nvarchar(500) NULL,
    [數量] float NULL,
    [單位] nvarchar(20) NULL,
    [用途] nvarchar(50) NULL
);

CREATE TABLE [dbo].[樣品採購單控制表] (
    [行政物料請購單號] nvarchar(50) NULL,
    [供應商編號] nvarchar(50) NULL,
    [需求日期] nvarchar(20) NULL,
    [使用地點] nvarchar(100) NULL,
    [核對日期] nvarchar(50) NULL,
    [核准] nvarchar(50) NULL,
    [驗證碼] nvarchar(50) NULL,
    [DISC] float NULL,
    [稅] bit NULL,
    [PPN] float NULL
);

CREATE TABLE [dbo].[樣品採購單明細表] (
    [行政物料請購單號] nvarchar(50) NULL,
    [項次] int NULL,
    [品名] nvarchar(255) NULL,
    [規格] nvarchar(500) NULL,
    [備註] nvarchar(500) NULL,
    [數量] float NULL,
    [單位] nvarchar(20) NULL,
    [單價] money NULL,
    [申請人] nvarchar(50) NULL
);

CREATE TABLE [dbo].[倉儲分區控制表] (
    [倉名編號] nvarchar(50) NULL,
    [倉名] nvarchar(100) NULL,
    [倉級] nvarchar(10) NULL,
    [CXL] bit NULL
);

CREATE TABLE [dbo].[倉儲明細表] (
    [資料流水號] nvarchar(50) NULL,
    [執行單號] nvarchar(50) NULL,
    [採購單號] nvarchar(50) NULL,
    [料號] nvarchar(50) NULL,
    [倉名編號] nvarchar(50) NULL,
    [倉級] nvarchar(10) NULL,
    [入庫] float NULL,
    [出庫] float NULL,
    [備註] nvarchar(500) NULL,
    [使用位置] nvarchar(100) NULL,
    [倉庫作業] nvarchar(50) NULL,
    [狀態] nvarchar(50) NULL,
    [申請人] nvarchar(50) NULL,
    [申請日期] nvarchar(50) NULL,
    [審核人] nvarchar(50) NULL,
    [審核日期] nvarchar(50) NULL,
    [作業日期] nvarchar(50) NULL
);

CREATE TABLE [dbo].[倉儲明細執行單號] (
    [執行單號] nvarchar(50) NULL
);

CREATE TABLE [dbo].[合約控制表] (
    [合約編號] nvarchar(50) NULL,
    [約號甲方] nvarchar(100) NULL,
    [合約期數] nvarchar(20) NULL,
    [客戶名稱] nvarchar(255) NULL,
    [客戶地址] nvarchar(255) NULL,
    [工程名稱_中] nvarchar(255) NULL,
    [工程名稱_英] nvarchar(255) NULL,
    [工程地點] nvarchar(255) NULL,
    [負責人A] nvarchar(50) NULL,
    [剩餘款] money NULL,
    [合約停止] bit NULL,
    [報價放行] bit NULL,
    [驗收結果] bit NULL,
    [報價簽回] bit NULL,
    [合約簽回] bit NULL,
    [請款簽回] bit NULL,
    [執行驗收] bit NULL,
    [驗收簽回] bit NULL,
    [開始保固] bit NULL,
    [保固簽回] bit NULL,
    [其他文件] bit NULL,
    [簽回檔圖庫] nvarchar(100) NULL,
    [約號排序] nvarchar(20) NULL,
    [約號尾序] nvarchar(20) NULL,
    [選擇公司] nvarchar(100) NULL,
    [報價說明] nvarchar(4000) NULL,
    [負責人B] nvarchar(50) NULL,
    [我司地址] nvarchar(255) NULL,
    [工程總價] money NULL,
    [第一期比例] decimal(18,4) NULL,
    [第二期比例] decimal(18,4) NULL,
    [第三期比例] decimal(18,4) NULL,
    [第四期比例] decimal(18,4) NULL,
    [第五期比例] decimal(18,4) NULL,
    [工期] int NULL,
    [逾期_中] nvarchar(100) NULL,
    [最高扣罰_中] nvarchar(100) NULL,
    [逾期_英] nvarchar(100) NULL,
    [最高扣罰_英] nvarchar(100) NULL,
    [減價] nvarchar(100) NULL,
    [工程廠區] nvarchar(255) NULL,
    [頁數] nvarchar(20) NULL,
    [立約日期] nvarchar(20) NULL,
    [合約種類] nvarchar(100) NULL,
    [幣別] nvarchar(20) NULL,
    [匯率] float NULL,
    [折讓比例] float NULL,
    [歸零位數] int NULL,
    [稅前歸零] bit NULL,
    [稅後歸零] bit NULL,
    [追加減] money NULL,
    [結算金額] money NULL,
    [已請款] money NULL,
    [預付款] money NULL,
    [到貨款] money NULL,
    [施工款] money NULL,
    [驗收款] money NULL,
    [保留款] money NULL,
    [驗收開始日期] nvarchar(20) NULL,
    [驗收完成日期] nvarchar(20) NULL,
    [驗收備註] nvarchar(1000) NULL,
    [工地驗收備註] nvarchar(1000) NULL,
    [保固期限] int NULL,
    [保固地址] nvarchar(255) NULL,
    [結案備註] nvarchar(1000) NULL,
    [工程主管] nvarchar(50) NULL,
    [預估工資成本] money NULL,
    [預估工資報價] money NULL,
    [工資利潤比] float NULL,
    [預估材料成本] money NULL,
    [預估材料報價] money NULL,
    [材料利潤比] float NULL,
    [總成本] money NULL,
    [總報價] money NULL,
    [利潤比1] float NULL,
    [利潤比2] float NULL,
    [預估利潤] money NULL
);

CREATE TABLE [dbo].[合約試算明細表] (
    [合約編號] nvarchar(50) NULL,
    [料號] nvarchar(50) NULL,
    [表號] nvarchar(10) NULL,
    [註記] nvarchar(255) NULL,
    [A01] float NULL,
    [A02] float NULL,
    [A03] float NULL,
    [A04] float NULL,
    [A05] float NULL,
    [A06] float NULL,
    [A07] float NULL,
    [A08] float NULL,
    [A09] float NULL,
    [A10] float NULL,
    [A11] float NULL,
    [A12] float NULL,
    [A13] float NULL,
    [A14] float NULL,
    [A15] float NULL,
    [A16] float NULL,
    [A17] float NULL,
    [A18] float NULL,
    [A19] float NULL,
    [A20] float NULL,
    [A21] float NULL,
    [A22] float NULL,
    [A23] float NULL,
    [A24] float NULL,
    [A25] float NULL,
    [A26] float NULL,
    [A27] float NULL,
    [A28] float NULL,
    [A29] float NULL,
    [A30] float NULL,
    [A31] float NULL,
    [A32] float NULL,
    [A33] float NULL,
    [A34] float NULL,
    [A35] float NULL,
    [A36] float NULL,
    [A37] float NULL,
    [A38] float NULL,
    [A39] float NULL,
    [A40] float NULL,
    [不輸出] bit NULL,
    [合計] float NULL,
    [係數] bit NULL
);

CREATE TABLE [dbo].[合約文檔] (
    [合約號] nvarchar(50) NULL,
    [文件號] nvarchar(50) NULL,
    [版次] nvarchar(10) NULL,
    [文檔] image NULL
);

CREATE TABLE [dbo].[工程責任表] (
    [流水號] nvarchar(50) NULL,
    [合約編號] nvarchar(50) NULL,
    [項目負責] nvarchar(50) NULL,
    [人員帳號] nvarchar(50) NULL,
    [人員職稱] nvarchar(50) NULL,
    [工程名稱_中] nvarchar(255) NULL,
    [工程名稱_英] nvarchar(255) NULL,
    [開始日期] nvarchar(20) NULL,
    [結束日期] nvarchar(20) NULL,
    [間距] nvarchar(10) NULL
);

CREATE TABLE [dbo].[工程進度表] (
    [流水號] nvarchar(50) NULL,
    [合約編號] nvarchar(50) NULL,
    [排序] nvarchar(10) NULL,
    [項次] nvarchar(20) NULL,
    [項目] nvarchar(255) NULL,
    [預計開始] nvarchar(20) NULL,
    [預計天數] nvarchar(10) NULL,
    [預計結束] nvarchar(20) NULL,
    [乙方] nvarchar(100) NULL,
    [甲方] nvarchar(100) NULL,
    [立約號] nvarchar(50) NULL,
    [序號] nvarchar(50) NULL,
    [紅] bit NULL,
    [黃] bit NULL,
    [綠] bit NULL,
    [藍] bit NULL,
    [紫] bit NULL,
    [專案結束] bit NULL
);

CREATE TABLE [dbo].[工程日報項目表] (
    [流水號] nvarchar(50) NULL,
    [工地主管] nvarchar(50) NULL,
    [開始日期] nvarchar(20) NULL,
    [結束日期] nvarchar(20) NULL,
    [工地] nvarchar(100) NULL,
    [排序] nvarchar(10) NULL,
    [項次] nvarchar(20) NULL,
    [項目] nvarchar(255) NULL
);

CREATE TABLE [dbo].[工程日報圖庫] (
    [文件號] nvarchar(50) NULL,
    [工作內容] nvarchar(255) NULL,
    [圖片號] nvarchar(50) NULL,
    [圖片] image NULL
);

CREATE TABLE [dbo].[合約報價總表] ([流水號] nvarchar(50) NULL, [合約編號] nvarchar(50) NULL, [排序] nvarchar(20) NULL, [項次] nvarchar(20) NULL, [項目] nvarchar(1000) NULL, [單位] nvarchar(50) NULL, [數量] float NULL, [單價] float NULL, [合價] float NULL, [備註] nvarchar(500) NULL, [明細連動] nvarchar(50) NULL);

CREATE TABLE [dbo].[合約報價明細表] ([流水號] nvarchar(50) NULL, [合約編號] nvarchar(50) NULL, [排序] nvarchar(20) NULL, [項次] nvarchar(20) NULL, [項目] nvarchar(1000) NULL, [單位] nvarchar(50) NULL, [數量] float NULL, [單價] float NULL, [合價] float NULL, [備註] nvarchar(500) NULL, [實際數量] float NULL, [工資成本單價] float NULL, [工資報價單價] float NULL, [材料成本單價] float NULL, [材料報價單價] float NULL, [料號] nvarchar(50) NULL, [不計] bit NULL, [材料係數] nvarchar(100) NULL, [預設] bit NULL, [D1] bit NULL, [D2] bit NULL, [D3] bit NULL, [D4] bit NULL, [D5] bit NULL, [D6] bit NULL, [D7] bit NULL, [D8] bit NULL, [S] bit NULL);

CREATE TABLE [dbo].[合約報價係數] ([流水號] nvarchar(50) NULL, [合約編號] nvarchar(50) NULL, [項目] nvarchar(100) NULL, [係數] float NULL, [單位] nvarchar(50) NULL);

CREATE TABLE [dbo].[合約試算分表] ([合約編號] nvarchar(50) NULL, [表號] nvarchar(10) NULL, [試算表] nvarchar(100) NULL, [係數] float NULL);

CREATE TABLE [dbo].[合約試算控制表] ([合約編號] nvarchar(50) NULL, [表號] nvarchar(10) NULL, [表頭] nvarchar(10) NULL, [樓層/迴路] nvarchar(100) NULL);

CREATE TABLE [dbo].[合約明細] ([合約編號] nvarchar(50) NULL, [期數] nvarchar(10) NULL, [細項] int NULL, [內容] nvarchar(1000) NULL, [比例] float NULL, [金額] float NULL);

CREATE TABLE [dbo].[合約本文] ([合約編號] nvarchar(50) NULL, [項次] int NULL, [標題] nvarchar(255) NULL, [內容_中] nvarchar(4000) NULL, [內容_英] nvarchar(4000) NULL);

CREATE TABLE [dbo].[客戶資料表] ([流水號] nvarchar(20) NULL, [簡稱] nvarchar(50) NULL, [客戶名稱] nvarchar(255) NULL, [地址] nvarchar(255) NULL, [負責人] nvarchar(50) NULL);

CREATE TABLE [dbo].[合約種類] ([中] nvarchar(100) NULL, [英] nvarchar(255) NULL);

CREATE TABLE [dbo].[請款單] ([請款編號] nvarchar(50) NULL, [合約編號] nvarchar(50) NULL, [期數] nvarchar(10) NULL, [請款內容] nvarchar(1000) NULL, [比例] float NULL, [請款金額] money NULL, [稅金] float NULL, [請款總額] money NULL, [付款期限] nvarchar(50) NULL, [申請時間] nvarchar(20) NULL, [審批意見] nvarchar(1000) NULL);

CREATE TABLE [dbo].[附錄合約] ([附錄編號] nvarchar(50) NULL, [合約編號] nvarchar(50) NULL, [立約日期] nvarchar(20) NULL, [原金額] money NULL, [追加減] money NULL, [總金額] money NULL, [其他內容] nvarchar(4000) NULL, [停用] bit NULL);

CREATE TABLE [dbo].[BOM表控制] ([流水號] nvarchar(50) NULL, [項目] nvarchar(255) NULL);

CREATE TABLE [dbo].[BOM表明細] ([明細流水] nvarchar(50) NULL, [流水號] nvarchar(50) NULL, [排序] nvarchar(20) NULL, [項目] nvarchar(1000) NULL, [料號] nvarchar(50) NULL, [數量] float NULL, [單位] nvarchar(50) NULL);

USE [IMG_LIB_01];

CREATE TABLE [dbo].[工程人員統計表] (
    [流水號] nvarchar(50) NULL,
    [進度流水號] nvarchar(50) NULL,
    [合約編號] nvarchar(50) NULL,
    [年] nvarchar(10) NULL,
    [月] nvarchar(10) NULL,
    [日] nvarchar(10) NULL,
    [周] nvarchar(10) NULL,
    [人員] int NULL,
    [案件主管] nvarchar(50) NULL
);

CREATE TABLE [dbo].[工程日報控制表] (
    [流水號] nvarchar(50) NULL,
    [工程日期] nvarchar(20) NULL,
    [工地主管] nvarchar(50) NULL,
    [上午開工] nvarchar(50) NULL,
    [下午開工] nvarchar(50) NULL,
    [上午天氣] nvarchar(50) NULL,
    [下午天氣] nvarchar(50) NULL
);

CREATE TABLE [dbo].[工程進度明細表] (
    [進度流水號] nvarchar(50) NULL,
    [工程日期] nvarchar(20) NULL,
    [工作說明] nvarchar(4000) NULL,
    [建檔] bit NULL,
    [圖片庫] nvarchar(100) NULL
);

CREATE TABLE [dbo].[工程進度_天氣] (
    [編碼] nvarchar(20) NULL,
    [語言] nvarchar(20) NULL,
    [天氣] nvarchar(50) NULL
);

CREATE TABLE [dbo].[工程進度_時間] (
    [時段] nvarchar(10) NULL,
    [上下午] nvarchar(50) NULL
);

CREATE TABLE [dbo].[合約文檔控制表] (
    [合約號] nvarchar(50) NULL,
    [文件號] nvarchar(50) NULL,
    [文檔類型] nvarchar(50) NULL,
    [檔案名稱] nvarchar(255) NULL,
    [副檔名] nvarchar(20) NULL,
    [版次] nvarchar(10) NULL,
    [上傳日期] nvarchar(50) NULL,
    [上傳人員] nvarchar(50) NULL,
    [圖庫] nvarchar(100) NULL
);

CREATE TABLE [dbo].[合約文檔說明] (
    [合約號] nvarchar(50) NULL,
    [文件號] nvarchar(50) NULL,
    [語言] nvarchar(20) NULL,
    [文檔說明] nvarchar(4000) NULL
);

CREATE TABLE [dbo].[合約文檔操作紀錄] (
    [合約號] nvarchar(50) NULL,
    [文件號] nvarchar(50) NULL,
    [版次] nvarchar(10) NULL,
    [人員] nvarchar(50) NULL,
    [動作] nvarchar(50) NULL,
    [時間] nvarchar(50) NULL
);

CREATE TABLE [dbo].[合約簽回圖庫] ([合約編號] nvarchar(50) NULL, [文件類別] nvarchar(10) NULL, [文件號] nvarchar(10) NULL, [圖片] image NULL);

USE [MIVETRO-GPS-ERP-SYS];

CREATE TABLE [dbo].[HX空白圖片] (
    [選擇] nvarchar(50) NULL,
    [圖片] image NULL
);

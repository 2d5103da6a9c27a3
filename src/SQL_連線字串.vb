''' <summary>
''' Fills the shared connection-string variables that other modules use to open connections, so each
''' routine must run before its matching connection opens. The SQL Server strings take their server
''' from 登入人IP or My.Settings.外網IP and set Connection Timeout=0, which makes SqlClient wait without
''' limit.
''' </summary>
Module SQL_連線字串
    ''ERP-連線字串
    Friend Sub SQL_連線字串_ERP()
        ConString = "Data Source=" & 登入人IP & ";Initial Catalog=我的資料庫;Persist Security Info=True;User ID=db_user;Password=YOUR_PASSWORD;Max pool size = 200;Connection Timeout=0"
    End Sub
    ''考勤-連線字串
    Friend Sub SQL_連線字串_考勤()
        ConString1 = "Data Source=" & My.Settings.外網IP & ";Initial Catalog=TORRIDOR_AM_SYS;Persist Security Info=True;User ID=db_user;Password=YOUR_PASSWORD;Max pool size = 200;Connection Timeout=0"
    End Sub
    ''倉儲系統-連線字串
    Friend Sub SQL_連線字串_倉儲系統()
        ConString2 = "Data Source=" & My.Settings.外網IP & ";Initial Catalog=TORRIDOR-ERP-SYS;Persist Security Info=True;User ID=db_user;Password=YOUR_PASSWORD;Max pool size = 200;Connection Timeout=0"
    End Sub
    ''本機-連線字串
    Friend Sub SQL_連線字串_本機()
        ' The Access file is located next to the running executable.
        Dim path As String = Application.StartupPath
        AccessConString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & "/HabitData.mdb;Jet OLEDB:Database Password=YOUR_ACCESS_PASSWORD;Persist Security Info=False;User ID=Admin"
    End Sub
    ''圖片資料庫-連線字串
    Friend Sub SQL_連線字串_圖片資料庫()
        ConString3 = "Data Source=" & 登入人IP & ";Initial Catalog=" & 圖片庫 & ";Persist Security Info=True;User ID=db_user;Password=YOUR_PASSWORD;Max pool size = 200;Connection Timeout=0"
    End Sub
End Module

Imports System.Data.SqlClient
Imports System.Data.OleDb
''' <summary>
''' All database routines share one SqlConnection, one SqlCommand and one reader. Opening a
''' connection or starting a new reader closes the previous reader, so a caller must finish with dr
''' before the next SQL_ call.
''' </summary>
Module SQL_Module
    Public conn As New SqlConnection
    Public cmd As New SqlCommand
    Public dr As SqlDataReader
    Public da As SqlDataAdapter
    Public ds As New DataSet
    Public SQL As String
    Public SQL1 As String
    Public SQL2 As String
    Public SQL3 As String
    Public SQL4 As String
    Public DTP As String
    Public DTP1 As String
    Public DTP2 As String
    Public ConString As String
    Public ConString1 As String
    Public ConString2 As String
    Public ConString3 As String
    Public AccessConString As String
    Public 登入權限 As String
    Public Accconn As OleDbConnection
    Public Acccmd As OleDbCommand
    Public Accdr As OleDbDataReader

    '關閉仍開著的讀取器與連線，換上新的連線字串後重新開啟
    Private Sub 連線開啟(連線字串 As String)
        ' The reader is closed first because conn is closed next and then reopened for whatever
        ' routine called.
        If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
        If conn.State <> ConnectionState.Closed Then conn.Close()
        ' ConnectionString can only be changed while the connection is closed, which is why the
        ' state check comes first.
        conn.ConnectionString = 連線字串
        conn.Open()
        cmd.Connection = conn
    End Sub
    '我的資料庫
    Friend Sub ConnOpen()
        SQL_連線字串_ERP()
        連線開啟(ConString)
    End Sub
    'TORRIDOR-ERP-SYS
    Friend Sub ConnOpen_ERP()
        SQL_連線字串_倉儲系統()
        連線開啟(ConString2)
    End Sub
    'TORRIDOR_AM_SYS
    Friend Sub ConnOpen_AM()
        SQL_連線字串_考勤()
        連線開啟(ConString1)
    End Sub
    '圖片資料庫
    Friend Sub ConnOpen_工程SQL()
        SQL_連線字串_圖片資料庫()
        連線開啟(ConString3)
    End Sub
    Friend Sub CmdSet_For_dr()
        ' SQL1 and any parameters on cmd must be set before this call; the new reader replaces dr.
        If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
        cmd.Connection = conn
        cmd.CommandText = SQL1
        dr = cmd.ExecuteReader()
    End Sub
    Friend Sub CmdSet_For_DGV()
        If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
        ' The adapter builds its own SelectCommand on conn, so its parameters go on
        ' da.SelectCommand, not on cmd; the caller then fills a table from da.
        da = New SqlDataAdapter(SQL1, conn)
    End Sub
    Friend Sub CmdSet_Clear()
        If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
        cmd.Parameters.Clear()
        ' Clearing the DataSet removes the rows of every table in it and keeps their columns.
        ds.Clear()
    End Sub
    Friend Sub AccesConnOpen()
        SQL_連線字串_本機()
        ' Any earlier Access connection is closed before a new one and a fresh command bound to it
        ' replace it.
        If Accconn IsNot Nothing Then Accconn.Close()
        Accconn = New OleDbConnection(AccessConString)
        Accconn.Open()
        Acccmd = New OleDbCommand("", Accconn)
    End Sub
    Friend Sub AccesCmdSet_For_dr()
        If Accdr IsNot Nothing AndAlso Not Accdr.IsClosed Then Accdr.Close()
        Acccmd.CommandText = SQL1
        Accdr = Acccmd.ExecuteReader()
    End Sub

    Public Class MyModule1
        '進度條視窗的進度，與 MyMoule.進度條 同一算法
        Friend Shared Sub 進度條1()
            ' After MyMoule.進度條 runs, the progress window's bar takes the value of 最終數.
            MyMoule.進度條()
            進度條視窗.ProgressBar1.Value = 最終數
        End Sub
        '進度條視窗顯示目前筆數
        Friend Shared Sub 計算顯示2()
            計算累加 += 1
            進度條視窗.Label1.Text = 計算累加 & " / " & 資料數
            ' DoEvents lets the label repaint while the caller's loop keeps the UI thread busy.
            Application.DoEvents()
        End Sub
        '完成後關閉進度條視窗並歸零
        Friend Shared Sub 計算顯示3()
            進度條視窗.Close()
            計算累加 = 0
            最終數 = 0
        End Sub
        '目前子視窗內的清單表頭跟隨主畫面字體大小
        Friend Shared Sub 清單字體大小調整()
            Dim 子視窗 As Form = TORRIDOR_ERP_SYS.ActiveMdiChild
            ' With no active child form nothing changes; the size comes from the main form's
            ' 字體_NUD.
            If 子視窗 IsNot Nothing Then 清單字體(子視窗.Controls, CType(TORRIDOR_ERP_SYS.字體_NUD.Value, Single))
        End Sub
        Private Shared Sub 清單字體(控制項 As Control.ControlCollection, 大小 As Single)
            ' The recursion walks every nested container, so grids inside panels or tab pages get
            ' the header font as well.
            For Each c As Control In 控制項
                If TypeOf c Is DataGridView Then
                    CType(c, DataGridView).ColumnHeadersDefaultCellStyle.Font = New Font("微軟正黑體", 大小)
                End If
                清單字體(c.Controls, 大小)
            Next
        End Sub
        '清單間距 小/中/大 存檔
        Friend Shared Sub 間距設定存檔_1()
            間距設定存檔("1")
        End Sub
        Friend Shared Sub 間距設定存檔_2()
            間距設定存檔("2")
        End Sub
        Friend Shared Sub 間距設定存檔_3()
            間距設定存檔("3")
        End Sub
        Private Shared Sub 間距設定存檔(間距 As String)
            ' The single digit overwrites the file beside the program, and the file is created if
            ' it does not exist yet.
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Application.StartupPath, "間距設定.txt"), 間距, False)
        End Sub
    End Class
End Module

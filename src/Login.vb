Imports System.Data.SqlClient
Public Class Login

    ''' <summary>
    ''' Chooses the server address by the 內外網 flag, copies the FTP settings into shared fields, and
    ''' fills the language list from the shared reader before anyone signs in.
    ''' </summary>
    Private Sub Login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '內外網由網段決定，兩者各有伺服器位址
        If 內外網 Then 登入人IP = My.Settings.外網IP Else 登入人IP = My.Settings.內網IP
        Target = My.Settings.FTP位置
        FTP帳號 = My.Settings.FTP帳號
        FTP密碼 = My.Settings.FTP密碼
        FTP物理位置 = My.Settings.FTP物理位置
        PasswordTextBox.Text = ""
        語言_cb.Items.Clear()
        SQL_跨介面共用.SQL_系統語言()
        Do While dr.Read()
            語言_cb.Items.Add(dr("語言").ToString())
        Loop
        conn.Close()
        語言_cb.SelectedItem = "繁體中文"
        ' If no listed language is exactly 繁體中文, the selection stays at -1 and the first language
        ' is used instead; an empty list leaves nothing selected.
        If 語言_cb.SelectedIndex < 0 And 語言_cb.Items.Count > 0 Then 語言_cb.SelectedIndex = 0
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        If UsernameTextBox.Text.Trim() = "" Then
            MsgBox("請輸入帳號", MsgBoxStyle.Exclamation)
            Return
        End If
        '版本驗證：程式版本比資料庫認證的舊就不能登入
        SQL_跨介面共用.SQL_系統版本號驗證()
        ' With no version row, 版本號 keeps whatever it held before; the ordinal comparison then
        ' blocks login only when the program's 版本 string sorts below it.
        If dr.Read() Then 版本號 = dr("系統認證版本號").ToString()
        conn.Close()
        If String.CompareOrdinal(版本, 版本號) < 0 Then
            MsgBox("程式版本 " & 版本 & " 已過期，請更新至 " & 版本號, MsgBoxStyle.Critical)
            Return
        End If
        '帳號密碼
        Call ConnOpen()
        ' The columns come from 登入權限AQL, so it must supply 密碼, 姓名 and CC00 to CC32; the reader
        ' looks them up by name below.
        SQL1 = "SELECT 員工編號, " & 登入權限AQL & " FROM 使用者權限管理表 WHERE (帳號 = @帳號)"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@帳號", UsernameTextBox.Text.Trim())
        Call CmdSet_For_dr()
        cmd.Parameters.Clear()
        ' An unknown account and a wrong password get the same message, and the typed password is
        ' cleared in both cases.
        If Not dr.Read() OrElse dr("密碼").ToString() <> PasswordTextBox.Text Then
            conn.Close()
            MsgBox("帳號或密碼錯誤", MsgBoxStyle.Exclamation)
            PasswordTextBox.Text = ""
            Return
        End If
        gUserName = dr("姓名").ToString()
        員工編號 = dr("員工編號").ToString()
        For i As Integer = 0 To 32
            Dim 權限 = dr("CC" & i.ToString("00"))
            ' A NULL permission counts as False; any other value goes through CBool, so 1 or True
            ' grants it.
            CC(i) = Not IsDBNull(權限) AndAlso CBool(權限)
        Next
        conn.Close()
        登入權限 = ", " & 登入權限AQL
        SQL_系統設定.SQL_使用者級別宣告()
        ' Each of these lookups reads at most one row; when a lookup finds nothing, the shared
        ' values keep what they held before.
        If dr.Read() Then
            登入人級別 = dr("級別").ToString()
            登入人部門 = dr("部門").ToString()
            登入人課別 = dr("課別").ToString()
            登入人組別 = dr("組別").ToString()
        End If
        conn.Close()
        SQL_跨介面共用.SQL_系統預設值()
        If dr.Read() Then
            密碼時限 = Val(dr("密碼重設天數").ToString())
            行政採購簽核級別基數 = Val(dr("行政採購二級").ToString())
            建築採購簽核級別基數 = Val(dr("建築採購二級").ToString())
            比例1 = Val(dr("比例1").ToString())
            比例2 = Val(dr("比例2").ToString())
            比例3 = Val(dr("比例3").ToString())
            工程圖庫限制 = Val(dr("圖片伺服器上限").ToString())
        End If
        conn.Close()
        SQL_跨介面共用.SQL_系統閒置時間設定讀取()
        If dr.Read() Then
            timeExit = Val(dr("timeExit").ToString())
            timeExit2 = Val(dr("timeExit2").ToString())
        End If
        conn.Close()
        'FTP 各頁面的資料夾，依指定順序放進 AA()
        SQL_跨介面共用.SQL_FTP資料夾路徑分配()
        Dim FTP資料夾 As New DataTable
        da.Fill(FTP資料夾)
        conn.Close()
        ' Each folder name is stored at the index given by its 指定 column, so a 指定 outside AA's
        ' bounds throws here.
        For Each 列 As DataRow In FTP資料夾.Rows
            AA(CInt(列("指定"))) = 列("資料夾名稱").ToString()
        Next
        系統語言 = 語言_cb.Text
        ' Returning OK is what lets startup go on; any other result cancels startup in
        ' MyApplication_Startup.
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class

''' <summary>
''' Reads and writes per-computer settings in the local Access database through AccesConnOpen and
''' AccesCmdSet_For_dr. Each routine uses the shared SQL1 variable. Low-bandwidth mode and language
''' rows are keyed by 電腦識別碼, and list column widths are keyed by 介面.
''' </summary>
Module SQL_電腦預設值
    ''低網速模式
    Friend Sub SQL_電腦預設值查詢()
        AccesConnOpen()
        SQL1 = "SELECT 低網速模式, 系統語言 FROM 電腦預設值 WHERE 電腦識別碼 LIKE '" & 電腦識別碼 & "'"
        AccesCmdSet_For_dr()
    End Sub
    Friend Sub SQL_電腦預設值建檔()
        AccesConnOpen()
        ' A new computer gets low-bandwidth mode off ('0') and 繁體中文 as its language.
        SQL1 = "INSERT INTO 電腦預設值 (電腦識別碼, 低網速模式, 系統語言) VALUES ('" & 電腦識別碼 & "', '0', '繁體中文')"
        AccesCmdSet_For_dr()
    End Sub
    Friend Sub SQL_電腦預設值修改_低網速模式()
        ' The Boolean flag is stored as the text '1' or '0', matching the default written at
        ' creation.
        Dim ITEMINT1 As Integer
        If 低網速模式 = True Then
            ITEMINT1 = 1
        Else
            ITEMINT1 = 0
        End If
        AccesConnOpen()
        SQL1 = "UPDATE 電腦預設值 SET 低網速模式 = '" & ITEMINT1 & "' WHERE (電腦識別碼 LIKE '" & 電腦識別碼 & "')"
        AccesCmdSet_For_dr()
    End Sub
    Friend Sub SQL_電腦預設值修改_系統語言()
        AccesConnOpen()
        SQL1 = "UPDATE 電腦預設值 SET 系統語言 = '" & 系統語言 & "' WHERE (電腦識別碼 LIKE '" & 電腦識別碼 & "')"
        AccesCmdSet_For_dr()
    End Sub
    ''清單欄位寬度_寬度儲存
    Friend Sub SQL_清單欄位查詢()
        AccesConnOpen()
        SQL1 = "SELECT L_1_1, L_2_1, L_3_1, L_1_2, L_2_2, L_3_2 FROM 介面欄高 WHERE 介面編號 LIKE '" & 介面 & "'"
        AccesCmdSet_For_dr()
    End Sub
    Friend Sub SQL_清單欄位建檔()
        AccesConnOpen()
        ' BBL1 to BBL6 map in order to L_1_1, L_2_1, L_3_1, L_1_2, L_2_2 and L_3_2.
        SQL1 = "INSERT INTO 介面欄高 (介面編號, L_1_1, L_2_1, L_3_1, L_1_2, L_2_2, L_3_2) 
                VALUES ('" & 介面 & "', '" & BBL1 & "', '" & BBL2 & "', '" & BBL3 & "', '" & BBL4 & "', '" & BBL5 & "', '" & BBL6 & "')"
        AccesCmdSet_For_dr()
    End Sub
    Friend Sub SQL_清單欄位修改1_2_3()
        AccesConnOpen()
        ' Only the first three widths change here. The other three are written by the 4_5_6
        ' routine, so saving one group leaves the other intact.
        SQL1 = "UPDATE 介面欄高 SET L_1_1 = '" & BBL1 & "', L_2_1 = '" & BBL2 & "', L_3_1 = '" & BBL3 & "' WHERE (介面編號 LIKE '" & 介面 & "')"
        AccesCmdSet_For_dr()
    End Sub
    Friend Sub SQL_清單欄位修改4_5_6()
        AccesConnOpen()
        SQL1 = "UPDATE 介面欄高 SET L_1_2 = '" & BBL4 & "', L_2_2 = '" & BBL5 & "', L_3_2 = '" & BBL6 & "' WHERE (介面編號 LIKE '" & 介面 & "')"
        AccesCmdSet_For_dr()
    End Sub

End Module

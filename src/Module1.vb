' Holds the application's process-wide state as public module fields, which every form and class
' in the project can read and write without qualification, so one shared copy serves all callers.
' Besides these fields, the only logic is MyMoule.進度條, which turns the record count 資料數 into a
' per-call step and adds it to 最終數 on a 0 to 10000 scale. Callers must set 資料數 to a nonzero count
' and reset 最終數 to 0 before each new run, since nothing here resets either between runs.
Imports System.Data.SqlClient
Imports System.Transactions
Module Module1
    Public g_conn_type As String
    Public gUserName As String
    ''' <summary>
    ''' Comma-separated column list: four named columns, then CC00 through CC32, which is 33 more.
    ''' The literal spans two source lines, so the stored value contains that line break and the
    ''' indentation before CC23.
    ''' </summary>
    Public 登入權限AQL As String = "姓名, 帳號, 密碼, 密碼日期, CC00, CC01, CC02, CC03, CC04, CC05, CC06, CC07, CC08, CC09, CC10, CC11, CC12, CC13, CC14, CC15, CC16, CC17, CC18, CC19, CC20, CC21, CC22, 
                                    CC23, CC24, CC25, CC26, CC27, CC28, CC29, CC30, CC31, CC32"
    Public 版本號 As String
    Public 版本 As String = "2023052202"
    Public 登入判斷 As Boolean
    Public timeExit As Integer = 0
    Public timeExit2 As Integer = 0
    Public timeNow As Integer = 0
    Public timeNow2 As Integer = 0
    Public 密碼時限 As Integer = 30
    Public 員工編號 As String
    Public 登入人部門 As String
    Public 登入人課別 As String
    Public 登入人組別 As String
    Public 登入人級別 As String
    Public 電腦識別碼 As String
    Public 倉儲倉級1 As String
    Public 倉儲倉級2 As String
    Public 倉儲倉級3 As String
    Public 倉儲倉級4 As String
    Public 倉儲倉級5 As String
    Public 倉儲倉級6 As String
    Public 倉儲倉級7 As String
    Public 倉儲倉級8 As String
    Public 倉儲倉級9 As String
    Public 簽核圖片編號 As String
    Public 系統語言 As String
    Public 介面 As String
    Public 低網 As String
    Public 圖片庫 As String
    Public 計算機調 As String
    Public Target As String
    Public Target1 As String
    Public Target2 As String
    Public FTP帳號 As String
    Public FTP密碼 As String
    Public FTP物理位置 As String
    Public 登入人IP As String
    Public 零用金選擇 As Boolean
    Public 低網速模式 As Boolean
    Public MSG As MsgBoxResult
    Public TEXT1 As String
    Public ER As String
    ''' <summary>
    ''' An upper bound of 5 gives six elements, indices 0 to 5; the same rule sizes every array
    ''' declared with a bound in this module.
    ''' </summary>
    Public DTPS(5) As String
    ''' <summary>
    ''' PA through PA4 start as empty strings, but PA5 onward start as Nothing until assigned, so
    ''' calling a member such as Length on them before assignment throws.
    ''' </summary>
    Public PA As String = ""
    Public PA1 As String = ""
    Public PA2 As String = ""
    Public PA3 As String = ""
    Public PA4 As String = ""
    Public PA5 As String
    Public PA6 As String
    Public PA7 As String
    Public PA8 As String
    Public PA9 As String
    Public PA10 As String
    Public PA11 As String
    Public PA12 As String
    Public PA13 As String
    Public PA14 As String
    ''' <summary>
    ''' Fourteen entries: indices 1 to 11 carry the letter prefixes A to J and then Z, while index 0
    ''' and the last two entries have none.
    ''' </summary>
    Public 科目清單() As String = {"-請選擇-", "A-ROBOT型號", "B-第六軸前端設備", "C-上下料設備", "D-週邊設備", "E-電控硬體規劃", "F-選配仕樣", "G-系統整合", "H-加工程式編程", "I-磨砂拋光硬體", "J-輔助去毛邊系統", "Z-結構整合零件", "其他", "機台組合"}
    Public 進度條後墜 As String
    Public 工程日報控制 As String
    Public 工程日報明細 As String
    Public 清單列表 As String
    Public 幣別 As String
    Public 行政採購簽核級別基數 As Integer
    Public 建築採購簽核級別基數 As Integer
    Public 工程圖庫限制 As Integer
    Public NU1 As Integer
    Public Do1 As Double
    Public Do2 As Double
    Public Do3 As Double
    Public BL1 As Boolean
    Public SUM1 As Double
    Public SUM2 As Double
    Public SUM3 As Double
    Public N1 As Double
    Public N2 As Double
    Public N3 As Double
    Public N4 As Double
    Public N5 As Double
    Public N6 As Double
    Public N8 As Double
    Public N9 As Double
    Public N10 As Double
    Public N11 As Double
    Public N12 As Double
    Public N13 As Double
    Public N15 As Double
    Public N16 As Double
    Public N17 As Double
    Public N18 As Double
    Public N19 As Double
    Public N20 As Double
    Public N21 As Double
    Public N22 As Double
    Public N23 As Double
    Public N24 As Double
    Public R1 As Double
    Public R2 As Double
    Public R3 As Double
    Public R4 As Double
    Public R5 As Double
    Public R6 As Double
    Public R8 As Double
    Public R9 As Double
    Public R10 As Double
    Public R11 As Double
    Public R12 As Double
    Public R13 As Double
    Public R15 As Double
    Public R16 As Double
    Public R17 As Double
    Public R18 As Double
    Public R19 As Double
    Public R20 As Double
    Public R21 As Double
    Public R22 As Double
    Public R23 As Double
    Public R24 As Double
    Public 平均數 As Integer
    ''' <summary>
    ''' Running progress value for 進度條; it is set to 0 only at startup, so each new run must reset
    ''' it.
    ''' </summary>
    Public 最終數 As Integer = 0
    Public 判斷重登 As Boolean
    Public 內外網 As Boolean
    Public 重登確認 As Boolean
    Public 主頁開啟 As Boolean
    Public 系統分區控制 As Boolean
    Public BL As Boolean
    Public BL2 As Boolean
    Public BL3 As Boolean
    Public BL4 As Boolean
    Public BL5 As Boolean
    Public BL6 As Boolean
    Public BL7 As Boolean
    Public BL8 As Boolean
    Public BL9 As Boolean
    Public 一級 As Boolean
    Public 二級 As Boolean
    Public 三級 As Boolean
    Public 四級 As Boolean
    Public TW As Boolean
    Public EN As Boolean
    Public BBL1 As String
    Public BBL2 As String
    Public BBL3 As String
    Public BBL4 As String
    Public BBL5 As String
    Public BBL6 As String
    Public PA15 As String
    Public PA16 As String
    Public PA17 As String
    Public PA18 As String
    Public PA19 As String
    Public PA20 As String
    Public PA21 As String
    Public PA22 As String
    Public PA23 As String
    Public PA24 As String
    Public PA25 As String
    Public PA26 As String
    Public PA27 As String
    Public PA28 As String
    Public PA29 As String
    Public PA30 As String
    Public PA31 As String
    Public PA32 As String
    Public PA33 As String
    Public PA34 As String
    Public PA35 As String
    Public PA36 As String
    Public PA37 As String
    Public PA38 As String
    Public PA39 As String
    Public PA40 As String
    Public PA41 As String
    Public PA42 As String
    Public PA43 As String
    Public PA44 As String
    Public PA45 As String
    Public PA46 As String
    Public PA47 As String
    Public PA48 As String
    Public PA49 As String
    Public 圖片傳遞 As Drawing.Image
    ''' <summary>
    ''' Each of these four arrays holds 100 elements, indices 0 to 99, which start as False or
    ''' Nothing.
    ''' </summary>
    Public 列印 As Boolean() = New Boolean(99) {}
    Public AA As String() = New String(99) {}
    Public BB As Boolean() = New Boolean(99) {}
    Public CC As Boolean() = New Boolean(99) {}
    Public 列印用SQL As String
    Public 列印用SQL2 As String
    Public 列印用SQL1 As String = ""
    Public PPAA As String
    Public 翻譯 As String
    Public 翻譯CH As String
    Public 翻譯EN As String
    Public 翻譯IN As String
    Public AAA1 As String
    Public AAA2 As String
    Public AAA3 As String
    Public AAA4 As String
    Public AAA5 As String
    Public AAA6 As String
    Public AAA7 As String
    Public AAA8 As String
    Public 比例1 As Integer
    Public 比例2 As Integer
    Public 比例3 As Integer
    Public Class MyMoule
        ''' <summary>
        ''' Adds one step of 10000 / 資料數 to 最終數, with the Double quotient rounded to Integer. For
        ''' example, 資料數 = 6 gives 1666.67, which rounds to 1667; six calls reach 10002, and the cap
        ''' below clamps that to 10000. With 資料數 = 3 the step is 3333, so three calls end at 9999.
        ''' At 20000 or more records the step rounds to 0 and the value never moves.
        ''' </summary>
        Friend Shared Sub 進度條()
            平均數 = 10000 / 資料數
            最終數 = 最終數 + 平均數
            ' Keeps 最終數 within the 10000 scale when rounding pushes the sum past it.
            If 最終數 > 10000 Then
                最終數 = 10000
            End If
        End Sub
    End Class
    Public 分母 As Integer
    Public NN1 As Integer
    Public 計算累加 As Integer
    ''' <summary>
    ''' Starts at 0, so 進度條 needs it set first: 10000 / 0 yields infinity, and converting that to
    ''' Integer throws OverflowException.
    ''' </summary>
    Public 資料數 As Integer = 0
    Public 分段1 As Double
    Public 分段2 As Double
    Public 分段3 As Double
    Public 分段4 As Double
    Public NU2 As Double
    Public NU3 As Double
    Public NU4 As Double
    Public NU5 As Double
    Public H(999) As Boolean
    Public PPBB(3000) As String
    Public 表頭(200) As String
    Public 合約試算表頭(40) As String

End Module

''' <summary>
''' Joining and leaving dates on the shared 人事申請畫面 with relabelled controls; like 休假申請 it refuses a
''' same-day duplicate, but writes through SQL_申請新增1 and SQL_申請刪除1.
''' </summary>
Public Class 到離職管理
    Inherits 人事申請畫面

    Public Sub New()
        Name = "到離職管理"
        Text = "到離職管理"
        請假類別_cb.Items.AddRange(New Object() {"到職", "離職"})
        事由_lb.Text = "說明"
        申請_bt.Text = "新增"
    End Sub
    Protected Overrides Sub 月份考勤()
        SQL_休假與加班.SQL_國定假日設定_月份考勤()
    End Sub
    Protected Overrides Function 新增() As Boolean
        If 同日已有紀錄() Then Return False
        SQL_休假與加班.SQL_申請新增1()
        Return True
    End Function
    Protected Overrides ReadOnly Property 完成訊息 As String = "新增完成"
    Protected Overrides Sub 刪除()
        SQL_休假與加班.SQL_申請刪除1()
    End Sub
End Class

''' <summary>
''' Leave requests on the shared 人事申請畫面: six leave kinds, a same-day duplicate check before
''' SQL_申請新增, and SQL_申請刪除 for deletion.
''' </summary>
Public Class 休假申請
    Inherits 人事申請畫面

    Public Sub New()
        Name = "休假申請"
        Text = "休假申請"
        請假類別_cb.Items.AddRange(New Object() {"特休", "事假", "病假", "公假", "婚假", "喪假"})
    End Sub
    Protected Overrides Sub 月份考勤()
        SQL_休假與加班.SQL_國定假日設定_月份考勤()
    End Sub
    Protected Overrides Function 新增() As Boolean
        If 同日已有紀錄() Then Return False
        SQL_休假與加班.SQL_申請新增()
        Return True
    End Function
    Protected Overrides Sub 刪除()
        SQL_休假與加班.SQL_申請刪除()
    End Sub
End Class

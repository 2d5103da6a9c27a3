''' <summary>
''' Overtime-type records on the shared 人事申請畫面, listed by SQL_加班申請; unlike 休假申請, adding skips the
''' same-day duplicate check.
''' </summary>
Public Class 加班申請
    Inherits 人事申請畫面

    Public Sub New()
        Name = "加班申請"
        Text = "加班申請"
        請假類別_cb.Items.AddRange(New Object() {"加班(未超關門)", "加班(已超關門)", "出差", "洽公"})
    End Sub
    Protected Overrides Sub 月份考勤()
        SQL_休假與加班.SQL_加班申請()
    End Sub
    Protected Overrides Function 新增() As Boolean
        SQL_休假與加班.SQL_加班申請新增()
        Return True
    End Function
    Protected Overrides Sub 刪除()
        SQL_休假與加班.SQL_加班申請刪除()
    End Sub
End Class

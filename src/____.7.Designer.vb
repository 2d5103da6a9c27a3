Partial Class 月份查詢
    Inherits System.Windows.Forms.Form

End Class

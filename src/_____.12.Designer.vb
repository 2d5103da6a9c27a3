Partial Class 合約報價單
    Inherits System.Windows.Forms.Form

End Class

Partial Class 採購單編輯
    Inherits System.Windows.Forms.Form

    Friend WithEvents 採購單_dgv As DataGridView
    Friend WithEvents 明細_dgv As DataGridView
    Friend WithEvents 已生未核准的採購單_lb As Label
    Friend WithEvents 核准請購未生成_lb As Label
    Friend WithEvents 詳細資料2_ch As CheckBox
End Class

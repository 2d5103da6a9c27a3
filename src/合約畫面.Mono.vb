' Under Mono a screen the menu has just closed can still be sent queued mouse messages; handling
' them would recreate its window and stop the program, so a closed screen ignores them.
Partial Public Class 合約報價單
    Protected Overrides Sub WndProc(ByRef m As Message)
        If IsDisposed Then Return
        MyBase.WndProc(m)
    End Sub
End Class

Partial Public Class 合約請款單
    Protected Overrides Sub WndProc(ByRef m As Message)
        If IsDisposed Then Return
        MyBase.WndProc(m)
    End Sub
End Class

Partial Public Class 客戶資料表
    Protected Overrides Sub WndProc(ByRef m As Message)
        If IsDisposed Then Return
        MyBase.WndProc(m)
    End Sub
End Class

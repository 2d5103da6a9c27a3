' Under Mono a screen the menu has just closed can still be sent queued mouse messages; handling
' them would recreate its window and stop the program, so a closed screen ignores them. The cost and
' BOM screens open each other with Button14, so they are closed by the menu with a sibling open.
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

Partial Public Class 機台零件成本建檔
    Protected Overrides Sub WndProc(ByRef m As Message)
        If IsDisposed Then Return
        MyBase.WndProc(m)
    End Sub
End Class

Partial Public Class 機構件零件成本建檔
    Protected Overrides Sub WndProc(ByRef m As Message)
        If IsDisposed Then Return
        MyBase.WndProc(m)
    End Sub
End Class

Partial Public Class 機台零件BOM表
    Protected Overrides Sub WndProc(ByRef m As Message)
        If IsDisposed Then Return
        MyBase.WndProc(m)
    End Sub
End Class

Partial Public Class 機構件零件BOM表
    Protected Overrides Sub WndProc(ByRef m As Message)
        If IsDisposed Then Return
        MyBase.WndProc(m)
    End Sub
End Class

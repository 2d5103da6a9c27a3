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

' Mono's DataGridView makes its bound columns anew when its window is made, so a grid bound on a tab
' page that has not been shown yet loses the column settings made after binding when the page first
' shows. The stage grids of 合約報價單 and 合約請款單 get their windows when the screen loads.
Friend Module 分頁表格
    Friend Sub 先建視窗(ParamArray 清單 As DataGridView())
        For Each g In 清單
            Dim 視窗 = g.Handle
        Next
    End Sub
End Module

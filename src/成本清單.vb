''' <summary>
''' Shared pieces of the three list forms the cost screens open (供應商資料, 品牌清單, 機構科目清單):
''' the plain layout, and the list read and change over 我的資料庫 with the typed values as parameters.
''' </summary>
Friend Module 成本清單
    ''' <summary>Inputs in a row (each after a label with its caption), then 新增 and 刪除, the list below.</summary>
    Friend Sub 清單版面(表單 As Form, 清單 As DataGridView, 欄 As Control(), ParamArray 標題 As String())
        Dim x = 12
        For i = 0 To 欄.Length - 1
            If i < 標題.Length Then
                表單.Controls.Add(New Label With {.Text = 標題(i), .Location = New Point(x, 15), .AutoSize = True})
                x += 60
                欄(i).Size = New Size(160, 23)
            Else
                欄(i).Text = If(i = 欄.Length - 2, "新增", "刪除")
                欄(i).Size = New Size(80, 28)
            End If
            欄(i).Location = New Point(x, 12)
            表單.Controls.Add(欄(i))
            x += 欄(i).Width + 8
        Next
        清單.Location = New Point(12, 48)
        清單.Size = New Size(Math.Max(x, 560), 500)
        清單.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom
        清單.AllowUserToAddRows = False
        清單.ReadOnly = True
        表單.Controls.Add(清單)
        表單.ClientSize = New Size(清單.Width + 24, 560)
    End Sub

    Friend Sub 清單讀取(清單 As DataGridView, 語法 As String)
        Dim ds As New DataSet
        ConnOpen()
        SQL1 = 語法
        CmdSet_For_DGV()
        da.Fill(ds)
        清單.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    ''' <summary>Runs 語法 with @P0, @P1... taken from 值; returns the first value read (for a lookup).</summary>
    Friend Function 清單執行(語法 As String, ParamArray 值 As String()) As Object
        ConnOpen()
        cmd.Parameters.Clear()
        For i = 0 To 值.Length - 1
            cmd.Parameters.AddWithValue("@P" & i, 值(i))
        Next
        cmd.CommandText = 語法
        Dim 結果 = cmd.ExecuteScalar()
        cmd.Parameters.Clear()
        conn.Close()
        Return 結果
    End Function
End Module

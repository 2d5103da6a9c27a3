''' <summary>Contracts part one: quotation (合約報價單), addendum (附錄合約) and billing (合約請款單).</summary>
Public Class 業務合約測試

    ' Shows the main window (網段 and Login on the way in) and clicks one of its menu items.
    Friend Shared Sub 開選單(項目 As Func(Of TORRIDOR_ERP_SYS, ToolStripMenuItem))
        Dim 主 = 畫面.TORRIDOR_ERP_SYS
        If Not 主.Visible Then
            Dim 監看 As New Timer With {.Interval = 100}
            AddHandler 監看.Tick, Sub()
                                    If 畫面.Login.Visible Then
                                        畫面.Login.UsernameTextBox.Text = "admin"
                                        畫面.Login.PasswordTextBox.Text = "admin123"
                                        畫面.Login.OK.PerformClick()
                                    End If
                                End Sub
            監看.Start()
            內外網 = True
            主.Show()
            監看.Stop()
        End If
        項目(主).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Sub 開報價單(甲方 As String, 序號 As String)
        開選單(Function(m) m.合約報價單_tsm)
        Dim f = 畫面.合約報價單
        f.合約編號_cb.Text = "T"
        f.合約編號1_tb.Text = 甲方
        f.合約編號2_tb.Text = "261215"
        f.合約編號3_tb.Text = 序號
        f.客戶名稱_tb.Text = "客戶" & 甲方
        f.客戶地址_tb.Text = "測試路" & 序號 & "號"
        f.負責人_A_cb.Text = "王" & 甲方
        f.工程名稱_中_tb.Text = "工程" & 甲方
        f.NUD3.Value = 100000
    End Sub

    Private Shared Function 讀(sql As String) As DataTable
        ConnOpen_ERP()
        SQL1 = sql
        CmdSet_For_DGV()
        Dim t As New DataTable
        da.Fill(t)
        conn.Close()
        Return t
    End Function

    <Fact>
    Public Sub 報價單存檔新增客戶與報價明細()
        Using 攔截 As New 訊息攔截()
            開報價單("QTA", "71")
            Dim f = 畫面.合約報價單
            Try
                f.存檔_tb.PerformClick()
            Catch ex As Exception
                Console.WriteLine(String.Join(",", f.報價明細表_dgv.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Index & ":" & c.Name & "/" & c.DataPropertyName)))
                Console.WriteLine(f.報價明細表_dgv.Rows(0).Cells.Count)
                Throw
            End Try
            Application.DoEvents()
            Console.WriteLine(攔截.全部)
            Assert.Equal("T-QTA 261215-71", f.合約編號_tb.Text)
            Assert.Equal(1, 讀("SELECT * FROM 客戶資料表 WHERE 簡稱 = N'QTA'").Rows.Count)
            Assert.Equal(3, f.報價明細表_dgv.Rows.Count)
        End Using
    End Sub
End Class

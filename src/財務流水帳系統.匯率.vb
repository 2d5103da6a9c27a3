' Shows the CNY-to-TWD exchange rate in Label2 and stores it in ER. Set_時間 runs first and writes
' the year and month of DateTimePicker3 and of today into text boxes. Set_匯率 then reads the
' current rate when the two match, or else the month's central rate from the history table.
Partial Public Class 財務流水帳系統
    Inherits System.Windows.Forms.Form

    Private Sub Set_時間()
        DateTimePicker4.Value = Today
        TextBox14.Text = Format(DateTimePicker3.Value, "yyyy")
        TextBox15.Text = Format(DateTimePicker3.Value, "MM")

        TextBox17.Text = Format(DateTimePicker4.Value, "yyyy")
        TextBox18.Text = Format(DateTimePicker4.Value, "MM")
    End Sub
    Private Sub Set_匯率()
        Set_時間()

        ' Compares the text of the year and month fields, so a selected date anywhere in the
        ' current month counts as current.
        If TextBox17.Text = TextBox14.Text And TextBox18.Text = TextBox15.Text Then
            Call ConnOpen()
            SQL1 = "SELECT 匯率 FROM 匯率表 WHERE (對應 = '人民幣兌台幣')"
            Call CmdSet_For_dr()
            If dr.Read = True Then
                Label2.Text = dr.Item("匯率").ToString
                ' Double.Parse throws if the stored rate is not numeric.
                ER = CStr(Double.Parse(dr.Item("匯率").ToString))
            End If
            conn.Close()
            dr.Close()
        Else
            Call ConnOpen()
            ' The LIKE prefix match returns the first row whose year and month start with these
            ' strings.
            SQL1 = "SELECT 中心匯率 FROM 歷史匯率表 WHERE (年 LIKE '" & TextBox14.Text & "%') AND (月 LIKE '" & TextBox15.Text & "%')"
            Call CmdSet_For_dr()
            If dr.Read = True Then
                Label2.Text = dr.Item("中心匯率").ToString
                ER = CStr(Double.Parse(dr.Item("中心匯率").ToString))
            Else
                ' Only this branch warns when no row is found.
                MsgBox("請先維護匯率表資料")
            End If
            conn.Close()
            dr.Close()
        End If
    End Sub


    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Set_匯總()
    End Sub
End Class

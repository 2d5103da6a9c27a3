' Drives a material-spec grid where checkboxes S1 to S8 map onto grid columns 16 to 23. 設定 copies
' all eight boxes onto every row, while S6, S7 and S8 each change a single column on selected
' rows. SAVE walks the rows, loading the shared PA fields and calling SQL_物料規格表_修改1 once per row.
' Translation starts 翻譯執行 and then lets a timer poll for result files. The group panel can be
' dragged with the left mouse button through OldX, OldY and drag.
Imports System.ComponentModel
Imports System.Data.SqlClient
Partial Public Class 物料資料庫
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only rows whose other seven flag columns of 16 to 23 are all True are changed, so ticking
    ''' S6, S7 or S8 again restores the rows it cleared.
    ''' </summary>
    Private Sub S6_ch_CheckedChanged(sender As Object, e As EventArgs) Handles S6_ch.CheckedChanged
        For I = 0 To 物料明細5_dgv.Rows.Count - 1

            ' Column 21 is the target, so it is left out of the test. For example, a row with
            ' column 19 False keeps its column 21 value whichever way S6 is ticked.
            If 物料明細5_dgv.Item(16, I).Value = True And 物料明細5_dgv.Item(17, I).Value = True And 物料明細5_dgv.Item(18, I).Value = True And 物料明細5_dgv.Item(19, I).Value = True And 物料明細5_dgv.Item(20, I).Value = True And 物料明細5_dgv.Item(22, I).Value = True And 物料明細5_dgv.Item(23, I).Value = True Then
                物料明細5_dgv.Item(21, I).Value = S6_ch.Checked
            End If
        Next
    End Sub

    Private Sub S7_ch_CheckedChanged(sender As Object, e As EventArgs) Handles S7_ch.CheckedChanged
        For I = 0 To 物料明細5_dgv.Rows.Count - 1
            ' Same rule as S6, with column 22 as the target and column 21 joining the test.
            If 物料明細5_dgv.Item(16, I).Value = True And 物料明細5_dgv.Item(17, I).Value = True And 物料明細5_dgv.Item(18, I).Value = True And 物料明細5_dgv.Item(19, I).Value = True And 物料明細5_dgv.Item(20, I).Value = True And 物料明細5_dgv.Item(21, I).Value = True And 物料明細5_dgv.Item(23, I).Value = True Then
                物料明細5_dgv.Item(22, I).Value = S7_ch.Checked
            End If
        Next
    End Sub

    Private Sub S8_ch_CheckedChanged(sender As Object, e As EventArgs) Handles S8_ch.CheckedChanged
        For I = 0 To 物料明細5_dgv.Rows.Count - 1
            ' Same rule again, with column 23 as the target and columns 16 to 22 as the test.
            If 物料明細5_dgv.Item(16, I).Value = True And 物料明細5_dgv.Item(17, I).Value = True And 物料明細5_dgv.Item(18, I).Value = True And 物料明細5_dgv.Item(19, I).Value = True And 物料明細5_dgv.Item(20, I).Value = True And 物料明細5_dgv.Item(21, I).Value = True And 物料明細5_dgv.Item(22, I).Value = True Then
                物料明細5_dgv.Item(23, I).Value = S8_ch.Checked
            End If
        Next
    End Sub

    Private Sub SAVE_bt_Click(sender As Object, e As EventArgs) Handles SAVE_bt.Click
        For i As Integer = 0 To 物料明細5_dgv.Rows.Count - 1
            資料數 = 物料明細5_dgv.Rows.Count
            ' 資料數 holds the row count whenever 進度條 runs.
            MyMoule.進度條()
            ' Each flag becomes the text "True" or "False". An empty cell holds Nothing, and
            ' ToString on it throws, so every row needs values in columns 16 to 23.
            PA1 = 物料明細5_dgv.Item(16, i).Value.ToString
            PA2 = 物料明細5_dgv.Item(17, i).Value.ToString
            PA3 = 物料明細5_dgv.Item(18, i).Value.ToString
            PA4 = 物料明細5_dgv.Item(19, i).Value.ToString
            PA5 = 物料明細5_dgv.Item(20, i).Value.ToString
            PA6 = 物料明細5_dgv.Item(21, i).Value.ToString
            PA7 = 物料明細5_dgv.Item(22, i).Value.ToString
            PA8 = 物料明細5_dgv.Item(23, i).Value.ToString
            ' This value is read by column name, not by index like the flags.
            PA11 = 物料明細5_dgv.Rows(i).Cells("Nomor_Bagian").Value
            ' Called once per row after the PA fields are filled, and conn is closed after every
            ' row rather than once at the end.
            SQL_物料規格表_修改1()
            conn.Close()
        Next
        MsgBox(對話框(0))
        ' The progress bar on the main form and 最終數 are reset only after the last row is written.
        TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0

    End Sub

    Private Sub 設定_bt_Click(sender As Object, e As EventArgs) Handles 設定_bt.Click
        ' Every row is overwritten, ignoring the all-True condition used by the S6 to S8 handlers.
        For I = 0 To 物料明細5_dgv.Rows.Count - 1
            物料明細5_dgv.Item(16, I).Value = S1_ch.Checked
            物料明細5_dgv.Item(17, I).Value = S2_ch.Checked
            物料明細5_dgv.Item(18, I).Value = S3_ch.Checked
            物料明細5_dgv.Item(19, I).Value = S4_ch.Checked
            物料明細5_dgv.Item(20, I).Value = S5_ch.Checked
            物料明細5_dgv.Item(21, I).Value = S6_ch.Checked
            物料明細5_dgv.Item(22, I).Value = S7_ch.Checked
            物料明細5_dgv.Item(23, I).Value = S8_ch.Checked
        Next
    End Sub

    Private Sub 翻譯_bt_Click(sender As Object, e As EventArgs) Handles 翻譯_bt.Click

        ' An empty name stops here, before anything is sent for translation.
        If 物料品名_tb.Text = "" Then
            Dim intelligentMSG As String = "沒有資料! / Tidak ada Informasi!"
            MsgBox(intelligentMSG)
            Exit Sub
        End If

        翻譯 = Replace(物料品名_tb.Text, vbNewLine, " ")
        ' Newlines are replaced by spaces so a multi-line name goes out as one line. No result is
        ' read here; the timer below watches for ch.txt.
        GOOGLE翻譯.MyModule2.執行翻譯() '呼叫GOOGLE翻譯模組語法

        等待翻譯_tim.Enabled = True
    End Sub

    Private Sub 等待翻譯_tim_Tick(sender As Object, e As EventArgs) Handles 等待翻譯_tim.Tick
        Dim strPath = Application.StartupPath
        ' The working folder is checked first, then the startup folder. Only ch.txt is tested, but
        ' en.txt and in.txt are then opened as if present.
        If System.IO.File.Exists("ch.txt") = True Then
            等待翻譯_tim.Enabled = False
            Dim objReader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader("ch.txt")
            Dim strInput As String
            ' Only the first line of each file is used.
            strInput = objReader.ReadLine()
            品名1_tb.Text = strInput
            objReader.Close()

            objReader = My.Computer.FileSystem.OpenTextFileReader("en.txt")
            strInput = objReader.ReadLine()
            品名2_tb.Text = strInput
            objReader.Close()

            objReader = My.Computer.FileSystem.OpenTextFileReader("in.txt")
            strInput = objReader.ReadLine()
            品名3_tb.Text = strInput
            objReader.Close()
            Dim intelligent2MSG As String = "翻譯完成! / Terjemahan Selesai!"
            MsgBox(intelligent2MSG)
        ElseIf System.IO.File.Exists(strPath & "\ch.txt") = True Then
            等待翻譯_tim.Enabled = False
            '檔案存在
            Dim objReader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(strPath & "\ch.txt")
            ' Same reads as above, using full paths under the startup folder.
            Dim strInput As String
            strInput = objReader.ReadLine()
            品名1_tb.Text = strInput
            objReader.Close()

            objReader = My.Computer.FileSystem.OpenTextFileReader(strPath & "\en.txt")
            strInput = objReader.ReadLine()
            品名2_tb.Text = strInput
            objReader.Close()

            objReader = My.Computer.FileSystem.OpenTextFileReader(strPath & "\in.txt")
            strInput = objReader.ReadLine()
            品名3_tb.Text = strInput
            objReader.Close()
            Dim intelligent2MSG As String = "翻譯完成! / Terjemahan Selesai!"
            MsgBox(intelligent2MSG)
        End If
    End Sub

    ''' <summary>
    ''' This handles Click, not CheckedChanged, so only a user click toggles the textbox; setting
    ''' Checked in code does not.
    ''' </summary>
    Private Sub 新增群組_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 新增群組_ch.Click
        If 新增群組_ch.Checked = True Then
            群組碼_tb.Enabled = True
        Else
            群組碼_tb.Enabled = False
        End If
    End Sub

    Private Sub 物料群組1_Panel_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles 物料群組1_Panel.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' This records the grab point inside the panel.
            OldX = e.X
            OldY = e.Y
            drag = True
        End If
    End Sub

    Private Sub 物料群組1_Panel_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles 物料群組1_Panel.MouseMove
        ' e.X is relative to the panel, which moves with the mouse, so the offset stays tied to
        ' the grab point. For example, grabbed at X=10 with the mouse now at X=15, Left grows by
        ' 5.
        If drag Then
            物料群組1_Panel.Left = CInt(物料群組1_Panel.Left + e.X - OldX)
            物料群組1_Panel.Top = CInt(物料群組1_Panel.Top + e.Y - OldY)
        End If
    End Sub

    Private Sub 物料群組1_Panel_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles 物料群組1_Panel.MouseUp
        ' Releasing any mouse button ends the drag.
        drag = False
    End Sub

End Class

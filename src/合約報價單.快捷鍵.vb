' Handles keyboard shortcuts and grid clicks for a two-tab quotation form. Ctrl+S saves the table
' on the current tab, and F1 turns that tab's keyboard-lock check box on or off. While the lock is
' on, digit, operator, Enter, Escape and Backspace keys press the matching on-screen calculator
' buttons instead of typing. The grid click handlers toggle a row's selection and recolour rows,
' load a material picture, or fill text boxes and reload a dependent grid. Values are passed to
' the shared SQL routines through Module1.PA and Module1.PA2, which are set just before each call;
' the picture handlers then read rows from dr and close conn.
Imports System.IO

Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every key reaching the form goes through three independent checks in turn: save, lock
    ''' toggle, then calculator routing. One key can therefore trigger more than one of them. Ctrl+S
    ''' or F1 also reaches the Select Case, but neither key has a case there, so nothing more
    ''' happens.
    ''' </summary>
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Comparisons bind tighter than And in VB, so this reads as e.Control And (e.KeyCode =
        ' Keys.S), and both operands are Booleans. Tab index 0 saves the summary table through its
        ' save button, and any other tab index saves the detail table.
        If e.Control And e.KeyCode = Keys.S Then
            If TabControl1.SelectedIndex = 0 Then
                報價總表存檔_bt.PerformClick()
            ElseIf TabControl1.SelectedIndex <> 0 Then
                報價明細表存檔_bt.PerformClick()
            End If
        End If
        ' F1 flips the lock check box for the current tab only. Tab 0 owns 鍵盤鎖定1_ch and every
        ' other tab shares 鍵盤鎖定2_ch, so each tab keeps its own lock state.
        If e.KeyCode = Keys.F1 Then
            If TabControl1.SelectedIndex = 0 Then
                ' Toggling the Checked property by hand has the same effect as Checked = Not
                ' Checked, and any CheckedChanged handler runs either way.
                If 鍵盤鎖定1_ch.Checked = True Then
                    鍵盤鎖定1_ch.Checked = False
                Else
                    鍵盤鎖定1_ch.Checked = True
                End If
            ElseIf TabControl1.SelectedIndex <> 0 Then
                ' This is the same toggle for the lock used by every tab other than the first.
                If 鍵盤鎖定2_ch.Checked = True Then
                    鍵盤鎖定2_ch.Checked = False
                Else
                    鍵盤鎖定2_ch.Checked = True
                End If
            End If
        End If
        ' Calculator routing runs only while the current tab's lock is checked. Otherwise keys go
        ' to whatever control has focus as normal.
        If TabControl1.SelectedIndex = 0 Then
            If 鍵盤鎖定1_ch.Checked = True Then
                ' Every case below follows one pattern: make the target button active, raise its
                ' Click with PerformClick, then move focus back to 等於_bt. As a result, focus rests
                ' on the equals button after each mapped key. e.KeyCode carries no modifier bits,
                ' so Shift+8 arrives as Keys.D8 and enters the digit 8 rather than a multiply.
                Select Case e.KeyCode
                    'NumPad數字鍵1~9
                    Case Keys.NumPad1
                        ' Numeric keypad digits 1 through 0 map onto the digit buttons A1_bt
                        ' through A0_bt.
                        Me.ActiveControl = A1_bt
                        A1_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.NumPad2
                        Me.ActiveControl = A2_bt
                        A2_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.NumPad3
                        Me.ActiveControl = A3_bt
                        A3_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.NumPad4
                        Me.ActiveControl = A4_bt
                        A4_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.NumPad5
                        Me.ActiveControl = A5_bt
                        A5_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.NumPad6
                        Me.ActiveControl = A6_bt
                        A6_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.NumPad7
                        Me.ActiveControl = A7_bt
                        A7_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.NumPad8
                        Me.ActiveControl = A8_bt
                        A8_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.NumPad9
                        Me.ActiveControl = A9_bt
                        A9_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.NumPad0
                        Me.ActiveControl = A0_bt
                        A0_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    ' The keypad decimal key and the main-row period key (case further down) both
                    ' press the same decimal-point button.
                    Case Keys.Decimal
                        Me.ActiveControl = 小數點_bt
                        小數點_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    ' The top-row digit keys repeat the keypad mapping, so either set of number
                    ' keys enters digits.
                    Case Keys.D1
                        Me.ActiveControl = A1_bt
                        A1_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D2
                        Me.ActiveControl = A2_bt
                        A2_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D3
                        Me.ActiveControl = A3_bt
                        A3_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D4
                        Me.ActiveControl = A4_bt
                        A4_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D5
                        Me.ActiveControl = A5_bt
                        A5_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D6
                        Me.ActiveControl = A6_bt
                        A6_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D7
                        Me.ActiveControl = A7_bt
                        A7_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D8
                        Me.ActiveControl = A8_bt
                        A8_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D9
                        Me.ActiveControl = A9_bt
                        A9_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D0
                        Me.ActiveControl = A0_bt
                        A0_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    ' Keys.OemPeriod is the main-row period key, which pairs with the keypad
                    ' Decimal case above.
                    Case Keys.OemPeriod
                        Me.ActiveControl = 小數點_bt
                        小數點_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    ' Delete and Backspace (case further down) both press the backspace button, so
                    ' both erase one character the same way.
                    Case Keys.Delete
                        Me.ActiveControl = 倒退_bt
                        倒退_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    ' Only the keypad multiply key is mapped. No main-row key reaches the multiply
                    ' button.
                    Case Keys.Multiply
                        Me.ActiveControl = 乘_bt
                        乘_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    ' Keypad minus and the main-row minus key (next case) both press the subtract
                    ' button.
                    Case Keys.Subtract
                        Me.ActiveControl = 減_bt
                        減_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.OemMinus
                        Me.ActiveControl = 減_bt
                        減_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    ' Keypad plus is mapped here, and the next case maps Keys.Oemplus, the
                    ' main-row "=/+" key. An unshifted "=" on that key therefore adds; it does not
                    ' evaluate.
                    Case Keys.Add
                        Me.ActiveControl = 加_bt
                        加_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.Oemplus
                        Me.ActiveControl = 加_bt
                        加_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    ' Keys.OemQuestion is the "/?" key, so an unshifted slash divides, just like
                    ' keypad Divide.
                    Case Keys.OemQuestion
                        Me.ActiveControl = 除_bt
                        除_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.Divide
                        Me.ActiveControl = 除_bt
                        除_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.Back
                        Me.ActiveControl = 倒退_bt
                        倒退_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    ' Enter is the only key that clicks the equals button itself. The focus lines
                    ' after it just leave focus where it already is.
                    Case Keys.Enter
                        Me.ActiveControl = 等於_bt
                        等於_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    ' Escape presses the clear button, and focus returns to the equals button as
                    ' for every other key.
                    Case Keys.Escape
                        Me.ActiveControl = 清除_bt
                        清除_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                End Select
            End If
        ElseIf TabControl1.SelectedIndex <> 0 Then
            ' Every tab other than the first shares one calculator. Its operator, decimal,
            ' backspace, clear and equals buttons carry the "1" suffix. The digit keys still press
            ' the same A0_bt through A9_bt buttons used on the first tab.
            If 鍵盤鎖定2_ch.Checked = True Then
                Select Case e.KeyCode
                    'NumPad數字鍵1~9
                    Case Keys.NumPad1
                        Me.ActiveControl = A1_bt
                        A1_bt.PerformClick()
                        ' On these tabs focus returns to 等於1_bt, not 等於_bt.
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.NumPad2
                        Me.ActiveControl = A2_bt
                        A2_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.NumPad3
                        Me.ActiveControl = A3_bt
                        A3_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.NumPad4
                        Me.ActiveControl = A4_bt
                        A4_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.NumPad5
                        Me.ActiveControl = A5_bt
                        A5_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.NumPad6
                        Me.ActiveControl = A6_bt
                        A6_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.NumPad7
                        Me.ActiveControl = A7_bt
                        A7_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.NumPad8
                        Me.ActiveControl = A8_bt
                        A8_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.NumPad9
                        Me.ActiveControl = A9_bt
                        A9_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.NumPad0
                        Me.ActiveControl = A0_bt
                        A0_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    ' This uses the decimal-point button of the second calculator; main-row period
                    ' (case further down) does the same.
                    Case Keys.Decimal
                        Me.ActiveControl = 小數點1_bt
                        小數點1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D1
                        Me.ActiveControl = A1_bt
                        A1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D2
                        Me.ActiveControl = A2_bt
                        A2_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D3
                        Me.ActiveControl = A3_bt
                        A3_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D4
                        Me.ActiveControl = A4_bt
                        A4_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D5
                        Me.ActiveControl = A5_bt
                        A5_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D6
                        Me.ActiveControl = A6_bt
                        A6_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D7
                        Me.ActiveControl = A7_bt
                        A7_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D8
                        Me.ActiveControl = A8_bt
                        A8_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D9
                        Me.ActiveControl = A9_bt
                        A9_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D0
                        Me.ActiveControl = A0_bt
                        A0_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.OemPeriod
                        Me.ActiveControl = 小數點1_bt
                        小數點1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    ' Delete and Backspace both press 倒退1_bt here, mirroring the first tab.
                    Case Keys.Delete
                        Me.ActiveControl = 倒退1_bt
                        倒退1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.Multiply
                        Me.ActiveControl = 乘1_bt
                        乘1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.Subtract
                        Me.ActiveControl = 減1_bt
                        減1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.OemMinus
                        Me.ActiveControl = 減1_bt
                        減1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.Add
                        Me.ActiveControl = 加1_bt
                        加1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    ' As on the first tab, the "=/+" key adds rather than evaluating.
                    Case Keys.Oemplus
                        Me.ActiveControl = 加1_bt
                        加1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.OemQuestion
                        Me.ActiveControl = 除1_bt
                        除1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.Divide
                        Me.ActiveControl = 除1_bt
                        除1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.Back
                        Me.ActiveControl = 倒退1_bt
                        倒退1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    ' Enter evaluates with the second calculator's equals button.
                    Case Keys.Enter
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.Escape
                        Me.ActiveControl = 清除1_bt
                        清除1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' The handler is wired to CellClick, not CellContentClick, so a click anywhere in a data row
    ''' flips that row's "選擇" value. Clicking the same row twice returns it to its earlier state.
    ''' </summary>
    Private Sub 報價明細表2_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表2_dgv.CellClick
        ' A RowIndex of -1 means the column header was clicked; nothing is done for it.
        If e.RowIndex = -1 Then
        Else
            '連結控制按鈕 操作事件
            If 報價明細表2_dgv.Rows(e.RowIndex).Cells("選擇").Value = True Then
                報價明細表2_dgv.Rows(e.RowIndex).Cells("選擇").Value = False
            Else
                報價明細表2_dgv.Rows(e.RowIndex).Cells("選擇").Value = True
            End If
            '排除無料號被繪圖
            If 物料圖1_pb.Image IsNot Nothing Then 物料圖1_pb.Image.Dispose()
            物料圖1_pb.Image = Nothing
            ' The old picture was disposed and cleared above, so a row with a blank part rule
            ' leaves the picture box empty. This stops the previous row's picture from lingering.
            If 報價明細表2_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString = "" Then
            Else
                ' The image routine is called with no arguments, so the part rule is handed over
                ' in Module1.PA2, which must be assigned before the call.
                Module1.PA2 = 報價明細表2_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString
                SQL_跨介面共用.SQL_物料圖庫_圖檔讀取一()
                ' Every returned row replaces the picture and disposes the one before it, so when
                ' several rows match, the last one read is shown.
                Do While dr.Read = True
                    ' The empty array is only an initial value; the next line replaces it with the
                    ' byte array from the "圖檔" column.
                    Dim buf = New [Byte](-1) {}
                    buf = dr("圖檔")
                    ' The MemoryStream is not disposed here. GDI+ requires the stream behind
                    ' Image.FromStream to stay open while the image is in use, and closing it
                    ' early can break later drawing.
                    Dim ms = New System.IO.MemoryStream(buf)
                    If 物料圖1_pb.Image IsNot Nothing Then 物料圖1_pb.Image.Dispose()
                    物料圖1_pb.Image = System.Drawing.Image.FromStream(ms)
                Loop
                ' The connection is closed once the reader is exhausted. Zoom then scales the
                ' picture to fit the box while keeping its aspect ratio.
                conn.Close()
                物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom
            End If
            '零數 顏色變淡
            For i As Integer = 0 To 報價明細表2_dgv.Rows.Count - 1 Step +1
                ' A null or zero QTY gets white text, which makes it fade against the white
                ' background; any other value is black. For example, a QTY of 0 turns white and a
                ' QTY of 3 stays black. The null check has to come first, because a DBNull value
                ' cannot be compared with 0.
                If IsDBNull(報價明細表2_dgv.Rows(i).Cells("QTY").Value) Then
                    報價明細表2_dgv.Rows(i).Cells("QTY").Style.ForeColor = Color.White
                Else
                    ' This comparison is reached only for non-null values.
                    If 報價明細表2_dgv.Rows(i).Cells("QTY").Value = 0 Then
                        報價明細表2_dgv.Rows(i).Cells("QTY").Style.ForeColor = Color.White
                    Else
                        報價明細表2_dgv.Rows(i).Cells("QTY").Style.ForeColor = Color.Black
                    End If
                End If
            Next
            ' Only the clicked row's background is updated to match its new "選擇" value: light
            ' green when selected, white when cleared.
            If 報價明細表2_dgv.Rows(e.RowIndex).Cells("選擇").Value = True Then
                報價明細表2_dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
            Else
                報價明細表2_dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.White
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clicking a contract row copies its "合約編號" into 合約編號_1_tb and then calls Set_合約報價明細表1. Header
    ''' clicks (RowIndex -1) are ignored.
    ''' </summary>
    Private Sub 合約1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約1_dgv.CellClick
        If e.RowIndex = -1 Then
        Else

            合約編號_1_tb.Text = 合約1_dgv.Rows(e.RowIndex).Cells("合約編號").Value
            ' This call comes only after the text box has been updated.
            Set_合約報價明細表1()
            ' When the 放大 flag is True, the 縮放2_bt click handler runs once after the details are
            ' loaded.
            If 放大 = True Then
                縮放2_bt.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicking a BOM control row fills the item and serial text boxes from the "項目" and "流水號"
    ''' cells. Header clicks are ignored.
    ''' </summary>
    Private Sub BOM表控制_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles BOM表控制_dgv.CellClick
        If e.RowIndex = -1 Then
        Else
            主項目_tb.Text = BOM表控制_dgv.Rows(e.RowIndex).Cells("項目").Value.ToString
            項目流水_tb.Text = BOM表控制_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString
            ' Module1.PA takes the serial as text from the text box and is set before Set_BOM表明細
            ' runs, since that routine takes no arguments.
            Module1.PA = 項目流水_tb.Text
            ' This call runs on every row click, including a repeat click on the same row.
            Set_BOM表明細()
        End If
    End Sub

    ''' <summary>
    ''' The picture loading follows the same steps as in 報價明細表2_dgv_CellClick: clear and dispose the
    ''' old image, skip blank part rules, and show the last matching picture. It does not toggle
    ''' selection or recolour rows.
    ''' </summary>
    Private Sub BOM表明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles BOM表明細_dgv.CellClick
        If e.RowIndex = -1 Then
        Else
            '排除無料號被繪圖
            If 物料圖1_pb.Image IsNot Nothing Then 物料圖1_pb.Image.Dispose()
            物料圖1_pb.Image = Nothing
            ' A blank "料號原則" leaves the picture box empty, because the image was already cleared
            ' above.
            If BOM表明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString = "" Then
            Else
                ' The part rule goes to Module1.PA2 before the argument-less image routine is
                ' called.
                Module1.PA2 = BOM表明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString
                SQL_跨介面共用.SQL_物料圖庫_圖檔讀取一()
                ' Each row read replaces and disposes the previous picture, so the last matching
                ' row wins.
                Do While dr.Read = True
                    ' The empty array is immediately replaced by the "圖檔" bytes on the next line.
                    Dim buf = New [Byte](-1) {}
                    buf = dr("圖檔")
                    ' The stream stays open, as GDI+ requires for an image built with
                    ' Image.FromStream.
                    Dim ms = New System.IO.MemoryStream(buf)
                    If 物料圖1_pb.Image IsNot Nothing Then 物料圖1_pb.Image.Dispose()
                    物料圖1_pb.Image = System.Drawing.Image.FromStream(ms)
                Loop
                ' The connection is closed after all rows are read, and the picture is then set to
                ' Zoom so it fits the box.
                conn.Close()
                物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom
            End If
        End If
    End Sub


End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 合約文件圖庫管理
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 文檔類型_cb As ComboBox
    Friend WithEvents 合約號_tb As TextBox
    Friend WithEvents 文件號_tb As TextBox
    Friend WithEvents 版本_tb As TextBox
    Friend WithEvents 檔案名稱_tb As TextBox
    Friend WithEvents 副檔名_tb As TextBox
    Friend WithEvents 上傳日期_dtp As DateTimePicker
    Friend WithEvents 文檔說明1_tb As TextBox
    Friend WithEvents 文檔說明2_tb As TextBox
    Friend WithEvents 文檔說明3_tb As TextBox
    Friend WithEvents 查詢_bt As Button
    Friend WithEvents 新增文件_bt As Button
    Friend WithEvents 新增版本_bt As Button
    Friend WithEvents 修改存檔_bt As Button
    Friend WithEvents 文檔_dgv As DataGridView
    Friend WithEvents 紀錄_dgv As DataGridView

    ''' <summary>
    ''' Left: the contract number and its documents (each version a row). Right: the selected
    ''' document's fields, its three descriptions (繁體中文, English, Indonesian) and its history.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.文檔類型_cb = New ComboBox() : Me.合約號_tb = New TextBox() : Me.文件號_tb = New TextBox() With {.ReadOnly = True}
        Me.版本_tb = New TextBox() With {.ReadOnly = True} : Me.檔案名稱_tb = New TextBox() : Me.副檔名_tb = New TextBox()
        Me.上傳日期_dtp = New DateTimePicker() With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "yyyy/MM/dd"}
        Me.文檔說明1_tb = New TextBox() With {.Multiline = True} : Me.文檔說明2_tb = New TextBox() With {.Multiline = True} : Me.文檔說明3_tb = New TextBox() With {.Multiline = True}
        Me.查詢_bt = New Button() : Me.新增文件_bt = New Button() : Me.新增版本_bt = New Button() : Me.修改存檔_bt = New Button()
        Me.文檔_dgv = New DataGridView() : Me.紀錄_dgv = New DataGridView()
        Me.SuspendLayout()
        Dim 欄位 As Object()() = {
            New Object() {"合約號", Me.合約號_tb, 10, 10, 200}, New Object() {"文件號", Me.文件號_tb, 700, 10, 120},
            New Object() {"版次", Me.版本_tb, 900, 10, 60}, New Object() {"文檔類型", Me.文檔類型_cb, 700, 45, 180},
            New Object() {"上傳日期", Me.上傳日期_dtp, 960, 45, 130}, New Object() {"檔案名稱", Me.檔案名稱_tb, 700, 80, 260},
            New Object() {"副檔名", Me.副檔名_tb, 1040, 80, 70}, New Object() {"繁體中文", Me.文檔說明1_tb, 700, 115, 560},
            New Object() {"English", Me.文檔說明2_tb, 700, 185, 560}, New Object() {"Indonesian", Me.文檔說明3_tb, 700, 255, 560}}
        For Each f As Object() In 欄位
            Dim 框 As Control = f(1)
            Me.Controls.Add(New Label() With {.Text = f(0), .AutoSize = True, .Location = New Point(f(2), f(3) + 4)})
            框.SetBounds(f(2) + 75, f(3), f(4), If(TypeOf 框 Is TextBox AndAlso CType(框, TextBox).Multiline, 62, 23))
            Me.Controls.Add(框)
        Next
        Me.查詢_bt.Name = "查詢_bt" : Me.查詢_bt.Text = "查詢" : Me.查詢_bt.SetBounds(290, 5, 70, 34)
        Me.新增文件_bt.Name = "新增文件_bt" : Me.新增文件_bt.Text = "新增文件" : Me.新增文件_bt.SetBounds(700, 325, 100, 34)
        Me.新增版本_bt.Name = "新增版本_bt" : Me.新增版本_bt.Text = "新增版本" : Me.新增版本_bt.SetBounds(805, 325, 100, 34)
        Me.修改存檔_bt.Name = "修改存檔_bt" : Me.修改存檔_bt.Text = "修改存檔" : Me.修改存檔_bt.SetBounds(910, 325, 100, 34)
        For Each 格 As DataGridView In {Me.文檔_dgv, Me.紀錄_dgv}
            格.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill : 格.BackgroundColor = Color.White
            格.RowHeadersWidth = 5 : 格.AllowUserToAddRows = False : 格.ReadOnly = True
        Next
        Me.文檔_dgv.Name = "文檔_dgv" : Me.紀錄_dgv.Name = "紀錄_dgv"
        Me.文檔_dgv.SetBounds(10, 45, 680, 630) : Me.文檔_dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        Me.紀錄_dgv.SetBounds(700, 370, 640, 305) : Me.紀錄_dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Controls.AddRange(New Control() {Me.查詢_bt, Me.新增文件_bt, Me.新增版本_bt, Me.修改存檔_bt, Me.文檔_dgv, Me.紀錄_dgv})
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1349, 681)
        Me.Font = New Font("微軟正黑體", 9.0!)
        Me.Name = "合約文件圖庫管理"
        Me.Text = "合約文件圖庫管理"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class

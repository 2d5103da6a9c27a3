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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.文檔類型_cb = New System.Windows.Forms.ComboBox()
        Me.合約號_tb = New System.Windows.Forms.TextBox()
        Me.文件號_tb = New System.Windows.Forms.TextBox()
        Me.版本_tb = New System.Windows.Forms.TextBox()
        Me.檔案名稱_tb = New System.Windows.Forms.TextBox()
        Me.副檔名_tb = New System.Windows.Forms.TextBox()
        Me.上傳日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.文檔說明1_tb = New System.Windows.Forms.TextBox()
        Me.文檔說明2_tb = New System.Windows.Forms.TextBox()
        Me.文檔說明3_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        Me.文檔類型_cb.Name = "文檔類型_cb"
        Me.文檔類型_cb.Size = New System.Drawing.Size(140, 23)
        Me.文檔類型_cb.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.文檔類型_cb)
        Me.合約號_tb.Name = "合約號_tb"
        Me.合約號_tb.Size = New System.Drawing.Size(120, 23)
        Me.合約號_tb.Location = New System.Drawing.Point(160, 12)
        Me.Controls.Add(Me.合約號_tb)
        Me.文件號_tb.Name = "文件號_tb"
        Me.文件號_tb.Size = New System.Drawing.Size(120, 23)
        Me.文件號_tb.Location = New System.Drawing.Point(288, 12)
        Me.Controls.Add(Me.文件號_tb)
        Me.版本_tb.Name = "版本_tb"
        Me.版本_tb.Size = New System.Drawing.Size(120, 23)
        Me.版本_tb.Location = New System.Drawing.Point(416, 12)
        Me.Controls.Add(Me.版本_tb)
        Me.檔案名稱_tb.Name = "檔案名稱_tb"
        Me.檔案名稱_tb.Size = New System.Drawing.Size(120, 23)
        Me.檔案名稱_tb.Location = New System.Drawing.Point(544, 12)
        Me.Controls.Add(Me.檔案名稱_tb)
        Me.副檔名_tb.Name = "副檔名_tb"
        Me.副檔名_tb.Size = New System.Drawing.Size(120, 23)
        Me.副檔名_tb.Location = New System.Drawing.Point(12, 41)
        Me.Controls.Add(Me.副檔名_tb)
        Me.上傳日期_dtp.Name = "上傳日期_dtp"
        Me.上傳日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.上傳日期_dtp.Location = New System.Drawing.Point(140, 41)
        Me.Controls.Add(Me.上傳日期_dtp)
        Me.文檔說明1_tb.Name = "文檔說明1_tb"
        Me.文檔說明1_tb.Size = New System.Drawing.Size(120, 23)
        Me.文檔說明1_tb.Location = New System.Drawing.Point(278, 41)
        Me.Controls.Add(Me.文檔說明1_tb)
        Me.文檔說明2_tb.Name = "文檔說明2_tb"
        Me.文檔說明2_tb.Size = New System.Drawing.Size(120, 23)
        Me.文檔說明2_tb.Location = New System.Drawing.Point(406, 41)
        Me.Controls.Add(Me.文檔說明2_tb)
        Me.文檔說明3_tb.Name = "文檔說明3_tb"
        Me.文檔說明3_tb.Size = New System.Drawing.Size(120, 23)
        Me.文檔說明3_tb.Location = New System.Drawing.Point(534, 41)
        Me.Controls.Add(Me.文檔說明3_tb)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 84)
        Me.Name = "合約文件圖庫管理"
        Me.Text = "合約文件圖庫管理"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class

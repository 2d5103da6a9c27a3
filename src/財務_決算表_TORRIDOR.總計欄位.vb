<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 財務_決算表_TORRIDOR
    Inherits System.Windows.Forms.Form

    'Windows 窗體設計工具需要這項程序
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so any method whose Handles clause names one of these controls receives
    ''' its events, and Friend so code anywhere in the assembly can reach them. Each stays Nothing
    ''' until assigned.
    ''' </summary>
    Friend WithEvents 結存1_tb As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents 總資本_tb As TextBox
    Friend WithEvents 總收入_tb As TextBox
    Friend WithEvents 總支出_tb As TextBox
    Friend WithEvents 總損益_tb As TextBox
    Friend WithEvents 損益_tb1 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents 匯差1_tb As TextBox
    Friend WithEvents Label20 As Label
    ''' <summary>
    ''' Its Click only runs code that a Handles clause or AddHandler attaches.
    ''' </summary>
    Friend WithEvents 彙總資料存檔_bt As Button
    Friend WithEvents PictureBox1 As PictureBox

#Region "dt"
#End Region

End Class

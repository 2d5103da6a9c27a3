' Declares the controls of a Windows form as Friend WithEvents fields of a designer-generated
' partial class, so that code in the same assembly can reach them and handle their events through
' Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 財務_決算表_LANTAVIA
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each of these text box and label fields is Nothing until a control is assigned to it, so
    ''' reading its Text before then throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents 資本6_tb As TextBox
    Friend WithEvents 月結5_tb As TextBox
    Friend WithEvents 支出5_tb As TextBox
    Friend WithEvents 收入5_tb As TextBox
    Friend WithEvents 資本5_tb As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents 支出1_tb As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents 收入1_tb As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents 重新整理_bt As Button
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    ''' <summary>
    ''' Because these grid fields are WithEvents, assigning a new grid to one unhooks any
    ''' Handles-bound handlers from the old grid and hooks them to the new one.
    ''' </summary>
    Friend WithEvents 月12_dgv As DataGridView
    Friend WithEvents 月11_dgv As DataGridView
    Friend WithEvents 月10_dgv As DataGridView
    Friend WithEvents 月9_dgv As DataGridView
    Friend WithEvents 月8_dgv As DataGridView
    Friend WithEvents 月7_dgv As DataGridView
    Friend WithEvents 月6_dgv As DataGridView
    Friend WithEvents 月5_dgv As DataGridView
    Friend WithEvents 月1_dgv As DataGridView
    Friend WithEvents 年份_cb As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents 主表_dgv As DataGridView

End Class

Imports DotNetBarcode
Imports System.ComponentModel
Imports System.Windows
Imports System.Runtime.InteropServices
Imports System.Management

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 物料資料庫
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents A7_tb As System.Windows.Forms.TextBox
    Friend WithEvents A6_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents 規格表頭_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 規格庫表頭_lb As System.Windows.Forms.Label
    Friend WithEvents 修改料號權限_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 規格庫抬頭指定3_lb As System.Windows.Forms.Label
    Friend WithEvents 物料群組_語言1_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 群組碼1_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents 語轉扭_bt As System.Windows.Forms.Button

    ''' <summary>
    ''' ReadOnly fixes only which DataSet this field refers to. The tables and rows inside it can
    ''' still be added, changed or cleared at any time.
    ''' </summary>
    Private ReadOnly ds12 As New DataSet
    ''' <summary>
    ''' This starts at 0 until it is assigned.
    ''' </summary>
    Private EDR As Integer
    ''' <summary>
    ''' All five start as Nothing, not as an empty string. VB's = comparison treats Nothing like "",
    ''' but member calls such as .Length or .Trim on them throw NullReferenceException until a value
    ''' is assigned.
    ''' </summary>
    Private ESTR, KKK1, KKK2, KKK3, KKK4 As String
    ''' <summary>
    ''' 語言轉換讀取 fills 對話框(0) to 對話框(22) from "對話框1" to "對話框23".
    ''' </summary>
    Private ReadOnly 對話框(22) As String
    ''' <summary>
    ''' The group picked on each of the five copy/compare tabs, 群組碼(0) to 群組碼(4).
    ''' </summary>
    Private 群組碼(4) As String
    ''' <summary>
    ''' This starts as Nothing, so compare it with = or String.IsNullOrEmpty rather than calling
    ''' members on it directly.
    ''' </summary>
    Private 原則說明異動 As String
    ''' <summary>
    ''' This starts as False until it is assigned.
    ''' </summary>
    Private 是否有資料 As Boolean
    ''' <summary>
    ''' OldX and OldY are 64-bit Long, while Windows Forms mouse coordinates and control positions
    ''' are Integer. Storing an Integer here widens implicitly. Writing the value back to a
    ''' Location, Left or Top needs an explicit CInt under Option Strict On, and that CInt throws
    ''' OverflowException if the value falls outside the Integer range.
    ''' </summary>
    Private OldX As Long
    Private OldY As Long
    ''' <summary>
    ''' This starts as False until it is assigned.
    ''' </summary>
    Private drag As Boolean
End Class

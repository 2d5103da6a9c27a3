' Partial declaration of a Windows Forms form that holds its controls and a few form-level fields,
' while layout and event code live in the other part of the class. The numeric inputs, text and
' combo boxes, check boxes and grid are declared WithEvents so methods in the class can bind to
' their events with Handles clauses. The other fields are shared state: Excel interop objects that
' outlive a single call, and mouse coordinates with a flag that persist between separate mouse
' events.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Media
Imports CefSharp
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 合約請款單
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The five 工程款 inputs are numbered 1 to 5 like the ANUD and BNUD groups below; because they
    ''' are WithEvents, assigning a new control to one of these fields moves its Handles-bound
    ''' handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents 工程款5_nud As NumericUpDown
    Friend WithEvents 工程款4_nud As NumericUpDown
    Friend WithEvents 工程款3_nud As NumericUpDown
    Friend WithEvents 工程款1_nud As NumericUpDown
    Friend WithEvents 工程款2_nud As NumericUpDown
    Friend WithEvents 稅額顯示_lb As Label
    Friend WithEvents CH2 As CheckBox
    Friend WithEvents CH1 As CheckBox
    Friend WithEvents Label386 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents Label387 As Label
    Friend WithEvents Label372 As Label
    Friend WithEvents 客戶名稱_tb As ComboBox
    Friend WithEvents Label375 As Label
    Friend WithEvents 工程名稱_中_tb As TextBox
    Friend WithEvents 工程名稱_英_tb As TextBox
    Friend WithEvents Label378 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents 合約編號_tb As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents 合約編號1_cb As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents 關鍵字搜尋_tb As TextBox
    Friend WithEvents BNUD5 As NumericUpDown
    Friend WithEvents BNUD4 As NumericUpDown
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents BNUD3 As NumericUpDown
    Friend WithEvents BNUD2 As NumericUpDown
    Friend WithEvents BNUD1 As NumericUpDown
    Friend WithEvents Label33 As Label
    Friend WithEvents ANUD5 As NumericUpDown
    Friend WithEvents ANUD4 As NumericUpDown
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents ANUD3 As NumericUpDown
    Friend WithEvents ANUD2 As NumericUpDown
    Friend WithEvents ANUD1 As NumericUpDown
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents 附錄編號_tb As TextBox
    Friend WithEvents 合約附錄_dgv As DataGridView
    Friend WithEvents NUD6 As NumericUpDown
    Friend WithEvents NUD5 As NumericUpDown
    Friend WithEvents NUD4 As NumericUpDown
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label388 As Label
    Friend WithEvents Label390 As Label
    Friend WithEvents Label389 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label25 As Label

    ''' <summary>
    ''' Dim at class level makes this a Private instance field; ESTR is Nothing until some method
    ''' assigns it.
    ''' </summary>
    Dim ESTR As String

    ''' <summary>
    ''' Application, workbook and sheet are kept as fields so an Excel instance opened in one method
    ''' stays reachable from later ones; each is Nothing until assigned.
    ''' </summary>
    Dim xlApp As Microsoft.Office.Interop.Excel.Application
    Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
    Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet

    ''' <summary>
    ''' Long is 64-bit in VB.NET, so these hold any Integer mouse coordinate without overflow;
    ''' together with drag they keep state between separate mouse events.
    ''' </summary>
    Dim OldX As Long
    Dim OldY As Long
    Dim drag As Boolean

    ''' <summary>
    ''' Boolean fields default to False, so 放大 reads False until code sets it.
    ''' </summary>
    Dim 放大 As Boolean

End Class

' Declares the controls of a Windows Forms window and five data sets it holds. The class derives
' from Form and is marked as designer-generated, so the Windows Forms designer treats these
' declarations as its own. The fields cover group boxes, labels, text boxes, three combo boxes,
' four date pickers, nine buttons and five data grids. Every control is typed WithEvents, so event
' handlers in other parts of this partial class can bind to them through Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 財務流水帳系統
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in this assembly reach each control, not only this form. WithEvents
    ''' means a Handles clause on a method of this class attaches to the control automatically.
    ''' Assigning a new control to the field moves those handlers to it, and assigning Nothing
    ''' detaches them.
    ''' </summary>
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label190 As Label
    Friend WithEvents Label147 As Label
    Friend WithEvents Label148 As Label
    Friend WithEvents Label149 As Label
    Friend WithEvents Label150 As Label
    Friend WithEvents Label151 As Label
    Friend WithEvents Label152 As Label
    Friend WithEvents Label153 As Label
    Friend WithEvents Label154 As Label
    Friend WithEvents Label155 As Label
    Friend WithEvents Label156 As Label
    Friend WithEvents Label157 As Label
    Friend WithEvents Label158 As Label
    Friend WithEvents Label144 As Label
    Friend WithEvents Label145 As Label
    Friend WithEvents Label146 As Label
    Friend WithEvents GroupBox5 As GroupBox
    ''' <summary>
    ''' A DataGridView shows nothing until rows or a DataSource are given to it. The DataSet fields
    ''' at the end are the only data holders this file declares.
    ''' </summary>
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents TextBox57 As TextBox
    ''' <summary>
    ''' The buttons appear out of numeric order. Field order here has no effect on layout or tab
    ''' order, which come from each control's properties and its place in a Controls collection.
    ''' </summary>
    Friend WithEvents Button8 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Label143 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents TextBox1 As TextBox
    ''' <summary>
    ''' A DateTimePicker's Value is a DateTime that carries a time of day as well as a date, which
    ''' matters when it is compared with stored dates.
    ''' </summary>
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label215 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Label216 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label217 As Label
    Friend WithEvents Label218 As Label
    Friend WithEvents Label219 As Label
    Friend WithEvents Label220 As Label
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Label221 As Label
    Friend WithEvents TextBox38 As TextBox
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents Label232 As Label
    Friend WithEvents TextBox41 As TextBox
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Button6 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox56 As TextBox
    Friend WithEvents TextBox55 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label191 As Label
    Friend WithEvents Label192 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents DateTimePicker3 As DateTimePicker
    Friend WithEvents DateTimePicker2 As DateTimePicker
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label16 As Label
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label29 As Label
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents TextBox23 As TextBox
    Friend WithEvents TextBox25 As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents DataGridView3 As DataGridView
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents DataGridView5 As DataGridView
    Friend WithEvents DataGridView4 As DataGridView
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Button9 As Button
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents DateTimePicker4 As DateTimePicker
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents TextBox21 As TextBox
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents TextBox24 As TextBox
    Friend WithEvents TextBox26 As TextBox
    Friend WithEvents TextBox27 As TextBox
    Friend WithEvents TextBox28 As TextBox
    Friend WithEvents TextBox29 As TextBox
    Friend WithEvents TextBox30 As TextBox

    ''' <summary>
    ''' The five DataSet fields share one declaration and one type. Being ReadOnly with no
    ''' initializer, each stays Nothing unless a constructor of this class assigns it. Later methods
    ''' can fill or clear the tables inside a set, but cannot replace the set itself.
    ''' </summary>
    Private ReadOnly ds, ds1, ds2, ds3, ds4 As DataSet

End Class

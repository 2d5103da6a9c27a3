' Partial Windows Forms class that holds the form's constructor, its disposal logic and its
' fields: WithEvents references to grids, buttons, text boxes, combo boxes, check boxes and
' labels, plus nine DataSets and four running-sum strings. The constructor runs
' InitializeComponent first, so everything else in the class can rely on the control fields being
' set.
Imports System.Data.OleDb
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 機台零件BOM表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control fields stay Nothing until InitializeComponent has run, so any setup code should
    ''' follow this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' The container is released only on explicit disposal, not during finalization, and
            ' only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new control to a
    ''' field moves those handlers with it.
    ''' </summary>
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents DataGridView8 As DataGridView
    Friend WithEvents Label12 As Label
    Friend WithEvents DataGridView7 As DataGridView
    Friend WithEvents Label11 As Label
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Button15 As Button
    Friend WithEvents DataGridView6 As DataGridView
    Friend WithEvents Button14 As Button
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents DataGridView5 As DataGridView
    Friend WithEvents DataGridView4 As DataGridView
    Friend WithEvents DataGridView3 As DataGridView
    Friend WithEvents Button13 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Button2 As Button
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents Button1 As Button
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents DataGridView9 As DataGridView
    Friend WithEvents Label13 As Label
    Friend WithEvents TextBox8 As TextBox

    ''' <summary>
    ''' With As New on a list, each name gets its own DataSet. ReadOnly fixes the reference, not the
    ''' tables inside it.
    ''' </summary>
    Private ReadOnly ds, ds1, ds2, ds3, ds4, ds5, ds6, ds7, ds8 As New DataSet
    Private 條件 As String
    ''' <summary>
    ''' Each sum starts as the text "0" rather than Nothing, so converting it before any total is
    ''' stored gives zero.
    ''' </summary>
    Private 加總1 As String = "0"
    Private 加總2 As String = "0"
    Private 加總3 As String = "0"
    Private 加總4 As String = "0"
    Private KE As Integer
End Class

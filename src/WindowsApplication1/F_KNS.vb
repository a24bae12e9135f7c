' Declares the controls and a few private fields of a Windows Forms window, as one part of a
' partial class. The controls include a data grid with text columns, numeric up-down inputs with
' their labels and text boxes, group boxes, panels, a table layout, a tab control with three pages
' and a chart. Every control field is declared WithEvents, so methods of this class can attach to
' the controls' events with Handles clauses, and Friend, so other code in the same assembly can
' reach them. The trailing Decimal and Integer fields are private state that the rest of the class
' shares.
Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class F_KNS
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets other code in this assembly read or change these controls directly, so
    ''' renaming or removing a field can break callers outside this class.
    ''' </summary>
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblNasos As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents grdTime As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so reading any of these inputs gives exact decimal values
    ''' rather than floating-point ones.
    ''' </summary>
    Friend WithEvents num1off As System.Windows.Forms.NumericUpDown
    Friend WithEvents num2off As System.Windows.Forms.NumericUpDown
    Friend WithEvents num1on As System.Windows.Forms.NumericUpDown
    Friend WithEvents num2on As System.Windows.Forms.NumericUpDown
    Friend WithEvents num3on As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numAvr As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtNasosCount As System.Windows.Forms.TextBox
    Friend WithEvents txtNasos As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents numPloshEmk As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl1off As System.Windows.Forms.Label
    Friend WithEvents lbl2off As System.Windows.Forms.Label
    Friend WithEvents lbl1on As System.Windows.Forms.Label
    Friend WithEvents lbl2on As System.Windows.Forms.Label
    Friend WithEvents lbl3on As System.Windows.Forms.Label
    Friend WithEvents lblAvr As System.Windows.Forms.Label
    Friend WithEvents lblNasosMin As System.Windows.Forms.Label
    Friend WithEvents tabGrafik As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents pnlGrafik As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column26 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The short type names from here on compile only because System.Windows.Forms is imported for
    ''' the project; the fields above spell out the full namespace.
    ''' </summary>
    Friend WithEvents TabPage3 As TabPage
    ''' <summary>
    ''' DataVisualization.Charting.Chart resolves against the imported System.Windows.Forms
    ''' namespace, so the project must reference the Windows Forms charting assembly.
    ''' </summary>
    Friend WithEvents chrtGraf As DataVisualization.Charting.Chart
    Friend WithEvents Label12 As Label
    Friend WithEvents numMash As NumericUpDown
    Friend WithEvents Column19 As DataGridViewTextBoxColumn
    Friend WithEvents Column20 As DataGridViewTextBoxColumn
    Friend WithEvents Column21 As DataGridViewTextBoxColumn
    Friend WithEvents Column22 As DataGridViewTextBoxColumn
    Friend WithEvents Column23 As DataGridViewTextBoxColumn
    Friend WithEvents Column24 As DataGridViewTextBoxColumn
    Friend WithEvents Column25 As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents numStokAbonent As NumericUpDown
    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents numDop As NumericUpDown

    ''' <summary>
    ''' Dim at class level makes these Private instance fields, each starting at zero; being
    ''' Decimal, they match NumericUpDown.Value without conversion.
    ''' </summary>
    Dim RashSec, Kmax, Kmin As Decimal
    ''' <summary>
    ''' Private Integer fields, each also starting at zero for every new instance of the form.
    ''' </summary>
    Dim X, Y As Integer
End Class
End Namespace

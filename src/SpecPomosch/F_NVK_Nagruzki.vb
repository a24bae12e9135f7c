Namespace SpecPomosch
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_NVK_Nagruzki
    Inherits System.Windows.Forms.Form

    'Требуется для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The Friend WithEvents fields can be reached from the whole assembly. A method with a Handles
    ''' clause on one of these fields follows the field, not a fixed object. If code assigns a new
    ''' control to the field, that handler is detached from the old control and attached to the new
    ''' one.
    ''' </summary>
    Friend WithEvents lblQSumA As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal and must stay between Minimum and Maximum. Setting it
    ''' outside that range throws ArgumentOutOfRangeException, so clamp any value computed elsewhere
    ''' before assigning it.
    ''' </summary>
    Friend WithEvents numKolodec As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Declaring the column fields separately does not place them in any grid. A column appears in
    ''' a grid only once it is added to that grid's Columns collection.
    ''' </summary>
    Friend WithEvents grdRaschyot As System.Windows.Forms.DataGridView
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblSummLitr As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsNaimen As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents txtExport As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ProgressBar.Value has the same rule: any value outside Minimum to Maximum throws, so a loop
    ''' that advances it must not step past Maximum.
    ''' </summary>
    Friend WithEvents prMain As System.Windows.Forms.ProgressBar
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsEdit As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' This field needs the System.Windows.Forms.DataVisualization assembly referenced, or the form
    ''' will not build.
    ''' </summary>
    Friend WithEvents chrtGraf As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Cells of these text box columns can hold any object, and the grid shows that value formatted
    ''' as text.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is the only checkbox column among these; its cells hold check states, not text.
    ''' </summary>
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewCheckBoxColumn

    ''' <summary>
    ''' A class-level Dim is Private to the form. It starts at zero for each new form instance and
    ''' keeps its value between calls, so each drawing pass begins from whatever the previous one
    ''' left.
    ''' </summary>
    Dim Y As Integer    'Координата Y для рисовния схемы взаимного расположения сооружений
    ''' <summary>
    ''' Decimal stores base-ten fractions such as 0.1 exactly, which Single cannot, so values moved
    ''' through it keep their decimal form in the file.
    ''' </summary>
    Dim Sum_Dec As Decimal  'Десятичное число для вывода в результирующий файл
End Class
End Namespace

' Declares, for a partial form class marked as designer-generated, the controls the form shows as
' Friend WithEvents fields, plus four private working fields.
Imports MySql.Data.MySqlClient

Namespace SpecPomosch
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class F_Liven
    Inherits System.Windows.Forms.Form

    'Требуется системой Windows Forms Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any part of this partial class bind handlers with Handles clauses, and
    ''' assigning a new instance to such a field moves those bindings to it; Friend makes each
    ''' control reachable from the rest of the assembly.
    ''' </summary>
    Friend WithEvents Label17 As Label
    Friend WithEvents txtSkorostT As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents txtDlinaT As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtSkorostL As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtDlinaL As TextBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents rbtnGroup2 As RadioButton
    Friend WithEvents rbtnGroup1 As RadioButton
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label20 As Label
    Friend WithEvents txtKoefM As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents txtRashM As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents txtGroupK As TextBox
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents Label26 As Label
    Friend WithEvents txtTimeOchist As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents txtTimeOtst As TextBox
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Label25 As Label
    Friend WithEvents txtTimeReg As TextBox
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents Label23 As Label
    Friend WithEvents txtTalK As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtUborkaK As TextBox
    ''' <summary>
    ''' Column2 holds text cells, while the two image columns after it render Image values in their
    ''' cells rather than text.
    ''' </summary>
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents colOboznachen As DataGridViewImageColumn
    Friend WithEvents colFormula As DataGridViewImageColumn
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tsResult As ToolStripButton
    Friend WithEvents tsAdd As ToolStripButton
    Friend WithEvents tsDelete As ToolStripButton
    Friend WithEvents Panel7 As Panel
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents tsFormuly As ToolStripButton
    Friend WithEvents Panel5 As Panel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents txtTalSloy As TextBox
    Friend WithEvents Label28 As Label
    ''' <summary>
    ''' A NumericUpDown keeps its Value as a Decimal held between its Minimum and Maximum.
    ''' </summary>
    Friend WithEvents numWM As NumericUpDown
    Friend WithEvents cmbWM As ComboBox
    Friend WithEvents lblS As Label
    Friend WithEvents txtS As TextBox
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents tsWord As ToolStripButton

    Dim X As Integer
    Dim Y As Integer
    ''' <summary>
    ''' Dim at class level makes these fields private to the class; Reshenie is Decimal, so storing
    ''' a Double result such as one built from Slogenie is a narrowing conversion that Option Strict
    ''' On rejects without CDec.
    ''' </summary>
    Dim Slogenie As Double
    Dim Reshenie As Decimal

End Class
End Namespace

' Declares part of a Windows Forms form: its panel, group box and table layout containers, plus
' private decimal, integer and flag state fields and a public file name.
Namespace SpecPomosch
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_KNS
    Inherits System.Windows.Forms.Form

    'Требуется системой проектирования форм Windows.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets this form's methods handle these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents Panel1 As Panel
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel3 As Panel

    Private RashSec As Decimal
    Private Kmax As Decimal
    Private Kmin As Decimal
    Private X As Integer
    Private Y As Integer
    Private colCount As Integer

    Public FileName As String
    ''' <summary>
    ''' At class level, Dim makes this field Private.
    ''' </summary>
    Dim pr As Boolean
End Class
End Namespace

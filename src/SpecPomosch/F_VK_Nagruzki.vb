Imports MySql.Data.MySqlClient

Namespace SpecPomosch
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class F_VK_Nagruzki
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnAdd As Button

    Private X, Y As Integer
    ''' <summary>
    ''' Public and writable, so code outside the form can set or read it at any time. Nothing in
    ''' this class guards it against being empty or Nothing.
    ''' </summary>
    Public FileName As String
    Private strText As String

    ''' <summary>
    ''' Compile-time constant, so it cannot differ between instances of the form.
    ''' </summary>
    Private Const MAX_RECENT_FILES As Integer = 15 ' максимальное количество последних файлов

End Class
End Namespace

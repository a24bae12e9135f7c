Namespace WindowsApplication1
Partial Class F_Welmevel
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Программа переопределяет метод Dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Private DataBindingSource As New System.Windows.Forms.BindingSource
    Private DataAdapter As New MySql.Data.MySqlClient.MySqlDataAdapter

    Private DataBindingSource3262 As New System.Windows.Forms.BindingSource
    Private DataAdapter3262 As New MySql.Data.MySqlClient.MySqlDataAdapter
    Private DataBindingSource3262_S As New System.Windows.Forms.BindingSource
    Private DataAdapter3262_S As New MySql.Data.MySqlClient.MySqlDataAdapter

    Private DataBindingSource10704 As New System.Windows.Forms.BindingSource
    Private DataAdapter10704 As New MySql.Data.MySqlClient.MySqlDataAdapter
    Private DataBindingSource10704_S As New System.Windows.Forms.BindingSource
    Private DataAdapter10704_S As New MySql.Data.MySqlClient.MySqlDataAdapter


    Private DataBindingSource18599 As New System.Windows.Forms.BindingSource
    Private DataAdapter18599 As New MySql.Data.MySqlClient.MySqlDataAdapter
    Private DataBindingSource18599_S As New System.Windows.Forms.BindingSource
    Private DataAdapter18599_S As New MySql.Data.MySqlClient.MySqlDataAdapter
End Class
End Namespace

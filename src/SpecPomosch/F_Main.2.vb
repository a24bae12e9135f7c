Imports MySql.Data.MySqlClient

Namespace SpecPomosch
Partial Public Class F_Main
    Inherits System.Windows.Forms.Form

    'Является обязательной для конструктора форм Windows Forms

    ''' <summary>
    ''' Decrypted during construction, before InitializeComponent runs; an exception here stops the
    ''' form from being created.
    ''' </summary>
    Public connString As String = DecryptData(My.Settings.ConStr)

    Private DataAdapter As New MySqlDataAdapter
    ''' <summary>
    ''' VB sizes arrays by upper bound, so this holds two elements, indexes 0 and 1.
    ''' </summary>
    Public RashodData As Double() = New Double(1) {}

    Private Vhod As Boolean = False
    Private visitForms As String = ""
    Private DataBindingSource As New BindingSource

    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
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

End Class
End Namespace

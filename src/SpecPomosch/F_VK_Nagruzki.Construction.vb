' Part of a Windows Forms form that releases its designer components on disposal and holds six
' BindingSource fields, each paired with a MySqlDataAdapter.
Imports MySql.Data.MySqlClient

Namespace SpecPomosch
Partial Public Class F_VK_Nagruzki
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if releasing components
        ' throws.
        Try
            ' Components are released only on explicit disposal, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms

    Dim colCount As Integer = 0


    ''' <summary>
    ''' Binding sources are ReadOnly, while their adapters stay reassignable.
    ''' </summary>
    Private ReadOnly NPDataBindingSource As New BindingSource
    Private NPDataAdapter As New MySqlDataAdapter
    Private ReadOnly PotrebEdaBindingSource As New BindingSource
    Private PotrebEdaDataAdapter As New MySqlDataAdapter
    Private ReadOnly PotrebDomBindingSource As New BindingSource
    Private PotrebDomDataAdapter As New MySqlDataAdapter
    Private ReadOnly PotrebDushBindingSource As New BindingSource
    Private PotrebDushDataAdapter As New MySqlDataAdapter
    Private ReadOnly PriborDataBindingSource As New BindingSource
    Private PriborDataAdapter As New MySqlDataAdapter
    Private ReadOnly PotrebDataBindingSource As New BindingSource
    Private PotrebDataAdapter As New MySqlDataAdapter

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
End Namespace

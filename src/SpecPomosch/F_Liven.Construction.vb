' Part of a Windows Forms form that holds its data state and lifetime: four parallel sets (Strana,
' Oblast, Gorod, Rayon), each pairing a BindingSource, a MySQL data adapter and a DataTable, plus
' editing flags. The constructor builds the designer controls and Dispose releases them.
Namespace SpecPomosch
Partial Public Class F_Liven
    Inherits System.Windows.Forms.Form

    Public strData As String = ""

    Private grdDataEdit As Boolean = False
    Private colCount As Integer = 4
    Private ViewFormula As Boolean = False
    ''' <summary>
    ''' Each BindingSource is ReadOnly, so its reference stays fixed while the adapters and tables
    ''' beside it can be reassigned.
    ''' </summary>
    Private ReadOnly dbsStrana As New BindingSource()
    Private daStrana As New MySql.Data.MySqlClient.MySqlDataAdapter
    Private tblStrana As New DataTable
    Private ReadOnly dbsOblast As New BindingSource()
    Private daOblast As New MySql.Data.MySqlClient.MySqlDataAdapter
    Private tblOblast As New DataTable
    Private ReadOnly dbsGorod As New BindingSource()
    Private daGorod As New MySql.Data.MySqlClient.MySqlDataAdapter
    Private tblGorod As New DataTable
    Private ReadOnly dbsRayon As New BindingSource()
    Private daRayon As New MySql.Data.MySqlClient.MySqlDataAdapter
    Private tblRayon As New DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms

End Class
End Namespace

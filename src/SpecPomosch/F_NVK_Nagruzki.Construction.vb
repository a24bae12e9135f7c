' Declares the form's working fields, builds its designer controls in the constructor, and on
' disposal releases the designer's component container before the base form cleans up.
Option Explicit On
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Namespace SpecPomosch
Partial Public Class F_NVK_Nagruzki
    Inherits System.Windows.Forms.Form

    'Является обязательной для конструктора форм Windows Forms

    Dim X As Integer = 0
    Dim Summ_Val As Single = 0
    Dim Start_Edit As Boolean = False
    Dim Sbeta As Integer = 42
    Dim Sk As Integer = 48
    Dim RowH As Integer = 16
    Dim Pat As String = 0
    Dim Drob As Single = 0
    Dim FileRez As String = ""
    Dim strText As String = ""
    Dim FileSet As String = ""
    Dim Kn As Single = 0
    Dim Kc As Single = 0
    Public FileName As String = ""
    Public stac1 As New Stack(Of String)
    Public stac2 As New Stack(Of String)
    Dim txtUR As New TextBox

    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form dispose even if releasing the components throws.
        Try
            ' Components are released only on explicit disposal, not from the finalizer, and only
            ' if the designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace

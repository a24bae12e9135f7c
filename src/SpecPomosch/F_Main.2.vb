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

    '---------------------------------------------------------------------------------------------------------
    Private Sub OpenFile(sender As Object, e As EventArgs) Handles mnuOpen.Click
        ' Opens a saved file into the active calculation form, chosen by the active MDI child's
        ' caption.
        Try
            Select Case ActiveMdiChild.Text
                Case F_Spec.Text
                    F_Spec.Open_spec(False)
                Case F_Line.Text
                    F_Line.Open_Line()
                Case F_NVK_Nagruzki.Text
                    F_NVK_Nagruzki.Open_balance(False)
                ' F_RIK, F_Line and F_Civil_Data take no argument, unlike the others.
                Case F_RIK.Text
                    F_RIK.OpenBase()
                Case F_Civil_Data.Text
                    F_Civil_Data.Open_Civil()
                Case F_NasosSKV.Text
                    F_NasosSKV.NasosOpen(False)
                Case F_NasosII.Text
                    F_NasosII.NasosOpen(False)
                Case F_Rezervuar.Text
                    F_Rezervuar.NasosOpen(False)
                Case F_Hlor.Text
                    F_Hlor.NasosOpen(False)
                Case F_VK_Nagruzki.Text
                    F_VK_Nagruzki.VKOpen(False)
                Case F_KNS.Text
                    F_KNS.Open_KNS(False)
                Case F_DST.Text
                    F_DST.LoadDST()
                Case F_AcadPrint.Text
                    ' F_AcadPrint has no dialog of its own: the drawing is chosen here.
                    Dim ofd As New OpenFileDialog With {.Filter = "Чертежи AutoCAD (*.dwg)|*.dwg"}
                    If ofd.ShowDialog(Me) = DialogResult.OK Then F_AcadPrint.CadOpen(ofd.FileName)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SaveFile(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click, SaveAsToolStripMenuItem.Click
        ' Saves the active form the way OpenFile opens it. Save As first empties the form's
        ' FileName, so the form's own save asks for a new name.
        Try
            If sender Is SaveAsToolStripMenuItem Then CObj(ActiveMdiChild).FileName = ""
            Select Case ActiveMdiChild.Text
                Case F_DST.Text
                    F_DST.SaveDST()
                Case F_Hlor.Text
                    F_Hlor.NasosSave()
                Case F_Spec.Text
                    F_Spec.Save_spec()
                Case F_Line.Text
                    F_Line.Save_Line()
                Case F_NVK_Nagruzki.Text
                    F_NVK_Nagruzki.Save_balance()
                Case F_NasosSKV.Text
                    F_NasosSKV.NasosSave()
                Case F_NasosII.Text
                    F_NasosII.NasosSave()
                Case F_Rezervuar.Text
                    F_Rezervuar.NasosSave()
                Case F_VK_Nagruzki.Text
                    F_VK_Nagruzki.VKSave()
                Case F_KNS.Text
                    F_KNS.Save_KNS()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ExportFile(sender As Object, e As EventArgs) Handles tsExport.Click
        Try
            Select Case ActiveMdiChild.Text
                Case F_Spec.Text
                    ' The specification goes to Excel or to a DXF drawing, as the file type chosen.
                    Dim sfd As New SaveFileDialog With {.Filter = "Книга Excel (*.xlsx)|*.xlsx|Чертёж DXF (*.dxf)|*.dxf"}
                    If sfd.ShowDialog(Me) = DialogResult.OK Then
                        If sfd.FilterIndex = 1 Then F_Spec.spec_excel(sfd.FileName) Else F_Spec.spec_dxf(sfd.FileName)
                    End If
                Case F_KNS.Text
                    F_KNS.Export_Excel()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
End Namespace

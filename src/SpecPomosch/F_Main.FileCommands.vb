' Routes the File menu's open, save, save-as and export commands to the routines of whichever
' calculation form is the active MDI child, choosing the routine by the child's type. Every
' handler catches any exception and shows its message, so a failing routine does not end the
' application. The form also holds a connection string, decrypted from settings when the form is
' constructed, and a two-element RashodData array that other code can reach because it is public.
Imports MySql.Data.MySqlClient

Namespace SpecPomosch
Partial Public Class F_Main
    Inherits System.Windows.Forms.Form

    'Является обязательной для конструктора форм Windows Forms

    Public connString As String = DecryptData(My.Settings.ConStr)

    Private DataAdapter As New MySqlDataAdapter
    ''' <summary>
    ''' New Double(1) {} gives two elements, at indices 0 and 1, both starting at zero.
    ''' </summary>
    Public RashodData As Double() = New Double(1) {}

    Private Vhod As Boolean = False
    Private visitForms As String = ""
    Private DataBindingSource As New BindingSource

    ''' <summary>
    ''' InitializeComponent must run before any menu handler here, because it creates the menu items
    ''' that the Handles clauses wire to.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even when disposing the components throws.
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
        ' Opens a saved file into the active calculation form. The form is told by the active MDI
        ' child's type: reading each form's caption would create every form named before it.
        Try
            ' Select Case True runs only the first Case whose test is True. With no active child,
            ' or a child of a type not listed, nothing happens.
            Select Case True
                Case TypeOf ActiveMdiChild Is F_Spec
                    F_Spec.Open_spec(False)
                Case TypeOf ActiveMdiChild Is F_Line
                    F_Line.Open_Line()
                Case TypeOf ActiveMdiChild Is F_NVK_Nagruzki
                    F_NVK_Nagruzki.Open_balance(False)
                Case TypeOf ActiveMdiChild Is F_RIK
                    F_RIK.OpenBase()
                Case TypeOf ActiveMdiChild Is F_Civil_Data
                    F_Civil_Data.Open_Civil()
                Case TypeOf ActiveMdiChild Is F_NasosSKV
                    F_NasosSKV.NasosOpen(False)
                Case TypeOf ActiveMdiChild Is F_NasosII
                    F_NasosII.NasosOpen(False)
                Case TypeOf ActiveMdiChild Is F_Rezervuar
                    F_Rezervuar.NasosOpen(False)
                Case TypeOf ActiveMdiChild Is F_Hlor
                    F_Hlor.NasosOpen(False)
                Case TypeOf ActiveMdiChild Is F_VK_Nagruzki
                    F_VK_Nagruzki.VKOpen(False)
                Case TypeOf ActiveMdiChild Is F_KNS
                    F_KNS.Open_KNS(False)
                Case TypeOf ActiveMdiChild Is F_DST
                    F_DST.LoadDST()
                Case TypeOf ActiveMdiChild Is F_Vyborka
                    F_VKK.OpenVKK()
                Case TypeOf ActiveMdiChild Is F_AcadPrint
                    ' F_AcadPrint has no dialog of its own: the drawing is chosen here.
                    Dim ofd As New OpenFileDialog With {.Filter = "Чертежи AutoCAD (*.dwg)|*.dwg"}
                    ' A cancelled dialog opens nothing.
                    If ofd.ShowDialog(Me) = DialogResult.OK Then F_AcadPrint.CadOpen(ofd.FileName)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SaveFile(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click, SaveAsToolStripMenuItem.Click
        ' Saves the active form the way OpenFile opens it. Save As first empties the form's
        ' FileName, so the form's own save asks for a new name; a cancelled dialog gets the old
        ' name back.
        Dim oldName As String = ""
        Try
            ' FileName is read and written late-bound through CObj, so any child type with a
            ' FileName member works here. A child without that member throws, and the Catch below
            ' reports it. A plain Save leaves oldName as "".
            If sender Is SaveAsToolStripMenuItem Then oldName = CObj(ActiveMdiChild).FileName : CObj(ActiveMdiChild).FileName = ""
            Select Case True
                Case TypeOf ActiveMdiChild Is F_Spec
                    F_Spec.Save_spec()
                Case TypeOf ActiveMdiChild Is F_Line
                    F_Line.Save_Line()
                Case TypeOf ActiveMdiChild Is F_NVK_Nagruzki
                    F_NVK_Nagruzki.Save_balance()
                Case TypeOf ActiveMdiChild Is F_NasosSKV
                    F_NasosSKV.NasosSave()
                Case TypeOf ActiveMdiChild Is F_NasosII
                    F_NasosII.NasosSave()
                Case TypeOf ActiveMdiChild Is F_Rezervuar
                    F_Rezervuar.NasosSave()
                Case TypeOf ActiveMdiChild Is F_Hlor
                    F_Hlor.NasosSave()
                Case TypeOf ActiveMdiChild Is F_VK_Nagruzki
                    F_VK_Nagruzki.VKSave()
                Case TypeOf ActiveMdiChild Is F_KNS
                    F_KNS.Save_KNS()
                Case TypeOf ActiveMdiChild Is F_DST
                    F_DST.SaveDST()
                Case TypeOf ActiveMdiChild Is F_Vyborka
                    F_VKK.SaveVKK()
            End Select
            ' For example, Save As on a form named "a.xml" sets oldName to "a.xml" and FileName to
            ' "". If the user cancels and FileName stays "", it is set back to "a.xml". A form
            ' with no Case above also gets its name back this way.
            If oldName <> "" AndAlso CObj(ActiveMdiChild).FileName = "" Then CObj(ActiveMdiChild).FileName = oldName
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ExportFile(sender As Object, e As EventArgs) Handles tsExport.Click
        Try
            Select Case True
                Case TypeOf ActiveMdiChild Is F_Spec
                    ' The specification goes to Excel or to a DXF drawing, as the file type chosen.
                    Dim sfd As New SaveFileDialog With {.Filter = "Книга Excel (*.xlsx)|*.xlsx|Чертёж DXF (*.dxf)|*.dxf"}
                    If sfd.ShowDialog(Me) = DialogResult.OK Then
                        ' FilterIndex counts from 1, so index 1 is the Excel entry and any other
                        ' index writes DXF.
                        If sfd.FilterIndex = 1 Then F_Spec.spec_excel(sfd.FileName) Else F_Spec.spec_dxf(sfd.FileName)
                    End If
                Case TypeOf ActiveMdiChild Is F_KNS
                    F_KNS.Export_Excel()
                Case TypeOf ActiveMdiChild Is F_NasosSKV
                    ' Each pump-type form hands its grid, together with its own resource and that
                    ' resource's name, to the shared Export_Grid routine.
                    Export_Grid(F_NasosSKV.grdData, My.Resources.Exp_Nasos, "Exp_Nasos")
                Case TypeOf ActiveMdiChild Is F_NasosII
                    Export_Grid(F_NasosII.grdData, My.Resources.Exp_nasos_II, "Exp_nasos_II")
                Case TypeOf ActiveMdiChild Is F_Rezervuar
                    Export_Grid(F_Rezervuar.grdData, My.Resources.Exp_reservuar, "Exp_reservuar")
            End Select
        Catch ex As Exception
            ' Errors from any form's export routine or from Export_Grid end up here as a message
            ' box.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
End Namespace

' Routes the Open menu command to the open routine of the active child window, chosen by its
' caption, and shows any error in a message box.
Namespace WindowsApplication1
Partial Public Class F_Main
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------------------------------------
    Private Sub OpenFile(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        Try
            ' A caption matching no Case does nothing; with no child open, ActiveMdiChild is
            ' Nothing and reading Text throws, which the Catch reports.
            Select Case ActiveMdiChild.Text
                Case F_Spec.Text
                    ' Nine of the routines receive False; F_Line, F_RIK and F_Civil_Data take no
                    ' argument.
                    F_Spec.Open_spec(False)
                Case F_VK_Vybor.Text
                    F_VK_Vybor.Open_vybor(False)
                Case F_VV_Vybor.Text
                    F_VV_Vybor.Open_vybor(False)
                Case F_Line.Text
                    F_Line.Open_Line()
                Case F_NVK_Nagruzki.Text
                    F_NVK_Nagruzki.Open_balance(False)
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
            End Select
        Catch ex As Exception
            ' Only the exception's message is shown, and the command then ends.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
End Namespace

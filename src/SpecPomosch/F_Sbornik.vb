' Shows price tables 39-16 and 39-17 in two grids, each built and filled on load from its CSV file
' under Data, using the price in txtCena. LoadTable marks when loading is done. Editing a cell
' recalculates that grid, and for 39-17 also reruns table39_17, which derives row 63 from rows 48
' and 49 and num17_Light. While the form is open, F_Main.rbtnSbornik_39 stays checked and tagged
' with its name, and printing uses the grid on the selected tab.
Imports System

Namespace SpecPomosch
Public Class F_Sbornik
    Dim X As Integer
    ''' <summary>
    ''' Stays False until both grids are filled, so table39_17 does not write to row 63 if
    ''' num17_Light raises ValueChanged before the rows exist.
    ''' </summary>
    Dim LoadTable As Boolean = False 'Отслеживание процесса загрузки таблицы

    Public Shared Sub SetDoubleBuffered(control As Control)
        ' DoubleBuffered is protected on Control, so it is set through reflection with NonPublic
        ' instance binding to cut flicker when the large grids repaint.
        GetType(Control).InvokeMember("DoubleBuffered", Reflection.BindingFlags.SetProperty Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, control, New Object() {True})
    End Sub


    'Вход на форму
    Private Sub F_Sbornik_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SetDoubleBuffered(grd39_16)
        SetDoubleBuffered(grd39_17)
        Creat_Table(grd39_16, "Наименование работ, единица измерения")
        Creat_Table(grd39_17, "Наименование работ, исполнитель")

        'Форматируем текстбокс
        If Not IsNumeric(Me.txtCena.Text) Then
            ' Val keeps only the leading number, so "12abc" becomes 12 and text with no leading
            ' digits becomes 0, giving Open_Table a numeric price.
            Me.txtCena.Text = Val(Me.txtCena.Text)
        End If

        'Загружаем таблицы
        Open_Table(grd39_16, "\Data\39-16.csv", txtCena.Text)
        Open_Table(grd39_17, "\Data\39-17.csv", txtCena.Text)

        ' Set only after both grids load, so table39_17 writes to row 63 only from this point on.
        LoadTable = True 'Процесс загрузки завершен

    End Sub

    'Активация выбора формы
    Private Sub F_Sbornik_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        F_Main.rbtnSbornik_39.Checked = True
        F_Main.rbtnSbornik_39.Tag = Me.Name
    End Sub

    'Закрытие формы
    Private Sub F_Sbornik_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnSbornik_39.Checked = False
        F_Main.rbtnSbornik_39.Tag = ""
    End Sub


#Region "Таблица 39.16"
    'Пересчет таблицы - 39.16
    Private Sub grd39_16_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grd39_16.CellEndEdit
        Edit_Table(grd39_16, txtCena.Text, 59)
    End Sub
#End Region

#Region "Таблица 39.17"
    'Пересчет таблицы - 39.17
    Private Sub grd39_17_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grd39_17.CellEndEdit
        Edit_Table(grd39_17, txtCena.Text, 62)
        table39_17()
    End Sub

    Private Sub num17_Light_ValueChanged(sender As Object, e As EventArgs) Handles num17_Light.ValueChanged
        table39_17()
    End Sub

    'Расчет 39.17
    Private Sub table39_17()
        ' The surcharge rises linearly above 0.5 as (value − 0.5) / 0.5 × 0.2, so 0.75 gives 0.1
        ' and 1.0 gives 0.2 of each base value.
        If Convert.ToDouble(num17_Light.Value) > 0.5 Then
            If LoadTable = True Then
                ' Row 63 is reset first so the two conditional additions below do not build on a
                ' stale total.
                grd39_17.Rows(63).Cells(2).Value = 0
                grd39_17.Rows(63).Cells(5).Value = 0

                ' Column 3 works as an inclusion check, so only checked rows 48 and 49 add to
                ' columns 2 and 5 of row 63.
                If grd39_17.Rows(48).Cells(3).Value = True Then
                    grd39_17.Rows(63).Cells(2).Value = grd39_17.Rows(48).Cells(2).Value * ((Convert.ToDouble(num17_Light.Value) - 0.5) / 0.5 * 0.2)
                    grd39_17.Rows(63).Cells(5).Value = grd39_17.Rows(48).Cells(5).Value * ((Convert.ToDouble(num17_Light.Value) - 0.5) / 0.5 * 0.2)
                End If

                If grd39_17.Rows(49).Cells(3).Value = True Then
                    grd39_17.Rows(63).Cells(2).Value += grd39_17.Rows(49).Cells(2).Value * ((Convert.ToDouble(num17_Light.Value) - 0.5) / 0.5 * 0.2)
                    grd39_17.Rows(63).Cells(5).Value += grd39_17.Rows(49).Cells(5).Value * ((Convert.ToDouble(num17_Light.Value) - 0.5) / 0.5 * 0.2)
                End If
            End If
        ElseIf LoadTable = True Then
            ' At 0.5 or below no surcharge applies, so row 63 is cleared.
            grd39_17.Rows(63).Cells(2).Value = 0
            grd39_17.Rows(63).Cells(5).Value = 0
        End If
    End Sub
#End Region

    Private Sub ПечатьToolStripButton_Click(sender As Object, e As EventArgs) Handles ПечатьToolStripButton.Click
        Dim tabName As String = tabMain.SelectedTab.Text

        ' Matching is by tab caption, so any other tab prints nothing.
        Select Case tabName
            Case "Таблица 39-16"
                Call Print_Table(grd39_16, Me.txt16_Naimen)
            Case "Таблица 39-17"
                Call Print_Table(grd39_17, Me.txt17_Naimen)
        End Select
    End Sub

End Class
End Namespace

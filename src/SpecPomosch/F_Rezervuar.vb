Namespace SpecPomosch
''' <summary>
''' Объём резервуара: 17 fixed indicator rows. Columns 0 to 3 hold the number, the name,
''' the symbol and the formula, and each column from index 4 is one design variant computed from
''' its own input rows.
''' </summary>
Public Class F_Rezervuar
    ''' <summary>
    ''' Y is the index of the column tsAdd_Click has just added.
    ''' </summary>
    Dim Y As Integer '1
    ''' <summary>
    ''' Gate for grdData_CellValueChanged: while False, writing cells does not recalculate.
    ''' </summary>
    Dim grdDataEdit As Boolean = False '2
    Public FileName As String = "" '3
    Dim colCount As Integer = 5 '5
    ''' <summary>
    ''' Input rows, and the values the first variant starts with.
    ''' </summary>
    ReadOnly Vvod() As Integer = {1, 2, 5, 6, 7, 8, 11, 15}
    ReadOnly VvodDefault() As Double = {14601, 18, 25, 1, 5, 3, 4, 2}

#Region "форма событий"

    Private Sub F_Rezervuar_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        F_Main.rbtnRezervuar.Checked = True
        F_Main.rbtnRezervuar.Tag = Me.Name
    End Sub

    Private Sub F_Rezervuar_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnRezervuar.Checked = False
        F_Main.rbtnRezervuar.Tag = ""
    End Sub

    Private Sub F_Rezervuar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '   показатель          -               символ          -           формула
        ' The row indices are fixed: Raschet, Vvod and the file format (one line per row) use them.
        Variants_AddRow(grdData, "1", "Регулирующий объём", "", "") '0
        Variants_AddRow(grdData, "1.1", "Расход воды в сутки максимального водопотребления", "Qсут.max, м³/сут", "") '1
        Variants_AddRow(grdData, "1.2", "Регулирующая доля суточного расхода", "Kр, %", "") '2
        Variants_AddRow(grdData, "1.3", "Регулирующий объём", "Wр, м³", "Qсут.max x Kр / 100") '3
        Variants_AddRow(grdData, "2", "Противопожарный запас воды", "", "") '4
        Variants_AddRow(grdData, "2.1", "Расход воды на наружное пожаротушение (один пожар)", "qн, л/с", "") '5
        Variants_AddRow(grdData, "2.2", "Количество одновременных пожаров", "nп, шт", "") '6
        Variants_AddRow(grdData, "2.3", "Расход воды на внутреннее пожаротушение", "qв, л/с", "") '7
        Variants_AddRow(grdData, "2.4", "Продолжительность тушения пожара", "t, ч", "") '8
        Variants_AddRow(grdData, "2.5", "Противопожарный запас воды", "Wпож, м³", "3.6 x t x (qн x nп + qв)") '9
        Variants_AddRow(grdData, "3", "Запас воды на собственные нужды", "", "") '10
        Variants_AddRow(grdData, "3.1", "Расход воды на собственные нужды, от суточного", "Kсн, %", "") '11
        Variants_AddRow(grdData, "3.2", "Запас воды на собственные нужды", "Wсн, м³", "Qсут.max x Kсн / 100") '12
        Variants_AddRow(grdData, "4", "Объём резервуаров", "", "") '13
        Variants_AddRow(grdData, "4.1", "Полный объём резервуаров", "W, м³", "Wр + Wпож + Wсн") '14
        Variants_AddRow(grdData, "4.2", "Количество резервуаров", "N, шт", "") '15
        Variants_AddRow(grdData, "4.3", "Объём одного резервуара", "W1, м³", "W / N") '16
    End Sub

#End Region

#Region "Форма меню Панель управления"

    Private Sub tsAdd_Click(sender As Object, e As EventArgs) Handles tsAdd.Click
        'tsAdd - Создание нового варианта расчёта
        grdDataEdit = False 'запрещяет вызов функции "Расчёта"
        Y = Variants_Add(grdData, colCount, Vvod, VvodDefault)
        Raschet(Y)
        grdDataEdit = True 'разрешяет вызов функции "Расчёта"
    End Sub

    Private Sub grdData_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles grdData.CellValueChanged
        'grdData - процедура расчёта
        If grdDataEdit And e.ColumnIndex > 3 And e.RowIndex >= 0 Then
            grdDataEdit = False
            ' Text that is not numeric is replaced by its leading number: "12abc" becomes 12.
            If Not IsNumeric(grdData.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then grdData.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Val(grdData.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            Raschet(e.ColumnIndex)
            grdDataEdit = True
        End If
    End Sub

    ''' <summary>
    ''' Computes the rows of variant column c from its inputs.
    ''' </summary>
    Sub Raschet(c As Integer)
        Dim V = Function(r As Integer) CDbl(grdData.Rows(r).Cells(c).Value)
        Dim Wr As Double = V(1) * V(2) / 100 'Регулирующий объём
        Dim Wpozh As Double = 3.6 * V(8) * (V(5) * V(6) + V(7)) 'Противопожарный запас
        Dim Wsn As Double = V(1) * V(11) / 100 'Собственные нужды
        grdData.Rows(3).Cells(c).Value = FormatNumber(Wr, 2)
        grdData.Rows(9).Cells(c).Value = FormatNumber(Wpozh, 2)
        grdData.Rows(12).Cells(c).Value = FormatNumber(Wsn, 2)
        grdData.Rows(14).Cells(c).Value = FormatNumber(Wr + Wpozh + Wsn, 2)
        grdData.Rows(16).Cells(c).Value = FormatNumber((Wr + Wpozh + Wsn) / V(15), 2)
    End Sub

#End Region

#Region "Файл"

    ''' <summary>
    ''' Saves every variant column to FileName, or shows a message when there is no variant column.
    ''' </summary>
    Sub NasosSave()
        '3
        If grdData.ColumnCount > 4 Then
            'сохраняет в текстовый файл
            If FileName = "" Then
                Dim file As New SaveFileDialog()
                file.Filter = "Резервуар (rcsv)|*.rcsv"
                If file.ShowDialog(Me) = DialogResult.OK Then
                    FileName = file.FileName
                End If
            End If
            If FileName <> "" Then My.Computer.FileSystem.WriteAllText(FileName, Variants_Text(grdData), False)
        Else
            MsgBox("Не чего сохранять")
        End If
    End Sub

    ''' <summary>
    ''' With DB True no dialog is shown and the current FileName is read. The loaded file replaces
    ''' every variant on screen.
    ''' </summary>
    Sub NasosOpen(DB As Boolean)
        '4
        If DB = False Then
            Dim file As New OpenFileDialog()
            file.Filter = "Резервуар (rcsv)|*.rcsv"
            If file.ShowDialog(Me) = DialogResult.OK Then
                FileName = file.FileName
            Else : Exit Sub
            End If
        End If
        grdDataEdit = False
        Variants_Load(grdData, FileIO.FileSystem.ReadAllText(FileName, System.Text.Encoding.Default), colCount)
        grdDataEdit = True
    End Sub

#End Region
End Class
End Namespace

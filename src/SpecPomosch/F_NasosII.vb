Namespace SpecPomosch
''' <summary>
''' Насосная станция II подъёма: 16 fixed indicator rows. Columns 0 to 3 hold the number, the name,
''' the symbol and the formula, and each column from index 4 is one design variant computed from
''' its own input rows.
''' </summary>
Public Class F_NasosII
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
    ReadOnly Vvod() As Integer = {1, 2, 5, 9, 10, 12, 13, 14}
    ReadOnly VvodDefault() As Double = {14601, 1.5, 2, 152, 145.5, 22, 8.5, 2.5}

#Region "форма событий"

    Private Sub F_NasosII_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        F_Main.rbtnNasosII.Checked = True
        F_Main.rbtnNasosII.Tag = Me.Name
    End Sub

    Private Sub F_NasosII_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnNasosII.Checked = False
        F_Main.rbtnNasosII.Tag = ""
    End Sub

    Private Sub F_NasosII_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '   показатель          -               символ          -           формула
        ' The row indices are fixed: Raschet, Vvod and the file format (one line per row) use them.
        Variants_AddRow(grdData, "1", "Подача насосной станции", "", "") '0
        Variants_AddRow(grdData, "1.1", "Расход воды в сутки максимального водопотребления", "Qсут.max, м³/сут", "") '1
        Variants_AddRow(grdData, "1.2", "Коэффициент часовой неравномерности водопотребления", "Kч.max", "") '2
        Variants_AddRow(grdData, "1.3", "Среднечасовой расход в сутки", "Qср.ч, м³/ч", "Qсут.max / 24") '3
        Variants_AddRow(grdData, "1.4", "Максимальный часовой расход (подача станции)", "Qч.max, м³/ч", "Qср.ч x Kч.max") '4
        Variants_AddRow(grdData, "1.5", "Количество рабочих насосов", "n, шт", "") '5
        Variants_AddRow(grdData, "1.6", "Подача одного насоса", "q, м³/ч", "Qч.max / n") '6
        Variants_AddRow(grdData, "1.7", "Подача одного насоса", "q, л/с", "q / 3.6") '7
        Variants_AddRow(grdData, "2", "Напор насосной станции", "", "") '8
        Variants_AddRow(grdData, "2.1", "Отметка поверхности земли в диктующей точке", "Zдт, м", "") '9
        Variants_AddRow(grdData, "2.2", "Отметка минимального уровня воды в резервуаре", "Zрез, м", "") '10
        Variants_AddRow(grdData, "2.3", "Геометрическая высота подъёма воды", "Hг, м", "Zдт - Zрез") '11
        Variants_AddRow(grdData, "2.4", "Свободный напор в диктующей точке", "Hсв, м", "") '12
        Variants_AddRow(grdData, "2.5", "Потери напора в водоводах и сети", "hсети, м", "") '13
        Variants_AddRow(grdData, "2.6", "Потери напора в коммуникациях насосной станции", "hнс, м", "") '14
        Variants_AddRow(grdData, "2.7", "Требуемый напор насосов", "H, м", "Hг + Hсв + hсети + hнс") '15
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
        'Подача насосной станции
        Dim Qmax As Double = V(1) / 24 * V(2)
        grdData.Rows(3).Cells(c).Value = FormatNumber(V(1) / 24, 2)
        grdData.Rows(4).Cells(c).Value = FormatNumber(Qmax, 2)
        grdData.Rows(6).Cells(c).Value = FormatNumber(Qmax / V(5), 2)
        grdData.Rows(7).Cells(c).Value = FormatNumber(Qmax / V(5) / 3.6, 2)
        'Напор насосной станции
        Dim Hg As Double = V(9) - V(10)
        grdData.Rows(11).Cells(c).Value = FormatNumber(Hg, 2)
        grdData.Rows(15).Cells(c).Value = FormatNumber(Hg + V(12) + V(13) + V(14), 2)
    End Sub

    Private Sub tsSpecPaste_Click(sender As Object, e As EventArgs) Handles tsSpecPaste.Click
        ' Takes the daily flow and the hourly peak factor that F_NVK_Nagruzki left in
        ' F_Main.RashodData into the current variant; each write recalculates it.
        If grdData.CurrentCell.ColumnIndex > 3 Then
            grdDataEdit = True
            grdData.Rows(1).Cells(grdData.CurrentCell.ColumnIndex).Value = F_Main.RashodData(0) 'Расход воды в сутки максимального водопотребления
            grdData.Rows(2).Cells(grdData.CurrentCell.ColumnIndex).Value = F_Main.RashodData(1) 'Коэффициент часовой неравномерности водопотребления
        End If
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
                file.Filter = "Насосная II подъёма (n2csv)|*.n2csv"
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
            file.Filter = "Насосная II подъёма (n2csv)|*.n2csv"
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

Namespace SpecPomosch
''' <summary>
''' Подбор скважинного насоса: 13 fixed indicator rows. Columns 0 to 3 hold the number, the name,
''' the symbol and the formula, and each column from index 4 is one design variant computed from
''' its own input rows.
''' </summary>
Public Class F_NasosSKV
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
    ReadOnly Vvod() As Integer = {1, 2, 3, 6, 7, 9, 10, 11}
    ReadOnly VvodDefault() As Double = {1500, 2, 20, 30, 8, 12, 4, 3}

#Region "форма событий"

    Private Sub F_NasosSKV_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        F_Main.rbtnNasosSKV.Checked = True
        F_Main.rbtnNasosSKV.Tag = Me.Name
    End Sub

    Private Sub F_NasosSKV_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnNasosSKV.Checked = False
        F_Main.rbtnNasosSKV.Tag = ""
    End Sub

    Private Sub F_NasosSKV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '   показатель          -               символ          -           формула
        ' The row indices are fixed: Raschet, Vvod and the file format (one line per row) use them.
        Variants_AddRow(grdData, "1", "Требуемая подача насоса", "", "") '0
        Variants_AddRow(grdData, "1.1", "Расход воды в сутки максимального водопотребления", "Qсут.max, м³/сут", "") '1
        Variants_AddRow(grdData, "1.2", "Количество рабочих скважин", "n, шт", "") '2
        Variants_AddRow(grdData, "1.3", "Время работы насосов в сутки", "T, ч", "") '3
        Variants_AddRow(grdData, "1.4", "Требуемая подача одного насоса", "Q, м³/ч", "Qсут.max / (n x T)") '4
        Variants_AddRow(grdData, "2", "Требуемый напор насоса", "", "") '5
        Variants_AddRow(grdData, "2.1", "Глубина до статического уровня воды в скважине", "Hст, м", "") '6
        Variants_AddRow(grdData, "2.2", "Понижение уровня воды при откачке", "S, м", "") '7
        Variants_AddRow(grdData, "2.3", "Глубина до динамического уровня воды", "Hдин, м", "Hст + S") '8
        Variants_AddRow(grdData, "2.4", "Высота подъёма от устья скважины до уровня воды в резервуаре (башне)", "Hр, м", "") '9
        Variants_AddRow(grdData, "2.5", "Потери напора в водоподъёмной трубе и водоводе", "hпот, м", "") '10
        Variants_AddRow(grdData, "2.6", "Свободный напор на изливе", "Hсв, м", "") '11
        Variants_AddRow(grdData, "2.7", "Требуемый напор насоса", "H, м", "Hдин + Hр + hпот + Hсв") '12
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
        'Требуемая подача насоса
        grdData.Rows(4).Cells(c).Value = FormatNumber(V(1) / (V(2) * V(3)), 2)
        'Требуемый напор насоса
        Dim Hdin As Double = V(6) + V(7)
        grdData.Rows(8).Cells(c).Value = FormatNumber(Hdin, 2)
        grdData.Rows(12).Cells(c).Value = FormatNumber(Hdin + V(9) + V(10) + V(11), 2)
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
                file.Filter = "Подбор скважинного насоса (ncsv)|*.ncsv"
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
            file.Filter = "Подбор скважинного насоса (ncsv)|*.ncsv"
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

' Exports the specification grid to a new Excel workbook through COM interop and saves it under
' the given file name. While it writes, a progress bar on the main form tracks the work. The sheet
' gets a merged title row, a bold seven-column header and one bordered row for each exported grid
' row, with cells 0 to 6 copied into columns A to G. On success the workbook is saved and Excel is
' shown and left running. On error Excel is quit and released, and the exception is rethrown.
Namespace SpecPomosch
Partial Public Class F_Spec
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' f_name is passed unchanged to SaveAs, so it decides where the workbook is saved and in what
    ''' format.
    ''' </summary>
    Public Sub spec_excel(f_name As String)
        F_Main.pbStatus.Value = 0
        F_Main.pbStatus.Visible = True
        ' The maximum is the grid row count, but the loop writes one row fewer, so the bar never
        ' quite fills before it is hidden.
        F_Main.pbStatus.Maximum = grdSpec.RowCount


        ' This is created before the Try so that the Catch can quit and release this same
        ' instance.
        Dim excel_L As New Microsoft.Office.Interop.Excel.Application
        Try

            'создаем новую рабочую книгу MS Excel
            Dim excel_Wb As Microsoft.Office.Interop.Excel.Workbook = excel_L.Workbooks.Add

            'делаем активным 1 рабочий лист (нумерация ячеек начинается с 1)
            Dim excel_Ws As Microsoft.Office.Interop.Excel.Worksheet = excel_Wb.ActiveSheet

            '--Делаем процесс Excel невидимым
            excel_L.Visible = False

            '--Заполняем шапку таблицы 
            '--Используем Интерфейс Microsoft.Office.Interop.Excel._Worksheet - запись значения в ячейку Excel
            'наименование
            excel_Ws.Range("A1").Value = "Спецификация материалов и оборудования"
            excel_Ws.Range("A1").Font.Size = 12
            excel_Ws.Range("A1").Font.Bold = True
            ' The title is merged across the seven table columns so it spans the full width.
            excel_Ws.Range("A1:G1").Merge()
            excel_Ws.Range("A1:G1").Cells.HorizontalAlignment = -4108
            excel_Ws.Range("A1:G1").BorderAround()

            excel_Ws.Range("A2").Value = "Позиция"
            ' Widths are set on whole columns so the data rows inherit them.
            excel_Ws.Range("A:A").ColumnWidth = 8.43
            excel_Ws.Range("A2").BorderAround()
            excel_Ws.Range("A2").Cells.VerticalAlignment = -4108
            excel_Ws.Range("A2").Font.Size = 12
            excel_Ws.Range("A2").Font.Bold = True
         'наименование
            excel_Ws.Range("B2").Value = "Наименование и техническая характеристика оборудования и материалов"
            excel_Ws.Range("B:B").ColumnWidth = 72
            excel_Ws.Range("B2").BorderAround()
            excel_Ws.Range("B2").Cells.VerticalAlignment = -4108
            excel_Ws.Range("B2").Font.Size = 12
            excel_Ws.Range("B2").Font.Bold = True
            ' Wrapping is set on the whole name column so long descriptions grow taller; in column
            ' C only the header wraps.
            excel_Ws.Range("B:B").WrapText = True
         'тип, марка
            excel_Ws.Range("C2").Value = "Тип, марка обозначение документа"
            excel_Ws.Range("C:C").ColumnWidth = 27.43
            excel_Ws.Range("C2").BorderAround()
            excel_Ws.Range("C2").Cells.VerticalAlignment = -4108
            excel_Ws.Range("C2").Font.Size = 12
            excel_Ws.Range("C2").Font.Bold = True
            excel_Ws.Range("C2").WrapText = True
         'Ед.изм.
            excel_Ws.Range("D2").Value = "Ед.изм."
            excel_Ws.Range("D:D").ColumnWidth = 8.43
            excel_Ws.Range("D2").BorderAround()
            excel_Ws.Range("D2").Cells.VerticalAlignment = -4108
            excel_Ws.Range("D2").Font.Size = 12
            excel_Ws.Range("D2").Font.Bold = True
         'код
            excel_Ws.Range("E2").Value = "Код"
            excel_Ws.Range("E:E").ColumnWidth = 8.43
            excel_Ws.Range("E2").BorderAround()
            excel_Ws.Range("E2").Cells.VerticalAlignment = -4108
            excel_Ws.Range("E2").Font.Size = 12
            excel_Ws.Range("E2").Font.Bold = True
     'кол-во
            excel_Ws.Range("F2").Value = "Кол-во"
            excel_Ws.Range("F:F").ColumnWidth = 8.43
            excel_Ws.Range("F2").BorderAround()
            excel_Ws.Range("F2").Cells.VerticalAlignment = -4108
            excel_Ws.Range("F2").Font.Size = 12
            excel_Ws.Range("F2").Font.Bold = True
     'масса ед.
            excel_Ws.Range("G2").Value = "Масса ед."
            excel_Ws.Range("G:G").ColumnWidth = 9.86
            excel_Ws.Range("G2").BorderAround()
            excel_Ws.Range("G2").Cells.VerticalAlignment = -4108
            excel_Ws.Range("G2").Font.Size = 12
            excel_Ws.Range("G2").Font.Bold = True

            ' Whole columns are centred except B, where only the header cell is.
            excel_Ws.Range("A:A").Cells.HorizontalAlignment = -4108
            excel_Ws.Range("B2").Cells.HorizontalAlignment = -4108
            excel_Ws.Range("C:C").Cells.HorizontalAlignment = -4108
            excel_Ws.Range("D:D").Cells.HorizontalAlignment = -4108
            excel_Ws.Range("E:E").Cells.HorizontalAlignment = -4108
            excel_Ws.Range("F:F").Cells.HorizontalAlignment = -4108
            excel_Ws.Range("G:G").Cells.HorizontalAlignment = -4108

            '---заполняем строки 
            X = 0
            ' X is a zero-based grid index and the loop stops at RowCount - 1, so the grid's last
            ' row is not exported. For a 5-row grid, rows 0 to 3 go to sheet rows 3 to 6.
            Do While X <> grdSpec.RowCount - 1
                ' The +3 offset skips the title and header rows.
                excel_Ws.Range("A" & X + 3).Value = grdSpec.Rows(X).Cells(0).Value
                excel_Ws.Range("A" & X + 3).BorderAround()
                excel_Ws.Range("A" & X + 3).Font.Size = 12
                ' Control codes in the names become symbols: %%C and %%c become a diameter sign,
                ' and %%d becomes a degree sign.
                strText = Replace(grdSpec.Rows(X).Cells(1).Value, "%%C", "Ø")
                strText = Replace(strText, "%%c", "Ø")
                strText = Replace(strText, "%%d", "°")
                excel_Ws.Range("B" & X + 3).Value = strText
                excel_Ws.Range("B" & X + 3).BorderAround()
                excel_Ws.Range("B" & X + 3).Font.Size = 12
            
                excel_Ws.Range("C" & X + 3).Value = grdSpec.Rows(X).Cells(2).Value
                excel_Ws.Range("C" & X + 3).BorderAround()
                excel_Ws.Range("C" & X + 3).Font.Size = 12


                excel_Ws.Range("D" & X + 3).Value = grdSpec.Rows(X).Cells(3).Value
                excel_Ws.Range("D" & X + 3).BorderAround()
                excel_Ws.Range("D" & X + 3).Font.Size = 12

                excel_Ws.Range("E" & X + 3).Value = grdSpec.Rows(X).Cells(4).Value
                excel_Ws.Range("E" & X + 3).BorderAround()
                excel_Ws.Range("E" & X + 3).Font.Size = 12


                excel_Ws.Range("F" & X + 3).Value = grdSpec.Rows(X).Cells(5).Value
                excel_Ws.Range("F" & X + 3).BorderAround()
                excel_Ws.Range("F" & X + 3).Font.Size = 12


                excel_Ws.Range("G" & X + 3).Value = grdSpec.Rows(X).Cells(6).Value
                excel_Ws.Range("G" & X + 3).BorderAround()
                excel_Ws.Range("G" & X + 3).Font.Size = 12

                X = X + 1
                F_Main.pbStatus.Value = X
            Loop

            ' After the loop X equals RowCount - 1, so a 5-row grid gives A3:G7: the data rows 3
            ' to 6 and the row below them.
            excel_Ws.Range("A3:G" & X + 3).Cells.VerticalAlignment = -4108
            excel_Ws.Range("A1:G" & X + 3).Font.Name = "Times New Roman"

            F_Main.pbStatus.Visible = False
            '--Сохраняем рабочую книгу
            excel_Wb.SaveAs(f_name)

            '--Отображаем процесс Excel 
            excel_L.Visible = True
        Catch
            ' Alerts are turned off so that Quit does not wait on a save prompt for the unsaved
            ' workbook.
            excel_L.DisplayAlerts = False
            excel_L.Quit()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(excel_L)
            Throw
        End Try
    End Sub

End Class
End Namespace

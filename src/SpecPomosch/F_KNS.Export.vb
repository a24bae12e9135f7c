' Fills a copy of the embedded Excel template with this form's inputs, computed coefficients and
' flow rates, the values in grdNapor and the rows of grdTime, then shows the workbook in Excel.
' Progress on F_Main's status controls follows the rows of grdTime. The template must hold sheets
' named "Result" and "Data".
Imports Microsoft.Office.Interop

Namespace SpecPomosch
    Partial Public Class F_KNS
        Inherits System.Windows.Forms.Form

        Public Sub Export_Excel()
            My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Spec")
            ' The embedded KNS resource is written over any earlier copy (append is False), so
            ' every export starts from a clean template and the resource itself is never opened.
            My.Computer.FileSystem.WriteAllBytes(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Spec\KNS.xlsx", My.Resources.KNS, False)
            Dim app As New Excel.Application
            Dim sfdDialog As New SaveFileDialog
            Dim book As Excel.Workbook = app.Workbooks.Open(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Spec\KNS.xlsx")
            Dim sheet As Excel.Worksheet = book.Sheets("Result")

            F_Main.pbStatus.Visible = True
            F_Main.lblStatus.Visible = True
            ' The maximum is set to the row count below, so the data loop can step the value up to
            ' one per exported row.
            F_Main.pbStatus.Value = 1
            F_Main.lblStatus.Text = "Экспорт в Excel"
            F_Main.pbMain.Value = 0
            F_Main.pbStatus.Maximum = grdTime.RowCount

            sheet.Range("B1").Value = numDvor.Value
            sheet.Range("B2").Value = numPlotnost.Value
            sheet.Range("B3").Value = numPerspektiva.Value
            sheet.Range("B4").Value = numAbonent.Value
            sheet.Range("B5").Value = numNorma.Value
            sheet.Range("B6").Value = numRashod.Value
            sheet.Range("B7").Value = FormatNumber(Kmax, 4)
            sheet.Range("B8").Value = FormatNumber(Kmin, 4)
            ' Each flow goes in twice, as l/s in column B and as m3/h in column C, where 1 l/s
            ' equals 3.6 m3/h; for example, a RashSec of 2.5 and a Kmax of 1.2 give 3.00 l/s and
            ' 10.80 m3/h.
            sheet.Range("B9").Value = FormatNumber(RashSec * Kmax, 2) & "л/сек"
            sheet.Range("C9").Value = FormatNumber(RashSec * Kmax * 3.6, 2) & "м3/час"
            sheet.Range("B10").Value = FormatNumber(RashSec, 2) & "л/сек"
            sheet.Range("C10").Value = FormatNumber(RashSec * 3.6, 2) & "м3/час"
            sheet.Range("B11").Value = FormatNumber(RashSec * Kmin, 2) & "л/сек"
            sheet.Range("C11").Value = FormatNumber(RashSec * Kmin * 3.6, 2) & "м3/час"
            ' txtNasos holds m3/h, so it is divided by 3.6 for the l/s cell; an entry of 36 gives
            ' 10.00 l/s.
            sheet.Range("B12").Value = FormatNumber(txtNasos.Text / 3.6, 2) & "л/сек"
            sheet.Range("C12").Value = FormatNumber(txtNasos.Text, 2) & "м3/час"

            sheet.Range("E1").Value = lblAvr.Text
            ' Only column 1 of grdNapor rows 3 to 10 and 12 to 14 is copied, to E2 to E12, and row
            ' 11 is not exported.
            sheet.Range("E2").Value = grdNapor.Rows(3).Cells(1).Value
            sheet.Range("E3").Value = grdNapor.Rows(4).Cells(1).Value
            sheet.Range("E4").Value = grdNapor.Rows(5).Cells(1).Value
            sheet.Range("E5").Value = grdNapor.Rows(6).Cells(1).Value
            sheet.Range("E6").Value = grdNapor.Rows(7).Cells(1).Value
            sheet.Range("E7").Value = grdNapor.Rows(8).Cells(1).Value
            sheet.Range("E8").Value = grdNapor.Rows(9).Cells(1).Value
            sheet.Range("E9").Value = FormatNumber(grdNapor.Rows(10).Cells(1).Value, 3)
            sheet.Range("E10").Value = grdNapor.Rows(12).Cells(1).Value
            sheet.Range("E11").Value = FormatNumber(grdNapor.Rows(13).Cells(1).Value, 3)
            sheet.Range("E12").Value = grdNapor.Rows(14).Cells(1).Value

            sheet.Range("G1").Value = numAvr.Value
            sheet.Range("G2").Value = num3on.Value
            sheet.Range("G3").Value = num2on.Value
            sheet.Range("G4").Value = num1on.Value
            sheet.Range("G5").Value = num2off.Value
            sheet.Range("G6").Value = num1off.Value
            sheet.Range("G7").Value = numPloshEmk.Value

            sheet = book.Sheets("Data")
            ' Row 1 of Data takes the seven column headers, so grid row i lands on sheet row i +
            ' 2.
            sheet.Range("A1").Value = grdTime.Columns(0).HeaderCell.Value
            sheet.Range("B1").Value = grdTime.Columns(1).HeaderCell.Value
            sheet.Range("C1").Value = grdTime.Columns(2).HeaderCell.Value
            sheet.Range("D1").Value = grdTime.Columns(3).HeaderCell.Value
            sheet.Range("E1").Value = grdTime.Columns(4).HeaderCell.Value
            sheet.Range("F1").Value = grdTime.Columns(5).HeaderCell.Value
            sheet.Range("G1").Value = grdTime.Columns(6).HeaderCell.Value
            For i As Integer = 0 To grdTime.RowCount - 1
                sheet.Range("A" & (i + 2)).Value = grdTime.Rows(i).Cells(0).Value
                sheet.Range("B" & (i + 2)).Value = grdTime.Rows(i).Cells(1).Value
                sheet.Range("C" & (i + 2)).Value = grdTime.Rows(i).Cells(2).Value
                ' A non-empty cell in columns 3 to 6 writes lblNasosMin times 1, 2, 3 or 4,
                ' converted from text by late binding; with "5", columns D to G get 5, 10, 15 and
                ' 20. Empty cells leave the sheet cell untouched.
                If Len(grdTime.Rows(i).Cells(3).Value) > 0 Then sheet.Range("D" & (i + 2)).Value = lblNasosMin.Text
                If Len(grdTime.Rows(i).Cells(4).Value) > 0 Then sheet.Range("E" & (i + 2)).Value = lblNasosMin.Text * 2
                If Len(grdTime.Rows(i).Cells(5).Value) > 0 Then sheet.Range("F" & (i + 2)).Value = lblNasosMin.Text * 3
                If Len(grdTime.Rows(i).Cells(6).Value) > 0 Then sheet.Range("G" & (i + 2)).Value = lblNasosMin.Text * 4
                F_Main.pbStatus.Value = i + 1
                ' DoEvents lets the form repaint the progress between rows during the long interop
                ' loop.
                Application.DoEvents()
            Next

            sheet = book.Sheets("Result")
            ' The workbook is left open and unsaved in a visible Excel window, and saving it and
            ' closing Excel are left to the user.
            app.Visible = True
            F_Main.pbStatus.Visible = False
            F_Main.lblStatus.Visible = False
        End Sub
    End Class
End Namespace

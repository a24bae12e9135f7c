Imports Microsoft.VisualBasic.FileIO

Namespace SpecPomosch
Public Class F_NVK_Data
    ' Rows 0 to 14 are the fifteen fields of Data\balance.txt in the order F_NVK_Nagruzki's Load
    ' reads them; row 15 is the daily peak factor that the balance multiplies by.
    Dim Names() As String = {"Темп роста населения",
        "Норма для потребителей из общественных колонок, л/сут",
        "Норма для потребителей из дворовых соединений, л/сут",
        "Норма на поение КРС, л/сут на голову",
        "Норма на поение лошадей, л/сут на голову",
        "Норма на поение МРС, л/сут на голову",
        "Поение животных, % от водопотребления",
        "Норма на полив зеленых насаждений, л/сут на жителя",
        "НОВ (неучтенные объемы воды), %",
        "Потребители из общественных колонок, %",
        "Потребители из дворовых соединений, %",
        "НОВ (неучтенные объемы воды) через 20 лет, %",
        "Поение животных через 20 лет, % от водопотребления",
        "Потребители из общественных колонок через 20 лет, %",
        "Потребители из дворовых соединений через 20 лет, %",
        "Коэффициент суточной неравномерности Ксут.max"}
    Dim textFile As String = My.Application.Info.DirectoryPath & "\Data\balance.txt"

    Private Sub F_NVK_Data_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The rows are made once; a later showing keeps the values entered before.
        If grdSet.RowCount > 0 Then Exit Sub
        For X = 0 To Names.Length - 1
            grdSet.Rows.Add(Names(X))
        Next
        grdSet.Rows(15).Cells(1).Value = 1.2

        Dim X1 As Integer = 0
        Using TextFieldParser = New FileIO.TextFieldParser(textFile, System.Text.Encoding.Default)
            TextFieldParser.TextFieldType = FieldType.Delimited
            TextFieldParser.SetDelimiters(";")
            Do While Not TextFieldParser.EndOfData
                For Each currentField In TextFieldParser.ReadFields()
                    If X1 < 15 Then grdSet.Rows(X1).Cells(1).Value = currentField
                    X1 += 1
                Next
            Loop
        End Using
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' The fifteen defaults go back to balance.txt, so the next balance opened starts from them.
        Dim strText As String = ""
        For X = 0 To 14
            strText = strText & grdSet.Rows(X).Cells(1).Value & If(X < 14, ";", vbCrLf)
        Next
        My.Computer.FileSystem.WriteAllText(textFile, strText, False, System.Text.Encoding.Default)
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
End Namespace

' Sets up the form's four grids when it loads. The nine-row water balance grid gets captions,
' fixed values and values read from a semicolon-delimited file in the application's Data folder. A
' two-row grid gets maximum and minimum coefficients. A 24-hour grid gets twelve hourly profiles
' and a totals row. A 24-row calculation grid gets only its hour captions. All work runs in the
' Load handler from top to bottom, and the sections share the counters X and Y, so each section
' sets its counter before relying on it. Visual Basic ignores case in names, so X and x are one
' variable throughout.
Imports Microsoft.VisualBasic.FileIO

Namespace SpecPomosch
Partial Public Class F_NVK_Nagruzki
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once when the form loads. Every grid starts empty, so rows are added before any cell is
    ''' addressed. If balance.txt cannot be opened, the parser's constructor throws out of this
    ''' handler and the grids after grdVoda are left unfilled.
    ''' </summary>
    Private Sub frmBalance_Load(sender As Object, e As EventArgs) Handles MyBase.Load




        SetDoubleBuffered(grdBeta)
        SetDoubleBuffered(grdK)
        SetDoubleBuffered(grdRaschyot)
        SetDoubleBuffered(grdVoda)



        ' Now.Year is an Integer, and assigning it to Text converts it to its digits as a string.
        tsGod.Text = Now.Year


        Resize_Voda()


        With grdVoda

            ' Adds one row for each of the nine captions below. When the loop ends X is 9, which
            ' is why the file reader resets it to 0 before counting fields.
            For X = 0 To 8
                .Rows.Add()
            Next

            ' Column 0 holds each row's caption. The file later fills columns 1, 2, 3 and 6 of
            ' these rows, column 4 gets fixed values and column 11 gets True, all by fixed row
            ' index. Reordering these captions would therefore move values onto the wrong rows.
            .Rows(0).Cells(0).Value = "Численность населения"
            .Rows(1).Cells(0).Value = "Потребители из общественных колонок"
            .Rows(2).Cells(0).Value = "Потребители из дворовых соединений"
            .Rows(3).Cells(0).Value = "Поение КРС"
            .Rows(4).Cells(0).Value = "Поение лошадей"
            .Rows(5).Cells(0).Value = "Поение МРС"
            .Rows(6).Cells(0).Value = "Поение животных (% от водопотребления)"
            .Rows(7).Cells(0).Value = "Полив зеленых насаждений"
            .Rows(8).Cells(0).Value = "НОВ (неучтенные объемы воды, %"

            ' Columns 5, 7 and 8 are shaded Aquamarine and columns 1 to 4, 6 and 11 Aqua. Every
            ' cell this handler writes in grdVoda after the captions lies in an Aqua column; the
            ' Aquamarine columns get no values here.
            .Columns(5).DefaultCellStyle.BackColor = Color.Aquamarine
            .Columns(7).DefaultCellStyle.BackColor = Color.Aquamarine
            .Columns(8).DefaultCellStyle.BackColor = Color.Aquamarine

            .Columns(1).DefaultCellStyle.BackColor = Color.Aqua
            .Columns(2).DefaultCellStyle.BackColor = Color.Aqua
            .Columns(3).DefaultCellStyle.BackColor = Color.Aqua
            .Columns(4).DefaultCellStyle.BackColor = Color.Aqua
            .Columns(6).DefaultCellStyle.BackColor = Color.Aqua
            .Columns(11).DefaultCellStyle.BackColor = Color.Aqua

            ' The path is the application folder plus a fixed relative part with a backslash
            ' separator, so the file must sit in a Data subfolder next to the program.
            Dim textFile As String = My.Application.Info.DirectoryPath & "\Data\balance.txt"
            ' Encoding.Default decides how the file's bytes become text, so the file must be saved
            ' in that encoding. A missing file makes this constructor throw, and nothing after it
            ' in the handler runs.
            Using TextFieldParser = New FileIO.TextFieldParser(textFile, System.Text.Encoding.Default)
                Dim currentRecord As String()
                Dim currentField As String
                ' Fields are split on ";" only. TextFieldParser also honours fields enclosed in
                ' double quotes by default, so a quoted value may itself contain ";".
                TextFieldParser.TextFieldType = FieldType.Delimited
                TextFieldParser.SetDelimiters(";")


                ' X counts fields across the whole file, not within each line. A single line of 15
                ' fields and 15 lines of one field each fill exactly the same cells. It must start
                ' at 0 because the row loop above left it at 9.
                X = 0
                Do While Not TextFieldParser.EndOfData
                    Try
                        ' ReadFields returns the next line's fields as strings, or throws
                        ' MalformedLineException for a line it cannot parse, such as one with an
                        ' unclosed quote; the Catch below handles that case.
                        currentRecord = TextFieldParser.ReadFields()

                        For Each currentField In currentRecord

                            ' Maps the running field number to a cell. Field 0 goes to row 0,
                            ' column 1. Fields 1 to 5 and 7 go to column 2 of rows 1 to 5 and 7.
                            ' Fields 6 and 8 go to column 3 of rows 6 and 8, and fields 9 and 10
                            ' to column 3 of rows 1 and 2. Fields 11 to 14 go to column 6 of rows
                            ' 8, 6, 1 and 2. Fields from 15 on match no case and are dropped.
                            ' Example: after a first line of 5 fields, the second line's first
                            ' field is number 5 and lands in row 5, column 2.
                            Select Case x
                                Case 0
                                    .Rows(0).Cells(1).Value = currentField

                                    ' Only field 0 is checked. Text that is not numeric is
                                    ' replaced by Val's leading number, so "1200 x" becomes 1200
                                    ' and text with no leading digits becomes 0. Every other field
                                    ' is stored exactly as the text read.
                                    If Not IsNumeric(.Rows(0).Cells(1).Value) Then
                                        .Rows(0).Cells(1).Value = Val(.Rows(0).Cells(1).Value)
                                    End If
                                Case 1
                                    .Rows(1).Cells(2).Value = currentField
                                Case 2
                                    .Rows(2).Cells(2).Value = currentField
                                Case 3
                                    .Rows(3).Cells(2).Value = currentField
                                Case 4
                                    .Rows(4).Cells(2).Value = currentField
                                Case 5
                                    .Rows(5).Cells(2).Value = currentField
                                Case 6
                                    .Rows(6).Cells(3).Value = currentField
                                Case 7
                                    .Rows(7).Cells(2).Value = currentField
                                Case 8
                                    .Rows(8).Cells(3).Value = currentField
                                ' Fields 9 and 10 fill column 3 of rows 1 and 2, the same column
                                ' that fields 6 and 8 fill for rows 6 and 8.
                                Case 9
                                    .Rows(1).Cells(3).Value = currentField
                                Case 10
                                    .Rows(2).Cells(3).Value = currentField
                                Case 11
                                    .Rows(8).Cells(6).Value = currentField
                                ' Fields 11 to 14 all write into column 6, in the row order 8, 6,
                                ' 1, 2 rather than in ascending order.
                                Case 12
                                    .Rows(6).Cells(6).Value = currentField
                                Case 13
                                    .Rows(1).Cells(6).Value = currentField
                                Case 14
                                    .Rows(2).Cells(6).Value = currentField
                            End Select

                            ' The counter advances for every field, including those past 14, so
                            ' each field's number always equals its position among all fields read
                            ' so far.
                            x += 1
                        Next
                    Catch ex As FileIO.MalformedLineException
                        ' A malformed line is skipped, but the counter still advances by the
                        ' number of ";"-separated fields in that line, so the fields of later
                        ' lines keep their own slots.
                        x += TextFieldParser.ErrorLine.Split(";"c).Length
                        ' Only reports the bad line; the loop then continues with the next line,
                        ' and the fields already stored stay in place.
                        MsgBox("Line " & ex.LineNumber & " is not valid and will be skipped.")
                    End Try
                Loop
            End Using

            ' Column 4 is never read from the file. These four rows get fixed values on every
            ' load, and the other rows of column 4 stay empty. They are text, as typed values are
            ' kept: Mono parses a typed value to the type of the cell's value, and an Integer
            ' refused a decimal.
            .Rows(0).Cells(4).Value = "5420"
            .Rows(3).Cells(4).Value = "1800"
            .Rows(4).Cells(4).Value = "670"
            .Rows(5).Cells(4).Value = "3878"

            ' Rows 1, 2 and 7 start with True in column 11. No other row of that column is set
            ' here, so those cells stay empty.
            .Rows(1).Cells(11).Value = True
            .Rows(2).Cells(11).Value = True
            .Rows(7).Cells(11).Value = True

        End With


        ' Two coefficient rows. Row 0's maximum falls from 2 in column 1 to 1 in column 11, and
        ' row 1's minimum rises from 0.1 to 1, so the two rows meet at 1 in the last column.
        With grdBeta

            .Rows.Add()
            ' Each row's height is set straight after the row is added, because Rows(n) only
            ' exists from that point.
            .Rows(0).Height = RowH

            .Rows.Add()
            .Rows(1).Height = RowH

            .Rows(0).Cells(0).Value = "Максимальный"
            .Rows(1).Cells(0).Value = "Минимальный"
            .Columns(0).Width = 130
            ' Literals such as 2 and 1 are stored as Integer and the decimals as Double, so code
            ' that reads these cells gets both types.
            .Rows(0).Cells(1).Value = 2
            .Rows(1).Cells(1).Value = 0.1
            ' Columns 1 to 10 share the width Sbeta. Column 0 is 130 wide for the captions and
            ' column 11 is 100 wide.
            .Columns(1).Width = Sbeta

            .Rows(0).Cells(2).Value = 1.8
            .Rows(1).Cells(2).Value = 0.1
            .Columns(2).Width = Sbeta

            .Rows(0).Cells(3).Value = 1.6
            .Rows(1).Cells(3).Value = 0.1
            .Columns(3).Width = Sbeta

            .Rows(0).Cells(4).Value = 1.5
            .Rows(1).Cells(4).Value = 0.2
            .Columns(4).Width = Sbeta

            .Rows(0).Cells(5).Value = 1.4
            .Rows(1).Cells(5).Value = 0.25
            .Columns(5).Width = Sbeta

            .Rows(0).Cells(6).Value = 1.3
            .Rows(1).Cells(6).Value = 0.4
            .Columns(6).Width = Sbeta

            .Rows(0).Cells(7).Value = 1.2
            .Rows(1).Cells(7).Value = 0.5
            .Columns(7).Width = Sbeta

            .Rows(0).Cells(8).Value = 1.15
            .Rows(1).Cells(8).Value = 0.6
            .Columns(8).Width = Sbeta

            .Rows(0).Cells(9).Value = 1.1
            .Rows(1).Cells(9).Value = 0.7
            .Columns(9).Width = Sbeta

            .Rows(0).Cells(10).Value = 1.05
            .Rows(1).Cells(10).Value = 0.85
            .Columns(10).Width = Sbeta

            .Rows(0).Cells(11).Value = 1
            .Rows(1).Cells(11).Value = 1
            ' Column 11 is the last coefficient column filled; both its rows hold 1.
            .Columns(11).Width = 100

        End With


        ' One row per hour plus a totals row, and twelve profile columns. In each profile column,
        ' row 24 receives the sum of rows 0 to 23.
        With grdK

            ' Creates the 24 hour rows, captioned "0-1" to "23-24". In x & "-" & x + 1, + binds
            ' tighter than &, so x = 23 gives "23-24" rather than "23-231".
            For X = 0 To 23
                .Rows.Add()
                .Rows(x).Height = RowH
                .Rows(x).Cells(0).Value = x & "-" & x + 1
            Next
            .Columns(0).Width = 75

            .Rows.Add()
            ' After the For loop X is 24, so Rows(x) is the row just added, at index 24. It holds
            ' each column's total below.
            .Rows(x).Height = RowH

            '--------------------------------------------
            'СГ
            Y = 1
            ' Y selects the profile column. It starts at 1, and each later section advances it by
            ' one, giving twelve profile columns, 1 to 12.
            .Columns(Y).Width = Sk
            ' N2 shows two decimals, so the totals row displays 100.00 even if summing Doubles
            ' leaves a tiny rounding remainder.
            .Columns(Y).DefaultCellStyle.Format = "N2"

            ' The 24 values of this column add up to exactly 100 in decimal: 3.5 + 3.45 + 3.45 + …
            ' + 3.9 + 3.8 = 100. The hourly values in each of the other eleven columns also total
            ' 100.
            .Rows(0).Cells(Y).Value = 3.5
            .Rows(1).Cells(Y).Value = 3.45
            .Rows(2).Cells(Y).Value = 3.45
            .Rows(3).Cells(Y).Value = 3.4
            .Rows(4).Cells(Y).Value = 3.4
            .Rows(5).Cells(Y).Value = 3.55
            .Rows(6).Cells(Y).Value = 4
            .Rows(7).Cells(Y).Value = 4.4
            .Rows(8).Cells(Y).Value = 5
            .Rows(9).Cells(Y).Value = 4.8
            .Rows(10).Cells(Y).Value = 4.7
            .Rows(11).Cells(Y).Value = 4.55
            .Rows(12).Cells(Y).Value = 4.55
            .Rows(13).Cells(Y).Value = 4.45
            .Rows(14).Cells(Y).Value = 4.6
            .Rows(15).Cells(Y).Value = 4.6
            .Rows(16).Cells(Y).Value = 4.6
            .Rows(17).Cells(Y).Value = 4.3
            .Rows(18).Cells(Y).Value = 4.35
            .Rows(19).Cells(Y).Value = 4.25
            .Rows(20).Cells(Y).Value = 4.25
            .Rows(21).Cells(Y).Value = 4.15
            .Rows(22).Cells(Y).Value = 3.9
            .Rows(23).Cells(Y).Value = 3.8

            For X = 0 To 23
                If X = 0 Then
                    ' Hour 0 is assigned rather than added, so the total starts from the first
                    ' value and not from whatever the cell held. Later hours use late-bound += on
                    ' the cells' Object values.
                    .Rows(24).Cells(Y).Value = .Rows(x).Cells(Y).Value
                Else
                    .Rows(24).Cells(Y).Value += .Rows(x).Cells(Y).Value
                End If
            Next

            '----------------------------------------------------------
            'ОВ
            Y += 1
            ' Column 2 follows the same pattern: 3.35 + 3.25 + … + 3.7 = 100 in row 24.
            .Columns(Y).Width = Sk
            .Columns(Y).DefaultCellStyle.Format = "N2"

            .Rows(0).Cells(Y).Value = 3.35
            .Rows(1).Cells(Y).Value = 3.25
            .Rows(2).Cells(Y).Value = 3.3
            .Rows(3).Cells(Y).Value = 3.2
            .Rows(4).Cells(Y).Value = 3.25
            .Rows(5).Cells(Y).Value = 3.4
            .Rows(6).Cells(Y).Value = 3.85
            .Rows(7).Cells(Y).Value = 4.45
            .Rows(8).Cells(Y).Value = 5.2
            .Rows(9).Cells(Y).Value = 5.05
            .Rows(10).Cells(Y).Value = 4.85
            .Rows(11).Cells(Y).Value = 4.6
            .Rows(12).Cells(Y).Value = 4.6
            .Rows(13).Cells(Y).Value = 4.55
            .Rows(14).Cells(Y).Value = 4.75
            .Rows(15).Cells(Y).Value = 4.7
            .Rows(16).Cells(Y).Value = 4.65
            .Rows(17).Cells(Y).Value = 4.35
            .Rows(18).Cells(Y).Value = 4.4
            .Rows(19).Cells(Y).Value = 4.3
            .Rows(20).Cells(Y).Value = 4.3
            .Rows(21).Cells(Y).Value = 4.2
            .Rows(22).Cells(Y).Value = 3.75
            .Rows(23).Cells(Y).Value = 3.7

            For X = 0 To 23
                If X = 0 Then
                    .Rows(24).Cells(Y).Value = .Rows(x).Cells(Y).Value
                Else
                    .Rows(24).Cells(Y).Value += .Rows(x).Cells(Y).Value
                End If
            Next

            '-----------------------------------------------------
            'Выходные
            Y += 1
            ' Column 3 repeats the pattern with its own hourly values; they also total 100.
            .Columns(Y).Width = Sk
            .Columns(Y).DefaultCellStyle.Format = "N2"

            .Rows(0).Cells(Y).Value = 3.2
            .Rows(1).Cells(Y).Value = 3.25
            .Rows(2).Cells(Y).Value = 2.9
            .Rows(3).Cells(Y).Value = 2.9
            .Rows(4).Cells(Y).Value = 3.35
            .Rows(5).Cells(Y).Value = 3.75
            .Rows(6).Cells(Y).Value = 4.15
            .Rows(7).Cells(Y).Value = 4.65
            .Rows(8).Cells(Y).Value = 5.05
            .Rows(9).Cells(Y).Value = 5.4
            .Rows(10).Cells(Y).Value = 4.85
            .Rows(11).Cells(Y).Value = 4.6
            .Rows(12).Cells(Y).Value = 4.5
            .Rows(13).Cells(Y).Value = 4.3
            .Rows(14).Cells(Y).Value = 4.4
            .Rows(15).Cells(Y).Value = 4.55
            .Rows(16).Cells(Y).Value = 4.5
            .Rows(17).Cells(Y).Value = 4.25
            .Rows(18).Cells(Y).Value = 4.45
            .Rows(19).Cells(Y).Value = 4.4
            .Rows(20).Cells(Y).Value = 4.4
            .Rows(21).Cells(Y).Value = 4.5
            .Rows(22).Cells(Y).Value = 4.2
            .Rows(23).Cells(Y).Value = 3.5

            For X = 0 To 23
                If X = 0 Then
                    .Rows(24).Cells(Y).Value = .Rows(x).Cells(Y).Value
                Else
                    .Rows(24).Cells(Y).Value += .Rows(x).Cells(Y).Value
                End If
            Next

            '-----------------------------------------------------
            'город
            Y += 1
            .Columns(Y).Width = Sk
            .Columns(Y).DefaultCellStyle.Format = "N2"

            .Rows(0).Cells(Y).Value = 3
            .Rows(1).Cells(Y).Value = 3.2
            .Rows(2).Cells(Y).Value = 2.5
            .Rows(3).Cells(Y).Value = 2.6
            .Rows(4).Cells(Y).Value = 3.5
            .Rows(5).Cells(Y).Value = 4.1
            .Rows(6).Cells(Y).Value = 4.5
            .Rows(7).Cells(Y).Value = 4.9
            .Rows(8).Cells(Y).Value = 4.9
            .Rows(9).Cells(Y).Value = 5.6
            .Rows(10).Cells(Y).Value = 4.9
            .Rows(11).Cells(Y).Value = 4.7
            .Rows(12).Cells(Y).Value = 4.4
            .Rows(13).Cells(Y).Value = 4.1
            .Rows(14).Cells(Y).Value = 4.1
            .Rows(15).Cells(Y).Value = 4.4
            .Rows(16).Cells(Y).Value = 4.3
            .Rows(17).Cells(Y).Value = 4.1
            .Rows(18).Cells(Y).Value = 4.5
            .Rows(19).Cells(Y).Value = 4.5
            .Rows(20).Cells(Y).Value = 4.5
            .Rows(21).Cells(Y).Value = 4.8
            .Rows(22).Cells(Y).Value = 4.6
            .Rows(23).Cells(Y).Value = 3.3

            For X = 0 To 23
                If X = 0 Then
                    .Rows(24).Cells(Y).Value = .Rows(x).Cells(Y).Value
                Else
                    .Rows(24).Cells(Y).Value += .Rows(x).Cells(Y).Value
                End If
            Next

            '-----------------------------------------------------
            'село
            Y += 1
            ' Column 5's smallest values are at night, 2.2 and 2.25 in hours 2 and 3, and its
            ' largest is 5.85 in hour 9; the total is still 100.
            .Columns(Y).Width = Sk
            .Columns(Y).DefaultCellStyle.Format = "N2"

            .Rows(0).Cells(Y).Value = 2.5
            .Rows(1).Cells(Y).Value = 2.65
            .Rows(2).Cells(Y).Value = 2.2
            .Rows(3).Cells(Y).Value = 2.25
            .Rows(4).Cells(Y).Value = 3.2
            .Rows(5).Cells(Y).Value = 3.9
            .Rows(6).Cells(Y).Value = 4.5
            .Rows(7).Cells(Y).Value = 5.1
            .Rows(8).Cells(Y).Value = 5.35
            .Rows(9).Cells(Y).Value = 5.85
            .Rows(10).Cells(Y).Value = 5.35
            .Rows(11).Cells(Y).Value = 5.25
            .Rows(12).Cells(Y).Value = 4.6
            .Rows(13).Cells(Y).Value = 4.4
            .Rows(14).Cells(Y).Value = 4.6
            .Rows(15).Cells(Y).Value = 4.6
            .Rows(16).Cells(Y).Value = 4.9
            .Rows(17).Cells(Y).Value = 4.6
            .Rows(18).Cells(Y).Value = 4.7
            .Rows(19).Cells(Y).Value = 4.5
            .Rows(20).Cells(Y).Value = 4.4
            .Rows(21).Cells(Y).Value = 4.2
            .Rows(22).Cells(Y).Value = 3.7
            .Rows(23).Cells(Y).Value = 2.7

            For X = 0 To 23
                If X = 0 Then
                    .Rows(24).Cells(Y).Value = .Rows(x).Cells(Y).Value
                Else
                    .Rows(24).Cells(Y).Value += .Rows(x).Cells(Y).Value
                End If
            Next

            '-----------------------------------------------------
            'город аудитория
            Y += 1
            .Columns(Y).Width = Sk
            .Columns(Y).DefaultCellStyle.Format = "N2"

            .Rows(0).Cells(Y).Value = 2
            .Rows(1).Cells(Y).Value = 2.1
            .Rows(2).Cells(Y).Value = 1.85
            .Rows(3).Cells(Y).Value = 1.9
            .Rows(4).Cells(Y).Value = 2.85
            .Rows(5).Cells(Y).Value = 3.7
            .Rows(6).Cells(Y).Value = 4.5
            .Rows(7).Cells(Y).Value = 5.3
            .Rows(8).Cells(Y).Value = 5.8
            .Rows(9).Cells(Y).Value = 6.05
            .Rows(10).Cells(Y).Value = 5.8
            .Rows(11).Cells(Y).Value = 5.7
            .Rows(12).Cells(Y).Value = 4.8
            .Rows(13).Cells(Y).Value = 4.7
            .Rows(14).Cells(Y).Value = 5.05
            .Rows(15).Cells(Y).Value = 5.3
            .Rows(16).Cells(Y).Value = 5.45
            .Rows(17).Cells(Y).Value = 5.05
            .Rows(18).Cells(Y).Value = 4.85
            .Rows(19).Cells(Y).Value = 4.5
            .Rows(20).Cells(Y).Value = 4.2
            .Rows(21).Cells(Y).Value = 3.6
            .Rows(22).Cells(Y).Value = 2.85
            .Rows(23).Cells(Y).Value = 2.1

            For X = 0 To 23
                If X = 0 Then
                    .Rows(24).Cells(Y).Value = .Rows(x).Cells(Y).Value
                Else
                    .Rows(24).Cells(Y).Value += .Rows(x).Cells(Y).Value
                End If
            Next

            '-----------------------------------------------------
            'От кол вс 3
            Y += 1
            ' Column 7 is a stepped profile: 1.5 for each of hours 0 to 3, and 6.25 for each of
            ' hours 8 to 11. These give 6 and 25 of its total of 100.
            .Columns(Y).Width = Sk
            .Columns(Y).DefaultCellStyle.Format = "N2"

            .Rows(0).Cells(Y).Value = 1.5
            .Rows(1).Cells(Y).Value = 1.5
            .Rows(2).Cells(Y).Value = 1.5
            .Rows(3).Cells(Y).Value = 1.5
            .Rows(4).Cells(Y).Value = 2.5
            .Rows(5).Cells(Y).Value = 3.5
            .Rows(6).Cells(Y).Value = 4.5
            .Rows(7).Cells(Y).Value = 5.5
            .Rows(8).Cells(Y).Value = 6.25
            .Rows(9).Cells(Y).Value = 6.25
            .Rows(10).Cells(Y).Value = 6.25
            .Rows(11).Cells(Y).Value = 6.25
            .Rows(12).Cells(Y).Value = 5
            .Rows(13).Cells(Y).Value = 5
            .Rows(14).Cells(Y).Value = 5.5
            .Rows(15).Cells(Y).Value = 6
            .Rows(16).Cells(Y).Value = 6
            .Rows(17).Cells(Y).Value = 5.5
            .Rows(18).Cells(Y).Value = 5
            .Rows(19).Cells(Y).Value = 4.5
            .Rows(20).Cells(Y).Value = 4
            .Rows(21).Cells(Y).Value = 3
            .Rows(22).Cells(Y).Value = 2
            .Rows(23).Cells(Y).Value = 1.5

            For X = 0 To 23
                If X = 0 Then
                    .Rows(24).Cells(Y).Value = .Rows(x).Cells(Y).Value
                Else
                    .Rows(24).Cells(Y).Value += .Rows(x).Cells(Y).Value
                End If
            Next

            '-----------------------------------------------------
            'От кол вс 4
            Y += 1
            .Columns(Y).Width = Sk
            .Columns(Y).DefaultCellStyle.Format = "N2"

            ' Column 8 holds 1 for each of hours 0 to 3 and has its highest value, 7, in hours 12
            ' and 13.
            .Rows(0).Cells(Y).Value = 1
            .Rows(1).Cells(Y).Value = 1
            .Rows(2).Cells(Y).Value = 1
            .Rows(3).Cells(Y).Value = 1
            .Rows(4).Cells(Y).Value = 2
            .Rows(5).Cells(Y).Value = 3
            .Rows(6).Cells(Y).Value = 5
            .Rows(7).Cells(Y).Value = 6.5
            .Rows(8).Cells(Y).Value = 6.5
            .Rows(9).Cells(Y).Value = 5.5
            .Rows(10).Cells(Y).Value = 4.5
            .Rows(11).Cells(Y).Value = 5.5
            .Rows(12).Cells(Y).Value = 7
            .Rows(13).Cells(Y).Value = 7
            .Rows(14).Cells(Y).Value = 5.5
            .Rows(15).Cells(Y).Value = 4.5
            .Rows(16).Cells(Y).Value = 5
            .Rows(17).Cells(Y).Value = 6.5
            .Rows(18).Cells(Y).Value = 6.5
            .Rows(19).Cells(Y).Value = 5
            .Rows(20).Cells(Y).Value = 4.5
            .Rows(21).Cells(Y).Value = 3
            .Rows(22).Cells(Y).Value = 2
            .Rows(23).Cells(Y).Value = 1

            For X = 0 To 23
                If X = 0 Then
                    .Rows(24).Cells(Y).Value = .Rows(x).Cells(Y).Value
                Else
                    .Rows(24).Cells(Y).Value += .Rows(x).Cells(Y).Value
                End If
            Next

            '-----------------------------------------------------
            'От кол вс 5
            Y += 1
            .Columns(Y).Width = Sk
            .Columns(Y).DefaultCellStyle.Format = "N2"

            .Rows(0).Cells(Y).Value = 0.9
            .Rows(1).Cells(Y).Value = 0.9
            .Rows(2).Cells(Y).Value = 0.9
            .Rows(3).Cells(Y).Value = 1
            .Rows(4).Cells(Y).Value = 1.35
            .Rows(5).Cells(Y).Value = 3.85
            .Rows(6).Cells(Y).Value = 5.2
            .Rows(7).Cells(Y).Value = 6.2
            .Rows(8).Cells(Y).Value = 5.5
            .Rows(9).Cells(Y).Value = 5.85
            .Rows(10).Cells(Y).Value = 5
            .Rows(11).Cells(Y).Value = 6.5
            .Rows(12).Cells(Y).Value = 7.5
            .Rows(13).Cells(Y).Value = 6.7
            .Rows(14).Cells(Y).Value = 5.35
            .Rows(15).Cells(Y).Value = 4.65
            .Rows(16).Cells(Y).Value = 4.5
            .Rows(17).Cells(Y).Value = 5.5
            .Rows(18).Cells(Y).Value = 6.3
            .Rows(19).Cells(Y).Value = 5.35
            .Rows(20).Cells(Y).Value = 5
            .Rows(21).Cells(Y).Value = 3
            .Rows(22).Cells(Y).Value = 2
            .Rows(23).Cells(Y).Value = 1

            For X = 0 To 23
                If X = 0 Then
                    .Rows(24).Cells(Y).Value = .Rows(x).Cells(Y).Value
                Else
                    .Rows(24).Cells(Y).Value += .Rows(x).Cells(Y).Value
                End If
            Next

            '-----------------------------------------------------
            'От кол вс 6
            Y += 1
            .Columns(Y).Width = Sk
            .Columns(Y).DefaultCellStyle.Format = "N2"

            .Rows(0).Cells(Y).Value = 0.85
            .Rows(1).Cells(Y).Value = 0.85
            .Rows(2).Cells(Y).Value = 0.85
            .Rows(3).Cells(Y).Value = 1
            .Rows(4).Cells(Y).Value = 2.7
            .Rows(5).Cells(Y).Value = 4.7
            .Rows(6).Cells(Y).Value = 5.35
            .Rows(7).Cells(Y).Value = 5.85
            .Rows(8).Cells(Y).Value = 4.5
            .Rows(9).Cells(Y).Value = 4.2
            .Rows(10).Cells(Y).Value = 5.5
            .Rows(11).Cells(Y).Value = 7.5
            .Rows(12).Cells(Y).Value = 7.9
            .Rows(13).Cells(Y).Value = 6.35
            .Rows(14).Cells(Y).Value = 5.2
            .Rows(15).Cells(Y).Value = 4.8
            .Rows(16).Cells(Y).Value = 4
            .Rows(17).Cells(Y).Value = 4.5
            .Rows(18).Cells(Y).Value = 6.2
            .Rows(19).Cells(Y).Value = 5.7
            .Rows(20).Cells(Y).Value = 5.5
            .Rows(21).Cells(Y).Value = 3
            .Rows(22).Cells(Y).Value = 2
            .Rows(23).Cells(Y).Value = 1

            For X = 0 To 23
                If X = 0 Then
                    .Rows(24).Cells(Y).Value = .Rows(x).Cells(Y).Value
                Else
                    .Rows(24).Cells(Y).Value += .Rows(x).Cells(Y).Value
                End If
            Next

            '-----------------------------------------------------
            'От кол вс 7
            Y += 1
            .Columns(Y).Width = Sk
            .Columns(Y).DefaultCellStyle.Format = "N2"

            .Rows(0).Cells(Y).Value = 0.75
            .Rows(1).Cells(Y).Value = 0.75
            .Rows(2).Cells(Y).Value = 1
            .Rows(3).Cells(Y).Value = 1
            .Rows(4).Cells(Y).Value = 3
            .Rows(5).Cells(Y).Value = 5.5
            .Rows(6).Cells(Y).Value = 5.5
            .Rows(7).Cells(Y).Value = 5.5
            .Rows(8).Cells(Y).Value = 3.5
            .Rows(9).Cells(Y).Value = 3.5
            .Rows(10).Cells(Y).Value = 6
            .Rows(11).Cells(Y).Value = 8.5
            .Rows(12).Cells(Y).Value = 8.5
            .Rows(13).Cells(Y).Value = 6
            .Rows(14).Cells(Y).Value = 5
            .Rows(15).Cells(Y).Value = 5
            .Rows(16).Cells(Y).Value = 3.5
            .Rows(17).Cells(Y).Value = 3.5
            .Rows(18).Cells(Y).Value = 6
            .Rows(19).Cells(Y).Value = 6
            .Rows(20).Cells(Y).Value = 6
            .Rows(21).Cells(Y).Value = 3
            .Rows(22).Cells(Y).Value = 2
            .Rows(23).Cells(Y).Value = 1

            For X = 0 To 23
                If X = 0 Then
                    .Rows(24).Cells(Y).Value = .Rows(x).Cells(Y).Value
                Else
                    .Rows(24).Cells(Y).Value += .Rows(x).Cells(Y).Value
                End If
            Next

            '-----------------------------------------------------
            'От кол вс 8
            Y += 1
            .Columns(Y).Width = Sk
            .Columns(Y).DefaultCellStyle.Format = "N2"

            ' Column 12, the last profile, has its highest values, 10.2 and 10.4, in hours 7 and
            ' 16. Changing any value here also changes the row 24 total, since nothing rescales a
            ' column back to 100.
            .Rows(0).Cells(Y).Value = 0.6
            .Rows(1).Cells(Y).Value = 0.6
            .Rows(2).Cells(Y).Value = 1.2
            .Rows(3).Cells(Y).Value = 2
            .Rows(4).Cells(Y).Value = 3.5
            .Rows(5).Cells(Y).Value = 3.5
            .Rows(6).Cells(Y).Value = 4.5
            .Rows(7).Cells(Y).Value = 10.2
            .Rows(8).Cells(Y).Value = 8.8
            .Rows(9).Cells(Y).Value = 6.5
            .Rows(10).Cells(Y).Value = 4.1
            .Rows(11).Cells(Y).Value = 4.1
            .Rows(12).Cells(Y).Value = 3.5
            .Rows(13).Cells(Y).Value = 3.5
            .Rows(14).Cells(Y).Value = 4.7
            .Rows(15).Cells(Y).Value = 6.2
            .Rows(16).Cells(Y).Value = 10.4
            .Rows(17).Cells(Y).Value = 9.4
            .Rows(18).Cells(Y).Value = 7.3
            .Rows(19).Cells(Y).Value = 1.6
            .Rows(20).Cells(Y).Value = 1.6
            .Rows(21).Cells(Y).Value = 1
            .Rows(22).Cells(Y).Value = 0.6
            .Rows(23).Cells(Y).Value = 0.6

            ' This is the last totals loop. After it, X is 24 and Y is 12.
            For X = 0 To 23
                If X = 0 Then
                    .Rows(24).Cells(Y).Value = .Rows(x).Cells(Y).Value
                Else
                    .Rows(24).Cells(Y).Value += .Rows(x).Cells(Y).Value
                End If
            Next

            '-----------------------------------------------------
            'конец
        End With


        '--------------------
        numChel.Value = 0.95

        ' grdRaschyot gets only hour captions in column 0, matching grdK's rows 0 to 23. It gets
        ' no totals row here, and its other cells stay empty.
        For X = 0 To 23
            grdRaschyot.Rows.Add()
            ' The caption is built the same way as in grdK, so row n of both grids refers to the
            ' same hour.
            grdRaschyot.Rows(x).Cells(0).Value = x & "-" & x + 1
        Next


    End Sub

End Class
End Namespace

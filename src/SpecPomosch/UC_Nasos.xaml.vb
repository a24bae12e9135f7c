' A WPF control that plots pump characteristic curves with OxyPlot, starting from a
' semicolon-separated catalogue that the constructor loads into allPumps. Choosing a radio button
' filters that catalogue into the combo box, and the selected entry fills the parameter text
' boxes. Adding a pump parses those boxes into a Pump, then draws its head curve, its efficiency
' curve on a separate right axis and its duty point. The sum button adds the flows of all pumps at
' equal heads, and a typed or clicked user point replaces the previous one and gets an efficiency
' label from the first pump. Every drawing step goes through the shared model field, which
' InitPlot rebuilds, while mouse movement drives a red crosshair.
Imports System.Data
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Media
Imports OxyPlot
Imports OxyPlot.Axes
Imports OxyPlot.Series
Imports OxyPlot.Annotations


Namespace SpecPomosch
Public Class UC_Nasos
    Private model As PlotModel
    ''' <summary>
    ''' Pumps keep their order of addition, which sets the number shown in series titles and makes
    ''' index 0 the pump used for the efficiency label.
    ''' </summary>
    Private pumps As New List(Of Pump)()
    ''' <summary>
    ''' Holds every series drawn for the user point (the marker, its cross and its projection lines)
    ''' so the next OnSetWorkPoint call can remove them from the model.
    ''' </summary>
    Private userWorkSeries As New List(Of OxyPlot.Series.Series)()
    ''' <summary>
    ''' Series for each pump's duty point accumulate here across additions and are emptied only by
    ''' OnClear.
    ''' </summary>
    Private pumpWorkSeries As New List(Of OxyPlot.Series.Series)()
    Private userWorkAnnotation As TextAnnotation = Nothing
    Private pumpWorkAnnotation As TextAnnotation = Nothing
    Private allPumps As New List(Of PumpData)()


    ' Аннотации для перекрестия
    Dim crossVLine As LineAnnotation
    ''' <summary>
    ''' Both crosshair lines are created in InitPlot and only repositioned by plotView_MouseMove, so
    ''' they must belong to the current model before the mouse moves.
    ''' </summary>
    Dim crossHLine As LineAnnotation
    ''' <summary>
    ''' Read once at construction; the file parser and OnSetWorkPoint both rewrite input to this
    ''' decimal mark, which is the one Double.Parse and TryParse expect under the current culture.
    ''' </summary>
    Dim decimalSep As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

    Public Sub New()
        InitializeComponent()
        ' The plot is built before the catalogue is read, so it exists even when catalogue rows
        ' fail.
        InitPlot()

        ' Заполнение allPumps из файла
        Dim lines = IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\Data\ecv.txt")
        For Each pumpStr In lines
            Try
                Dim normalized As String
                ' Comma and dot both become the culture's decimal mark, so a value such as 0,75 or
                ' 0.75 parses the same under either culture.
                If decimalSep = "." Then
                    normalized = pumpStr.Replace(","c, "."c)
                Else
                    normalized = pumpStr.Replace("."c, ","c)

                End If
                Dim parts = normalized.Split(";"c)
                ' Rows with fewer than ten fields are skipped without a message, and fields past
                ' the tenth are ignored.
                If parts.Length >= 10 Then
                    ' Column order: 0 PumpD, 1 PumpPower, 2 PumpL, 3 Diam kept as text, 4 M, 5 Q1,
                    ' 6 H1, 7 Q2, 8 H2, 9 n.
                    Dim newPump As New PumpData With {
                        .PumpD = CInt(parts(0)),
                        .PumpPower = Double.Parse(parts(1)),
                        .PumpL = Integer.Parse(parts(2)),
                        .Diam = parts(3),
                        .M = Double.Parse(parts(4)),
                        .Q1 = Double.Parse(parts(5)),
                        .H1 = Double.Parse(parts(6)),
                        .Q2 = Double.Parse(parts(7)),
                        .H2 = Double.Parse(parts(8)),
                        .n = Integer.Parse(parts(9))
                    }
                    allPumps.Add(newPump)
                End If
            Catch ex As Exception
                ' A row that fails to parse is shown with the error and skipped, and later rows
                ' still load.
                MsgBox(pumpStr.ToString & vbNewLine & ex.Message)
            End Try
        Next
        ' Привязываем обработчики
        AddHandler btnAddPump.Click, AddressOf OnAddPump
        AddHandler btnClear.Click, AddressOf OnClear
        AddHandler btnSetWork.Click, AddressOf OnSetWorkPoint
        AddHandler btnSum.Click, AddressOf OnSumCurve
    End Sub

    Private Sub InitPlot()
        Dim TitleGraph = "Кривые насосов"
        ' The title names the combo box's current text when it has any.
        If cmbEcv.Text <> "" Then TitleGraph = String.Format("Кривая насоса {0}", cmbEcv.Text)
        ' A fresh PlotModel replaces the old one on each call and is assigned to plotView, so
        ' other methods must reach it through the model field rather than keep an earlier
        ' instance.
        model = New PlotModel() With {.Title = TitleGraph}
        model.Axes.Add(New LinearAxis() With {.Position = AxisPosition.Bottom, .Title = "Q, м³/ч"})
        model.Axes.Add(New LinearAxis() With {.Position = AxisPosition.Left, .Title = "H, м"})

        crossVLine = New LineAnnotation With {.Type = LineAnnotationType.Vertical, .Color = OxyColors.Red, .LineStyle = LineStyle.Dash, .StrokeThickness = 1}
        crossHLine = New LineAnnotation With {.Type = LineAnnotationType.Horizontal, .Color = OxyColors.Red, .LineStyle = LineStyle.Dash, .StrokeThickness = 1}
        model.Annotations.Add(crossVLine)
        model.Annotations.Add(crossHLine)

        plotView.Model = model
    End Sub

    Private Sub OnAddPump(sender As Object, e As RoutedEventArgs)
        Dim Qmax, Hmax, ethamax, Qw, Hw As Double
        ' These boxes are parsed with the current culture exactly as typed, without the separator
        ' rewriting that OnSetWorkPoint applies.
        If Not (Double.TryParse(txtQmax.Text, Qmax) AndAlso Double.TryParse(txtHmax.Text, Hmax) AndAlso
                Double.TryParse(txtEta.Text, ethamax) AndAlso Double.TryParse(txtPumpQwork.Text, Qw) AndAlso
                Double.TryParse(txtPumpHwork.Text, Hw)) Then
            System.Windows.MessageBox.Show("Неверный формат числа в параметрах насоса")
            Exit Sub
        End If
        ' Qmax sets the loop step Qmax / 50 below, and a zero step would leave q at 0 so the loop
        ' never reaches its end.
        If Qmax = 0 Then
            System.Windows.MessageBox.Show("Максимальный расход не должен быть равен нулю")
            Exit Sub
        End If

        Dim pump As New Pump(Qmax, Hmax, ethamax, Qw, Hw)
        pumps.Add(pump)

        ' Кривая H(Q)
        Dim s1 As New LineSeries With {.Title = $"Насос {pumps.Count} H(Q)", .StrokeThickness = 2}
        ' The curve is sampled in 50 equal steps. For Qmax = 100 the step is 2 and q runs 0, 2, …
        ' 100, giving about 51 points, because floating rounding can drop the last one.
        For q = 0 To Qmax Step Qmax / 50
            s1.Points.Add(New DataPoint(q, pump.H(q)))
        Next
        model.Series.Add(s1)

        ' Кривая η(Q) с отдельной осью
        Dim s2 As New LineSeries With {
            .Title = $"Насос {pumps.Count} η(Q)",
            .StrokeThickness = 1,
            .LineStyle = LineStyle.Dash,
            .YAxisKey = "Eta"
        }

        ' The efficiency axis is added only with the first pump and fixed at 0–100. Each η series
        ' binds to it through YAxisKey "Eta", and because it sits on the right, the Bottom/Left
        ' axis lookups in the mouse handlers never pick it.
        If Not model.Axes.Any(Function(ax) ax.Key = "Eta") Then
            model.Axes.Add(New LinearAxis() With {
            .Key = "Eta",
            .Title = "КПД, %",
            .Position = AxisPosition.Right,
            .Minimum = 0,
            .Maximum = 100
        })
        End If

        For q = 0 To Qmax Step Qmax / 50
            s2.Points.Add(New DataPoint(q, pump.Eta(q)))
        Next
        model.Series.Add(s2)

        ' Рабочая точка
        Dim s3 As New ScatterSeries With {
            .MarkerType = MarkerType.Circle,
            .MarkerSize = 6,
            .MarkerFill = OxyColors.Blue,
            .Title = "Рабочая точка насоса"
        }
        ' The duty point comes from the typed working Q and H, not from the curve.
        s3.Points.Add(New ScatterPoint(Qw, Hw))
        model.Series.Add(s3)

        pumpWorkSeries.Add(s3)
        pumpWorkSeries.AddRange(AddCrossMarker(Qw, Hw, OxyColors.Blue))
        pumpWorkSeries.AddRange(AddProjectionLines(Qw, Hw, OxyColors.DarkGray))

        model.InvalidatePlot(True)
    End Sub


    Private Sub OnClear(sender As Object, e As RoutedEventArgs)
        pumps.Clear()
        model.Series.Clear()
        ' Clearing the annotations also drops the crosshair lines. InitPlot then builds a new
        ' model with its own title and new crosshair lines.
        model.Annotations.Clear()
        model.Title = "Добавьте параметры насоса"
        InitPlot()
        ' The tracking lists and label references are reset so later calls do not try to remove
        ' series from the discarded model.
        userWorkSeries.Clear()
        pumpWorkSeries.Clear()
        userWorkAnnotation = Nothing
        pumpWorkAnnotation = Nothing
        model.InvalidatePlot(True)
    End Sub

    Private Sub OnSetWorkPoint(sender As Object, e As RoutedEventArgs)
        ' Removing the previous user series and label first keeps at most one user point on the
        ' chart.
        For Each s In userWorkSeries
            model.Series.Remove(s)
        Next
        userWorkSeries.Clear()


        If userWorkAnnotation IsNot Nothing Then
            model.Annotations.Remove(userWorkAnnotation)
            userWorkAnnotation = Nothing
        End If

        Dim Q As Double
        Dim H As Double

        ' Comma and dot are both replaced with the culture's decimal mark. With decimalSep ",",
        ' the first Replace changes nothing and the second turns "12.5" into "12,5", so either
        ' spelling parses as 12.5.
        If Not Double.TryParse(txtQwork.Text.Replace(",", decimalSep).Replace(".", decimalSep), Q) Then
            System.Windows.MessageBox.Show("Неверный формат числа в поле Q")
            Exit Sub
        End If

        If Not Double.TryParse(txtHwork.Text.Replace(",", decimalSep).Replace(".", decimalSep), H) Then
            System.Windows.MessageBox.Show("Неверный формат числа в поле H")
            Exit Sub
        End If

        Dim sWork3 As New ScatterSeries With {
        .MarkerType = MarkerType.Circle,
        .MarkerSize = 6,
        .MarkerFill = OxyColors.Red,
        .Title = "Рабочая точка пользователя"
    }
        sWork3.Points.Add(New ScatterPoint(Q, H))
        model.Series.Add(sWork3)
        userWorkSeries.Add(sWork3)
        userWorkSeries.AddRange(AddCrossMarker(Q, H, OxyColors.Red))
        userWorkSeries.AddRange(AddProjectionLines(Q, H, OxyColors.Gray))

        ' Only the first added pump supplies the η label, and with no pumps only the marker and
        ' lines are drawn.
        If pumps.Count > 0 Then
            Dim p = pumps(0)
            Dim eta = p.Eta(Q)
            ' The label is offset by 3% of that pump's Qmax and Hmax, so for Qmax 100 and Hmax 50
            ' it sits 3 units right of the point and 1.5 units above it.
            userWorkAnnotation = New TextAnnotation With {
                .Text = $"η = {eta:F1} %",
                .TextColor = OxyColors.Red,
                .FontWeight = OxyPlot.FontWeights.Bold,
                .Stroke = OxyColors.Transparent,
                .TextPosition = New DataPoint(Q + p.Qmax * 0.03, H + p.Hmax * 0.03)
                }
            model.Annotations.Add(userWorkAnnotation)
        End If

        model.InvalidatePlot(True)

    End Sub

    ''' <summary>
    ''' Draws an X of two diagonal segments spanning ±1 data unit, so its size on screen changes
    ''' with the axis scale. For the point (20, 30) the segments run (19,29)–(21,31) and
    ''' (19,31)–(21,29). They are added to the model and also returned so the caller can remove them
    ''' later.
    ''' </summary>
    Private Function AddCrossMarker(x As Double, y As Double, color As OxyColor) As List(Of OxyPlot.Series.Series)
        Dim result As New List(Of OxyPlot.Series.Series)
        Dim line1 As New LineSeries With {
        .Color = color,
        .StrokeThickness = 1
    }
        line1.Points.Add(New DataPoint(x - 1, y - 1))
        line1.Points.Add(New DataPoint(x + 1, y + 1))
        result.Add(line1)
        model.Series.Add(line1)

        Dim line2 As New LineSeries With {
        .Color = color,
        .StrokeThickness = 1
    }
        line2.Points.Add(New DataPoint(x - 1, y + 1))
        line2.Points.Add(New DataPoint(x + 1, y - 1))
        result.Add(line2)
        model.Series.Add(line2)

        Return result
    End Function

    ''' <summary>
    ''' Draws dashed guides from the point down to H = 0 and left to Q = 0. Like AddCrossMarker,
    ''' each guide goes into both the model and the returned list.
    ''' </summary>
    Private Function AddProjectionLines(x As Double, y As Double, color As OxyColor) As List(Of OxyPlot.Series.Series)
        Dim result As New List(Of OxyPlot.Series.Series)

        ' Вертикальная линия
        Dim vLine As New LineSeries With {
        .Color = color,
        .StrokeThickness = 1,
        .LineStyle = LineStyle.Dash
    }
        vLine.Points.Add(New DataPoint(x, 0))
        vLine.Points.Add(New DataPoint(x, y))
        result.Add(vLine)
        model.Series.Add(vLine)

        ' Горизонтальная линия
        Dim hLine As New LineSeries With {
        .Color = color,
        .StrokeThickness = 1,
        .LineStyle = LineStyle.Dash
    }
        hLine.Points.Add(New DataPoint(0, y))
        hLine.Points.Add(New DataPoint(x, y))
        result.Add(hLine)
        model.Series.Add(hLine)

        Return result
    End Function
    ''' <summary>
    ''' Pumps in parallel share the head, so at each head level the flows from QfromH are summed
    ''' across all pumps. With fewer than two pumps nothing is drawn.
    ''' </summary>
    Private Sub OnSumCurve(sender As Object, e As RoutedEventArgs)
        If pumps.Count < 2 Then Return

        Dim sum As New LineSeries With {
      .Title = "Суммарная кривая (параллель)",
      .StrokeThickness = 2,
      .Color = OxyColors.Black
    }

        Dim maxH As Double = pumps.Max(Function(p) p.Hmax)

        ' Heads are sampled from 0 in steps of 2. With maxH 41, h runs 0, 2, … 40, so the top
        ' point falls below maxH when maxH is not a multiple of 2.
        For h As Double = 0 To maxH Step 2
            Dim totalQ As Double = 0
            For Each pump In pumps
                totalQ += pump.QfromH(h)
            Next
            sum.Points.Add(New DataPoint(totalQ, h))
        Next

        ' Each click adds another sum series, and earlier ones stay until OnClear.
        model.Series.Add(sum)
        model.InvalidatePlot(True)
    End Sub

    Private Sub plotView_MouseMove(sender As Object, e As MouseEventArgs)
        Try
            If plotView.ActualModel Is Nothing Then
                Exit Sub
            End If

            Dim position As Point = e.GetPosition(plotView)
            ' Only the first bottom and left axes are used, so the right-hand η axis never affects
            ' the readout.
            Dim xAxis = plotView.ActualModel.Axes.FirstOrDefault(Function(a) a.Position = AxisPosition.Bottom)
            Dim yAxis = plotView.ActualModel.Axes.FirstOrDefault(Function(a) a.Position = AxisPosition.Left)

            If xAxis Is Nothing OrElse yAxis Is Nothing Then
                Exit Sub
            End If

            ' InverseTransform converts the pixel position, taken relative to plotView, into data
            ' values on each axis.
            Dim qValue As Double = xAxis.InverseTransform(position.X)
            Dim hValue As Double = yAxis.InverseTransform(position.Y)

            lblCoords.Text = $"Q = {Math.Round(qValue, 3)} м³/час{vbCrLf}H = {Math.Round(hValue, 3)} м.в.ст."

            crossVLine.X = qValue
            crossHLine.Y = hValue

            ' Passing False redraws the moved crosshair without recomputing the series data.
            plotView.InvalidatePlot(False)

        Catch ex As Exception
            ' Errors are shown in the coordinate label rather than breaking mouse tracking.
            lblCoords.Text = "Ошибка: " & ex.Message
        End Try
    End Sub


    Private Sub plotView_MouseLeftButtonDown(sender As Object, e As MouseButtonEventArgs)
        Try
            If plotView.ActualModel Is Nothing Then Exit Sub

            Dim point As Point = e.GetPosition(plotView)
            Dim xAxis = plotView.ActualModel.Axes.FirstOrDefault(Function(a) a.Position = AxisPosition.Bottom)
            Dim yAxis = plotView.ActualModel.Axes.FirstOrDefault(Function(a) a.Position = AxisPosition.Left)
            If xAxis Is Nothing OrElse yAxis Is Nothing Then Exit Sub

            Dim dataX As Double = xAxis.InverseTransform(point.X)
            Dim dataY As Double = yAxis.InverseTransform(point.Y)

            ' Rounded values are written in the current culture and then re-parsed by
            ' OnSetWorkPoint, so a click takes the same path as a typed point.
            txtQwork.Text = Math.Round(dataX, 3).ToString()
            txtHwork.Text = Math.Round(dataY, 3).ToString()

            OnSetWorkPoint(Nothing, Nothing) ' Установка рабочей точки

        Catch ex As Exception
            System.Windows.MessageBox.Show("Ошибка при клике: " & ex.Message)
        End Try
    End Sub

    Private Sub RadioButton_Checked(sender As Object, e As RoutedEventArgs) Handles rbtn4.Checked, rbtn5.Checked, rbtn8.Checked, rbtn10.Checked, rbtn12.Checked
        ' The checked button's Tag is converted implicitly to Integer and becomes the filter
        ' value; with none checked it stays 0.
        Dim rbEcv As Integer = 0
        If rbtn4.IsChecked Then rbEcv = rbtn4.Tag
        If rbtn5.IsChecked Then rbEcv = rbtn5.Tag
        If rbtn6.IsChecked Then rbEcv = rbtn6.Tag
        If rbtn8.IsChecked Then rbEcv = rbtn8.Tag
        If rbtn10.IsChecked Then rbEcv = rbtn10.Tag
        If rbtn12.IsChecked Then rbEcv = rbtn12.Tag

        ' Pumps are filtered by PumpD, and an empty result leaves the combo box with no items and
        ' no selection.
        Dim filterByEcv = allPumps.Where(Function(p) p.PumpD = rbEcv).ToList()
        cmbEcv.ItemsSource = filterByEcv
        ' Setting SelectedItem raises the combo box's SelectionChanged event for the first match.
        cmbEcv.SelectedItem = filterByEcv.FirstOrDefault()
        cmbEcv.SelectedValuePath = "PumpD"

    End Sub

    Private Sub cmbEcv_SelectionChanged(sender As Object, e As SelectionChangedEventArgs)

        Dim selected As PumpData = TryCast(cmbEcv.SelectedItem, PumpData)
        ' With no selection, for example after an empty filter, the fields keep their previous
        ' values.
        If selected IsNot Nothing Then
            ' Numbers reach Text through implicit conversion in the current culture. txtQmax
            ' receives H1 and txtHmax receives Q1, and these are the boxes OnAddPump reads as Qmax
            ' and Hmax.
            txtQmax.Text = selected.H1
            txtHmax.Text = selected.Q1
            txtEta.Text = selected.n
            txtPumpQwork.Text = selected.Q2
            txtPumpHwork.Text = selected.H2
            lblInfo.Text = $"Мощность {selected.PumpPower}кВт{vbNewLine}Размер насоса {selected.PumpL}мм{vbNewLine}Диаметр трубы {selected.Diam}мм{vbNewLine}Масса насоса {selected.M}кг"
        End If
    End Sub

End Class
End Namespace

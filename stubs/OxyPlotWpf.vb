' Stand-in for OxyPlot.Wpf's PlotView (OxyPlot.Wpf is not served here). It is a plain WPF control
' that only holds the PlotModel, so UC_Nasos.xaml compiles; it draws nothing.
<Assembly: System.Windows.Markup.XmlnsDefinition("http://oxyplot.org/wpf", "OxyPlot.Wpf")>

Namespace OxyPlot.Wpf
    Public Class PlotView
        Inherits System.Windows.Controls.Control

        Public Shared ReadOnly ModelProperty As System.Windows.DependencyProperty =
            System.Windows.DependencyProperty.Register("Model", GetType(PlotModel), GetType(PlotView))

        Public Property Model As PlotModel
            Get
                Return DirectCast(GetValue(ModelProperty), PlotModel)
            End Get
            Set(value As PlotModel)
                SetValue(ModelProperty, value)
            End Set
        End Property

        Public ReadOnly Property ActualModel As PlotModel
            Get
                Return Model
            End Get
        End Property

        Public Sub InvalidatePlot(Optional updateData As Boolean = True)
            InvalidateVisual()
        End Sub
    End Class
End Namespace

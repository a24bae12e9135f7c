Namespace SpecPomosch
Public Class PumpData
    Public Property PumpD As Integer
    Public Property PumpPower As Double
    Public Property PumpL As Integer
    Public Property Diam As String
    Public Property M As Double
    Public Property Q1 As Double
    Public Property H1 As Double
    Public Property Q2 As Double
    Public Property H2 As Double
    Public Property n As Integer
    Public Overrides Function ToString() As String
        Return String.Format("ЭЦВ {0}-{1}-{2}", PumpD, Q2, H2)
    End Function
End Class

''' <summary>
''' Represents a pump with theoretical maximum specifications.
''' Provides methods to calculate pressure, efficiency, and flow rate.
''' </summary>
Public Class Pump
    ''' <summary>
    ''' Theoretical flow rate at zero pressure (m³/h).
    ''' </summary>
    Public Property Qmax As Double
    ''' <summary>
    ''' Theoretical pressure at zero flow rate in meters.
    ''' </summary>
    Public Property Hmax As Double
    ''' <summary>
    ''' Maximum efficiency of the pump.
    ''' </summary>
    Public Property EtaMax As Double

    ' Внутренний коэффициент параболической кривой, рассчитанный по формуле:
    ' H(Q) = Hmax * (1 - k * (Q / Qmax)^2). Коэффициент выбран таким образом, чтобы кривая
    ' проходила через пользовательскую рабочую точку (Qopt, Hopt).
    Private k As Double
    ' Пользовательская рабочая точка (Qopt, Hopt).
    Private Qopt As Double

    Public Sub New(ByVal q As Double, ByVal h As Double, ByVal eta As Double, ByVal qWork As Double, ByVal hWork As Double)
        Qmax = q
        Hmax = h
        EtaMax = eta
        Qopt = qWork

        If qWork > 0 AndAlso qWork < Qmax Then
            ' Chosen so that H(qWork) = hWork. For Qmax=10, Hmax=100, qWork=5 and hWork=75: k =
            ' 0.25*100/25 = 1, and H(5) = 100*(1-0.25) = 75.
            k = (Hmax - hWork) / Hmax * Math.Pow(Qmax, 2) / Math.Pow(qWork, 2)
        Else
            ' A work point outside (0, Qmax) is not fitted, so head falls to zero exactly at Qmax.
            k = 1
        End If
    End Sub

    ''' <summary>
    ''' Calculates pressure for a given flow rate.
    ''' </summary>
    ''' <param name="Q">Flow rate in units of Qmax.</param>
    ''' <returns>Pressure corresponding to the given flow rate.</returns>
    Public Function H(ByVal Q As Double) As Double
        ' Flows past the zero-head point would give negative head, so the result is held at 0.
        Return Math.Max(Hmax * (1 - k * (Q / Qmax) ^ 2), 0)
    End Function

    ''' <summary>
    ''' Calculates efficiency for a given flow rate.
    ''' </summary>
    ''' <param name="Q">Flow rate in units of Qmax.</param>
    ''' <returns>Efficiency corresponding to the given flow rate.</returns>
    Public Function Eta(ByVal Q As Double) As Double
        If Qmax = 0 OrElse Qopt = 0 Then Return 0
        Dim qNormalized As Double = Q / Qmax
        Dim qOptNormalized As Double = Qopt / Qmax
        ' The efficiency parabola peaks at Qopt and reaches zero at Q=0 and Q=2*Qopt.
        Dim efficiencyWidth As Double = 1 - ((qNormalized - qOptNormalized) / qOptNormalized) ^ 2
        If efficiencyWidth < 0 Then efficiencyWidth = 0
        Return EtaMax * efficiencyWidth
    End Function

    ''' <summary>
    ''' Calculates the flow rate for a given pressure.
    ''' </summary>
    ''' <returns>Flow rate corresponding to the given pressure.</returns>
    Public Function QfromH(ByVal H As Double) As Double
        ' Inverse of H. Heads outside (0, Hmax] have no point on the curve and give 0.
        If H <= 0 OrElse H > Hmax Then Return 0
        Return Qmax * Math.Sqrt((Hmax - H) / (Hmax * k))
    End Function
End Class
End Namespace

' Stand-in for AxAcroPDFLib.AxAcroPDF, the Adobe Reader ActiveX control (no Acrobat here).
' It is a plain stand-in: a UserControl that shows the name of the loaded file in a Label.
Imports System.ComponentModel

Namespace AxAcroPDFLib
    Public Class AxAcroPDF
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly lbl As New Label With {.Dock = DockStyle.Top, .Height = 40, .TextAlign = ContentAlignment.MiddleCenter}
        Public Property OcxState As AxHost.State
        Public Property src As String = ""

        Public Sub New()
            Controls.Add(lbl)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Function LoadFile(fileName As String) As Boolean
            src = fileName
            lbl.Text = Path.GetFileName(fileName.Replace("\"c, "/"c))
            Return File.Exists(fileName)
        End Function
        Public Sub setShowToolbar(show As Boolean)
        End Sub
        Public Sub setShowScrollbars(show As Boolean)
        End Sub
        ''' <summary>The stand-in has no about box.</summary>
        Public Sub ShowAboutBox()
        End Sub
    End Class
End Namespace

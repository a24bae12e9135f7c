' Stand-in for the netDxf library (not served here): only the types F_Spec's DXF export calls.
' It is a stand-in written from those calls: Save writes a plain R12 ASCII DXF (LINE, POLYLINE, TEXT).
Imports System.Globalization
Imports System.Text
Imports netDxf.Entities
Imports netDxf.Tables

Namespace netDxf
    Public Enum Lineweight
        ByLayer = -1
        W30 = 30
        W50 = 50
    End Enum

    Public Class Vector2
        Public X, Y As Double
        Public Sub New(x As Double, y As Double)
            Me.X = x : Me.Y = y
        End Sub
    End Class

    ''' <summary>An AutoCAD colour index; FromColor picks the nearest index (1-9, or the hue wheel 10-249 at full or half saturation).</summary>
    Public Class AciColor
        Public Property Index As Short = 256 ' by layer
        Public Sub FromColor(c As Color)
            Dim best = Double.MaxValue
            For i = 1 To 249
                Dim r = Rgb(i)
                If r.IsEmpty Then Continue For
                Dim d = (0.0 + c.R - r.R) ^ 2 + (0.0 + c.G - r.G) ^ 2 + (0.0 + c.B - r.B) ^ 2
                If d < best Then best = d : Index = CShort(i)
            Next
        End Sub
        Private Shared Function Rgb(i As Integer) As Color
            Select Case i
                Case 1 To 6 : Return Color.FromArgb(If(i = 1 Or i = 2 Or i = 6, 255, 0), If(i >= 2 And i <= 4, 255, 0), If(i >= 4, 255, 0))
                Case 7 : Return Color.White
                Case 8 : Return Color.FromArgb(128, 128, 128)
                Case 9 : Return Color.FromArgb(192, 192, 192)
            End Select
            If i Mod 10 > 1 Then Return Color.Empty
            Dim h = (i \ 10 - 1) * 15.0, s = If(i Mod 10 = 0, 1.0, 0.5)
            Dim f = Function(n As Double) CInt(255 * (1 - s * Math.Max(0, Math.Min(1, Math.Min((n + h / 60) Mod 6, 4 - (n + h / 60) Mod 6)))))
            Return Color.FromArgb(f(5), f(3), f(1))
        End Function
    End Class

    Public Class DxfDocument
        Private ReadOnly items As New List(Of EntityObject)
        Public Sub AddEntity(e As EntityObject)
            items.Add(e)
        End Sub

        ''' <summary>
        ''' Save writes a plain R12 ASCII DXF in code page 1251, or UTF-8 where that encoding is
        ''' unavailable, and returns nothing, unlike netDxf, which writes AutoCAD 2000 or later
        ''' formats and whose Save returns a Boolean.
        ''' </summary>
        Public Sub Save(file As String)
            Dim enc As Encoding
            Try
                enc = Encoding.GetEncoding(1251)
            Catch
                enc = New UTF8Encoding(False)
            End Try
            Dim sb As New StringBuilder
            Dim w = Sub(code As Integer, v As Object)
                        sb.Append(code.ToString().PadLeft(3)).Append(vbCrLf)
                        sb.Append(If(TypeOf v Is Double, CDbl(v).ToString("0.0###########", CultureInfo.InvariantCulture), CStr(v))).Append(vbCrLf)
                    End Sub
            w(0, "SECTION") : w(2, "HEADER") : w(9, "$ACADVER") : w(1, "AC1009")
            w(9, "$DWGCODEPAGE") : w(3, If(enc.CodePage = 1251, "ANSI_1251", "UTF-8")) : w(0, "ENDSEC")
            Dim styles = items.OfType(Of MText).Where(Function(t) t.Style IsNot Nothing).Select(Function(t) t.Style.Name).Distinct().ToList()
            w(0, "SECTION") : w(2, "TABLES") : w(0, "TABLE") : w(2, "STYLE") : w(70, styles.Count)
            For Each s In styles
                w(0, "STYLE") : w(2, s) : w(70, 0) : w(40, 0.0) : w(41, 1.0) : w(50, 0.0) : w(71, 0) : w(42, 2.5) : w(3, s.ToLowerInvariant() & ".ttf") : w(4, "")
            Next
            w(0, "ENDTAB") : w(0, "ENDSEC")
            w(0, "SECTION") : w(2, "ENTITIES")
            For Each e In items
                Dim head = Sub(kind As String)
                               ' Each entity goes to layer 0 and its Lineweight is never written,
                               ' unlike netDxf, which writes each entity's own layer and
                               ' lineweight.
                               w(0, kind) : w(8, "0")
                               If e.Linetype IsNot Nothing Then w(6, e.Linetype.Name.ToUpperInvariant())
                               If e.Color.Index <> 256 Then w(62, e.Color.Index)
                           End Sub
                If TypeOf e Is Line Then
                    Dim l = DirectCast(e, Line)
                    head("LINE") : w(10, l.StartPoint.X) : w(20, l.StartPoint.Y) : w(30, 0.0) : w(11, l.EndPoint.X) : w(21, l.EndPoint.Y) : w(31, 0.0)
                ElseIf TypeOf e Is Polyline Then
                    Dim p = DirectCast(e, Polyline)
                    head("POLYLINE") : w(66, 1) : w(10, 0.0) : w(20, 0.0) : w(30, 0.0) : w(70, If(p.IsClosed, 1, 0))
                    For Each v In p.Vertexes
                        w(0, "VERTEX") : w(8, "0") : w(10, v.X) : w(20, v.Y) : w(30, v.Z)
                    Next
                    w(0, "SEQEND") : w(8, "0")
                ElseIf TypeOf e Is MText Then
                    Dim t = DirectCast(e, MText), a = CInt(t.AttachmentPoint) - 1
                    If t.Position Is Nothing Then Continue For
                    ' MText is written as a one-line TEXT entity, with line breaks turned into
                    ' spaces and RectangleWidth ignored, unlike netDxf, which writes an MTEXT
                    ' entity.
                    head("TEXT")
                    For Each c In {10, 11}
                        w(c, t.Position.X) : w(c + 10, t.Position.Y) : w(c + 20, 0.0)
                    Next
                    w(40, t.Height) : w(1, Replace(Replace(If(t.Value, ""), vbCr, ""), vbLf, " "))
                    w(50, t.Rotation)
                    If t.Style IsNot Nothing Then w(7, t.Style.Name)
                    w(72, a Mod 3) : w(73, 3 - a \ 3)
                End If
            Next
            w(0, "ENDSEC") : w(0, "EOF")
            IO.File.WriteAllText(file, sb.ToString(), enc)
        End Sub
    End Class
End Namespace

Namespace netDxf.Tables
    Public Enum FontStyle
        Regular = 0
        Bold = 1
        Italic = 2
    End Enum

    Public Class TextStyle
        Public ReadOnly Property Name As String
        Public ReadOnly Property FontStyle As FontStyle
        Public Sub New(name As String, style As FontStyle)
            Me.Name = name : FontStyle = style
        End Sub
    End Class

    Public Class Linetype
        Public Shared ReadOnly Property Continuous As New Linetype("Continuous")
        Public ReadOnly Property Name As String
        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class
End Namespace

Namespace netDxf.Entities
    Public MustInherit Class EntityObject
        Public Property Color As New AciColor
        Public Property Lineweight As Lineweight = Lineweight.ByLayer
        Public Property Linetype As Linetype
    End Class

    Public Class Line
        Inherits EntityObject
        Public Property StartPoint As New Vector2(0, 0)
        Public Property EndPoint As New Vector2(0, 0)
        Public Sub New()
        End Sub
        Public Sub New(startPoint As Vector2, endPoint As Vector2)
            Me.StartPoint = startPoint : Me.EndPoint = endPoint
        End Sub
    End Class

    Public Class PolylineVertex
        Public X, Y, Z As Double
        Public Sub New(x As Double, y As Double, z As Double)
            Me.X = x : Me.Y = y : Me.Z = z
        End Sub
    End Class

    Public Class Polyline
        Inherits EntityObject
        Public ReadOnly Property Vertexes As New List(Of PolylineVertex)
        Public Property IsClosed As Boolean
    End Class

    ''' <summary>Rows top, middle, bottom; columns left, centre, right (written as TEXT justification).</summary>
    Public Enum MTextAttachmentPoint
        TopLeft = 1
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    Public Class MText
        Inherits EntityObject
        Public Property Value As String
        Public Property Position As Vector2
        Public Property Height As Double = 2.5
        Public Property RectangleWidth As Double
        Public Property Rotation As Double
        Public Property AttachmentPoint As MTextAttachmentPoint = MTextAttachmentPoint.TopLeft
        Public Property Style As TextStyle
        Public Sub New()
        End Sub
        Public Sub New(text As String, position As Vector2, height As Double, rectangleWidth As Double)
            Value = text : Me.Position = position : Me.Height = height : Me.RectangleWidth = rectangleWidth
        End Sub
    End Class
End Namespace

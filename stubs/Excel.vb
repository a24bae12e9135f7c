' Stand-in for Microsoft.Office.Interop.Excel (no Office here): a plain in-memory workbook.
' It keeps the values and formats written. SaveAs writes the workbook as text to the given name;
' Visible = True writes it to Path.GetTempPath()\SpecPomosch_excel_<n>.txt. Text form: a line
' "[sheet name]" per sheet, then one tab-separated line per row from row 1. Open/Add(template)
' read that form back (any other file gives an empty workbook).
Imports System.Text.RegularExpressions

Namespace Microsoft.Office.Interop.Excel
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks
        Private _visible As Boolean
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                ' Each time Visible becomes True, every open workbook is written to a new temp
                ' file; no window opens.
                If Not value Then Return
                For Each b In Workbooks
                    Dim n = 1
                    Do While IO.File.Exists(TempName(n)) : n += 1 : Loop
                    b.Write(TempName(n))
                Next
            End Set
        End Property
        Public Property DisplayAlerts As Boolean = True
        ' Ends the instance. The stand-in runs no process, so there is nothing to close.
        Public Sub Quit()
        End Sub
        Private Shared Function TempName(n As Integer) As String
            Return Path.Combine(Path.GetTempPath(), "SpecPomosch_excel_" & n & ".txt")
        End Function
    End Class

    Public Class Workbooks
        Implements IEnumerable(Of Workbook)
        Private ReadOnly list As New List(Of Workbook)
        Public Function Add(Optional template As Object = Nothing) As Workbook
            Dim b As New Workbook
            If template IsNot Nothing Then b.Read(CStr(template)) Else b.Sheets.Add("Sheet1")
            list.Add(b)
            Return b
        End Function
        ''' <summary>
        ''' A missing file gives a workbook with one empty Sheet1 here instead of the error Excel
        ''' raises.
        ''' </summary>
        Public Function Open(fileName As String) As Workbook
            Dim b = Add(fileName)
            b.FullName = fileName
            Return b
        End Function
        Public Function GetEnumerator() As IEnumerator(Of Workbook) Implements IEnumerable(Of Workbook).GetEnumerator
            Return list.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As Collections.IEnumerator Implements Collections.IEnumerable.GetEnumerator
            Return list.GetEnumerator()
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Sheets As New Sheets
        Public Property FullName As String = ""
        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                If Sheets.Count = 0 Then Sheets.Add("Sheet1")
                Return Sheets(1)
            End Get
        End Property
        Public Sub SaveAs(fileName As Object)
            FullName = CStr(fileName)
            Write(FullName)
        End Sub
        Friend Sub Write(file As String)
            Dim sb As New Text.StringBuilder
            For Each s In Sheets
                sb.Append("[" & s.Name & "]" & vbLf)
                Dim cells = s.Cells.Where(Function(k) k.Key.Item1 > 0 AndAlso k.Value.Value IsNot Nothing)
                If Not cells.Any() Then Continue For
                Dim rows = cells.Max(Function(k) k.Key.Item1), cols = cells.Max(Function(k) k.Key.Item2)
                For r = 1 To rows
                    Dim vals(cols - 1) As String
                    For c = 1 To cols
                        Dim cl As Cell = Nothing
                        If s.Cells.TryGetValue(Tuple.Create(r, c), cl) AndAlso cl.Value IsNot Nothing Then vals(c - 1) = Regex.Replace(CStr(cl.Value), "[\t\r\n]+", " ")
                    Next
                    sb.Append(String.Join(vbTab, vals) & vbLf)
                Next
            Next
            IO.File.WriteAllText(file, sb.ToString())
        End Sub
        Friend Sub Read(file As String)
            Dim s As Worksheet = Nothing, r = 0
            Dim lines = If(IO.File.Exists(file), IO.File.ReadAllLines(file), New String() {})
            If lines.Length = 0 OrElse Not (lines(0).StartsWith("[") AndAlso lines(0).EndsWith("]")) Then lines = New String() {}
            For Each ln In lines
                If ln.StartsWith("[") AndAlso ln.EndsWith("]") Then
                    s = Sheets.Add(ln.Substring(1, ln.Length - 2)) : r = 0
                    Continue For
                End If
                r += 1
                Dim v = ln.Split(ControlChars.Tab)
                For c = 1 To v.Length
                    If v(c - 1) <> "" Then s.Range(Worksheet.Address(r, c)).Value = v(c - 1)
                Next
            Next
            If Sheets.Count = 0 Then Sheets.Add("Sheet1")
        End Sub
    End Class

    Public Class Sheets
        Implements IEnumerable(Of Worksheet)
        Private ReadOnly list As New List(Of Worksheet)
        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property
        ''' <summary>By 1-based number or by name; a name not yet in the book adds that sheet.</summary>
        Default Public ReadOnly Property Item(index As Object) As Worksheet
            Get
                ' Excel raises an error for a sheet name that is not in the book, where this stub
                ' adds a sheet.
                If TypeOf index Is String Then Return If(list.Find(Function(s) s.Name = CStr(index)), Add(CStr(index)))
                Return list(CInt(index) - 1)
            End Get
        End Property
        Public Function Add(name As String) As Worksheet
            Dim s As New Worksheet With {.Name = name}
            list.Add(s)
            Return s
        End Function
        Public Function GetEnumerator() As IEnumerator(Of Worksheet) Implements IEnumerable(Of Worksheet).GetEnumerator
            Return list.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As Collections.IEnumerator Implements Collections.IEnumerable.GetEnumerator
            Return list.GetEnumerator()
        End Function
    End Class

    Public Class Cell
        Public Value As Object
        Public ReadOnly Format As New Dictionary(Of String, Object)
    End Class

    Public Class Worksheet
        Public Property Name As String
        ''' <summary>Keyed by (row, column); row 0 holds formats set on whole columns ("A:A").</summary>
        Public ReadOnly Cells As New Dictionary(Of Tuple(Of Integer, Integer), Cell)
        Public ReadOnly Merged As New List(Of String)
        Public ReadOnly Property Range(cell1 As Object, Optional cell2 As Object = Nothing) As Range
            Get
                Dim a = CStr(cell1) & If(cell2 Is Nothing, "", ":" & CStr(cell2))
                Return New Range(Me, a)
            End Get
        End Property
        Friend Shared Function Address(r As Integer, c As Integer) As String
            Dim s = ""
            Do While c > 0
                s = ChrW(65 + (c - 1) Mod 26) & s : c = (c - 1) \ 26
            Loop
            Return s & r
        End Function
    End Class

    Public Class Range
        Private ReadOnly sheet As Worksheet
        Public ReadOnly Property Address As String
        Private r1, c1, r2, c2 As Integer
        Friend Sub New(ws As Worksheet, a As String)
            sheet = ws : Address = a.ToUpperInvariant()
            Dim p = Address.Split(":"c)
            Parse(p(0), r1, c1) : Parse(p(p.Length - 1), r2, c2)
        End Sub
        Private Shared Sub Parse(a As String, ByRef r As Integer, ByRef c As Integer)
            ' Whole-row addresses such as "1:1" fail this pattern and throw, although Excel
            ' accepts them; a column such as "A:A" maps only to row 0, so its formats never reach
            ' the column's own cells.
            Dim m = Regex.Match(a.Replace("$", ""), "^([A-Z]+)(\d*)$")
            If Not m.Success Then Throw New ArgumentException("Bad cell address: " & a)
            c = m.Groups(1).Value.Aggregate(0, Function(n, ch) n * 26 + AscW(ch) - 64)
            r = If(m.Groups(2).Value = "", 0, CInt(m.Groups(2).Value))
        End Sub
        Private Iterator Function Each_() As IEnumerable(Of Cell)
            For r = r1 To r2
                For c = c1 To c2
                    Dim k = Tuple.Create(r, c), cl As Cell = Nothing
                    If Not sheet.Cells.TryGetValue(k, cl) Then cl = New Cell : sheet.Cells(k) = cl
                    Yield cl
                Next
            Next
        End Function
        Friend Sub SetF(key As String, v As Object)
            For Each cl In Each_()
                cl.Format(key) = v
            Next
        End Sub
        Friend Function GetF(key As String) As Object
            Dim v As Object = Nothing
            ' With formats that differ across the range this still gives the first cell's value,
            ' where Excel returns Null.
            Each_().First().Format.TryGetValue(key, v)
            Return v
        End Function

        Public Property Value As Object
            Get
                ' Only the first cell's value comes back; Excel returns a two-dimensional array
                ' for a range of several cells.
                Return Each_().First().Value
            End Get
            Set(v As Object)
                For Each cl In Each_()
                    cl.Value = v
                Next
            End Set
        End Property
        Public ReadOnly Property Cells As Range
            Get
                Return Me
            End Get
        End Property
        Public ReadOnly Property Font As New Font(Me)
        Public ReadOnly Property Interior As New Interior(Me)
        Public Property HorizontalAlignment As Object
            Get
                Return GetF("HorizontalAlignment")
            End Get
            Set(v As Object)
                SetF("HorizontalAlignment", v)
            End Set
        End Property
        Public Property VerticalAlignment As Object
            Get
                Return GetF("VerticalAlignment")
            End Get
            Set(v As Object)
                SetF("VerticalAlignment", v)
            End Set
        End Property
        Public Property WrapText As Object
            Get
                Return GetF("WrapText")
            End Get
            Set(v As Object)
                SetF("WrapText", v)
            End Set
        End Property
        Public Property ColumnWidth As Object
            Get
                Return GetF("ColumnWidth")
            End Get
            Set(v As Object)
                SetF("ColumnWidth", v)
            End Set
        End Property
        Public Sub Merge()
            ' The address is only recorded and every cell keeps its value, while Excel keeps just
            ' the top-left value of a merged area.
            sheet.Merged.Add(Address)
        End Sub
        Public Sub BorderAround()
            SetF("Border", True)
        End Sub
    End Class

    Public Class Font
        Private ReadOnly rg As Range
        Friend Sub New(r As Range)
            rg = r
        End Sub
        Public Property Bold As Object
            Get
                Return rg.GetF("Font.Bold")
            End Get
            Set(v As Object)
                rg.SetF("Font.Bold", v)
            End Set
        End Property
        Public Property Size As Object
            Get
                Return rg.GetF("Font.Size")
            End Get
            Set(v As Object)
                rg.SetF("Font.Size", v)
            End Set
        End Property
        Public Property Name As Object
            Get
                Return rg.GetF("Font.Name")
            End Get
            Set(v As Object)
                rg.SetF("Font.Name", v)
            End Set
        End Property
    End Class

    Public Class Interior
        Private ReadOnly rg As Range
        Friend Sub New(r As Range)
            rg = r
        End Sub
        Public Property Color As Object
            Get
                Return rg.GetF("Interior.Color")
            End Get
            Set(v As Object)
                rg.SetF("Interior.Color", v)
            End Set
        End Property
    End Class
End Namespace

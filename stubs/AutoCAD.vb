' Stand-in for the AutoCAD type library (namespace AutoCAD; no AutoCAD here). It is a plain
' stand-in: it opens no drawing and only records what it is asked (documents opened and closed,
' layouts and their plotter/paper/rotation, viewports with centre/size/scale, zooms, selections)
' as lines appended to Path.GetTempPath()\SpecPomosch_acad.log. Model space and blocks start
' empty (a caller may put entities and blocks in them); a selection of all takes model space's
' entities, filtered by layer (group code 8). Every plotter gets the same few ISO paper names,
' whose sizes are read from the names.
Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace AutoCAD
    Public Enum AcPlotPaperUnits
        acInches = 0
        acMillimeters = 1
        acPixels = 2
    End Enum

    Public Enum AcPlotRotation
        ac0degrees = 0
        ac90degrees = 1
        ac180degrees = 2
        ac270degrees = 3
    End Enum

    Public Enum AcSelect
        acSelectionSetWindow = 0
        acSelectionSetCrossing = 1
        acSelectionSetPrevious = 3
        acSelectionSetLast = 4
        acSelectionSetAll = 5
    End Enum

    Friend Module AcadLog
        Public ReadOnly File As String = Path.Combine(Path.GetTempPath(), "SpecPomosch_acad.log")
        Public Sub Log(ParamArray parts As Object())
            IO.File.AppendAllText(File, String.Join(" ", parts.Select(Function(p) Str(p))) & Environment.NewLine)
        End Sub
        ''' <summary>Numbers invariant, arrays as (x,y,...).</summary>
        Public Function Str(p As Object) As String
            If TypeOf p Is Array Then Return "(" & String.Join(",", DirectCast(p, Array).Cast(Of Object).Select(Function(o) Str(o))) & ")"
            Return Convert.ToString(p, CultureInfo.InvariantCulture)
        End Function
    End Module

    Public Class AcadApplication
        Public ReadOnly Property Documents As New AcadDocuments(Me)
        Public Property Visible As Boolean
        Public Sub New()
            Log("Start")
            Documents.Add("Drawing1.dwg")
        End Sub
        Public ReadOnly Property ActiveDocument As AcadDocument
            Get
                Return Documents.Active
            End Get
        End Property
        Public ReadOnly Property Caption As String
            Get
                Return "AutoCAD (stand-in)" & If(ActiveDocument Is Nothing, "", " - [" & ActiveDocument.Name & "]")
            End Get
        End Property
        ''' <summary>
        ''' Always gives a state whose IsQuiescent is True, unlike AutoCAD, which reports False
        ''' while a command is running, so a loop that waits on it ends at once.
        ''' </summary>
        Public Function GetAcadState() As AcadState
            Return New AcadState
        End Function
        ''' <summary>Centres the view of the active document's active viewport; magnify is the view height.</summary>
        Public Sub ZoomCenter(center As Object, magnify As Double)
            ' The view is not moved in this stub; the call is only logged.
            Log("ZoomCenter", ActiveDocument.Name, ActiveDocument.ActiveLayout.Name, "center", center, "height", magnify)
        End Sub
        ''' <summary>
        ''' Only logs here; no process ends, unlike AutoCAD's Quit, which closes the application.
        ''' </summary>
        Public Sub Quit()
            Log("Quit")
        End Sub
    End Class

    Public Class AcadState
        Public ReadOnly Property IsQuiescent As Boolean = True
    End Class

    Public Class AcadDocuments
        Inherits List(Of AcadDocument)
        Private ReadOnly app As AcadApplication
        Friend Active As AcadDocument
        Friend Sub New(a As AcadApplication)
            app = a
        End Sub
        Public Overloads Function Add(Optional template As Object = Nothing) As AcadDocument
            Active = New AcadDocument(Me, CStr(template))
            MyBase.Add(Active)
            Return Active
        End Function
        ''' <summary>
        ''' The file is neither read nor checked, so a missing drawing still gives a new empty
        ''' document, unlike AutoCAD, which raises an error; ReadOnly and password are ignored.
        ''' </summary>
        Public Function Open(name As String, Optional [ReadOnly] As Object = Nothing, Optional password As Object = Nothing) As AcadDocument
            Log("Open", name)
            Return Add(name)
        End Function
    End Class

    Public Class AcadDocument
        Private ReadOnly docs As AcadDocuments
        Public ReadOnly Property FullName As String
        Public ReadOnly Property Layouts As New AcadLayouts(Me)
        Public ReadOnly Property SelectionSets As New AcadSelectionSets(Me)
        Public ReadOnly Property ModelSpace As New List(Of AcadEntity)
        Public ReadOnly Property Blocks As New AcadBlocks
        Public ReadOnly Property PaperSpace As New AcadPaperSpace(Me)
        Public Property MSpace As Boolean
        Public Property ActivePViewport As AcadPViewport
        Private _active As AcadLayout
        Friend Sub New(d As AcadDocuments, name As String)
            docs = d : FullName = name
            _active = New AcadLayout(Me, "Layout1") : Layouts.Add(_active) ' the default layout, not logged
        End Sub
        Public ReadOnly Property Name As String
            Get
                Return Path.GetFileName(FullName.Replace("\"c, "/"c))
            End Get
        End Property
        Public Property ActiveLayout As AcadLayout
            Get
                Return _active
            End Get
            Set(v As AcadLayout)
                _active = v
                Log("ActiveLayout", Name, v.Name)
            End Set
        End Property
        ''' <summary>
        ''' Nothing is saved: saveChanges and fileName are ignored, while AutoCAD's Close saves the
        ''' drawing when saveChanges is True.
        ''' </summary>
        Public Sub Close(Optional saveChanges As Object = Nothing, Optional fileName As Object = Nothing)
            Log("Close", FullName)
            docs.Remove(Me)
            If docs.Active Is Me Then docs.Active = docs.LastOrDefault()
        End Sub
    End Class

    Public Class AcadLayouts
        Inherits List(Of AcadLayout)
        Private ReadOnly doc As AcadDocument
        Friend Sub New(d As AcadDocument)
            doc = d
        End Sub
        Public Overloads Function Add(name As String) As AcadLayout
            Log("Layout", doc.Name, name)
            Dim l As New AcadLayout(doc, name)
            MyBase.Add(l)
            Return l
        End Function
    End Class

    Public Class AcadLayout
        Private ReadOnly doc As AcadDocument
        Public ReadOnly Property Name As String
        Private _config As String = "None", _media As String = ""
        Friend Sub New(d As AcadDocument, n As String)
            doc = d : Name = n
        End Sub
        Private Sub Note(what As String, v As Object)
            Log("Layout", doc.Name, Name, what, v)
        End Sub
        Public Property ConfigName As String
            Get
                Return _config
            End Get
            Set(v As String)
                _config = v : Note("ConfigName", v)
            End Set
        End Property
        Public Property CanonicalMediaName As String
            Get
                Return _media
            End Get
            Set(v As String)
                _media = v : Note("CanonicalMediaName", v)
            End Set
        End Property
        Private _style As String = ""
        Public Property StyleSheet As String
            Get
                Return _style
            End Get
            Set(v As String)
                _style = v : Note("StyleSheet", v)
            End Set
        End Property
        Private _rotation As AcPlotRotation = AcPlotRotation.ac0degrees
        Public Property PlotRotation As AcPlotRotation
            Get
                Return _rotation
            End Get
            Set(v As AcPlotRotation)
                _rotation = v : Note("PlotRotation", v.ToString())
            End Set
        End Property
        ''' <summary>
        ''' Fixed to millimetres and read-only in this stub, whereas AutoCAD lets PaperUnits be set.
        ''' </summary>
        Public ReadOnly Property PaperUnits As AcPlotPaperUnits = AcPlotPaperUnits.acMillimeters
        ''' <summary>
        ''' The same four names come back whatever ConfigName holds; AutoCAD lists the media of the
        ''' configured plotter.
        ''' </summary>
        Public Function GetCanonicalMediaNames() As Object
            Return New Object() {"ISO_A4_(210.00_x_297.00_MM)", "ISO_A4_(297.00_x_210.00_MM)", "ISO_A3_(297.00_x_420.00_MM)", "ISO_A3_(420.00_x_297.00_MM)"}
        End Function
        ''' <summary>Width and height in millimetres, read from the media name; 0 for a name without a size.</summary>
        Public Sub GetPaperSize(ByRef width As Double, ByRef height As Double)
            Dim m = Regex.Match(_media, "([\d.]+)_x_([\d.]+)_MM")
            width = If(m.Success, Double.Parse(m.Groups(1).Value, CultureInfo.InvariantCulture), 0)
            height = If(m.Success, Double.Parse(m.Groups(2).Value, CultureInfo.InvariantCulture), 0)
        End Sub
    End Class

    Public Class AcadPaperSpace
        Private ReadOnly doc As AcadDocument
        Friend Sub New(d As AcadDocument)
            doc = d
        End Sub
        ''' <summary>
        ''' The viewport goes into no collection and draws nothing here; AutoCAD adds it to the
        ''' layout's paper space.
        ''' </summary>
        Public Function AddPViewport(center As Object, width As Double, height As Double) As AcadPViewport
            Log("Viewport", doc.Name, doc.ActiveLayout.Name, "center", center, "size", width, height)
            Return New AcadPViewport(doc, center, width, height)
        End Function
    End Class

    Public Class AcadPViewport
        Private ReadOnly doc As AcadDocument
        Public ReadOnly Property Center As Object
        Public ReadOnly Property Width As Double
        Public ReadOnly Property Height As Double
        Private _scale As Double = 1
        Friend Sub New(d As AcadDocument, c As Object, w As Double, h As Double)
            doc = d : Center = c : Width = w : Height = h
        End Sub
        Public Property CustomScale As Double
            Get
                Return _scale
            End Get
            Set(v As Double)
                _scale = v
                Log("Viewport", doc.Name, doc.ActiveLayout.Name, "center", Center, "scale", v)
            End Set
        End Property
        Public Sub Display(status As Boolean)
            Log("Viewport", doc.Name, doc.ActiveLayout.Name, "center", Center, "display", status)
        End Sub
    End Class

    Public Class AcadEntity
        Public Overridable ReadOnly Property ObjectName As String = "AcDbEntity"
        Public Property Layer As String = "0"
    End Class

    Public Class AcadAttributeReference
        Public Property TagString As String = ""
        Public Property TextString As String = ""
    End Class

    Public Class AcadBlockReference
        Inherits AcadEntity
        Public Overrides ReadOnly Property ObjectName As String = "AcDbBlockReference"
        Public Property EffectiveName As String = ""
        Public Property XScaleFactor As Double = 1
        Public Property InsertionPoint As Double() = {0, 0, 0}
        Public ReadOnly Property Attributes As New List(Of AcadAttributeReference)
        Public Function GetAttributes() As AcadAttributeReference()
            Return Attributes.ToArray()
        End Function
    End Class

    Public Class AcadSelectionSet
        Inherits List(Of AcadEntity)
        Public ReadOnly Property Name As String
        Private ReadOnly doc As AcadDocument
        Friend Sub New(d As AcadDocument, n As String)
            doc = d : Name = n
        End Sub
        ''' <summary>
        ''' Only acSelectionSetAll adds entities; window, crossing, previous and last select nothing
        ''' here, and point1 and point2 are ignored. Of the filter, only a first group code of 8 is
        ''' used, unlike AutoCAD, which applies every filter pair.
        ''' </summary>
        Public Sub [Select](mode As AcSelect, Optional point1 As Object = Nothing, Optional point2 As Object = Nothing, Optional filterType As Object = Nothing, Optional filterData As Object = Nothing)
            Log("Select", Name, mode, "filter", filterType, filterData)
            Dim layer = If(filterType IsNot Nothing AndAlso CInt(filterType(0)) = 8, CStr(filterData(0)), Nothing)
            If mode = AcSelect.acSelectionSetAll Then AddRange(doc.ModelSpace.Where(Function(en) layer Is Nothing OrElse en.Layer = layer))
        End Sub
    End Class

    Public Class AcadSelectionSets
        Inherits List(Of AcadSelectionSet)
        Private ReadOnly doc As AcadDocument
        Friend Sub New(d As AcadDocument)
            doc = d
        End Sub
        ''' <summary>
        ''' A name already in the collection is simply added again here; AutoCAD raises an error for
        ''' a duplicate selection set name.
        ''' </summary>
        Public Overloads Function Add(name As String) As AcadSelectionSet
            Dim s As New AcadSelectionSet(doc, name)
            MyBase.Add(s)
            Return s
        End Function
    End Class

    Public Class AcadBlock
        Public Property Name As String = ""
    End Class

    Public Class AcadBlocks
        Inherits List(Of AcadBlock)
    End Class
End Namespace

' Holds a text value and two integers, set by the constructor and then freely readable and
' writable through properties that do no checking.
Namespace WindowsApplication1
Public Class CInfo
    Private _naimen As String
    Private _dlina As Int32
    Private _vysota As Int32

    ''' <summary>
    ''' Takes vysota before dlina, unlike the field order, so a caller who swaps the two integers
    ''' gets them silently stored in the wrong properties.
    ''' </summary>
    Public Sub New(ByVal value As String, vysota As Integer, dlina As Integer)
        _naimen = value
        _dlina = dlina
        _vysota = vysota
    End Sub
    Public Property Naimen() As String
        Get
            Return _naimen
        End Get
        Set(ByVal value As String)
            _naimen = value
        End Set
    End Property
    Public Property Dlina As Int32
        Get
            Return _dlina
        End Get
        Set(value As Int32)
            _dlina = value
        End Set
    End Property
    Public Property Vysota As Int32
        Get
            Return _vysota
        End Get
        Set(value As Int32)
            _vysota = value
        End Set
    End Property
End Class
End Namespace

''' <summary>
''' Mutable data holder describing one element: a point position, a LatLng location, colours, label
''' position and size, two vertex lists, and several integer codes linking it to other items. It has
''' no behaviour of its own; callers fill it and read it back through plain properties with no
''' validation. The constructor creates only the two vertex lists. The strings and location
''' therefore start as Nothing, numbers start at zero and booleans start at False until a caller
''' assigns them.
''' </summary>
Public Class Marker
    ''' <summary>
    ''' Creating the lists here lets callers call Vertices.Add or Vertices2.Add right after
    ''' construction without a null check.
    ''' </summary>
    Public Sub New()
        Vertices = New List(Of LatLng)
        Vertices2 = New List(Of LatLng)
    End Sub
    ''' <summary>
    ''' Colour values are kept as free text, so their format is whatever the caller supplies.
    ''' </summary>
    Private _Color As String
    Public Property Color() As String
        Get
            Return _Color
        End Get
        Set(ByVal value As String)
            _Color = value
        End Set
    End Property
    Private _ColorLinea As String
    Public Property ColorLinea() As String
        Get
            Return _ColorLinea
        End Get
        Set(ByVal value As String)
            _ColorLinea = value
        End Set
    End Property
    ''' <summary>
    ''' ConecSec1 and ConecSec2 are independent integers defaulting to 0, and neither setter checks
    ''' the value.
    ''' </summary>
    Private _ConecSec1 As Integer
    Public Property ConecSec1() As Integer
        Get
            Return _ConecSec1
        End Get
        Set(ByVal value As Integer)
            _ConecSec1 = value
        End Set
    End Property
    Private _ConecSec2 As Integer
    Public Property ConecSec2() As Integer
        Get
            Return _ConecSec2
        End Get
        Set(ByVal value As Integer)
            _ConecSec2 = value
        End Set
    End Property
    Private _EtiquetaMovida As Boolean
    Public Property EtiquetaMovida() As Boolean
        Get
            Return _EtiquetaMovida
        End Get
        Set(ByVal value As Boolean)
            _EtiquetaMovida = value
        End Set
    End Property
    ''' <summary>
    ''' The label position is stored apart from X, Y and location, and nothing here keeps it in step
    ''' with them.
    ''' </summary>
    Private _NombrePosX As Double
    Public Property NombrePosX() As Double
        Get
            Return _NombrePosX
        End Get
        Set(ByVal value As Double)
            _NombrePosX = value
        End Set
    End Property
    Private _NombrePosY As Double
    Public Property NombrePosY() As Double
        Get
            Return _NombrePosY
        End Get
        Set(ByVal value As Double)
            _NombrePosY = value
        End Set
    End Property
    ''' <summary>
    ''' NombreTamanyo is a Single, while NomTamRelativo and Tamanyo are Short, so those two only
    ''' hold whole numbers from -32768 to 32767.
    ''' </summary>
    Private _NombreTamanyo As Single
    Public Property NombreTamanyo() As Single
        Get
            Return _NombreTamanyo
        End Get
        Set(ByVal value As Single)
            _NombreTamanyo = value
        End Set
    End Property
    Private _NomTamRelativo As Short
    Public Property NomTamRelativo() As Short
        Get
            Return _NomTamRelativo
        End Get
        Set(ByVal value As Short)
            _NomTamRelativo = value
        End Set
    End Property
    Private _Tamanyo As Short
    Public Property Tamanyo() As Short
        Get
            Return _Tamanyo
        End Get
        Set(ByVal value As Short)
            _Tamanyo = value
        End Set
    End Property
    ''' <summary>
    ''' The setter stores the list reference it is given, so the caller and this object share one
    ''' list. Assigning Nothing makes a later Vertices.Add fail.
    ''' </summary>
    Private _Vertices As List(Of LatLng)
    Public Property Vertices() As List(Of LatLng)
        Get
            Return _Vertices
        End Get
        Set(ByVal value As List(Of LatLng))
            _Vertices = value
        End Set
    End Property
    ''' <summary>
    ''' Vertices2 is a list separate from Vertices, and the constructor allocates its own empty
    ''' instance.
    ''' </summary>
    Private _Vertices2 As List(Of LatLng)
    Public Property Vertices2() As List(Of LatLng)
        Get
            Return _Vertices2
        End Get
        Set(ByVal value As List(Of LatLng))
            _Vertices2 = value
        End Set
    End Property
    ''' <summary>
    ''' M1 and M2 are plain strings left as Nothing until set.
    ''' </summary>
    Private _M1 As String
    Public Property M1() As String
        Get
            Return _M1
        End Get
        Set(ByVal value As String)
            _M1 = value
        End Set
    End Property
    Private _M2 As String
    Public Property M2() As String
        Get
            Return _M2
        End Get
        Set(ByVal value As String)
            _M2 = value
        End Set
    End Property
    ''' <summary>
    ''' CodElemento and CodTipoElemento default to 0, and nothing prevents duplicates across
    ''' instances.
    ''' </summary>
    Private _CodElemento As Integer
    Public Property CodElemento() As Integer
        Get
            Return _CodElemento
        End Get
        Set(ByVal value As Integer)
            _CodElemento = value
        End Set
    End Property
    Private _CodTipoElemento As Integer
    Public Property CodTipoElemento() As Integer
        Get
            Return _CodTipoElemento
        End Get
        Set(ByVal value As Integer)
            _CodTipoElemento = value
        End Set
    End Property
    Private _Nombre As String
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            _Nombre = value
        End Set
    End Property
    ''' <summary>
    ''' NudoDestino and NudoOrigen are plain integers with no link checked between them or to other
    ''' markers.
    ''' </summary>
    Private _NudoDestino As Integer
    Public Property NudoDestino() As Integer
        Get
            Return _NudoDestino
        End Get
        Set(ByVal value As Integer)
            _NudoDestino = value
        End Set
    End Property
    Private _NudoOrigen As Integer
    Public Property NudoOrigen() As Integer
        Get
            Return _NudoOrigen
        End Get
        Set(ByVal value As Integer)
            _NudoOrigen = value
        End Set
    End Property
    Private _NumUser As Integer
    Public Property NumUser() As Integer
        Get
            Return _NumUser
        End Get
        Set(ByVal value As Integer)
            _NumUser = value
        End Set
    End Property
    ''' <summary>
    ''' TextoGiro is stored as given, with no range limit or normalisation applied.
    ''' </summary>
    Private _TextoGiro As Single
    Public Property TextoGiro() As Single
        Get
            Return _TextoGiro
        End Get
        Set(ByVal value As Single)
            _TextoGiro = value
        End Set
    End Property
    Private _VerNombre As Boolean
    Public Property VerNombre() As Boolean
        Get
            Return _VerNombre
        End Get
        Set(ByVal value As Boolean)
            _VerNombre = value
        End Set
    End Property
    ''' <summary>
    ''' X and Y are independent of location, so setting one leaves the other unchanged.
    ''' </summary>
    Private _X As Double
    Public Property X() As Double
        Get
            Return _X
        End Get
        Set(ByVal value As Double)
            _X = value
        End Set
    End Property
    Private _Y As Double
    Public Property Y() As Double
        Get
            Return _Y
        End Get
        Set(ByVal value As Double)
            _Y = value
        End Set
    End Property
    ''' <summary>
    ''' The constructor does not create location, so calling location.ToXY() before assigning it
    ''' raises a NullReferenceException.
    ''' </summary>
    Private _location As LatLng
    Public Property location() As LatLng
        Get
            Return _location
        End Get
        Set(ByVal value As LatLng)
            _location = value
        End Set
    End Property
End Class

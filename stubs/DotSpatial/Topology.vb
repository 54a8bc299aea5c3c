' Sustituto de la biblioteca SIG (DotSpatial): geometrías de DotSpatial.Topology. Guardan sus
' coordenadas en listas que el código amplía (Coordinates.Add) y se pasan a NetTopologySuite para
' escribir los shapefiles y para buscar entidades.
Imports Nts = NetTopologySuite.Geometries

Namespace DotSpatial.Topology

    ''' <summary>Un punto del plano (X, Y) en las unidades de la capa.</summary>
    Public Class Coordinate

        Public Property X As Double
        Public Property Y As Double

        Public Sub New(ByVal x As Double, ByVal y As Double)
            Me.X = x
            Me.Y = y
        End Sub

    End Class

    ''' <summary>
    ''' Una geometría: sus coordenadas, en orden. Un punto tiene una; una línea, las de su trazado.
    ''' </summary>
    Public MustInherit Class Geometry

        Public MustOverride ReadOnly Property Coordinates As IList(Of Coordinate)

        ''' <summary>La misma geometría en NetTopologySuite (para escribirla y para buscar).</summary>
        Friend MustOverride Function ANts() As Nts.Geometry

        ''' <summary>La geometría de NetTopologySuite leída de un shapefile, en la de esta biblioteca.</summary>
        Friend Shared Function DesdeNts(ByVal g As Nts.Geometry) As Geometry
            If TypeOf g Is Nts.Point AndAlso Not g.IsEmpty Then
                Return New Point(New Coordinate(g.Coordinate.X, g.Coordinate.Y))
            End If
            Dim linea As Nts.LineString = TryCast(g, Nts.LineString)
            If linea Is Nothing AndAlso TypeOf g Is Nts.MultiLineString AndAlso g.NumGeometries = 1 Then
                linea = CType(g.GetGeometryN(0), Nts.LineString)
            End If
            If linea IsNot Nothing Then
                Return New LineString(From c In linea.Coordinates Select New Coordinate(c.X, c.Y))
            End If
            ' Polígonos y geometrías de varias partes: se guardan tal como se leen.
            Return New GeometriaLeida(g)
        End Function

        Protected Shared ReadOnly Fabrica As New Nts.GeometryFactory()

    End Class

    ''' <summary>Geometría de un punto.</summary>
    Public Class Point
        Inherits Geometry

        Private ReadOnly _coordenadas As New List(Of Coordinate)

        Public Sub New(ByVal coordenada As Coordinate)
            _coordenadas.Add(coordenada)
        End Sub

        Public ReadOnly Property Coordinate As Coordinate
            Get
                Return _coordenadas(0)
            End Get
        End Property

        Public Overrides ReadOnly Property Coordinates As IList(Of Coordinate)
            Get
                Return _coordenadas
            End Get
        End Property

        Friend Overrides Function ANts() As Nts.Geometry
            Return Fabrica.CreatePoint(New Nts.Coordinate(Coordinate.X, Coordinate.Y))
        End Function

    End Class

    ''' <summary>Geometría de una línea: la lista que recibe es la de su trazado.</summary>
    Public Class LineString
        Inherits Geometry

        Private ReadOnly _coordenadas As List(Of Coordinate)

        Public Sub New(ByVal coordenadas As IEnumerable(Of Coordinate))
            _coordenadas = TryCast(coordenadas, List(Of Coordinate))
            If _coordenadas Is Nothing Then _coordenadas = New List(Of Coordinate)(coordenadas)
        End Sub

        Public Overrides ReadOnly Property Coordinates As IList(Of Coordinate)
            Get
                Return _coordenadas
            End Get
        End Property

        Friend Overrides Function ANts() As Nts.Geometry
            Dim lista As List(Of Nts.Coordinate) = (From c In _coordenadas Select New Nts.Coordinate(c.X, c.Y)).ToList
            ' Una línea de un solo punto no se puede escribir: se repite el punto.
            If lista.Count = 1 Then lista.Add(lista(0).Copy())
            Return Fabrica.CreateLineString(lista.ToArray)
        End Function

    End Class

    ''' <summary>
    ''' Polígono o geometría de varias partes leída de un shapefile: se dibuja, se busca y se vuelve a
    ''' escribir tal como se leyó.
    ''' </summary>
    Friend Class GeometriaLeida
        Inherits Geometry

        Friend ReadOnly Geometria As Nts.Geometry

        Friend Sub New(ByVal g As Nts.Geometry)
            Geometria = g
        End Sub

        Public Overrides ReadOnly Property Coordinates As IList(Of Coordinate)
            Get
                Return (From c In Geometria.Coordinates Select New Coordinate(c.X, c.Y)).ToList
            End Get
        End Property

        Friend Overrides Function ANts() As Nts.Geometry
            Return Geometria
        End Function

    End Class

End Namespace

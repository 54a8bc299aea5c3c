' Sustituto de la biblioteca SIG (DotSpatial): conjuntos de entidades de DotSpatial.Data. Una capa
' es un FeatureSet (entidades con su geometría y su fila de atributos); se lee y se guarda como
' shapefile con NetTopologySuite.IO.Esri.Shapefile.
Imports System.Data
Imports DotSpatial.Topology
Imports NetTopologySuite.IO.Esri
Imports NetTopologySuite.IO.Esri.Dbf.Fields
Imports NetTopologySuite.IO.Esri.Shapefiles.Readers
Imports NetTopologySuite.IO.Esri.Shapefiles.Writers
Imports Nts = NetTopologySuite.Geometries

Namespace DotSpatial.Data

    ''' <summary>Tipo de geometría de las entidades de una capa.</summary>
    Public Enum FeatureType
        Unspecified = 0
        Point
        Line
        Polygon
        MultiPoint
    End Enum

    ''' <summary>Rectángulo en coordenadas de la capa.</summary>
    Public Class Extent

        Public Property MinX As Double
        Public Property MinY As Double
        Public Property MaxX As Double
        Public Property MaxY As Double

        Public Sub New(ByVal minX As Double, ByVal minY As Double, ByVal maxX As Double, ByVal maxY As Double)
            Me.MinX = Math.Min(minX, maxX)
            Me.MinY = Math.Min(minY, maxY)
            Me.MaxX = Math.Max(minX, maxX)
            Me.MaxY = Math.Max(minY, maxY)
        End Sub

        Friend Function ANts() As Nts.Envelope
            Return New Nts.Envelope(MinX, MaxX, MinY, MaxY)
        End Function

    End Class

    ''' <summary>Algo que da las filas de atributos de sus entidades.</summary>
    Public Interface IAttributeSource
        ''' <summary>Filas desde la posición startIndex (numRows como mucho), con las columnas de la capa.</summary>
        Function GetAttributes(ByVal startIndex As Integer, ByVal numRows As Integer) As DataTable
    End Interface

    ''' <summary>Un conjunto de datos con nombre.</summary>
    Public MustInherit Class DataSet
        Public Property Name As String
    End Class

    ''' <summary>Una entidad: su geometría y su fila en la tabla de atributos de la capa.</summary>
    Public Interface IFeature
        ReadOnly Property DataRow As DataRow
        ''' <summary>Las coordenadas de la geometría; añadir una alarga la línea.</summary>
        ReadOnly Property Coordinates As IList(Of Coordinate)
    End Interface

    Friend Class Feature
        Implements IFeature

        Friend ReadOnly Geometria As Geometry
        Private ReadOnly _fila As DataRow

        Friend Sub New(ByVal geometria As Geometry, ByVal fila As DataRow)
            Me.Geometria = geometria
            _fila = fila
        End Sub

        Public ReadOnly Property DataRow As DataRow Implements IFeature.DataRow
            Get
                Return _fila
            End Get
        End Property

        Public ReadOnly Property Coordinates As IList(Of Coordinate) Implements IFeature.Coordinates
            Get
                Return Geometria.Coordinates
            End Get
        End Property

    End Class

    ''' <summary>Las entidades de una capa y su tabla de atributos.</summary>
    Public Interface IFeatureSet
        ReadOnly Property DataTable As DataTable
        ReadOnly Property Features As IList(Of IFeature)
        Property FeatureType As FeatureType
        Function AddFeature(ByVal geometria As Geometry) As IFeature
        ''' <summary>Las entidades que tocan el rectángulo.</summary>
        Function [Select](ByVal region As Extent) As List(Of IFeature)
        Sub InitializeVertices()
    End Interface

    Public Class FeatureSet
        Inherits DataSet
        Implements IFeatureSet

        ''' <summary>
        ''' El formato dBase no admite nombres de columna de más de 10 letras: se recortan al guardar,
        ''' y al volver a abrir el archivo en la misma sesión se recuperan los nombres completos.
        ''' </summary>
        Private Shared ReadOnly _nombresLargos As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)

        Private ReadOnly _tabla As New DataTable
        Private ReadOnly _entidades As New List(Of IFeature)

        Public Property FeatureType As FeatureType Implements IFeatureSet.FeatureType
        ''' <summary>Proyección de la capa (no se usa para dibujar).</summary>
        Public Property Projection As Object
        ''' <summary>Archivo .shp de la capa.</summary>
        Public Property Filename As String

        Public ReadOnly Property DataTable As DataTable Implements IFeatureSet.DataTable
            Get
                Return _tabla
            End Get
        End Property

        Public ReadOnly Property Features As IList(Of IFeature) Implements IFeatureSet.Features
            Get
                Return _entidades
            End Get
        End Property

        ''' <summary>Añade una entidad con la geometría y una fila nueva (vacía) de atributos.</summary>
        Public Function AddFeature(ByVal geometria As Geometry) As IFeature Implements IFeatureSet.AddFeature
            Dim fila As DataRow = _tabla.NewRow()
            _tabla.Rows.Add(fila)
            Dim entidad As New Feature(geometria, fila)
            _entidades.Add(entidad)
            Return entidad
        End Function

        ''' <summary>Las coordenadas se leen al dibujar: no hay nada que preparar.</summary>
        Public Sub InitializeVertices() Implements IFeatureSet.InitializeVertices
        End Sub

        ''' <summary>La extensión se calcula al pedirla (Extension).</summary>
        Public Sub UpdateExtent()
        End Sub

        ''' <summary>Rectángulo que encierra todas las entidades, o Nothing si no hay ninguna.</summary>
        Friend Function Extension() As Nts.Envelope
            Dim sobre As New Nts.Envelope()
            For Each ent As Feature In _entidades
                For Each c In ent.Geometria.Coordinates
                    sobre.ExpandToInclude(c.X, c.Y)
                Next
            Next
            If sobre.IsNull Then Return Nothing
            Return sobre
        End Function

        Public Function [Select](ByVal region As Extent) As List(Of IFeature) Implements IFeatureSet.Select
            Dim rect As Nts.Geometry = New Nts.GeometryFactory().ToGeometry(region.ANts())
            Dim lista As New List(Of IFeature)
            For Each ent As Feature In _entidades
                If ent.Geometria.Coordinates.Count = 0 Then Continue For
                If ent.Geometria.ANts().Intersects(rect) Then lista.Add(ent)
            Next
            Return lista
        End Function

        ''' <summary>Escribe la capa en Filename (.shp, .shx y .dbf), aunque no tenga entidades.</summary>
        Public Sub Save()
            Dim tipo As ShapeType
            Select Case FeatureType
                Case FeatureType.Line : tipo = ShapeType.PolyLine
                Case FeatureType.Polygon : tipo = ShapeType.Polygon
                Case FeatureType.MultiPoint : tipo = ShapeType.MultiPoint
                Case Else : tipo = ShapeType.Point
            End Select

            Dim opciones As New ShapefileWriterOptions(tipo)
            Dim largos As New List(Of String)
            For Each col As DataColumn In _tabla.Columns
                Dim nombre As String = col.ColumnName
                If nombre.Length > 10 Then
                    largos.Add(nombre)
                    nombre = nombre.Substring(0, 10)
                End If
                Select Case Type.GetTypeCode(col.DataType)
                    Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32
                        opciones.AddNumericInt32Field(nombre)
                    Case TypeCode.Int64
                        opciones.AddNumericInt64Field(nombre)
                    Case TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                        opciones.AddNumericDoubleField(nombre)
                    Case TypeCode.Boolean
                        opciones.AddLogicalField(nombre)
                    Case TypeCode.DateTime
                        opciones.AddDateField(nombre)
                    Case Else
                        opciones.AddCharacterField(nombre, 254)
                End Select
            Next
            _nombresLargos(IO.Path.GetFullPath(Filename)) = largos

            Using escritor As ShapefileWriter = Shapefile.OpenWrite(Filename, opciones)
                For Each ent As Feature In _entidades
                    If ent.Geometria.Coordinates.Count = 0 Then Continue For
                    escritor.Geometry = ent.Geometria.ANts()
                    For i As Integer = 0 To _tabla.Columns.Count - 1
                        escritor.Fields(i).Value = ValorDbf(ent.DataRow(i), _tabla.Columns(i).DataType)
                    Next
                    escritor.Write()
                Next
            End Using
        End Sub

        Private Shared Function ValorDbf(ByVal valor As Object, ByVal tipo As Type) As Object
            If valor Is Nothing OrElse IsDBNull(valor) Then Return Nothing
            Select Case Type.GetTypeCode(tipo)
                Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32 : Return Convert.ToInt32(valor)
                Case TypeCode.Int64 : Return Convert.ToInt64(valor)
                Case TypeCode.Single, TypeCode.Double, TypeCode.Decimal : Return Convert.ToDouble(valor)
                Case TypeCode.Boolean : Return Convert.ToBoolean(valor)
                Case TypeCode.DateTime : Return Convert.ToDateTime(valor)
                Case Else
                    Dim texto As String = Convert.ToString(valor)
                    If texto.Length > 254 Then texto = texto.Substring(0, 254)
                    Return texto
            End Select
        End Function

        ''' <summary>Lee un shapefile: sus entidades, su tabla de atributos y su tipo de geometría.</summary>
        Public Shared Function OpenFile(ByVal fileName As String) As IFeatureSet
            Dim capa As New FeatureSet With {.Filename = fileName, .Name = IO.Path.GetFileNameWithoutExtension(fileName)}
            Dim largos As List(Of String) = Nothing
            _nombresLargos.TryGetValue(IO.Path.GetFullPath(fileName), largos)

            Using lector As ShapefileReader = Shapefile.OpenRead(fileName, New ShapefileReaderOptions())
                Select Case lector.ShapeType
                    Case ShapeType.PolyLine, ShapeType.PolyLineM, ShapeType.PolyLineZM
                        capa.FeatureType = FeatureType.Line
                    Case ShapeType.Polygon, ShapeType.PolygonM, ShapeType.PolygonZM
                        capa.FeatureType = FeatureType.Polygon
                    Case ShapeType.MultiPoint, ShapeType.MultiPointM, ShapeType.MultiPointZM
                        capa.FeatureType = FeatureType.MultiPoint
                    Case Else
                        capa.FeatureType = FeatureType.Point
                End Select

                Dim campos As New List(Of String)
                For Each campo As DbfField In lector.Fields
                    Dim nombre As String = campo.Name
                    If largos IsNot Nothing AndAlso nombre.Length = 10 Then
                        Dim largo As String = largos.FirstOrDefault(Function(l) l.StartsWith(campo.Name, StringComparison.Ordinal))
                        If largo IsNot Nothing Then nombre = largo
                    End If
                    campos.Add(campo.Name)
                    capa._tabla.Columns.Add(nombre, TipoColumna(campo))
                Next

                For Each leida As NetTopologySuite.Features.Feature In lector
                    Dim ent As IFeature = capa.AddFeature(Geometry.DesdeNts(leida.Geometry))
                    For i As Integer = 0 To campos.Count - 1
                        Dim valor As Object = leida.Attributes(campos(i))
                        ent.DataRow(i) = If(valor, DBNull.Value)
                    Next
                Next
            End Using
            capa._tabla.AcceptChanges()
            Return capa
        End Function

        Private Shared Function TipoColumna(ByVal campo As DbfField) As Type
            If TypeOf campo Is DbfNumericInt32Field Then Return GetType(Integer)
            If TypeOf campo Is DbfNumericInt64Field Then Return GetType(Long)
            If TypeOf campo Is DbfNumericDoubleField OrElse TypeOf campo Is DbfFloatField OrElse TypeOf campo Is DbfNumericDecimalField Then Return GetType(Double)
            If TypeOf campo Is DbfLogicalField Then Return GetType(Boolean)
            If TypeOf campo Is DbfDateField Then Return GetType(DateTime)
            Return GetType(String)
        End Function

    End Class

End Namespace

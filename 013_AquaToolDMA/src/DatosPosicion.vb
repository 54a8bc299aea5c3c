''' <summary>
''' Holds map data for network elements as lists of latitude/longitude points, and converts between
''' a local planar grid and WGS84 degrees. LatLng does the conversion through spherical Mercator. It
''' uses one shared st_infoGis that all instances read. Each planar value is multiplied by porX/porY
''' and offset by despX/despY to give Mercator metres, and the inverse Mercator formula then turns
''' these into degrees. The X and Y properties run the same steps backwards. Set the shared scale
''' and offset through infoGis, PrimerPunto or PuntoUno before building any LatLng from x and y,
''' because the constructor uses whatever values are current.
''' </summary>
Public Class DatosPosicion
    ''' <summary>
    ''' Wraps a list of points in an object whose only member is b; both Path and Path2 use this
    ''' shape.
    ''' </summary>
    Public Class DatoB
        Public Property b() As List(Of LatLng)
            Get
                Return m_b
            End Get
            Set(value As List(Of LatLng))
                m_b = value
            End Set
        End Property
        Private m_b As List(Of LatLng)
    End Class
    Property NudoOrigen() As Integer
        Get
            Return m_NudoOrigen
        End Get
        Set(value As Integer)
            m_NudoOrigen = value
        End Set
    End Property
    Private m_NudoOrigen As Integer
    Property NudoDestino() As Integer
        Get
            Return m_NudoDestino
        End Get
        Set(value As Integer)
            m_NudoDestino = value
        End Set
    End Property
    Private m_NudoDestino As Integer
    Property Path() As DatoB
        Get
            Return m_Path
        End Get
        Set(value As DatoB)
            m_Path = value
        End Set
    End Property
    Private m_Path As DatoB
    Property Path2() As DatoB
        Get
            Return m_Path2
        End Get
        Set(value As DatoB)
            m_Path2 = value
        End Set
    End Property
    Private m_Path2 As DatoB
    Property Center() As LatLng
        Get
            Return m_Center
        End Get
        Set(value As LatLng)
            m_Center = value
        End Set
    End Property
    Private m_Center As LatLng
    ''' <summary>
    ''' Conexion and Conexion2 start as Nothing, unlike the vertex lists in Marker.
    ''' </summary>
    Property Conexion() As List(Of LatLng)
        Get
            Return m_Conexion
        End Get
        Set(value As List(Of LatLng))
            m_Conexion = value
        End Set
    End Property
    Private m_Conexion As List(Of LatLng)
    Property Conexion2() As List(Of LatLng)
        Get
            Return m_Conexion2
        End Get
        Set(value As List(Of LatLng))
            m_Conexion2 = value
        End Set
    End Property
    Private m_Conexion2 As List(Of LatLng)

End Class

Public Class LatLng
    Property lat() As Decimal
        Get
            Return m_lat
        End Get
        Set(value As Decimal)
            m_lat = value
        End Set
    End Property
    Private m_lat As Decimal
    Property lng() As Decimal
        Get
            Return m_lng
        End Get
        Set(value As Decimal)
            m_lng = value
        End Set
    End Property
    Private m_lng As Decimal
    ''' <summary>
    ''' Maps a planar point to degrees. With the default scale of 500 and offset of 0, x = 1 becomes
    ''' 500 Mercator metres, which is about 0.0044916 degrees of longitude.
    ''' </summary>
    Sub New(x As Decimal, y As Decimal)
        ' Only when both inputs are zero are the offsets skipped, and lat and lng stay at
        ' Decimal's default of 0. A point such as (0, 5) is still converted normally.
        If x = 0 And y = 0 Then
            Exit Sub
        End If

        Dim CoorWGS84 As Double() = GoogleBingtoWGS84Mercator(_infoGis.porX * x + _infoGis.despX, _infoGis.porY * y + _infoGis.despY)
        Me.lng = Convert.ToDecimal(CoorWGS84(0))
        Me.lat = Convert.ToDecimal(CoorWGS84(1))
    End Sub
    ''' <summary>
    ''' Forward spherical Mercator: longitude 180 gives x = 20037508.34, and latitude 0 gives y = 0.
    ''' </summary>
    Function WGS84toGoogleBing(lon As Double, lat As Double) As Double()

        Dim x As Double = lon * 20037508.34 / 180
        ' At latitude 90 or -90 the tangent term makes y infinite, and Convert.ToDecimal in X or Y
        ' throws OverflowException for such a value.
        Dim y As Double = Math.Log(Math.Tan((90 + lat) * Math.PI / 360)) / (Math.PI / 180)
        y = y * 20037508.34 / 180
        Return New Double() {x, y}
    End Function
    ''' <summary>
    ''' Inverse of WGS84toGoogleBing. Longitude scales linearly, and latitude goes through
    ''' 2·atan(exp(φ)) − π/2, so y = 0 gives latitude 0.
    ''' </summary>
    Function GoogleBingtoWGS84Mercator(x As Double, y As Double) As Double()
        Dim lon As Double = x / 20037508.34 * 180
        Dim lat As Double = y / 20037508.34 * 180

        lat = 180 / Math.PI * (2 * Math.Atan(Math.Exp(lat * Math.PI / 180)) - Math.PI / 2)

        Return New Double() {lon, lat}
    End Function
    <Newtonsoft.Json.JsonIgnore()> _
    ReadOnly Property X() As Decimal
        Get
            ' Reverses the constructor by subtracting the offset and then dividing by the scale.
            ' It reads the shared settings at call time, so changing them after construction
            ' changes what X and Y return.
            Return Convert.ToDecimal((WGS84toGoogleBing(lng, lat)(0) - _infoGis.despX) / _infoGis.porX)
        End Get
    End Property
    <Newtonsoft.Json.JsonIgnore()> _
    ReadOnly Property Y() As Decimal
        Get
            Return Convert.ToDecimal((WGS84toGoogleBing(lng, lat)(1) - _infoGis.despY) / _infoGis.porY)
        End Get
    End Property
    Public Shared WriteOnly Property infoGis() As String
        Set(value As String)
            ' Replaces the whole shared settings object, so every LatLng conversion afterwards
            ' uses it. Any field absent from the JSON keeps its default value from st_infoGis.
            _infoGis = Newtonsoft.Json.JsonConvert.DeserializeObject(Of st_infoGis)(value)
        End Set
    End Property
    Private Shared _infoGis As New st_infoGis
    ''' <summary>
    ''' Returns the live shared object, not a copy, so changes made through it affect all
    ''' conversions.
    ''' </summary>
    Public Shared ReadOnly Property GetInfoGis() As st_infoGis
        Get
            Return _infoGis
        End Get
    End Property
    ''' <summary>
    ''' Instance property that writes shared state: value(0) is longitude and value(1) is latitude,
    ''' both projected into the offsets. Exceptions are swallowed, so if the second assignment
    ''' fails, only despX has changed.
    ''' </summary>
    WriteOnly Property PuntoUno() As Decimal()
        Set(value As Decimal())
            Try
                _infoGis.despX = WGS84toGoogleBing(value(0), value(1))(0)
                _infoGis.despY = WGS84toGoogleBing(value(0), value(1))(1)
            Catch ex As Exception

            End Try
        End Set
    End Property
    ''' <summary>
    ''' Same effect as PuntoUno, but callable without an instance. It sets the Mercator position of
    ''' the given point as the planar origin.
    ''' </summary>
    Public Shared Sub PrimerPunto(lng As Double, lat As Double)
        Try
            _infoGis.despX = ToEsfericas(lng, lat)(0)
            _infoGis.despY = ToEsfericas(lng, lat)(1)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same formula as WGS84toGoogleBing, made Shared so PrimerPunto can use it.
    ''' </summary>
    Public Shared Function ToEsfericas(lon As Double, lat As Double) As Double()
        Dim x As Double, y As Double
        x = lon * 20037508.34 / 180
        y = Math.Log(Math.Tan((90 + lat) * Math.PI / 360)) / (Math.PI / 180)
        y = y * 20037508.34 / 180

        Return New Double() {x, y}
    End Function
End Class
''' <summary>
''' Defaults to an offset of 0 and a scale of 500 Mercator metres per planar unit on each axis.
''' </summary>
Public Class st_infoGis
    Property despX() As Decimal
        Get
            Return m_despX
        End Get
        Set(value As Decimal)
            m_despX = value
        End Set
    End Property
    Private m_despX As Decimal = 0
    Property despY() As Decimal
        Get
            Return m_despY
        End Get
        Set(value As Decimal)
            m_despY = value
        End Set
    End Property
    Private m_despY As Decimal = 0
    Property porX() As Decimal
        Get
            Return m_porX
        End Get
        Set(value As Decimal)
            m_porX = value
        End Set
    End Property
    Private m_porX As Decimal = 500
    Property porY() As Decimal
        Get
            Return m_porY
        End Get
        Set(value As Decimal)
            m_porY = value
        End Set
    End Property
    Private m_porY As Decimal = 500
End Class



Public Class Marker
    Property cod_elemento() As Integer
        Get
            Return m_cod_elemento
        End Get
        Set(value As Integer)
            m_cod_elemento = value
        End Set
    End Property
    Private m_cod_elemento As Integer
    Property cod_tipo_elemento() As Integer
        Get
            Return m_cod_tipo_elemento
        End Get
        Set(value As Integer)
            m_cod_tipo_elemento = value
        End Set
    End Property
    Private m_cod_tipo_elemento As Integer
    Property location() As LatLng
        Get
            Return m_location
        End Get
        Set(value As LatLng)
            m_location = value
        End Set
    End Property
    Private m_location As LatLng
    Property nombre() As String
        Get
            Return m_nombre
        End Get
        Set(value As String)
            m_nombre = value
        End Set
    End Property
    Private m_nombre As String
    Property nudo_destino() As Integer
        Get
            Return m_nudo_destino
        End Get
        Set(value As Integer)
            m_nudo_destino = value
        End Set
    End Property
    Private m_nudo_destino As Integer
    Property nudo_origen() As Integer
        Get
            Return m_nudo_origen
        End Get
        Set(value As Integer)
            m_nudo_origen = value
        End Set
    End Property
    Private m_nudo_origen As Integer
    Property num_user() As String
        Get
            Return m_num_user
        End Get
        Set(value As String)
            m_num_user = value
        End Set
    End Property
    Private m_num_user As String
    Property vertices() As List(Of LatLng)
        Get
            Return m_vertices
        End Get
        Set(value As List(Of LatLng))
            m_vertices = value
        End Set
    End Property
    ''' <summary>
    ''' Both vertex lists start empty rather than Nothing, so callers can add points to them
    ''' straight away.
    ''' </summary>
    Private m_vertices As New List(Of LatLng)
    Property vertices2() As List(Of LatLng)
        Get
            Return m_vertices2
        End Get
        Set(value As List(Of LatLng))
            m_vertices2 = value
        End Set
    End Property
    Private m_vertices2 As New List(Of LatLng)

End Class

Public Class marker_b
    Property nombre() As String
        Get
            Return m_nombre
        End Get
        Set(value As String)
            m_nombre = value
        End Set
    End Property
    Private m_nombre As String

End Class

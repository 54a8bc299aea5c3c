' Holds a two-dimensional point and formats it as an "x, y" text pair with the Y value negated.
' Both numbers are written with the invariant culture, so the decimal separator is always a period
' whatever the machine's locale.
Imports System.Globalization

Public Class LatLng
    ''' <summary>
    ''' Decimal arguments are converted to Double when assigned to the properties, so digits beyond
    ''' Double precision are lost.
    ''' </summary>
    Public Sub New(ByVal x As Decimal, ByVal y As Decimal)
        Me.X = x
        Me.Y = y
    End Sub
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
    Public Function ToXY() As String
        ' traemos las coordenadas cambiando el punto de origen a la esquina superior izquierda
        Return String.Format("{0}, {1}", X.ToString(CultureInfo.InvariantCulture), (-1 * Y).ToString(CultureInfo.InvariantCulture))
    End Function
End Class

''' <summary>
''' Pairs an X,Y position with node numbers and two path strings, each set by property.
''' </summary>
Public Class DatosPosicion
    Public Property X As Double
    Public Property Y As Double
    Public Property NudoOrigen As Integer
    Public Property NudoDestino As Integer
    Public Property Path As String
    Public Property Path2 As String

End Class

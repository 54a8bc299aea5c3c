''' <summary>
''' Holds codElemento, nombre, numUser, the NudoOrigen and NudoDestino integers and two path
''' strings, all set by the constructor and writable afterwards through public properties.
''' </summary>
Public Class DatosCodigos
    Public Property codElemento As Integer
    Public Property nombre As String
    Public Property numUser As Integer
    Public Property NudoOrigen As Integer
    Public Property NudoDestino As Integer
    Public Property Path As String
    Public Property Path2 As String

    ''' <summary>
    ''' The arguments put numUser before nombre, unlike the property order, so positional calls must
    ''' follow this order.
    ''' </summary>
    Public Sub New(codElemento As Integer, numUser As Integer, nombre As String, NudoOrigen As Integer, NudoDestino As Integer, Path As String, Path2 As String)
        Me.codElemento = codElemento
        Me.numUser = numUser
        Me.nombre = nombre
        Me.NudoOrigen = NudoOrigen
        Me.NudoDestino = NudoDestino
        Me.Path = Path
        Me.Path2 = Path2
    End Sub

End Class

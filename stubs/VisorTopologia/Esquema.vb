' Sustituto de VisorTopologia.Visor: el objeto Esquema del editor, al que la ventana principal
' llama sin tipo (late binding). Trabaja sobre el elemento seleccionado en el visor.

''' <summary>
''' El esquema de un Visor: el elemento seleccionado (CodigoElemento -1 si no hay ninguno) y los
''' cambios de varios elementos a la vez que hace la ventana principal al renumerar y al mostrar
''' las relaciones secundarias.
''' </summary>
Public Class Esquema

    Private ReadOnly _Visor As Visor

    Friend Sub New(ByVal visor As Visor)
        _Visor = visor
    End Sub

    Public ReadOnly Property CodigoElemento As Integer
        Get
            Dim f As Visor.Figura = _Visor.Seleccionada()
            Return If(f Is Nothing, -1, f.CodElemento)
        End Get
    End Property

    Public ReadOnly Property TipoElemento As AQTData.Data.TipoElemento
        Get
            Dim f As Visor.Figura = _Visor.Seleccionada()
            Return If(f Is Nothing, AQTData.Data.TipoElemento.No_Asignado, CType(f.Tipo, AQTData.Data.TipoElemento))
        End Get
    End Property

    Public Property NombreElemento As String
        Get
            Return _Visor.NombreElemento
        End Get
        Set(value As String)
            _Visor.NombreElemento = value
        End Set
    End Property

    ''' <summary>Número con que se ve el elemento seleccionado (0 para el nudo final).</summary>
    Public Property NumeroPantallaElemento As Integer
        Get
            Dim f As Visor.Figura = _Visor.Seleccionada()
            Return If(f Is Nothing, -1, f.NumUser)
        End Get
        Set(value As Integer)
            Dim f As Visor.Figura = _Visor.Seleccionada()
            If f Is Nothing Then Exit Property
            f.NumUser = value
            _Visor.Mostrar()
        End Set
    End Property

    ''' <summary>Pone a cada elemento de Codigos el número de la misma posición de Numeros.</summary>
    Public Sub ModificaVarios_NumUser(ByVal Codigos As Integer(), ByVal Numeros As Integer())
        For i As Integer = 0 To Math.Min(Codigos.Length, Numeros.Length) - 1
            Dim f As Visor.Figura = Nothing
            If _Visor.Figuras.TryGetValue(Codigos(i), f) Then f.NumUser = Numeros(i)
        Next
        _Visor.Mostrar()
    End Sub

    ''' <summary>Pone a cada elemento de Codigos el nombre de la misma posición de Nombres.</summary>
    Public Sub ModificaVarios_Nombres(ByVal Codigos As Integer(), ByVal Nombres As String())
        For i As Integer = 0 To Math.Min(Codigos.Length, Nombres.Length) - 1
            Dim f As Visor.Figura = Nothing
            If _Visor.Figuras.TryGetValue(Codigos(i), f) Then f.Nombre = Nombres(i)
        Next
        _Visor.Mostrar()
    End Sub

    ''' <summary>
    ''' Relaciones secundarias (pares elemento, elemento relacionado de la misma posición). Con Todas
    ''' sustituyen a todas las que había; si no, sólo a las de los elementos dados. Un par con
    ''' código 0 no relaciona nada: {0},{0} con Todas las borra todas.
    ''' </summary>
    Public Sub ModificaVarios_ConecSec(ByVal Codigos As Integer(), ByVal Relacionados As Integer(), ByVal Todas As Boolean)
        If Todas Then
            For Each f As Visor.Figura In _Visor.Figuras.Values
                f.Secundarias.Clear()
            Next
        Else
            For Each c As Integer In Codigos.Distinct
                Dim f As Visor.Figura = Nothing
                If _Visor.Figuras.TryGetValue(c, f) Then f.Secundarias.Clear()
            Next
        End If
        For i As Integer = 0 To Math.Min(Codigos.Length, Relacionados.Length) - 1
            Dim f As Visor.Figura = Nothing
            If Codigos(i) > 0 AndAlso Relacionados(i) > 0 AndAlso _Visor.Figuras.TryGetValue(Codigos(i), f) Then
                If Not f.Secundarias.Contains(Relacionados(i)) Then f.Secundarias.Add(Relacionados(i))
            End If
        Next
        _Visor.Mostrar()
    End Sub

End Class

''' <summary>
''' Diccionario de los elementos de un modelo (siempre Diccionario(Of Integer, IElemento), por
''' CodElemento). Al leer un elemento por su clave se cargan sus datos si aún no lo están, salvo
''' mientras se guarda el modelo.
''' </summary>
Public Class Diccionario(Of TKey, TValue)
    Inherits Dictionary(Of TKey, TValue)

    ''' <summary>
    ''' Verdadero mientras Modelo.Guardar recorre los elementos: entonces leerlos no los carga.
    ''' </summary>
    Public Property Guardando As Boolean = False

    ''' <summary>
    ''' Devuelve el elemento de la clave y, si no está cargado, carga antes sus datos (CargaDatos)
    ''' y lo marca como cargado.
    ''' </summary>
    Default Public Shadows Property Item(ByVal key As TKey) As TValue
        Get
            Dim valor As TValue = MyBase.Item(key)
            If Not Guardando Then
                Dim elem As IElemento = TryCast(valor, IElemento)
                If elem IsNot Nothing AndAlso Not elem.EstaCargado Then
                    elem.CargaDatos()
                    elem.EstaCargado = True
                End If
            End If
            Return valor
        End Get
        Set(ByVal value As TValue)
            MyBase.Item(key) = value
        End Set
    End Property

    ''' <summary>
    ''' Indica si el elemento de la clave tiene ya sus datos cargados, sin cargarlos.
    ''' </summary>
    Public Function EstaCargado(ByVal key As TKey) As Boolean
        Dim valor As TValue = Nothing
        If Not MyBase.TryGetValue(key, valor) Then Return False
        Dim elem As IElemento = TryCast(valor, IElemento)
        Return elem IsNot Nothing AndAlso elem.EstaCargado
    End Function

    ''' <summary>
    ''' Número de elementos con cambios sin guardar.
    ''' </summary>
    Public ReadOnly Property ElementsAreDirty As Integer
        Get
            Return (From v In MyBase.Values Let elem = TryCast(v, IElemento)
                    Where elem IsNot Nothing AndAlso elem.IsDirty).Count
        End Get
    End Property

End Class

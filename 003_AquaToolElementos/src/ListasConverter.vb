Imports System.ComponentModel
Imports AQTData

''' <summary>
''' Base de los convertidores que muestran en la rejilla el nombre de un elemento de una lista del
''' modelo en lugar de su código, y al revés. La lista se busca dos niveles de Parent por encima
''' del objeto editado (datos → elemento → modelo). El código -1 es "ninguno": si la lista no tiene
''' fila para él se muestra vacío.
''' </summary>
Public MustInherit Class ListaModeloConverter
    Inherits TypeConverter

    ''' <summary>
    ''' Pares (código, nombre) de la lista del modelo al que pertenece el objeto editado.
    ''' </summary>
    Protected MustOverride Function Pares(ByVal mModelo As Object) As IEnumerable(Of KeyValuePair(Of Integer, String))

    Private Function ParesDe(ByVal context As ITypeDescriptorContext) As IEnumerable(Of KeyValuePair(Of Integer, String))
        Return Pares(context.Instance.Parent.Parent)
    End Function

    ' Permite la lista desplegable.
    Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function

    ' Se puede escribir un valor que no está en la lista.
    Public Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return False
    End Function

    ' Los nombres que dejó el Listar… que llama la propiedad al leerse.
    Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Return New StandardValuesCollection(Modelo.Opciones)
    End Function

    Public Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
        If sourceType Is GetType(String) Then
            Return True
        End If
        Return MyBase.CanConvertFrom(context, sourceType)
    End Function

    ' Convierte un nombre en el código del elemento.
    Public Overrides Function ConvertFrom(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object) As Object
        If TypeOf value Is String Then
            Try
                Return ParesDe(context).First(Function(o) o.Value = CStr(value)).Key
            Catch ex As Exception
                ' Un texto vacío es "ninguno"; un nombre desconocido lleva al convertidor base,
                ' que lanza la excepción que la rejilla muestra.
                If CStr(value).Trim = String.Empty Then Return -1
                Return MyBase.ConvertFrom(context, culture, value)
            End Try
        End If
        Return MyBase.ConvertFrom(context, culture, value)
    End Function

    Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As Type) As Boolean
        If destinationType Is GetType(Integer) Then
            Return True
        End If
        Return False
    End Function

    ' Convierte un código en el nombre del elemento.
    Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object
        If TypeOf value Is Integer Then
            Try
                Return ParesDe(context).First(Function(o) o.Key = CInt(value)).Value
            Catch ex As Exception
                ' -1 sin fila en la lista se muestra vacío; otro código que no está en la lista
                ' se muestra como número.
                If CInt(value) = -1 Then Return String.Empty
                Return MyBase.ConvertTo(context, culture, value, destinationType)
            End Try
        End If
        Return MyBase.ConvertTo(context, culture, value, destinationType)
    End Function

End Class

''' <summary>
''' Indicadores de alarma (reglas de operación): gtNombre ↔ CodElemento de ListaIndicadores.
''' </summary>
Public Class IndicadoresConverter
    Inherits ListaModeloConverter

    Protected Overrides Function Pares(ByVal mModelo As Object) As IEnumerable(Of KeyValuePair(Of Integer, String))
        Return From o In CType(mModelo.ListaIndicadores, AQTDataSet.IndicAlarmaDataTable)
               Select New KeyValuePair(Of Integer, String)(o.CodElemento, o.gtNombre)
    End Function
End Class

''' <summary>
''' Embalses del escenario: NomElem ↔ CodElemento de ListaEmbalses.
''' </summary>
Public Class EmbalsesConverter
    Inherits ListaModeloConverter

    Protected Overrides Function Pares(ByVal mModelo As Object) As IEnumerable(Of KeyValuePair(Of Integer, String))
        Return From o In CType(mModelo.ListaEmbalses, AQTDataSet.TAuxEscElemDataTable)
               Select New KeyValuePair(Of Integer, String)(o.CodElemento, o.NomElem)
    End Function
End Class

''' <summary>
''' Retornos del escenario: NomElem ↔ CodElemento de ListaRetornos.
''' </summary>
Public Class RetornosConverter
    Inherits ListaModeloConverter

    Protected Overrides Function Pares(ByVal mModelo As Object) As IEnumerable(Of KeyValuePair(Of Integer, String))
        Return From o In CType(mModelo.ListaRetornos, AQTDataSet.TAuxEscElemDataTable)
               Select New KeyValuePair(Of Integer, String)(o.CodElemento, o.NomElem)
    End Function
End Class

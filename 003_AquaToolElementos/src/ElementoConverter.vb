Imports System.ComponentModel

''' <summary>
''' Muestra los datos de un elemento en la rejilla de propiedades (también desplegados dentro de
''' otra propiedad) y deja ver solo los del modelo activo: una propiedad marcada con SimGes,
''' OptiGes, GesCal o SimRisk se muestra si su modelo es el que se edita (Modelo.Optiges, o si no
''' SIMGES, con SIMRISK, y GESCAL cuando Modelo.GesCal); una propiedad sin marca se muestra
''' siempre.
''' </summary>
Public Class ElementoConverter
    Inherits ExpandableObjectConverter

    Public Overrides Function GetProperties(ByVal context As ITypeDescriptorContext, ByVal value As Object, ByVal attributes() As Attribute) As PropertyDescriptorCollection
        Dim lista As New List(Of PropertyDescriptor)
        For Each prop As PropertyDescriptor In MyBase.GetProperties(context, value, attributes)
            If EsDelModeloActivo(prop) Then lista.Add(prop)
        Next
        Return New PropertyDescriptorCollection(lista.ToArray)
    End Function

    ''' <summary>
    ''' Indica si la propiedad se muestra con el modelo activo.
    ''' </summary>
    Private Shared Function EsDelModeloActivo(ByVal prop As PropertyDescriptor) As Boolean
        Dim esSimGes As Boolean = prop.Attributes(GetType(SimGesAttribute)) IsNot Nothing
        Dim esOptiGes As Boolean = prop.Attributes(GetType(OptiGesAttribute)) IsNot Nothing
        Dim esGesCal As Boolean = prop.Attributes(GetType(GesCalAttribute)) IsNot Nothing
        Dim esSimRisk As Boolean = prop.Attributes(GetType(SimRiskAttribute)) IsNot Nothing

        If Not (esSimGes Or esOptiGes Or esGesCal Or esSimRisk) Then Return True
        If Modelo.Optiges Then Return esOptiGes
        Return esSimGes Or esSimRisk Or (esGesCal And Modelo.GesCal)
    End Function

End Class

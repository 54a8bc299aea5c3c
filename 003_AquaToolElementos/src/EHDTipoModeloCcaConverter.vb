Imports System
Imports System.Collections

''' <summary>
''' Como EHDTipoModeloNieveConverter, para el modelo de la cuenca (Modelo.ListaEHDModelosCca):
''' nombre del modelo ↔ CodModelo.
''' </summary>
Public Class EHDTipoModeloCcaConverter : Inherits System.ComponentModel.TypeConverter

    ''' <summary>
    ''' Returning True makes the property grid offer a drop-down list of the values from
    ''' GetStandardValues.
    ''' </summary>
    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Returning False lets the user type text that is not in the list; ConvertFrom then decides
    ''' what that text becomes.
    ''' </summary>
    Public Overloads Overrides Function GetStandardValuesExclusive(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return False
    End Function

    Public Overloads Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        ' The list is read again on every call, so the drop-down shows the current cuenca models,
        ' by Nombre.
        Dim lm = Modelo.ListaEHDModelosCca
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(lm.Select(Function(o) o.Nombre).ToList)
    End Function

    Public Overloads Overrides Function CanConvertFrom(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
        If sourceType Is GetType(System.String) Then
            Return True
        End If
        Return MyBase.CanConvertFrom(context, sourceType)
    End Function

    Public Overloads Overrides Function ConvertFrom(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object) As Object
        ' Only strings are mapped here, by finding the first model whose Nombre equals the text
        ' and returning its CodModelo.
        If value.GetType Is GetType(System.String) Then
            Try
                Return Modelo.ListaEHDModelosCca.Where(Function(o) o.Nombre = value.ToString).FirstOrDefault.CodModelo
            Catch ex As Exception
                ' If the lookup throws, the base converter handles the value instead.
                Return MyBase.ConvertFrom(context, culture, value)
            End Try
        Else
            Return MyBase.ConvertFrom(context, culture, value)
        End If
    End Function

    Public Overloads Overrides Function CanConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean
        ' Any destination type is accepted, but only Integer values are mapped by ConvertTo.
        Return True
    End Function

    Public Overloads Overrides Function ConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object
        If TypeOf (value) Is Integer Then
            Try
                ' The code is turned back into a name: for example, 3 goes through CStr to "3" and
                ' then to 3, giving the Nombre of the model whose CodModelo is 3.
                Return Modelo.ListaEHDModelosCca.Where(Function(o) o.CodModelo = Integer.Parse(CStr(value))).FirstOrDefault.Nombre
            Catch ex As Exception
                Return MyBase.ConvertTo(context, culture, value, destinationType)
            End Try
        Else
            Return MyBase.ConvertTo(context, culture, value, destinationType)
        End If
    End Function
End Class

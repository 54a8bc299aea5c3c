' Converts between the integer code of an EHD snow model and its name for a property grid, using
' Modelo.ListaEHDModelosNieve as the only lookup table. GetStandardValues offers the names as a
' drop-down list. ConvertFrom turns a chosen name back into its CodModelo, and ConvertTo turns a
' stored code into the name to display. Lookups that find no entry fall back to the base
' TypeConverter behaviour.
Imports System
Imports System.Collections

Public Class EHDTipoModeloNieveConverter : Inherits System.ComponentModel.TypeConverter

    Private values As ArrayList

    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Returning False lets the user type a value that is not in the list, but the text must still
    ''' get through ConvertFrom.
    ''' </summary>
    Public Overloads Overrides Function GetStandardValuesExclusive(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' The name list is rebuilt from the current model list on every call, in the same order as
    ''' that list.
    ''' </summary>
    Public Overloads Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Dim lm = Modelo.ListaEHDModelosNieve
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(lm.Select(Function(o) o.Nombre).ToList)
    End Function

    Public Overloads Overrides Function CanConvertFrom(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
        If sourceType Is GetType(System.String) Then
            Return True
        End If
        Return MyBase.CanConvertFrom(context, sourceType)
    End Function

    Public Overloads Overrides Function ConvertFrom(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object) As Object
        ' Only strings are looked up by name, and any other input type goes straight to the base
        ' converter.
        If value.GetType Is GetType(System.String) Then
            Try
                ' The first entry with a matching name gives the code. If the lookup throws,
                ' the base converter rejects the value.
                Return Modelo.ListaEHDModelosNieve.Where(Function(o) o.Nombre = value.ToString).FirstOrDefault.CodModelo
            Catch ex As Exception
                Return MyBase.ConvertFrom(context, culture, value)
            End Try
        Else
            Return MyBase.ConvertFrom(context, culture, value)
        End If
    End Function

    ''' <summary>
    ''' Any destination type is accepted here, but ConvertTo only maps Integer values. Everything
    ''' else goes to the base converter.
    ''' </summary>
    Public Overloads Overrides Function CanConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean
        Return True
    End Function

    Public Overloads Overrides Function ConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object
        If TypeOf (value) Is Integer Then
            Try
                ' The integer goes through its text form and back, so 3 becomes "3" and then 3,
                ' which is matched against CodModelo. If no model has that code, FirstOrDefault
                ' gives Nothing and reading .Nombre throws, which sends the value to the base
                ' converter. A match returns the name whatever destinationType asks for.
                Return Modelo.ListaEHDModelosNieve.Where(Function(o) o.CodModelo = Integer.Parse(CStr(value))).FirstOrDefault.Nombre
            Catch ex As Exception
                Return MyBase.ConvertTo(context, culture, value, destinationType)
            End Try
        Else
            Return MyBase.ConvertTo(context, culture, value, destinationType)
        End If
    End Function
End Class

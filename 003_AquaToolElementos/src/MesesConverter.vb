Imports System.ComponentModel
Imports System.Globalization

''' <summary>
''' Convierte un Meses en el texto de sus doce valores separados por ";" en el orden del año
''' hidrológico (de octubre a septiembre), y ese texto en un Meses. Si el texto trae menos de doce
''' valores se rellenan los primeros meses y los demás quedan a 0. En la rejilla se despliega en sus
''' doce meses.
''' </summary>
Public Class MesesConverter
    Inherits ExpandableObjectConverter

    Public Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
        If sourceType Is GetType(String) Then
            Return True
        End If
        Return MyBase.CanConvertFrom(context, sourceType)
    End Function

    Public Overrides Function ConvertFrom(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object) As Object
        If TypeOf value Is String Then
            If culture Is Nothing Then culture = CultureInfo.CurrentCulture
            Dim valores(11) As Single
            Dim partes() As String = CStr(value).Split(";"c)
            For i As Integer = 0 To Math.Min(partes.Length, 12) - 1
                If partes(i).Trim <> String.Empty Then
                    valores(i) = Single.Parse(partes(i).Trim, NumberStyles.Float, culture)
                End If
            Next
            Return New Meses With {.Octubre = valores(0), .Noviembre = valores(1), .Diciembre = valores(2),
                                   .Enero = valores(3), .Febrero = valores(4), .Marzo = valores(5),
                                   .Abril = valores(6), .Mayo = valores(7), .Junio = valores(8),
                                   .Julio = valores(9), .Agosto = valores(10), .Septiembre = valores(11)}
        End If
        Return MyBase.ConvertFrom(context, culture, value)
    End Function

    Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object
        If destinationType Is GetType(String) AndAlso TypeOf value Is Meses Then
            If culture Is Nothing Then culture = CultureInfo.CurrentCulture
            Dim m As Meses = CType(value, Meses)
            Dim valores() As Single = {m.Octubre, m.Noviembre, m.Diciembre, m.Enero, m.Febrero, m.Marzo,
                                       m.Abril, m.Mayo, m.Junio, m.Julio, m.Agosto, m.Septiembre}
            Return String.Join(";", valores.Select(Function(v) v.ToString(culture)))
        End If
        Return MyBase.ConvertTo(context, culture, value, destinationType)
    End Function

End Class

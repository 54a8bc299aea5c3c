' Four property-grid type converters translate between the integer codes stored on an element's
' properties and the names shown to the user, each working against its own lookup list. Every
' converter reaches its list by late binding through context.Instance.Parent.Parent, so the edited
' object must have a Parent whose Parent exposes ListaAcuiferos, listanudosembalses,
' ListaAccionesParaAcuifero or ListaParametrosControl. ConvertTo turns a stored code into the
' first matching row's name for display, and ConvertFrom maps typed or picked text back to that
' row's code. The drop-down items come from Modelo.Opciones, not from the lookup list that the
' conversions search.
Imports System.ComponentModel
Imports AQTData

''' <summary>
''' Resolves codes against the TAuxEscElemDataTable held in ListaAcuiferos on the instance's
''' grandparent, pairing NomElem as the name with CodElemento as the code.
''' </summary>
Public Class AcuiferosConverter
    Inherits TypeConverter


    Private values As ArrayList

    ' Allow the drop-down list.
    Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function

    ' Lets the user type a value outside the list.
    Public Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return False
    End Function

    ' Gets the standard values collection.
    Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        ' The offered items come from a different source than the list ConvertFrom searches, so a
        ' picked item converts only if its text also equals some NomElem in ListaAcuiferos.
        Return New StandardValuesCollection(Modelo.Opciones)
    End Function

    Public Overrides Function CanConvertFrom(ByVal context As  _
        ITypeDescriptorContext, ByVal sourceType As Type) As Boolean

        ' Only string input is claimed here; any other source type gets the base converter's
        ' answer.
        If sourceType Is GetType(String) Then
            Return True
        End If
        Return MyBase.CanConvertFrom(context, sourceType)
    End Function 'CanConvertFrom

    ' Converts a name into its element code.
    Public Overrides Function ConvertFrom(ByVal context As  _
        ITypeDescriptorContext, ByVal culture As  _
        System.Globalization.CultureInfo, ByVal value As Object) As Object

        ' value.GetType is evaluated before the Try, so value must not be Nothing.
        If value.GetType Is GetType(String) Then

            Try
                ' FirstOrDefault yields Nothing when no row has this NomElem, and reading
                ' CodElemento from it then throws into the Catch; a failed late-bound Parent
                ' lookup or a failed cast lands there too. With duplicate names the first row in
                ' table order wins. Example: a row with NomElem "A" and CodElemento 7 turns the
                ' text "A" into 7.
                Return CType(context.Instance.Parent.Parent.ListaAcuiferos, AQTDataSet.TAuxEscElemDataTable).Where(Function(o As AQTDataSet.TAuxEscElemRow) o.NomElem = value.ToString()).FirstOrDefault.CodElemento
            Catch ex As Exception

                Return MyBase.ConvertFrom(context, culture, value)
            End Try
        End If
        ' Non-string input, such as a value that is already a code, also goes to the base
        ' converter.
        Return MyBase.ConvertFrom(context, culture, value)
    End Function 'ConvertFrom
    Public Overrides Function CanConvertTo(ByVal context As _
ITypeDescriptorContext, ByVal destinationType As Type) As Boolean

        ' Only Integer is reported as a target, yet ConvertTo ignores destinationType on its
        ' lookup path and returns the name for whatever type is requested.
        If destinationType Is GetType(Integer) Then
            Return True
        End If
        Return False
    End Function 'CanConvertTo

    ' Converts an element code into its name.
    Public Overrides Function ConvertTo(ByVal context As _
        ITypeDescriptorContext, ByVal culture As _
        System.Globalization.CultureInfo, ByVal value As Object, _
        ByVal destinationType As Type) As Object

        ' Only boxed Integer codes are looked up; any other value, including Nothing, goes
        ' straight to the base converter.
        If TypeOf (value) Is Integer Then
            Try
                ' The integer is compared through its string form, so 7 finds the first row whose
                ' CodElemento compares equal to "7" and returns its NomElem; with no such row
                ' FirstOrDefault returns Nothing and the property access throws into the Catch.
                Return CType(context.Instance.Parent.Parent.ListaAcuiferos, AQTDataSet.TAuxEscElemDataTable).Where(Function(o As AQTDataSet.TAuxEscElemRow) o.CodElemento = value.ToString()).FirstOrDefault.NomElem
            Catch ex As Exception

                ' On failure the base converter supplies the display text, so an unmatched code
                ' such as 7 is shown as "7" when a string is requested, not as a name.
                Return MyBase.ConvertTo(context, culture, value, destinationType)
            End Try
        End If
        Return MyBase.ConvertTo(context, culture, value, destinationType)
    End Function 'ConvertTo

End Class 'AcuiferosConverter
''' <summary>
''' Same scheme as AcuiferosConverter but searching listanudosembalses; Visual Basic late binding
''' resolves member names without regard to case, so the lower-case spelling reaches the
''' grandparent's members all the same.
''' </summary>
Public Class NudosConverter
    Inherits TypeConverter


    Private values As ArrayList

    ' Allow the drop-down list.
    Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function

    ' Lets the user type a value outside the list.
    Public Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return False
    End Function

    ' Gets the standard values collection.
    Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Return New StandardValuesCollection(Modelo.Opciones)
    End Function

    Public Overrides Function CanConvertFrom(ByVal context As  _
        ITypeDescriptorContext, ByVal sourceType As Type) As Boolean

        If sourceType Is GetType(String) Then
            Return True
        End If
        Return MyBase.CanConvertFrom(context, sourceType)
    End Function 'CanConvertFrom

    ' Converts a name into its element code.
    Public Overrides Function ConvertFrom(ByVal context As  _
        ITypeDescriptorContext, ByVal culture As  _
        System.Globalization.CultureInfo, ByVal value As Object) As Object

        If value.GetType Is GetType(String) Then

            Try
                ' As in the other converters, an unknown name reaches the base converter,
                ' which throws NotSupportedException so the grid reports an error.
                Return CType(context.Instance.parent.parent.listanudosembalses, AQTDataSet.TAuxEscElemDataTable).Where(Function(o As AQTDataSet.TAuxEscElemRow) o.NomElem = value.ToString()).FirstOrDefault.CodElemento
            Catch ex As Exception
                Return MyBase.ConvertFrom(context, culture, value)
            End Try
        End If
        Return MyBase.ConvertFrom(context, culture, value)
    End Function 'ConvertFrom
    Public Overrides Function CanConvertTo(ByVal context As _
ITypeDescriptorContext, ByVal destinationType As Type) As Boolean

        ' Unlike the other three converters, this accepts every destination type, so a caller that
        ' checks CanConvertTo first always goes on to ConvertTo.
        Return True
    End Function 'CanConvertTo

    ' Converts an element code into its name.
    Public Overrides Function ConvertTo(ByVal context As _
        ITypeDescriptorContext, ByVal culture As _
        System.Globalization.CultureInfo, ByVal value As Object, _
        ByVal destinationType As Type) As Object

        If TypeOf (value) Is Integer Then

            Try
                ' Codes and names use the same TAuxEscElemDataTable columns as for aquifers; only
                ' the list being searched differs.
                Return CType(context.Instance.parent.parent.listanudosembalses, AQTDataSet.TAuxEscElemDataTable).Where(Function(o As AQTDataSet.TAuxEscElemRow) o.CodElemento = value.ToString()).FirstOrDefault.NomElem
            Catch ex As Exception
                ' An unmatched code falls back to the default display of the raw value.
                Return MyBase.ConvertTo(context, culture, value, destinationType)

            End Try
        End If
        Return MyBase.ConvertTo(context, culture, value, destinationType)
    End Function 'ConvertTo

End Class 'NudosConverter


''' <summary>
''' Maps action names to codes using ListaAccionesParaAcuifero, which is cast to a List(Of
''' TAuxAccElemRow) rather than a data table; if the property holds any other type the cast throws,
''' and that failure is handled like a missing row.
''' </summary>
Public Class AccionesElementalesConverter
    Inherits TypeConverter


    Private values As ArrayList


    ''' <summary>
    ''' Validity is left wholly to the base converter, so values are not checked against the action
    ''' list here.
    ''' </summary>
    Public Overrides Function IsValid(context As System.ComponentModel.ITypeDescriptorContext, value As Object) As Boolean
        Return MyBase.IsValid(context, value)
    End Function

    ' Allow the drop-down list.
    Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function

    ' Lets the user type a value outside the list.
    Public Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return False
    End Function

    ' Gets the standard values collection.
    Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Return New StandardValuesCollection(Modelo.Opciones)
    End Function

    Public Overrides Function CanConvertFrom(ByVal context As  _
        ITypeDescriptorContext, ByVal sourceType As Type) As Boolean

        If sourceType Is GetType(String) Then
            Return True
        End If
        Return MyBase.CanConvertFrom(context, sourceType)
    End Function 'CanConvertFrom

    ' Converts a name into its action code.
    Public Overrides Function ConvertFrom(ByVal context As  _
        ITypeDescriptorContext, ByVal culture As  _
        System.Globalization.CultureInfo, ByVal value As Object) As Object

        If value.GetType Is GetType(String) Then

            Try
                ' The first action whose NOMBRE equals the text supplies its CODAcElem; no match,
                ' an unreachable list or a failed cast ends in the Catch.
                Return CType(context.Instance.Parent.Parent.ListaAccionesParaAcuifero, List(Of AQTDataSet.TAuxAccElemRow)).Where(Function(o As AQTDataSet.TAuxAccElemRow) o.NOMBRE = value.ToString()).FirstOrDefault.CODAcElem
            Catch ex As Exception

                Return MyBase.ConvertFrom(context, culture, value)
            End Try
        End If
        Return MyBase.ConvertFrom(context, culture, value)
    End Function 'ConvertFrom
    Public Overrides Function CanConvertTo(ByVal context As _
ITypeDescriptorContext, ByVal destinationType As Type) As Boolean

        If destinationType Is GetType(Integer) Then
            Return True
        End If
        Return False
    End Function 'CanConvertTo

    ' Converts an action code into its name.
    Public Overrides Function ConvertTo(ByVal context As _
        ITypeDescriptorContext, ByVal culture As _
        System.Globalization.CultureInfo, ByVal value As Object, _
        ByVal destinationType As Type) As Object

        If TypeOf (value) Is Integer Then
            Try
                ' Reverse lookup: an Integer code selects the first action whose CODAcElem equals
                ' its string form and returns that action's NOMBRE.
                Return CType(context.Instance.Parent.Parent.ListaAccionesParaAcuifero, List(Of AQTDataSet.TAuxAccElemRow)).Where(Function(o As AQTDataSet.TAuxAccElemRow) o.CODAcElem = value.ToString()).FirstOrDefault.NOMBRE
            Catch ex As Exception

                Return MyBase.ConvertTo(context, culture, value, destinationType)
            End Try
        End If
        Return MyBase.ConvertTo(context, culture, value, destinationType)
    End Function 'ConvertTo

End Class

''' <summary>
''' Resolves control parameters through the TAuxParContDataTable in ListaParametrosControl, pairing
''' Nombre as the name with CodParCont as the code.
''' </summary>
Public Class ParametrosControlConverter
    Inherits TypeConverter


    Private values As ArrayList


    Public Overrides Function IsValid(context As System.ComponentModel.ITypeDescriptorContext, value As Object) As Boolean
        Return MyBase.IsValid(context, value)
    End Function

    ' Allow the drop-down list.
    Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function

    ' Lets the user type a value outside the list.
    Public Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return False
    End Function

    ' Gets the standard values collection.
    Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Return New StandardValuesCollection(Modelo.Opciones)
    End Function

    Public Overrides Function CanConvertFrom(ByVal context As  _
        ITypeDescriptorContext, ByVal sourceType As Type) As Boolean

        If sourceType Is GetType(String) Then
            Return True
        End If
        Return MyBase.CanConvertFrom(context, sourceType)
    End Function 'CanConvertFrom

    ' Converts a name into its parameter code.
    Public Overrides Function ConvertFrom(ByVal context As  _
        ITypeDescriptorContext, ByVal culture As  _
        System.Globalization.CultureInfo, ByVal value As Object) As Object

        If value.GetType Is GetType(String) Then

            Try
                ' As in the other converters, no matching Nombre or an unreachable list ends in
                ' the Catch, and the base converter then rejects the text.
                Return CType(context.Instance.Parent.Parent.ListaParametrosControl, AQTDataSet.TAuxParContDataTable).Where(Function(o As AQTDataSet.TAuxParContRow) o.Nombre = value.ToString()).FirstOrDefault.CodParCont
            Catch ex As Exception

                Return MyBase.ConvertFrom(context, culture, value)
            End Try
        End If
        Return MyBase.ConvertFrom(context, culture, value)
    End Function 'ConvertFrom
    Public Overrides Function CanConvertTo(ByVal context As _
ITypeDescriptorContext, ByVal destinationType As Type) As Boolean

        ' As for aquifers and actions, Integer is the only target type claimed.
        If destinationType Is GetType(Integer) Then
            Return True
        End If
        Return False
    End Function 'CanConvertTo

    ' Converts a parameter code into its name.
    Public Overrides Function ConvertTo(ByVal context As _
        ITypeDescriptorContext, ByVal culture As _
        System.Globalization.CultureInfo, ByVal value As Object, _
        ByVal destinationType As Type) As Object

        If TypeOf (value) Is Integer Then
            Try
                ' Example: a code of 3 returns the Nombre of the first row whose CodParCont
                ' compares equal to "3".
                Return CType(context.Instance.Parent.Parent.ListaParametrosControl, AQTDataSet.TAuxParContDataTable).Where(Function(o As AQTDataSet.TAuxParContRow) o.CodParCont = value.ToString()).FirstOrDefault.Nombre
            Catch ex As Exception
                Return MyBase.ConvertTo(context, culture, value, destinationType)
            End Try
        End If
        ' Values that are not Integer codes, such as text already holding a name, get the base
        ' conversion.
        Return MyBase.ConvertTo(context, culture, value, destinationType)
    End Function 'ConvertTo

End Class

' Meses stores twelve monthly Single values and can hand them out as a list of MensualMedio items
' whose edits flow back into it. ToMensualMedio builds that list in October-to-September order and
' subscribes mm_ValueChanged to each item. That handler routes a changed value to the property of
' the matching calendar month. The link runs only from list to properties: assigning a property
' afterwards leaves the list items unchanged.
Imports System.ComponentModel
Imports AquaTool.Interfaces

<TypeConverter(GetType(MesesConverter))> _
Public Class Meses

    ''' <summary>
    ''' The numeric prefixes start at October, so sorting by display name shows October through
    ''' September, the same order ToString and ToMensualMedio use.
    ''' </summary>
    <DisplayName("04 Enero"), NotifyParentProperty(True)> _
    Public Property Enero As Single
    <DisplayName("05 Febrero"), NotifyParentProperty(True)> _
    Public Property Febrero As Single
    <DisplayName("06 Marzo"), NotifyParentProperty(True)> _
    Public Property Marzo As Single
    <DisplayName("07 Abril"), NotifyParentProperty(True)> _
    Public Property Abril As Single
    <DisplayName("08 Mayo"), NotifyParentProperty(True)> _
    Public Property Mayo As Single
    <DisplayName("09 Junio"), NotifyParentProperty(True)> _
    Public Property Junio As Single
    <DisplayName("10 Julio"), NotifyParentProperty(True)> _
    Public Property Julio As Single
    <DisplayName("11 Agosto"), NotifyParentProperty(True)> _
    Public Property Agosto As Single
    <DisplayName("12 Septiembre"), NotifyParentProperty(True)> _
    Public Property Septiembre As Single
    <DisplayName("01 Octubre"), NotifyParentProperty(True)> _
    Public Property Octubre As Single
    <DisplayName("02 Noviembre"), NotifyParentProperty(True)> _
    Public Property Noviembre As Single
    <DisplayName("03 Diciembre"), NotifyParentProperty(True)> _
    Public Property Diciembre As Single

    Public Overrides Function ToString() As String
        Return String.Format("{0}; {1}; {2}; {3}; {4}; {5}; {6}; {7}; {8}; {9}; {10}; {11}", Octubre, Noviembre, Diciembre, Enero, Febrero, Marzo, Abril, Mayo, Junio, Julio, Agosto, Septiembre)
    End Function

    ''' <summary>
    ''' Every call to ToMensualMedio reuses this one list, so a list returned earlier is the same
    ''' object and gets emptied and refilled.
    ''' </summary>
    Private Lista As New List(Of MensualMedio)
    Public Function ToMensualMedio() As List(Of MensualMedio)

        ' Handlers are detached before clearing, so the old items no longer write into this
        ' object.
        If Lista.Count > 0 Then
            For Each mm As MensualMedio In Lista
                RemoveHandler mm.ValueChanged, AddressOf mm_ValueChanged
            Next
            Lista.Clear()
        End If

        ' NumMes holds the calendar month (10 for Octubre, 1 for Enero), which mm_ValueChanged
        ' switches on. Each item starts with a copy of its property's value.
        Lista.Add(New MensualMedio(10, My.Resources.lbOctubre, Octubre))
        Lista.Add(New MensualMedio(11, My.Resources.lbNoviembre, Noviembre))
        Lista.Add(New MensualMedio(12, My.Resources.lbDiciembre, Diciembre))
        Lista.Add(New MensualMedio(1, My.Resources.lbEnero, Enero))
        Lista.Add(New MensualMedio(2, My.Resources.lbFebrero, Febrero))
        Lista.Add(New MensualMedio(3, My.Resources.lbMarzo, Marzo))
        Lista.Add(New MensualMedio(4, My.Resources.lbAbril, Abril))
        Lista.Add(New MensualMedio(5, My.Resources.lbMayo, Mayo))
        Lista.Add(New MensualMedio(6, My.Resources.lbJunio, Junio))
        Lista.Add(New MensualMedio(7, My.Resources.lbJulio, Julio))
        Lista.Add(New MensualMedio(8, My.Resources.lbAgosto, Agosto))
        Lista.Add(New MensualMedio(9, My.Resources.lbSeptiembre, Septiembre))
        For Each mm As MensualMedio In Lista
            AddHandler mm.ValueChanged, AddressOf mm_ValueChanged
        Next
        Return Lista
    End Function

    ''' <summary>Actualiza valores cuando el elemento Mensual Medio cambia</summary>
    ''' <param name="sender">Es la referencia al objeto MensualMedio que lanza el evento Value changed</param>
    ''' <param name="NewValue">El nuevo valor</param>
    ''' <remarks>Los objetos Meses y MensualMedio se sincronizan cada vez que alguno de ellos cambia</remarks>
    Public Sub mm_ValueChanged(ByVal sender As MensualMedio, ByVal NewValue As Single)
        ' For example, an item with NumMes 1 set to 5 makes Enero 5; a NumMes outside 1 to 12
        ' changes nothing.
        Select Case sender.NumMes
            Case 1 : Enero = NewValue
            Case 2 : Febrero = NewValue
            Case 3 : Marzo = NewValue
            Case 4 : Abril = NewValue
            Case 5 : Mayo = NewValue
            Case 6 : Junio = NewValue
            Case 7 : Julio = NewValue
            Case 8 : Agosto = NewValue
            Case 9 : Septiembre = NewValue
            Case 10 : Octubre = NewValue
            Case 11 : Noviembre = NewValue
            Case 12 : Diciembre = NewValue
        End Select
    End Sub

End Class

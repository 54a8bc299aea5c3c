' Validates scheme elements in two stages. ValidaEsquema picks the elements with type codes 20 and
' 25, loads any that are still unloaded, and validates each one through ValidaElemento. Every
' non-empty message goes into a combined report, headed by the element's name and code.
' ProgresoValidacion follows both stages, and CodError carries a result code across calls.
Imports AquaTool.Elementos
Imports AquaTool.Interfaces

Public Class ValidacionSimrisk
    Private _codError As TipoResultadoRevision

    Public Property CodError As TipoResultadoRevision
        Get
            Return _codError
        End Get
        Set(value As TipoResultadoRevision)
            ' The stored code never drops to a lower enum value, except when ErrorInterno is
            ' assigned, which always replaces it. A later SinErrores therefore does not clear an
            ' earlier higher code.
            If value >= _codError Or value = TipoResultadoRevision.ErrorInterno Then
                _codError = value
            End If
        End Set
    End Property

    Public Event ProgresoValidacion(ByVal mensaje As String, ByVal valor As Integer, ByVal max As Integer)

    Public Function ValidaElemento(elemento As IElemento) As String
        If elemento.EstaCargado = False Then
            CodError = TipoResultadoRevision.ErrorInterno
            Return My.Resources.err_ElemNoCargado
        End If
        CodError = TipoResultadoRevision.SinErrores
        ' Elijo el validador para el tipo de elemento:
        Select Case elemento.CodTipoElemento
            Case 10 ' Embalse
                Return ValidaEmbalse(elemento)
            Case Else
                Return String.Empty
        End Select
    End Function

    Public Function ValidaEsquema(elementos As Diccionario(Of Integer, IElemento)) As String
        Dim resultado As String = String.Empty
        Dim cepsYpuntos = (From o As IElemento In elementos.Values
                           Where o.CodTipoElemento = 25 Or
                           o.CodTipoElemento = 20).ToList
        Dim numElem As Integer = cepsYpuntos.Count
        Dim cont As Integer = 0
        RaiseEvent ProgresoValidacion(My.Resources.pr_Cargando, cont, numElem)
        ' Primero los cargo
        For Each elem As IElemento In cepsYpuntos
            ' Loading every selected element here means that none of them hits the not-loaded
            ' branch of ValidaElemento later.
            If Not elem.EstaCargado Then
                elem.CargaDatos()
                elem.EstaCargado = True
            End If
            cont += 1
            RaiseEvent ProgresoValidacion(My.Resources.pr_Cargando, cont, numElem)
        Next
        cont = 0
        RaiseEvent ProgresoValidacion(My.Resources.pr_Validando, cont, numElem)
        ' Y ahora hago las validaciones
        For Each elem As IElemento In cepsYpuntos
            Dim txtRes = ValidaElemento(elem)
            If Not txtRes.Equals(String.Empty) Then
                resultado &= elem.Nombre & " [" & elem.CodElemento & "]:" & vbCrLf & txtRes & vbCrLf
            End If
            cont += 1
            RaiseEvent ProgresoValidacion(My.Resources.pr_Validando, cont, numElem)
        Next
        ' The final event, with -1 and max 0, marks the end of loading and validation.
        RaiseEvent ProgresoValidacion(String.Empty, -1, 0)
        ' The trim removes the CR LF that closes the last entry. One entry "E [3]:" CR LF "x" CR
        ' LF is returned as "E [3]:" CR LF "x".
        Return resultado.TrimEnd(vbCrLf.ToCharArray())
    End Function

    Private Function ValidaEmbalse(elemento As IElemento) As String
        Return String.Empty
    End Function

End Class

' Checks the elements of a scheme in two passes. ValidaEsquema first loads the elements with type
' codes 20 or 25 that are not loaded yet, then runs ValidaElemento on each one. Each non-empty
' result is added to a single text report. ProgresoValidacion reports both passes, and CodError
' holds a code that persists between calls.
Imports AquaTool.Elementos
Imports AquaTool.Interfaces

Public Class ValidacionOptiges
    Private _codError As TipoResultadoRevision

    Public Property CodError As TipoResultadoRevision
        Get
            Return _codError
        End Get
        Set(value As TipoResultadoRevision)
            ' The code is replaced only by an equal or higher enum value, or by ErrorInterno at
            ' any time. A lower value, such as the SinErrores set in ValidaElemento, leaves a
            ' higher stored code unchanged.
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
            ' Elements that are already loaded are not reloaded. Afterwards every element is
            ' marked as loaded, so the validation loop never returns the not-loaded message.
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
        ' Sending -1 with max 0 signals that loading and validation are finished.
        RaiseEvent ProgresoValidacion(String.Empty, -1, 0)
        ' The trim strips the trailing CR LF of the last entry. For example, "E [3]:" CR LF "x" CR
        ' LF becomes "E [3]:" CR LF "x".
        Return resultado.TrimEnd(vbCrLf.ToCharArray())
    End Function

    Private Function ValidaEmbalse(elemento As IElemento) As String
        Return String.Empty
    End Function

End Class

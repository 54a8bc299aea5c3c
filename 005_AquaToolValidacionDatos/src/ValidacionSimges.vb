' Runs a two-phase validation over the elements of a scheme. ValidaEsquema filters the elements
' with type codes 20 or 25, loads those not yet loaded, and then validates each through
' ValidaElemento. The non-empty messages are concatenated into one string. Progress goes out
' through ProgresoValidacion, and CodError retains a result code from one call to the next.
Imports AquaTool.Elementos
Imports AquaTool.Interfaces

Public Class ValidacionSimges
    Private _codError As TipoResultadoRevision

    Public Property CodError As TipoResultadoRevision
        Get
            Return _codError
        End Get
        Set(value As TipoResultadoRevision)
            ' Assignments only raise the stored value in the enum's numeric order, with
            ' ErrorInterno accepted unconditionally. As a result, setting SinErrores has no effect
            ' after a higher code has been stored.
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
            ' This load pass has to run before validation, because ValidaElemento rejects elements
            ' whose EstaCargado flag is false.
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
        ' Reporting -1 with max 0 tells listeners that both phases have ended.
        RaiseEvent ProgresoValidacion(String.Empty, -1, 0)
        ' Entries are separated by CR LF, and trimming removes the trailing one. With one message
        ' "x" for element "E" coded 3, the result is "E [3]:" CR LF "x".
        Return resultado.TrimEnd(vbCrLf.ToCharArray())
    End Function

    Private Function ValidaEmbalse(elemento As IElemento) As String
        Return String.Empty
    End Function

End Class

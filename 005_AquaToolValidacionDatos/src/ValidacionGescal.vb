' Validates scheme elements in two passes. ValidaEsquema takes the elements with type codes 20 and
' 25, loads any that are not loaded yet, then passes each one to ValidaElemento and joins the
' non-empty messages into one report. ProgresoValidacion is raised throughout both passes, and
' CodError keeps a result code across calls.
Imports AquaTool.Elementos
Imports AquaTool.Interfaces

Public Class ValidacionGescal
    Private _codError As TipoResultadoRevision

    Public Property CodError As TipoResultadoRevision
        Get
            Return _codError
        End Get
        Set(value As TipoResultadoRevision)
            ' The stored code only moves to a value equal to or above the current one in the
            ' enum's numeric order, except ErrorInterno, which is always accepted. So the
            ' SinErrores assignment in ValidaElemento is ignored once a higher code is stored.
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
            ' Loading here first lets every element pass the EstaCargado check in ValidaElemento
            ' during the second loop.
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
        ' A value of -1 with max 0 marks the end of both phases.
        RaiseEvent ProgresoValidacion(String.Empty, -1, 0)
        ' Each entry ends in CR LF, and this trim drops the last one. Element "E" with code 3 and
        ' message "x" gives "E [3]:" CR LF "x".
        Return resultado.TrimEnd(vbCrLf.ToCharArray())
    End Function

    Private Function ValidaEmbalse(elemento As IElemento) As String
        Return String.Empty
    End Function

End Class

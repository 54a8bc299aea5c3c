' Validates the input data of the EvalHid model, both as a whole scheme and element by element,
' and returns readable multi-line messages with a severity level kept in CodError. ValidaEsquema
' loads every subcatchment (type 25) and intermediate-inflow (type 20) element. It then checks
' that the scheme has a subcatchment and that the shared input column lists exist. Only after that
' does it call ValidaElemento on each element, which sends subcatchments to ValidaSubCuenca. Every
' message passes through AsignaTipoError, which also updates CodError, so after a run the level
' reflects the most severe check reported. ProgresoValidacion reports progress while the elements
' are loaded and validated.
Imports AquaTool.Elementos
Imports AquaTool.Dominio.Respuesta

Public Class ValidacionEvalHid
    ''' <summary>
    ''' Backing field for CodError; it starts at SinErrores (0), the default value of the enum.
    ''' </summary>
    Private _codError As TipoResultadoRevision
    ''' <summary>
    ''' Raised with the current step text, the number of elements done and the total; both paths of
    ''' ValidaEsquema finish by raising it with an empty text, -1 and 0.
    ''' </summary>
    Public Event ProgresoValidacion(ByVal mensaje As String, _
                                   ByVal valor As Integer, _
                                   ByVal max As Integer)

    ''' <summary>
    ''' Severity of the latest validation, which the caller reads after ValidaElemento or
    ''' ValidaEsquema returns.
    ''' </summary>
    Public Property CodError As TipoResultadoRevision
        Get
            Return _codError
        End Get
        Set(ByVal value As TipoResultadoRevision)
            ' Keeps the most severe level: a lower value is ignored, while ErrorInterno (-1) is
            ' always stored; because -1 is below every other level, any later assignment then
            ' replaces it. Example: with Avisos (1) stored, FaltaDatos (2) is kept and SinErrores
            ' (0) is ignored.
            If value >= _codError Or value = TipoResultadoRevision.ErrorInterno Then
                _codError = value
            End If
        End Set
    End Property

    Public Function ValidaElemento(ByVal elemento As AquaTool.Interfaces.IElemento) _
                                            As String
        ''Comprueba si el elemento está cargado. Si no lo está lo devuelve un aviso
        If Not (elemento.EstaCargado) Then
            ' An unloaded element is reported as an internal error and no check runs;
            ' ValidaEsquema loads its elements first, so it does not take this path.
            Return AsignaTipoError(TipoResultadoRevision.ErrorInterno, My.Resources.err_ElemNoCargado)
        End If
        If CodError <> TipoResultadoRevision.ErrorInterno Then CodError = TipoResultadoRevision.SinErrores
        ' Code 25 is teSubcuenca; every other type, including the type 20 inflows that
        ' ValidaEsquema also passes in, yields an empty message.
        Select Case elemento.CodTipoElemento
            Case 25
                Return ValidaSubCuenca(elemento)
            Case Else
                ''Si el elemento no es ninguno de los anteriores, devuelve una cadena vacía
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Loads, checks and validates the whole scheme and returns one combined message with its
    ''' trailing line breaks removed; an empty result means no check reported anything.
    ''' </summary>
    Public Function ValidaEsquema(ByVal elementos As Interfaces.Diccionario(Of Integer, Interfaces.IElemento)) As String
        Dim mensaje As String = String.Empty
        Dim xItems As ICollection(Of Interfaces.IElemento) = elementos.Values
        ' Codes 25 and 20 are teSubcuenca and teAportacionesIntermedias; xCount is the total that
        ' both progress loops report against.
        Dim itemsSubCuencas As List(Of Interfaces.IElemento) = (From o As Interfaces.IElemento In xItems
                                      Where o.CodTipoElemento = 25 _
                                            Or o.CodTipoElemento = 20).ToList()
        Dim xCount As Integer = itemsSubCuencas.Count
        Dim xIndex As Integer = 0
        RaiseEvent ProgresoValidacion(My.Resources.pr_Cargando, xIndex, xCount)

        For Each xElemento As Interfaces.IElemento In itemsSubCuencas
            ' Each element is loaded before any check and flagged as loaded, so ValidaElemento
            ' does not reject it later as unloaded.
            If Not xElemento.EstaCargado Then
                xElemento.CargaDatos()
                xElemento.EstaCargado = True
            End If
            xIndex += 1
            RaiseEvent ProgresoValidacion(My.Resources.pr_Cargando, xIndex, xCount)
        Next

        ''Valida que haya subcuencas. En tal caso, quizás sea mejor calcular pérdidas/conducción agregada
        Dim elemento As Interfaces.IElemento = (From o As Interfaces.IElemento In itemsSubCuencas
                  Where o.CodTipoElemento = 25).FirstOrDefault()
        ' Without any subcatchment the scheme is fatal, and none of the input column checks run.
        If elemento Is Nothing Then
            mensaje = AsignaTipoError(TipoResultadoRevision.ErroresFatales, My.Resources.eval_NoSubcuencas)
        Else
            ' The precipitation, ETP and temperature column lists are read only from the first
            ' subcatchment's Parent. These checks form one ElseIf chain, so only the first missing
            ' input is reported.
            Dim primeraSubCuenca As SubCuenca = elemento
            ''Verifica que existan columnas de entrada de precipitación
            If Not primeraSubCuenca.Parent.ListaColumnasEvalHidPrecipitacion.Any Then
                mensaje = AsignaTipoError(TipoResultadoRevision.FaltaDatos, String.Format(My.Resources.eval_NoDatosInputs, My.Resources.eval_Precip))
            ''Verifica que existan columnas de entrada de ETP
            ElseIf Not primeraSubCuenca.Parent.ListaColumnasEvalHidETP.Any Then
                mensaje = AsignaTipoError(TipoResultadoRevision.FaltaDatos, String.Format(My.Resources.eval_NoDatosInputs, My.Resources.eval_ETP))
            ''Sin columnas de temperatura, verifica que ninguna subcuenca las necesite por su modelo de nieve
            ElseIf Not primeraSubCuenca.Parent.ListaColumnasEvalHidTemperatura.Any Then
                ' Temperature columns are needed only when some subcatchment has TipoModeloNieve
                ' above 20; if none does, a missing temperature list is accepted.
                If (From o As Interfaces.IElemento In itemsSubCuencas
                                  Where o.CodTipoElemento = 25 AndAlso (TryCast(o, SubCuenca)).SimGes.TipoModeloNieve > 20).Any Then
                    mensaje = AsignaTipoError(TipoResultadoRevision.FaltaDatos, String.Format(My.Resources.eval_NoDatosInputs, My.Resources.eval_Temper))
                End If
            End If
        End If
        ' Any scheme-level problem ends the method before the per-element pass, so element
        ' messages are never mixed with it.
        If Not mensaje.Equals(String.Empty) Then
            RaiseEvent ProgresoValidacion(String.Empty, -1, 0)
            Return mensaje.TrimEnd(vbCrLf.ToCharArray)
        End If
        xIndex = 0
        RaiseEvent ProgresoValidacion(My.Resources.pr_Validando, xIndex, xCount)
        For Each xSubCuenca As Interfaces.IElemento In itemsSubCuencas
            Dim xMsg = ValidaElemento(xSubCuenca)
            If Not xMsg.Equals(String.Empty) Then
                ' Each non-empty element message gets a header with its name and code, and its
                ' lines are indented by a tab. Example: 'Basin [7]:', then a tab and 'Falta dato:
                ' ...', then a blank line before the next element.
                mensaje &= xSubCuenca.Nombre & " [" & xSubCuenca.CodElemento & "]:" & vbCrLf & vbTab & xMsg.Replace(vbCrLf, vbCrLf & vbTab) & vbCrLf & vbCrLf
            End If
            xIndex += 1
            RaiseEvent ProgresoValidacion(My.Resources.pr_Validando, xIndex, xCount)
        Next
        RaiseEvent ProgresoValidacion(String.Empty, -1, 0)
        ' TrimEnd removes only the trailing CR and LF characters left after the last element
        ' block.
        Return mensaje.TrimEnd(vbCrLf.ToCharArray)

    End Function


    ''' <summary>
    ''' Checks one subcatchment and returns its messages one per line; every problem found is
    ''' appended, so several can be reported together.
    ''' </summary>
    Private Function ValidaSubCuenca(ByVal elemento As Interfaces.IElemento) As String
        Dim mensaje As String = String.Empty
        Dim xSubCuenca As SubCuenca = elemento
        ''Avisa si la superficie vale cero
        If Math.Abs(xSubCuenca.SimGes.Superficie - 0) < 0.0000001 Then _
        mensaje &= AsignaTipoError(TipoResultadoRevision.Avisos, My.Resources.eval_SuperficieNula)
        ''Verifica que las series de entradas de aportaciones estén completas
        If xSubCuenca.Parent.ListaColumnasEvalHidPrecipitacion.Any Then
            ' Each input type needs an EvalHid file row on the subcatchment. No row at all is an
            ' internal error, Columna 0 means no column was chosen, and a column above the list
            ' count is out of range. Example: with 3 precipitation columns, Columna 4 fails and
            ' Columna 3 passes.
            Dim aportacion As AQTData.AQTDataSet.AportacionArchivoRow = (From o As AQTData.AQTDataSet.AportacionArchivoRow In xSubCuenca.ArchivosEvalHid
                                     Where o.TipoDato = TipoDatoEstadistica.evalhid_Precip).FirstOrDefault()
            If aportacion IsNot Nothing Then
                If aportacion.Columna = 0 Then
                    mensaje &= AsignaTipoError(TipoResultadoRevision.FaltaDatos, String.Format(My.Resources.eval_NoColumnaInput, My.Resources.eval_Precip))
                ElseIf aportacion.Columna > xSubCuenca.Parent.ListaColumnasEvalHidPrecipitacion.Count Then
                    mensaje &= AsignaTipoError(TipoResultadoRevision.FaltaDatos, String.Format(My.Resources.eval_ColumnaIncorrecta, My.Resources.eval_Precip))
                End If
            Else
                mensaje &= AsignaTipoError(TipoResultadoRevision.ErrorInterno, String.Format(My.Resources.eval_NoDatos, My.Resources.eval_Precip))
            End If
        End If
        ''Verifica que las series de entradas de ETP estén completas
        If xSubCuenca.Parent.ListaColumnasEvalHidETP.Any Then
            Dim aportacion As AQTData.AQTDataSet.AportacionArchivoRow = (From o As AQTData.AQTDataSet.AportacionArchivoRow In xSubCuenca.ArchivosEvalHid
                                     Where o.TipoDato = TipoDatoEstadistica.evalhid_ETP).FirstOrDefault()
            If aportacion IsNot Nothing Then
                If aportacion.Columna = 0 Then
                    mensaje &= AsignaTipoError(TipoResultadoRevision.FaltaDatos, String.Format(My.Resources.eval_NoColumnaInput, My.Resources.eval_ETP))
                ElseIf aportacion.Columna > xSubCuenca.Parent.ListaColumnasEvalHidETP.Count Then
                    mensaje &= AsignaTipoError(TipoResultadoRevision.FaltaDatos, String.Format(My.Resources.eval_ColumnaIncorrecta, My.Resources.eval_ETP))
                End If
            Else
                mensaje &= AsignaTipoError(TipoResultadoRevision.ErrorInterno, String.Format(My.Resources.eval_NoDatos, My.Resources.eval_ETP))
            End If
        End If
        ''Verifica que (si existen se simulan los modelos de NIEVE) las series de entradas de temperaturas estén completas
        If xSubCuenca.SimGes.TipoModeloNieve >= 1 AndAlso xSubCuenca.Parent.ListaColumnasEvalHidTemperatura.Any Then
            ' The temperature row is checked only when TipoModeloNieve is 1 or more and
            ' temperature columns exist; otherwise this block is skipped.
            Dim aportacion As AQTData.AQTDataSet.AportacionArchivoRow = (From o As AQTData.AQTDataSet.AportacionArchivoRow In xSubCuenca.ArchivosEvalHid
                                Where o.TipoDato = TipoDatoEstadistica.evalhid_Temperatura).FirstOrDefault()
            If aportacion IsNot Nothing Then
                If aportacion.Columna = 0 Then
                    mensaje &= AsignaTipoError(TipoResultadoRevision.FaltaDatos, String.Format(My.Resources.eval_NoColumnaInput, My.Resources.eval_Temper))
                ElseIf aportacion.Columna > xSubCuenca.Parent.ListaColumnasEvalHidTemperatura.Count Then
                    mensaje &= AsignaTipoError(TipoResultadoRevision.FaltaDatos, String.Format(My.Resources.eval_ColumnaIncorrecta, My.Resources.eval_Temper))
                End If
            Else
                mensaje &= AsignaTipoError(TipoResultadoRevision.ErrorInterno, String.Format(My.Resources.eval_NoDatos, My.Resources.eval_Temper))
            End If
        End If
        ''Verifica que se haya definido el tipo de modelo de la subcuenca
        If xSubCuenca.SimGes.TipoModeloCca < 1 Then
            mensaje &= AsignaTipoError(TipoResultadoRevision.FaltaDatos, My.Resources.eval_ModeloCca)
        End If


        ''Verifica que los elementos con acuifero destino reciben aportaciones de acuífero
        If xSubCuenca.SimGes.AcuDest > 0 AndAlso (xSubCuenca.SimGes.AcuDestAE = -1) Then
            ' AcuDest above 0 with AcuDestAE equal to -1, and AcuDestAE above 0, each add a
            ' missing-data message of their own.
            mensaje &= AsignaTipoError(TipoResultadoRevision.FaltaDatos, String.Format(My.Resources.eval_AportacionRecargaAcuifero, _
                                               My.Resources.eval_Temper))
        End If
        If xSubCuenca.SimGes.AcuDestAE > 0 Then
            mensaje &= AsignaTipoError(TipoResultadoRevision.FaltaDatos, String.Format( _
                     My.Resources.eval_AccionElemRecargaAcuif, _
                     My.Resources.eval_Temper))
        End If
        ''Devuelve como resultado el mensaje generado, eliminando los retornos de carro extra
        Return mensaje.TrimEnd(vbCrLf.ToCharArray)
    End Function

    ''' <summary>
    ''' Records codErr in CodError through its setter, so the level follows the setter's rule, and
    ''' returns the message prefixed with the label for that level and ending in CR LF.
    ''' </summary>
    Private Function AsignaTipoError(ByVal codErr As TipoResultadoRevision, _
                                     ByVal mensaje As String) As String
        CodError = codErr
        Dim xMsg As String = String.Empty
        ' SinErrores has no label, so it would produce ': ' followed by the message.
        Select Case codErr
            Case TipoResultadoRevision.Avisos
                xMsg = "Aviso"
            Case TipoResultadoRevision.ErrorInterno
                xMsg = "Error Interno"
            Case TipoResultadoRevision.ErroresFatales
                xMsg = "Error Fatal"
            Case TipoResultadoRevision.FaltaDatos
                xMsg = "Falta dato"
        End Select
        ' Example: Avisos with 'x' returns 'Aviso: x' plus CR LF; callers trim the final line
        ' break.
        xMsg &= ": " & mensaje & vbCrLf
        Return xMsg
    End Function

End Class

' Validates a model either element by element or as a whole scheme, using per-model validators
' chosen from the flags of the current scenario. The constructor decides which validators exist
' and forwards their ProgresoValidacion events through LanzarProgreso. If construction fails, the
' stored error makes every later call return ErrorInterno. Elemento runs the OPTIGES or EvalHid
' validator, or SIMGES plus the optional GESCAL and SIMRISK ones, merging their messages and
' keeping the highest code. Esquema runs the validator for the requested model and writes its
' message to a file in the scenario folder.
Imports AquaTool.Elementos
Imports AquaTool.Dominio

Public Class Validador


    ''' <summary>
    ''' Relays progress from whichever validator is running, with the same message, value and
    ''' maximum.
    ''' </summary>
    Public Event ProgresoValidacion(ByVal mensaje As String, _
                                    ByVal valor As Integer, _
                                    ByVal max As Integer)

    Private _validadorSimges As ValidacionSimges
    Private _validadorGescal As ValidacionGescal
    Private _validadorSimrisk As ValidacionSimrisk
    Private _validadorOptiges As ValidacionOptiges
    Private _validadorEvalHid As ValidacionEvalHid
    ''' <summary>
    ''' Model flags read once in the constructor from the current scenario; they decide which
    ''' validators are created.
    ''' </summary>
    Private ReadOnly _simulaGescal As Boolean
    Private ReadOnly _simulaSimrisk As Boolean
    Private ReadOnly _simulaOptiges As Boolean
    Private ReadOnly _simulaEvalHid As Boolean
    ''' <summary>
    ''' Non-empty when construction failed; Elemento and Esquema then return ErrorInterno with this
    ''' text.
    ''' </summary>
    Private ReadOnly _miError As String

    Public Property Elementos As Interfaces.Diccionario(Of Integer, Interfaces.IElemento)

    Public Property AqtData As AQTData.Data

    Public Sub New(ByVal aData As AQTData.Data,
                   ByVal elementosDelModelo As Interfaces.Diccionario(Of Integer, Interfaces.IElemento))
        Elementos = elementosDelModelo
        AqtData = aData
        _miError = String.Empty
        Try
            With aData.DameEscenarioActual()
                _simulaEvalHid = .SimulaEvalHid
                _simulaOptiges = .SimulaOptiges
                ' SIMGES runs only when neither EvalHid nor OPTIGES is simulated, and only then
                ' are the GESCAL and SIMRISK flags read; otherwise both are forced to False.
                If Not _simulaEvalHid And Not _simulaOptiges Then
                    _validadorSimges = New ValidacionSimges()
                    AddHandler _validadorSimges.ProgresoValidacion, AddressOf LanzarProgreso
                    _simulaGescal = .SimulaGescal
                    _simulaSimrisk = .SimulaSimRisk
                Else
                    _simulaGescal = False
                    _simulaSimrisk = False

                End If
                If _simulaEvalHid Then
                    _validadorEvalHid = New ValidacionEvalHid
                    AddHandler _validadorEvalHid.ProgresoValidacion, AddressOf LanzarProgreso
                End If
                If _simulaOptiges Then
                    _validadorOptiges = New ValidacionOptiges
                    AddHandler _validadorOptiges.ProgresoValidacion, AddressOf LanzarProgreso
                End If

                If _simulaGescal Then
                    _validadorGescal = New ValidacionGescal()
                    AddHandler _validadorGescal.ProgresoValidacion, AddressOf LanzarProgreso
                End If

                If _simulaSimrisk Then
                    _validadorSimrisk = New ValidacionSimrisk()
                    AddHandler _validadorSimrisk.ProgresoValidacion, AddressOf LanzarProgreso
                End If
            End With
        Catch
            ' Any exception while reading the scenario or creating validators is kept as this
            ' message instead of being raised.
            _miError = My.Resources.err_Iniciando
        End Try
    End Sub

    ''' <summary>
    ''' Validates the element with code gfCodSig, returning its message in aMsg and its severity as
    ''' the result.
    ''' </summary>
    Public Function Elemento(ByVal gfCodSig As Integer, ByRef aMsg As String) As TipoResultadoRevision
        Dim codError As TipoResultadoRevision
        If Len(_miError) > 0 Then
            aMsg = _miError
            Return TipoResultadoRevision.ErrorInterno
        End If

        Dim mensaje As String
        Dim errGescal As TipoResultadoRevision
        Dim mensajeGescal As String

        Dim wElemento = Elementos(gfCodSig)
        ' A code that yields no element is fatal for this call.
        If wElemento Is Nothing Then
            aMsg = My.Resources.e1
            Return TipoResultadoRevision.ErroresFatales
        End If
        ' OPTIGES is checked before EvalHid, so if both flags were set only OPTIGES would run.
        If _simulaOptiges Then
            mensaje = _validadorOptiges.ValidaElemento(wElemento)
            codError = _validadorOptiges.CodError
        ElseIf _simulaEvalHid Then
            mensaje = _validadorEvalHid.ValidaElemento(wElemento)
            codError = _validadorEvalHid.CodError
        Else
            mensaje = _validadorSimges.ValidaElemento(wElemento)
            codError = _validadorSimges.CodError
            If _simulaGescal Then
                mensajeGescal = _validadorGescal.ValidaElemento(wElemento)
                If Not mensajeGescal.Equals(String.Empty) Then
                    ' GESCAL messages are appended after the SIMGES text, under their own heading
                    ' and dashed line.
                    mensaje &= vbCrLf & My.Resources.val_Datos_GESCAL & vbCrLf & "--------------" & vbCrLf & mensajeGescal
                End If
                errGescal = _validadorGescal.CodError
                ' The result is the larger of the two codes; because ErrorInterno is -1, any other
                ' level from GESCAL replaces it.
                If errGescal > codError Then
                    codError = errGescal
                End If
            End If
            If _simulaSimrisk Then
                mensajeGescal = _validadorSimrisk.ValidaElemento(wElemento)
                If Not mensajeGescal.Equals(String.Empty) Then
                    mensaje &= vbCrLf & My.Resources.val_Datos_SIMRISK & vbCrLf & "--------------" & vbCrLf & mensajeGescal
                End If
                errGescal = _validadorSimrisk.CodError
                If errGescal > codError Then
                    codError = errGescal
                End If
            End If
        End If

        aMsg = mensaje

        Return codError

    End Function

    ''' <summary>
    ''' Validates the whole scheme for aModelo, which defaults to SIMGES.
    ''' </summary>
    Public Function Esquema(ByRef aMsg As String, Optional ByVal aModelo As eModelos = eModelos.SimGes) As TipoResultadoRevision
        Dim codError As TipoResultadoRevision

        If Len(_miError) > 0 Then
            aMsg = _miError
            Return TipoResultadoRevision.ErrorInterno
        End If

        ' Fewer than two elements is fatal, and no validator is called.
        If Elementos.Count < 2 Then
            aMsg = My.Resources.e0
            codError = TipoResultadoRevision.ErroresFatales

        Else
            ' Only the validator for aModelo runs; the scenario flags are not consulted here.
            Select Case aModelo
                Case eModelos.SimGes
                    aMsg = _validadorSimges.ValidaEsquema(Elementos)
                    codError = _validadorSimges.CodError

                Case eModelos.Gescal
                    aMsg = _validadorGescal.ValidaEsquema(Elementos)
                    codError = _validadorGescal.CodError
                Case eModelos.SIMRISK
                    aMsg = _validadorSimrisk.ValidaEsquema(Elementos)
                    codError = _validadorSimrisk.CodError
                Case eModelos.OPTIGES
                    aMsg = _validadorOptiges.ValidaEsquema(Elementos)
                    codError = _validadorOptiges.CodError
                Case eModelos.EvalHid
                    aMsg = _validadorEvalHid.ValidaEsquema(Elementos)
                    codError = _validadorEvalHid.CodError
            End Select
        End If
        ' aqt1.err goes in the scenario path combined with the directory of the database file. It
        ' is written on every path after the construction check, including the too-few-elements
        ' case.
        Dim nomFichaJ As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(AqtData.praBaseDatos), _
                                                 AqtData.praPathEscenario, "aqt1.err")
        ' Passing False overwrites any earlier file, so it holds only the latest scheme message.
        Using sw As New System.IO.StreamWriter(nomFichaJ, False)
            sw.Write(aMsg)
            sw.Close()
        End Using

        Return codError

    End Function

    ''' <summary>
    ''' Handler attached to the ProgresoValidacion event of every validator the constructor creates.
    ''' </summary>
    Public Sub LanzarProgreso(ByVal mensaje As String, _
                              ByVal valor As Integer, _
                              ByVal max As Integer)
        RaiseEvent ProgresoValidacion(mensaje, valor, max)
    End Sub

End Class

' Creates the data and model entries for elements drawn in the topology viewers and runs the edit
' dialogs for two element kinds. A viewer raises NuevoElemento, and ch_NuevoElemento dispatches on
' the type code to a New* routine. That routine inserts the scale/topology row and the type's data
' rows through AqtData, loads the element into Modelo, then opens the matching editor. If the
' editor returns False, it removes the element from chVisor, the data store and Modelo. The
' editors load a shared dialog instance with the model element and the mode flags, and on OK push
' the possibly changed name into the scale row and chVisor through
' UpdateEscElem_y_Topologia_ByModel.
Imports VisorTopologia
Imports System.Xml.Serialization
Imports AquaTool.Interfaces
Imports AquaTool.Elementos
Imports Crypto
Imports AqtData

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " PRIVADAS "

    ''' <summary>
    ''' Loads the shared Toma dialog with the model element and the data connections needed by the
    ''' active modes, shows it, and on OK persists the name, quality tables and secondary relations.
    ''' Returns True only when the user accepted and no exception escaped the outer Try. The New*
    ''' routines in this file treat False from their editor as a cancellation and roll the element
    ''' back.
    ''' </summary>
    Private Function EditarTomaDemanda(ByVal CodElemento As Integer) As Boolean
        Try
            Toma.EsOptiGes = AqtData.praModelarOptiGes
            Toma.EsGesCal = AqtData.praModelarGesCal
            ' CType throws if the element stored under CodElemento is not a Toma. The outer Catch
            ' shows the message and returns False.
            Toma.ff = CType(Modelo.ElementosDelModelo.Item(CodElemento), AquaTool.Elementos.Toma)
            ' All three connections are closed first so the reused dialog starts from a closed
            ' state on every call. Only the ones the current modes require are reopened below.
            Toma.tdSimRisk.Close()
            Toma.tdSimGes.Close()
            Toma.tdCalidad.Close()

            If AqtData.praModelarGesCal Then
                Toma.tdCalidad.Open()
                ' Errors while loading quality data are swallowed, so the dialog still opens with
                ' whatever fields were filled before the failure.
                Try
                    Toma.Contaminantes = AqtData.CalidadDameContaminantes()
                    Toma.MCDepuracion = AqtData.CalidadDameMCDepuracion(CodElemento)
                    Toma.Toxicos = AqtData.CalidadDameConcentracionesToxicos(CodElemento)
                Catch ex As Exception
                End Try
            End If
            ' tdSimGes and the indicator and return lists are always loaded, while tdCalidad and
            ' tdSimRisk depend on the mode flags.
            Toma.tdSimGes.Open()
            Toma.ListaIndicadores = AqtData.DameListaIndicadores
            Toma.ListRetornos = AqtData.DameListaRetornos
            If AqtData.praModelarSimRisk Then Toma.tdSimRisk.Open()

            ' ShowDialog blocks until the user closes the dialog. Everything below runs only after
            ' that, using the values the dialog left in its fields.
            If Toma.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ActualizarPropertyGrid(CodElemento)
                'Buscar la escala en la BD y ver si hay que actualizar el escalar y si se ha cambiado el nombre
                ' Actualizo la tabla de escala y despues la de topología
                UpdateEscElem_y_Topologia_ByModel(CodElemento, Toma.ff.Nombre)
                ' Quality edits are written back only when GesCal modelling is on and OptiGes is
                ' off. With both flags on, MCDepuracion and Toxicos are loaded for the dialog but
                ' not saved here.
                If AqtData.praModelarOptiGes = False And AqtData.praModelarGesCal Then
                    Try
                        AqtData.UpdateCalidadMCDepuracion(Toma.MCDepuracion)
                        AqtData.UpdateCalidadConcentracionesToxicos(Toma.Toxicos)
                    Catch ex As Exception
                        ' A failure while saving is reported, but the function still returns True
                        ' because the user accepted the dialog.
                        MsgBox(ex.Message)
                    End Try
                End If
                ' Errors from RelSecundarias are ignored, so an accepted dialog always reports
                ' True once this point is reached.
                Try
                    RelSecundarias(CodElemento)
                Catch ex2 As Exception
                End Try
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Follows the same accept-and-rename flow as EditarTomaDemanda. Only the model element and the
    ''' two mode flags are passed, and no connections or quality tables are involved. The CType cast
    ''' fails into the Catch if the element is not a Recarga.
    ''' </summary>
    Private Function EditarRecargaArtificial(ByVal CodElemento As Integer) As Boolean
        Try
            Recarga.EsOptiGes = AqtData.praModelarOptiGes
            Recarga.EsGesCal = AqtData.praModelarGesCal
            Recarga.fd = CType(Modelo.ElementosDelModelo.Item(CodElemento), AquaTool.Elementos.Recarga)
            If Recarga.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ActualizarPropertyGrid(CodElemento)
                'Buscar la escala en la BD y ver si hay que actualizar el escalar y si se ha cambiado el nombre
                ' Actualizo la tabla de escala y despues la de topología
                UpdateEscElem_y_Topologia_ByModel(CodElemento, Recarga.fd.Nombre)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves an already modified scale row, then pushes its name to chVisor only when the viewer
    ''' shows something different, which avoids a redundant property set.
    ''' </summary>
    Private Sub UpdateEscElem_y_Topologia(ByVal elem As AQTData.AQTDataSet.TAuxEscElemRow)
        AqtData.UpdateEscElemRow(elem)
        If chVisor.NombreElemento <> elem.NomElem Then
            chVisor.NombreElemento = elem.NomElem
        End If
    End Sub
    ''' <summary>
    ''' Takes the name from an editor and syncs the scale row and chVisor. If chVisor already shows
    ''' that name, it returns without touching the data store. Example: the viewer shows "N1" and
    ''' the dialog returns "N2". The row for codElem is fetched, its NomElem set to "N2" and saved,
    ''' then the viewer is set to "N2".
    ''' </summary>
    Private Sub UpdateEscElem_y_Topologia_ByModel(ByVal codElem As Integer, ByVal Nombre As String)
        If chVisor.NombreElemento = Nombre Then Exit Sub
        Dim elem As AQTData.AQTDataSet.TAuxEscElemRow = AqtData.DameEscElemRow(codElem)
        elem.NomElem = Nombre
        AqtData.UpdateEscElemRow(elem)
        chVisor.NombreElemento = elem.NomElem
    End Sub

#End Region

#Region " NEW ELEMENTOS"

    ''' <summary>
    ''' Handles NuevoElemento from all five viewers. The viewer has already placed the element under
    ''' CodElemento with its type code, name and end nodes. This handler creates the matching data
    ''' rows through a New* routine, then tells the other viewers about the element and refreshes
    ''' the property grid.
    ''' </summary>
    Private Sub ch_NuevoElemento(ByVal Sender As AquaTool.Interfaces.IVisor, ByVal TipoElemento As AQTData.Data.TipoElemento, ByVal CodElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer) Handles chVisor.NuevoElemento, chEsquema.NuevoElemento, chVisorMaps.NuevoElemento, chVisorSVG.NuevoElemento, chVisorDotspatial.NuevoElemento
        ' While an asynchronous load is running, new elements are refused. The element is removed
        ' through chVisor whichever viewer raised the event.
        If CargandoAsync Then
            MsgBox(My.Resources.msgNoAñadirMientrasCarga, MsgBoxStyle.Information)
            chVisor.BorrarElemento(CodElemento)
            Exit Sub
        End If
        ' The model is marked as changed before any branch, including the refusals and the removal
        ' notification below.
        AqtData.SinCambios = False
        ' EsMultiple stays False unless the Dotspatial viewer reports multiple creation. When
        ' True, it skips the cursor changes, the chEsquema refresh, SubCuenca creation and the
        ' final grid refresh.
        Dim EsMultiple As Boolean
        If Sender.Equals(chVisorDotspatial) Then
            ' InsertarGuardando from the Dotspatial viewer decides whether the other viewers
            ' reopen the topology file in the removal branch below.
            Dim insertandoguardando As Boolean = TryCast(chVisorDotspatial, VisorDotspatial.VisorDot).InsertarGuardando
            EsMultiple = TryCast(chVisorDotspatial, VisorDotspatial.VisorDot).CreacionMultiple
            ' A code of -1 from the Dotspatial viewer signals a removal, not a creation. The other
            ' viewers get the current element list and, if it is inserting while saving, reload
            ' praTopologia. The grid is refreshed and no New* routine runs.
            If CodElemento = -1 Then
                'Ha sido borrado sólo actualizo el grid y salgo
                For Each ch As IVisor In Modelo.Visores
                    If ch IsNot Nothing AndAlso Not ch.Equals(Sender) Then
                        Try
                            ch.ListaElementos = Modelo.ElementosDelModelo
                            ' Each viewer's errors are swallowed so one failing viewer does not
                            ' stop the refresh of the rest.
                            If insertandoguardando Then ch.AbrirArchivo(AqtData.praTopologia)
                        Catch ex As Exception
                        End Try
                    End If
                Next
                ActualizarPropertyGrid(CodElemento)
                Exit Sub
            End If
        End If

        ' Each New* routine also resets the cursor to Default just before its editor opens, so the
        ' dialog is never shown with the wait cursor.
        If EsMultiple = False Then Me.Cursor = Cursors.WaitCursor
        ' The type code picks the creation routine. Codes 11, 21 and 22 have empty cases, so no
        ' data rows are made for them, yet the code still reaches the viewer notification below.
        Select Case TipoElemento
            ' CType(10, Integer) is the literal 10, compared against the enum value of
            ' TipoElemento.
            Case CType(10, Integer)
                NewNudo(CodElemento, TipoElemento, NombreElemento, NudoOrigen, NudoDestino, NumUser)
            Case CType(11, Integer)
            Case CType(12, Integer)
                NewEmbalse(CodElemento, TipoElemento, NombreElemento, NudoOrigen, NudoDestino, NumUser)
            Case (20)
                NewAportacionIntermedia(CodElemento, CType(TipoElemento, Integer), NombreElemento, NudoOrigen, NudoDestino, NumUser)
            Case (21)
            Case (22)
            Case (25)
                ' This type is accepted only in EvalHid mode. Otherwise it is refused and removed
                ' from chVisor. In EvalHid mode with multiple creation, no data rows are created
                ' for it.
                If AqtData.praModelarEvalHid = True Then
                    If EsMultiple = False Then NewSubCuenca(CodElemento, TipoElemento, NombreElemento, NudoOrigen, NudoDestino, NumUser)
                Else
                    MsgBox(My.Resources.msgSoloSiEvalHid, MsgBoxStyle.Information)
                    chVisor.BorrarElemento(CodElemento)
                End If
            Case (30)
                NewDemandaConsuntiva(CodElemento, CType(TipoElemento, Integer), NombreElemento, NudoOrigen, NudoDestino, NumUser)
            Case (40)
                NewTomaDemanda(CodElemento, CType(TipoElemento, Integer), NombreElemento, NudoOrigen, NudoDestino, NumUser)
            Case (50)
                NewConduccion1(CodElemento, CType(TipoElemento, Integer), NombreElemento, NudoOrigen, NudoDestino, NumUser)
            Case (51)
                NewConduccion2(CodElemento, CType(TipoElemento, Integer), NombreElemento, NudoOrigen, NudoDestino, NumUser)
            Case (52)
                NewConduccion3(CodElemento, CType(TipoElemento, Integer), NombreElemento, NudoOrigen, NudoDestino, NumUser)

            ' Codes 53 and 54 are always refused with a message, and the drawn element is removed
            ' from chVisor.
            Case (53)
                MsgBox(My.Resources.msgImplementando, MsgBoxStyle.Information)
                chVisor.BorrarElemento(CodElemento)
            Case (54)
                MsgBox(My.Resources.msgImplementando, MsgBoxStyle.Information)
                chVisor.BorrarElemento(CodElemento)
            Case (60)
                NewBombeoAdicional(CodElemento, CType(TipoElemento, Integer), NombreElemento, NudoOrigen, NudoDestino, NumUser)
            Case (70)
                NewRecarga(CodElemento, CType(TipoElemento, Integer), NombreElemento, NudoOrigen, NudoDestino, NumUser)
            Case (80) 'Central hidro
                NewCentralHidroelectrica(CodElemento, CType(TipoElemento, Integer), NombreElemento, NudoOrigen, NudoDestino, NumUser)
            Case (90) 'Retornos
                NewRetorno(CodElemento, CType(TipoElemento, Integer), NombreElemento, NudoOrigen, NudoDestino, NumUser)
            ' Any code from 110 to 117 opens the aquifer type chooser. The user's choice, not the
            ' drawn code, decides which routine runs and which type is stored. Example: the viewer
            ' reports 112, but the user picks Deposito, so NewAcuiferoManantialDeposito runs with
            ' Tipo Deposito. If the chooser returns a value that matches no case, no rows are
            ' created.
            Case 110, 111, 112, 113, 114, 115, 116, 117
                AcuiferosTipos.EsOptiges = AqtData.praModelarOptiGes
                AcuiferosTipos.ShowDialog()
                Dim tipoSeleccionado = AcuiferosTipos.TipoAcuifero
                Select Case tipoSeleccionado
                    Case AcuiferoTipo.ElementalBasico
                        '110
                        NewAcuiferoManantialDeposito(CodElemento, NombreElemento, NudoOrigen, NudoDestino, NumUser, CType(AcuiferoTipo.ElementalBasico, AQTData.Data.TipoElemento))
                    Case AcuiferoTipo.ElementalBasicoAlfaEvap
                        '114
                        NewAcuifero3Niveles(CodElemento, NombreElemento, NudoOrigen, NudoDestino, NumUser, AcuiferoTipo.ElementalBasicoAlfaEvap)
                    Case AcuiferoTipo.PluriCelularAutovalores
                        '113
                        NewAcuiferoPluricelularAutovalores(CodElemento, TipoElemento, NombreElemento, NudoOrigen, NudoDestino, NumUser, AcuiferoTipo.PluriCelularAutovalores)
                    Case AcuiferoTipo.PluriCelularAutovalores2
                        '117
                        NewAcuiferoPluricelularAutovalores(CodElemento, TipoElemento, NombreElemento, NudoOrigen, NudoDestino, NumUser, AcuiferoTipo.PluriCelularAutovalores2)
                    Case AcuiferoTipo.RectangularEvapVecEstado
                        '115
                        NewAcuiferoRectangularHomogeneo(CodElemento, TipoElemento, NombreElemento, NudoOrigen, NudoDestino, NumUser, AcuiferoTipo.RectangularEvapVecEstado)
                    Case AcuiferoTipo.RectangularEvapHomogeneo
                        '116
                        NewAcuiferoRectangularHomogeneo(CodElemento, TipoElemento, NombreElemento, NudoOrigen, NudoDestino, NumUser, AcuiferoTipo.RectangularEvapHomogeneo)
                    Case AcuiferoTipo.Unicelular
                        '112
                        NewAcuiferoUnicelular(CodElemento, TipoElemento, NombreElemento, NudoOrigen, NudoDestino, NumUser)
                    Case AcuiferoTipo.Deposito
                        '111
                        NewAcuiferoManantialDeposito(CodElemento, NombreElemento, NudoOrigen, NudoDestino, NumUser, AcuiferoTipo.Deposito)
                End Select
        End Select
        ' The non-short-circuit And evaluates both operands. The schematic refresh is skipped
        ' during multiple creation.
        If chEsquema IsNot Nothing And EsMultiple = False Then
            chEsquema.ListaElementos = Modelo.ElementosDelModelo
        End If
        ' ElementoAdded is sent to every viewer except the sender, whatever the dispatch did,
        ' including when the editor was cancelled and the element rolled back. Exceptions from any
        ' single viewer are ignored.
        For Each ch As IVisor In Modelo.Visores
            If Not ch.Equals(Sender) Then
                Try
                    ch.ElementoAdded(TipoElemento, CodElemento)
                Catch ex As Exception
                End Try
            End If
        Next
        ' The grid and cursor are left alone during multiple creation, matching the skipped
        ' WaitCursor above.
        If EsMultiple = False Then ActualizarPropertyGrid(CodElemento)
        If EsMultiple = False Then Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Row order matters: the scale row first, then the aquifer row, then the type-specific row,
    ''' then the actions, control, initial-condition and concentration rows. CargaListaElementos
    ''' then loads the element into Modelo before the editor opens, because the editors read the
    ''' element from Modelo.ElementosDelModelo.
    ''' </summary>
    Private Sub NewAcuiferoManantialDeposito(ByVal CodElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer, ByVal Tipo As AQTData.Data.TipoElemento)
        AqtData.NewEscElemRow(CodElemento, CType(Tipo, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewAcuiferoRow(CodElemento)
        ' Only ElementalBasico gets a recharge row and only Deposito gets a gauged-flow row. Other
        ' types passed here get neither.
        Select Case Tipo
            Case AcuiferoTipo.ElementalBasico
                AqtData.NewAcuiferoRecarga(CodElemento)
            Case AcuiferoTipo.Deposito
                AqtData.NewAcuiferoCaudalAforado(CodElemento)
        End Select
        AqtData.NewAcuiferoAccionesElementalesRow(CodElemento, Tipo)
        AqtData.NewAcuiferoParamentrosControlRow(CodElemento, Tipo)
        ' The -1 argument is passed unchanged to both row creators, as in every aquifer routine in
        ' this file.
        AqtData.NewMC_CondInicialRowsA(CodElemento, -1)
        AqtData.NewMCTX_ConcentracionesRows(CodElemento, -1)
        Modelo.CargaListaElementos(CodElemento)
        Me.Cursor = Cursors.Default
        ' On cancel or editor failure, rollback runs in this order: the viewer's element, the data
        ' rows for Tipo, then the model entry.
        If EditarAcuifero4(CodElemento, Tipo) = False Then
            'Borrar
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, Tipo)
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If
    End Sub
    ''' <summary>
    ''' Builds the same rows as the basic aquifer, plus both a recharge row and an
    ''' evaporation-coefficient row, and then opens EditarAcuifero11.
    ''' </summary>
    Private Sub NewAcuifero3Niveles(ByVal CodElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer, ByVal Tipo As AQTData.Data.TipoElemento)
        AqtData.NewEscElemRow(CodElemento, CType(Tipo, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewAcuiferoRow(CodElemento)
        AqtData.NewAcuiferoRecarga(CodElemento)
        AqtData.NewAcuiferoAlfaEvaporacion(CodElemento)
        AqtData.NewAcuiferoAccionesElementalesRow(CodElemento, Tipo)
        AqtData.NewAcuiferoParamentrosControlRow(CodElemento, Tipo)
        AqtData.NewMC_CondInicialRowsA(CodElemento, -1)
        AqtData.NewMCTX_ConcentracionesRows(CodElemento, -1)
        Modelo.CargaListaElementos(CodElemento)
        Me.Cursor = Cursors.Default
        If EditarAcuifero11(CodElemento, Tipo) = False Then
            'Borrar
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, Tipo)
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If
    End Sub
    ''' <summary>
    ''' Creates no recharge or state-vector rows, only the base aquifer, actions, control and
    ''' quality rows, and then opens EditarAcuifero7 with the chosen variant.
    ''' </summary>
    Private Sub NewAcuiferoPluricelularAutovalores(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer, ByVal Tipo As AQTData.Data.TipoElemento)
        AqtData.NewEscElemRow(CodElemento, CType(Tipo, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewAcuiferoRow(CodElemento)
        AqtData.NewAcuiferoAccionesElementalesRow(CodElemento, Tipo)
        AqtData.NewAcuiferoParamentrosControlRow(CodElemento, Tipo)
        AqtData.NewMC_CondInicialRowsA(CodElemento, -1)
        AqtData.NewMCTX_ConcentracionesRows(CodElemento, -1)
        Modelo.CargaListaElementos(CodElemento)
        Me.Cursor = Cursors.Default
        If EditarAcuifero7(CodElemento, Tipo) = False Then
            'Borrar
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If
    End Sub
    ''' <summary>
    ''' Creates a state-vector row in place of the elemental-actions row used by the other aquifer
    ''' routines, then opens EditarAcuifero8.
    ''' </summary>
    Private Sub NewAcuiferoRectangularHomogeneo(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer, ByVal Tipo As AQTData.Data.TipoElemento)
        AqtData.NewEscElemRow(CodElemento, CType(Tipo, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewAcuiferoRow(CodElemento)
        AqtData.NewAcuiferoVectorEstado(CodElemento, Tipo)
        AqtData.NewAcuiferoParamentrosControlRow(CodElemento, Tipo)
        AqtData.NewMC_CondInicialRowsA(CodElemento, -1)
        AqtData.NewMCTX_ConcentracionesRows(CodElemento, -1)
        Modelo.CargaListaElementos(CodElemento)
        Me.Cursor = Cursors.Default
        If EditarAcuifero8(CodElemento, Tipo) = False Then
            'Borrar
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If
    End Sub
    ''' <summary>
    ''' The stored type is always Unicelular, taken from the enum, whatever TipoElemento holds. The
    ''' TipoElemento argument is used only for the rollback call.
    ''' </summary>
    Private Sub NewAcuiferoUnicelular(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer)
        AqtData.NewEscElemRow(CodElemento, CType(AcuiferoTipo.Unicelular, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewAcuiferoRow(CodElemento)
        AqtData.NewAcuiferoAccionesElementalesRow(CodElemento, AcuiferoTipo.Unicelular)
        AqtData.NewAcuiferoParamentrosControlRow(CodElemento, AcuiferoTipo.Unicelular)
        AqtData.NewMC_CondInicialRowsA(CodElemento, -1)
        AqtData.NewMCTX_ConcentracionesRows(CodElemento, -1)
        Modelo.CargaListaElementos(CodElemento)
        Me.Cursor = Cursors.Default
        If EditarAcuifero1(CodElemento) = False Then
            'borrar
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If
    End Sub
    ''' <summary>
    ''' The contribution element gets its main row and a file row before being loaded into Modelo
    ''' and opened in EditarAportacion.
    ''' </summary>
    Private Sub NewAportacionIntermedia(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer)
        AqtData.NewEscElemRow(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewAportacionRow(CodElemento)
        AqtData.NewAportacionArchivoRow(CodElemento)
        Modelo.CargaListaElementos(CodElemento)
        Me.Cursor = Cursors.Default
        If EditarAportacion(CodElemento) = False Then
            'Borrar
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If
    End Sub
    ''' <summary>
    ''' Creates only the scale row and one subcatchment row. The caller reaches this routine only in
    ''' EvalHid mode and outside multiple creation.
    ''' </summary>
    Private Sub NewSubCuenca(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer)
        AqtData.NewEscElemRow(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewSubCuencaRow(CodElemento)
        Modelo.CargaListaElementos(CodElemento)
        Me.Cursor = Cursors.Default
        If EditarSubCuenca(CodElemento) = False Then
            'Borrar
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If
    End Sub
    ''' <summary>
    ''' The pump row receives NudoOrigen as well as the code, the only New* routine in this file
    ''' that passes a node to a type row.
    ''' </summary>
    Private Sub NewBombeoAdicional(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer)
        AqtData.NewEscElemRow(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewBombeoRow(CodElemento, NudoOrigen)
        Modelo.CargaListaElementos(CodElemento)
        Me.Cursor = Cursors.Default
        If EditarBombeoAdicional(CodElemento) = False Then
            'borrar
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If
    End Sub
    ''' <summary>
    ''' The power plant gets its main row and a target-flow row before the editor opens.
    ''' </summary>
    Private Sub NewCentralHidroelectrica(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer)
        AqtData.NewEscElemRow(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewCentralHidroRow(CodElemento)
        AqtData.NewCentralCaudalObjetivo(CodElemento)
        Modelo.CargaListaElementos(CodElemento)
        Me.Cursor = Cursors.Default
        If EditarCentralHidro(CodElemento) = False Then
            'borrar
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If
    End Sub
    ''' <summary>
    ''' Creates the base conduit rows plus the water quality rows, which are added whatever the
    ''' mode. The GesCal block adds the arbitrary-contaminant, concentration, suspended-solids and
    ''' toxic rows. Only this conduit routine adds a cost row, and only in OptiGes mode.
    ''' </summary>
    Private Sub NewConduccion1(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer)
        AqtData.NewEscElemRow(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewConduccionRow(CodElemento)
        AqtData.NewConduccionCaudalMaximo(CodElemento)
        AqtData.NewConduccionCaudalMinimo(CodElemento)
        AqtData.NewConduccionMC_DGRow(CodElemento)
        AqtData.NewMC_OxigenoDisueltoRow(CodElemento)
        AqtData.NewMC_TemperaturaRow(CodElemento, False)
        AqtData.NewMC_ContaminacionDifusaRowsA(CodElemento, -1)
        If AqtData.praModelarGesCal Then
            AqtData.NewMC_ContaminantesArbitrariosRowsB(CodElemento, -1)
            AqtData.NewMCTX_ConcentracionesRows(CodElemento, -1)
            AqtData.NewMCTX_SolidosSuspRows(CodElemento)
            AqtData.NewMCTX_ToxicosRows(CodElemento, -1)
        End If
        If AqtData.praModelarOptiGes Then AqtData.NewConduccionCosteTramo(CodElemento)
        Modelo.CargaListaElementos(CodElemento)
        Me.Cursor = Cursors.Default
        If EditarConduccion1(CodElemento) = False Then
            'borrar
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If
    End Sub
    ''' <summary>
    ''' Creates the same rows as NewConduccion1 except the OptiGes cost row, and opens
    ''' EditarConduccion2.
    ''' </summary>
    Private Sub NewConduccion2(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer)
        AqtData.NewEscElemRow(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewConduccionRow(CodElemento)
        AqtData.NewConduccionCaudalMaximo(CodElemento)
        AqtData.NewConduccionCaudalMinimo(CodElemento)
        AqtData.NewConduccionMC_DGRow(CodElemento)
        AqtData.NewMC_OxigenoDisueltoRow(CodElemento)
        AqtData.NewMC_TemperaturaRow(CodElemento, False)
        AqtData.NewMC_ContaminacionDifusaRowsA(CodElemento, -1)
        If AqtData.praModelarGesCal Then
            AqtData.NewMC_ContaminantesArbitrariosRowsB(CodElemento, -1)
            AqtData.NewMCTX_ConcentracionesRows(CodElemento, -1)
            AqtData.NewMCTX_SolidosSuspRows(CodElemento)
            AqtData.NewMCTX_ToxicosRows(CodElemento, -1)
        End If
        Modelo.CargaListaElementos(CodElemento)
        Me.Cursor = Cursors.Default
        If EditarConduccion2(CodElemento) = False Then
            'borrar
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If
    End Sub
    ''' <summary>
    ''' Creates the same rows as NewConduccion2, differing only in the editor it opens.
    ''' </summary>
    Private Sub NewConduccion3(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer)
        AqtData.NewEscElemRow(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewConduccionRow(CodElemento)
        AqtData.NewConduccionCaudalMaximo(CodElemento)
        AqtData.NewConduccionCaudalMinimo(CodElemento)
        AqtData.NewConduccionMC_DGRow(CodElemento)
        AqtData.NewMC_OxigenoDisueltoRow(CodElemento)
        AqtData.NewMC_TemperaturaRow(CodElemento, False)
        AqtData.NewMC_ContaminacionDifusaRowsA(CodElemento, -1)
        If AqtData.praModelarGesCal Then
            AqtData.NewMC_ContaminantesArbitrariosRowsB(CodElemento, -1)
            AqtData.NewMCTX_ConcentracionesRows(CodElemento, -1)
            AqtData.NewMCTX_SolidosSuspRows(CodElemento)
            AqtData.NewMCTX_ToxicosRows(CodElemento, -1)
        End If
        Modelo.CargaListaElementos(CodElemento)
        Me.Cursor = Cursors.Default
        If EditarConduccion3(CodElemento) = False Then
            'borrar
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If
    End Sub
    ''' <summary>
    ''' The demand element gets its main row and a total-demand row. A cancelled editor triggers the
    ''' usual rollback through the viewer, the data store and Modelo.
    ''' </summary>
    Private Sub NewDemandaConsuntiva(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer)
        AqtData.NewEscElemRow(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewDemandaRow(CodElemento)
        AqtData.NewDemandaTotal(CodElemento)
        Modelo.CargaListaElementos(CodElemento)
        Me.Cursor = Cursors.Default
        If EditarDemanda(CodElemento) = False Then
            'Borrar
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
            Modelo.ElementosDelModelo.Remove(CodElemento)
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If
    End Sub

#End Region

End Class

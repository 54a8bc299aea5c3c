' Handles the main form's response to schema edits and menu commands: creating and deleting
' elements, switching the side panel between Ficha and Resultados, writing data files, and
' launching the two external executables that sit beside the application. Each New* routine does
' three things in order. It inserts the common element row and the type-specific default rows
' through AqtData, registers the code with Modelo, and opens the element's editor. If the editor
' returns False, it undoes the creation in the viewer, in the data and in
' Modelo.ElementosDelModelo. Deletion requests from every viewer go through one handler, which
' clears the data, the GIS rows and each viewer. The quality-parameters path matches added and
' deleted contaminants against the per-element rows before saving the contaminant tables, and it
' can also write data files and run the quality executable.
Imports System.IO
Imports DraveZa

Imports System.Collections.Generic
Imports AquaTool.Interfaces
Imports AquaTool.Elementos

Partial Public Class Main
    Inherits System.Windows.Forms.Form



#Region "Nuevo elemento dibujado en el esquema"

    ''' <summary>
    ''' Builds an Embalse element. Besides the common row, it adds default rows for maximum, minimum
    ''' and target volume, geometry, evaporation rate and the quality tables, all before
    ''' EditarEmbalse opens.
    ''' </summary>
    Private Sub NewEmbalse(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByVal NombreElemento As String, _
                         ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer)


        ' The common element row goes first. Every later call here is keyed by the same
        ' CodElemento, and BorraElemento in the cancel branch uses that code with the element
        ' type.
        AqtData.NewEscElemRow(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewEmbalseRow(CodElemento)
        AqtData.NewEmbalseVolumenMaximo(CodElemento)
        AqtData.NewEmbalseVolumenMinimo(CodElemento)
        AqtData.NewEmbalseVolumenObjetivo(CodElemento)
        AqtData.NewEmbalseGeometria(CodElemento)
        AqtData.NewEmbalseTasaEvaporacion(CodElemento)
        AqtData.NewEmbalsesMC_DGRow(CodElemento)

        ' The dissolved-oxygen row is added first, then two temperature rows, one with the flag
        ' False and one with True.
        AqtData.NewMC_OxigenoDisueltoRow(CodElemento)
        AqtData.NewMC_TemperaturaRow(CodElemento, False)
        AqtData.NewMC_TemperaturaRow(CodElemento, True)




        ' Here the contaminant id argument is -1. ParametrosYSimulaCalidad calls the same routines
        ' with a specific IdCont for each contaminant added later.
        AqtData.NewMC_CondInicialRowsA(CodElemento, -1)
        AqtData.NewMC_ContaminacionDifusaRowsA(CodElemento, -1)
        ' The toxic and arbitrary-contaminant rows are added only while praModelarGesCal is set.
        ' An Embalse created while it is False gets none of these four row groups.
        If AqtData.praModelarGesCal Then
            AqtData.NewMC_ContaminantesArbitrariosRowsB(CodElemento, -1)
            AqtData.NewMCTX_ConcentracionesRows(CodElemento, -1)
            AqtData.NewMCTX_SolidosSuspRows(CodElemento)
            AqtData.NewMCTX_ToxicosRows(CodElemento, -1)
        End If


        ' The code is registered in Modelo before the editor runs, which is why the cancel branch
        ' must remove it again from Modelo.ElementosDelModelo.
        Modelo.CargaListaElementos(CodElemento)
        ' The cursor goes back to the default before the modal editor appears.
        Cursor = Cursors.Default

        ' The editor returning False undoes the creation in this order: the shape in chVisor, then
        ' the data rows through BorraElemento with the element type, then the model list entry.
        If Not EditarEmbalse(CodElemento) Then
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If
    End Sub

    ''' <summary>
    ''' A Nudo needs only the common element row. Nothing type-specific is created before
    ''' EditarNudo, and the same rollback applies when it returns False.
    ''' </summary>
    Private Sub NewNudo(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByVal NombreElemento As String, _
                        ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer)

        AqtData.NewEscElemRow(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)

        Modelo.CargaListaElementos(CodElemento)
        Cursor = Cursors.Default
        If Not EditarNudo(CodElemento) Then
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If

    End Sub

    ''' <summary>
    ''' A Retorno gets depuración rows with contaminant id -1, default toxic concentration rows, and
    ''' its own row carrying the name and NudoDestino. After that it follows the create, edit and
    ''' rollback pattern.
    ''' </summary>
    Private Sub NewRetorno(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByVal NombreElemento As String, _
                           ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer)

        AqtData.NewEscElemRow(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewMC_DepuracionRowsA(CodElemento, -1)

        AqtData.NewMCTX_ConcentracionesValorDefectoRows(CodElemento)
        AqtData.NewRetornoRow(CodElemento, NombreElemento, NudoDestino)

        Modelo.CargaListaElementos(CodElemento)
        Cursor = Cursors.Default
        If Not EditarRetorno(CodElemento) Then
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If

    End Sub

    ''' <summary>
    ''' A Recarga adds only its own row tied to NudoDestino. Cancelling EditarRecargaArtificial
    ''' removes it in the same three steps as the other element types.
    ''' </summary>
    Private Sub NewRecarga(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByVal NombreElemento As String, _
                           ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer)

        AqtData.NewEscElemRow(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewRecargaRow(CodElemento, NudoDestino)

        Modelo.CargaListaElementos(CodElemento)
        Cursor = Cursors.Default
        If Not EditarRecargaArtificial(CodElemento) Then
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If

    End Sub

    ''' <summary>
    ''' A TomaDemanda adds its own row, a monthly peak row and depuración rows with id -1 before
    ''' EditarTomaDemanda opens.
    ''' </summary>
    Private Sub NewTomaDemanda(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByVal NombreElemento As String, _
                               ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer)

        AqtData.NewEscElemRow(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento), NombreElemento, NudoOrigen, NudoDestino, NumUser)
        AqtData.NewTomaRow(CodElemento)
        AqtData.NewTomaPuntaMensual(CodElemento)

        AqtData.NewMC_DepuracionRowsA(CodElemento, -1)

        Modelo.CargaListaElementos(CodElemento)
        Cursor = Cursors.Default
        If Not EditarTomaDemanda(CodElemento) Then
            chVisor.BorrarElemento(CodElemento)
            AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
            Modelo.ElementosDelModelo.Remove(CodElemento)
        End If

    End Sub

#End Region

#Region "Borrado de elemento en el esquema"

    ''' <summary>
    ''' One handler serves deletion requests from all five viewer controls. Sender is not used,
    ''' because the removal is pushed to every viewer in Modelo.Visores, not only to the one that
    ''' asked.
    ''' </summary>
    Private Sub chVisor_PeticionBorrado(ByVal Sender As IVisor, ByVal CodElemento As Integer, ByVal TipoElemento As Integer) Handles chVisor.PeticionBorrado, chEsquema.PeticionBorrado, chVisorMaps.PeticionBorrado, chVisorSVG.PeticionBorrado, chVisorDotspatial.PeticionBorrado
        ' A deletion during asynchronous loading is refused before any data or viewer is touched.
        If CargandoAsync Then
            MsgBox(My.Resources.msgNoEliminarMientrasCarga, MsgBoxStyle.Information)
            Return
        End If
        AqtData.SinCambios = False

        ' The element's data rows are removed first, then its GIS element and point rows. This
        ' leaves no stored geometry for a code that no longer has an element row.
        AqtData.BorraElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento))
        AqtData.BorrarGIS_ElementosByCodElem(CodElemento)
        AqtData.BorrarGIS_PuntosByCodElem(CodElemento)

        ' The code leaves the model list before the viewers are told. RelSecundarias is called
        ' with -2 before the per-viewer removal and with -1 after it, bracketing that loop.
        Modelo.ElementosDelModelo.Remove(CodElemento)
        RelSecundarias(-2)
        For Each visual As IVisor In Modelo.Visores
            visual.BorrarElemento(CodElemento)
        Next
        RelSecundarias(-1)
        ' chEsquema's element list is reassigned from the updated model list, but only when that
        ' control exists.
        If chEsquema IsNot Nothing Then chEsquema.ListaElementos = Modelo.ElementosDelModelo
        ' The property grid is refreshed for the code just removed.
        ActualizarPropertyGrid(CodElemento)

    End Sub
#End Region

#Region "Cerrando la aplicacion + borrar proyecto"
    ''' <summary>
    ''' Runs when chVisor, chEsquema or chVisorMaps raises CerrandoForm. It calls CerrarProyecto
    ''' with the YesNo style, disposes the first control hosted in tdGis when the VisorGis setting
    ''' is on, and releases chVisor. An exception ends this sequence without any message.
    ''' </summary>
    Private Sub chVisor_FormClosing() Handles chVisor.CerrandoForm, chEsquema.CerrandoForm, chVisorMaps.CerrandoForm
        Try

            CerrarProyecto(MsgBoxStyle.YesNo)
            If My.Settings.VisorGis Then
                If tdGis.Controls.Item(0) IsNot Nothing Then
                    tdGis.Controls.Item(0).Dispose()

                End If
            End If

            chVisor = Nothing
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Menú--->Vista--->GIS"
    'Este menu se ha quitado
    Private Sub GisSimGesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GisSimGesToolStripMenuItem.Click

    End Sub
#End Region

#Region "Menú--->Vista--->Ficha/Resultados"
    ''' <summary>
    ''' Ficha and Resultados act as a pair of exclusive toggles. Clicking the one already checked
    ''' changes nothing. Clicking the other one checks it, unchecks its partner and sets VerFichas,
    ''' True here and False in btnResultados_Click.
    ''' </summary>
    Private Sub btnFicha_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFicha.Click

        If btnFicha.CheckState <> CheckState.Checked Then
            btnFicha.CheckState = CheckState.Checked
            btnResultados.CheckState = CheckState.Unchecked

            VerFichas = True

        End If
    End Sub

    Private Sub btnResultados_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResultados.Click

        If btnResultados.CheckState <> CheckState.Checked Then
            btnResultados.CheckState = CheckState.Checked
            btnFicha.CheckState = CheckState.Unchecked

            VerFichas = False

        End If
    End Sub
#End Region

#Region "Menú--->GesCal PArámetros de modelación y generación de archivos--->Características y procesos asociados "
    ''' <summary>
    ''' Opens the quality parameters with simular left False. The model is not saved first, and
    ''' nothing is executed afterwards.
    ''' </summary>
    Private Sub mnuCalidadParametros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalidadParametros.Click
        ParametrosYSimulaCalidad()
    End Sub
#End Region

#Region "Menú--->GesCal PArámetros de modelación y generación de archivos--->Generac archivos de datos"
    ''' <summary>
    ''' Saves the model, then writes the quality data files for the current database and scenario.
    ''' No executable is run, and GenerarDatosGesCal returns no error text to show.
    ''' </summary>
    Private Sub mnuGesCalCrearArchivosDeDatos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuGesCalCrearArchivosDeDatos.Click
        If AqtData.praBaseDatos <> "" Then
            Modelo.Guardar()
            Dim Gescal As New DraveZa.EscrituraGescal
            AqtData.SinCambios = False
            Gescal.GenerarDatosGesCal(AqtData.praBaseDatos, AqtData.praCodEscenario)
            Gescal.Dispose()
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub
#End Region


#Region "Menu=>Ejecutar=>Generar archivos de datos"
    ''' <summary>
    ''' Writes the simulation data files without running anything. The Finally disposes the writer
    ''' and restores the previous cursor even when EscribeSimges throws; the exception then leaves
    ''' the handler.
    ''' </summary>
    Private Sub mnuSimGesCrearArchivosDeDatos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSimGesCrearArchivosDeDatos.Click
        If AqtData.praBaseDatos <> "" Then
            Modelo.Guardar()
            Dim Esc As New simges
            AqtData.SinCambios = False
            Dim errorDatos As String
            Dim OldCurso As Cursor = Cursor
            Cursor = Cursors.WaitCursor
            Try
                errorDatos = Esc.EscribeSimges(AqtData.praBaseDatos, AqtData.praCodEscenario)
            Finally
                Esc.Dispose()
                Cursor = OldCurso
            End Try
            ' Any non-empty text returned by EscribeSimges is shown as a critical message.
            If errorDatos <> "" Then
                MsgBox(errorDatos, MsgBoxStyle.Critical)
            End If
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If

    End Sub
#End Region

#Region "Menú--->SimGes PArámetros de modelación y generación de archivos--->Operaciones de exportar a scripts, generación de archivos de datos o generación de ficheros OPTIGES"
    ''' <summary>
    ''' Opens NuevoProyecto in edit mode, filled with the current scenario and SimGes version. The
    ''' scenario and version are written back only when the dialog returns OK.
    ''' </summary>
    Private Sub mnuSimGesParametros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSimGesParametros.Click
        If AqtData.praBaseDatos <> "" Then
            AqtData.SinCambios = False
            My.Forms.NuevoProyecto.Editar = True
            My.Forms.NuevoProyecto.Escenario = AqtData.DameEscenarioActual
            My.Forms.NuevoProyecto.VersionSimGes = AqtData.DameVersionSimGes
            If My.Forms.NuevoProyecto.ShowDialog = Windows.Forms.DialogResult.OK Then
                Cursor = Cursors.WaitCursor

                AqtData.UpdateEscenario(My.Forms.NuevoProyecto.Escenario)
                AqtData.ActualizaVersionSimGes(My.Forms.NuevoProyecto.VersionSimGes)

                ' After the scenario changes, the default instances of the element editor forms
                ' are disposed. The next access through My.Forms then creates new instances
                ' instead of reusing ones opened under the earlier settings.
                My.Forms.Acuifero1.Dispose()
                My.Forms.Acuifero4.Dispose()
                My.Forms.Acuifero11.Dispose()
                My.Forms.Acuifero7.Dispose()
                My.Forms.Aportacion.Dispose()
                My.Forms.BombeoAdicional.Dispose()
                My.Forms.CentralHidro.Dispose()
                My.Forms.Conduccion1.Dispose()
                My.Forms.Conduccion2.Dispose()
                My.Forms.Conduccion3.Dispose()

                My.Forms.Demanda.Dispose()

                My.Forms.Embalse.Dispose()
                My.Forms.Nudo.Dispose()
                My.Forms.Recarga.Dispose()
                My.Forms.Retorno.Dispose()
                My.Forms.Toma.Dispose()
                Cursor = Cursors.Default


                'Actualizar el visor para que las etiquetas de elementos se repinten... (En caso de que asi ser pudiera haber cambiado)
                chVisor.Repintar()

            End If
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Saves the model and lets the user confirm the scenario settings. On OK it saves the scenario
    ''' with TipoModelo forced to 1, writes the data files and runs the simulation executable from
    ''' the scenario folder. On Cancel nothing happens beyond the save.
    ''' </summary>
    Private Sub mnuEjecutarSimges_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEjecutarSimges.Click, BT_Simges.Click
        If AqtData.praBaseDatos <> "" Then
            'grabamos el esquema y grafico en caso de que hayanos hecho algún cambio
            Modelo.Guardar()
            AqtData.SinCambios = False
            My.Forms.NuevoProyecto.Editar = True
            My.Forms.NuevoProyecto.Escenario = AqtData.DameEscenarioActual
            My.Forms.NuevoProyecto.VersionSimGes = AqtData.DameVersionSimGes
            If My.Forms.NuevoProyecto.ShowDialog = Windows.Forms.DialogResult.OK Then
                'actualizamos en la BBDD los datos generales del escenario.
                'Hay que actualizarlo porque nuevo proyecto solo lo actualiza si pulsan aceptar


                Dim PathInicial As String = Directory.GetCurrentDirectory()
                ' The outer Finally restores the starting working directory on every exit from
                ' this block. That includes the Exit Sub after a data error and any exception
                ' reported by the Catch.
                Try
                    'si pasamos por aqui es porque es un simges
                    My.Forms.NuevoProyecto.Escenario.TipoModelo = 1
                    ' TipoModelo is set to 1 just above, overriding whatever the dialog held,
                    ' before the scenario is stored.
                    AqtData.UpdateEscenario(My.Forms.NuevoProyecto.Escenario)
                    AqtData.ActualizaVersionSimGes(My.Forms.NuevoProyecto.VersionSimGes)

                    ' The folder is formed by plain concatenation of praPathBaseDatos and
                    ' praPathEscenario, with no separator added. The executable below starts with
                    ' that folder as its working directory.
                    Directory.SetCurrentDirectory(AqtData.praPathBaseDatos & AqtData.praPathEscenario)

                    Dim Simges As New simges
                    Dim errorDatos As String
                    Dim OldCurso As Cursor = Cursor
                    Cursor = Cursors.WaitCursor
                    ' The inner Finally disposes the writer and restores the cursor. An exception
                    ' from EscribeSimges then reaches the outer Catch and is shown as a critical
                    ' message.
                    Try
                        errorDatos = Simges.EscribeSimges(AqtData.praBaseDatos, AqtData.praCodEscenario)
                    Finally
                        Simges.Dispose()
                        Cursor = OldCurso
                    End Try
                    If errorDatos <> "" Then
                        MsgBox(errorDatos, MsgBoxStyle.Critical)
                        Exit Sub

                    End If
                    ' The path is wrapped in Chr(34) quotes so that an install folder containing
                    ' spaces still forms one argument. Shell waits for the process, but for at
                    ' most 60000 ms (60 seconds); after that the handler carries on while the
                    ' executable may still be running.
                    Shell(Chr(34) & My.Application.Info.DirectoryPath & "\simges.exe" & Chr(34), AppWinStyle.NormalFocus, True, 60000)

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                Finally
                    Directory.SetCurrentDirectory(PathInicial)
                End Try

            End If

        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub
#End Region


#Region "Menú--->GesCal Generación de Ficheros GESCAL (Posibilidad de simular y ver resultados"

    ''' <summary>
    ''' The menu item and the toolbar button both run the quality path with simular True. That path
    ''' saves the model first, and after OK it also writes the data files and runs the quality
    ''' executable.
    ''' </summary>
    Private Sub mnuEjecutarGesCal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEjecutarGesCal.Click, BT_Gescal.Click
        ParametrosYSimulaCalidad(True)
    End Sub

    ''' <summary>
    ''' Edicion de los parametros de calidad
    ''' </summary>
    Private Sub ParametrosYSimulaCalidad(Optional ByVal simular As Boolean = False)

        ' The dialog is given the current general data, contaminants, simulation files and toxic
        ' data, and the edited tables are read back through the same properties. auxEsc is fetched
        ' before the dialog so it can be saved with TipoModelo 6 when simulating. chVisor.Repintar
        ' runs after the dialog whether it returned OK or not.
        If AqtData.praBaseDatos <> "" Then
            'grabamos el esquema y grafico en caso de que hayanos hecho algún cambio
            If simular Then Modelo.Guardar()
            AqtData.SinCambios = False
            My.Forms.OpcionesCalidad.DatosGenerales = AqtData.DameDatosGeneralesCalidad

            My.Forms.OpcionesCalidad.Contaminantes = AqtData.CalidadDameContaminantesEspecificos
            My.Forms.OpcionesCalidad.ArchivosSimulacion = AqtData.DameCalidadArchivosSimulacion
            My.Forms.OpcionesCalidad.DatosGeneralesToxicos = AqtData.CalidadDameDatosGeneralesToxicos
            My.Forms.OpcionesCalidad.Cancel_Button.Visible = True
            Dim auxEsc As AQTData.AQTDataSet.EscenarioRow
            auxEsc = AqtData.DameEscenarioActual
            'Editar los parametros (no tienen panel fijo):Contaminantes de calidad
            If My.Forms.OpcionesCalidad.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    'actualizamos en la BBDD los datos generales.
                    'Hay que actualizarlo porque nuevo proyecto solo lo actualiza si pulsan aceptar

                    AqtData.UpdateDatosGeneralesCalidad(My.Forms.OpcionesCalidad.DatosGenerales)
                    ' General data and file settings are saved at once. The contaminant table is
                    ' saved only after the reconciliation below, which reads Added and Deleted row
                    ' states through GetChanges.
                    AqtData.UpdateCalidadArchivosSimulacion(My.Forms.OpcionesCalidad.ArchivosSimulacion)

                    '1er orden
                    Dim tablaOK As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable
                    tablaOK = My.Forms.OpcionesCalidad.Contaminantes
                    ' GetChanges returns Nothing when no row has the requested state, hence this
                    ' check. Each added contaminant is crossed with each element from
                    ' DameListaElemContaPrimerOrden, and the element's CodTipoElem picks the rows
                    ' to create.
                    If Not IsNothing(tablaOK.GetChanges(DataRowState.Added)) Then
                        For Each dg As AQTData.AQTDataSet.MCDatosGeneralesContaminantesRow In tablaOK.GetChanges(DataRowState.Added).Rows
                            For Each aux As AQTData.AQTDataSet.TAuxEscElemRow In AqtData.DameListaElemContaPrimerOrden()

                                ' Worked example: a new contaminant with IdCont 3 gives a type 12
                                ' element arbitrary-contaminant, initial-condition and diffuse
                                ' rows for 3. Types 50 to 52 get arbitrary-contaminant and diffuse
                                ' rows, types 90 and 40 only a depuración row, and types 53 and 54
                                ' nothing.
                                Select Case aux.CodTipoElem 'depende del tipo de elemento
                                    ' Types 110 through 117 each get only an initial-condition
                                    ' row. The separate Case branches do the same thing.
                                    Case 110, 111, 114
                                        AqtData.NewMC_CondInicialRowsA(aux.CodElemento, dg.IdCont)

                                    Case 113, 117
                                        AqtData.NewMC_CondInicialRowsA(aux.CodElemento, dg.IdCont)

                                    Case 116
                                        AqtData.NewMC_CondInicialRowsA(aux.CodElemento, dg.IdCont)

                                    Case 115
                                        AqtData.NewMC_CondInicialRowsA(aux.CodElemento, dg.IdCont)

                                    Case 112
                                        AqtData.NewMC_CondInicialRowsA(aux.CodElemento, dg.IdCont)

                                    Case 50, 51, 52 'carga difusa
                                        AqtData.NewMC_ContaminantesArbitrariosRowsB(aux.CodElemento, dg.IdCont)
                                        AqtData.NewMC_ContaminacionDifusaRowsA(aux.CodElemento, dg.IdCont)

                                    Case 90
                                        AqtData.NewMC_DepuracionRowsA(aux.CodElemento, dg.IdCont)

                                    Case 53

                                    Case 54

                                    Case 12
                                        AqtData.NewMC_ContaminantesArbitrariosRowsB(aux.CodElemento, dg.IdCont)

                                        AqtData.NewMC_CondInicialRowsA(aux.CodElemento, dg.IdCont)
                                        AqtData.NewMC_ContaminacionDifusaRowsA(aux.CodElemento, dg.IdCont)

                                    Case 40
                                        AqtData.NewMC_DepuracionRowsA(aux.CodElemento, dg.IdCont)

                                End Select
                            Next
                        Next
                    End If
                    If Not IsNothing(tablaOK.GetChanges(DataRowState.Deleted)) Then
                        For Each dg As AQTData.AQTDataSet.MCDatosGeneralesContaminantesRow In tablaOK.GetChanges(DataRowState.Deleted).Rows
                            Dim IdCont As Integer
                            ' A deleted row cannot be read through its current version, so idCont
                            ' comes from DataRowVersion.Original. That id is then removed from the
                            ' initial-condition, depuración, diffuse-load and first-order tables.
                            IdCont = CInt(dg("idCont", DataRowVersion.Original))
                            AqtData.BorrarContaminanteMCCondIni(IdCont)
                            AqtData.BorrarContaminanteMCDepuracion(IdCont)
                            AqtData.BorrarContaminanteMCCargaDifusa(IdCont)
                            AqtData.BorrarContaminanteMC1erOrden(IdCont)

                        Next
                    End If
                    ' Saved only now, so that the Added and Deleted reconciliation above has
                    ' already run on the dialog's row states.
                    AqtData.UpdateCalidadContaminantes(My.Forms.OpcionesCalidad.Contaminantes)

                    'Toxicos
                    Dim tabla As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable
                    ' Toxics follow the same pattern, but they cross added rows with
                    ' DameListaElementos instead of DameListaElemContaPrimerOrden. Concentration
                    ' rows are added for every listed type; types 50 to 52 and 12 also get toxic
                    ' rows.
                    tabla = My.Forms.OpcionesCalidad.DatosGeneralesToxicos
                    If Not IsNothing(tabla.GetChanges(DataRowState.Added)) Then
                        For Each dg As AQTData.AQTDataSet.MCTX_DatosGeneralesRow In tabla.GetChanges(DataRowState.Added).Rows
                            For Each aux As AQTData.AQTDataSet.TAuxEscElemRow In AqtData.DameListaElementos()

                                Select Case aux.CodTipoElem 'depende del tipo de elemento
                                    Case 110, 111, 114
                                        AqtData.NewMCTX_ConcentracionesRows(aux.CodElemento, dg.idCont)


                                    Case 113, 117
                                        AqtData.NewMCTX_ConcentracionesRows(aux.CodElemento, dg.idCont)

                                    Case 116
                                        AqtData.NewMCTX_ConcentracionesRows(aux.CodElemento, dg.idCont)

                                    Case 115
                                        AqtData.NewMCTX_ConcentracionesRows(aux.CodElemento, dg.idCont)

                                    Case 112
                                        AqtData.NewMCTX_ConcentracionesRows(aux.CodElemento, dg.idCont)

                                    Case 50, 51, 52 'carga difusa
                                        AqtData.NewMCTX_ConcentracionesRows(aux.CodElemento, dg.idCont)
                                        ' Suspended-solids rows are added only for the toxic with
                                        ' idCont 1. For a type 50 element, a new toxic with idCont
                                        ' 1 adds concentration, solids and toxic rows, while
                                        ' idCont 2 adds only concentration and toxic rows.
                                        If dg.idCont = 1 Then AqtData.NewMCTX_SolidosSuspRows(aux.CodElemento)
                                        AqtData.NewMCTX_ToxicosRows(aux.CodElemento, dg.idCont)

                                    Case 12
                                        AqtData.NewMCTX_ConcentracionesRows(aux.CodElemento, dg.idCont)
                                        If dg.idCont = 1 Then AqtData.NewMCTX_SolidosSuspRows(aux.CodElemento)
                                        AqtData.NewMCTX_ToxicosRows(aux.CodElemento, dg.idCont)

                                    Case 90
                                        AqtData.NewMCTX_ConcentracionesRows(aux.CodElemento, dg.idCont)

                                    Case 40
                                        AqtData.NewMCTX_ConcentracionesRows(aux.CodElemento, dg.idCont)

                                End Select
                            Next
                        Next
                    End If
                    If Not IsNothing(tabla.GetChanges(DataRowState.Deleted)) Then
                        For Each dg As AQTData.AQTDataSet.MCTX_DatosGeneralesRow In tabla.GetChanges(DataRowState.Deleted).Rows
                            Dim IdCont As Integer
                            ' For a deleted toxic, only its concentration rows are removed, using
                            ' the Original idCont.
                            IdCont = CInt(dg("idCont", DataRowVersion.Original))
                            AqtData.BorrarContaminanteConcentracionesToxicos(IdCont)
                        Next
                    End If
                    AqtData.UpdateDatosGeneralesToxicos(My.Forms.OpcionesCalidad.DatosGeneralesToxicos)

                    ' Only when simulating: the scenario row is saved with TipoModelo 6 and the
                    ' data files are written. If EscribeGescal returns error text, that text is
                    ' shown and the method exits before any executable runs.
                    If simular Then
                        'Cambiamos el tipo de modelo, actualizamos el BD y creamos los archivos de datos
                        auxEsc.TipoModelo = 6
                        AqtData.UpdateEscenario(auxEsc)

                        Dim Gescal As New EscrituraGescal
                        Dim errorDatos As String
                        errorDatos = Gescal.EscribeGescal(AqtData.praBaseDatos, AqtData.praCodEscenario)
                        Gescal.Dispose()
                        If errorDatos <> "" Then
                            MsgBox(errorDatos, MsgBoxStyle.Critical)
                            Exit Sub

                        End If
                        Dim PathInicial As String
                        PathInicial = Directory.GetCurrentDirectory()
                        ' As with the other executable, the scenario folder is the working
                        ' directory during the run. The Finally restores the original directory
                        ' even if Shell throws.
                        Directory.SetCurrentDirectory(AqtData.praPathBaseDatos & AqtData.praPathEscenario)
                        'Ejecutar el gescal y consultar los resultados
                        Try
                            ' Waits up to 60 seconds for the quality executable; after that
                            ' control returns while the executable may still be running.
                            Shell(Chr(34) & My.Application.Info.DirectoryPath & "\gescal.exe" & Chr(34), AppWinStyle.NormalFocus, True, 60000)
                        Finally
                            Directory.SetCurrentDirectory(PathInicial)
                        End Try
                    End If

                Catch ex As Exception
                    ' An exception from saving, matching the contaminant rows or running the
                    ' executable is shown here as a critical message.
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                End Try

            End If
            'Actualizar el visor para que las etiquetas de elementos se repinten... (En caso de que asi ser pudiera haber cambiado)
            chVisor.Repintar()
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If


    End Sub
#End Region

#Region "Menú--->Edición--->Asignar Nudo final / convertir a nudo"

    ''' <summary>
    ''' Wired to DropDownOpening, not Click. Each time the menu opens, mnuNudoFinal is enabled only
    ''' when the element selected in chVisor.Esquema is a Nudo. Without a database it shows the
    ''' message on every opening and leaves the item as it was.
    ''' </summary>
    Private Sub EditarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditarToolStripMenuItem.DropDownOpening
        If AqtData.praBaseDatos <> "" Then
            If chVisor.Esquema.TipoElemento = Global.AQTData.Data.TipoElemento.Nudo Then
                mnuNudoFinal.Enabled = True
            Else
                mnuNudoFinal.Enabled = False
            End If
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Assigning the final node is refused when DameNudoOrigen returns a positive value for the
    ''' selected code. Otherwise the shape and the stored element row are both given the NudoFinal
    ''' name and number 0.
    ''' </summary>
    Private Sub mnuAsiganarNudoFinal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAsiganarNudoFinal.Click
        If AqtData.praBaseDatos <> "" Then
            If AqtData.DameNudoOrigen(chVisor.Esquema.CodigoElemento) > 0 Then
                MsgBox(My.Resources.msgNudoFinalNoValido, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            AqtData.SinCambios = False
            ' The viewer's shape and the data row are changed separately. Both must be set, or the
            ' on-screen label and the stored NomElem/NumUser would differ.
            chVisor.Esquema.NombreElemento = My.Resources.NudoFinal
            chVisor.Esquema.NumeroPantallaElemento = 0
            Dim r As AQTData.AQTDataSet.TAuxEscElemRow
            ' The element row is fetched by the selected code, edited in place, and then saved
            ' through UpdateEscElemRow.
            r = AqtData.DameEscElemRow(chVisor.Esquema.CodigoElemento)
            r.NomElem = My.Resources.NudoFinal
            r.NumUser = 0
            AqtData.UpdateEscElemRow(r)
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub
#End Region

End Class

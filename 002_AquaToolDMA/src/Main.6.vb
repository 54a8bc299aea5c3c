' These methods edit one model element, identified by its row code, through a modal form. Each one
' gives the form the element taken from Modelo.ElementosDelModelo, the OptiGes and GesCal
' modelling flags and any lookup lists it needs, and then shows the dialog. When the user confirms
' with OK, the method refreshes the property grid, pushes the element's name into the scenario row
' and the topology, and writes back the extra tables that belong to the current modelling mode.
' Each method returns True only when the dialog returns OK (SubCuenca also requires validation to
' pass). An exception in the outer block shows a critical message and returns False.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Windows.Forms.DataVisualization.Charting
Imports TD.SandDock
Imports System.Math
Imports AquaTool.Elementos
Imports AquaTool.DatosProyecto
Imports AquaTool.VisorElementos
Imports DotSpatial.Data
Imports DotSpatial.Topology
Imports System.Drawing

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Base de Datos
    'Modelo

#Region " Edición Elementos "
    ''' <summary>
    ''' Editar elemento del modelo
    ''' </summary>
    ''' <param name="CodElemento">Codigo del elemento en la BBDD (renglón)</param>
    ''' <returns>True si se ha editado el elemento</returns>
    ''' <remarks></remarks>
    Private Function EditarAportacion(ByVal CodElemento As Integer) As Boolean
        ' Holds the dialog result that decides whether anything is written back.
        Dim oRespu As DialogResult
        Try
            ' Both flags are set before the element is assigned and the dialog shown, so the form
            ' knows the active modelling modes when it opens.
            Aportacion.EsOptiGes = AqtData.praModelarOptiGes
            Aportacion.EsGesCal = AqtData.praModelarGesCal
            Aportacion.ey = Modelo.ElementosDelModelo(CodElemento)
            ' Active contaminants and the general toxic data are passed as lookup tables for the
            ' form to use.
            Aportacion.Contaminantes = AqtData.CalidadDameContaminantesActivos
            Aportacion.ContaminantesToxicos = AqtData.CalidadDameDatosGeneralesToxicos
            oRespu = Aportacion.ShowDialog()
            ' Cancel or any other result returns False, and nothing is written to the grid, the
            ' topology or the data store.
            If oRespu = Windows.Forms.DialogResult.OK Then
                'Actualizar PropertyGrid
                ActualizarPropertyGrid(CodElemento)
                'Actualizar Topologia
                UpdateEscElem_y_Topologia_ByModel(CodElemento, Aportacion.ey.Nombre)
                ' Only a file-based data source writes back a separate row, using the form's
                ' ElementoArchivo; every other source has no case here, so nothing extra is saved.
                Select Case Aportacion.ey.SimGes.FuenteDatos
                    Case AquaTool.Elementos.Aportacion.eFuenteDatos.Archivo
                        AqtData.UpdateAportacionArchivoRow(Aportacion.ElementoArchivo)
                End Select
                If AqtData.praModelarGesCal Then
                End If

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any failure during setup, the dialog or the updates ends up here. Updates that had
            ' already run before the exception are not undone.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function
    Private Function EditarSubCuenca(ByVal CodElemento As Integer) As Boolean
        Dim oRespu As DialogResult
        Dim resultado As Boolean
        Try
            ' SubCuenca also gets the element's scenario row, which later supplies the name used
            ' for the topology update.
            SubCuenca.Escenario = AqtData.DameEscElemRow(CodElemento)
            SubCuenca.Elemento = Modelo.ElementosDelModelo(CodElemento)
            oRespu = SubCuenca.ShowDialog()

            If oRespu = DialogResult.OK Then
                'Actualizar PropertyGrid
                ActualizarPropertyGrid(CodElemento)
                Dim ey As AquaTool.Elementos.SubCuenca
                ey = SubCuenca.Elemento
                'Actualizar Topologia
                UpdateEscElem_y_Topologia_ByModel(CodElemento, SubCuenca.Escenario.NomElem)

                ' After a confirmed edit the result depends on validation. An OK followed by a
                ' failed validation returns False, even though the grid and topology updates have
                ' already been applied.
                resultado = ValidarElemento(CodElemento)
            Else
                resultado = False
            End If
            ' Disposal runs after both OK and cancel, but it is skipped when an exception jumps to
            ' the Catch.
            SubCuenca.Dispose()
            Return resultado

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try

    End Function
    Private Function EditarBombeoAdicional(ByVal CodElemento As Integer) As Boolean
        Dim oRespu As DialogResult
        Try
            BombeoAdicional.EsOptiGes = AqtData.praModelarOptiGes
            BombeoAdicional.EsGesCal = AqtData.praModelarGesCal
            ' The edited element is read back from Bombeo after the dialog closes, for the
            ' topology name.
            BombeoAdicional.Bombeo = Modelo.ElementosDelModelo(CodElemento)
            oRespu = BombeoAdicional.ShowDialog()
            If oRespu = Windows.Forms.DialogResult.OK Then
                'Actualizar PropertyGrid
                ActualizarPropertyGrid(CodElemento)
                'Actualizar Topologia
                UpdateEscElem_y_Topologia_ByModel(CodElemento, BombeoAdicional.Bombeo.Nombre)
                ' The form is disposed before returning on both the OK and the cancel branch.
                BombeoAdicional.Dispose()
                Return True
            Else
                BombeoAdicional.Dispose()
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Editar central hidroeléctrica
    ''' </summary>
    ''' <param name="CodElemento"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function EditarCentralHidro(ByVal CodElemento As Integer) As Boolean
        Dim oRespu As DialogResult
        Try
            ' With SimRisk modelling off, the SimRisk tab is closed before the dialog opens.
            ' Nothing here reopens it when the flag is on.
            If AqtData.praModelarSimRisk = False Then ' Si no es RISK SimRisk no se modela
                CentralHidro.tdSimRisk.Close()
            End If
            CentralHidro.EsOptiGes = AqtData.praModelarOptiGes
            CentralHidro.EsGesCal = AqtData.praModelarGesCal
            CentralHidro.ez = Modelo.ElementosDelModelo(CodElemento)
            ' Reservoir and indicator lists are refreshed from the data store on every edit, so
            ' the form offers current choices.
            CentralHidro.ListaEmbalses = AqtData.DameListaEmbalses
            CentralHidro.ListaIndicadores = AqtData.DameListaIndicadores
            oRespu = CentralHidro.ShowDialog()
            If oRespu = Windows.Forms.DialogResult.OK Then
                'Actualizar PropertyGrid
                ActualizarPropertyGrid(CodElemento)
                'Actualizar Topologia
                UpdateEscElem_y_Topologia_ByModel(CodElemento, CentralHidro.ez.Nombre)
                ' Any failure in RelSecundarias is swallowed, so the edit still returns True after
                ' the grid and topology have been updated.
                Try
                    RelSecundarias(CodElemento)
                Catch ex As Exception
                End Try

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Editar conducción de agua tipo 1
    ''' </summary>
    ''' <param name="CodElemento">Codigo del elemento en la BBDD (renglón)</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function EditarConduccion1(ByVal CodElemento As Integer) As Boolean
        Dim oRespu As DialogResult
        Try
            Conduccion1.EsOptiGes = AqtData.praModelarOptiGes
            Conduccion1.EsGesCal = AqtData.praModelarGesCal
            Conduccion1.Conduccion = Modelo.ElementosDelModelo(CodElemento)
            Conduccion1.ListaIndicadores = AqtData.DameListaIndicadores
            ' All three mode tabs are closed first, and then only the ones for the current mode
            ' are reopened. If OptiGes is on, only the OptiGes tab opens. Otherwise the SimGes tab
            ' opens, plus the quality tab when GesCal is on. OptiGes therefore wins over GesCal.
            Conduccion1.tdOptiges.Close()
            Conduccion1.tdCalidad.Close()
            Conduccion1.tdSimGes.Close()

            If AqtData.praModelarOptiGes = True Then
                Conduccion1.tdOptiges.Open()
                ' The cost table is loaded only in OptiGes mode, and it is saved back in the same
                ' mode after OK.
                Conduccion1.CosteTramo = AqtData.DameCosteTramoConduccion(CodElemento)
                ' If the element has no cost rows yet, a new one is created and the table is
                ' fetched again, so the dialog edits stored data rather than an empty table.
                If Conduccion1.CosteTramo.Rows.Count = 0 Then
                    AqtData.NewConduccionCosteTramo(CodElemento)
                    Conduccion1.CosteTramo = AqtData.DameCosteTramoConduccion(CodElemento)
                End If
            Else
                If AqtData.praModelarGesCal = True Then
                    Conduccion1.tdCalidad.Open()
                    Try
                        Conduccion1.ListaCurvasModulacion()
                        Dim t As AQTData.AQTDataSet.MC_DatosGeneralesDataTable = AqtData.DameDatosGeneralesCalidad
                        If t.Rows.Count > 0 Then
                            ' Only the first row of the general quality data sets the temperature
                            ' method. Any further rows are ignored, and with no rows the method is
                            ' set to 0.
                            Conduccion1.ModelaTemp = CType(t.Rows(0), AQTData.AQTDataSet.MC_DatosGeneralesRow).MetodoTemp
                        Else
                            Conduccion1.ModelaTemp = 0
                        End If

                        Conduccion1.DatosGenerales = AqtData.CalidadDameDatosGeneralesConducciones(CodElemento)

                        Conduccion1.MC_Temperatura = AqtData.CalidadMCTemperatura(CodElemento, -2)

                        Conduccion1.MC_Oxigeno = AqtData.CalidadDameMCOxigenoDisuelto(CodElemento)
                        ' The oxygen general data is built from the oxygen modulation table loaded
                        ' on the line above, so that line has to run first.
                        Conduccion1.MCDCOxigeno = AqtData.CalidadDGOxigeno(CodElemento, Conduccion1.MC_Oxigeno)

                        Conduccion1.MCContaArbitrarios = AqtData.CalidadDameMCContaArbitrarios(CodElemento)
                        Conduccion1.MCContaminacionDifusa = AqtData.CalidadDameContaminacionDifusa(CodElemento)

                        Conduccion1.Solidos = AqtData.CalidadDameToxicosSolidosSuspendidos(CodElemento)
                        Conduccion1.Toxicos = AqtData.CalidadDameToxicosToxicos(CodElemento)

                        Conduccion1.Contaminantes = AqtData.CalidadDameDatosGeneralesToxicos
                        Conduccion1.ToxicosInicial = AqtData.CalidadDameConcentracionesToxicos(CodElemento)
                    Catch ex As Exception
                        ' A failure while loading any quality table abandons the edit with False
                        ' before the dialog is shown.
                        MsgBox(ex.Message)
                        Return False
                    End Try
                End If
                ' The SimGes tab opens both in plain simulation and in GesCal mode.
                Conduccion1.tdSimGes.Open()
            End If

            oRespu = Conduccion1.ShowDialog()
            If oRespu = Windows.Forms.DialogResult.OK Then
                'Actualizar PropertyGrid
                ActualizarPropertyGrid(CodElemento)
                'Actualizar Topologia
                UpdateEscElem_y_Topologia_ByModel(CodElemento, Conduccion1.Conduccion.Nombre)
                'Editar elementos calidad
                If AqtData.praModelarOptiGes = False Then
                    If AqtData.praModelarGesCal = True Then
                        'Datos Generales
                        Try
                            AqtData.UpdateCalidadDGConducciones(CodElemento, Conduccion1.DatosGenerales)
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                        'Modulaciones de Temperatura
                        Try
                            AqtData.UpdateCalidadMCTemperatura(Conduccion1.MC_Temperatura)
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                        'Oxígeno
                        Try
                            AqtData.UpdateCalidadOxigeno(CodElemento, Conduccion1.MCDCOxigeno, Conduccion1.MC_Oxigeno)
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                        'Contaminación con arbritarios
                        Try
                            AqtData.UpdateCalidadMCContaArbitrarios(Conduccion1.MCContaArbitrarios)
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                        'Modulación de MCContaminacionDifusa
                        Try
                            AqtData.UpdateCalidadMCContaminacionDifusa(Conduccion1.MCContaminacionDifusa)
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                        'Sólidos Suspendidos
                        Try
                            AqtData.UpdateCalidadToxicosSolidosSuspendidos(Conduccion1.Solidos)
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                        'Toxicos
                        Try
                            AqtData.UpdateCalidadToxicosToxicos(Conduccion1.Toxicos)
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                        'Concentraciones iniciales de toxicos
                        Try
                            AqtData.UpdateCalidadConcentracionesToxicos(Conduccion1.ToxicosInicial)
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    End If
                Else
                    ' In OptiGes mode the edited cost rows are saved through
                    ' UpdateTauxMensualMedio.
                    AqtData.UpdateTauxMensualMedio(Conduccion1.CosteTramo)
                End If
                Try
                    ' As in EditarCentralHidro, failures here are ignored and do not change the
                    ' result.
                    RelSecundarias(CodElemento)
                Catch ex As Exception

                End Try

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Editar conducción de agua tipo 2
    ''' </summary>
    ''' <param name="CodElemento"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function EditarConduccion2(ByVal CodElemento As Integer) As Boolean
        Dim oRespu As DialogResult
        Try
            'Lista de todos los acuiferos del modelo
            Modelo.ListaAcuiferos = AqtData.DameListaAcuiferos

            Conduccion2.EsOptiGes = AqtData.praModelarOptiGes
            Conduccion2.EsGesCal = AqtData.praModelarGesCal
            Conduccion2.Conduccion = Modelo.ElementosDelModelo(CodElemento)

            ' The elementary action list is passed to the form as a lookup.
            Conduccion2.AccionesElementales = AqtData.DameListaAccElem

            ' Conduccion2 has no OptiGes tab. The quality tab opens only when GesCal is on, and
            ' the SimGes tab always opens.
            Conduccion2.tdCalidad.Close()
            Conduccion2.tdSimGes.Close()

            'Modela Calidad
            If AqtData.praModelarGesCal Then
                Conduccion2.tdCalidad.Open()
                ' Unlike Conduccion1, a loading failure here is swallowed and the dialog still
                ' opens. Properties assigned before the failure hold the new data, and later ones
                ' keep whatever values they had before.
                Try
                    Conduccion2.ListaCurvasModulacion()
                    Dim t As AQTData.AQTDataSet.MC_DatosGeneralesDataTable = AqtData.DameDatosGeneralesCalidad
                    If t.Rows.Count > 0 Then
                        Conduccion2.ModelaTemp = CType(t.Rows(0), AQTData.AQTDataSet.MC_DatosGeneralesRow).MetodoTemp
                    Else
                        Conduccion2.ModelaTemp = 0
                    End If

                    Conduccion2.DatosGenerales = AqtData.CalidadDameDatosGeneralesConducciones(CodElemento)

                    Conduccion2.MC_Temperatura = AqtData.CalidadMCTemperatura(CodElemento, -2)

                    Conduccion2.MC_Oxigeno = AqtData.CalidadDameMCOxigenoDisuelto(CodElemento)
                    Conduccion2.MCDCOxigeno = AqtData.CalidadDGOxigeno(CodElemento, Conduccion2.MC_Oxigeno)

                    Conduccion2.MCContaArbitrarios = AqtData.CalidadDameMCContaArbitrarios(CodElemento)
                    Conduccion2.MCContaminacionDifusa = AqtData.CalidadDameContaminacionDifusa(CodElemento)

                    Conduccion2.Solidos = AqtData.CalidadDameToxicosSolidosSuspendidos(CodElemento)
                    Conduccion2.Toxicos = AqtData.CalidadDameToxicosToxicos(CodElemento)

                    Conduccion2.Contaminantes = AqtData.CalidadDameDatosGeneralesToxicos
                    Conduccion2.ToxicosInicial = AqtData.CalidadDameConcentracionesToxicos(CodElemento)
                Catch ex As Exception
                End Try
            Else
                Conduccion2.tdCalidad.Close()
            End If
            Conduccion2.tdSimGes.Open()

            oRespu = Conduccion2.ShowDialog()
            If oRespu = Windows.Forms.DialogResult.OK Then
                'Actualizar PropertyGrid
                ActualizarPropertyGrid(CodElemento)
                'Actualizar Topologia
                UpdateEscElem_y_Topologia_ByModel(CodElemento, Conduccion2.Conduccion.Nombre)
                'Editar elementos calidad
                If AqtData.praModelarGesCal Then
                    'Datos Generales
                    Try
                        AqtData.UpdateCalidadDGConducciones(CodElemento, Conduccion2.DatosGenerales)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    'Modulaciones de Temperatura
                    Try
                        AqtData.UpdateCalidadMCTemperatura(Conduccion2.MC_Temperatura)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    'Oxígeno
                    Try
                        AqtData.UpdateCalidadOxigeno(CodElemento, Conduccion2.MCDCOxigeno, Conduccion2.MC_Oxigeno)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    'Contaminación con arbritarios
                    Try
                        AqtData.UpdateCalidadMCContaArbitrarios(Conduccion2.MCContaArbitrarios)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    'Modulación de MCContaminacionDifusa
                    Try
                        AqtData.UpdateCalidadMCContaminacionDifusa(Conduccion2.MCContaminacionDifusa)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    'Sólidos Suspendidos
                    Try
                        AqtData.UpdateCalidadToxicosSolidosSuspendidos(Conduccion2.Solidos)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    'Toxicos
                    Try
                        AqtData.UpdateCalidadToxicosToxicos(Conduccion2.Toxicos)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    'Concentraciones iniciales de toxicos
                    Try
                        AqtData.UpdateCalidadConcentracionesToxicos(Conduccion2.ToxicosInicial)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
                Try
                    ' Failures in RelSecundarias are ignored, so the confirmed edit still returns
                    ' True.
                    RelSecundarias(CodElemento)
                Catch ex As Exception

                End Try

                ' The form is disposed on both the OK and the cancel branch before returning, but
                ' not when the outer Catch runs.
                Conduccion2.Dispose()
                Return True
            Else
                Conduccion2.Dispose()
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

#End Region

End Class

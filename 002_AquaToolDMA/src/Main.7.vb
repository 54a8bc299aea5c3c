' Opens modal editor dialogs for four kinds of model elements (conductions, reservoirs, demands
' and returns), each found by its element code in Modelo.ElementosDelModelo. Each method sets the
' dialog's mode flags from AqtData's praModelar* settings, closes or hides its tabs and reopens
' only those the active modes need, and loads extra tables when quality (GesCal) or SimRisk
' modelling is on. When the dialog returns OK, it refreshes the property grid, pushes the
' element's name or scenario row to the topology and writes the edited tables back through
' AqtData. The dialogs are form members reused from call to call, so each method resets their tabs
' before opening them. Each method returns True only when the dialog closes with OK, and shows
' errors in a message box instead of throwing them.
Imports System.Windows.Forms.DataVisualization
Imports AquaTool.Interfaces
Imports TD.SandDock
Imports GestorDeDatos.FuncionesSQL
Imports AquaTool.WinForms.Formularios
Imports System.Data.OleDb
Imports System.Linq
Imports AquaTool.Configuracion
Imports AquaTool.Comun
Imports AquaTool.DatosGenerales

Imports AquaTool.Elementos
Imports AquaTool.GestionEventos
Imports AquaTool.Comun.Shared.Funciones
Imports VisorTopologia

Imports TD.SandBar
Imports AquaTool.WinForms.Comun

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Formularios ACCIÓN sobre ELEMENTOS"

#Region "Elementos que modelan tramos: Conducciones, Embalse, Demandas, RetornosRetorno"
    ''' <summary>
    ''' Returns False without showing the dialog if any quality table fails to load. The reservoir
    ''' editor keeps going after a failure like that.
    ''' </summary>
    Private Function EditarConduccion3(ByVal CodElemento As Integer) As Boolean
        Try
            ' The shared aquifer list in Modelo is refreshed before the dialog opens, so the
            ' dialog works from the current aquifer set.
            Modelo.ListaAcuiferos = AqtData.DameListaAcuiferos
            Conduccion3.EsOptiGes = AqtData.praModelarOptiGes
            Conduccion3.EsGesCal = AqtData.praModelarGesCal
            Conduccion3.Conduccion = Modelo.ElementosDelModelo.Item(CodElemento)
            ' Both tabs are closed first so that tab state from an earlier call does not carry
            ' over. tdSimGes is opened again in every mode just before ShowDialog.
            Conduccion3.tdCalidad.Close()
            Conduccion3.tdSimGes.Close()
            If AqtData.praModelarGesCal Then
                Try
                    Conduccion3.tdCalidad.Open()
                    Conduccion3.ListaCurvasModulacion()
                    ' The temperature method is read from the first row of the general quality
                    ' table. An empty table gives 0.
                    Dim dtMCDatosGeneralesCalidad As AQTData.AQTDataSet.MC_DatosGeneralesDataTable = AqtData.DameDatosGeneralesCalidad()
                    If dtMCDatosGeneralesCalidad.Rows.Count > 0 Then
                        Conduccion3.ModelaTemp = CType(dtMCDatosGeneralesCalidad.Rows(0), AQTData.AQTDataSet.MC_DatosGeneralesRow).MetodoTemp
                    Else
                        Conduccion3.ModelaTemp = 0
                    End If
                    Conduccion3.DatosGenerales = AqtData.CalidadDameDatosGeneralesConducciones(CodElemento)
                    ' The second argument differs by caller: -2 here, and -1 and 0 for the
                    ' reservoir's two temperature tables.
                    Conduccion3.MC_Temperatura = AqtData.CalidadMCTemperatura(CodElemento, -2)
                    Conduccion3.MC_Oxigeno = AqtData.CalidadDameMCOxigenoDisuelto(CodElemento)

                    ' This call takes the oxygen table loaded on the line before, so the two loads
                    ' must stay in this order.
                    Conduccion3.MCDCOxigeno = AqtData.CalidadDGOxigeno(CodElemento, Conduccion3.MC_Oxigeno)
                    Conduccion3.MCContaArbitrarios = AqtData.CalidadDameMCContaArbitrarios(CodElemento)
                    Conduccion3.MCContaminacionDifusa = AqtData.CalidadDameContaminacionDifusa(CodElemento)
                    Conduccion3.Solidos = AqtData.CalidadDameToxicosSolidosSuspendidos(CodElemento)
                    Conduccion3.Toxicos = AqtData.CalidadDameToxicosToxicos(CodElemento)
                    Conduccion3.Contaminantes = AqtData.CalidadDameDatosGeneralesToxicos()
                    Conduccion3.ToxicosInicial = AqtData.CalidadDameConcentracionesToxicos(CodElemento)

                Catch ex As Exception
                    ' Any load failure leaves the dialog unshown and ends the edit as cancelled.
                    MsgBox(ex.Message)
                    Return False
                End Try
            Else
                Conduccion3.tdCalidad.Close()
            End If
            Conduccion3.tdSimGes.Open()
            If Conduccion3.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The property grid is refreshed first, then the topology is updated by element
                ' code and by the name the user may have changed.
                ActualizarPropertyGrid(CodElemento)
                UpdateEscElem_y_Topologia_ByModel(CodElemento, Conduccion3.Conduccion.Nombre)
                ' Each quality table is saved in its own Try, so one failed write does not stop
                ' the others. Failures are only shown to the user, and the method still returns
                ' True.
                If (AqtData.praModelarGesCal) Then
                    Try
                        AqtData.UpdateCalidadDGConducciones(CodElemento, Conduccion3.DatosGenerales)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    Try
                        AqtData.UpdateCalidadMCTemperatura(Conduccion3.MC_Temperatura)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    Try
                        AqtData.UpdateCalidadOxigeno(CodElemento, Conduccion3.MCDCOxigeno, Conduccion3.MC_Oxigeno)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    Try
                        AqtData.UpdateCalidadMCContaArbitrarios(Conduccion3.MCContaArbitrarios)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    Try
                        AqtData.UpdateCalidadMCContaminacionDifusa(Conduccion3.MCContaminacionDifusa)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    Try
                        AqtData.UpdateCalidadToxicosSolidosSuspendidos(Conduccion3.Solidos)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    Try
                        AqtData.UpdateCalidadToxicosToxicos(Conduccion3.Toxicos)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    Try
                        AqtData.UpdateCalidadConcentracionesToxicos(Conduccion3.ToxicosInicial)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
                Try
                    ' Errors from RelSecundarias are ignored without any message and do not change
                    ' the True result.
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
    ''' EsSimGes is always the inverse of EsOptiGes, so exactly one of the two engine tabs is
    ''' opened. The quality and SimRisk tabs are added on top of it.
    ''' </summary>
    Private Function EditarEmbalse(ByVal CodElemento As Integer) As Boolean
        Try
            Embalse.EsOptiGes = AqtData.praModelarOptiGes
            Embalse.EsSimGes = Not AqtData.praModelarOptiGes
            Embalse.EsGesCal = AqtData.praModelarGesCal
            Embalse.fb = Modelo.ElementosDelModelo.Item(CodElemento)
            ' All four tabs are hidden before the mode checks reopen the ones needed.
            Embalse.tdCalidad.Hide()
            Embalse.tdOptiges.Hide()
            Embalse.tdSimges.Hide()
            Embalse.tdSimRisk.Hide()
            If (AqtData.praModelarOptiGes) Then
                Embalse.tdOptiges.Open()
            Else
                ' SimRisk risk and probability data are loaded only when OptiGes is off. The save
                ' block below uses the same condition.
                If AqtData.praModelarSimRisk Then
                    Embalse.SimRiskRiesgoEmbalse = AqtData.DameSimRiskRiesgoEmbalse(CodElemento)
                    Embalse.SimRiskCalcProb = AqtData.DameSimRiskCalcProbEmbalse(CodElemento)
                    Embalse.tdSimRisk.Open()
                End If
                Embalse.tdSimges.Open()
            End If
            If AqtData.praModelarGesCal Then
                Embalse.tdCalidad.Open()
            End If
            ' The scenario row is loaded before the dialog opens. On OK it is passed whole to
            ' UpdateEscElem_y_Topologia, not updated by code and name as the conduction and demand
            ' editors do.
            Embalse.Escenario = AqtData.DameEscElemRow(CodElemento)
            If (AqtData.praModelarGesCal) Then
                ' A failure while loading quality data is shown, but the dialog still opens with
                ' whatever was loaded before the error.
                Try
                    Embalse.ListaCurvasModulacion()
                    Dim dtMCDatosGeneralesCalidad As AQTData.AQTDataSet.MC_DatosGeneralesDataTable = AqtData.DameDatosGeneralesCalidad()
                    If dtMCDatosGeneralesCalidad.Rows.Count > 0 Then
                        Embalse.ModelaTemp = CType(dtMCDatosGeneralesCalidad.Rows(0), AQTData.AQTDataSet.MC_DatosGeneralesRow).MetodoTemp
                    Else
                        Embalse.ModelaTemp = 0
                    End If
                    Embalse.DatosGenerales = AqtData.CalidadDameDatosGeneralesEmbalses(CodElemento)
                    ' Two separate temperature tables are kept, one read with -1 and one with 0.
                    ' Each is saved back separately on OK.
                    Embalse.MCTemperaturaEpi = AqtData.CalidadMCTemperatura(CodElemento, -1)
                    Embalse.MCTemperaturaHipo = AqtData.CalidadMCTemperatura(CodElemento, 0)
                    Embalse.MC_Oxigeno = AqtData.CalidadDameMCOxigenoDisuelto(CodElemento)
                    Embalse.MCDCOxigeno = AqtData.CalidadDGOxigeno(CodElemento, Embalse.MC_Oxigeno)
                    Embalse.MCContaArbitrarios = AqtData.CalidadDameMCContaArbitrarios(CodElemento)
                    Embalse.Contaminantes = AqtData.CalidadDameContaminantes()
                    Embalse.MCCondIniciales = AqtData.CalidadDameCondIniciales(CodElemento)
                    Embalse.MCContaminacionDifusa = AqtData.CalidadDameContaminacionDifusa(CodElemento)
                    Embalse.Solidos = AqtData.CalidadDameToxicosSolidosSuspendidos(CodElemento)
                    Embalse.Toxicos = AqtData.CalidadDameToxicosToxicos(CodElemento)
                    Embalse.ContaminantesToxicos = AqtData.CalidadDameDatosGeneralesToxicos()
                    Embalse.ToxicosInicial = AqtData.CalidadDameConcentracionesToxicos(CodElemento)

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
            If Embalse.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The property grid is refreshed both before and after the scenario row is written
                ' to the topology.
                ActualizarPropertyGrid(CodElemento)
                UpdateEscElem_y_Topologia(Embalse.Escenario)
                ActualizarPropertyGrid(CodElemento)
                ' This save uses the same guard as loading: SimRisk on and OptiGes off.
                If AqtData.praModelarSimRisk AndAlso Not AqtData.praModelarOptiGes Then
                    AqtData.UpdateRKEstadisticas(Embalse.SimRiskRiesgoEmbalse)
                    AqtData.UpdateRKEstadisticas(Embalse.SimRiskCalcProb)
                End If
                If (AqtData.praModelarGesCal) Then
                    Try
                        AqtData.UpdateCalidadDGEmbalses(CodElemento, Embalse.DatosGenerales)
                    Catch ex As Exception
                        ' The message prefixes name the table whose save failed. The three
                        ' toxic-substance saves below carry no prefix.
                        MsgBox("DGEmbalses:" + ex.Message)
                    End Try
                    Try
                        AqtData.UpdateCalidadMCTemperatura(Embalse.MCTemperaturaEpi)
                    Catch ex As Exception
                        MsgBox("MCTemperatura:" + ex.Message)
                    End Try
                    Try
                        AqtData.UpdateCalidadMCTemperatura(Embalse.MCTemperaturaHipo)
                    Catch ex As Exception
                        MsgBox("MCTemperatura:" + ex.Message)
                    End Try
                    Try
                        AqtData.UpdateCalidadOxigeno(CodElemento, Embalse.MCDCOxigeno, Embalse.MC_Oxigeno)
                    Catch ex As Exception
                        MsgBox("Oxigeno:" + ex.Message)
                    End Try
                    Try
                        AqtData.UpdateCalidadMCContaArbitrarios(Embalse.MCContaArbitrarios)
                    Catch ex As Exception
                        MsgBox("MCContaArbitrarios:" + ex.Message)
                    End Try
                    Try
                        AqtData.UpdateCalidadCondIniciales(Embalse.MCCondIniciales)
                    Catch ex As Exception
                        MsgBox("CondIniciales:" + ex.Message)
                    End Try
                    Try
                        AqtData.UpdateCalidadMCContaminacionDifusa(Embalse.MCContaminacionDifusa)
                    Catch ex As Exception
                        MsgBox("MCContaminacionDifusa:" + ex.Message)
                    End Try
                    Try
                        AqtData.UpdateCalidadToxicosSolidosSuspendidos(Embalse.Solidos)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    Try
                        AqtData.UpdateCalidadToxicosToxicos(Embalse.Toxicos)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    Try
                        AqtData.UpdateCalidadConcentracionesToxicos(Embalse.ToxicosInicial)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
                Try
                    RelSecundarias(CodElemento)
                Catch ex As Exception
                End Try
                ' The form is disposed on both the OK and cancel paths, but not when the outer
                ' Catch handles an exception.
                Embalse.Dispose()
                Return True
            Else
                Embalse.Dispose()
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Follows the same pattern as the conduction editor but loads no quality data. With OptiGes
    ''' off it adds the SimRisk tables.
    ''' </summary>
    Private Function EditarDemanda(ByVal CodElemento As Integer) As Boolean
        Try
            Modelo.ListaAcuiferos = AqtData.DameListaAcuiferos
            Demanda.EsOptiGes = AqtData.praModelarOptiGes
            Demanda.EsGesCal = AqtData.praModelarGesCal
            Demanda.fa = Modelo.ElementosDelModelo.Item(CodElemento)
            ' The demand indicator list is given to the dialog on every call.
            Demanda.ListaIndicadores = AqtData.DameListaIndicadoresDemanda
            Demanda.tdSimRisk.Close()
            Demanda.tdOptiges.Close()
            Demanda.tdSimGes.Close()
            ' A pumping aquifer code that matches none of the loaded aquifers is reset to -1. For
            ' example, pAcuBombeo = 7 with aquifers 3 and 5 loaded becomes -1. The change is made
            ' on the model element itself, so it stays even if the user cancels.
            If Not Modelo.ListaAcuiferos.Where(Function(o) o.CodElemento = Demanda.fa.SimGes.pAcuBombeo).Count = 0 Then
            Else
                Demanda.fa.SimGes.pAcuBombeo = -1
            End If
            ' The recharge aquifer code gets the same check against the refreshed aquifer list.
            If Not Modelo.ListaAcuiferos.Where(Function(o) o.CodElemento = Demanda.fa.SimGes.pAcuRecarga).Count = 0 Then
            Else
                Demanda.fa.SimGes.pAcuRecarga = -1
            End If
            ' The SimRisk tab and its data are only possible under SimGes. In OptiGes mode only
            ' the OptiGes tab is opened.
            If Not AqtData.praModelarOptiGes Then
                If AqtData.praModelarSimRisk Then
                    Demanda.tdSimRisk.Open()
                    Demanda.SimRiskRiesgoDemanda = AqtData.DameSimRiskRiesgoDemanda(CodElemento)
                    Demanda.SimRiskCalcProb = AqtData.DameSimRiskCalcProbDemanda(CodElemento)
                End If
                Demanda.tdSimGes.Open()
            Else
                Demanda.tdOptiges.Open()
            End If
            If Demanda.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ActualizarPropertyGrid(CodElemento)
                UpdateEscElem_y_Topologia_ByModel(CodElemento, Demanda.fa.Nombre)
                ' The SimRisk tables are saved under the same guard used to load them, so nothing
                ' is written when they were never loaded.
                If Not AqtData.praModelarOptiGes Then
                    If AqtData.praModelarSimRisk Then
                        AqtData.UpdateRKEstadisticas(Demanda.SimRiskRiesgoDemanda)
                        AqtData.UpdateRKEstadisticas(Demanda.SimRiskCalcProb)
                    End If
                End If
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
    ''' The quality tables are taken from the element's own GesCal.Datos rather than from AqtData.
    ''' No quality tables are written back and RelSecundarias is not called.
    ''' </summary>
    Private Function EditarRetorno(ByVal CodElemento As Integer) As Boolean
        Try
            Retorno.EsOptiGes = AqtData.praModelarOptiGes
            Retorno.EsGesCal = AqtData.praModelarGesCal
            Retorno.Escenario = AqtData.DameEscElemRow(CodElemento)
            Retorno.fe = Modelo.ElementosDelModelo.Item(CodElemento)
            Retorno.tdCalidad.Close()
            ' The quality label is shown or hidden together with the quality tab, and both are
            ' turned on only in GesCal mode.
            Retorno.lblCalidad.Visible = False
            If AqtData.praModelarGesCal Then
                Retorno.MCDepuracion = Retorno.fe.GesCal.Datos.MCDepuracion
                Retorno.Toxicos = Retorno.fe.GesCal.Datos.Toxicos
                Retorno.tdCalidad.Open()
                Retorno.lblCalidad.Visible = True
            End If
            If Retorno.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ActualizarPropertyGrid(CodElemento)
                ' As with the reservoir, the scenario row loaded before the dialog opened is
                ' pushed back to the topology.
                UpdateEscElem_y_Topologia(Retorno.Escenario)
                Retorno.Dispose()
                Return True
            Else
                Retorno.Dispose()
                Return False
            End If
        Catch ex As Exception
            ' Shown without the Critical style the other editors use. The edit is reported as not
            ' accepted.
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
#End Region
#End Region


End Class

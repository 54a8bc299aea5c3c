Imports Xunit
Imports AQTData
Imports AQTLibValidacionDatosDMA

''' <summary>Validación de un escenario antes de escribir los datos de cada modelo (010 y 005).</summary>
Public Class ValidacionPruebas

    ''' <summary>Como Main.12: un validador del escenario abierto, en la carpeta del escenario.</summary>
    Private Shared Function Validar(datos As Data, modelo As eModelos, ByRef mensaje As String) As TipoResultadoRevision
        ' The validator runs with the scenario folder as the working directory, as Main does, and
        ' the previous directory comes back in Finally even if validation throws, so later tests
        ' do not inherit the change.
        Dim anterior As String = IO.Directory.GetCurrentDirectory()
        IO.Directory.SetCurrentDirectory(IO.Path.Combine(IO.Path.GetDirectoryName(datos.praBaseDatos), datos.DameEscenarioActual().PathEscenario))
        Try
            ' The message starts empty, so an empty message afterwards means the validator
            ' reported nothing for this run.
            mensaje = ""
            Return New clsValidador(datos.praBaseDatos, datos.praCodEscenario).Escenario(mensaje, modelo)
        Finally
            IO.Directory.SetCurrentDirectory(anterior)
        End Try
    End Function

    ''' <summary>
    ''' This is the baseline: the schema from EscrituraPruebas.ProyectoConEsquema, left unchanged,
    ''' gives SinErrores and no message text.
    ''' </summary>
    <Fact>
    Public Sub SimgesEsquemaCorrecto()
        Dim mensaje As String = Nothing
        Dim resultado As TipoResultadoRevision = Validar(EscrituraPruebas.ProyectoConEsquema(), eModelos.eSimges, mensaje)
        Assert.True(String.IsNullOrEmpty(mensaje), mensaje)
        Assert.Equal(TipoResultadoRevision.SinErrores, resultado)
    End Sub

    <Fact>
    Public Sub SimgesConduccionSinOrigen()
        Dim datos As Data = EscrituraPruebas.ProyectoConEsquema()
        ' Element 12 gets origin node 99 and is written back with UpdateEscElemRow before
        ' validating; the test expects the result not to be SinErrores and the message to name
        ' "Río 1".
        Dim conduccion As AQTDataSet.TAuxEscElemRow = datos.DameEscElemRow(12)
        conduccion.NudoOrigen = 99
        datos.UpdateEscElemRow(conduccion)
        Dim mensaje As String = Nothing
        Assert.NotEqual(TipoResultadoRevision.SinErrores, Validar(datos, eModelos.eSimges, mensaje))
        Assert.Contains("Río 1", mensaje)
    End Sub

    <Fact>
    Public Sub SimgesDemandaSinDatos()
        Dim datos As Data = EscrituraPruebas.ProyectoConEsquema()
        ' Deleting the demand data of element 30 in the open scenario must give some error whose
        ' message names "Riego Vega".
        datos.dtaDemanda.BorrarDemanda(30, datos.praCodEscenario)
        Dim mensaje As String = Nothing
        Assert.NotEqual(TipoResultadoRevision.SinErrores, Validar(datos, eModelos.eSimges, mensaje))
        Assert.Contains("Riego Vega", mensaje)
    End Sub

    <Fact>
    Public Sub SimgesEmbalseSinVolumenMinimo()
        Dim datos As Data = EscrituraPruebas.ProyectoConEsquema()
        ' Unlike the other cases, this one requires exactly ErroresFatales when the minimum volume
        ' of element 2 is removed.
        datos.dtaTAuxMensualMedio.BorrarEmbalseVolumenMinimo(2, datos.praCodEscenario)
        Dim mensaje As String = Nothing
        Assert.Equal(TipoResultadoRevision.ErroresFatales, Validar(datos, eModelos.eSimges, mensaje))
        Assert.Contains("Embalse 1", mensaje)
    End Sub

    <Fact>
    Public Sub GescalSinResultadosDeSimges()
        Dim datos As Data = EscrituraPruebas.ProyectoConEsquema()
        Dim esc As AQTDataSet.EscenarioRow = datos.DameEscenarioActual()
        ' GesCal is switched on and saved in the scenario row; validating for GesCal must then
        ' report an error that names salanupp.tmp.
        esc.SimulaGescal = True
        datos.UpdateEscenario(esc)
        Dim mensaje As String = Nothing
        Assert.NotEqual(TipoResultadoRevision.SinErrores, Validar(datos, eModelos.eGesCal, mensaje))
        Assert.Contains("salanupp.tmp", mensaje)
    End Sub

    <Fact>
    Public Sub EvalHidEsquemaSinSubcuencas()
        ' This uses a fresh project with no elements and the AquaTool validator over the loaded
        ' element list; EvalHid on that schema must give avisoCritico with a message.
        Dim datos As Data = Proyecto.Abrir()
        Dim esc As AQTDataSet.EscenarioRow = datos.DameEscenarioActual()
        esc.SimulaEvalHid = True
        datos.UpdateEscenario(esc)
        Dim modelo As New AquaTool.Elementos.Modelo(datos)
        modelo.CargaListaElementos(-1)
        Dim mensaje As String = ""
        Dim resultado = New AquaTool.ValidacionDatos.Validador(datos, modelo.ElementosDelModelo).Esquema(mensaje, AquaTool.ValidacionDatos.eModelos.aqtEvalHid)
        Assert.Equal(AquaTool.ValidacionDatos.TipoResultadoRevision.avisoCritico, resultado)
        Assert.NotEqual("", mensaje)
    End Sub

    ''' <summary>Un retorno de la demanda al nudo final, con las filas que le da Main.NewRetorno.</summary>
    <Fact>
    Public Sub SimgesEsquemaConRetornoCorrecto()
        Dim datos As Data = EscrituraPruebas.ProyectoConEsquema()
        ' Return 50 runs from demand 30 to node 1; the next three calls add the rows
        ' Main.NewRetorno creates, all keyed by code 50, and the result must still be SinErrores.
        datos.NewEscElemRow(50, Data.TipoElemento.Retorno, "Retorno Vega", 30, 1, 1)
        datos.NewMC_DepuracionRowsA(50, -1)
        datos.NewMCTX_ConcentracionesValorDefectoRows(50)
        datos.NewRetornoRow(50, "Retorno Vega", 1)
        Dim mensaje As String = Nothing
        Dim resultado As TipoResultadoRevision = Validar(datos, eModelos.eSimges, mensaje)
        Assert.True(String.IsNullOrEmpty(mensaje), mensaje)
        Assert.Equal(TipoResultadoRevision.SinErrores, resultado)
    End Sub

End Class

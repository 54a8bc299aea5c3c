Imports Xunit
Imports AQTData

''' <summary>Escritura de los datos de los modelos de cálculo (001 DraveZa).</summary>
Public Class EscrituraPruebas

    ''' <summary>
    ''' Un esquema como lo dejan Main (Main.8 y Main.9, con las filas de calidad que crean) y las
    ''' ventanas de cada elemento: nudo final 1; embalses con su aportación media, sus sueltas y
    ''' vertidos al nudo y una conducción al nudo; una demanda con su toma desde el nudo.
    ''' </summary>
    Friend Shared Function ProyectoConEsquema(Optional embalses As Integer = 2) As Data
        ' The scenario's quality rows are created first, before any element adds its own quality
        ' rows.
        Dim datos As Data = Proyecto.Abrir()
        ' Como Main.ModelarGesCal: las filas de calidad del escenario.
        datos.NuevoEscenarioCalidad(datos.praCodEscenario)
        datos.NewEscElemRow(1, Data.TipoElemento.Nudo, "Nudo Final", 0, 0, 1)
        For i As Integer = 1 To embalses
            ' Codes follow from i: with two reservoirs, they are 2 and 3, their conductions 12 and
            ' 13, and their inflows 22 and 23.
            Dim cod As Integer = 1 + i
            datos.NewEscElemRow(cod, Data.TipoElemento.Embalse, "Embalse " & i, 0, 0, 1 + i)
            datos.NewEmbalseRow(cod)
            datos.NewEmbalseVolumenMaximo(cod)
            datos.NewEmbalseVolumenMinimo(cod)
            datos.NewEmbalseVolumenObjetivo(cod)
            datos.NewEmbalseGeometria(cod)
            datos.NewEmbalseTasaEvaporacion(cod)
            ' Reservoirs get two temperature rows, one for each flag value, while conductions get
            ' only the False one.
            datos.NewEmbalsesMC_DGRow(cod)
            datos.NewMC_OxigenoDisueltoRow(cod)
            datos.NewMC_TemperaturaRow(cod, False)
            datos.NewMC_TemperaturaRow(cod, True)
            datos.NewMC_CondInicialRowsA(cod, -1)
            datos.NewMC_ContaminacionDifusaRowsA(cod, -1)
            Dim embalse As AQTDataSet.EmbalsesRow = datos.DameEmbalseRow(cod)
            ' These values give each reservoir the releases and spills to the node that the
            ' summary describes.
            embalse.pQMaxSueltas = 100
            embalse.pNVertidos = 1
            datos.UpdateEmbalseRow(embalse)
            ' The conduction runs from reservoir cod (origin) to node 1 (destination).
            datos.NewEscElemRow(cod + 10, Data.TipoElemento.Conduccion1, "Río " & i, cod, 1, i)
            datos.NewConduccionRow(cod + 10)
            datos.NewConduccionCaudalMaximo(cod + 10)
            datos.NewConduccionCaudalMinimo(cod + 10)
            datos.NewConduccionMC_DGRow(cod + 10)
            datos.NewMC_OxigenoDisueltoRow(cod + 10)
            datos.NewMC_TemperaturaRow(cod + 10, False)
            datos.NewMC_ContaminacionDifusaRowsA(cod + 10, -1)
            ' The inflow's destination is reservoir cod.
            datos.NewEscElemRow(cod + 20, Data.TipoElemento.Aportacion, "Aportación " & i, 0, cod, i)
            datos.NewAportacionRow(cod + 20)
            datos.NewAportacionArchivoRow(cod + 20)
            Dim aportacion As AQTDataSet.AportacionRow = datos.DameAportacionRow(cod + 20)
            ' FuenteDatos is set to 1 before the monthly mean series for the same element is
            ' stored.
            aportacion.FuenteDatos = 1
            datos.UpdateAportacionRow(aportacion)
            Dim serie As New AQTDataSet.TAuxMensualMedioDataTable
            For mes As Integer = 1 To 12
                ' Twelve monthly rows are added for this inflow and scenario, with values 5 + mes,
                ' so 6 through 17. The whole table is saved in one Update.
                serie.AddTAuxMensualMedioRow(mes, 5 + mes, 202, cod + 20, datos.praCodEscenario)
            Next
            datos.dtaTAuxMensualMedio.Update(serie)
        Next
        datos.NewEscElemRow(30, Data.TipoElemento.Demanda, "Riego Vega", 0, 0, 1)
        datos.NewDemandaRow(30)
        datos.NewDemandaTotal(30)
        ' The intake joins node 1 to demand 30, and its depuration rows are created at the end.
        datos.NewEscElemRow(40, Data.TipoElemento.TomaDemanda, "Toma Vega", 1, 30, 1)
        datos.NewTomaRow(40)
        datos.NewTomaPuntaMensual(40)
        datos.NewMC_DepuracionRowsA(40, -1)
        Return datos
    End Function

    Friend Shared Function CarpetaEscenario(datos As Data) As String
        ' The scenario folder is PathEscenario of the current scenario, combined with the
        ' directory of the project database.
        Return IO.Path.Combine(IO.Path.GetDirectoryName(datos.praBaseDatos), datos.DameEscenarioActual().PathEscenario)
    End Function

    <Fact>
    Public Sub SimgesEscribeCadaElemento()
        Dim datos As Data = ProyectoConEsquema()
        ' An empty string from EscribeSimges means the file was written.
        Assert.Equal("", New DraveZa.simges().EscribeSimges(datos.praBaseDatos, 1))
        ' The file is read as ISO-8859-1 so that accented names such as "Río 1" match.
        Dim texto As String = IO.File.ReadAllText(IO.Path.Combine(CarpetaEscenario(datos), "simges.dat"), Text.Encoding.GetEncoding("ISO-8859-1"))
        For Each nombre As String In {"Embalse 1", "Embalse 2", "Río 1", "Riego Vega", "Toma Vega"}
            Assert.Contains(nombre, texto)
        Next
    End Sub

    <Fact>
    Public Sub SimgesSinLicenciaNoPasaDeLosLimitesDeEvaluacion()
        ' With three reservoirs, EscribeSimges returns a non-empty message and writes no
        ' simges.dat, whereas two reservoirs succeed.
        Dim datos As Data = ProyectoConEsquema(embalses:=3)
        Dim resultado As String = New DraveZa.simges().EscribeSimges(datos.praBaseDatos, 1)
        Assert.NotEqual("", resultado)
        Assert.False(IO.File.Exists(IO.Path.Combine(CarpetaEscenario(datos), "simges.dat")))
    End Sub

    <Fact>
    Public Sub GescalEscribeSusArchivos()
        Dim datos As Data = ProyectoConEsquema()
        Assert.Equal("", New DraveZa.EscrituraGescal().EscribeGescal(datos.praBaseDatos, 1))
        Assert.NotEmpty(IO.Directory.GetFiles(CarpetaEscenario(datos)))
    End Sub

    ''' <summary>
    ''' Una conducción sin fila de temperatura leída tras otra que sí la tiene: GESCAL le escribe la
    ''' temperatura base 0, no la de la conducción anterior.
    ''' </summary>
    <Fact>
    Public Sub GescalNoDaALaConduccionSinTemperaturaLaDeLaAnterior()
        Dim datos As Data = ProyectoConEsquema()
        Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & datos.praBaseDatos)
            cn.Open()
            ' Code 13 is the second conduction (3 + 10). Conduction 12 keeps its own temperature
            ' row and is read before it, which is the case the test guards.
            Using cmd As New OleDbCommand("DELETE FROM MC_Temperatura WHERE gtCodOrigen = 13", cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Assert.Equal("", New DraveZa.EscrituraGescal().EscribeGescal(datos.praBaseDatos, 1))
        ' The first quality simulation file named in the project is read with code page 28591,
        ' which is ISO-8859-1.
        Dim lineas() As String = IO.File.ReadAllLines(IO.Path.Combine(CarpetaEscenario(datos), datos.DameCalidadArchivosSimulacion()(0).ArchFCal), Text.Encoding.GetEncoding(28591))
        ' The header is matched as an exact line, quotes included, and the values checked are two
        ' lines below it.
        Dim i As Integer = Array.IndexOf(lineas, """TEMPERATURA""")
        Assert.Equal({"20", "0"}, lineas(i + 2).Split(" "c))
    End Sub

End Class

Imports Xunit
Imports AQTData

''' <summary>Los trabajos de la capa de datos (AQTData.Data) sobre un proyecto hecho de bdaqt.0.</summary>
Public Class DataPruebas

    ''' <summary>
    ''' Opens a freshly created database the way the main window does: set the path, build the
    ''' connection string, then check the version. The first row of the version table must report a
    ''' database version of at least 6.0.
    ''' </summary>
    <Fact>
    Public Sub AbrirProyectoComoMain()
        Dim datos As New Data
        datos.praBaseDatos = Proyecto.NuevoArchivo()
        datos.ConnectString()
        Assert.True(datos.CompruebaVersion())
        Assert.True(datos.dtaVersion.GetData()(0).BaseDatos >= 6.0)
    End Sub

    <Fact>
    Public Sub ElementosNuevosSeLeenCambianYBorran()
        Dim datos As Data = Proyecto.Abrir()
        ' The first argument is the element code and the last the user number. Conduction 3 is
        ' given origin 2, the reservoir, and destination 1, the node, and the NudoOrigen check
        ' below reads back 2.
        datos.NewEscElemRow(1, Data.TipoElemento.Nudo, "Nudo 1", 0, 0, 1)
        datos.NewEscElemRow(2, Data.TipoElemento.Embalse, "Embalse 2", 0, 0, 2)
        ' Each typed element gets its type-specific row right after its scenario row; the node
        ' gets none.
        datos.NewEmbalseRow(2)
        datos.NewEscElemRow(3, Data.TipoElemento.Conduccion1, "Conducción 3", 2, 1, 3)
        datos.NewConduccionRow(3)
        datos.NewEscElemRow(4, Data.TipoElemento.Demanda, "Demanda 4", 0, 0, 4)
        datos.NewDemandaRow(4)

        Assert.Equal("Embalse 2", datos.DameNombreElemento(2))
        Assert.Equal(Data.TipoElemento.Conduccion1, datos.DameTipoElemento(3))
        Assert.Equal(2, datos.DameEscElemRow(3).NudoOrigen)
        Assert.NotNull(datos.DameDemandaRow(4))

        Dim embalse As AQTDataSet.EmbalsesRow = datos.DameEmbalseRow(2)
        embalse.aVInicial = 12.5
        datos.UpdateEmbalseRow(embalse)
        ' aVInicial is a Single. 12.5 is exact in binary, so the round trip compares equal with no
        ' tolerance.
        Assert.Equal(12.5F, datos.DameEmbalseRow(2).aVInicial)

        ' BorraElemento also takes the type, and afterwards the demand row is gone. The scenario
        ' list drops from four elements to 4 − 1 = 3.
        datos.BorraElemento(4, Data.TipoElemento.Demanda)
        Assert.Null(datos.DameDemandaRow(4))
        Assert.Equal(3, datos.dtaEscElem.GetDataByListaElementos(datos.praCodEscenario).Count)
    End Sub

    <Fact>
    Public Sub EscenarioDesdeOtroYBorrado()
        Dim datos As Data = Proyecto.Abrir()
        datos.NewEscElemRow(1, Data.TipoElemento.Embalse, "Embalse 1", 0, 0, 1)
        datos.NewEmbalseRow(1)

        ' The fresh project has only scenario 1, so the copy gets code 2 and carries the
        ' reservoir's name with it.
        Dim nuevo As AQTDataSet.EscenarioRow = datos.CrearDesdeEscenario(datos.praBaseDatos, datos.DameEscenarioActual())
        Assert.Equal(2, nuevo.CodEscenario)
        Assert.Equal("Embalse 1", datos.dtaEscElem.GetDataByListaElementos(2).Single().NomElem)

        ' Deleting scenario 2 removes its elements and its scenario row, while scenario 1 keeps
        ' its single element.
        Assert.True(datos.EliminarEscenario(2))
        Assert.Empty(datos.dtaEscElem.GetDataByListaElementos(2))
        Assert.Equal(1, datos.dtEscenarios.GetData().Count)
        Assert.Single(datos.dtaEscElem.GetDataByListaElementos(1))
    End Sub

    <Fact>
    Public Sub CambioIdiomaTraduceLosNombres()
        Dim datos As Data = Proyecto.Abrir()
        ' The stored language code is compared after Trim. Names read under "en" must differ from
        ' those read after switching back to "es".
        datos.CambioIdioma("en")
        Assert.Equal("en", datos.dtaVersion.DameIdioma().Trim())
        Dim tipos As String() = datos.dtaTiposElem.GetData().Select(Function(t) t.Nombre).ToArray()
        datos.CambioIdioma("es")
        Assert.NotEqual(tipos, datos.dtaTiposElem.GetData().Select(Function(t) t.Nombre).ToArray())
    End Sub

    <Fact>
    Public Sub ColumnasEvalHidUnaPorSerie()
        Dim datos As Data = Proyecto.Abrir()
        ' Como Main.AbrirProyecto: la carpeta del escenario abierto.
        datos.praPathEscenario = datos.DameEscenarioActual().PathEscenario
        Dim carpeta As String = EscrituraPruebas.CarpetaEscenario(datos)
        ' A precipitation file declaring three series, followed by one data row with two leading
        ' fields and three values, should yield exactly three precipitation columns. No ETP file
        ' is written, so that list stays empty.
        IO.File.WriteAllText(IO.Path.Combine(carpeta, "Precipitacion.txt"), "<NUMEROSERIES>" & vbCrLf & "3" & vbCrLf & "<CONFIGTABLA>" & vbCrLf & "5" & vbCrLf & "<SERIES>" & vbCrLf & "10" & vbTab & "1980" & vbTab & "1" & vbTab & "2" & vbTab & "3" & vbCrLf)
        datos.EstablecerArchivosEvalHid(datos.DameListaEHDArchivos)
        Assert.Equal(3, datos.praColumnasEvalHidPrecipitacion.Count)
        Assert.Empty(datos.praColumnasEvalHidETP)
    End Sub

End Class

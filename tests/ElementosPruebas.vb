Imports Xunit
Imports AQTData
Imports AquaTool.Elementos

''' <summary>El modelo y sus elementos (003) y el visor en lista (009).</summary>
Public Class ElementosPruebas

    ''' <summary>Lo que los visores leen de la ventana principal (Main.AqtData, Main.Modelo).</summary>
    Public Class VentanaPrincipal
        ''' <summary>
        ''' The viewer test assigns an instance of this class to visor.Main, and these are the two
        ''' properties it supplies.
        ''' </summary>
        Public Property AqtData As Data
        Public Property Modelo As Modelo
    End Class

    ''' <summary>
    ''' Builds node 1 and reservoirs 2 and 3, so the loaded model holds three elements. Each
    ''' reservoir has its base row plus maximum, minimum and target volume, geometry and evaporation
    ''' rows.
    ''' </summary>
    Private Shared Function ModeloConEsquema(datos As Data) As Modelo
        datos.NewEscElemRow(1, Data.TipoElemento.Nudo, "Nudo 1", 0, 0, 1)
        For Each cod As Integer In {2, 3}
            datos.NewEscElemRow(cod, Data.TipoElemento.Embalse, "Embalse " & cod, 0, 0, cod)
            datos.NewEmbalseRow(cod)
            ' The volume rows must exist because the save test writes VolumenMaximo.Enero and
            ' expects to read it back.
            datos.NewEmbalseVolumenMaximo(cod)
            datos.NewEmbalseVolumenMinimo(cod)
            datos.NewEmbalseVolumenObjetivo(cod)
            datos.NewEmbalseGeometria(cod)
            datos.NewEmbalseTasaEvaporacion(cod)
        Next
        Dim modelo As New Modelo(datos)
        modelo.CargaListaElementos(-1)
        Return modelo
    End Function

    <Fact>
    Public Sub ModeloGuardaLosDatosDeUnEmbalse()
        Dim datos As Data = Proyecto.Abrir()
        Dim modelo As Modelo = ModeloConEsquema(datos)
        Assert.IsType(Of Embalse)(modelo.ElementosDelModelo(2))

        ' The element's SimGes, cast to the reservoir type, is the object whose fields Guardar
        ' persists.
        Dim bolsa As Embalse.SimGesEmbalse = DirectCast(modelo.ElementosDelModelo(2).SimGes, Embalse.SimGesEmbalse)
        bolsa.aVInicial = 12.5
        bolsa.VolumenMaximo.Enero = 33
        ' The element is marked dirty before Guardar is called.
        modelo.ElementosDelModelo(2).IsDirty = True
        modelo.Guardar()

        ' A second Modelo over the same Data proves the values come back from storage, not from
        ' the first model's objects.
        Dim releido As New Modelo(datos)
        releido.CargaListaElementos(-1)
        Dim bolsa2 As Embalse.SimGesEmbalse = DirectCast(releido.ElementosDelModelo(2).SimGes, Embalse.SimGesEmbalse)
        Assert.Equal(12.5F, bolsa2.aVInicial)
        Assert.Equal(33.0F, bolsa2.VolumenMaximo.Enero)
        Assert.Equal(3, releido.ElementosDelModelo.Count)
    End Sub

    ''' <summary>
    ''' Una central guardada sin indicador de alarma ni embalse a pie (columnas nulas) se carga con
    ''' -1 en los dos.
    ''' </summary>
    <Fact>
    Public Sub CentralSinIndicadorNiEmbalseAPieSeCarga()
        Dim datos As Data = Proyecto.Abrir()
        datos.NewEscElemRow(1, Data.TipoElemento.CentralHidro, "Central 1", 0, 0, 1)
        datos.NewCentralHidroRow(1)
        datos.NewCentralCaudalObjetivo(1)
        Dim fila As AQTDataSet.CentralHidroRow = datos.DameCentralHidroRow(1)
        ' The string indexer is used because the typed properties accept only values of the column
        ' type, not DBNull.
        fila("gtIndAlarma") = DBNull.Value
        fila("pCodEmbalsePie") = DBNull.Value
        datos.UpdateCentralHidroRow(fila)
        Dim modelo As New Modelo(datos)
        modelo.CargaListaElementos(-1)

        Dim central As CentralHidroelectrica = CType(modelo.ElementosDelModelo(1), CentralHidroelectrica)
        ' CargaDatos is called before reading SimGes; both null columns then come out as -1.
        central.CargaDatos()
        Assert.Equal({-1, -1}, {central.SimGes.gtIndAlarma, central.SimGes.pCodEmbalsePie})
    End Sub

    <Fact>
    Public Sub VisorElementosSeleccionaElElementoEnSuTipo()
        Dim datos As Data = Proyecto.Abrir()
        Dim modelo As Modelo = ModeloConEsquema(datos)
        Dim visor As New AquaTool.VisorElementos.VisorElementos
        visor.Main = New VentanaPrincipal With {.AqtData = datos, .Modelo = modelo}
        visor.ListaElementos = modelo.ElementosDelModelo
        Using ventana As New Form
            ventana.Controls.Add(visor)
            ' Show and DoEvents let the form and the grid be created before the selection is made.
            ventana.Show()
            Application.DoEvents()
            visor.SeleccionarCentrar(3)
            Dim lista As DataGridView = CType(visor.Controls.Find("dwListElementos", True)(0), DataGridView)
            ' Selecting reservoir 3 lists only reservoirs, so the grid has two rows (2 and 3) and
            ' node 1 is left out.
            Assert.Equal(2, lista.Rows.Count)
            Assert.Equal(3, CType(lista.SelectedRows(0).DataBoundItem, AquaTool.Interfaces.IElemento).CodElemento)
        End Using
    End Sub

End Class

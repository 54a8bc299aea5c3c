Imports Xunit
Imports AQTData
Imports AquaTool.Elementos

''' <summary>
''' Importar el esquema de otro proyecto (004) como lo hace el menú de la ventana principal: con el
''' proyecto B abierto, ImportarEsquema.Importar(B, escenario, A, Modelo, AqtData).
''' </summary>
Public Class ImportarPruebas

    ''' <summary>
    ''' Proyecto A: dos embalses, una conducción del uno al otro y una demanda, dibujados (GIS), con
    ''' una curva de modulación que usa el primer embalse.
    ''' </summary>
    Private Shared Function ProyectoA() As Data
        Dim a As Data = Proyecto.Abrir()
        a.NewEscElemRow(1, Data.TipoElemento.Embalse, "Embalse Alto", 0, 0, 1)
        a.NewEmbalseRow(1)
        a.NewEscElemRow(2, Data.TipoElemento.Embalse, "Embalse Bajo", 0, 0, 2)
        a.NewEmbalseRow(2)
        a.NewEscElemRow(3, Data.TipoElemento.Conduccion1, "Canal", 1, 2, 3)
        a.NewConduccionRow(3)
        a.NewEscElemRow(4, Data.TipoElemento.Demanda, "Riego", 0, 0, 4)
        a.NewDemandaRow(4)
        Dim embalse As AQTDataSet.EmbalsesRow = a.DameEmbalseRow(1)
        embalse.aVInicial = 12.5
        a.UpdateEmbalseRow(embalse)
        a.NewGis_ElementosRow(1, 10, 10, 0, 0, -1, 0, 1, 1, True, -1, False, -1, -1, False)
        a.NewGis_ElementosRow(2, 60, 10, 0, 0, -1, 0, 1, 1, True, -1, False, -1, -1, False)
        a.NewGis_ElementosRow(3, 35, 10, 0, 0, -1, 0, 1, 1, True, -1, False, -1, -1, False)
        a.NewGis_PuntosRow(3, 10, 10, 0, 1)
        a.NewGis_PuntosRow(3, 60, 10, 1, 1)
        a.NewGis_ElementosRow(4, 60, 40, 0, 0, -1, 0, 1, 1, True, -1, False, -1, -1, False)
        a.NewEmbalsesMC_DGRow(1)
        Dim dg As AQTDataSet.MC_DGEmbalsesDataTable = a.CalidadDameDatosGeneralesEmbalses(1)
        dg(0).NumCurvaDisp = NuevaCurva(a, "Curva A")
        a.UpdateCalidadDGEmbalses(1, dg)
        Return a
    End Function

    Private Shared Function NuevaCurva(ByVal datos As Data, ByVal nombre As String) As Integer
        Dim curvas As New AQTDataSet.MC_curvasModulacionDataTable
        Dim fila As AQTDataSet.MC_curvasModulacionRow = curvas.NewMC_curvasModulacionRow()
        fila.CodEscenario = datos.praCodEscenario
        fila.NomCurva = nombre
        curvas.Rows.Add(fila)
        datos.UpdateCurvaModulacion(curvas)
        Return datos.DameCurvasEscenario().Single(Function(c) c.NomCurva = nombre).id
    End Function

    ''' <summary>Proyecto B: un nudo dibujado y una curva de modulación propia.</summary>
    Private Shared Function ProyectoB() As Data
        Dim b As Data = Proyecto.Abrir()
        b.NewEscElemRow(1, Data.TipoElemento.Nudo, "Nudo B", 0, 0, 1)
        b.NewGis_ElementosRow(1, 100, 100, 2, 2, -1, 0, 1, 1, True, -1, False, -1, -1, False)
        NuevaCurva(b, "Curva B")
        Return b
    End Function

    ''' <summary>
    ''' Importar abre el diálogo modal Posicionar (y antes SeleccionarEscenario si A tiene varios
    ''' escenarios); aquí los acepta un temporizador, como el usuario: la fila escenario de la lista
    ''' y la esquina del esquema importado en (X, Y). Cualquier otra ventana (un mensaje de error) se
    ''' cierra y se devuelve su texto, para que la prueba no se quede esperando.
    ''' </summary>
    Private Shared Function ImportarAceptando(ByVal b As Data, ByVal modelo As Modelo, ByVal a As Data, ByVal X As String, ByVal Y As String,
                                              Optional ByVal escenario As Integer = -1) As List(Of String)
        Dim otras As New List(Of String)
        Dim posicionado As Boolean = False
        Using reloj As New Timer With {.Interval = 200}
            AddHandler reloj.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           If TypeOf f Is AquaTool.ImportarEsquema.SeleccionarEscenario AndAlso escenario >= 0 Then
                                               Dim rejilla As DataGridView = CType(f.Controls.Find("dgEscenario", True)(0), DataGridView)
                                               rejilla.CurrentCell = rejilla.Rows(escenario).Cells(0)
                                               CType(f.Controls.Find("btnAceptar", True)(0), Button).PerformClick()
                                               escenario = -1
                                           ElseIf TypeOf f Is AquaTool.ImportarEsquema.Posicionar Then
                                               f.Controls.Find("txtImpX", True)(0).Text = X
                                               f.Controls.Find("txtImpY", True)(0).Text = Y
                                               CType(f.Controls.Find("btnAceptar", True)(0), Button).PerformClick()
                                               posicionado = True
                                           ElseIf f.Modal Then
                                               otras.Add(f.Text & ": " & String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                               f.Close()
                                           End If
                                       Next
                                   End Sub
            reloj.Start()
            Dim importar As New AquaTool.ImportarEsquema.ImportarEsquema
            importar.Importar(b.praBaseDatos, b.praCodEscenario, a.praBaseDatos, modelo, b)
            reloj.Stop()
        End Using
        Assert.True(posicionado, "no se ha mostrado Posicionar")
        Return otras
    End Function

    <Fact>
    Public Sub ImportaLosElementosDeOtroProyectoConCodigosNuevos()
        Dim a As Data = ProyectoA()
        Dim b As Data = ProyectoB()
        Dim modelo As New Modelo(b)
        modelo.CargaListaElementos(-1)

        Assert.Empty(ImportarAceptando(b, modelo, a, "200", "0"))

        ' Los de A entran con el código más 1 (el mayor de B) y sus conexiones desplazadas igual.
        Dim elementos = b.dtaEscElem.GetDataByListaElementos(b.praCodEscenario).ToDictionary(Function(e) e.CodElemento)
        Assert.Equal(5, elementos.Count)
        Assert.Equal("Nudo B", elementos(1).NomElem)
        Assert.Equal({"Embalse Alto", "Embalse Bajo", "Canal", "Riego"}, {2, 3, 4, 5}.Select(Function(c) elementos(c).NomElem))
        Assert.Equal(2, elementos(4).NudoOrigen)
        Assert.Equal(3, elementos(4).NudoDestino)
        Assert.Equal(5, modelo.ElementosDelModelo.Count)
        Assert.IsType(Of Embalse)(modelo.ElementosDelModelo(2))
        Assert.IsType(Of Conduccion)(modelo.ElementosDelModelo(4))
        Assert.IsType(Of Demanda)(modelo.ElementosDelModelo(5))

        ' Sus datos: el volumen inicial del embalse y las filas de la conducción y la demanda.
        Assert.Equal(12.5F, b.DameEmbalseRow(2).aVInicial)
        Assert.NotNull(b.DameDemandaRow(5))

        ' El dibujo: la esquina del esquema importado (0, 0: las etiquetas están en 0, 0) pasa a
        ' (200, 0), así que todo se mueve 200 en X; el nudo de B queda donde estaba.
        Dim gis = b.DameGis_Elementos().ToDictionary(Function(g) g.CodElemento)
        Assert.Equal({100.0, 100.0}, {gis(1).X, gis(1).Y})
        Assert.Equal({210.0, 10.0}, {gis(2).X, gis(2).Y})
        Assert.Equal({260.0, 40.0}, {gis(5).X, gis(5).Y})
        Assert.Equal({210.0, 260.0}, b.DameGis_PuntosElemento(4).Select(Function(p) p.X))
    End Sub

    ''' <summary>
    ''' Un elemento de A sin nudos (nulos) entra sin nudos, no unido al elemento de código mayor de B.
    ''' </summary>
    <Fact>
    Public Sub UnElementoSinNudosEntraSinNudos()
        Dim a As Data = ProyectoA()
        Dim fila As AQTDataSet.TAuxEscElemRow = a.dtaEscElem.GetDataByListaElementos(a.praCodEscenario).Single(Function(e) e.CodElemento = 4)
        fila.NudoOrigenNull = Nothing
        fila.NudoDestinoNull = Nothing
        a.UpdateEscElemRow(fila)
        Dim b As Data = ProyectoB()
        Dim modelo As New Modelo(b)
        modelo.CargaListaElementos(-1)

        Assert.Empty(ImportarAceptando(b, modelo, a, "0", "0"))

        Dim riego As AQTDataSet.TAuxEscElemRow = b.dtaEscElem.GetDataByListaElementos(b.praCodEscenario).Single(Function(e) e.CodElemento = 5)
        Assert.Equal({0, 0}, {riego.NudoOrigen, riego.NudoDestino})
    End Sub

    <Fact>
    Public Sub LasCurvasDeModulacionDelEsquemaImportadoVanConEl()
        Dim a As Data = ProyectoA()
        Dim b As Data = ProyectoB()
        Dim modelo As New Modelo(b)
        modelo.CargaListaElementos(-1)

        ImportarAceptando(b, modelo, a, "0", "0")

        Dim curva As Integer = b.CalidadDameDatosGeneralesEmbalses(2)(0).NumCurvaDisp
        Assert.Equal("Curva A", b.DameCurvasEscenario().Single(Function(c) c.id = curva).NomCurva)
        Assert.Equal(2, b.DameCurvasEscenario().Count)
    End Sub

    <Fact>
    Public Sub DeUnProyectoConVariosEscenariosImportaElElegido()
        Dim a As Data = ProyectoA()
        a.praCodEscenario = a.CrearDesdeEscenario(a.praBaseDatos, a.DameEscenarioActual()).CodEscenario
        a.NewEscElemRow(5, Data.TipoElemento.Demanda, "Riego Nuevo", 0, 0, 5)
        a.NewDemandaRow(5)
        a.NewGis_ElementosRow(5, 90, 40, 0, 0, -1, 0, 1, 1, True, -1, False, -1, -1, False)
        Dim b As Data = ProyectoB()
        Dim modelo As New Modelo(b)
        modelo.CargaListaElementos(-1)

        Assert.Empty(ImportarAceptando(b, modelo, a, "0", "0", escenario:=1))

        Dim nombres = b.dtaEscElem.GetDataByListaElementos(b.praCodEscenario).Select(Function(e) e.NomElem).ToList()
        Assert.Equal(6, nombres.Count)
        Assert.Contains("Riego Nuevo", nombres)
    End Sub

End Class

Imports System.Reflection
Imports Xunit
Imports AQTData
Imports AquaTool.Elementos

''' <summary>
''' Las ventanas de los elementos y de las opciones (002): se abren con sus recursos, y su Aceptar
''' deja lo cambiado en el elemento, que Modelo.Guardar escribe en el proyecto. Cada ventana se
''' prepara como la prepara la rutina Editar… de Main y se muestra sin modal (Show), para que la
''' prueba pueda seguir; Aceptar se pulsa con PerformClick, con el foco ya en el botón.
''' </summary>
Public Class VentanasPruebas

#Region " Ayudas "

    ''' <summary>Proyecto con un nudo (1), otro (2) y los elementos que pida cada prueba.</summary>
    Private Shared Function ProyectoConNudos() As Data
        Dim datos As Data = Proyecto.Abrir()
        datos.NewEscElemRow(1, Data.TipoElemento.Nudo, "Nudo 1", 0, 0, 1)
        datos.NewEscElemRow(2, Data.TipoElemento.Nudo, "Nudo 2", 0, 0, 2)
        Return datos
    End Function

    ''' <summary>Las filas que crea Main.NewConduccion1 para una conducción de tipo 1.</summary>
    Private Shared Sub NuevaConduccion1(ByVal datos As Data, ByVal cod As Integer)
        datos.NewEscElemRow(cod, Data.TipoElemento.Conduccion1, "Conducción " & cod, 1, 2, 1)
        datos.NewConduccionRow(cod)
        datos.NewConduccionCaudalMaximo(cod)
        datos.NewConduccionCaudalMinimo(cod)
        datos.NewConduccionMC_DGRow(cod)
    End Sub

    Private Shared Function Modelo(ByVal datos As Data) As Modelo
        Dim m As New Modelo(datos)
        m.CargaListaElementos(-1)
        Return m
    End Function

    ''' <summary>Un control o componente de la ventana (los del diseñador son Friend).</summary>
    Private Shared Function Ctl(ByVal ventana As Form, ByVal nombre As String) As Object
        Dim t As Type = ventana.GetType()
        While t IsNot Nothing
            Dim f As FieldInfo = t.GetField("_" & nombre, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If f Is Nothing Then f = t.GetField(nombre, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(ventana)
            t = t.BaseType
        End While
        Throw New MissingFieldException(ventana.GetType().Name, nombre)
    End Function

    ''' <summary>Escribe en un cuadro como el usuario: foco, texto y el foco sale (valida).</summary>
    Private Shared Sub Escribir(ByVal ventana As Form, ByVal cuadro As Control, ByVal texto As String)
        cuadro.Focus()
        cuadro.Text = texto
        ventana.ValidateChildren()
    End Sub

    Private Shared Sub Aceptar(ByVal ventana As Form, ByVal boton As Button)
        boton.Focus()
        ventana.ValidateChildren()
        boton.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' La instancia por defecto de Main (Main.AqtData en las ventanas) con el proyecto de la prueba,
    ''' como la deja Main al abrirlo.
    ''' </summary>
    Private Shared Sub VentanaPrincipalCon(ByVal datos As Data, ByVal m As Modelo)
        Dim principal As New AquaToolDMA.Main
        principal.AqtData = datos
        principal.Modelo = m
        Dim formularios As Object = GetType(AquaToolDMA.Main).Assembly.GetType("AquaToolDMA.My.MyProject") _
            .GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        formularios.GetType().GetField("m_Main").SetValue(formularios, principal)
    End Sub

#End Region

    ''' <summary>Cada ventana se crea con sus recursos incrustados y se muestra.</summary>
    <Theory>
    <InlineData("Nudo")> <InlineData("Acuifero1")> <InlineData("Acuifero4")> <InlineData("Acuifero7")>
    <InlineData("Acuifero8")> <InlineData("Acuifero11")> <InlineData("AcuiferosTipos")> <InlineData("Aportacion")>
    <InlineData("AportacionSeries")> <InlineData("SubCuenca")> <InlineData("BombeoAdicional")> <InlineData("CentralHidro")>
    <InlineData("Conduccion1")> <InlineData("Conduccion2")> <InlineData("Conduccion3")> <InlineData("CurvasModulacion")>
    <InlineData("CurvasModulacionAdd")> <InlineData("Demanda")> <InlineData("Embalse")> <InlineData("Recarga")>
    <InlineData("Retorno")> <InlineData("Toma")> <InlineData("IndicAlarma")> <InlineData("ReglasOperacion")>
    <InlineData("ReglasOperacionEditar")> <InlineData("BuscarElemento")> <InlineData("NuevoProyecto")>
    <InlineData("NuevoProyectoEscenario")> <InlineData("OpcionesCalidad")> <InlineData("OpcionesProyecto")>
    <InlineData("ParametrosEvalHid")> <InlineData("ParametrosOptiGes")> <InlineData("SeleccionarEscenario")>
    <InlineData("SimRiskAportPrevias")> <InlineData("SimRiskDatosEstadisticos")> <InlineData("SimRiskVolInicialesAcuiferos")>
    <InlineData("SimRiskVolInicialesEmbalses")> <InlineData("DatosRestriccionSimRisk")> <InlineData("ConfiguracionVisores")>
    <InlineData("OpcionesSimRisk")> <InlineData("Forms.EvalHid.AsignacionParametros")>
    Public Sub LaVentanaSeAbreConSusTextos(ByVal nombre As String)
        Dim tipo As Type = GetType(AquaToolDMA.Nudo).Assembly.GetType("AquaToolDMA." & nombre, True)
        Using ventana As Form = CType(Activator.CreateInstance(tipo), Form)
            Assert.False(String.IsNullOrEmpty(ventana.Text))
            Assert.True(ventana.ClientSize.Width > 100 AndAlso ventana.ClientSize.Height > 60)
        End Using
    End Sub

    <Fact>
    Public Sub NudoAceptarCambiaElNombreDelElemento()
        Dim datos As Data = ProyectoConNudos()
        Dim m As Modelo = Modelo(datos)
        m.ElementosDelModelo(1).IsDirty = True
        Using ventana As New AquaToolDMA.Nudo
            ventana.fc = CType(m.ElementosDelModelo(1), Nudo)
            ventana.Elemento = datos.DameEscElemRow(1)
            ventana.Show()
            Escribir(ventana, Ctl(ventana, "txtNombre"), "Nudo de cabecera")
            Aceptar(ventana, Ctl(ventana, "btnAceptar"))
            Assert.Equal(DialogResult.OK, ventana.DialogResult)
            Assert.Equal("Nudo de cabecera", m.ElementosDelModelo(1).Nombre)
            ' Como EditarNudo al aceptar: la fila del escenario, con el nombre de la ventana.
            datos.UpdateEscElemRow(ventana.Elemento)
        End Using
        Assert.Equal("Nudo de cabecera", Modelo(datos).ElementosDelModelo(1).Nombre)
    End Sub

    <Fact>
    Public Sub EmbalseAceptarGuardaElVolumenInicial()
        Dim datos As Data = ProyectoConNudos()
        datos.NewEscElemRow(3, Data.TipoElemento.Embalse, "Embalse 3", 0, 0, 1)
        datos.NewEmbalseRow(3)
        datos.NewEmbalseVolumenMaximo(3)
        datos.NewEmbalseVolumenMinimo(3)
        datos.NewEmbalseVolumenObjetivo(3)
        datos.NewEmbalseGeometria(3)
        datos.NewEmbalseTasaEvaporacion(3)
        Dim m As Modelo = Modelo(datos)
        m.ListaAcuiferos = datos.DameListaAcuiferos()
        m.ElementosDelModelo(3).IsDirty = True
        Using ventana As New AquaToolDMA.Embalse
            ventana.EsOptiGes = False
            ventana.EsSimGes = True
            ventana.fb = m.ElementosDelModelo(3)
            Ctl(ventana, "tdSimges").Open()
            ventana.Show()
            Escribir(ventana, Ctl(ventana, "txtaVInicial"), "12.5")
            ' Sin DialogResult: mostrada sin modal, Mono vuelve a validar al cerrar, y los
            ' desplegables de aportación y acción, vacíos en este proyecto, no dejan cerrar.
            Aceptar(ventana, Ctl(ventana, "btnAceptar"))
            Assert.Equal(12.5F, CType(ventana.fb, Embalse).SimGes.aVInicial)
        End Using
        m.Guardar()
        Assert.Equal(12.5F, CType(Modelo(datos).ElementosDelModelo(3), Embalse).SimGes.aVInicial)
    End Sub

    ''' <summary>
    ''' Conducción tipo 1 (SimGes): el tipo de coste, el volumen máximo anual limitado, la acción de
    ''' la regla de operación y un caudal máximo mensual pasan por Aceptar al elemento y al proyecto.
    ''' </summary>
    <Fact>
    Public Sub Conduccion1AceptarGuardaCosteVolumenReglaYCaudal()
        Dim datos As Data = ProyectoConNudos()
        NuevaConduccion1(datos, 3)
        Dim m As Modelo = Modelo(datos)
        m.ElementosDelModelo(3).IsDirty = True
        Using ventana As New AquaToolDMA.Conduccion1
            ventana.EsOptiGes = False
            ventana.EsGesCal = False
            ventana.Conduccion = CType(m.ElementosDelModelo(3), Conduccion)
            ventana.ListaIndicadores = datos.DameListaIndicadores()
            Ctl(ventana, "tdOptiges").Close()
            Ctl(ventana, "tdCalidad").Close()
            Ctl(ventana, "tdSimGes").Open()
            ventana.Show()
            Assert.True(Ctl(ventana, "rbCoste1").Checked)
            Assert.False(Ctl(ventana, "txtgtCosteFlujo").Enabled)
            Ctl(ventana, "rbCoste3").Checked = True
            Assert.True(Ctl(ventana, "txtgtCosteFlujo").Enabled)
            Escribir(ventana, Ctl(ventana, "txtgtCosteFlujo"), "7.5")
            Ctl(ventana, "rbLimitado").Checked = True
            Escribir(ventana, Ctl(ventana, "txtVMaxAnual"), "100")
            Ctl(ventana, "rbCaudalMinimoMensual").Checked = True
            Dim rejilla As DataGridView = Ctl(ventana, "dwCaudalMaximo")
            rejilla.Rows(1).Cells(1).Value = 4.5F
            Aceptar(ventana, Ctl(ventana, "btnAceptar"))
            Assert.Equal(DialogResult.OK, ventana.DialogResult)
            Assert.Equal("Conducción 3", ventana.Conduccion.Nombre)
        End Using
        m.Guardar()
        Dim c As Conduccion = CType(Modelo(datos).ElementosDelModelo(3), Conduccion)
        Assert.Equal(Conduccion.SimGesConduccion.eCosteFlujo.Coste_Elección, c.SimGes.gtIndCosteFlujo)
        Assert.Equal(7.5F, c.SimGes.gtCosteFlujo)
        Assert.Equal(100.0F, c.SimGes.gtVMaxAnual.Value)
        Assert.Equal(Conduccion.SimGesConduccion.eAccionIndicador.Mínimo_Mensual, c.SimGes.gtAccIndA)
        ' La fila 1 de la rejilla es noviembre: el año hidrológico empieza en octubre.
        Assert.Equal(4.5F, c.SimGes.CaudalMaximo.Noviembre)
    End Sub

    ''' <summary>Volver a ilimitado deja el volumen máximo anual sin valor y el cuadro apagado.</summary>
    <Fact>
    Public Sub Conduccion1IlimitadoQuitaElVolumenMaximoAnual()
        Dim datos As Data = ProyectoConNudos()
        NuevaConduccion1(datos, 3)
        Dim m As Modelo = Modelo(datos)
        Dim c As Conduccion = CType(m.ElementosDelModelo(3), Conduccion)
        c.SimGes.gtVMaxAnual = 50
        Using ventana As New AquaToolDMA.Conduccion1
            ventana.Conduccion = c
            Ctl(ventana, "tdSimGes").Open()
            ventana.Show()
            Assert.True(Ctl(ventana, "rbLimitado").Checked)
            Assert.True(Ctl(ventana, "txtVMaxAnual").Enabled)
            Ctl(ventana, "rbIlimitado").Checked = True
            Assert.False(Ctl(ventana, "txtVMaxAnual").Enabled)
            Assert.False(c.SimGes.gtVMaxAnual.HasValue)
            Aceptar(ventana, Ctl(ventana, "btnAceptar"))
        End Using
        Assert.False(c.SimGes.gtVMaxAnual.HasValue)
    End Sub

    ''' <summary>
    ''' En OptiGes los caudales van a las rejillas de su pestaña, el coste por meses del tramo sólo se
    ''' edita con coste de usuario, y los niveles escriben la etiqueta del nivel siguiente.
    ''' </summary>
    <Fact>
    Public Sub Conduccion1EnOptiGesUsaSusRejillasYElCosteDelTramo()
        Dim datos As Data = ProyectoConNudos()
        NuevaConduccion1(datos, 3)
        datos.NewConduccionCosteTramo(3)
        Dim m As Modelo = Modelo(datos)
        Dim c As Conduccion = CType(m.ElementosDelModelo(3), Conduccion)
        Using ventana As New AquaToolDMA.Conduccion1
            ventana.EsOptiGes = True
            ventana.Conduccion = c
            ventana.CosteTramo = datos.DameCosteTramoConduccion(3)
            Ctl(ventana, "tdSimGes").Close()
            Ctl(ventana, "tdOptiges").Open()
            ventana.Show()
            Assert.Equal("OptiGes", Ctl(ventana, "tdSimGes").Text)
            Assert.Equal(12, Ctl(ventana, "dwOptCaudalMaximo").Rows.Count)
            Assert.Null(Ctl(ventana, "dwCaudalMaximo").DataSource)
            Assert.Equal(12, Ctl(ventana, "dwCosteTramo").Rows.Count)
            Assert.False(Ctl(ventana, "dwCosteTramo").Enabled)
            Ctl(ventana, "rbCosteUsuario").Checked = True
            Assert.True(Ctl(ventana, "dwCosteTramo").Enabled)
            Assert.Equal(Conduccion.SimGesConduccion.eCosteFlujo.Coste_Elección, c.SimGes.gtIndCosteFlujo)
            Ctl(ventana, "txtOP_N1").Text = "40"
            Assert.Contains("40", Ctl(ventana, "lblNivel2").Text)
        End Using
    End Sub

    ''' <summary>
    ''' Conduccion3.DatosGenerales pasa a la fila 0 el estado de los controles (seSimula y la fórmula
    ''' hidráulica): la lectura que se enmendó (Rows(0) → Item(0)).
    ''' </summary>
    <Fact>
    Public Sub Conduccion3DatosGeneralesEscribeLaFila()
        Dim tabla As New AQTDataSet.MC_DGConduccionesDataTable
        Dim fila As AQTDataSet.MC_DGConduccionesRow = tabla.NewMC_DGConduccionesRow()
        For Each col As DataColumn In tabla.Columns
            If col.DataType Is GetType(Boolean) Then fila(col) = False
            If col.DataType Is GetType(Integer) OrElse col.DataType Is GetType(Single) OrElse col.DataType Is GetType(Double) OrElse col.DataType Is GetType(Short) Then fila(col) = 0
        Next
        fila.seSimula = 1
        fila.FormHidraul = 1
        fila.SimulaContDifusa = False
        tabla.Rows.Add(fila)
        Using ventana As New AquaToolDMA.Conduccion3
            ventana.DatosGenerales = tabla
            Assert.True(Ctl(ventana, "rbSimu3").Checked)
            Assert.True(Ctl(ventana, "rbMetManning").Checked)
            Ctl(ventana, "rbSimu1").Checked = True
            Ctl(ventana, "rbRelPotenciales").Checked = True
            Ctl(ventana, "chkSimula").Checked = True
            Dim leida As AQTDataSet.MC_DGConduccionesDataTable = ventana.DatosGenerales
            Assert.Equal(2, CInt(leida(0).seSimula))
            Assert.Equal(2, CInt(leida(0).FormHidraul))
            Assert.True(leida(0).SimulaContDifusa)
        End Using
    End Sub

    ''' <summary>
    ''' La curva nueva se guarda en el proyecto y la ventana deja en su fila el id que le da la base
    ''' de datos, que es el que lee CurvasModulacion para asignarla.
    ''' </summary>
    <Fact>
    Public Sub CurvasModulacionAddGuardaLaCurvaConSuId()
        Dim datos As Data = ProyectoConNudos()
        datos.NuevoEscenarioCalidad(datos.praCodEscenario)
        VentanaPrincipalCon(datos, Modelo(datos))
        Dim antes As Integer = datos.DameCurvasEscenario().Rows.Count
        Using ventana As New AquaToolDMA.CurvasModulacionAdd
            ventana.Show()
            Dim rejilla As DataGridView = Ctl(ventana, "dwCurva")
            rejilla.Rows(0).Cells(0).Value = "Riego"
            rejilla.Rows(0).Cells(4).Value = 0.5F
            Aceptar(ventana, Ctl(ventana, "OK_Button"))
            Assert.Equal(DialogResult.OK, ventana.DialogResult)
            Dim id As Integer = CInt(CType(Ctl(ventana, "MCcurvasModulacionBindingSource").Current, DataRowView)("id"))
            Dim curva As AQTDataSet.MC_curvasModulacionRow = datos.DameCurvasEscenario().Single(Function(c) c.id = id)
            Assert.Equal("Riego", curva.NomCurva)
            Assert.Equal(0.5F, CSng(curva.ene))
            Assert.Equal(1.0F, CSng(curva.oct))
        End Using
        Assert.Equal(antes + 1, datos.DameCurvasEscenario().Rows.Count)
    End Sub

    ''' <summary>
    ''' Parámetros de SimRisk sin ejecutar, como los abre Main: Aceptar deja en la fila del escenario
    ''' el mes y el año de inicio; Main la guarda al volver.
    ''' </summary>
    <Fact>
    Public Sub OpcionesSimRiskAceptarDejaElInicioEnLaFila()
        Dim datos As Data = ProyectoConNudos()
        VentanaPrincipalCon(datos, Modelo(datos))
        Dim tabla As AQTDataSet.ArchivosSimulacionDataTable = datos.DameArchivosSimulacion()
        Using ventana As New AquaToolDMA.OpcionesSimRisk
            ventana.Ejecutar = False
            ventana.ArchivosSimulacion = tabla
            ventana.Show()
            Escribir(ventana, Ctl(ventana, "txtMesInicio"), "10")
            Escribir(ventana, Ctl(ventana, "txtAnioInicio"), "1995")
            Aceptar(ventana, Ctl(ventana, "btnAceptar"))
            Assert.Equal(DialogResult.OK, ventana.DialogResult)
        End Using
        Assert.True(datos.UpdateArchivosSimulacion(tabla))
        Dim fila As AQTDataSet.ArchivosSimulacionRow = datos.DameArchivosSimulacion()(0)
        Assert.Equal(10, fila.RKMesInicioSimulacion)
        Assert.Equal(1995, fila.RKAnioInicioSimulacion)
    End Sub

    ''' <summary>
    ''' Volúmenes iniciales de los acuíferos de SimRisk, como los abre OpcionesSimRisk: una casilla
    ''' vaciada se guarda como 0 al cerrar.
    ''' </summary>
    <Fact>
    Public Sub SimRiskVolumenVaciadoSeGuardaComoCero()
        Dim datos As Data = ProyectoConNudos()
        datos.NewEscElemRow(12, Data.TipoElemento.Acuifero, "Acuífero 12", 0, 0, 12)
        datos.NewAcuiferoRow(12)
        VentanaPrincipalCon(datos, Modelo(datos))
        Using ventana As New AquaToolDMA.SimRiskVolInicialesAcuiferos
            ventana.Año = 1995
            ventana.Mes = 10
            ventana.Embalses = datos.DameListaAcuiferos()
            ventana.Volumenes = datos.DameSimRiskAcuifero(1995, 10)
            ventana.AutoValores = New AQTDataSet.AcuifAutovaloresDataTable
            ventana.InicializarVolumenesAcuiferos()
            ventana.Show()
            Dim rejilla As DataGridView = Ctl(ventana, "TAuxMensualHistorDataGridView")
            rejilla.CurrentCell = rejilla.Rows(0).Cells(1)
            rejilla.BeginEdit(True)
            rejilla.EditingControl.Text = ""
            rejilla.EndEdit()
            Ctl(ventana, "btnCerrar").PerformClick()
            Dim fila As AQTDataSet.TAuxMensualHistorRow = ventana.Volumenes.Single(Function(r) r.CodElemento = 12)
            Assert.Equal({1101.0F, 0.0F}, {CSng(fila.TipoDato), fila.Valor})
        End Using
    End Sub

    ''' <summary>Un escenario sin fila de archivos de simulación recibe una suya.</summary>
    <Fact>
    Public Sub OpcionesSimRiskDaFilaAlEscenarioQueNoLaTiene()
        Dim datos As Data = ProyectoConNudos()
        VentanaPrincipalCon(datos, Modelo(datos))
        Dim tabla As New AQTDataSet.ArchivosSimulacionDataTable
        Using ventana As New AquaToolDMA.OpcionesSimRisk
            ventana.ArchivosSimulacion = tabla
        End Using
        Assert.Equal(1, tabla.Rows.Count)
        Assert.Equal(datos.praCodEscenario, tabla(0).CodEscenario)
        Assert.Equal("simrisk.fis", tabla(0).RKArchSimrisk)
    End Sub

    ''' <summary>
    ''' Los elementos que crean las rutinas New… de Main.8/Main.9 para las pruebas de cada ventana:
    ''' demanda 5, toma 6, conducción tipo 2 9, acuíferos 12 (111), 13 (112) y 15 (114), bombeo 17
    ''' desde el 13, recarga 18 al 13 y central 19.
    ''' </summary>
    Private Shared Function ProyectoConElementos() As Data
        Dim datos As Data = ProyectoConNudos()
        datos.NewEscElemRow(5, Data.TipoElemento.Demanda, "Demanda 5", 0, 0, 1)
        datos.NewDemandaRow(5) : datos.NewDemandaTotal(5)
        datos.NewEscElemRow(6, Data.TipoElemento.TomaDemanda, "Toma 6", 1, 5, 1)
        datos.NewTomaRow(6) : datos.NewTomaPuntaMensual(6)
        datos.NewEscElemRow(9, Data.TipoElemento.Conduccion2, "Conducción 9", 1, 2, 1)
        datos.NewConduccionRow(9) : datos.NewConduccionCaudalMaximo(9) : datos.NewConduccionCaudalMinimo(9)
        For Each a As Integer() In {New Integer() {12, 111}, New Integer() {13, 112}, New Integer() {15, 114}}
            Dim tipo As Data.TipoElemento = CType(a(1), Data.TipoElemento)
            datos.NewEscElemRow(a(0), tipo, "Acuífero " & a(0), 0, 0, a(0))
            datos.NewAcuiferoRow(a(0))
            If a(1) = 114 Then datos.NewAcuiferoRecarga(a(0)) : datos.NewAcuiferoAlfaEvaporacion(a(0))
            If a(1) = 111 Then datos.NewAcuiferoCaudalAforado(a(0))
            datos.NewAcuiferoAccionesElementalesRow(a(0), tipo)
            datos.NewAcuiferoParamentrosControlRow(a(0), tipo)
        Next
        datos.NewEscElemRow(17, Data.TipoElemento.BombeoAdicional, "Bombeo 17", 13, 1, 1)
        datos.NewBombeoRow(17, 13)
        datos.NewEscElemRow(18, Data.TipoElemento.RecargaArtificial, "Recarga 18", 1, 13, 1)
        datos.NewRecargaRow(18, 13)
        datos.NewEscElemRow(19, Data.TipoElemento.CentralHidro, "Central 19", 1, 2, 1)
        datos.NewCentralHidroRow(19) : datos.NewCentralCaudalObjetivo(19)
        Return datos
    End Function

    ''' <summary>
    ''' Prepara la ventana con la rutina dada (como su Editar…), la muestra, escribe el texto en el
    ''' cuadro, pulsa Aceptar, guarda el modelo y devuelve el elemento leído de nuevo del proyecto.
    ''' </summary>
    Private Shared Function EditarYGuardar(ByVal ventana As Form, ByVal cod As Integer, ByVal cuadro As String, ByVal texto As String,
                                           ByVal preparar As Action(Of Data, Modelo)) As Object
        Dim datos As Data = ProyectoConElementos()
        Dim m As Modelo = Modelo(datos)
        m.ListaAcuiferos = datos.DameListaAcuiferos()
        VentanaPrincipalCon(datos, m)
        m.ElementosDelModelo(cod).IsDirty = True
        Using ventana
            preparar(datos, m)
            ventana.Show()
            Escribir(ventana, Ctl(ventana, cuadro), texto)
            ' Sin DialogResult: mostrada sin modal, Mono lo deja en None al cerrar.
            Aceptar(ventana, Ctl(ventana, "btnAceptar"))
        End Using
        m.Guardar()
        Return Modelo(datos).ElementosDelModelo(cod)
    End Function

    <Fact>
    Public Sub DemandaAceptarGuardaElDeficitAnual()
        Dim v As New AquaToolDMA.Demanda
        Dim d As Object = EditarYGuardar(v, 5, "txtaGC1A", "5",
            Sub(datos, m)
                v.fa = m.ElementosDelModelo(5)
                v.ListaIndicadores = datos.DameListaIndicadoresDemanda()
                Ctl(v, "tdSimGes").Open()
            End Sub)
        Assert.Equal(5.0F, CSng(d.SimGes.aGC1A))
    End Sub

    <Fact>
    Public Sub TomaAceptarGuardaLaDotacionAnual()
        Dim v As New AquaToolDMA.Toma
        Dim t As Object = EditarYGuardar(v, 6, "txtDotacion", "20",
            Sub(datos, m)
                v.ff = m.ElementosDelModelo(6)
                Ctl(v, "tdSimGes").Open()
                v.ListaIndicadores = datos.DameListaIndicadores()
                v.ListRetornos = datos.DameListaRetornos()
            End Sub)
        Assert.Equal(20.0F, CSng(t.SimGes.gtDotAnual))
    End Sub

    <Fact>
    Public Sub Conduccion2AceptarGuardaElCoeficienteDeInfiltracion()
        Dim v As New AquaToolDMA.Conduccion2
        Dim c As Object = EditarYGuardar(v, 9, "txtCoefA", "0.3",
            Sub(datos, m)
                v.Conduccion = m.ElementosDelModelo(9)
                v.AccionesElementales = datos.DameListaAccElem()
                Ctl(v, "tdCalidad").Close()
                Ctl(v, "tdSimGes").Open()
            End Sub)
        Assert.Equal(0.3F, CSng(c.SimGes.pInfCoefA))
    End Sub

    <Fact>
    Public Sub BombeoAdicionalAceptarGuardaElCaudalMaximo()
        Dim v As New AquaToolDMA.BombeoAdicional
        Dim b As Object = EditarYGuardar(v, 17, "txtQMax", "2.5",
            Sub(datos, m) v.Bombeo = m.ElementosDelModelo(17))
        Assert.Equal(2.5F, CSng(b.SimGes.gtQMaxBombeo))
    End Sub

    <Fact>
    Public Sub RecargaAceptarGuardaElCaudalMaximo()
        Dim v As New AquaToolDMA.Recarga
        Dim r As Object = EditarYGuardar(v, 18, "txtCaudal", "1.5",
            Sub(datos, m) v.fd = m.ElementosDelModelo(18))
        Assert.Equal(1.5F, CSng(r.SimGes.QMaxRecarga))
    End Sub

    <Fact>
    Public Sub CentralHidroAceptarGuardaElSaltoBruto()
        Dim v As New AquaToolDMA.CentralHidro
        Dim c As Object = EditarYGuardar(v, 19, "txtSaltoBruto", "45",
            Sub(datos, m)
                Ctl(v, "tdSimRisk").Close()
                v.ez = m.ElementosDelModelo(19)
                v.ListaEmbalses = datos.DameListaEmbalses()
                v.ListaIndicadores = datos.DameListaIndicadores()
            End Sub)
        Assert.Equal(45.0F, CSng(c.SimGes.PSBCBC))
    End Sub

    <Fact>
    Public Sub Acuifero1AceptarGuardaElVolumenInicial()
        Dim v As New AquaToolDMA.Acuifero1
        Dim a As Object = EditarYGuardar(v, 13, "txtaVInicial", "6",
            Sub(datos, m)
                v.Acuifero = m.ElementosDelModelo(13)
                Ctl(v, "tdCalidad").Close()
                Ctl(v, "tdSimges").Open()
            End Sub)
        Assert.Equal(6.0F, CSng(a.SimGes.aVInicial))
    End Sub

    ''' <summary>El manantial (Acuifero3) comparte la ventana del depósito: su alfa se guarda.</summary>
    <Fact>
    Public Sub Acuifero4ManantialAceptarGuardaElAlfa()
        Dim v As New AquaToolDMA.Acuifero4
        Dim a As Object = EditarYGuardar(v, 12, "txtpAlfa", "0.25",
            Sub(datos, m)
                v.Tipo = Data.TipoElemento.Acuifero3
                v.Acuifero = m.ElementosDelModelo(12)
                Ctl(v, "tdCalidad").Close()
                Ctl(v, "tdSimges").Open()
                v.Escenario = datos.DameEscElemRow(12)
            End Sub)
        Assert.Equal(0.25F, CSng(a.SimGes.pAlfa))
    End Sub

    <Fact>
    Public Sub Acuifero11AceptarGuardaElAlfaDelRio()
        Dim v As New AquaToolDMA.Acuifero11
        Dim a As Object = EditarYGuardar(v, 15, "txtAlfaRio", "0.4",
            Sub(datos, m)
                v.Acuifero = m.ElementosDelModelo(15)
                Ctl(v, "tdCalidad").Close()
                Ctl(v, "tdSimGes").Open()
            End Sub)
        Assert.Equal(0.4F, CSng(a.SimGes.AlfaRio))
    End Sub

    ''' <summary>
    ''' Acuífero del tipo dado con dos celdas y dos acciones ya guardadas, preparado como en
    ''' Main.EditarAcuifero7.
    ''' </summary>
    Private Shared Function Acuifero7Con(ByVal datos As Data, ByVal tipo As Data.TipoElemento) As AquaToolDMA.Acuifero7
        datos.NewEscElemRow(20, tipo, "Acuífero 20", 0, 0, 1)
        datos.NewAcuiferoRow(20)
        Dim auto As AQTDataSet.AcuifAutovaloresDataTable = datos.DameAcuifAutovalores(20)
        Dim paso As AQTDataSet.AcuifMatrizdePasoDataTable = datos.DameAcuifMatrizPaso(20, 0)
        Dim acciones As AQTDataSet.TAuxAccElemDataTable = datos.DameAccElem(20)
        For x As Integer = 1 To 2
            auto.AddAcuifAutovaloresRow(datos.praCodEscenario, 20, x, 0.5)
            acciones.AddTAuxAccElemRow(datos.praCodEscenario, 20, x, "Acción " & x, 0, 0, 0, 0, 0)
            For celda As Integer = 1 To 2
                paso.AddAcuifMatrizdePasoRow(20, datos.praCodEscenario, x, celda, 0.1, 0)
            Next
        Next
        datos.UpdateAcuiferoAutovalores(auto)
        datos.UpdateAcuiferoAccionesElementales(acciones)
        datos.UpdateAcuiferoMatrizDePaso(paso)
        Dim v As New AquaToolDMA.Acuifero7
        Ctl(v, "tdCalidad").Close()
        Ctl(v, "tdSimGes").Open()
        v.Tipo = tipo
        v.EstadoInicial = datos.DameAcuifEstadoInicial(20)
        v.Autovalores = datos.DameAcuifAutovalores(20)
        v.MatrizPaso = datos.DameAcuifMatrizPaso(20, 0)
        v.MatrizPasoParam = datos.DameAcuifMatrizPaso(20, 1)
        v.AccionesElementales = datos.DameAccElem(20)
        v.ParamControl = datos.DameParamControl(20)
        v.Elemento = datos.DameAcuiferoRow(20)
        Return v
    End Function

    ''' <summary>
    ''' Borrar una acción con la tecla Supr y aumentar luego las celdas: la celda nueva lleva fila de
    ''' la matriz de paso sólo para la acción que queda.
    ''' </summary>
    <Fact>
    Public Sub Acuifero7AumentarCeldasTrasBorrarUnaAccion()
        Using ventana As AquaToolDMA.Acuifero7 = Acuifero7Con(ProyectoConNudos(), Data.TipoElemento.AcuiferoTablas)
            ventana.Show()
            Dim rejilla As DataGridView = Ctl(ventana, "dwAcciones")
            rejilla.CurrentCell = rejilla.Rows(0).Cells(0)
            rejilla.Rows(0).Selected = True
            GetType(DataGridView).GetMethod("ProcessDeleteKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(rejilla, {Keys.Delete})
            Assert.Equal(DataRowState.Deleted, ventana.AccionesElementales.Rows(0).RowState)
            CType(Ctl(ventana, "NumCeldas"), NumericUpDown).Value = 3
            Assert.Equal(2, CInt(Assert.Single(ventana.MatrizPaso.Select("IndiceAutoValor=3"))("CODAcElem")))
        End Using
    End Sub

    ''' <summary>
    ''' «Leer Aquival» confirmado y el archivo sin elegir (Cancelar) deja los datos del acuífero en
    ''' la ventana y en el proyecto.
    ''' </summary>
    <Fact>
    Public Sub Acuifero7CancelarLaLecturaDeAquivalConservaLosDatos()
        Dim datos As Data = ProyectoConNudos()
        VentanaPrincipalCon(datos, Modelo(datos))
        Dim ventanas As New List(Of String)
        Using ventana As AquaToolDMA.Acuifero7 = Acuifero7Con(datos, Data.TipoElemento.AcuiferoAutovalores)
            ventana.Show()
            ContestandoVentanas(Sub(f)
                                    ventanas.Add(f.GetType.Name)
                                    If f.GetType.Name = "MessageBoxForm" Then f.DialogResult = DialogResult.Yes Else f.Close()
                                End Sub,
                                Sub() CType(Ctl(ventana, "btnLeerAquival"), Button).PerformClick())
            Assert.Equal(2, ventana.Autovalores.Rows.Count)
            Assert.Equal(2, ventana.AccionesElementales.Rows.Count)
        End Using
        Assert.Equal({"MessageBoxForm", "DialogForm"}, ventanas)
        Assert.Equal(2, datos.DameAcuifAutovalores(20).Rows.Count)
        Assert.Equal(2, datos.DameAccElem(20).Rows.Count)
    End Sub

    ''' <summary>
    ''' La regla dada a ReglasOperacionEditar pone sus claves en las filas nuevas de sus dos tablas
    ''' (Agregar nuevo de cada rejilla): el elemento de cálculo y el punto de la curva se guardan
    ''' con la regla.
    ''' </summary>
    <Fact>
    Public Sub ReglaOperacionLasFilasNuevasLlevanLaRegla()
        Dim datos As Data = ProyectoConNudos()
        datos.NewEscElemRow(3, Data.TipoElemento.Embalse, "Embalse 3", 0, 0, 3)
        datos.NewEmbalseRow(3)
        ' La regla nueva, como la hace Main.MostrarIndicadores.
        Dim indic As AQTDataSet.IndicAlarmaDataTable = datos.DameIndicadoresAlarma()
        Dim regla As AQTDataSet.IndicAlarmaRow = indic.NewIndicAlarmaRow
        regla.CodElemento = 1 : regla.CodEscenario = datos.praCodEscenario : regla.gtNombre = "Regla 1"
        regla.tipoCurva = 1 : regla.tipoElemento = 12 : regla.tipoAccion = 1 : regla.mesesAportacion = 12
        indic.AddIndicAlarmaRow(regla)
        datos.UpdateIndicadoresAlarma(indic)
        Using ventana As New AquaToolDMA.ReglasOperacionEditar
            ventana.ListaElementos = datos.DameListaEmbalsesAportaciones
            ventana.ElementosCalculo = datos.DameIndicIAEmbalses
            ventana.Curvas = datos.DameIndicIACoef()
            ventana.Indicador = regla
            ' Un texto que no es número en los meses deja los que tenía la regla.
            Ctl(ventana, "txtMesesAportacion").Text = "doce"
            Assert.Equal(12, ventana.Indicador.mesesAportacion)
            Dim elemento As DataRowView = Ctl(ventana, "TAuxIAEmbalsesBindingSource").AddNew()
            elemento("gtCodEmbalse") = 3
            elemento.EndEdit()
            Dim punto As DataRowView = Ctl(ventana, "TAuxIAVolCoefBindingSource").AddNew()
            punto("gtMes") = 1 : punto("orden") = 1 : punto("gtVolumen") = 10.0F : punto("gtCoeficiente") = 0.5F
            punto.EndEdit()
            Assert.True(datos.UpdateIndicadoresElementos(ventana.ElementosCalculo))
            Assert.True(datos.UpdateIndicadoresCurvas(ventana.Curvas))
        End Using
        Dim guardado As AQTDataSet.TAuxIAEmbalsesRow = datos.DameIndicIAEmbalses().Single()
        Assert.Equal(1, guardado.CodElemento)
        Assert.Equal(3, guardado.gtCodEmbalse)
        Assert.Equal(1, datos.DameIndicIACoef().Single().CodElemento)
    End Sub

    ''' <summary>
    ''' Conducción tipo 1, «Nuevo…»: cancelar el editor deja la conducción sin regla («Ninguno»);
    ''' aceptarlo deja la regla nueva elegida, y se guarda con la conducción.
    ''' </summary>
    <Fact>
    Public Sub Conduccion1NuevoDejaElegidaLaReglaNueva()
        Dim datos As Data = ProyectoConNudos()
        NuevaConduccion1(datos, 3)
        Dim m As Modelo = Modelo(datos)
        VentanaPrincipalCon(datos, m)
        m.ElementosDelModelo(3).IsDirty = True
        Using ventana As New AquaToolDMA.Conduccion1
            ventana.Conduccion = CType(m.ElementosDelModelo(3), Conduccion)
            ventana.ListaIndicadores = datos.DameListaIndicadores()
            Ctl(ventana, "tdSimGes").Open()
            ventana.Show()
            For Each boton As String In {"btnCancelar", "btnAceptar"}
                ContestandoVentanas(Sub(f) CType(f.Controls.Find(boton, True)(0), Button).PerformClick(),
                                    Sub() Ctl(ventana, "btnNuevo").PerformClick())
                Dim esperado As Integer = If(boton = "btnCancelar", -1, 1)
                Assert.Equal(esperado, ventana.Conduccion.SimGes.gtIndAlarma)
                Assert.Equal(esperado, CInt(Ctl(ventana, "cmbIndicadores").SelectedValue))
            Next
        End Using
        m.Guardar()
        Assert.Equal(1, CType(Modelo(datos).ElementosDelModelo(3), Conduccion).SimGes.gtIndAlarma)
    End Sub

    ''' <summary>La primera búsqueda ya filtra por el nombre y el tipo pedidos.</summary>
    <Fact>
    Public Sub BuscarElementoFiltraDesdeLaPrimeraBusqueda()
        Dim datos As Data = ProyectoConNudos()
        NuevaConduccion1(datos, 3)
        Using ventana As New AquaToolDMA.BuscarElemento
            ventana.TiposElem = datos.DameListaTiposElementos
            ventana.Elementos = datos.DameListaElementos
            ventana.Show()
            Ctl(ventana, "cmbTipoElemento").SelectedValue = CInt(Data.TipoElemento.Nudo)
            Ctl(ventana, "txtBuscar").Text = "2"
            Ctl(ventana, "btnBuscar").PerformClick()
            Dim hallados As BindingSource = Ctl(ventana, "TAuxEscElemBindingSource")
            Assert.Equal({"Nudo 2"}, hallados.Cast(Of DataRowView).Select(Function(r) CStr(r("NomElem"))))
        End Using
    End Sub

    ''' <summary>
    ''' Aportación por archivo: el archivo de aportaciones del proyecto (un nombre sin carpeta) se lee
    ''' en la carpeta del escenario, sus columnas se listan y la elegida pasa a la fila del archivo.
    ''' </summary>
    <Fact>
    Public Sub AportacionListaLasColumnasDelArchivoDelEscenario()
        Dim datos As Data = ProyectoConNudos()
        datos.NewEscElemRow(3, Data.TipoElemento.Aportacion, "Aportación 3", 0, 1, 3)
        datos.NewAportacionRow(3)
        datos.NewAportacionArchivoRow(3)
        ' Como al abrir el proyecto: la carpeta del escenario y el archivo de aportaciones (simges.apo).
        datos.UpdateEscenario(datos.DameEscenarioActual)
        Assert.Equal("simges.apo", datos.praArchAport)
        IO.File.WriteAllText(IO.Path.Combine(datos.praPathBaseDatos & datos.praPathEscenario, datos.praArchAport),
                             "Aportaciones" & vbLf & "prueba" & vbLf & "--" & vbLf & "2" & vbLf &
                             """Anio""" & vbTab & """Mes""" & vbTab & """Rio Alto""" & vbTab & """Rio Bajo""" & vbLf)
        Dim m As Modelo = Modelo(datos)
        VentanaPrincipalCon(datos, m)
        Using ventana As New AquaToolDMA.Aportacion
            ventana.ey = m.ElementosDelModelo(3)
            Ctl(ventana, "tdSimGes").Open()
            ventana.Show()
            Ctl(ventana, "rbSimArchivo").Checked = True
            Dim columnas As ComboBox = Ctl(ventana, "cmbColumnas")
            Assert.Equal({"Rio Alto", "Rio Bajo"}, columnas.Items.Cast(Of String))
            columnas.SelectedIndex = 1
            Assert.Equal(2, ventana.ElementoArchivo.Columna)
            Assert.Equal("Rio Bajo", ventana.ElementoArchivo.Titulo)
        End Using
    End Sub

    ''' <summary>
    ''' Modelos > EvalHid > Crear archivo de datos en un proyecto nuevo (Main.14): la ventana se abre
    ''' con fechas aunque el escenario no las tenga, y Main guarda las elegidas.
    ''' </summary>
    <Fact>
    Public Sub ParametrosEvalHidAbreSinFechasYGuardaLasElegidas()
        Dim datos As Data = Proyecto.Abrir()
        Using ventana As New AquaToolDMA.ParametrosEvalHid
            ventana.Escenario = datos.DameEscenarioActual()
            ventana.Show()
            Dim inicial As DateTimePicker = Ctl(ventana, "FechaInicial")
            inicial.Focus()
            inicial.Value = New Date(1980, 10, 1)
            Dim final As DateTimePicker = Ctl(ventana, "FechaFinal")
            final.Focus()
            final.Value = New Date(1990, 9, 30)
            Aceptar(ventana, Ctl(ventana, "btnAceptar"))
            datos.UpdateEscenario(ventana.Escenario)
        End Using
        Dim esc As AQTDataSet.EscenarioRow = datos.DameEscenarioActual()
        Assert.Equal(New Date(1980, 10, 1), esc.EHDFechaIni)
        Assert.Equal(New Date(1990, 9, 30), esc.EHDFechaFin)
    End Sub

    ''' <summary>
    ''' Modelos > Opciones del proyecto aceptadas con EvalHid (Main.12): los archivos de las series
    ''' salen de los cuadros y los demás archivos del modelo conservan su nombre.
    ''' </summary>
    <Fact>
    Public Sub OpcionesProyectoConservaLosArchivosDeEvalHid()
        Dim datos As Data = Proyecto.Abrir()
        Using ventana As New AquaToolDMA.OpcionesProyecto
            ventana.ArchivosEvalHid = datos.DameListaEHDArchivos()
            Escribir(ventana, Ctl(ventana, "txtArchETP"), "ETP2.txt")
            datos.UpdateListaEHDArchivos(ventana.ArchivosEvalHid)
        End Using
        Dim nombres = datos.DameListaEHDArchivos().ToDictionary(Function(r) r.CodArchivo, Function(r) r.Nombre)
        Assert.Equal("Apo_Config.inp", nombres(1))
        Assert.Equal("ETP2.txt", nombres(5))
        Assert.Equal("ResAportaciones.txt", nombres(8))
    End Sub

    ''' <summary>
    ''' SIMRISK > Datos de restricciones generales (Main.12): entrar en la fila nueva de la rejilla de
    ''' grupos de isoprioridad crea el grupo con sus claves, y Main lo guarda.
    ''' </summary>
    <Fact>
    Public Sub DatosRestriccionSimRiskAnadeGrupoDeIsoprioridad()
        Dim datos As Data = ProyectoConNudos()
        VentanaPrincipalCon(datos, Modelo(datos))
        Using ventana As New AquaToolDMA.DatosRestriccionSimRisk
            ventana.GruposIso = datos.DameSimRiskGruposIso()
            ventana.GrupoIsoCentral = datos.DameSimRiskGrupoIsoCentralRow()
            ventana.Show()
            Dim rejilla As DataGridView = Ctl(ventana, "dwGruposIso")
            rejilla.Focus()
            rejilla.CurrentCell = rejilla.Rows(rejilla.NewRowIndex).Cells(1)
            Assert.True(datos.UpdateRKIsoP(ventana.GruposIso))
        End Using
        Dim grupo As AQTDataSet.RK_IsopRow = datos.DameSimRiskGruposIso()(0)
        Assert.Equal(datos.praCodEscenario, grupo.CodEscenario)
        Assert.Equal(1, grupo.NGrupo)
    End Sub

    ''' <summary>
    ''' Subcuenca de EvalHid como la abre Main.EditarSubCuenca: los modelos y las columnas elegidos se
    ''' guardan, la ventana los muestra al abrirla de nuevo y abrirla sin cambiar nada no los borra.
    ''' </summary>
    <Fact>
    Public Sub SubCuencaGuardaYMuestraModelosYColumnas()
        Dim datos As Data = ProyectoConNudos()
        datos.NewEscElemRow(50, Data.TipoElemento.Subcuenca, "Cuenca alta", 0, 1, 1)
        datos.NewSubCuencaRow(50)
        Dim editar = Sub(trabajo As Action(Of AquaToolDMA.SubCuenca))
                         Dim m As Modelo = Modelo(datos)
                         m.ListaAcuiferos = datos.DameListaAcuiferos()
                         ' Una lista para cada desplegable, como las de Data.
                         m.ListaColumnasEvalHidPrecipitacion = New List(Of String) From {"Serie 1", "Serie 2", "Serie 3"}
                         m.ListaColumnasEvalHidETP = m.ListaColumnasEvalHidPrecipitacion.ToList
                         m.ListaColumnasEvalHidTemperatura = m.ListaColumnasEvalHidPrecipitacion.ToList
                         m.ElementosDelModelo(50).IsDirty = True
                         Using ventana As New AquaToolDMA.SubCuenca
                             ventana.Escenario = datos.DameEscElemRow(50)
                             ventana.Elemento = m.ElementosDelModelo(50)
                             ventana.Show()
                             trabajo(ventana)
                         End Using
                         m.Guardar()
                     End Sub
        editar(Sub(v)
                   Ctl(v, "cmbTipoModeloCca").SelectedIndex = Ctl(v, "cmbTipoModeloCca").FindStringExact("Sacramento")
                   Ctl(v, "cmbTipoModeloNieve").SelectedIndex = Ctl(v, "cmbTipoModeloNieve").FindStringExact("Nieve grado-día")
                   Ctl(v, "cmbColumnaPrecipitación").SelectedIndex = 1
                   Ctl(v, "cmbColumnaETP").SelectedIndex = 2
                   Ctl(v, "cmbColumnaTemperatura").SelectedIndex = 0
                   Aceptar(v, Ctl(v, "btnAceptar"))
                   ' Main lee el elemento al aceptar, que pasa las columnas a sus filas.
                   Assert.Equal(3, v.Elemento.ArchivosEvalHid.Count)
               End Sub)
        ' Abierta de nuevo y cerrada sin Aceptar: muestra lo guardado, que sigue igual.
        editar(Sub(v)
                   Assert.Equal("Sacramento", Ctl(v, "cmbTipoModeloCca").Text)
                   Assert.Equal("Nieve grado-día", Ctl(v, "cmbTipoModeloNieve").Text)
                   Assert.Equal("Serie 2", Ctl(v, "cmbColumnaPrecipitación").Text)
               End Sub)
        Dim cuenca = datos.DameSubCuencaRow(50)
        Assert.Equal({2S, 21S}, {cuenca.TipoModeloCca, cuenca.TipoModeloNieve})
        Assert.Equal({2, 3, 1}, datos.DameSubCuencaArchivos(50).OrderBy(Function(r) r.TipoDato).Select(Function(r) r.Columna))
    End Sub

    ''' <summary>
    ''' Nuevo escenario a partir de otro, con la lista ordenada por su código de mayor a menor: el
    ''' escenario elegido es el de la fila que se ve.
    ''' </summary>
    <Fact>
    Public Sub NuevoProyectoEscenarioDaElEscenarioElegidoConLaListaOrdenada()
        Dim datos As Data = ProyectoConNudos()
        Dim segundo As AQTDataSet.EscenarioRow = datos.CrearDesdeEscenario(datos.praBaseDatos, datos.DameEscenarioActual)
        VentanaPrincipalCon(datos, Modelo(datos))
        Using ventana As New AquaToolDMA.NuevoProyectoEscenario
            ventana.Show()
            CType(Ctl(ventana, "rbEscenario"), RadioButton).Checked = True
            ' El orden que deja el clic en la cabecera de la rejilla: el de su origen de datos.
            CType(Ctl(ventana, "EscenarioBindingSource"), BindingSource).Sort = "CodEscenario DESC"
            Dim rejilla = CType(Ctl(ventana, "dwEscenarios"), DataGridView)
            rejilla.CurrentCell = rejilla.Rows(0).Cells("NomEscenarioDataGridViewTextBoxColumn")
            Assert.Equal(segundo.CodEscenario, CType(rejilla.CurrentRow.DataBoundItem, DataRowView)("CodEscenario"))
            Assert.Equal(segundo.CodEscenario, ventana.RowEscenario.CodEscenario)
        End Using
    End Sub

    ''' <summary>
    ''' Opciones de calidad: tras borrar en la rejilla uno de los tóxicos guardados, el número de
    ''' tóxicos de los datos generales es el de los que quedan.
    ''' </summary>
    <Fact>
    Public Sub OpcionesCalidadCuentaLosToxicosQueQuedanTrasBorrarUno()
        Dim datos As Data = ProyectoConNudos()
        datos.NuevoEscenarioCalidad(datos.praCodEscenario)
        ' Los sólidos en suspensión, que pone el escenario de calidad, y un tóxico más.
        Dim toxicos As AQTDataSet.MCTX_DatosGeneralesDataTable = datos.CalidadDameDatosGeneralesToxicos()
        Dim fila = toxicos.NewMCTX_DatosGeneralesRow()
        fila.CodEscenario = datos.praCodEscenario
        fila.IdCont = 2
        fila.NombreContaminante = "Tóxico 2"
        fila.Valor = 1
        toxicos.Rows.Add(fila)
        Assert.True(datos.UpdateDatosGeneralesToxicos(toxicos))
        Dim generales As AQTDataSet.MC_DatosGeneralesDataTable = datos.DameDatosGeneralesCalidad()
        generales(0).NumToxicos = 2
        Using ventana As New AquaToolDMA.OpcionesCalidad
            ventana.DatosGenerales = generales
            ventana.DatosGeneralesToxicos = datos.CalidadDameDatosGeneralesToxicos()
            ventana.Show()
            CType(Ctl(ventana, "MCTXDatosGeneralesBindingSource"), BindingSource).RemoveAt(1)
            Assert.Equal(1, ventana.DatosGenerales(0).NumToxicos)
        End Using
    End Sub

End Class

Imports System.Reflection
Imports Xunit
Imports AQTData
Imports AquaToolDMA

''' <summary>
''' La ventana principal (002) con sus trabajos de proyecto: abrir un proyecto y mostrar sus
''' visores, abrir otro en la misma sesión, guardar, pasar de un escenario a otro, la ventana de la
''' licencia y el menú de herramientas externas. Los proyectos se hacen con la capa de datos, como
''' los deja el programa; los manejadores de los menús se llaman como los llamaría el menú.
''' </summary>
Public Class MainPruebas
    Implements IDisposable

    Private ReadOnly _culturaUI As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
    Private ReadOnly _ventana As Main
    Private ReadOnly _herramientas As String

    Public Sub New()
        ' Como MyApplication.OnInitialize al arrancar el programa: la cultura y el idioma guardado.
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("es")
        If CStr(Ajuste("Idioma")) = "" Then FijarAjuste("Idioma", "es")
        _herramientas = CStr(Ajuste("HerramientasExternas"))
        _ventana = New Main
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        FijarAjuste("HerramientasExternas", _herramientas)
        _ventana.Dispose()
        Threading.Thread.CurrentThread.CurrentUICulture = _culturaUI
    End Sub

#Region " Ayudas "

    Private Shared ReadOnly Property Ajustes As Object
        Get
            Dim tipo As Type = GetType(Main).Assembly.GetType("AquaToolDMA.My.MySettings")
            Return tipo.GetProperty("Default", BindingFlags.Public Or BindingFlags.Static).GetValue(Nothing)
        End Get
    End Property

    Private Shared Function Ajuste(ByVal nombre As String) As Object
        Return Ajustes.GetType.GetProperty(nombre).GetValue(Ajustes)
    End Function

    Private Shared Sub FijarAjuste(ByVal nombre As String, ByVal valor As Object)
        Ajustes.GetType.GetProperty(nombre).SetValue(Ajustes, valor)
    End Sub

    ''' <summary>Pone la ventana dada (o Nothing) como instancia por defecto de Main, la que en el programa arranca.</summary>
    Private Shared Sub MainPorDefecto(ByVal ventana As Main)
        Dim formularios As Object = GetType(Main).Assembly.GetType("AquaToolDMA.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        formularios.GetType().GetField("m_Main").SetValue(formularios, ventana)
    End Sub

    ''' <summary>Un manejador o método privado de la ventana principal, como lo llama su menú.</summary>
    Private Function Llamar(ByVal nombre As String, ParamArray argumentos() As Object) As Object
        Dim metodo As MethodInfo = GetType(Main).GetMethod(nombre, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Try
            Return metodo.Invoke(_ventana, argumentos)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>
    ''' Proyecto nuevo con su primer escenario y su carpeta: dos embalses, un nudo, una conducción
    ''' del primer embalse al nudo y una demanda (o sólo un nudo si no es Completo).
    ''' </summary>
    Private Shared Function NuevoProyecto(Optional ByVal Completo As Boolean = True) As String
        Dim datos As Data = Proyecto.Abrir()
        IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetDirectoryName(datos.praBaseDatos), datos.DameEscenarioActual.PathEscenario))
        datos.NewEscElemRow(3, Data.TipoElemento.Nudo, "Nudo nº 1", 0, 0, 1)
        If Completo Then
            For Each cod In {1, 2}
                datos.NewEscElemRow(cod, Data.TipoElemento.Embalse, "Embalse nº " & cod, 0, 0, cod)
                datos.NewEmbalseRow(cod)
            Next
            datos.NewEscElemRow(4, Data.TipoElemento.Conduccion1, "Conducción tipo1 nº 1", 1, 3, 1)
            datos.NewConduccionRow(4)
            datos.NewEscElemRow(5, Data.TipoElemento.Demanda, "Demanda nº 1", 0, 0, 1)
            datos.NewDemandaRow(5)
        End If
        Return datos.praBaseDatos
    End Function

    ''' <summary>Abre el proyecto y muestra sus ventanas, como Archivo › Abrir tras elegirlo.</summary>
    Private Sub Abrir(ByVal archivo As String)
        Assert.True(_ventana.AbrirProyecto(archivo, -1))
        Llamar("MostrarVentanas")
    End Sub

    ''' <summary>Los elementos que lista el visor del esquema (sus nombres, por código).</summary>
    Private Function ElementosDelVisor() As List(Of String)
        Dim lista = CType(CType(_ventana.chVisor, Control).Controls.Find("lvElementos", True)(0), ListView)
        Return (From it As ListViewItem In lista.Items Order By CInt(it.Text) Select it.SubItems(3).Text).ToList
    End Function

    ''' <summary>
    ''' Hace lo dado (un menú, un botón) mientras un temporizador contesta, como el usuario, las ventanas
    ''' modales que abre: el diálogo de archivo con el nombre dado, las demás con Contestar; los mensajes
    ''' se cierran y se devuelve su texto.
    ''' </summary>
    Private Function Contestando(ByVal Hacer As Action, ByVal archivo As String, ByVal Contestar As Action(Of Form)) As List(Of String)
        Dim mensajes As New List(Of String)
        ContestandoVentanas(Sub(f)
                                If f.GetType.Name = "DialogForm" Then
                                    ' El diálogo de archivo de Mono: su nombre y su botón Guardar/Abrir.
                                    Dim dialogo = f.GetType.GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
                                    CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogo), ComboBox).Text = archivo
                                    CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogo), Button).PerformClick()
                                ElseIf f.GetType.Name = "MessageBoxForm" Then
                                    mensajes.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                    f.Close()
                                Else
                                    Contestar(f)
                                End If
                            End Sub, Hacer)
        Return mensajes
    End Function

#End Region

    <Fact>
    Public Sub AbrirUnProyectoMuestraSusElementosEnLosVisores()
        Dim archivo = NuevoProyecto()

        Abrir(archivo)

        Assert.Equal(archivo, _ventana.AqtData.praBaseDatos)
        Assert.Equal(5, _ventana.Modelo.ElementosDelModelo.Count)
        Assert.Equal({"Embalse nº 1", "Embalse nº 2", "Nudo nº 1", "Conducción tipo1 nº 1", "Demanda nº 1"}, ElementosDelVisor())
        Assert.Equal({_ventana.chVisor, _ventana.chEsquema, _ventana.chVisorDotspatial, _ventana.chVisorSVG}, _ventana.Modelo.Visores)
        Assert.True(_ventana.MainMenuStrip.Items("ModelosToolStripMenuItem").Enabled)
        Assert.True(_ventana.AqtData.SinCambios)
    End Sub

    ''' <summary>Cerrar sin elegir la ventana de escenarios de un proyecto con varios no lo deja abierto.</summary>
    <Fact>
    Public Sub AbrirUnProyectoConVariosEscenariosSinElegirNoLoAbre()
        Dim datos As Data = Proyecto.Abrir()
        datos.CrearDesdeEscenario(datos.praBaseDatos, datos.DameEscenarioActual)
        ' SeleccionarEscenario lee la instancia por defecto de Main, como al arrancar.
        MainPorDefecto(_ventana)
        Dim abierto As Boolean = True
        Contestando(Sub() abierto = _ventana.AbrirProyecto(datos.praBaseDatos, -1), Nothing, Sub(f) f.Close())
        MainPorDefecto(Nothing)
        Assert.False(abierto)
        Assert.NotEqual(datos.praBaseDatos, _ventana.AqtData.SysFileName)
    End Sub

    ''' <summary>La lista de versiones se pide por https (TLS) aunque su dirección diga http.</summary>
    <Fact>
    Public Sub LaComprobacionDeVersionNoPideLaListaEnClaro()
        Dim escucha As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        escucha.Start()
        Dim direccion As Object = Ajuste("DireccionActualizaciones")
        FijarAjuste("DireccionActualizaciones", "http://127.0.0.1:" & CType(escucha.LocalEndpoint, Net.IPEndPoint).Port & "/aqt.ini")
        Dim primerByte As Integer = -1
        Dim servidor = Threading.Tasks.Task.Run(Sub()
                                                    Using cliente = escucha.AcceptTcpClient()
                                                        primerByte = cliente.GetStream().ReadByte()
                                                    End Using
                                                End Sub)
        Try
            Llamar("CompruebaVersionAQT", "AquaTool+", False)
        Finally
            FijarAjuste("DireccionActualizaciones", direccion)
            escucha.Stop()
        End Try
        Assert.True(servidor.Wait(10000))
        ' 0x16: el primer registro de TLS (el saludo); en claro sería la «G» de GET.
        Assert.Equal(&H16, primerByte)
    End Sub

    <Fact>
    Public Sub AbrirOtroProyectoEnLaMismaSesionMuestraElNuevo()
        Abrir(NuevoProyecto())
        Assert.True(_ventana.CerrarProyecto(MsgBoxStyle.YesNo))
        Dim segundo = NuevoProyecto(False)

        ' La segunda vez que se muestran las ventanas (con el visor de mapas en la configuración).
        Abrir(segundo)

        Assert.Equal(segundo, _ventana.AqtData.praBaseDatos)
        Assert.Equal({"Nudo nº 1"}, ElementosDelVisor())
        ' Cada visor se registra una vez, por muchas veces que se abra un proyecto.
        Assert.Equal(4, _ventana.Modelo.Visores.Count)
    End Sub

    <Fact>
    Public Sub GuardarEscribeElEsquemaYLaCopiaDelProyecto()
        Dim archivo = NuevoProyecto()
        Abrir(archivo)
        ' Un cambio de nombre en el esquema, como el que hace la ventana principal tras editar.
        _ventana.chVisor.SeleccionarCentrar(1)
        _ventana.chVisor.NombreElemento = "Embalse Alto"
        _ventana.AqtData.SinCambios = False
        IO.File.Delete(archivo & ".bak")

        Llamar("SaveToolStripMenuItem_Click", Nothing, EventArgs.Empty)

        Assert.True(_ventana.AqtData.SinCambios)
        Assert.True(IO.File.Exists(archivo & ".bak"))
        Dim esquema = IO.Path.Combine(IO.Path.GetDirectoryName(archivo), _ventana.AqtData.praPathEscenario.TrimEnd("\"c), _ventana.AqtData.praTopologia)
        Dim elementos = XElement.Load(esquema).Elements("Elemento").ToList
        Assert.Equal(5, elementos.Count)
        Assert.Equal("Embalse Alto", elementos.First(Function(e) CInt(e.@Codigo) = 1).@Nombre)
    End Sub

    ''' <summary>
    ''' Un esquema hecho en un proyecto vacío con el editor del esquema, como el usuario: Añadir
    ''' elemento…, el tipo y lo que une en su ventana y Aceptar en la del elemento (un temporizador
    ''' las atiende), para un nudo, un embalse, una demanda, una conducción del embalse al nudo, una
    ''' toma del nudo a la demanda y una aportación al embalse. Guardado, exTopo lo exporta a SVG con
    ''' el nombre de cada uno (el embalse es el nº 2: se numera con los nudos).
    ''' </summary>
    <Fact>
    Public Sub UnEsquemaHechoConElEditorSeExportaASvg()
        Dim datos As Data = Proyecto.Abrir()
        ' Las ventanas de los elementos leen la ventana principal por su instancia por defecto, que
        ' en el programa es la que arranca.
        MainPorDefecto(_ventana)
        Abrir(datos.praBaseDatos)
        Dim barra = CType(CType(_ventana.chVisor, Control).Controls.Find("ToolStrip1", True)(0), ToolStrip)
        Dim pendiente As Integer() = Nothing
        Dim otras As New List(Of String)
        ContestandoVentanas(Sub(f)
                                Dim aceptar = f.Controls.Find("btnAceptar", True)
                                If f.GetType.Name = "DialogoNuevoElemento" Then
                                    ' Tipo, origen y destino, por el código de cada opción.
                                    For i As Integer = 0 To 2
                                        Dim cmb = CType(f.Controls.Find({"cmbTipo", "cmbOrigen", "cmbDestino"}(i), True)(0), ComboBox)
                                        cmb.SelectedItem = cmb.Items.Cast(Of Object).First(Function(o) CInt(o.GetType.GetField("Codigo").GetValue(o)) = pendiente(i))
                                    Next
                                    CType(aceptar(0), Button).PerformClick()
                                ElseIf aceptar.Length > 0 Then
                                    CType(aceptar(0), Button).PerformClick()
                                Else
                                    otras.Add(f.Text & ": " & String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                    f.Close()
                                End If
                            End Sub,
                            Sub()
                                For Each nuevo As Integer() In {({10, 0, 0}), ({12, 0, 0}), ({30, 0, 0}), ({50, 2, 1}), ({40, 1, 3}), ({20, 0, 2})}
                                    pendiente = nuevo
                                    barra.Items("btnNuevo").PerformClick()
                                Next
                            End Sub)
        Assert.Empty(otras)
        Llamar("SaveToolStripMenuItem_Click", Nothing, EventArgs.Empty)

        Dim salida As String = ExTopoPruebas.LanzaExTopo("<Comandos><ArchivoProy>" & datos.praBaseDatos & "</ArchivoProy><Escenario>" & datos.praCodEscenario &
                    "</Escenario><Oculto>True</Oculto></Comandos>")

        Dim svg As String = IO.Path.Combine(IO.Path.GetDirectoryName(datos.praBaseDatos), "escenario001", "Esquema.svg")
        Assert.True(IO.File.Exists(svg), "no se ha escrito " & svg & " (" & salida & ")")
        Dim textos = XDocument.Load(svg).Descendants(XNamespace.Get("http://www.w3.org/2000/svg") + "tspan").Select(Function(t) t.Value).ToList()
        For Each nombre As String In {"Nudo nº 1", "Embalse nº 2", "Demanda nº 1", "Conducción tipo1 nº 1", "Toma nº 1", "Aportación nº 1"}
            Assert.Contains(nombre, textos)
        Next
    End Sub

    ''' <summary>
    ''' Borrar un nudo en el editor del esquema borra también la conducción y el retorno que llegan a
    ''' él, y deja los demás.
    ''' </summary>
    <Fact>
    Public Sub BorrarUnNudoEnElEsquemaBorraLosElementosQueLoUnen()
        Dim datos As Data = Proyecto.Abrir()
        datos.NewEscElemRow(1, Data.TipoElemento.Nudo, "Nudo nº 1", 0, 0, 1)
        datos.NewEscElemRow(2, Data.TipoElemento.Nudo, "Nudo nº 2", 0, 0, 2)
        datos.NewEscElemRow(3, Data.TipoElemento.Demanda, "Demanda nº 1", 0, 0, 1)
        datos.NewDemandaRow(3)
        datos.NewEscElemRow(4, Data.TipoElemento.Conduccion1, "Conducción tipo1 nº 1", 1, 2, 1)
        datos.NewConduccionRow(4)
        datos.NewEscElemRow(5, Data.TipoElemento.Retorno, "Retorno nº 1", 3, 2, 1)
        datos.NewRetornoRow(5, "Retorno nº 1", 2)
        Abrir(datos.praBaseDatos)
        _ventana.chVisor.SeleccionarCentrar(2)

        ' Borrar en la barra del editor, tras contestar Sí.
        _ventana.chVisor.GetType.GetMethod("BorrarSeleccionado", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(_ventana.chVisor, Nothing)

        Assert.Equal({"Nudo nº 1", "Demanda nº 1"}, ElementosDelVisor())
        Assert.Equal({1, 3}, datos.DameListaElementos().Select(Function(r) r.CodElemento).OrderBy(Function(c) c))
    End Sub

    <Fact>
    Public Sub AbrirOtroEscenarioCargaSusElementosYVolverAlPrimeroTambien()
        Dim archivo = NuevoProyecto()
        Abrir(archivo)
        Dim primero As AQTDataSet.EscenarioRow = _ventana.AqtData.DameEscenarioActual
        ' Un escenario a partir del primero, como Archivo › Nuevo › Escenario, con un nudo más.
        Dim segundo As AQTDataSet.EscenarioRow = _ventana.AqtData.CrearDesdeEscenario(archivo, primero)
        _ventana.AqtData.praCodEscenario = segundo.CodEscenario
        _ventana.AqtData.NewEscElemRow(6, Data.TipoElemento.Nudo, "Nudo nº 2", 0, 0, 2)
        _ventana.AqtData.BorrarVariablesEstado()
        _ventana.Modelo.ElementosDelModelo.Clear()

        ' El segundo modela EvalHid y el primero no: cada uno lleva el suyo.
        segundo.SimulaEvalHid = True
        Assert.True(_ventana.AbrirEscenario(archivo, segundo))
        Llamar("MostrarVentanas")
        Assert.Equal(segundo.CodEscenario, _ventana.AqtData.praCodEscenario)
        Assert.True(_ventana.AqtData.praModelarEvalHid)
        Assert.Equal(6, _ventana.Modelo.ElementosDelModelo.Count)
        Assert.Contains("Nudo nº 2", ElementosDelVisor())

        _ventana.AqtData.BorrarVariablesEstado()
        _ventana.Modelo.ElementosDelModelo.Clear()
        Assert.True(_ventana.AbrirEscenario(archivo, primero))
        Llamar("MostrarVentanas")
        Assert.Equal(primero.CodEscenario, _ventana.AqtData.praCodEscenario)
        Assert.False(_ventana.AqtData.praModelarEvalHid)
        Assert.Equal(5, _ventana.Modelo.ElementosDelModelo.Count)
        Assert.DoesNotContain("Nudo nº 2", ElementosDelVisor())
    End Sub

    <Fact>
    Public Sub GuardarComoCopiaElProyectoConSusEscenariosYAbreLaCopia()
        Dim archivo = NuevoProyecto()
        Abrir(archivo)
        ' Un segundo escenario con su carpeta, como Archivo › Nuevo › Escenario.
        Dim segundo As AQTDataSet.EscenarioRow = _ventana.AqtData.CrearDesdeEscenario(archivo, _ventana.AqtData.DameEscenarioActual)
        IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetDirectoryName(archivo), segundo.PathEscenario))
        Dim carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "aqt-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(carpeta)
        Dim copia As String = IO.Path.Combine(carpeta, "copia.bda")
        ' La ventana es la instancia por defecto de Main, como al arrancar: SeleccionarEscenario lee Main.AqtData.
        MainPorDefecto(_ventana)

        ' La carpeta del proyecto abierto ya tiene uno: se rechaza, como en Nuevo.
        Assert.Single(Contestando(Sub() Llamar("SaveAsToolStripMenuItem_Click", Nothing, EventArgs.Empty), IO.Path.Combine(IO.Path.GetDirectoryName(archivo), "otro.bda"), Nothing))
        Assert.Equal(archivo, _ventana.AqtData.praBaseDatos)
        ' Se abre la copia eligiendo el primer escenario, como al abrir un proyecto con varios.
        Assert.Empty(Contestando(Sub() Llamar("SaveAsToolStripMenuItem_Click", Nothing, EventArgs.Empty), IO.Path.Combine(carpeta, "copia"),
                                       Sub(f)
                                           Dim rejilla = CType(f.Controls.Find("dgEscenario", True)(0), DataGridView)
                                           rejilla.CurrentCell = rejilla.Rows(0).Cells(0)
                                           CType(f.Controls.Find("btnAceptar", True)(0), Button).PerformClick()
                                       End Sub))
        MainPorDefecto(Nothing)

        Assert.Equal(copia, _ventana.AqtData.praBaseDatos)
        Assert.Equal("AquaTool+ " & copia, _ventana.Text)
        Assert.NotEqual(segundo.CodEscenario, _ventana.AqtData.praCodEscenario)
        Assert.Equal(5, _ventana.Modelo.ElementosDelModelo.Count)
        For Each esc As AQTDataSet.EscenarioRow In _ventana.AqtData.dtEscenarios.GetData()
            Assert.True(IO.Directory.Exists(IO.Path.Combine(carpeta, esc.PathEscenario.TrimEnd("\"c))), esc.PathEscenario)
        Next
        ' Guardar escribe ya en la copia; el original queda como estaba.
        Dim original() As Byte = IO.File.ReadAllBytes(archivo)
        _ventana.chVisor.SeleccionarCentrar(1)
        _ventana.chVisor.NombreElemento = "Embalse Alto"
        Llamar("SaveToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Dim nombre = Function(bda As String) XElement.Load(IO.Path.Combine(IO.Path.GetDirectoryName(bda), _ventana.AqtData.praPathEscenario.TrimEnd("\"c), _ventana.AqtData.praTopologia)).Elements("Elemento").First(Function(e) CInt(e.@Codigo) = 1).@Nombre
        Assert.Equal("Embalse Alto", nombre(copia))
        Assert.Equal("Embalse nº 1", nombre(archivo))
        Assert.Equal(original, IO.File.ReadAllBytes(archivo))
    End Sub

    <Fact>
    Public Sub OpcionesDelProyectoConArchivoDeAportacionesVacioGuardaElNombrePorDefecto()
        Abrir(NuevoProyecto(False))
        ' La ventana con su identificador, como al arrancar el programa: el progreso de la carga se le invoca.
        Assert.NotEqual(IntPtr.Zero, _ventana.Handle)

        Contestando(Sub() Llamar("OpcionesDelProyectoToolStripMenuItem_Click", Nothing, EventArgs.Empty), "",
                          Sub(f)
                              CType(f.Controls.Find("rbSimGesArchivo", True)(0), RadioButton).Checked = True
                              f.Controls.Find("txtArchAportaciones", True)(0).Text = ""
                              CType(f.Controls.Find("btnAceptar", True)(0), Button).PerformClick()
                          End Sub)

        Dim escenario As AQTDataSet.EscenarioRow = _ventana.AqtData.DameEscenarioActual
        Assert.Equal(3, escenario.DatosAportacionesSimGes)
        Assert.Equal("simges.apo", escenario.ArchAport)
    End Sub

    <Fact>
    Public Sub ElEditorDeHerramientasAnadeConExaminarLaPrimeraYLaMuestraAlVolverAAbrirlo()
        FijarAjuste("HerramientasExternas", "")
        Using editor As New HerramientasExternas
            editor.Show()
            ' Examinar orden… con la lista vacía: el diálogo de archivo da la orden y el título de la nueva.
            Assert.Empty(Contestando(Sub() CType(editor.Controls("btnExaminar"), Button).PerformClick(), "/bin/ls", Nothing))
            CType(editor.Controls("OK_Button"), Button).PerformClick()
        End Using

        ' Como tras reiniciar el programa: la rejilla muestra la guardada.
        Using editor As New HerramientasExternas
            editor.Show()
            Dim rejilla = CType(editor.Controls("dgvHerramientas"), DataGridView)
            Assert.Equal(2, rejilla.Rows.Count)
            Assert.Equal("ls", rejilla.Rows(0).Cells("colTitulo").Value)
            Assert.Equal("/bin/ls", rejilla.Rows(0).Cells("colComando").Value)
        End Using
    End Sub

    <Fact>
    Public Sub LaLicenciaRechazaUnosDatosQueNoTieneElArchivoDeLicencias()
        Using ventana As New Licencia
            ventana.Nombre = "Usuario de prueba"
            ventana.Nif = "00000000T"
            ventana.Email = "prueba@example.org"
            ventana.Codigo = ""
            Assert.False(ventana.DatosValidos())

            ventana.Codigo = "123456"
            Assert.False(ventana.DatosValidos())
        End Using
    End Sub

    <Fact>
    Public Sub ElMenuHerramientasSeRehaceConLasHerramientasQueGuardaSuEditor()
        Dim guardadas As String = "<HerramientasDataSet xmlns=""http://tempuri.org/HerramientasExternas.xsd"">" &
            "<Herramientas><Titulo>Importador datos</Titulo><Comando>aqtImportDatos.exe</Comando><Proyecto>true</Proyecto><Escenario>true</Escenario></Herramientas>" &
            "<Herramientas><Comando>sin_titulo.exe</Comando></Herramientas>" &
            "<Herramientas><Titulo>Gráficos</Titulo><Comando>/usr/bin/graficos</Comando><NumeroElemento>true</NumeroElemento></Herramientas>" &
            "</HerramientasDataSet>"
        Dim editor As New HerramientasExternas
        editor.Cargar(guardadas)
        ' Aceptar en el editor guarda la lista sin las filas que no tendrían entrada en el menú.
        FijarAjuste("HerramientasExternas", editor.Guardar())
        Dim menu = CType(_ventana.MainMenuStrip.Items("ToolsMenu"), ToolStripMenuItem)
        Dim fijas As Integer = menu.DropDownItems.Count

        Llamar("ToolsMenu_DropDownOpening", Nothing, EventArgs.Empty)
        Llamar("ToolsMenu_DropDownOpening", Nothing, EventArgs.Empty)

        Dim nuevas = menu.DropDownItems.Cast(Of ToolStripItem).Skip(fijas).Select(Function(i) i.Text).ToList
        Assert.Equal({"Importador datos", "Gráficos"}, nuevas)
    End Sub

    ''' <summary>Escribe en un cuadro de la ventana como el usuario: foco, texto y pasa al siguiente.</summary>
    Private Shared Sub Escribir(ByVal ventana As Form, ByVal cuadro As String, ByVal texto As String)
        Dim c As Control = ventana.Controls.Find(cuadro, True)(0)
        c.Focus()
        c.Text = texto
        ventana.SelectNextControl(c, True, True, True, True)
    End Sub

    ''' <summary>
    ''' Dos embalses editados uno tras otro desde el esquema: cada uno guarda su nombre y su
    ''' volumen inicial, también después de Guardar; la edición del segundo no pasa al primero.
    ''' </summary>
    <Fact>
    Public Sub EditarDosEmbalsesDejaACadaUnoSusValores()
        Dim archivo = NuevoProyecto()
        Abrir(archivo)
        For Each cod In {1, 2}
            ContestandoVentanas(Sub(f)
                                    Escribir(f, "txtNombre", "Embalse " & "AB"(cod - 1))
                                    Escribir(f, "txtaVInicial", CStr(40 * cod))
                                    CType(f.Controls.Find("btnAceptar", True)(0), Button).PerformClick()
                                End Sub,
                                Sub() Llamar("ch_EditarElemento", cod, "", 0))
        Next
        Llamar("SaveToolStripMenuItem_Click", Nothing, EventArgs.Empty)

        Dim guardado As New AquaTool.Elementos.Modelo(_ventana.AqtData)
        guardado.CargaListaElementos(-1)
        For Each cod In {1, 2}
            Dim embalse = CType(guardado.ElementosDelModelo(cod), AquaTool.Elementos.Embalse)
            Assert.Equal("Embalse " & "AB"(cod - 1), embalse.Nombre)
            Assert.Equal(40.0F * cod, embalse.SimGes.aVInicial)
        Next
    End Sub

    ''' <summary>
    ''' Añadir un acuífero en el esquema pregunta su tipo una vez, y el elegido (unicelular) es el
    ''' que se crea.
    ''' </summary>
    <Fact>
    Public Sub AnadirUnAcuiferoPreguntaSuTipoUnaVez()
        Abrir(NuevoProyecto(False))
        Dim preguntas As Integer = 0
        ContestandoVentanas(Sub(f)
                                If TypeOf f Is AcuiferosTipos Then
                                    preguntas += 1
                                    CType(f.Controls.Find("rUnicelular", True)(0), RadioButton).Checked = True
                                    CType(f.Controls.Find("Button1", True)(0), Button).PerformClick()
                                Else
                                    CType(f.Controls.Find("btnAceptar", True)(0), Button).PerformClick()
                                End If
                            End Sub,
                            Sub() Llamar("ch_NuevoElemento", _ventana.chVisor, CType(110, Data.TipoElemento), 4, "Acuífero nº 1", 0, 0, 1))
        Assert.Equal(1, preguntas)
        Assert.Equal(112, CInt(_ventana.Modelo.ElementosDelModelo(4).CodTipoElemento))
    End Sub

    ''' <summary>
    ''' Importar un proyecto de EvalHid y cancelar la elección del archivo deja abierto el proyecto con
    ''' sus elementos.
    ''' </summary>
    <Fact>
    Public Sub ImportarEvalHidCanceladoDejaElProyectoAbierto()
        Dim archivo = NuevoProyecto()
        Abrir(archivo)

        ContestandoVentanas(Sub(f)
                                Dim dialogo = f.GetType.GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
                                CType(GetType(FileDialog).GetField("cancelButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogo), Button).PerformClick()
                            End Sub,
                            Sub() Llamar("ImportarProyectoEvalHidToolStripMenuItem_Click", Nothing, EventArgs.Empty))

        Assert.Equal(archivo, _ventana.AqtData.praBaseDatos)
        Assert.Equal(5, _ventana.Modelo.ElementosDelModelo.Count)
    End Sub

End Class

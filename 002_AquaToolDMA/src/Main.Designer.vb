Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DocumentContainer1 As TD.SandDock.DocumentContainer
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Dim DockContainer1 As TD.SandDock.DockContainer
        Me.tdTopologia = New TD.SandDock.TabbedDocument()
        Me.tdVisorSVG = New TD.SandDock.TabbedDocument()
        Me.tdGis = New TD.SandDock.TabbedDocument()
        Me.tdVisorGoogle = New TD.SandDock.TabbedDocument()
        Me.tdModelo = New TD.SandDock.TabbedDocument()
        Me.SandDockManager1 = New TD.SandDock.SandDockManager()
        Me.DockableSimGes = New TD.SandDock.DockableWindow()
        Me.PropertySimGes = New System.Windows.Forms.PropertyGrid()
        Me.DockableGesCal = New TD.SandDock.DockableWindow()
        Me.PropertyGesCal = New System.Windows.Forms.PropertyGrid()
        Me.DockableOptiGes = New TD.SandDock.DockableWindow()
        Me.PropertyOptiGes = New System.Windows.Forms.PropertyGrid()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEscenarios = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEliminarEscenario = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImportarEsquemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportarProyectoEvalHidToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MRU1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MRU2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MRU3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MRU4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MRU5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MRUSep = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNudoFinal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAsiganarNudoFinal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDesasignarNudoFinal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReglasOperacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBuscarElemento = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuVerResultadosSimGes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerEcoDeDatos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerDatosAportaciones = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerResumenDeResultados = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerResultadosAnuales = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerIncidenciasDeLaSimulación = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportarResultadosABDToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerResultadosGesCal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerCalidadDeAportaciones = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerResultadosParcialesDeConducciones = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerResultadosParcialesDeEmbalses = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerDatosParaCalibraciónDeConducciones = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerDatosParaCalibraciónDeEmbalses = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerIncidenciasDelModelo = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerarGráficoDinámicoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerResultadosOptiGes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerEcoDeDatosOptiGes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerResumenDeResultadosOptiGes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerResultadosEvalHid = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchivoPrecipitacionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchivoETPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchivoTemperaturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportarResultadosABDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.VerRelacionesSecundariasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.VisorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TopologiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GISToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModeloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConfiguraciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.EvalHidToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerarDatosPrecipETPTempToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsignaciónMúltipleDeParámetrosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CargaParámetrosSimulaciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopiarSeriesDeAportacionesCalculadasAAquatoolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.GisSimGesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RenumerarElementosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HerramientasExternasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HerramientasSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportarTopologíaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModelosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SimGesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSimGesParametros = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuValidarDiseno = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSimGesCrearArchivosDeDatos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEjecutarSimges = New System.Windows.Forms.ToolStripMenuItem()
        Me.GescalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCalidadParametros = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuValidarDisenoGesCal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGesCalCrearArchivosDeDatos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEjecutarGesCal = New System.Windows.Forms.ToolStripMenuItem()
        Me.SimRiskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatosRestriccionesGeneralesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatosParaCalculoDeEstadisticosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParámetrosModeloSimRiskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuValidarDatosSimRisk = New System.Windows.Forms.ToolStripMenuItem()
        Me.EjecutarSimRiskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptiGesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptiGesParametros = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuValidarDiseñoOptiGes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptiGesCrearArchivoDatos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEjecutarOptiGes = New System.Windows.Forms.ToolStripMenuItem()
        Me.EvalHidToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValidarDiseñoEsquemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CrearArchivoDatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EjecutarEvalHidToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpcionesDelProyectoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.IdiomaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EspañolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InglesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TurcoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Escenario = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnFicha = New System.Windows.Forms.ToolStripButton()
        Me.BT_Simges = New System.Windows.Forms.ToolStripButton()
        Me.BT_Gescal = New System.Windows.Forms.ToolStripButton()
        Me.BT_Optiges = New System.Windows.Forms.ToolStripButton()
        Me.BT_Simrisk = New System.Windows.Forms.ToolStripButton()
        Me.BT_EvalHid = New System.Windows.Forms.ToolStripButton()
        Me.btnResultados = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.lblEstado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BarraProgreso = New System.Windows.Forms.ToolStripProgressBar()
        Me.BarraProgresoTopo = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Save1 = New System.Windows.Forms.SaveFileDialog()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.HerramientasDataSet1 = New AquaToolDMA.HerramientasDataSet()
        DocumentContainer1 = New TD.SandDock.DocumentContainer()
        DockContainer1 = New TD.SandDock.DockContainer()
        DocumentContainer1.SuspendLayout()
        DockContainer1.SuspendLayout()
        Me.DockableSimGes.SuspendLayout()
        Me.DockableGesCal.SuspendLayout()
        Me.DockableOptiGes.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.HerramientasDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DocumentContainer1
        '
        DocumentContainer1.Controls.Add(Me.tdTopologia)
        DocumentContainer1.Controls.Add(Me.tdGis)
        DocumentContainer1.Controls.Add(Me.tdVisorGoogle)
        DocumentContainer1.Controls.Add(Me.tdVisorSVG)
        DocumentContainer1.Controls.Add(Me.tdModelo)
        DocumentContainer1.LayoutSystem = New TD.SandDock.SplitLayoutSystem(584, 402, System.Windows.Forms.Orientation.Horizontal, New TD.SandDock.LayoutSystemBase() {New TD.SandDock.DocumentLayoutSystem(584, 280, New TD.SandDock.DockControl() {Me.tdTopologia, Me.tdGis, Me.tdVisorGoogle, Me.tdVisorSVG}, Me.tdTopologia), New TD.SandDock.DocumentLayoutSystem(584, 119, New TD.SandDock.DockControl() {Me.tdModelo}, Me.tdModelo)})
        resources.ApplyResources(DocumentContainer1, "DocumentContainer1")
        DocumentContainer1.Manager = Me.SandDockManager1
        DocumentContainer1.Name = "DocumentContainer1"
        '
        'tdTopologia
        '
        Me.tdTopologia.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdTopologia.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdTopologia.Guid = New System.Guid("bcc959b0-9b28-4996-a624-ecd229c4c2e9")
        resources.ApplyResources(Me.tdTopologia, "tdTopologia")
        Me.tdTopologia.Name = "tdTopologia"
        '
        'tdVisorSVG
        '
        Me.tdVisorSVG.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdVisorSVG.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdVisorSVG.Guid = New System.Guid("dc14aacf-9a62-448c-a0c5-9bd25d7be647")
        resources.ApplyResources(Me.tdVisorSVG, "tdVisorSVG")
        Me.tdVisorSVG.Name = "tdVisorSVG"
        '
        'tdGis
        '
        Me.tdGis.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdGis.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdGis.Guid = New System.Guid("87aa6a3d-51ed-458e-858c-a1c0a13abacb")
        resources.ApplyResources(Me.tdGis, "tdGis")
        Me.tdGis.Name = "tdGis"
        '
        'tdVisorGoogle
        '
        Me.tdVisorGoogle.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdVisorGoogle.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdVisorGoogle.Guid = New System.Guid("b7cc5b5f-064a-41bc-9bc5-7a54e8ecb599")
        resources.ApplyResources(Me.tdVisorGoogle, "tdVisorGoogle")
        Me.tdVisorGoogle.Name = "tdVisorGoogle"
        '
        'tdModelo
        '
        Me.tdModelo.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdModelo.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdModelo.Guid = New System.Guid("b5c21561-3f09-4ad5-a9e8-e20382443d37")
        resources.ApplyResources(Me.tdModelo, "tdModelo")
        Me.tdModelo.Name = "tdModelo"
        '
        'SandDockManager1
        '
        Me.SandDockManager1.DockSystemContainer = Me
        Me.SandDockManager1.OwnerForm = Me
        Me.SandDockManager1.Renderer = New TD.SandDock.Rendering.Office2003Renderer()
        '
        'DockContainer1
        '
        DockContainer1.Controls.Add(Me.DockableSimGes)
        DockContainer1.Controls.Add(Me.DockableGesCal)
        DockContainer1.Controls.Add(Me.DockableOptiGes)
        resources.ApplyResources(DockContainer1, "DockContainer1")
        DockContainer1.LayoutSystem = New TD.SandDock.SplitLayoutSystem(196, 404, System.Windows.Forms.Orientation.Horizontal, New TD.SandDock.LayoutSystemBase() {New TD.SandDock.ControlLayoutSystem(196, 404, New TD.SandDock.DockControl() {Me.DockableSimGes, Me.DockableGesCal, Me.DockableOptiGes}, Me.DockableSimGes)})
        DockContainer1.Manager = Me.SandDockManager1
        DockContainer1.Name = "DockContainer1"
        '
        'DockableSimGes
        '
        Me.DockableSimGes.AllowClose = False
        Me.DockableSimGes.Controls.Add(Me.PropertySimGes)
        Me.DockableSimGes.Guid = New System.Guid("e3c1212c-cfba-4015-8c19-2a1db7eeac23")
        resources.ApplyResources(Me.DockableSimGes, "DockableSimGes")
        Me.DockableSimGes.Name = "DockableSimGes"
        '
        'PropertySimGes
        '
        Me.PropertySimGes.CategoryForeColor = System.Drawing.SystemColors.InactiveCaptionText
        resources.ApplyResources(Me.PropertySimGes, "PropertySimGes")
        Me.PropertySimGes.LineColor = System.Drawing.SystemColors.ControlDark
        Me.PropertySimGes.Name = "PropertySimGes"
        '
        'DockableGesCal
        '
        Me.DockableGesCal.AllowClose = False
        Me.DockableGesCal.Controls.Add(Me.PropertyGesCal)
        Me.DockableGesCal.Guid = New System.Guid("f563e739-2600-4a35-93b7-35483cc62785")
        resources.ApplyResources(Me.DockableGesCal, "DockableGesCal")
        Me.DockableGesCal.Name = "DockableGesCal"
        '
        'PropertyGesCal
        '
        Me.PropertyGesCal.CategoryForeColor = System.Drawing.SystemColors.InactiveCaptionText
        resources.ApplyResources(Me.PropertyGesCal, "PropertyGesCal")
        Me.PropertyGesCal.LineColor = System.Drawing.SystemColors.ControlDark
        Me.PropertyGesCal.Name = "PropertyGesCal"
        '
        'DockableOptiGes
        '
        Me.DockableOptiGes.AllowClose = False
        Me.DockableOptiGes.Controls.Add(Me.PropertyOptiGes)
        Me.DockableOptiGes.Guid = New System.Guid("4dafb977-852f-4468-b31d-76cbed29059c")
        resources.ApplyResources(Me.DockableOptiGes, "DockableOptiGes")
        Me.DockableOptiGes.Name = "DockableOptiGes"
        '
        'PropertyOptiGes
        '
        Me.PropertyOptiGes.CategoryForeColor = System.Drawing.SystemColors.InactiveCaptionText
        resources.ApplyResources(Me.PropertyOptiGes, "PropertyOptiGes")
        Me.PropertyOptiGes.LineColor = System.Drawing.SystemColors.ControlDark
        Me.PropertyOptiGes.Name = "PropertyOptiGes"
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditarToolStripMenuItem, Me.mnuVer, Me.ToolsMenu, Me.ModelosToolStripMenuItem, Me.HelpMenu})
        resources.ApplyResources(Me.MenuStrip, "MenuStrip")
        Me.MenuStrip.Name = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator10, Me.mnuEscenarios, Me.mnuEliminarEscenario, Me.mnuImportarEsquemaToolStripMenuItem, Me.ToolStripSeparator4, Me.ImportarProyectoEvalHidToolStripMenuItem, Me.ToolStripSeparator13, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.PrintSetupToolStripMenuItem, Me.ToolStripSeparator5, Me.MRU1, Me.MRU2, Me.MRU3, Me.MRU4, Me.MRU5, Me.MRUSep, Me.ExitToolStripMenuItem})
        resources.ApplyResources(Me.FileMenu, "FileMenu")
        Me.FileMenu.Name = "FileMenu"
        '
        'NewToolStripMenuItem
        '
        resources.ApplyResources(Me.NewToolStripMenuItem, "NewToolStripMenuItem")
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        '
        'OpenToolStripMenuItem
        '
        resources.ApplyResources(Me.OpenToolStripMenuItem, "OpenToolStripMenuItem")
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'SaveToolStripMenuItem
        '
        resources.ApplyResources(Me.SaveToolStripMenuItem, "SaveToolStripMenuItem")
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        '
        'SaveAsToolStripMenuItem
        '
        resources.ApplyResources(Me.SaveAsToolStripMenuItem, "SaveAsToolStripMenuItem")
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'mnuEscenarios
        '
        Me.mnuEscenarios.Name = "mnuEscenarios"
        resources.ApplyResources(Me.mnuEscenarios, "mnuEscenarios")
        '
        'mnuEliminarEscenario
        '
        Me.mnuEliminarEscenario.Name = "mnuEliminarEscenario"
        resources.ApplyResources(Me.mnuEliminarEscenario, "mnuEliminarEscenario")
        '
        'mnuImportarEsquemaToolStripMenuItem
        '
        Me.mnuImportarEsquemaToolStripMenuItem.Name = "mnuImportarEsquemaToolStripMenuItem"
        resources.ApplyResources(Me.mnuImportarEsquemaToolStripMenuItem, "mnuImportarEsquemaToolStripMenuItem")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'ImportarProyectoEvalHidToolStripMenuItem
        '
        Me.ImportarProyectoEvalHidToolStripMenuItem.Name = "ImportarProyectoEvalHidToolStripMenuItem"
        resources.ApplyResources(Me.ImportarProyectoEvalHidToolStripMenuItem, "ImportarProyectoEvalHidToolStripMenuItem")
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        resources.ApplyResources(Me.ToolStripSeparator13, "ToolStripSeparator13")
        '
        'PrintToolStripMenuItem
        '
        resources.ApplyResources(Me.PrintToolStripMenuItem, "PrintToolStripMenuItem")
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        '
        'PrintPreviewToolStripMenuItem
        '
        resources.ApplyResources(Me.PrintPreviewToolStripMenuItem, "PrintPreviewToolStripMenuItem")
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        '
        'PrintSetupToolStripMenuItem
        '
        Me.PrintSetupToolStripMenuItem.Name = "PrintSetupToolStripMenuItem"
        resources.ApplyResources(Me.PrintSetupToolStripMenuItem, "PrintSetupToolStripMenuItem")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'MRU1
        '
        Me.MRU1.Name = "MRU1"
        resources.ApplyResources(Me.MRU1, "MRU1")
        '
        'MRU2
        '
        Me.MRU2.Name = "MRU2"
        resources.ApplyResources(Me.MRU2, "MRU2")
        '
        'MRU3
        '
        Me.MRU3.Name = "MRU3"
        resources.ApplyResources(Me.MRU3, "MRU3")
        '
        'MRU4
        '
        Me.MRU4.Name = "MRU4"
        resources.ApplyResources(Me.MRU4, "MRU4")
        '
        'MRU5
        '
        Me.MRU5.Name = "MRU5"
        resources.ApplyResources(Me.MRU5, "MRU5")
        '
        'MRUSep
        '
        Me.MRUSep.Name = "MRUSep"
        resources.ApplyResources(Me.MRUSep, "MRUSep")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'EditarToolStripMenuItem
        '
        Me.EditarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNudoFinal, Me.mnuReglasOperacion, Me.mnuBuscarElemento})
        Me.EditarToolStripMenuItem.Name = "EditarToolStripMenuItem"
        resources.ApplyResources(Me.EditarToolStripMenuItem, "EditarToolStripMenuItem")
        '
        'mnuNudoFinal
        '
        Me.mnuNudoFinal.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAsiganarNudoFinal, Me.mnuDesasignarNudoFinal})
        Me.mnuNudoFinal.Name = "mnuNudoFinal"
        resources.ApplyResources(Me.mnuNudoFinal, "mnuNudoFinal")
        '
        'mnuAsiganarNudoFinal
        '
        Me.mnuAsiganarNudoFinal.Name = "mnuAsiganarNudoFinal"
        resources.ApplyResources(Me.mnuAsiganarNudoFinal, "mnuAsiganarNudoFinal")
        '
        'mnuDesasignarNudoFinal
        '
        Me.mnuDesasignarNudoFinal.Name = "mnuDesasignarNudoFinal"
        resources.ApplyResources(Me.mnuDesasignarNudoFinal, "mnuDesasignarNudoFinal")
        '
        'mnuReglasOperacion
        '
        Me.mnuReglasOperacion.Name = "mnuReglasOperacion"
        resources.ApplyResources(Me.mnuReglasOperacion, "mnuReglasOperacion")
        '
        'mnuBuscarElemento
        '
        Me.mnuBuscarElemento.Name = "mnuBuscarElemento"
        resources.ApplyResources(Me.mnuBuscarElemento, "mnuBuscarElemento")
        '
        'mnuVer
        '
        Me.mnuVer.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator6, Me.mnuVerResultadosSimGes, Me.mnuVerResultadosGesCal, Me.mnuVerResultadosOptiGes, Me.mnuVerResultadosEvalHid, Me.ToolStripSeparator8, Me.VerRelacionesSecundariasToolStripMenuItem, Me.ToolStripSeparator11, Me.VisorToolStripMenuItem})
        Me.mnuVer.Name = "mnuVer"
        resources.ApplyResources(Me.mnuVer, "mnuVer")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'mnuVerResultadosSimGes
        '
        Me.mnuVerResultadosSimGes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVerEcoDeDatos, Me.mnuVerDatosAportaciones, Me.mnuVerResumenDeResultados, Me.mnuVerResultadosAnuales, Me.mnuVerIncidenciasDeLaSimulación, Me.ExportarResultadosABDToolStripMenuItem1})
        resources.ApplyResources(Me.mnuVerResultadosSimGes, "mnuVerResultadosSimGes")
        Me.mnuVerResultadosSimGes.Name = "mnuVerResultadosSimGes"
        '
        'mnuVerEcoDeDatos
        '
        Me.mnuVerEcoDeDatos.Name = "mnuVerEcoDeDatos"
        resources.ApplyResources(Me.mnuVerEcoDeDatos, "mnuVerEcoDeDatos")
        '
        'mnuVerDatosAportaciones
        '
        Me.mnuVerDatosAportaciones.Name = "mnuVerDatosAportaciones"
        resources.ApplyResources(Me.mnuVerDatosAportaciones, "mnuVerDatosAportaciones")
        '
        'mnuVerResumenDeResultados
        '
        Me.mnuVerResumenDeResultados.Name = "mnuVerResumenDeResultados"
        resources.ApplyResources(Me.mnuVerResumenDeResultados, "mnuVerResumenDeResultados")
        '
        'mnuVerResultadosAnuales
        '
        Me.mnuVerResultadosAnuales.Name = "mnuVerResultadosAnuales"
        resources.ApplyResources(Me.mnuVerResultadosAnuales, "mnuVerResultadosAnuales")
        '
        'mnuVerIncidenciasDeLaSimulación
        '
        Me.mnuVerIncidenciasDeLaSimulación.Name = "mnuVerIncidenciasDeLaSimulación"
        resources.ApplyResources(Me.mnuVerIncidenciasDeLaSimulación, "mnuVerIncidenciasDeLaSimulación")
        '
        'ExportarResultadosABDToolStripMenuItem1
        '
        Me.ExportarResultadosABDToolStripMenuItem1.Name = "ExportarResultadosABDToolStripMenuItem1"
        resources.ApplyResources(Me.ExportarResultadosABDToolStripMenuItem1, "ExportarResultadosABDToolStripMenuItem1")
        '
        'mnuVerResultadosGesCal
        '
        Me.mnuVerResultadosGesCal.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVerCalidadDeAportaciones, Me.mnuVerResultadosParcialesDeConducciones, Me.mnuVerResultadosParcialesDeEmbalses, Me.mnuVerDatosParaCalibraciónDeConducciones, Me.mnuVerDatosParaCalibraciónDeEmbalses, Me.mnuVerIncidenciasDelModelo, Me.GenerarGráficoDinámicoToolStripMenuItem1})
        resources.ApplyResources(Me.mnuVerResultadosGesCal, "mnuVerResultadosGesCal")
        Me.mnuVerResultadosGesCal.Name = "mnuVerResultadosGesCal"
        '
        'mnuVerCalidadDeAportaciones
        '
        Me.mnuVerCalidadDeAportaciones.Name = "mnuVerCalidadDeAportaciones"
        resources.ApplyResources(Me.mnuVerCalidadDeAportaciones, "mnuVerCalidadDeAportaciones")
        '
        'mnuVerResultadosParcialesDeConducciones
        '
        Me.mnuVerResultadosParcialesDeConducciones.Name = "mnuVerResultadosParcialesDeConducciones"
        resources.ApplyResources(Me.mnuVerResultadosParcialesDeConducciones, "mnuVerResultadosParcialesDeConducciones")
        '
        'mnuVerResultadosParcialesDeEmbalses
        '
        Me.mnuVerResultadosParcialesDeEmbalses.Name = "mnuVerResultadosParcialesDeEmbalses"
        resources.ApplyResources(Me.mnuVerResultadosParcialesDeEmbalses, "mnuVerResultadosParcialesDeEmbalses")
        '
        'mnuVerDatosParaCalibraciónDeConducciones
        '
        Me.mnuVerDatosParaCalibraciónDeConducciones.Name = "mnuVerDatosParaCalibraciónDeConducciones"
        resources.ApplyResources(Me.mnuVerDatosParaCalibraciónDeConducciones, "mnuVerDatosParaCalibraciónDeConducciones")
        '
        'mnuVerDatosParaCalibraciónDeEmbalses
        '
        Me.mnuVerDatosParaCalibraciónDeEmbalses.Name = "mnuVerDatosParaCalibraciónDeEmbalses"
        resources.ApplyResources(Me.mnuVerDatosParaCalibraciónDeEmbalses, "mnuVerDatosParaCalibraciónDeEmbalses")
        '
        'mnuVerIncidenciasDelModelo
        '
        Me.mnuVerIncidenciasDelModelo.Name = "mnuVerIncidenciasDelModelo"
        resources.ApplyResources(Me.mnuVerIncidenciasDelModelo, "mnuVerIncidenciasDelModelo")
        '
        'GenerarGráficoDinámicoToolStripMenuItem1
        '
        Me.GenerarGráficoDinámicoToolStripMenuItem1.Name = "GenerarGráficoDinámicoToolStripMenuItem1"
        resources.ApplyResources(Me.GenerarGráficoDinámicoToolStripMenuItem1, "GenerarGráficoDinámicoToolStripMenuItem1")
        '
        'mnuVerResultadosOptiGes
        '
        Me.mnuVerResultadosOptiGes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVerEcoDeDatosOptiGes, Me.mnuVerResumenDeResultadosOptiGes})
        resources.ApplyResources(Me.mnuVerResultadosOptiGes, "mnuVerResultadosOptiGes")
        Me.mnuVerResultadosOptiGes.Name = "mnuVerResultadosOptiGes"
        '
        'mnuVerEcoDeDatosOptiGes
        '
        Me.mnuVerEcoDeDatosOptiGes.Name = "mnuVerEcoDeDatosOptiGes"
        resources.ApplyResources(Me.mnuVerEcoDeDatosOptiGes, "mnuVerEcoDeDatosOptiGes")
        '
        'mnuVerResumenDeResultadosOptiGes
        '
        Me.mnuVerResumenDeResultadosOptiGes.Name = "mnuVerResumenDeResultadosOptiGes"
        resources.ApplyResources(Me.mnuVerResumenDeResultadosOptiGes, "mnuVerResumenDeResultadosOptiGes")
        '
        'mnuVerResultadosEvalHid
        '
        Me.mnuVerResultadosEvalHid.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoPrecipitacionesToolStripMenuItem, Me.ArchivoETPToolStripMenuItem, Me.ArchivoTemperaturaToolStripMenuItem, Me.ExportarResultadosABDToolStripMenuItem})
        resources.ApplyResources(Me.mnuVerResultadosEvalHid, "mnuVerResultadosEvalHid")
        Me.mnuVerResultadosEvalHid.Name = "mnuVerResultadosEvalHid"
        '
        'ArchivoPrecipitacionesToolStripMenuItem
        '
        Me.ArchivoPrecipitacionesToolStripMenuItem.Name = "ArchivoPrecipitacionesToolStripMenuItem"
        resources.ApplyResources(Me.ArchivoPrecipitacionesToolStripMenuItem, "ArchivoPrecipitacionesToolStripMenuItem")
        '
        'ArchivoETPToolStripMenuItem
        '
        Me.ArchivoETPToolStripMenuItem.Name = "ArchivoETPToolStripMenuItem"
        resources.ApplyResources(Me.ArchivoETPToolStripMenuItem, "ArchivoETPToolStripMenuItem")
        '
        'ArchivoTemperaturaToolStripMenuItem
        '
        Me.ArchivoTemperaturaToolStripMenuItem.Name = "ArchivoTemperaturaToolStripMenuItem"
        resources.ApplyResources(Me.ArchivoTemperaturaToolStripMenuItem, "ArchivoTemperaturaToolStripMenuItem")
        '
        'ExportarResultadosABDToolStripMenuItem
        '
        Me.ExportarResultadosABDToolStripMenuItem.Name = "ExportarResultadosABDToolStripMenuItem"
        resources.ApplyResources(Me.ExportarResultadosABDToolStripMenuItem, "ExportarResultadosABDToolStripMenuItem")
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'VerRelacionesSecundariasToolStripMenuItem
        '
        Me.VerRelacionesSecundariasToolStripMenuItem.CheckOnClick = True
        Me.VerRelacionesSecundariasToolStripMenuItem.Name = "VerRelacionesSecundariasToolStripMenuItem"
        resources.ApplyResources(Me.VerRelacionesSecundariasToolStripMenuItem, "VerRelacionesSecundariasToolStripMenuItem")
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        'VisorToolStripMenuItem
        '
        Me.VisorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TopologiaToolStripMenuItem, Me.GISToolStripMenuItem, Me.ModeloToolStripMenuItem, Me.MapsToolStripMenuItem, Me.ToolStripSeparator15, Me.ConfiguraciónToolStripMenuItem})
        Me.VisorToolStripMenuItem.Name = "VisorToolStripMenuItem"
        resources.ApplyResources(Me.VisorToolStripMenuItem, "VisorToolStripMenuItem")
        '
        'TopologiaToolStripMenuItem
        '
        Me.TopologiaToolStripMenuItem.Name = "TopologiaToolStripMenuItem"
        resources.ApplyResources(Me.TopologiaToolStripMenuItem, "TopologiaToolStripMenuItem")
        '
        'GISToolStripMenuItem
        '
        Me.GISToolStripMenuItem.Name = "GISToolStripMenuItem"
        resources.ApplyResources(Me.GISToolStripMenuItem, "GISToolStripMenuItem")
        '
        'ModeloToolStripMenuItem
        '
        Me.ModeloToolStripMenuItem.Name = "ModeloToolStripMenuItem"
        resources.ApplyResources(Me.ModeloToolStripMenuItem, "ModeloToolStripMenuItem")
        '
        'MapsToolStripMenuItem
        '
        Me.MapsToolStripMenuItem.Name = "MapsToolStripMenuItem"
        resources.ApplyResources(Me.MapsToolStripMenuItem, "MapsToolStripMenuItem")
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        resources.ApplyResources(Me.ToolStripSeparator15, "ToolStripSeparator15")
        '
        'ConfiguraciónToolStripMenuItem
        '
        Me.ConfiguraciónToolStripMenuItem.Name = "ConfiguraciónToolStripMenuItem"
        resources.ApplyResources(Me.ConfiguraciónToolStripMenuItem, "ConfiguraciónToolStripMenuItem")
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EvalHidToolStripMenuItem1, Me.ToolStripSeparator14, Me.GisSimGesToolStripMenuItem, Me.RenumerarElementosToolStripMenuItem, Me.HerramientasExternasToolStripMenuItem, Me.HerramientasSeparator, Me.ExportarTopologíaToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        resources.ApplyResources(Me.ToolsMenu, "ToolsMenu")
        '
        'EvalHidToolStripMenuItem1
        '
        Me.EvalHidToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GenerarDatosPrecipETPTempToolStripMenuItem, Me.AsignaciónMúltipleDeParámetrosToolStripMenuItem, Me.CargaParámetrosSimulaciónToolStripMenuItem, Me.CopiarSeriesDeAportacionesCalculadasAAquatoolToolStripMenuItem})
        resources.ApplyResources(Me.EvalHidToolStripMenuItem1, "EvalHidToolStripMenuItem1")
        Me.EvalHidToolStripMenuItem1.Name = "EvalHidToolStripMenuItem1"
        Me.EvalHidToolStripMenuItem1.Tag = "fijo"
        '
        'GenerarDatosPrecipETPTempToolStripMenuItem
        '
        Me.GenerarDatosPrecipETPTempToolStripMenuItem.Name = "GenerarDatosPrecipETPTempToolStripMenuItem"
        resources.ApplyResources(Me.GenerarDatosPrecipETPTempToolStripMenuItem, "GenerarDatosPrecipETPTempToolStripMenuItem")
        '
        'AsignaciónMúltipleDeParámetrosToolStripMenuItem
        '
        Me.AsignaciónMúltipleDeParámetrosToolStripMenuItem.Name = "AsignaciónMúltipleDeParámetrosToolStripMenuItem"
        resources.ApplyResources(Me.AsignaciónMúltipleDeParámetrosToolStripMenuItem, "AsignaciónMúltipleDeParámetrosToolStripMenuItem")
        '
        'CargaParámetrosSimulaciónToolStripMenuItem
        '
        Me.CargaParámetrosSimulaciónToolStripMenuItem.Name = "CargaParámetrosSimulaciónToolStripMenuItem"
        resources.ApplyResources(Me.CargaParámetrosSimulaciónToolStripMenuItem, "CargaParámetrosSimulaciónToolStripMenuItem")
        '
        'CopiarSeriesDeAportacionesCalculadasAAquatoolToolStripMenuItem
        '
        Me.CopiarSeriesDeAportacionesCalculadasAAquatoolToolStripMenuItem.Name = "CopiarSeriesDeAportacionesCalculadasAAquatoolToolStripMenuItem"
        resources.ApplyResources(Me.CopiarSeriesDeAportacionesCalculadasAAquatoolToolStripMenuItem, "CopiarSeriesDeAportacionesCalculadasAAquatoolToolStripMenuItem")
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        resources.ApplyResources(Me.ToolStripSeparator14, "ToolStripSeparator14")
        Me.ToolStripSeparator14.Tag = "fijo"
        '
        'GisSimGesToolStripMenuItem
        '
        Me.GisSimGesToolStripMenuItem.Name = "GisSimGesToolStripMenuItem"
        resources.ApplyResources(Me.GisSimGesToolStripMenuItem, "GisSimGesToolStripMenuItem")
        Me.GisSimGesToolStripMenuItem.Tag = "fijo"
        '
        'RenumerarElementosToolStripMenuItem
        '
        Me.RenumerarElementosToolStripMenuItem.Name = "RenumerarElementosToolStripMenuItem"
        resources.ApplyResources(Me.RenumerarElementosToolStripMenuItem, "RenumerarElementosToolStripMenuItem")
        Me.RenumerarElementosToolStripMenuItem.Tag = "fijo"
        '
        'HerramientasExternasToolStripMenuItem
        '
        Me.HerramientasExternasToolStripMenuItem.Name = "HerramientasExternasToolStripMenuItem"
        resources.ApplyResources(Me.HerramientasExternasToolStripMenuItem, "HerramientasExternasToolStripMenuItem")
        Me.HerramientasExternasToolStripMenuItem.Tag = "fijo"
        '
        'HerramientasSeparator
        '
        Me.HerramientasSeparator.Name = "HerramientasSeparator"
        resources.ApplyResources(Me.HerramientasSeparator, "HerramientasSeparator")
        Me.HerramientasSeparator.Tag = "fijo"
        '
        'ExportarTopologíaToolStripMenuItem
        '
        resources.ApplyResources(Me.ExportarTopologíaToolStripMenuItem, "ExportarTopologíaToolStripMenuItem")
        Me.ExportarTopologíaToolStripMenuItem.Name = "ExportarTopologíaToolStripMenuItem"
        Me.ExportarTopologíaToolStripMenuItem.Tag = "fijo"
        '
        'ModelosToolStripMenuItem
        '
        Me.ModelosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SimGesToolStripMenuItem, Me.GescalToolStripMenuItem, Me.SimRiskToolStripMenuItem, Me.OptiGesToolStripMenuItem, Me.EvalHidToolStripMenuItem, Me.ToolStripSeparator9, Me.OpcionesDelProyectoToolStripMenuItem})
        Me.ModelosToolStripMenuItem.Name = "ModelosToolStripMenuItem"
        resources.ApplyResources(Me.ModelosToolStripMenuItem, "ModelosToolStripMenuItem")
        '
        'SimGesToolStripMenuItem
        '
        Me.SimGesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSimGesParametros, Me.mnuValidarDiseno, Me.mnuSimGesCrearArchivosDeDatos, Me.mnuEjecutarSimges})
        resources.ApplyResources(Me.SimGesToolStripMenuItem, "SimGesToolStripMenuItem")
        Me.SimGesToolStripMenuItem.Name = "SimGesToolStripMenuItem"
        '
        'mnuSimGesParametros
        '
        Me.mnuSimGesParametros.Name = "mnuSimGesParametros"
        resources.ApplyResources(Me.mnuSimGesParametros, "mnuSimGesParametros")
        '
        'mnuValidarDiseno
        '
        Me.mnuValidarDiseno.Name = "mnuValidarDiseno"
        resources.ApplyResources(Me.mnuValidarDiseno, "mnuValidarDiseno")
        '
        'mnuSimGesCrearArchivosDeDatos
        '
        Me.mnuSimGesCrearArchivosDeDatos.Name = "mnuSimGesCrearArchivosDeDatos"
        resources.ApplyResources(Me.mnuSimGesCrearArchivosDeDatos, "mnuSimGesCrearArchivosDeDatos")
        '
        'mnuEjecutarSimges
        '
        Me.mnuEjecutarSimges.Name = "mnuEjecutarSimges"
        resources.ApplyResources(Me.mnuEjecutarSimges, "mnuEjecutarSimges")
        '
        'GescalToolStripMenuItem
        '
        Me.GescalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCalidadParametros, Me.mnuValidarDisenoGesCal, Me.mnuGesCalCrearArchivosDeDatos, Me.mnuEjecutarGesCal})
        resources.ApplyResources(Me.GescalToolStripMenuItem, "GescalToolStripMenuItem")
        Me.GescalToolStripMenuItem.Name = "GescalToolStripMenuItem"
        '
        'mnuCalidadParametros
        '
        Me.mnuCalidadParametros.Name = "mnuCalidadParametros"
        resources.ApplyResources(Me.mnuCalidadParametros, "mnuCalidadParametros")
        '
        'mnuValidarDisenoGesCal
        '
        Me.mnuValidarDisenoGesCal.Name = "mnuValidarDisenoGesCal"
        resources.ApplyResources(Me.mnuValidarDisenoGesCal, "mnuValidarDisenoGesCal")
        '
        'mnuGesCalCrearArchivosDeDatos
        '
        Me.mnuGesCalCrearArchivosDeDatos.Name = "mnuGesCalCrearArchivosDeDatos"
        resources.ApplyResources(Me.mnuGesCalCrearArchivosDeDatos, "mnuGesCalCrearArchivosDeDatos")
        '
        'mnuEjecutarGesCal
        '
        Me.mnuEjecutarGesCal.Name = "mnuEjecutarGesCal"
        resources.ApplyResources(Me.mnuEjecutarGesCal, "mnuEjecutarGesCal")
        '
        'SimRiskToolStripMenuItem
        '
        Me.SimRiskToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DatosRestriccionesGeneralesToolStripMenuItem, Me.DatosParaCalculoDeEstadisticosToolStripMenuItem, Me.ParámetrosModeloSimRiskToolStripMenuItem, Me.mnuValidarDatosSimRisk, Me.EjecutarSimRiskToolStripMenuItem})
        resources.ApplyResources(Me.SimRiskToolStripMenuItem, "SimRiskToolStripMenuItem")
        Me.SimRiskToolStripMenuItem.Name = "SimRiskToolStripMenuItem"
        '
        'DatosRestriccionesGeneralesToolStripMenuItem
        '
        Me.DatosRestriccionesGeneralesToolStripMenuItem.Name = "DatosRestriccionesGeneralesToolStripMenuItem"
        resources.ApplyResources(Me.DatosRestriccionesGeneralesToolStripMenuItem, "DatosRestriccionesGeneralesToolStripMenuItem")
        '
        'DatosParaCalculoDeEstadisticosToolStripMenuItem
        '
        Me.DatosParaCalculoDeEstadisticosToolStripMenuItem.Name = "DatosParaCalculoDeEstadisticosToolStripMenuItem"
        resources.ApplyResources(Me.DatosParaCalculoDeEstadisticosToolStripMenuItem, "DatosParaCalculoDeEstadisticosToolStripMenuItem")
        '
        'ParámetrosModeloSimRiskToolStripMenuItem
        '
        Me.ParámetrosModeloSimRiskToolStripMenuItem.Name = "ParámetrosModeloSimRiskToolStripMenuItem"
        resources.ApplyResources(Me.ParámetrosModeloSimRiskToolStripMenuItem, "ParámetrosModeloSimRiskToolStripMenuItem")
        '
        'mnuValidarDatosSimRisk
        '
        Me.mnuValidarDatosSimRisk.Name = "mnuValidarDatosSimRisk"
        resources.ApplyResources(Me.mnuValidarDatosSimRisk, "mnuValidarDatosSimRisk")
        '
        'EjecutarSimRiskToolStripMenuItem
        '
        Me.EjecutarSimRiskToolStripMenuItem.Name = "EjecutarSimRiskToolStripMenuItem"
        resources.ApplyResources(Me.EjecutarSimRiskToolStripMenuItem, "EjecutarSimRiskToolStripMenuItem")
        '
        'OptiGesToolStripMenuItem
        '
        Me.OptiGesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOptiGesParametros, Me.mnuValidarDiseñoOptiGes, Me.mnuOptiGesCrearArchivoDatos, Me.mnuEjecutarOptiGes})
        resources.ApplyResources(Me.OptiGesToolStripMenuItem, "OptiGesToolStripMenuItem")
        Me.OptiGesToolStripMenuItem.Name = "OptiGesToolStripMenuItem"
        '
        'mnuOptiGesParametros
        '
        Me.mnuOptiGesParametros.Name = "mnuOptiGesParametros"
        resources.ApplyResources(Me.mnuOptiGesParametros, "mnuOptiGesParametros")
        '
        'mnuValidarDiseñoOptiGes
        '
        Me.mnuValidarDiseñoOptiGes.Name = "mnuValidarDiseñoOptiGes"
        resources.ApplyResources(Me.mnuValidarDiseñoOptiGes, "mnuValidarDiseñoOptiGes")
        '
        'mnuOptiGesCrearArchivoDatos
        '
        Me.mnuOptiGesCrearArchivoDatos.Name = "mnuOptiGesCrearArchivoDatos"
        resources.ApplyResources(Me.mnuOptiGesCrearArchivoDatos, "mnuOptiGesCrearArchivoDatos")
        '
        'mnuEjecutarOptiGes
        '
        Me.mnuEjecutarOptiGes.Name = "mnuEjecutarOptiGes"
        resources.ApplyResources(Me.mnuEjecutarOptiGes, "mnuEjecutarOptiGes")
        '
        'EvalHidToolStripMenuItem
        '
        Me.EvalHidToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ValidarDiseñoEsquemaToolStripMenuItem, Me.CrearArchivoDatosToolStripMenuItem, Me.EjecutarEvalHidToolStripMenuItem})
        resources.ApplyResources(Me.EvalHidToolStripMenuItem, "EvalHidToolStripMenuItem")
        Me.EvalHidToolStripMenuItem.Name = "EvalHidToolStripMenuItem"
        '
        'ValidarDiseñoEsquemaToolStripMenuItem
        '
        Me.ValidarDiseñoEsquemaToolStripMenuItem.Name = "ValidarDiseñoEsquemaToolStripMenuItem"
        resources.ApplyResources(Me.ValidarDiseñoEsquemaToolStripMenuItem, "ValidarDiseñoEsquemaToolStripMenuItem")
        '
        'CrearArchivoDatosToolStripMenuItem
        '
        Me.CrearArchivoDatosToolStripMenuItem.Name = "CrearArchivoDatosToolStripMenuItem"
        resources.ApplyResources(Me.CrearArchivoDatosToolStripMenuItem, "CrearArchivoDatosToolStripMenuItem")
        '
        'EjecutarEvalHidToolStripMenuItem
        '
        Me.EjecutarEvalHidToolStripMenuItem.Name = "EjecutarEvalHidToolStripMenuItem"
        resources.ApplyResources(Me.EjecutarEvalHidToolStripMenuItem, "EjecutarEvalHidToolStripMenuItem")
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'OpcionesDelProyectoToolStripMenuItem
        '
        Me.OpcionesDelProyectoToolStripMenuItem.Name = "OpcionesDelProyectoToolStripMenuItem"
        resources.ApplyResources(Me.OpcionesDelProyectoToolStripMenuItem, "OpcionesDelProyectoToolStripMenuItem")
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IdiomaToolStripMenuItem, Me.LicenciaToolStripMenuItem, Me.ToolStripSeparator12, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        resources.ApplyResources(Me.HelpMenu, "HelpMenu")
        '
        'IdiomaToolStripMenuItem
        '
        Me.IdiomaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EspañolToolStripMenuItem, Me.InglesToolStripMenuItem, Me.TurcoToolStripMenuItem})
        Me.IdiomaToolStripMenuItem.Name = "IdiomaToolStripMenuItem"
        resources.ApplyResources(Me.IdiomaToolStripMenuItem, "IdiomaToolStripMenuItem")
        '
        'EspañolToolStripMenuItem
        '
        resources.ApplyResources(Me.EspañolToolStripMenuItem, "EspañolToolStripMenuItem")
        Me.EspañolToolStripMenuItem.Name = "EspañolToolStripMenuItem"
        '
        'InglesToolStripMenuItem
        '
        resources.ApplyResources(Me.InglesToolStripMenuItem, "InglesToolStripMenuItem")
        Me.InglesToolStripMenuItem.Name = "InglesToolStripMenuItem"
        '
        'TurcoToolStripMenuItem
        '
        resources.ApplyResources(Me.TurcoToolStripMenuItem, "TurcoToolStripMenuItem")
        Me.TurcoToolStripMenuItem.Name = "TurcoToolStripMenuItem"
        '
        'LicenciaToolStripMenuItem
        '
        Me.LicenciaToolStripMenuItem.Name = "LicenciaToolStripMenuItem"
        resources.ApplyResources(Me.LicenciaToolStripMenuItem, "LicenciaToolStripMenuItem")
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        resources.ApplyResources(Me.ToolStripSeparator12, "ToolStripSeparator12")
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        '
        'ToolStrip
        '
        resources.ApplyResources(Me.ToolStrip, "ToolStrip")
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.PrintToolStripButton, Me.PrintPreviewToolStripButton, Me.ToolStripSeparator2, Me.Escenario, Me.ToolStripButton1, Me.btnFicha, Me.BT_Simges, Me.BT_Gescal, Me.BT_Optiges, Me.BT_Simrisk, Me.BT_EvalHid, Me.btnResultados, Me.ToolStripSeparator7})
        Me.ToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip.Name = "ToolStrip"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.NewToolStripButton, "NewToolStripButton")
        Me.NewToolStripButton.Name = "NewToolStripButton"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.OpenToolStripButton, "OpenToolStripButton")
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.SaveToolStripButton, "SaveToolStripButton")
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.PrintToolStripButton, "PrintToolStripButton")
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        '
        'PrintPreviewToolStripButton
        '
        Me.PrintPreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.PrintPreviewToolStripButton, "PrintPreviewToolStripButton")
        Me.PrintPreviewToolStripButton.Name = "PrintPreviewToolStripButton"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'Escenario
        '
        Me.Escenario.Name = "Escenario"
        resources.ApplyResources(Me.Escenario, "Escenario")
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Name = "ToolStripButton1"
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        '
        'btnFicha
        '
        Me.btnFicha.Checked = True
        Me.btnFicha.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btnFicha.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnFicha.Name = "btnFicha"
        resources.ApplyResources(Me.btnFicha, "btnFicha")
        '
        'BT_Simges
        '
        Me.BT_Simges.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BT_Simges, "BT_Simges")
        Me.BT_Simges.Name = "BT_Simges"
        '
        'BT_Gescal
        '
        Me.BT_Gescal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BT_Gescal, "BT_Gescal")
        Me.BT_Gescal.Name = "BT_Gescal"
        '
        'BT_Optiges
        '
        Me.BT_Optiges.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BT_Optiges, "BT_Optiges")
        Me.BT_Optiges.Name = "BT_Optiges"
        '
        'BT_Simrisk
        '
        Me.BT_Simrisk.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BT_Simrisk, "BT_Simrisk")
        Me.BT_Simrisk.Name = "BT_Simrisk"
        '
        'BT_EvalHid
        '
        Me.BT_EvalHid.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BT_EvalHid, "BT_EvalHid")
        Me.BT_EvalHid.Name = "BT_EvalHid"
        '
        'btnResultados
        '
        Me.btnResultados.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.btnResultados, "btnResultados")
        Me.btnResultados.Name = "btnResultados"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblEstado, Me.BarraProgreso, Me.BarraProgresoTopo})
        resources.ApplyResources(Me.StatusStrip, "StatusStrip")
        Me.StatusStrip.Name = "StatusStrip"
        '
        'lblEstado
        '
        Me.lblEstado.Name = "lblEstado"
        resources.ApplyResources(Me.lblEstado, "lblEstado")
        '
        'BarraProgreso
        '
        resources.ApplyResources(Me.BarraProgreso, "BarraProgreso")
        Me.BarraProgreso.Name = "BarraProgreso"
        '
        'BarraProgresoTopo
        '
        Me.BarraProgresoTopo.Name = "BarraProgresoTopo"
        resources.ApplyResources(Me.BarraProgresoTopo, "BarraProgresoTopo")
        '
        'Save1
        '
        Me.Save1.DefaultExt = "bda"
        resources.ApplyResources(Me.Save1, "Save1")
        '
        'HerramientasDataSet1
        '
        Me.HerramientasDataSet1.DataSetName = "HerramientasDataSet"
        Me.HerramientasDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Main
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(DocumentContainer1)
        Me.Controls.Add(DockContainer1)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "Main"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        DocumentContainer1.ResumeLayout(False)
        DockContainer1.ResumeLayout(False)
        Me.DockableSimGes.ResumeLayout(False)
        Me.DockableGesCal.ResumeLayout(False)
        Me.DockableOptiGes.ResumeLayout(False)
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.HerramientasDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

Partial Class Embalse
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CoefIntercCalorLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Embalse))
        Dim TempBaseLabel As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim DispEpiHipoLabel As System.Windows.Forms.Label
        Dim NumCurvaDispLabel As System.Windows.Forms.Label
        Dim FracEpiVIniLabel As System.Windows.Forms.Label
        Dim IntTpoCalculoLabel As System.Windows.Forms.Label
        Dim FracQentEpiLabel As System.Windows.Forms.Label
        Dim NcQentEpiLabel As System.Windows.Forms.Label
        Dim FracQsalEpiLabel As System.Windows.Forms.Label
        Dim NcQsalEpiLabel As System.Windows.Forms.Label
        Dim ValTermoclinaLabel As System.Windows.Forms.Label
        Dim NcTermoclinaLabel As System.Windows.Forms.Label
        Dim lblM2VelViento As System.Windows.Forms.Label
        Dim lblM2Nubosidad As System.Windows.Forms.Label
        Dim lblM2HumRel As System.Windows.Forms.Label
        Dim lblM2TempAire As System.Windows.Forms.Label
        Dim lblM2RadSolar As System.Windows.Forms.Label
        Dim lblM2AtenLum As System.Windows.Forms.Label
        Dim DocumentContainer1 As TD.SandDock.DocumentContainer
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tdSimges = New TD.SandDock.TabbedDocument()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.tbSimgesDatosFisicos = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtpQMaxSueltas = New System.Windows.Forms.TextBox()
        Me.EmbalsesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbNudoVertidos = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbAportacion = New System.Windows.Forms.ComboBox()
        Me.Filtraciones = New System.Windows.Forms.GroupBox()
        Me.lblCoefC = New System.Windows.Forms.Label()
        Me.txtCoefC = New System.Windows.Forms.TextBox()
        Me.lblCoefB = New System.Windows.Forms.Label()
        Me.txtCoefB = New System.Windows.Forms.TextBox()
        Me.lblCoefA = New System.Windows.Forms.Label()
        Me.txtCoefA = New System.Windows.Forms.TextBox()
        Me.lblAccionElemental = New System.Windows.Forms.Label()
        Me.cmbAcciones = New System.Windows.Forms.ComboBox()
        Me.AccElemBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblAcuifero = New System.Windows.Forms.Label()
        Me.cmbAcuiferos = New System.Windows.Forms.ComboBox()
        Me.AcuiferosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtgtNPrioridad = New System.Windows.Forms.TextBox()
        Me.txtaVInicial = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.dwVolumenObjetivo = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dwVolumenMinimo = New System.Windows.Forms.DataGridView()
        Me.Minimo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dwVolumenMaximo = New System.Windows.Forms.DataGridView()
        Me.MaxMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.dwVolumen = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dwSuperficie = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dwCota = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbEvaporacion = New System.Windows.Forms.ComboBox()
        Me.dwTasaEvaporacion = New System.Windows.Forms.DataGridView()
        Me.TasaMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tdCalidad = New TD.SandDock.TabbedDocument()
        Me.tbCalidadDG = New System.Windows.Forms.TabControl()
        Me.tbDatosGenerales = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkParciales = New System.Windows.Forms.CheckBox()
        Me.MC_DGEmbalsesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.chkHipolimnion = New System.Windows.Forms.CheckBox()
        Me.chkEpilimnion = New System.Windows.Forms.CheckBox()
        Me.btnVarTermo = New System.Windows.Forms.Button()
        Me.btnSalEpi = New System.Windows.Forms.Button()
        Me.btnEntEpi = New System.Windows.Forms.Button()
        Me.btnDispersion = New System.Windows.Forms.Button()
        Me.cmbVarTermo = New System.Windows.Forms.ComboBox()
        Me.cmbSalEpi = New System.Windows.Forms.ComboBox()
        Me.cmbEntEpi = New System.Windows.Forms.ComboBox()
        Me.cmbDispersion = New System.Windows.Forms.ComboBox()
        Me.DispEpiHipoTextBox = New System.Windows.Forms.TextBox()
        Me.FracEpiVIniTextBox = New System.Windows.Forms.TextBox()
        Me.IntTpoCalculoTextBox = New System.Windows.Forms.TextBox()
        Me.FracQentEpiTextBox = New System.Windows.Forms.TextBox()
        Me.FracQsalEpiTextBox = New System.Windows.Forms.TextBox()
        Me.ValTermoclinaTextBox = New System.Windows.Forms.TextBox()
        Me.tbTemperatura = New System.Windows.Forms.TabPage()
        Me.CoefIntercCalorTextBox = New System.Windows.Forms.TextBox()
        Me.MCTemperaturaHipoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tbsEpilinion = New System.Windows.Forms.TabControl()
        Me.tbEpilinion = New System.Windows.Forms.TabPage()
        Me.txtM2AtenLum = New System.Windows.Forms.TextBox()
        Me.MCTemperaturaEpiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtM2VelViento = New System.Windows.Forms.TextBox()
        Me.btnM2VelViento = New System.Windows.Forms.Button()
        Me.cmbM2VelViento = New System.Windows.Forms.ComboBox()
        Me.txtM2Nubosidad = New System.Windows.Forms.TextBox()
        Me.btnM2Nubosidad = New System.Windows.Forms.Button()
        Me.cmbM2Nubosidad = New System.Windows.Forms.ComboBox()
        Me.txtM2HumRel = New System.Windows.Forms.TextBox()
        Me.btnM2HumRel = New System.Windows.Forms.Button()
        Me.cmbM2HumRel = New System.Windows.Forms.ComboBox()
        Me.txtM2TempAire = New System.Windows.Forms.TextBox()
        Me.btnM2TempAire = New System.Windows.Forms.Button()
        Me.cmbM2TempAire = New System.Windows.Forms.ComboBox()
        Me.txtM2RadSolar = New System.Windows.Forms.TextBox()
        Me.btnM2RadSolar = New System.Windows.Forms.Button()
        Me.cmbM2RadSolar = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnCurvaTempEpi = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbTempEpi = New System.Windows.Forms.ComboBox()
        Me.tbHipolinion = New System.Windows.Forms.TabPage()
        Me.TempBaseTextBox = New System.Windows.Forms.TextBox()
        Me.btnCurvaTempHipo = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbTempHipo = New System.Windows.Forms.ComboBox()
        Me.tbOxigeno = New System.Windows.Forms.TabPage()
        Me.btnCurvaVMViento = New System.Windows.Forms.Button()
        Me.btnCurvaVMFoto = New System.Windows.Forms.Button()
        Me.btnCurvaVMRadiacion = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbVMViento = New System.Windows.Forms.ComboBox()
        Me.MCOxigenoDisueltoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbVMFoto = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbVMRadiacion = New System.Windows.Forms.ComboBox()
        Me.dwOxigeno = New System.Windows.Forms.DataGridView()
        Me.OxiParametro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OxiValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OxiUnidades = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbContaArbitrarios = New System.Windows.Forms.TabPage()
        Me.dwContaArbitrarios = New System.Windows.Forms.DataGridView()
        Me.PrOrContaminante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrOrDegradacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrOrVelocidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbCondIniciales = New System.Windows.Forms.TabPage()
        Me.dwCondIniciales = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodEscenario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codOrigen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoContam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.carga1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cargaHipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbFlujo = New System.Windows.Forms.TabPage()
        Me.chkSimulaFlujo = New System.Windows.Forms.CheckBox()
        Me.dwFlujo = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbToxicos = New System.Windows.Forms.TabPage()
        Me.ConduccionToxicos1 = New AquaToolDMA.ConduccionToxicos()
        Me.tdSimRisk = New TD.SandDock.TabbedDocument()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.dwRiesgoEmbalse = New System.Windows.Forms.DataGridView()
        Me.colRiesgoCodEscenario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRiesgoCodElemento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRiesgoTipoDato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RKEstadisticasBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.dwCalcProb = New System.Windows.Forms.DataGridView()
        Me.colProbCodEscenario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colProbCodElemento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colProbTipoDato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tdOptiges = New TD.SandDock.TabbedDocument()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.OptFiltraciones = New System.Windows.Forms.GroupBox()
        Me.lblOptCoefC = New System.Windows.Forms.Label()
        Me.txtOptCoefC = New System.Windows.Forms.TextBox()
        Me.lblOptCoefB = New System.Windows.Forms.Label()
        Me.txtOptCoefB = New System.Windows.Forms.TextBox()
        Me.lblOptCoefA = New System.Windows.Forms.Label()
        Me.txtOptCoefA = New System.Windows.Forms.TextBox()
        Me.lblOptAccionElemental = New System.Windows.Forms.Label()
        Me.OptCmbAcciones = New System.Windows.Forms.ComboBox()
        Me.lblOptAcuifero = New System.Windows.Forms.Label()
        Me.OptCmbAcuiferos = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtOptgtNPrioridad = New System.Windows.Forms.TextBox()
        Me.txtOptaVInicial = New System.Windows.Forms.TextBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.dwOptVolumenMinimo = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dwOptVolumenMaximo = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.dwOptVolumen = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dwOptSuperficie = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.dwOptTasaEvaporacion = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SandDockManager1 = New TD.SandDock.SandDockManager()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Contaminante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Carga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RK_EstadisticasTableAdapter = New AQTData.AQTDataSetTableAdapters.RK_EstadisticasTableAdapter()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        CoefIntercCalorLabel = New System.Windows.Forms.Label()
        TempBaseLabel = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        DispEpiHipoLabel = New System.Windows.Forms.Label()
        NumCurvaDispLabel = New System.Windows.Forms.Label()
        FracEpiVIniLabel = New System.Windows.Forms.Label()
        IntTpoCalculoLabel = New System.Windows.Forms.Label()
        FracQentEpiLabel = New System.Windows.Forms.Label()
        NcQentEpiLabel = New System.Windows.Forms.Label()
        FracQsalEpiLabel = New System.Windows.Forms.Label()
        NcQsalEpiLabel = New System.Windows.Forms.Label()
        ValTermoclinaLabel = New System.Windows.Forms.Label()
        NcTermoclinaLabel = New System.Windows.Forms.Label()
        lblM2VelViento = New System.Windows.Forms.Label()
        lblM2Nubosidad = New System.Windows.Forms.Label()
        lblM2HumRel = New System.Windows.Forms.Label()
        lblM2TempAire = New System.Windows.Forms.Label()
        lblM2RadSolar = New System.Windows.Forms.Label()
        lblM2AtenLum = New System.Windows.Forms.Label()
        DocumentContainer1 = New TD.SandDock.DocumentContainer()
        DocumentContainer1.SuspendLayout()
        Me.tdSimges.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.tbSimgesDatosFisicos.SuspendLayout()
        CType(Me.EmbalsesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Filtraciones.SuspendLayout()
        CType(Me.AccElemBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AcuiferosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.dwVolumenObjetivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dwVolumenMinimo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dwVolumenMaximo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.dwVolumen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dwSuperficie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dwCota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.dwTasaEvaporacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tdCalidad.SuspendLayout()
        Me.tbCalidadDG.SuspendLayout()
        Me.tbDatosGenerales.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.MC_DGEmbalsesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbTemperatura.SuspendLayout()
        CType(Me.MCTemperaturaHipoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbsEpilinion.SuspendLayout()
        Me.tbEpilinion.SuspendLayout()
        CType(Me.MCTemperaturaEpiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbHipolinion.SuspendLayout()
        Me.tbOxigeno.SuspendLayout()
        CType(Me.MCOxigenoDisueltoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dwOxigeno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbContaArbitrarios.SuspendLayout()
        CType(Me.dwContaArbitrarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbCondIniciales.SuspendLayout()
        CType(Me.dwCondIniciales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbFlujo.SuspendLayout()
        CType(Me.dwFlujo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbToxicos.SuspendLayout()
        Me.tdSimRisk.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.dwRiesgoEmbalse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RKEstadisticasBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.dwCalcProb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tdOptiges.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.OptFiltraciones.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        CType(Me.dwOptVolumenMinimo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dwOptVolumenMaximo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.dwOptVolumen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dwOptSuperficie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        CType(Me.dwOptTasaEvaporacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'CoefIntercCalorLabel
        '
        resources.ApplyResources(CoefIntercCalorLabel, "CoefIntercCalorLabel")
        CoefIntercCalorLabel.Name = "CoefIntercCalorLabel"
        '
        'TempBaseLabel
        '
        resources.ApplyResources(TempBaseLabel, "TempBaseLabel")
        TempBaseLabel.Name = "TempBaseLabel"
        '
        'Label18
        '
        resources.ApplyResources(Label18, "Label18")
        Label18.Name = "Label18"
        '
        'DispEpiHipoLabel
        '
        resources.ApplyResources(DispEpiHipoLabel, "DispEpiHipoLabel")
        DispEpiHipoLabel.Name = "DispEpiHipoLabel"
        '
        'NumCurvaDispLabel
        '
        resources.ApplyResources(NumCurvaDispLabel, "NumCurvaDispLabel")
        NumCurvaDispLabel.Name = "NumCurvaDispLabel"
        '
        'FracEpiVIniLabel
        '
        resources.ApplyResources(FracEpiVIniLabel, "FracEpiVIniLabel")
        FracEpiVIniLabel.Name = "FracEpiVIniLabel"
        '
        'IntTpoCalculoLabel
        '
        resources.ApplyResources(IntTpoCalculoLabel, "IntTpoCalculoLabel")
        IntTpoCalculoLabel.Name = "IntTpoCalculoLabel"
        '
        'FracQentEpiLabel
        '
        resources.ApplyResources(FracQentEpiLabel, "FracQentEpiLabel")
        FracQentEpiLabel.Name = "FracQentEpiLabel"
        '
        'NcQentEpiLabel
        '
        resources.ApplyResources(NcQentEpiLabel, "NcQentEpiLabel")
        NcQentEpiLabel.Name = "NcQentEpiLabel"
        '
        'FracQsalEpiLabel
        '
        resources.ApplyResources(FracQsalEpiLabel, "FracQsalEpiLabel")
        FracQsalEpiLabel.Name = "FracQsalEpiLabel"
        '
        'NcQsalEpiLabel
        '
        resources.ApplyResources(NcQsalEpiLabel, "NcQsalEpiLabel")
        NcQsalEpiLabel.Name = "NcQsalEpiLabel"
        '
        'ValTermoclinaLabel
        '
        resources.ApplyResources(ValTermoclinaLabel, "ValTermoclinaLabel")
        ValTermoclinaLabel.Name = "ValTermoclinaLabel"
        '
        'NcTermoclinaLabel
        '
        resources.ApplyResources(NcTermoclinaLabel, "NcTermoclinaLabel")
        NcTermoclinaLabel.Name = "NcTermoclinaLabel"
        '
        'lblM2VelViento
        '
        resources.ApplyResources(lblM2VelViento, "lblM2VelViento")
        lblM2VelViento.Name = "lblM2VelViento"
        '
        'lblM2Nubosidad
        '
        resources.ApplyResources(lblM2Nubosidad, "lblM2Nubosidad")
        lblM2Nubosidad.Name = "lblM2Nubosidad"
        '
        'lblM2HumRel
        '
        resources.ApplyResources(lblM2HumRel, "lblM2HumRel")
        lblM2HumRel.Name = "lblM2HumRel"
        '
        'lblM2TempAire
        '
        resources.ApplyResources(lblM2TempAire, "lblM2TempAire")
        lblM2TempAire.Name = "lblM2TempAire"
        '
        'lblM2RadSolar
        '
        resources.ApplyResources(lblM2RadSolar, "lblM2RadSolar")
        lblM2RadSolar.Name = "lblM2RadSolar"
        '
        'lblM2AtenLum
        '
        resources.ApplyResources(lblM2AtenLum, "lblM2AtenLum")
        lblM2AtenLum.Name = "lblM2AtenLum"
        '
        'DocumentContainer1
        '
        DocumentContainer1.Controls.Add(Me.tdSimges)
        DocumentContainer1.Controls.Add(Me.tdCalidad)
        DocumentContainer1.Controls.Add(Me.tdSimRisk)
        DocumentContainer1.Controls.Add(Me.tdOptiges)
        DocumentContainer1.LayoutSystem = New TD.SandDock.SplitLayoutSystem(651, 374, System.Windows.Forms.Orientation.Horizontal, New TD.SandDock.LayoutSystemBase() {New TD.SandDock.DocumentLayoutSystem(651, 374, New TD.SandDock.DockControl() {Me.tdSimges, Me.tdCalidad, Me.tdSimRisk, Me.tdOptiges}, Me.tdSimges)})
        resources.ApplyResources(DocumentContainer1, "DocumentContainer1")
        DocumentContainer1.Manager = Me.SandDockManager1
        DocumentContainer1.Name = "DocumentContainer1"
        '
        'tdSimges
        '
        Me.tdSimges.AllowClose = False
        Me.tdSimges.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdSimges.Controls.Add(Me.TabControl2)
        Me.tdSimges.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdSimges.Guid = New System.Guid("04a80dc5-5733-4ed5-bf9e-f45653b3f403")
        resources.ApplyResources(Me.tdSimges, "tdSimges")
        Me.tdSimges.Name = "tdSimges"
        Me.tdSimges.ShowOptions = False
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.tbSimgesDatosFisicos)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        resources.ApplyResources(Me.TabControl2, "TabControl2")
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        '
        'tbSimgesDatosFisicos
        '
        Me.tbSimgesDatosFisicos.Controls.Add(Me.Label12)
        Me.tbSimgesDatosFisicos.Controls.Add(Me.txtpQMaxSueltas)
        Me.tbSimgesDatosFisicos.Controls.Add(Me.Label11)
        Me.tbSimgesDatosFisicos.Controls.Add(Me.cmbNudoVertidos)
        Me.tbSimgesDatosFisicos.Controls.Add(Me.Label9)
        Me.tbSimgesDatosFisicos.Controls.Add(Me.cmbAportacion)
        Me.tbSimgesDatosFisicos.Controls.Add(Me.Filtraciones)
        Me.tbSimgesDatosFisicos.Controls.Add(Me.Label3)
        Me.tbSimgesDatosFisicos.Controls.Add(Me.Label4)
        Me.tbSimgesDatosFisicos.Controls.Add(Me.txtgtNPrioridad)
        Me.tbSimgesDatosFisicos.Controls.Add(Me.txtaVInicial)
        resources.ApplyResources(Me.tbSimgesDatosFisicos, "tbSimgesDatosFisicos")
        Me.tbSimgesDatosFisicos.Name = "tbSimgesDatosFisicos"
        Me.tbSimgesDatosFisicos.UseVisualStyleBackColor = True
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'txtpQMaxSueltas
        '
        Me.txtpQMaxSueltas.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "pQMaxSueltas", True))
        resources.ApplyResources(Me.txtpQMaxSueltas, "txtpQMaxSueltas")
        Me.txtpQMaxSueltas.Name = "txtpQMaxSueltas"
        '
        'EmbalsesBindingSource
        '
        Me.EmbalsesBindingSource.DataMember = "Embalses"
        Me.EmbalsesBindingSource.DataSource = Me.AQTDataSet
        '
        'AQTDataSet
        '
        Me.AQTDataSet.DataSetName = "AQTDataSet"
        Me.AQTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'cmbNudoVertidos
        '
        Me.cmbNudoVertidos.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.EmbalsesBindingSource, "pNVertidos", True))
        Me.cmbNudoVertidos.DisplayMember = "NomElem"
        Me.cmbNudoVertidos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNudoVertidos.FormattingEnabled = True
        resources.ApplyResources(Me.cmbNudoVertidos, "cmbNudoVertidos")
        Me.cmbNudoVertidos.Name = "cmbNudoVertidos"
        Me.cmbNudoVertidos.ValueMember = "CodElemento"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'cmbAportacion
        '
        Me.cmbAportacion.DisplayMember = "NomElem"
        Me.cmbAportacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAportacion.FormattingEnabled = True
        resources.ApplyResources(Me.cmbAportacion, "cmbAportacion")
        Me.cmbAportacion.Name = "cmbAportacion"
        Me.cmbAportacion.ValueMember = "CodElemento"
        '
        'Filtraciones
        '
        Me.Filtraciones.Controls.Add(Me.lblCoefC)
        Me.Filtraciones.Controls.Add(Me.txtCoefC)
        Me.Filtraciones.Controls.Add(Me.lblCoefB)
        Me.Filtraciones.Controls.Add(Me.txtCoefB)
        Me.Filtraciones.Controls.Add(Me.lblCoefA)
        Me.Filtraciones.Controls.Add(Me.txtCoefA)
        Me.Filtraciones.Controls.Add(Me.lblAccionElemental)
        Me.Filtraciones.Controls.Add(Me.cmbAcciones)
        Me.Filtraciones.Controls.Add(Me.lblAcuifero)
        Me.Filtraciones.Controls.Add(Me.cmbAcuiferos)
        resources.ApplyResources(Me.Filtraciones, "Filtraciones")
        Me.Filtraciones.Name = "Filtraciones"
        Me.Filtraciones.TabStop = False
        '
        'lblCoefC
        '
        resources.ApplyResources(Me.lblCoefC, "lblCoefC")
        Me.lblCoefC.Name = "lblCoefC"
        '
        'txtCoefC
        '
        Me.txtCoefC.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "pInfCoefC", True))
        resources.ApplyResources(Me.txtCoefC, "txtCoefC")
        Me.txtCoefC.Name = "txtCoefC"
        '
        'lblCoefB
        '
        resources.ApplyResources(Me.lblCoefB, "lblCoefB")
        Me.lblCoefB.Name = "lblCoefB"
        '
        'txtCoefB
        '
        Me.txtCoefB.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "pInfCoefB", True))
        resources.ApplyResources(Me.txtCoefB, "txtCoefB")
        Me.txtCoefB.Name = "txtCoefB"
        '
        'lblCoefA
        '
        resources.ApplyResources(Me.lblCoefA, "lblCoefA")
        Me.lblCoefA.Name = "lblCoefA"
        '
        'txtCoefA
        '
        Me.txtCoefA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "pInfCoefA", True))
        resources.ApplyResources(Me.txtCoefA, "txtCoefA")
        Me.txtCoefA.Name = "txtCoefA"
        '
        'lblAccionElemental
        '
        resources.ApplyResources(Me.lblAccionElemental, "lblAccionElemental")
        Me.lblAccionElemental.Name = "lblAccionElemental"
        '
        'cmbAcciones
        '
        Me.cmbAcciones.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.EmbalsesBindingSource, "pAccElemInfilt", True))
        Me.cmbAcciones.DataSource = Me.AccElemBindingSource
        Me.cmbAcciones.DisplayMember = "NOMBRE"
        Me.cmbAcciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcciones.FormattingEnabled = True
        resources.ApplyResources(Me.cmbAcciones, "cmbAcciones")
        Me.cmbAcciones.Name = "cmbAcciones"
        Me.cmbAcciones.ValueMember = "CODAcElem"
        '
        'AccElemBindingSource
        '
        Me.AccElemBindingSource.AllowNew = True
        Me.AccElemBindingSource.DataMember = "TAuxAccElem"
        Me.AccElemBindingSource.DataSource = Me.AQTDataSet
        '
        'lblAcuifero
        '
        resources.ApplyResources(Me.lblAcuifero, "lblAcuifero")
        Me.lblAcuifero.Name = "lblAcuifero"
        '
        'cmbAcuiferos
        '
        Me.cmbAcuiferos.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.EmbalsesBindingSource, "pCodAcuifInfilt", True))
        Me.cmbAcuiferos.DataSource = Me.AcuiferosBindingSource
        Me.cmbAcuiferos.DisplayMember = "NomElem"
        Me.cmbAcuiferos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcuiferos.FormattingEnabled = True
        resources.ApplyResources(Me.cmbAcuiferos, "cmbAcuiferos")
        Me.cmbAcuiferos.Name = "cmbAcuiferos"
        Me.cmbAcuiferos.ValueMember = "CodElemento"
        '
        'AcuiferosBindingSource
        '
        Me.AcuiferosBindingSource.AllowNew = False
        Me.AcuiferosBindingSource.DataMember = "TAuxEscElem"
        Me.AcuiferosBindingSource.DataSource = Me.AQTDataSet
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'txtgtNPrioridad
        '
        Me.txtgtNPrioridad.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "gtNPrioridad", True))
        resources.ApplyResources(Me.txtgtNPrioridad, "txtgtNPrioridad")
        Me.txtgtNPrioridad.Name = "txtgtNPrioridad"
        '
        'txtaVInicial
        '
        Me.txtaVInicial.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "aVInicial", True))
        resources.ApplyResources(Me.txtaVInicial, "txtaVInicial")
        Me.txtaVInicial.Name = "txtaVInicial"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dwVolumenObjetivo)
        Me.TabPage3.Controls.Add(Me.dwVolumenMinimo)
        Me.TabPage3.Controls.Add(Me.dwVolumenMaximo)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dwVolumenObjetivo
        '
        Me.dwVolumenObjetivo.AllowUserToAddRows = False
        Me.dwVolumenObjetivo.AllowUserToDeleteRows = False
        Me.dwVolumenObjetivo.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwVolumenObjetivo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dwVolumenObjetivo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwVolumenObjetivo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwVolumenObjetivo.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.dwVolumenObjetivo, "dwVolumenObjetivo")
        Me.dwVolumenObjetivo.Name = "dwVolumenObjetivo"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwVolumenObjetivo.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dwVolumenObjetivo.RowHeadersVisible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Valor"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dwVolumenMinimo
        '
        Me.dwVolumenMinimo.AllowUserToAddRows = False
        Me.dwVolumenMinimo.AllowUserToDeleteRows = False
        Me.dwVolumenMinimo.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwVolumenMinimo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dwVolumenMinimo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwVolumenMinimo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Minimo})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwVolumenMinimo.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.dwVolumenMinimo, "dwVolumenMinimo")
        Me.dwVolumenMinimo.Name = "dwVolumenMinimo"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwVolumenMinimo.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dwVolumenMinimo.RowHeadersVisible = False
        '
        'Minimo
        '
        Me.Minimo.DataPropertyName = "Valor"
        resources.ApplyResources(Me.Minimo, "Minimo")
        Me.Minimo.Name = "Minimo"
        Me.Minimo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dwVolumenMaximo
        '
        Me.dwVolumenMaximo.AllowUserToAddRows = False
        Me.dwVolumenMaximo.AllowUserToDeleteRows = False
        Me.dwVolumenMaximo.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwVolumenMaximo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dwVolumenMaximo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwVolumenMaximo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MaxMes, Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwVolumenMaximo.DefaultCellStyle = DataGridViewCellStyle8
        Me.dwVolumenMaximo.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        resources.ApplyResources(Me.dwVolumenMaximo, "dwVolumenMaximo")
        Me.dwVolumenMaximo.Name = "dwVolumenMaximo"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwVolumenMaximo.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dwVolumenMaximo.RowHeadersVisible = False
        '
        'MaxMes
        '
        Me.MaxMes.DataPropertyName = "NombreMes"
        resources.ApplyResources(Me.MaxMes, "MaxMes")
        Me.MaxMes.Name = "MaxMes"
        Me.MaxMes.ReadOnly = True
        Me.MaxMes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Valor"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.dwVolumen)
        Me.TabPage4.Controls.Add(Me.dwSuperficie)
        Me.TabPage4.Controls.Add(Me.dwCota)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'dwVolumen
        '
        Me.dwVolumen.AllowUserToAddRows = False
        Me.dwVolumen.AllowUserToDeleteRows = False
        Me.dwVolumen.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwVolumen.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dwVolumen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwVolumen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwVolumen.DefaultCellStyle = DataGridViewCellStyle11
        resources.ApplyResources(Me.dwVolumen, "dwVolumen")
        Me.dwVolumen.Name = "dwVolumen"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwVolumen.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dwVolumen.RowHeadersVisible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "pVolumen"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dwSuperficie
        '
        Me.dwSuperficie.AllowUserToAddRows = False
        Me.dwSuperficie.AllowUserToDeleteRows = False
        Me.dwSuperficie.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwSuperficie.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dwSuperficie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwSuperficie.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwSuperficie.DefaultCellStyle = DataGridViewCellStyle14
        resources.ApplyResources(Me.dwSuperficie, "dwSuperficie")
        Me.dwSuperficie.Name = "dwSuperficie"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwSuperficie.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dwSuperficie.RowHeadersVisible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "pSuperficie"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dwCota
        '
        Me.dwCota.AllowUserToAddRows = False
        Me.dwCota.AllowUserToDeleteRows = False
        Me.dwCota.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwCota.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dwCota.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwCota.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwCota.DefaultCellStyle = DataGridViewCellStyle17
        resources.ApplyResources(Me.dwCota, "dwCota")
        Me.dwCota.Name = "dwCota"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwCota.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dwCota.RowHeadersVisible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "pCota"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn5, "DataGridViewTextBoxColumn5")
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label10)
        Me.TabPage5.Controls.Add(Me.cmbEvaporacion)
        Me.TabPage5.Controls.Add(Me.dwTasaEvaporacion)
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'cmbEvaporacion
        '
        Me.cmbEvaporacion.DisplayMember = "NomElem"
        Me.cmbEvaporacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEvaporacion.FormattingEnabled = True
        resources.ApplyResources(Me.cmbEvaporacion, "cmbEvaporacion")
        Me.cmbEvaporacion.Name = "cmbEvaporacion"
        Me.cmbEvaporacion.ValueMember = "CodElemento"
        '
        'dwTasaEvaporacion
        '
        Me.dwTasaEvaporacion.AllowUserToAddRows = False
        Me.dwTasaEvaporacion.AllowUserToDeleteRows = False
        Me.dwTasaEvaporacion.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwTasaEvaporacion.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.dwTasaEvaporacion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwTasaEvaporacion.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TasaMes, Me.DataGridViewTextBoxColumn7})
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwTasaEvaporacion.DefaultCellStyle = DataGridViewCellStyle20
        resources.ApplyResources(Me.dwTasaEvaporacion, "dwTasaEvaporacion")
        Me.dwTasaEvaporacion.Name = "dwTasaEvaporacion"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwTasaEvaporacion.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dwTasaEvaporacion.RowHeadersVisible = False
        '
        'TasaMes
        '
        Me.TasaMes.DataPropertyName = "NombreMes"
        resources.ApplyResources(Me.TasaMes, "TasaMes")
        Me.TasaMes.Name = "TasaMes"
        Me.TasaMes.ReadOnly = True
        Me.TasaMes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Valor"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn7, "DataGridViewTextBoxColumn7")
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tdCalidad
        '
        Me.tdCalidad.AllowClose = False
        Me.tdCalidad.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdCalidad.Controls.Add(Me.tbCalidadDG)
        Me.tdCalidad.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdCalidad.Guid = New System.Guid("0234951d-3333-41c1-b1bc-bec2032f5f5c")
        resources.ApplyResources(Me.tdCalidad, "tdCalidad")
        Me.tdCalidad.Name = "tdCalidad"
        '
        'tbCalidadDG
        '
        Me.tbCalidadDG.Controls.Add(Me.tbDatosGenerales)
        Me.tbCalidadDG.Controls.Add(Me.tbTemperatura)
        Me.tbCalidadDG.Controls.Add(Me.tbOxigeno)
        Me.tbCalidadDG.Controls.Add(Me.tbContaArbitrarios)
        Me.tbCalidadDG.Controls.Add(Me.tbCondIniciales)
        Me.tbCalidadDG.Controls.Add(Me.tbFlujo)
        Me.tbCalidadDG.Controls.Add(Me.tbToxicos)
        resources.ApplyResources(Me.tbCalidadDG, "tbCalidadDG")
        Me.tbCalidadDG.Name = "tbCalidadDG"
        Me.tbCalidadDG.SelectedIndex = 0
        '
        'tbDatosGenerales
        '
        resources.ApplyResources(Me.tbDatosGenerales, "tbDatosGenerales")
        Me.tbDatosGenerales.Controls.Add(Me.GroupBox1)
        Me.tbDatosGenerales.Controls.Add(Me.btnVarTermo)
        Me.tbDatosGenerales.Controls.Add(Me.btnSalEpi)
        Me.tbDatosGenerales.Controls.Add(Me.btnEntEpi)
        Me.tbDatosGenerales.Controls.Add(Me.btnDispersion)
        Me.tbDatosGenerales.Controls.Add(Me.cmbVarTermo)
        Me.tbDatosGenerales.Controls.Add(Me.cmbSalEpi)
        Me.tbDatosGenerales.Controls.Add(Me.cmbEntEpi)
        Me.tbDatosGenerales.Controls.Add(Me.cmbDispersion)
        Me.tbDatosGenerales.Controls.Add(DispEpiHipoLabel)
        Me.tbDatosGenerales.Controls.Add(Me.DispEpiHipoTextBox)
        Me.tbDatosGenerales.Controls.Add(NumCurvaDispLabel)
        Me.tbDatosGenerales.Controls.Add(FracEpiVIniLabel)
        Me.tbDatosGenerales.Controls.Add(Me.FracEpiVIniTextBox)
        Me.tbDatosGenerales.Controls.Add(IntTpoCalculoLabel)
        Me.tbDatosGenerales.Controls.Add(Me.IntTpoCalculoTextBox)
        Me.tbDatosGenerales.Controls.Add(FracQentEpiLabel)
        Me.tbDatosGenerales.Controls.Add(Me.FracQentEpiTextBox)
        Me.tbDatosGenerales.Controls.Add(NcQentEpiLabel)
        Me.tbDatosGenerales.Controls.Add(FracQsalEpiLabel)
        Me.tbDatosGenerales.Controls.Add(Me.FracQsalEpiTextBox)
        Me.tbDatosGenerales.Controls.Add(NcQsalEpiLabel)
        Me.tbDatosGenerales.Controls.Add(ValTermoclinaLabel)
        Me.tbDatosGenerales.Controls.Add(Me.ValTermoclinaTextBox)
        Me.tbDatosGenerales.Controls.Add(NcTermoclinaLabel)
        Me.tbDatosGenerales.Name = "tbDatosGenerales"
        Me.tbDatosGenerales.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkParciales)
        Me.GroupBox1.Controls.Add(Me.chkHipolimnion)
        Me.GroupBox1.Controls.Add(Me.chkEpilimnion)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'chkParciales
        '
        resources.ApplyResources(Me.chkParciales, "chkParciales")
        Me.chkParciales.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.MC_DGEmbalsesBindingSource, "resParciales", True))
        Me.chkParciales.Name = "chkParciales"
        Me.chkParciales.UseVisualStyleBackColor = True
        '
        'MC_DGEmbalsesBindingSource
        '
        Me.MC_DGEmbalsesBindingSource.DataMember = "MC_DGEmbalses"
        Me.MC_DGEmbalsesBindingSource.DataSource = Me.AQTDataSet
        '
        'chkHipolimnion
        '
        resources.ApplyResources(Me.chkHipolimnion, "chkHipolimnion")
        Me.chkHipolimnion.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.MC_DGEmbalsesBindingSource, "srHipolimnion", True))
        Me.chkHipolimnion.Name = "chkHipolimnion"
        Me.chkHipolimnion.UseVisualStyleBackColor = True
        '
        'chkEpilimnion
        '
        resources.ApplyResources(Me.chkEpilimnion, "chkEpilimnion")
        Me.chkEpilimnion.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.MC_DGEmbalsesBindingSource, "srEpilimnion", True))
        Me.chkEpilimnion.Name = "chkEpilimnion"
        Me.chkEpilimnion.UseVisualStyleBackColor = True
        '
        'btnVarTermo
        '
        resources.ApplyResources(Me.btnVarTermo, "btnVarTermo")
        Me.btnVarTermo.Name = "btnVarTermo"
        Me.btnVarTermo.UseVisualStyleBackColor = True
        '
        'btnSalEpi
        '
        resources.ApplyResources(Me.btnSalEpi, "btnSalEpi")
        Me.btnSalEpi.Name = "btnSalEpi"
        Me.btnSalEpi.UseVisualStyleBackColor = True
        '
        'btnEntEpi
        '
        resources.ApplyResources(Me.btnEntEpi, "btnEntEpi")
        Me.btnEntEpi.Name = "btnEntEpi"
        Me.btnEntEpi.UseVisualStyleBackColor = True
        '
        'btnDispersion
        '
        resources.ApplyResources(Me.btnDispersion, "btnDispersion")
        Me.btnDispersion.Name = "btnDispersion"
        Me.btnDispersion.UseVisualStyleBackColor = True
        '
        'cmbVarTermo
        '
        Me.cmbVarTermo.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MC_DGEmbalsesBindingSource, "ncTermoclina", True))
        Me.cmbVarTermo.DisplayMember = "NomCurva"
        Me.cmbVarTermo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVarTermo.FormattingEnabled = True
        resources.ApplyResources(Me.cmbVarTermo, "cmbVarTermo")
        Me.cmbVarTermo.Name = "cmbVarTermo"
        Me.cmbVarTermo.ValueMember = "id"
        '
        'cmbSalEpi
        '
        Me.cmbSalEpi.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MC_DGEmbalsesBindingSource, "ncQsalEpi", True))
        Me.cmbSalEpi.DisplayMember = "NomCurva"
        Me.cmbSalEpi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSalEpi.FormattingEnabled = True
        resources.ApplyResources(Me.cmbSalEpi, "cmbSalEpi")
        Me.cmbSalEpi.Name = "cmbSalEpi"
        Me.cmbSalEpi.ValueMember = "id"
        '
        'cmbEntEpi
        '
        Me.cmbEntEpi.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MC_DGEmbalsesBindingSource, "ncQentEpi", True))
        Me.cmbEntEpi.DisplayMember = "NomCurva"
        Me.cmbEntEpi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEntEpi.FormattingEnabled = True
        resources.ApplyResources(Me.cmbEntEpi, "cmbEntEpi")
        Me.cmbEntEpi.Name = "cmbEntEpi"
        Me.cmbEntEpi.ValueMember = "id"
        '
        'cmbDispersion
        '
        Me.cmbDispersion.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MC_DGEmbalsesBindingSource, "NumCurvaDisp", True))
        Me.cmbDispersion.DisplayMember = "NomCurva"
        Me.cmbDispersion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDispersion.FormattingEnabled = True
        resources.ApplyResources(Me.cmbDispersion, "cmbDispersion")
        Me.cmbDispersion.Name = "cmbDispersion"
        Me.cmbDispersion.ValueMember = "id"
        '
        'DispEpiHipoTextBox
        '
        Me.DispEpiHipoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGEmbalsesBindingSource, "dispEpiHipo", True))
        resources.ApplyResources(Me.DispEpiHipoTextBox, "DispEpiHipoTextBox")
        Me.DispEpiHipoTextBox.Name = "DispEpiHipoTextBox"
        '
        'FracEpiVIniTextBox
        '
        Me.FracEpiVIniTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGEmbalsesBindingSource, "fracEpiVIni", True))
        resources.ApplyResources(Me.FracEpiVIniTextBox, "FracEpiVIniTextBox")
        Me.FracEpiVIniTextBox.Name = "FracEpiVIniTextBox"
        '
        'IntTpoCalculoTextBox
        '
        Me.IntTpoCalculoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGEmbalsesBindingSource, "intTpoCalculo", True))
        resources.ApplyResources(Me.IntTpoCalculoTextBox, "IntTpoCalculoTextBox")
        Me.IntTpoCalculoTextBox.Name = "IntTpoCalculoTextBox"
        '
        'FracQentEpiTextBox
        '
        Me.FracQentEpiTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGEmbalsesBindingSource, "fracQentEpi", True))
        resources.ApplyResources(Me.FracQentEpiTextBox, "FracQentEpiTextBox")
        Me.FracQentEpiTextBox.Name = "FracQentEpiTextBox"
        '
        'FracQsalEpiTextBox
        '
        Me.FracQsalEpiTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGEmbalsesBindingSource, "fracQsalEpi", True))
        resources.ApplyResources(Me.FracQsalEpiTextBox, "FracQsalEpiTextBox")
        Me.FracQsalEpiTextBox.Name = "FracQsalEpiTextBox"
        '
        'ValTermoclinaTextBox
        '
        Me.ValTermoclinaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGEmbalsesBindingSource, "valTermoclina", True))
        resources.ApplyResources(Me.ValTermoclinaTextBox, "ValTermoclinaTextBox")
        Me.ValTermoclinaTextBox.Name = "ValTermoclinaTextBox"
        '
        'tbTemperatura
        '
        Me.tbTemperatura.Controls.Add(CoefIntercCalorLabel)
        Me.tbTemperatura.Controls.Add(Me.CoefIntercCalorTextBox)
        Me.tbTemperatura.Controls.Add(Me.tbsEpilinion)
        resources.ApplyResources(Me.tbTemperatura, "tbTemperatura")
        Me.tbTemperatura.Name = "tbTemperatura"
        Me.tbTemperatura.UseVisualStyleBackColor = True
        '
        'CoefIntercCalorTextBox
        '
        Me.CoefIntercCalorTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaHipoBindingSource, "CoefIntercCalor", True))
        resources.ApplyResources(Me.CoefIntercCalorTextBox, "CoefIntercCalorTextBox")
        Me.CoefIntercCalorTextBox.Name = "CoefIntercCalorTextBox"
        '
        'MCTemperaturaHipoBindingSource
        '
        Me.MCTemperaturaHipoBindingSource.DataMember = "MC_Temperatura"
        Me.MCTemperaturaHipoBindingSource.DataSource = Me.AQTDataSet
        '
        'tbsEpilinion
        '
        Me.tbsEpilinion.Controls.Add(Me.tbEpilinion)
        Me.tbsEpilinion.Controls.Add(Me.tbHipolinion)
        resources.ApplyResources(Me.tbsEpilinion, "tbsEpilinion")
        Me.tbsEpilinion.Name = "tbsEpilinion"
        Me.tbsEpilinion.SelectedIndex = 0
        '
        'tbEpilinion
        '
        Me.tbEpilinion.Controls.Add(lblM2AtenLum)
        Me.tbEpilinion.Controls.Add(Me.txtM2AtenLum)
        Me.tbEpilinion.Controls.Add(lblM2VelViento)
        Me.tbEpilinion.Controls.Add(Me.txtM2VelViento)
        Me.tbEpilinion.Controls.Add(Me.btnM2VelViento)
        Me.tbEpilinion.Controls.Add(Me.cmbM2VelViento)
        Me.tbEpilinion.Controls.Add(lblM2Nubosidad)
        Me.tbEpilinion.Controls.Add(Me.txtM2Nubosidad)
        Me.tbEpilinion.Controls.Add(Me.btnM2Nubosidad)
        Me.tbEpilinion.Controls.Add(Me.cmbM2Nubosidad)
        Me.tbEpilinion.Controls.Add(lblM2HumRel)
        Me.tbEpilinion.Controls.Add(Me.txtM2HumRel)
        Me.tbEpilinion.Controls.Add(Me.btnM2HumRel)
        Me.tbEpilinion.Controls.Add(Me.cmbM2HumRel)
        Me.tbEpilinion.Controls.Add(lblM2TempAire)
        Me.tbEpilinion.Controls.Add(Me.txtM2TempAire)
        Me.tbEpilinion.Controls.Add(Me.btnM2TempAire)
        Me.tbEpilinion.Controls.Add(Me.cmbM2TempAire)
        Me.tbEpilinion.Controls.Add(lblM2RadSolar)
        Me.tbEpilinion.Controls.Add(Me.txtM2RadSolar)
        Me.tbEpilinion.Controls.Add(Me.btnM2RadSolar)
        Me.tbEpilinion.Controls.Add(Me.cmbM2RadSolar)
        Me.tbEpilinion.Controls.Add(Label18)
        Me.tbEpilinion.Controls.Add(Me.TextBox1)
        Me.tbEpilinion.Controls.Add(Me.btnCurvaTempEpi)
        Me.tbEpilinion.Controls.Add(Me.Label13)
        Me.tbEpilinion.Controls.Add(Me.cmbTempEpi)
        resources.ApplyResources(Me.tbEpilinion, "tbEpilinion")
        Me.tbEpilinion.Name = "tbEpilinion"
        Me.tbEpilinion.UseVisualStyleBackColor = True
        '
        'txtM2AtenLum
        '
        Me.txtM2AtenLum.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "KeLum", True))
        resources.ApplyResources(Me.txtM2AtenLum, "txtM2AtenLum")
        Me.txtM2AtenLum.Name = "txtM2AtenLum"
        '
        'MCTemperaturaEpiBindingSource
        '
        Me.MCTemperaturaEpiBindingSource.DataMember = "MC_Temperatura"
        Me.MCTemperaturaEpiBindingSource.DataSource = Me.AQTDataSet
        '
        'txtM2VelViento
        '
        Me.txtM2VelViento.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "VelViento", True))
        resources.ApplyResources(Me.txtM2VelViento, "txtM2VelViento")
        Me.txtM2VelViento.Name = "txtM2VelViento"
        '
        'btnM2VelViento
        '
        resources.ApplyResources(Me.btnM2VelViento, "btnM2VelViento")
        Me.btnM2VelViento.Name = "btnM2VelViento"
        Me.btnM2VelViento.UseVisualStyleBackColor = True
        '
        'cmbM2VelViento
        '
        Me.cmbM2VelViento.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCTemperaturaEpiBindingSource, "ncVelViento", True))
        Me.cmbM2VelViento.DisplayMember = "NomCurva"
        Me.cmbM2VelViento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbM2VelViento.FormattingEnabled = True
        resources.ApplyResources(Me.cmbM2VelViento, "cmbM2VelViento")
        Me.cmbM2VelViento.Name = "cmbM2VelViento"
        Me.cmbM2VelViento.ValueMember = "id"
        '
        'txtM2Nubosidad
        '
        Me.txtM2Nubosidad.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "Nub", True))
        resources.ApplyResources(Me.txtM2Nubosidad, "txtM2Nubosidad")
        Me.txtM2Nubosidad.Name = "txtM2Nubosidad"
        '
        'btnM2Nubosidad
        '
        resources.ApplyResources(Me.btnM2Nubosidad, "btnM2Nubosidad")
        Me.btnM2Nubosidad.Name = "btnM2Nubosidad"
        Me.btnM2Nubosidad.UseVisualStyleBackColor = True
        '
        'cmbM2Nubosidad
        '
        Me.cmbM2Nubosidad.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCTemperaturaEpiBindingSource, "ncNub", True))
        Me.cmbM2Nubosidad.DisplayMember = "NomCurva"
        Me.cmbM2Nubosidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbM2Nubosidad.FormattingEnabled = True
        resources.ApplyResources(Me.cmbM2Nubosidad, "cmbM2Nubosidad")
        Me.cmbM2Nubosidad.Name = "cmbM2Nubosidad"
        Me.cmbM2Nubosidad.ValueMember = "id"
        '
        'txtM2HumRel
        '
        Me.txtM2HumRel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "HumRel", True))
        resources.ApplyResources(Me.txtM2HumRel, "txtM2HumRel")
        Me.txtM2HumRel.Name = "txtM2HumRel"
        '
        'btnM2HumRel
        '
        resources.ApplyResources(Me.btnM2HumRel, "btnM2HumRel")
        Me.btnM2HumRel.Name = "btnM2HumRel"
        Me.btnM2HumRel.UseVisualStyleBackColor = True
        '
        'cmbM2HumRel
        '
        Me.cmbM2HumRel.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCTemperaturaEpiBindingSource, "ncHumRel", True))
        Me.cmbM2HumRel.DisplayMember = "NomCurva"
        Me.cmbM2HumRel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbM2HumRel.FormattingEnabled = True
        resources.ApplyResources(Me.cmbM2HumRel, "cmbM2HumRel")
        Me.cmbM2HumRel.Name = "cmbM2HumRel"
        Me.cmbM2HumRel.ValueMember = "id"
        '
        'txtM2TempAire
        '
        Me.txtM2TempAire.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "Taire", True))
        resources.ApplyResources(Me.txtM2TempAire, "txtM2TempAire")
        Me.txtM2TempAire.Name = "txtM2TempAire"
        '
        'btnM2TempAire
        '
        resources.ApplyResources(Me.btnM2TempAire, "btnM2TempAire")
        Me.btnM2TempAire.Name = "btnM2TempAire"
        Me.btnM2TempAire.UseVisualStyleBackColor = True
        '
        'cmbM2TempAire
        '
        Me.cmbM2TempAire.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCTemperaturaEpiBindingSource, "ncTaire", True))
        Me.cmbM2TempAire.DisplayMember = "NomCurva"
        Me.cmbM2TempAire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbM2TempAire.FormattingEnabled = True
        resources.ApplyResources(Me.cmbM2TempAire, "cmbM2TempAire")
        Me.cmbM2TempAire.Name = "cmbM2TempAire"
        Me.cmbM2TempAire.ValueMember = "id"
        '
        'txtM2RadSolar
        '
        Me.txtM2RadSolar.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "HSW", True))
        resources.ApplyResources(Me.txtM2RadSolar, "txtM2RadSolar")
        Me.txtM2RadSolar.Name = "txtM2RadSolar"
        '
        'btnM2RadSolar
        '
        resources.ApplyResources(Me.btnM2RadSolar, "btnM2RadSolar")
        Me.btnM2RadSolar.Name = "btnM2RadSolar"
        Me.btnM2RadSolar.UseVisualStyleBackColor = True
        '
        'cmbM2RadSolar
        '
        Me.cmbM2RadSolar.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCTemperaturaEpiBindingSource, "ncHSW", True))
        Me.cmbM2RadSolar.DisplayMember = "NomCurva"
        Me.cmbM2RadSolar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbM2RadSolar.FormattingEnabled = True
        resources.ApplyResources(Me.cmbM2RadSolar, "cmbM2RadSolar")
        Me.cmbM2RadSolar.Name = "cmbM2RadSolar"
        Me.cmbM2RadSolar.ValueMember = "id"
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "tempBase", True))
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        '
        'btnCurvaTempEpi
        '
        resources.ApplyResources(Me.btnCurvaTempEpi, "btnCurvaTempEpi")
        Me.btnCurvaTempEpi.Name = "btnCurvaTempEpi"
        Me.btnCurvaTempEpi.UseVisualStyleBackColor = True
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'cmbTempEpi
        '
        Me.cmbTempEpi.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCTemperaturaEpiBindingSource, "numeroCurva", True))
        Me.cmbTempEpi.DisplayMember = "NomCurva"
        Me.cmbTempEpi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempEpi.FormattingEnabled = True
        resources.ApplyResources(Me.cmbTempEpi, "cmbTempEpi")
        Me.cmbTempEpi.Name = "cmbTempEpi"
        Me.cmbTempEpi.ValueMember = "id"
        '
        'tbHipolinion
        '
        Me.tbHipolinion.Controls.Add(TempBaseLabel)
        Me.tbHipolinion.Controls.Add(Me.TempBaseTextBox)
        Me.tbHipolinion.Controls.Add(Me.btnCurvaTempHipo)
        Me.tbHipolinion.Controls.Add(Me.Label14)
        Me.tbHipolinion.Controls.Add(Me.cmbTempHipo)
        resources.ApplyResources(Me.tbHipolinion, "tbHipolinion")
        Me.tbHipolinion.Name = "tbHipolinion"
        Me.tbHipolinion.UseVisualStyleBackColor = True
        '
        'TempBaseTextBox
        '
        Me.TempBaseTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaHipoBindingSource, "tempBase", True))
        resources.ApplyResources(Me.TempBaseTextBox, "TempBaseTextBox")
        Me.TempBaseTextBox.Name = "TempBaseTextBox"
        '
        'btnCurvaTempHipo
        '
        resources.ApplyResources(Me.btnCurvaTempHipo, "btnCurvaTempHipo")
        Me.btnCurvaTempHipo.Name = "btnCurvaTempHipo"
        Me.btnCurvaTempHipo.UseVisualStyleBackColor = True
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'cmbTempHipo
        '
        Me.cmbTempHipo.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCTemperaturaHipoBindingSource, "numeroCurva", True))
        Me.cmbTempHipo.DisplayMember = "NomCurva"
        Me.cmbTempHipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempHipo.FormattingEnabled = True
        resources.ApplyResources(Me.cmbTempHipo, "cmbTempHipo")
        Me.cmbTempHipo.Name = "cmbTempHipo"
        Me.cmbTempHipo.ValueMember = "id"
        '
        'tbOxigeno
        '
        Me.tbOxigeno.Controls.Add(Me.btnCurvaVMViento)
        Me.tbOxigeno.Controls.Add(Me.btnCurvaVMFoto)
        Me.tbOxigeno.Controls.Add(Me.btnCurvaVMRadiacion)
        Me.tbOxigeno.Controls.Add(Me.Label17)
        Me.tbOxigeno.Controls.Add(Me.cmbVMViento)
        Me.tbOxigeno.Controls.Add(Me.Label16)
        Me.tbOxigeno.Controls.Add(Me.cmbVMFoto)
        Me.tbOxigeno.Controls.Add(Me.Label15)
        Me.tbOxigeno.Controls.Add(Me.cmbVMRadiacion)
        Me.tbOxigeno.Controls.Add(Me.dwOxigeno)
        resources.ApplyResources(Me.tbOxigeno, "tbOxigeno")
        Me.tbOxigeno.Name = "tbOxigeno"
        Me.tbOxigeno.UseVisualStyleBackColor = True
        '
        'btnCurvaVMViento
        '
        resources.ApplyResources(Me.btnCurvaVMViento, "btnCurvaVMViento")
        Me.btnCurvaVMViento.Name = "btnCurvaVMViento"
        Me.btnCurvaVMViento.UseVisualStyleBackColor = True
        '
        'btnCurvaVMFoto
        '
        resources.ApplyResources(Me.btnCurvaVMFoto, "btnCurvaVMFoto")
        Me.btnCurvaVMFoto.Name = "btnCurvaVMFoto"
        Me.btnCurvaVMFoto.UseVisualStyleBackColor = True
        '
        'btnCurvaVMRadiacion
        '
        resources.ApplyResources(Me.btnCurvaVMRadiacion, "btnCurvaVMRadiacion")
        Me.btnCurvaVMRadiacion.Name = "btnCurvaVMRadiacion"
        Me.btnCurvaVMRadiacion.UseVisualStyleBackColor = True
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'cmbVMViento
        '
        Me.cmbVMViento.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCOxigenoDisueltoBindingSource, "ncVariacVelocVto", True))
        Me.cmbVMViento.DisplayMember = "NomCurva"
        Me.cmbVMViento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVMViento.FormattingEnabled = True
        resources.ApplyResources(Me.cmbVMViento, "cmbVMViento")
        Me.cmbVMViento.Name = "cmbVMViento"
        Me.cmbVMViento.ValueMember = "id"
        '
        'MCOxigenoDisueltoBindingSource
        '
        Me.MCOxigenoDisueltoBindingSource.DataMember = "MC_OxigenoDisuelto"
        Me.MCOxigenoDisueltoBindingSource.DataSource = Me.AQTDataSet
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'cmbVMFoto
        '
        Me.cmbVMFoto.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCOxigenoDisueltoBindingSource, "ncVariacFotop", True))
        Me.cmbVMFoto.DisplayMember = "NomCurva"
        Me.cmbVMFoto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVMFoto.FormattingEnabled = True
        resources.ApplyResources(Me.cmbVMFoto, "cmbVMFoto")
        Me.cmbVMFoto.Name = "cmbVMFoto"
        Me.cmbVMFoto.ValueMember = "id"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'cmbVMRadiacion
        '
        Me.cmbVMRadiacion.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCOxigenoDisueltoBindingSource, "ncVariacRadAtm", True))
        Me.cmbVMRadiacion.DisplayMember = "NomCurva"
        Me.cmbVMRadiacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVMRadiacion.FormattingEnabled = True
        resources.ApplyResources(Me.cmbVMRadiacion, "cmbVMRadiacion")
        Me.cmbVMRadiacion.Name = "cmbVMRadiacion"
        Me.cmbVMRadiacion.ValueMember = "id"
        '
        'dwOxigeno
        '
        Me.dwOxigeno.AllowUserToAddRows = False
        Me.dwOxigeno.AllowUserToDeleteRows = False
        Me.dwOxigeno.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dwOxigeno.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwOxigeno.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OxiParametro, Me.OxiValor, Me.OxiUnidades})
        resources.ApplyResources(Me.dwOxigeno, "dwOxigeno")
        Me.dwOxigeno.Name = "dwOxigeno"
        Me.dwOxigeno.RowHeadersVisible = False
        Me.dwOxigeno.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'OxiParametro
        '
        Me.OxiParametro.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.OxiParametro.DataPropertyName = "Parámetro"
        resources.ApplyResources(Me.OxiParametro, "OxiParametro")
        Me.OxiParametro.Name = "OxiParametro"
        Me.OxiParametro.ReadOnly = True
        Me.OxiParametro.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OxiValor
        '
        Me.OxiValor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.OxiValor.DataPropertyName = "Valor"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "g5"
        Me.OxiValor.DefaultCellStyle = DataGridViewCellStyle22
        resources.ApplyResources(Me.OxiValor, "OxiValor")
        Me.OxiValor.Name = "OxiValor"
        Me.OxiValor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OxiUnidades
        '
        Me.OxiUnidades.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.OxiUnidades.DataPropertyName = "Unidades"
        resources.ApplyResources(Me.OxiUnidades, "OxiUnidades")
        Me.OxiUnidades.Name = "OxiUnidades"
        Me.OxiUnidades.ReadOnly = True
        Me.OxiUnidades.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tbContaArbitrarios
        '
        Me.tbContaArbitrarios.Controls.Add(Me.dwContaArbitrarios)
        resources.ApplyResources(Me.tbContaArbitrarios, "tbContaArbitrarios")
        Me.tbContaArbitrarios.Name = "tbContaArbitrarios"
        Me.tbContaArbitrarios.UseVisualStyleBackColor = True
        '
        'dwContaArbitrarios
        '
        Me.dwContaArbitrarios.AllowUserToAddRows = False
        Me.dwContaArbitrarios.AllowUserToDeleteRows = False
        Me.dwContaArbitrarios.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dwContaArbitrarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwContaArbitrarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PrOrContaminante, Me.PrOrDegradacion, Me.PrOrVelocidad})
        resources.ApplyResources(Me.dwContaArbitrarios, "dwContaArbitrarios")
        Me.dwContaArbitrarios.Name = "dwContaArbitrarios"
        Me.dwContaArbitrarios.RowHeadersVisible = False
        Me.dwContaArbitrarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'PrOrContaminante
        '
        Me.PrOrContaminante.DataPropertyName = "Contaminante"
        resources.ApplyResources(Me.PrOrContaminante, "PrOrContaminante")
        Me.PrOrContaminante.Name = "PrOrContaminante"
        Me.PrOrContaminante.ReadOnly = True
        Me.PrOrContaminante.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PrOrDegradacion
        '
        Me.PrOrDegradacion.DataPropertyName = "ctteDegradacion"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "g5"
        Me.PrOrDegradacion.DefaultCellStyle = DataGridViewCellStyle23
        resources.ApplyResources(Me.PrOrDegradacion, "PrOrDegradacion")
        Me.PrOrDegradacion.Name = "PrOrDegradacion"
        Me.PrOrDegradacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PrOrVelocidad
        '
        Me.PrOrVelocidad.DataPropertyName = "velocSediment"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "g5"
        Me.PrOrVelocidad.DefaultCellStyle = DataGridViewCellStyle24
        resources.ApplyResources(Me.PrOrVelocidad, "PrOrVelocidad")
        Me.PrOrVelocidad.Name = "PrOrVelocidad"
        Me.PrOrVelocidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tbCondIniciales
        '
        Me.tbCondIniciales.Controls.Add(Me.dwCondIniciales)
        resources.ApplyResources(Me.tbCondIniciales, "tbCondIniciales")
        Me.tbCondIniciales.Name = "tbCondIniciales"
        Me.tbCondIniciales.UseVisualStyleBackColor = True
        '
        'dwCondIniciales
        '
        Me.dwCondIniciales.AllowUserToAddRows = False
        Me.dwCondIniciales.AllowUserToDeleteRows = False
        Me.dwCondIniciales.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dwCondIniciales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwCondIniciales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.CodEscenario, Me.codOrigen, Me.TipoContam, Me.carga1, Me.cargaHipo})
        resources.ApplyResources(Me.dwCondIniciales, "dwCondIniciales")
        Me.dwCondIniciales.MultiSelect = False
        Me.dwCondIniciales.Name = "dwCondIniciales"
        Me.dwCondIniciales.RowHeadersVisible = False
        Me.dwCondIniciales.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        resources.ApplyResources(Me.id, "id")
        Me.id.Name = "id"
        Me.id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CodEscenario
        '
        Me.CodEscenario.DataPropertyName = "CodEscenario"
        resources.ApplyResources(Me.CodEscenario, "CodEscenario")
        Me.CodEscenario.Name = "CodEscenario"
        Me.CodEscenario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'codOrigen
        '
        Me.codOrigen.DataPropertyName = "codOrigen"
        resources.ApplyResources(Me.codOrigen, "codOrigen")
        Me.codOrigen.Name = "codOrigen"
        Me.codOrigen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TipoContam
        '
        Me.TipoContam.DataPropertyName = "Contaminante"
        resources.ApplyResources(Me.TipoContam, "TipoContam")
        Me.TipoContam.Name = "TipoContam"
        Me.TipoContam.ReadOnly = True
        Me.TipoContam.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TipoContam.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'carga1
        '
        Me.carga1.DataPropertyName = "carga1"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "G5"
        Me.carga1.DefaultCellStyle = DataGridViewCellStyle25
        resources.ApplyResources(Me.carga1, "carga1")
        Me.carga1.Name = "carga1"
        Me.carga1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.carga1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cargaHipo
        '
        Me.cargaHipo.DataPropertyName = "cargaHipo"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "G5"
        Me.cargaHipo.DefaultCellStyle = DataGridViewCellStyle26
        resources.ApplyResources(Me.cargaHipo, "cargaHipo")
        Me.cargaHipo.Name = "cargaHipo"
        Me.cargaHipo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cargaHipo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tbFlujo
        '
        Me.tbFlujo.Controls.Add(Me.chkSimulaFlujo)
        Me.tbFlujo.Controls.Add(Me.dwFlujo)
        resources.ApplyResources(Me.tbFlujo, "tbFlujo")
        Me.tbFlujo.Name = "tbFlujo"
        Me.tbFlujo.UseVisualStyleBackColor = True
        '
        'chkSimulaFlujo
        '
        resources.ApplyResources(Me.chkSimulaFlujo, "chkSimulaFlujo")
        Me.chkSimulaFlujo.Name = "chkSimulaFlujo"
        Me.chkSimulaFlujo.UseVisualStyleBackColor = True
        '
        'dwFlujo
        '
        Me.dwFlujo.AllowUserToAddRows = False
        Me.dwFlujo.AllowUserToDeleteRows = False
        Me.dwFlujo.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dwFlujo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwFlujo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn8})
        resources.ApplyResources(Me.dwFlujo, "dwFlujo")
        Me.dwFlujo.MultiSelect = False
        Me.dwFlujo.Name = "dwFlujo"
        Me.dwFlujo.RowHeadersVisible = False
        Me.dwFlujo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Contaminante"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn6, "DataGridViewTextBoxColumn6")
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "carga"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "G5"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle27
        resources.ApplyResources(Me.DataGridViewTextBoxColumn8, "DataGridViewTextBoxColumn8")
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tbToxicos
        '
        Me.tbToxicos.Controls.Add(Me.ConduccionToxicos1)
        resources.ApplyResources(Me.tbToxicos, "tbToxicos")
        Me.tbToxicos.Name = "tbToxicos"
        Me.tbToxicos.UseVisualStyleBackColor = True
        '
        'ConduccionToxicos1
        '
        Me.ConduccionToxicos1.Contaminantes = Nothing
        resources.ApplyResources(Me.ConduccionToxicos1, "ConduccionToxicos1")
        Me.ConduccionToxicos1.Name = "ConduccionToxicos1"
        Me.ConduccionToxicos1.Solidos = Nothing
        Me.ConduccionToxicos1.Toxicos = Nothing
        Me.ConduccionToxicos1.ToxicosInicial = Nothing
        '
        'tdSimRisk
        '
        Me.tdSimRisk.AllowClose = False
        Me.tdSimRisk.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdSimRisk.Controls.Add(Me.GroupBox7)
        Me.tdSimRisk.Controls.Add(Me.GroupBox8)
        Me.tdSimRisk.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdSimRisk.Guid = New System.Guid("d39015c1-7d0a-4478-9960-818aefa05749")
        resources.ApplyResources(Me.tdSimRisk, "tdSimRisk")
        Me.tdSimRisk.Name = "tdSimRisk"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.dwRiesgoEmbalse)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'dwRiesgoEmbalse
        '
        Me.dwRiesgoEmbalse.AutoGenerateColumns = False
        Me.dwRiesgoEmbalse.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dwRiesgoEmbalse.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwRiesgoEmbalse.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colRiesgoCodEscenario, Me.colRiesgoCodElemento, Me.colRiesgoTipoDato, Me.ValorDataGridViewTextBoxColumn})
        Me.dwRiesgoEmbalse.DataSource = Me.RKEstadisticasBindingSource
        resources.ApplyResources(Me.dwRiesgoEmbalse, "dwRiesgoEmbalse")
        Me.dwRiesgoEmbalse.Name = "dwRiesgoEmbalse"
        '
        'colRiesgoCodEscenario
        '
        Me.colRiesgoCodEscenario.DataPropertyName = "CodEscenario"
        resources.ApplyResources(Me.colRiesgoCodEscenario, "colRiesgoCodEscenario")
        Me.colRiesgoCodEscenario.Name = "colRiesgoCodEscenario"
        '
        'colRiesgoCodElemento
        '
        Me.colRiesgoCodElemento.DataPropertyName = "CodElemento"
        resources.ApplyResources(Me.colRiesgoCodElemento, "colRiesgoCodElemento")
        Me.colRiesgoCodElemento.Name = "colRiesgoCodElemento"
        '
        'colRiesgoTipoDato
        '
        Me.colRiesgoTipoDato.DataPropertyName = "TipoDato"
        resources.ApplyResources(Me.colRiesgoTipoDato, "colRiesgoTipoDato")
        Me.colRiesgoTipoDato.Name = "colRiesgoTipoDato"
        '
        'ValorDataGridViewTextBoxColumn
        '
        Me.ValorDataGridViewTextBoxColumn.DataPropertyName = "Valor"
        resources.ApplyResources(Me.ValorDataGridViewTextBoxColumn, "ValorDataGridViewTextBoxColumn")
        Me.ValorDataGridViewTextBoxColumn.Name = "ValorDataGridViewTextBoxColumn"
        '
        'RKEstadisticasBindingSource
        '
        Me.RKEstadisticasBindingSource.DataMember = "RK_Estadisticas"
        Me.RKEstadisticasBindingSource.DataSource = Me.AQTDataSet
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.dwCalcProb)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'dwCalcProb
        '
        Me.dwCalcProb.AutoGenerateColumns = False
        Me.dwCalcProb.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dwCalcProb.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwCalcProb.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colProbCodEscenario, Me.colProbCodElemento, Me.colProbTipoDato, Me.ValorDataGridViewTextBoxColumn1})
        Me.dwCalcProb.DataSource = Me.RKEstadisticasBindingSource
        resources.ApplyResources(Me.dwCalcProb, "dwCalcProb")
        Me.dwCalcProb.Name = "dwCalcProb"
        '
        'colProbCodEscenario
        '
        Me.colProbCodEscenario.DataPropertyName = "CodEscenario"
        resources.ApplyResources(Me.colProbCodEscenario, "colProbCodEscenario")
        Me.colProbCodEscenario.Name = "colProbCodEscenario"
        '
        'colProbCodElemento
        '
        Me.colProbCodElemento.DataPropertyName = "CodElemento"
        resources.ApplyResources(Me.colProbCodElemento, "colProbCodElemento")
        Me.colProbCodElemento.Name = "colProbCodElemento"
        '
        'colProbTipoDato
        '
        Me.colProbTipoDato.DataPropertyName = "TipoDato"
        resources.ApplyResources(Me.colProbTipoDato, "colProbTipoDato")
        Me.colProbTipoDato.Name = "colProbTipoDato"
        '
        'ValorDataGridViewTextBoxColumn1
        '
        Me.ValorDataGridViewTextBoxColumn1.DataPropertyName = "Valor"
        resources.ApplyResources(Me.ValorDataGridViewTextBoxColumn1, "ValorDataGridViewTextBoxColumn1")
        Me.ValorDataGridViewTextBoxColumn1.Name = "ValorDataGridViewTextBoxColumn1"
        '
        'tdOptiges
        '
        Me.tdOptiges.AllowClose = False
        Me.tdOptiges.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdOptiges.Controls.Add(Me.TabControl3)
        Me.tdOptiges.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdOptiges.Guid = New System.Guid("b596bcb4-4c45-4e2f-9649-bfb3598d5e30")
        resources.ApplyResources(Me.tdOptiges, "tdOptiges")
        Me.tdOptiges.Name = "tdOptiges"
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage6)
        Me.TabControl3.Controls.Add(Me.TabPage8)
        Me.TabControl3.Controls.Add(Me.TabPage9)
        Me.TabControl3.Controls.Add(Me.TabPage10)
        resources.ApplyResources(Me.TabControl3, "TabControl3")
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.OptFiltraciones)
        Me.TabPage6.Controls.Add(Me.Label57)
        Me.TabPage6.Controls.Add(Me.Label58)
        Me.TabPage6.Controls.Add(Me.txtOptgtNPrioridad)
        Me.TabPage6.Controls.Add(Me.txtOptaVInicial)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'OptFiltraciones
        '
        Me.OptFiltraciones.Controls.Add(Me.lblOptCoefC)
        Me.OptFiltraciones.Controls.Add(Me.txtOptCoefC)
        Me.OptFiltraciones.Controls.Add(Me.lblOptCoefB)
        Me.OptFiltraciones.Controls.Add(Me.txtOptCoefB)
        Me.OptFiltraciones.Controls.Add(Me.lblOptCoefA)
        Me.OptFiltraciones.Controls.Add(Me.txtOptCoefA)
        Me.OptFiltraciones.Controls.Add(Me.lblOptAccionElemental)
        Me.OptFiltraciones.Controls.Add(Me.OptCmbAcciones)
        Me.OptFiltraciones.Controls.Add(Me.lblOptAcuifero)
        Me.OptFiltraciones.Controls.Add(Me.OptCmbAcuiferos)
        resources.ApplyResources(Me.OptFiltraciones, "OptFiltraciones")
        Me.OptFiltraciones.Name = "OptFiltraciones"
        Me.OptFiltraciones.TabStop = False
        '
        'lblOptCoefC
        '
        resources.ApplyResources(Me.lblOptCoefC, "lblOptCoefC")
        Me.lblOptCoefC.Name = "lblOptCoefC"
        '
        'txtOptCoefC
        '
        Me.txtOptCoefC.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "pInfCoefC", True))
        resources.ApplyResources(Me.txtOptCoefC, "txtOptCoefC")
        Me.txtOptCoefC.Name = "txtOptCoefC"
        '
        'lblOptCoefB
        '
        resources.ApplyResources(Me.lblOptCoefB, "lblOptCoefB")
        Me.lblOptCoefB.Name = "lblOptCoefB"
        '
        'txtOptCoefB
        '
        Me.txtOptCoefB.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "pInfCoefB", True))
        resources.ApplyResources(Me.txtOptCoefB, "txtOptCoefB")
        Me.txtOptCoefB.Name = "txtOptCoefB"
        '
        'lblOptCoefA
        '
        resources.ApplyResources(Me.lblOptCoefA, "lblOptCoefA")
        Me.lblOptCoefA.Name = "lblOptCoefA"
        '
        'txtOptCoefA
        '
        Me.txtOptCoefA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "pInfCoefA", True))
        resources.ApplyResources(Me.txtOptCoefA, "txtOptCoefA")
        Me.txtOptCoefA.Name = "txtOptCoefA"
        '
        'lblOptAccionElemental
        '
        resources.ApplyResources(Me.lblOptAccionElemental, "lblOptAccionElemental")
        Me.lblOptAccionElemental.Name = "lblOptAccionElemental"
        '
        'OptCmbAcciones
        '
        Me.OptCmbAcciones.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.EmbalsesBindingSource, "pAccElemInfilt", True))
        Me.OptCmbAcciones.DataSource = Me.AccElemBindingSource
        Me.OptCmbAcciones.DisplayMember = "NOMBRE"
        Me.OptCmbAcciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OptCmbAcciones.FormattingEnabled = True
        resources.ApplyResources(Me.OptCmbAcciones, "OptCmbAcciones")
        Me.OptCmbAcciones.Name = "OptCmbAcciones"
        Me.OptCmbAcciones.ValueMember = "CODAcElem"
        '
        'lblOptAcuifero
        '
        resources.ApplyResources(Me.lblOptAcuifero, "lblOptAcuifero")
        Me.lblOptAcuifero.Name = "lblOptAcuifero"
        '
        'OptCmbAcuiferos
        '
        Me.OptCmbAcuiferos.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.EmbalsesBindingSource, "pCodAcuifInfilt", True))
        Me.OptCmbAcuiferos.DataSource = Me.AcuiferosBindingSource
        Me.OptCmbAcuiferos.DisplayMember = "NomElem"
        Me.OptCmbAcuiferos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OptCmbAcuiferos.FormattingEnabled = True
        resources.ApplyResources(Me.OptCmbAcuiferos, "OptCmbAcuiferos")
        Me.OptCmbAcuiferos.Name = "OptCmbAcuiferos"
        Me.OptCmbAcuiferos.ValueMember = "CodElemento"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.Name = "Label57"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        '
        'txtOptgtNPrioridad
        '
        Me.txtOptgtNPrioridad.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "gtNPrioridad", True))
        resources.ApplyResources(Me.txtOptgtNPrioridad, "txtOptgtNPrioridad")
        Me.txtOptgtNPrioridad.Name = "txtOptgtNPrioridad"
        '
        'txtOptaVInicial
        '
        Me.txtOptaVInicial.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "aVInicial", True))
        resources.ApplyResources(Me.txtOptaVInicial, "txtOptaVInicial")
        Me.txtOptaVInicial.Name = "txtOptaVInicial"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.dwOptVolumenMinimo)
        Me.TabPage8.Controls.Add(Me.dwOptVolumenMaximo)
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'dwOptVolumenMinimo
        '
        Me.dwOptVolumenMinimo.AllowUserToAddRows = False
        Me.dwOptVolumenMinimo.AllowUserToDeleteRows = False
        Me.dwOptVolumenMinimo.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwOptVolumenMinimo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.dwOptVolumenMinimo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwOptVolumenMinimo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10})
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwOptVolumenMinimo.DefaultCellStyle = DataGridViewCellStyle29
        resources.ApplyResources(Me.dwOptVolumenMinimo, "dwOptVolumenMinimo")
        Me.dwOptVolumenMinimo.Name = "dwOptVolumenMinimo"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwOptVolumenMinimo.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.dwOptVolumenMinimo.RowHeadersVisible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Valor"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn10, "DataGridViewTextBoxColumn10")
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dwOptVolumenMaximo
        '
        Me.dwOptVolumenMaximo.AllowUserToAddRows = False
        Me.dwOptVolumenMaximo.AllowUserToDeleteRows = False
        Me.dwOptVolumenMaximo.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwOptVolumenMaximo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.dwOptVolumenMaximo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwOptVolumenMaximo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12})
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwOptVolumenMaximo.DefaultCellStyle = DataGridViewCellStyle32
        Me.dwOptVolumenMaximo.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        resources.ApplyResources(Me.dwOptVolumenMaximo, "dwOptVolumenMaximo")
        Me.dwOptVolumenMaximo.Name = "dwOptVolumenMaximo"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwOptVolumenMaximo.RowHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.dwOptVolumenMaximo.RowHeadersVisible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Mes"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn11, "DataGridViewTextBoxColumn11")
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Valor"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn12, "DataGridViewTextBoxColumn12")
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.dwOptVolumen)
        Me.TabPage9.Controls.Add(Me.dwOptSuperficie)
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'dwOptVolumen
        '
        Me.dwOptVolumen.AllowUserToAddRows = False
        Me.dwOptVolumen.AllowUserToDeleteRows = False
        Me.dwOptVolumen.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwOptVolumen.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.dwOptVolumen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwOptVolumen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn13})
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwOptVolumen.DefaultCellStyle = DataGridViewCellStyle35
        resources.ApplyResources(Me.dwOptVolumen, "dwOptVolumen")
        Me.dwOptVolumen.Name = "dwOptVolumen"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwOptVolumen.RowHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.dwOptVolumen.RowHeadersVisible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Volumen"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn13, "DataGridViewTextBoxColumn13")
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dwOptSuperficie
        '
        Me.dwOptSuperficie.AllowUserToAddRows = False
        Me.dwOptSuperficie.AllowUserToDeleteRows = False
        Me.dwOptSuperficie.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwOptSuperficie.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.dwOptSuperficie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwOptSuperficie.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn14})
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwOptSuperficie.DefaultCellStyle = DataGridViewCellStyle38
        resources.ApplyResources(Me.dwOptSuperficie, "dwOptSuperficie")
        Me.dwOptSuperficie.Name = "dwOptSuperficie"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwOptSuperficie.RowHeadersDefaultCellStyle = DataGridViewCellStyle39
        Me.dwOptSuperficie.RowHeadersVisible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Superficie"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn14, "DataGridViewTextBoxColumn14")
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.dwOptTasaEvaporacion)
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'dwOptTasaEvaporacion
        '
        Me.dwOptTasaEvaporacion.AllowUserToAddRows = False
        Me.dwOptTasaEvaporacion.AllowUserToDeleteRows = False
        Me.dwOptTasaEvaporacion.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwOptTasaEvaporacion.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle40
        Me.dwOptTasaEvaporacion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwOptTasaEvaporacion.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17})
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwOptTasaEvaporacion.DefaultCellStyle = DataGridViewCellStyle41
        resources.ApplyResources(Me.dwOptTasaEvaporacion, "dwOptTasaEvaporacion")
        Me.dwOptTasaEvaporacion.Name = "dwOptTasaEvaporacion"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwOptTasaEvaporacion.RowHeadersDefaultCellStyle = DataGridViewCellStyle42
        Me.dwOptTasaEvaporacion.RowHeadersVisible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Mes"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn16, "DataGridViewTextBoxColumn16")
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Valor"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn17, "DataGridViewTextBoxColumn17")
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SandDockManager1
        '
        Me.SandDockManager1.DockSystemContainer = Me.Panel1
        Me.SandDockManager1.OwnerForm = Me
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(DocumentContainer1)
        Me.Panel1.Name = "Panel1"
        '
        'btnAceptar
        '
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        resources.ApplyResources(Me.btnAceptar, "btnAceptar")
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'txtNombre
        '
        resources.ApplyResources(Me.txtNombre, "txtNombre")
        Me.txtNombre.Name = "txtNombre"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Contaminante
        '
        Me.Contaminante.DataPropertyName = "Contaminante"
        resources.ApplyResources(Me.Contaminante, "Contaminante")
        Me.Contaminante.Name = "Contaminante"
        Me.Contaminante.ReadOnly = True
        '
        'Carga
        '
        Me.Carga.DataPropertyName = "carga"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle43.Format = "G5"
        Me.Carga.DefaultCellStyle = DataGridViewCellStyle43
        resources.ApplyResources(Me.Carga, "Carga")
        Me.Carga.Name = "Carga"
        '
        'RK_EstadisticasTableAdapter
        '
        Me.RK_EstadisticasTableAdapter.ClearBeforeFill = True
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "pQMaxSueltas", True))
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'ComboBox1
        '
        Me.ComboBox1.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.EmbalsesBindingSource, "pNVertidos", True))
        Me.ComboBox1.DisplayMember = "NomElem"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.ValueMember = "CodElemento"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'ComboBox2
        '
        Me.ComboBox2.DisplayMember = "NomElem"
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.ValueMember = "CodElemento"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.TextBox4)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.TextBox5)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.ComboBox3)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.ComboBox4)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'TextBox3
        '
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "pInfCoefC", True))
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'TextBox4
        '
        Me.TextBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "pInfCoefB", True))
        resources.ApplyResources(Me.TextBox4, "TextBox4")
        Me.TextBox4.Name = "TextBox4"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'TextBox5
        '
        Me.TextBox5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "pInfCoefA", True))
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.Name = "TextBox5"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'ComboBox3
        '
        Me.ComboBox3.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.EmbalsesBindingSource, "pAccElemInfilt", True))
        Me.ComboBox3.DataSource = Me.AccElemBindingSource
        Me.ComboBox3.DisplayMember = "NOMBRE"
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.ValueMember = "CODAcElem"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'ComboBox4
        '
        Me.ComboBox4.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.EmbalsesBindingSource, "pCodAcuifInfilt", True))
        Me.ComboBox4.DataSource = Me.AcuiferosBindingSource
        Me.ComboBox4.DisplayMember = "NomElem"
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.ValueMember = "CodElemento"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'TextBox6
        '
        Me.TextBox6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "gtNPrioridad", True))
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.Name = "TextBox6"
        '
        'TextBox7
        '
        Me.TextBox7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "aVInicial", True))
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.Name = "TextBox7"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'TextBox14
        '
        Me.TextBox14.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "pQMaxSueltas", True))
        resources.ApplyResources(Me.TextBox14, "TextBox14")
        Me.TextBox14.Name = "TextBox14"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        '
        'ComboBox9
        '
        Me.ComboBox9.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.EmbalsesBindingSource, "pNVertidos", True))
        Me.ComboBox9.DisplayMember = "NomElem"
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox9, "ComboBox9")
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.ValueMember = "CodElemento"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        '
        'ComboBox10
        '
        Me.ComboBox10.DisplayMember = "NomElem"
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox10, "ComboBox10")
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.ValueMember = "CodElemento"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.TextBox15)
        Me.GroupBox4.Controls.Add(Me.Label43)
        Me.GroupBox4.Controls.Add(Me.TextBox16)
        Me.GroupBox4.Controls.Add(Me.Label44)
        Me.GroupBox4.Controls.Add(Me.TextBox17)
        Me.GroupBox4.Controls.Add(Me.Label45)
        Me.GroupBox4.Controls.Add(Me.ComboBox11)
        Me.GroupBox4.Controls.Add(Me.Label46)
        Me.GroupBox4.Controls.Add(Me.ComboBox12)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        '
        'TextBox15
        '
        Me.TextBox15.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "pInfCoefC", True))
        resources.ApplyResources(Me.TextBox15, "TextBox15")
        Me.TextBox15.Name = "TextBox15"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'TextBox16
        '
        Me.TextBox16.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "pInfCoefB", True))
        resources.ApplyResources(Me.TextBox16, "TextBox16")
        Me.TextBox16.Name = "TextBox16"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        '
        'TextBox17
        '
        Me.TextBox17.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "pInfCoefA", True))
        resources.ApplyResources(Me.TextBox17, "TextBox17")
        Me.TextBox17.Name = "TextBox17"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'ComboBox11
        '
        Me.ComboBox11.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.EmbalsesBindingSource, "pAccElemInfilt", True))
        Me.ComboBox11.DataSource = Me.AccElemBindingSource
        Me.ComboBox11.DisplayMember = "NOMBRE"
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox11, "ComboBox11")
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.ValueMember = "CODAcElem"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        '
        'ComboBox12
        '
        Me.ComboBox12.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.EmbalsesBindingSource, "pCodAcuifInfilt", True))
        Me.ComboBox12.DataSource = Me.AcuiferosBindingSource
        Me.ComboBox12.DisplayMember = "NomElem"
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox12, "ComboBox12")
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.ValueMember = "CodElemento"
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        '
        'TextBox18
        '
        Me.TextBox18.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "gtNPrioridad", True))
        resources.ApplyResources(Me.TextBox18, "TextBox18")
        Me.TextBox18.Name = "TextBox18"
        '
        'TextBox19
        '
        Me.TextBox19.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmbalsesBindingSource, "aVInicial", True))
        resources.ApplyResources(Me.TextBox19, "TextBox19")
        Me.TextBox19.Name = "TextBox19"
        '
        'Embalse
        '
        Me.AcceptButton = Me.btnAceptar
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNombre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Embalse"
        Me.ShowInTaskbar = False
        DocumentContainer1.ResumeLayout(False)
        Me.tdSimges.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.tbSimgesDatosFisicos.ResumeLayout(False)
        Me.tbSimgesDatosFisicos.PerformLayout()
        CType(Me.EmbalsesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Filtraciones.ResumeLayout(False)
        Me.Filtraciones.PerformLayout()
        CType(Me.AccElemBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AcuiferosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dwVolumenObjetivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dwVolumenMinimo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dwVolumenMaximo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.dwVolumen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dwSuperficie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dwCota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.dwTasaEvaporacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tdCalidad.ResumeLayout(False)
        Me.tbCalidadDG.ResumeLayout(False)
        Me.tbDatosGenerales.ResumeLayout(False)
        Me.tbDatosGenerales.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.MC_DGEmbalsesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbTemperatura.ResumeLayout(False)
        Me.tbTemperatura.PerformLayout()
        CType(Me.MCTemperaturaHipoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbsEpilinion.ResumeLayout(False)
        Me.tbEpilinion.ResumeLayout(False)
        Me.tbEpilinion.PerformLayout()
        CType(Me.MCTemperaturaEpiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbHipolinion.ResumeLayout(False)
        Me.tbHipolinion.PerformLayout()
        Me.tbOxigeno.ResumeLayout(False)
        Me.tbOxigeno.PerformLayout()
        CType(Me.MCOxigenoDisueltoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dwOxigeno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbContaArbitrarios.ResumeLayout(False)
        CType(Me.dwContaArbitrarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbCondIniciales.ResumeLayout(False)
        CType(Me.dwCondIniciales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbFlujo.ResumeLayout(False)
        Me.tbFlujo.PerformLayout()
        CType(Me.dwFlujo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbToxicos.ResumeLayout(False)
        Me.tdSimRisk.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.dwRiesgoEmbalse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RKEstadisticasBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.dwCalcProb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tdOptiges.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.OptFiltraciones.ResumeLayout(False)
        Me.OptFiltraciones.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        CType(Me.dwOptVolumenMinimo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dwOptVolumenMaximo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.dwOptVolumen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dwOptSuperficie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        CType(Me.dwOptTasaEvaporacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

Partial Class Conduccion1
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TempBaseLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Conduccion1))
        Dim CoefIntercCalorLabel As System.Windows.Forms.Label
        Dim DispersionLabel As System.Windows.Forms.Label
        Dim LongitudLabel As System.Windows.Forms.Label
        Dim DifCalculoLabel As System.Windows.Forms.Label
        Dim FormHidraulLabel As System.Windows.Forms.Label
        Dim SalinInicioLabel As System.Windows.Forms.Label
        Dim SalinFinalLabel As System.Windows.Forms.Label
        Dim lblM2RadSolar As System.Windows.Forms.Label
        Dim lblM2TempAire As System.Windows.Forms.Label
        Dim lblM2HumRel As System.Windows.Forms.Label
        Dim lblM2Nubosidad As System.Windows.Forms.Label
        Dim lblM2VelViento As System.Windows.Forms.Label
        Dim DocumentContainer1 As TD.SandDock.DocumentContainer
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tdSimGes = New TD.SandDock.TabbedDocument()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dwCaudalMaximo = New System.Windows.Forms.DataGridView()
        Me.MaxMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dwCaudalMinimo = New System.Windows.Forms.DataGridView()
        Me.MinMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Minimo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbCoste3 = New System.Windows.Forms.RadioButton()
        Me.rbCoste2 = New System.Windows.Forms.RadioButton()
        Me.rbCoste1 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtgtCosteFlujo = New System.Windows.Forms.TextBox()
        Me.SimGesConduccion1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtgtPriQMin = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNivelFallo = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtVMaxAnual = New System.Windows.Forms.TextBox()
        Me.rbLimitado = New System.Windows.Forms.RadioButton()
        Me.rbIlimitado = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rbCaudalMinimoMensual = New System.Windows.Forms.RadioButton()
        Me.rbCaudalAnualMensual = New System.Windows.Forms.RadioButton()
        Me.rbCaudalMensual = New System.Windows.Forms.RadioButton()
        Me.rbCaudalAnual = New System.Windows.Forms.RadioButton()
        Me.cmbIndicadores = New System.Windows.Forms.ComboBox()
        Me.btnNuevo = New System.Windows.Forms.Button()
        Me.tdCalidad = New TD.SandDock.TabbedDocument()
        Me.tbCalidadDG = New System.Windows.Forms.TabControl()
        Me.tbDatosGenerales = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PanelCalculoHidraulico = New System.Windows.Forms.Panel()
        Me.rbRelPotenciales = New System.Windows.Forms.RadioButton()
        Me.rbMetManning = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rbSimu3 = New System.Windows.Forms.RadioButton()
        Me.rbSimu2 = New System.Windows.Forms.RadioButton()
        Me.rbSimu1 = New System.Windows.Forms.RadioButton()
        Me.ResultParcialesCheckBox = New System.Windows.Forms.CheckBox()
        Me.MC_DGConduccionesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.DispersionTextBox = New System.Windows.Forms.TextBox()
        Me.LongitudTextBox = New System.Windows.Forms.TextBox()
        Me.DifCalculoTextBox = New System.Windows.Forms.TextBox()
        Me.CoefHidraulLabel = New System.Windows.Forms.Label()
        Me.CoefHidraulTextBox = New System.Windows.Forms.TextBox()
        Me.AnchoExpHidraulLabel = New System.Windows.Forms.Label()
        Me.AnchoExpHidraulTextBox = New System.Windows.Forms.TextBox()
        Me.PteSoCoefHidaulLabel = New System.Windows.Forms.Label()
        Me.PteSoCoefHidaulTextBox = New System.Windows.Forms.TextBox()
        Me.PteTrExpHidraulLabel = New System.Windows.Forms.Label()
        Me.PteTrExpHidraulTextBox = New System.Windows.Forms.TextBox()
        Me.SalinInicioTextBox = New System.Windows.Forms.TextBox()
        Me.SalinFinalTextBox = New System.Windows.Forms.TextBox()
        Me.tbTemperatura = New System.Windows.Forms.TabPage()
        Me.txtM2VelViento = New System.Windows.Forms.TextBox()
        Me.MCTemperaturaEpiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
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
        Me.TempBaseTextBox = New System.Windows.Forms.TextBox()
        Me.CoefIntercCalorTextBox = New System.Windows.Forms.TextBox()
        Me.btnCurvaTempEpi = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbTempEpi = New System.Windows.Forms.ComboBox()
        Me.tbOxigeno = New System.Windows.Forms.TabPage()
        Me.btnCurvaVMFoto = New System.Windows.Forms.Button()
        Me.btnCurvaVMRadiacion = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbVMFoto = New System.Windows.Forms.ComboBox()
        Me.MCOxigenoDisueltoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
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
        Me.tbContDifusa = New System.Windows.Forms.TabPage()
        Me.chkSimula = New System.Windows.Forms.CheckBox()
        Me.dwContDifusa = New System.Windows.Forms.DataGridView()
        Me.Contaminante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Carga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbToxicos = New System.Windows.Forms.TabPage()
        Me.ConduccionToxicos1 = New ConduccionToxicos()
        Me.tdOptiges = New TD.SandDock.TabbedDocument()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtOptPriQMin = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtOptNivelFallo = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.dwOptCaudalMaximo = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dwOptCaudalMinimo = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpNiveles = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lblNivel4 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblNivel3 = New System.Windows.Forms.Label()
        Me.txtOP_N3 = New System.Windows.Forms.TextBox()
        Me.lblNivel2 = New System.Windows.Forms.Label()
        Me.txtOP_N2 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtOP_N1 = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.dwCosteTramo = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rbCosteUsuario = New System.Windows.Forms.RadioButton()
        Me.rbCosteUnidad = New System.Windows.Forms.RadioButton()
        Me.rbNoCoste = New System.Windows.Forms.RadioButton()
        Me.SandDockManager1 = New TD.SandDock.SandDockManager()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        TempBaseLabel = New System.Windows.Forms.Label()
        CoefIntercCalorLabel = New System.Windows.Forms.Label()
        DispersionLabel = New System.Windows.Forms.Label()
        LongitudLabel = New System.Windows.Forms.Label()
        DifCalculoLabel = New System.Windows.Forms.Label()
        FormHidraulLabel = New System.Windows.Forms.Label()
        SalinInicioLabel = New System.Windows.Forms.Label()
        SalinFinalLabel = New System.Windows.Forms.Label()
        lblM2RadSolar = New System.Windows.Forms.Label()
        lblM2TempAire = New System.Windows.Forms.Label()
        lblM2HumRel = New System.Windows.Forms.Label()
        lblM2Nubosidad = New System.Windows.Forms.Label()
        lblM2VelViento = New System.Windows.Forms.Label()
        DocumentContainer1 = New TD.SandDock.DocumentContainer()
        DocumentContainer1.SuspendLayout()
        Me.tdSimGes.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dwCaudalMaximo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dwCaudalMinimo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.SimGesConduccion1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tdCalidad.SuspendLayout()
        Me.tbCalidadDG.SuspendLayout()
        Me.tbDatosGenerales.SuspendLayout()
        Me.PanelCalculoHidraulico.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.MC_DGConduccionesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbTemperatura.SuspendLayout()
        CType(Me.MCTemperaturaEpiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbOxigeno.SuspendLayout()
        CType(Me.MCOxigenoDisueltoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dwOxigeno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbContaArbitrarios.SuspendLayout()
        CType(Me.dwContaArbitrarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbContDifusa.SuspendLayout()
        CType(Me.dwContDifusa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbToxicos.SuspendLayout()
        Me.tdOptiges.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.dwOptCaudalMaximo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dwOptCaudalMinimo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNiveles.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.dwCosteTramo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TempBaseLabel
        '
        resources.ApplyResources(TempBaseLabel, "TempBaseLabel")
        TempBaseLabel.Name = "TempBaseLabel"
        '
        'CoefIntercCalorLabel
        '
        resources.ApplyResources(CoefIntercCalorLabel, "CoefIntercCalorLabel")
        CoefIntercCalorLabel.Name = "CoefIntercCalorLabel"
        '
        'DispersionLabel
        '
        resources.ApplyResources(DispersionLabel, "DispersionLabel")
        DispersionLabel.Name = "DispersionLabel"
        '
        'LongitudLabel
        '
        resources.ApplyResources(LongitudLabel, "LongitudLabel")
        LongitudLabel.Name = "LongitudLabel"
        '
        'DifCalculoLabel
        '
        resources.ApplyResources(DifCalculoLabel, "DifCalculoLabel")
        DifCalculoLabel.Name = "DifCalculoLabel"
        '
        'FormHidraulLabel
        '
        resources.ApplyResources(FormHidraulLabel, "FormHidraulLabel")
        FormHidraulLabel.Name = "FormHidraulLabel"
        '
        'SalinInicioLabel
        '
        resources.ApplyResources(SalinInicioLabel, "SalinInicioLabel")
        SalinInicioLabel.Name = "SalinInicioLabel"
        '
        'SalinFinalLabel
        '
        resources.ApplyResources(SalinFinalLabel, "SalinFinalLabel")
        SalinFinalLabel.Name = "SalinFinalLabel"
        '
        'lblM2RadSolar
        '
        resources.ApplyResources(lblM2RadSolar, "lblM2RadSolar")
        lblM2RadSolar.Name = "lblM2RadSolar"
        '
        'lblM2TempAire
        '
        resources.ApplyResources(lblM2TempAire, "lblM2TempAire")
        lblM2TempAire.Name = "lblM2TempAire"
        '
        'lblM2HumRel
        '
        resources.ApplyResources(lblM2HumRel, "lblM2HumRel")
        lblM2HumRel.Name = "lblM2HumRel"
        '
        'lblM2Nubosidad
        '
        resources.ApplyResources(lblM2Nubosidad, "lblM2Nubosidad")
        lblM2Nubosidad.Name = "lblM2Nubosidad"
        '
        'lblM2VelViento
        '
        resources.ApplyResources(lblM2VelViento, "lblM2VelViento")
        lblM2VelViento.Name = "lblM2VelViento"
        '
        'DocumentContainer1
        '
        DocumentContainer1.Controls.Add(Me.tdSimGes)
        DocumentContainer1.Controls.Add(Me.tdCalidad)
        DocumentContainer1.Controls.Add(Me.tdOptiges)
        DocumentContainer1.LayoutSystem = New TD.SandDock.SplitLayoutSystem(701, 354, System.Windows.Forms.Orientation.Horizontal, New TD.SandDock.LayoutSystemBase() {New TD.SandDock.DocumentLayoutSystem(701, 354, New TD.SandDock.DockControl() {Me.tdSimGes, Me.tdCalidad, Me.tdOptiges}, Me.tdSimGes)})
        resources.ApplyResources(DocumentContainer1, "DocumentContainer1")
        DocumentContainer1.Manager = Me.SandDockManager1
        DocumentContainer1.Name = "DocumentContainer1"
        '
        'tdSimGes
        '
        Me.tdSimGes.AllowClose = False
        Me.tdSimGes.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdSimGes.Controls.Add(Me.GroupBox1)
        Me.tdSimGes.Controls.Add(Me.GroupBox2)
        Me.tdSimGes.Controls.Add(Me.Label3)
        Me.tdSimGes.Controls.Add(Me.txtgtPriQMin)
        Me.tdSimGes.Controls.Add(Me.Label4)
        Me.tdSimGes.Controls.Add(Me.txtNivelFallo)
        Me.tdSimGes.Controls.Add(Me.GroupBox3)
        Me.tdSimGes.Controls.Add(Me.GroupBox4)
        Me.tdSimGes.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdSimGes.Guid = New System.Guid("0eca0b06-ffea-4de4-9f05-139c7d04b9b8")
        resources.ApplyResources(Me.tdSimGes, "tdSimGes")
        Me.tdSimGes.Name = "tdSimGes"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dwCaudalMaximo)
        Me.GroupBox1.Controls.Add(Me.dwCaudalMinimo)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'dwCaudalMaximo
        '
        Me.dwCaudalMaximo.AllowUserToAddRows = False
        Me.dwCaudalMaximo.AllowUserToDeleteRows = False
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle51.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle51.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle51.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle51.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwCaudalMaximo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle51
        Me.dwCaudalMaximo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwCaudalMaximo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MaxMes, Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle52.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle52.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle52.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle52.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle52.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwCaudalMaximo.DefaultCellStyle = DataGridViewCellStyle52
        resources.ApplyResources(Me.dwCaudalMaximo, "dwCaudalMaximo")
        Me.dwCaudalMaximo.Name = "dwCaudalMaximo"
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle53.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle53.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle53.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle53.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle53.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwCaudalMaximo.RowHeadersDefaultCellStyle = DataGridViewCellStyle53
        Me.dwCaudalMaximo.RowHeadersVisible = False
        '
        'MaxMes
        '
        Me.MaxMes.DataPropertyName = "Mes"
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
        'dwCaudalMinimo
        '
        Me.dwCaudalMinimo.AllowUserToAddRows = False
        Me.dwCaudalMinimo.AllowUserToDeleteRows = False
        Me.dwCaudalMinimo.AllowUserToResizeColumns = False
        Me.dwCaudalMinimo.AllowUserToResizeRows = False
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle54.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle54.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle54.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle54.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle54.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwCaudalMinimo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle54
        Me.dwCaudalMinimo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwCaudalMinimo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MinMes, Me.Minimo})
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle55.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle55.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle55.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle55.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle55.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwCaudalMinimo.DefaultCellStyle = DataGridViewCellStyle55
        resources.ApplyResources(Me.dwCaudalMinimo, "dwCaudalMinimo")
        Me.dwCaudalMinimo.Name = "dwCaudalMinimo"
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle56.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle56.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle56.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle56.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle56.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwCaudalMinimo.RowHeadersDefaultCellStyle = DataGridViewCellStyle56
        Me.dwCaudalMinimo.RowHeadersVisible = False
        Me.dwCaudalMinimo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'MinMes
        '
        Me.MinMes.DataPropertyName = "Mes"
        resources.ApplyResources(Me.MinMes, "MinMes")
        Me.MinMes.Name = "MinMes"
        Me.MinMes.ReadOnly = True
        Me.MinMes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Minimo
        '
        Me.Minimo.DataPropertyName = "Valor"
        resources.ApplyResources(Me.Minimo, "Minimo")
        Me.Minimo.Name = "Minimo"
        Me.Minimo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbCoste3)
        Me.GroupBox2.Controls.Add(Me.rbCoste2)
        Me.GroupBox2.Controls.Add(Me.rbCoste1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtgtCosteFlujo)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'rbCoste3
        '
        resources.ApplyResources(Me.rbCoste3, "rbCoste3")
        Me.rbCoste3.Name = "rbCoste3"
        Me.rbCoste3.UseVisualStyleBackColor = True
        '
        'rbCoste2
        '
        resources.ApplyResources(Me.rbCoste2, "rbCoste2")
        Me.rbCoste2.Name = "rbCoste2"
        Me.rbCoste2.UseVisualStyleBackColor = True
        '
        'rbCoste1
        '
        resources.ApplyResources(Me.rbCoste1, "rbCoste1")
        Me.rbCoste1.Checked = True
        Me.rbCoste1.Name = "rbCoste1"
        Me.rbCoste1.TabStop = True
        Me.rbCoste1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'txtgtCosteFlujo
        '
        Me.txtgtCosteFlujo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesConduccion1BindingSource, "gtCosteFlujo", True))
        resources.ApplyResources(Me.txtgtCosteFlujo, "txtgtCosteFlujo")
        Me.txtgtCosteFlujo.Name = "txtgtCosteFlujo"
        '
        'SimGesConduccion1BindingSource
        '
        Me.SimGesConduccion1BindingSource.DataSource = GetType(AquaTool.Elementos.Conduccion.SimGesConduccion1)
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'txtgtPriQMin
        '
        Me.txtgtPriQMin.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesConduccion1BindingSource, "gtPriQMin", True))
        resources.ApplyResources(Me.txtgtPriQMin, "txtgtPriQMin")
        Me.txtgtPriQMin.Name = "txtgtPriQMin"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'txtNivelFallo
        '
        Me.txtNivelFallo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesConduccion1BindingSource, "aNivelFallo", True))
        resources.ApplyResources(Me.txtNivelFallo, "txtNivelFallo")
        Me.txtNivelFallo.Name = "txtNivelFallo"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtVMaxAnual)
        Me.GroupBox3.Controls.Add(Me.rbLimitado)
        Me.GroupBox3.Controls.Add(Me.rbIlimitado)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'txtVMaxAnual
        '
        Me.txtVMaxAnual.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesConduccion1BindingSource, "gtVMaxAnual", True))
        resources.ApplyResources(Me.txtVMaxAnual, "txtVMaxAnual")
        Me.txtVMaxAnual.Name = "txtVMaxAnual"
        '
        'rbLimitado
        '
        resources.ApplyResources(Me.rbLimitado, "rbLimitado")
        Me.rbLimitado.Name = "rbLimitado"
        Me.rbLimitado.TabStop = True
        Me.rbLimitado.UseVisualStyleBackColor = True
        '
        'rbIlimitado
        '
        resources.ApplyResources(Me.rbIlimitado, "rbIlimitado")
        Me.rbIlimitado.Name = "rbIlimitado"
        Me.rbIlimitado.TabStop = True
        Me.rbIlimitado.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.rbCaudalMinimoMensual)
        Me.GroupBox4.Controls.Add(Me.rbCaudalAnualMensual)
        Me.GroupBox4.Controls.Add(Me.rbCaudalMensual)
        Me.GroupBox4.Controls.Add(Me.rbCaudalAnual)
        Me.GroupBox4.Controls.Add(Me.cmbIndicadores)
        Me.GroupBox4.Controls.Add(Me.btnNuevo)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'rbCaudalMinimoMensual
        '
        resources.ApplyResources(Me.rbCaudalMinimoMensual, "rbCaudalMinimoMensual")
        Me.rbCaudalMinimoMensual.Name = "rbCaudalMinimoMensual"
        Me.rbCaudalMinimoMensual.TabStop = True
        Me.rbCaudalMinimoMensual.UseVisualStyleBackColor = True
        '
        'rbCaudalAnualMensual
        '
        resources.ApplyResources(Me.rbCaudalAnualMensual, "rbCaudalAnualMensual")
        Me.rbCaudalAnualMensual.Name = "rbCaudalAnualMensual"
        Me.rbCaudalAnualMensual.TabStop = True
        Me.rbCaudalAnualMensual.UseVisualStyleBackColor = True
        '
        'rbCaudalMensual
        '
        resources.ApplyResources(Me.rbCaudalMensual, "rbCaudalMensual")
        Me.rbCaudalMensual.Name = "rbCaudalMensual"
        Me.rbCaudalMensual.TabStop = True
        Me.rbCaudalMensual.UseVisualStyleBackColor = True
        '
        'rbCaudalAnual
        '
        resources.ApplyResources(Me.rbCaudalAnual, "rbCaudalAnual")
        Me.rbCaudalAnual.Name = "rbCaudalAnual"
        Me.rbCaudalAnual.TabStop = True
        Me.rbCaudalAnual.UseVisualStyleBackColor = True
        '
        'cmbIndicadores
        '
        Me.cmbIndicadores.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.SimGesConduccion1BindingSource, "gtIndAlarma", True))
        Me.cmbIndicadores.DisplayMember = "gtNombre"
        Me.cmbIndicadores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIndicadores.FormattingEnabled = True
        resources.ApplyResources(Me.cmbIndicadores, "cmbIndicadores")
        Me.cmbIndicadores.Name = "cmbIndicadores"
        Me.cmbIndicadores.ValueMember = "CodElemento"
        '
        'btnNuevo
        '
        resources.ApplyResources(Me.btnNuevo, "btnNuevo")
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.UseVisualStyleBackColor = True
        '
        'tdCalidad
        '
        Me.tdCalidad.AllowClose = False
        Me.tdCalidad.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdCalidad.Controls.Add(Me.tbCalidadDG)
        Me.tdCalidad.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdCalidad.Guid = New System.Guid("51cab65f-9f47-4455-923c-62724739101b")
        resources.ApplyResources(Me.tdCalidad, "tdCalidad")
        Me.tdCalidad.Name = "tdCalidad"
        '
        'tbCalidadDG
        '
        Me.tbCalidadDG.Controls.Add(Me.tbDatosGenerales)
        Me.tbCalidadDG.Controls.Add(Me.tbTemperatura)
        Me.tbCalidadDG.Controls.Add(Me.tbOxigeno)
        Me.tbCalidadDG.Controls.Add(Me.tbContaArbitrarios)
        Me.tbCalidadDG.Controls.Add(Me.tbContDifusa)
        Me.tbCalidadDG.Controls.Add(Me.tbToxicos)
        resources.ApplyResources(Me.tbCalidadDG, "tbCalidadDG")
        Me.tbCalidadDG.Name = "tbCalidadDG"
        Me.tbCalidadDG.SelectedIndex = 0
        '
        'tbDatosGenerales
        '
        resources.ApplyResources(Me.tbDatosGenerales, "tbDatosGenerales")
        Me.tbDatosGenerales.Controls.Add(Me.Label6)
        Me.tbDatosGenerales.Controls.Add(Me.Label8)
        Me.tbDatosGenerales.Controls.Add(Me.Label9)
        Me.tbDatosGenerales.Controls.Add(Me.Label10)
        Me.tbDatosGenerales.Controls.Add(Me.PanelCalculoHidraulico)
        Me.tbDatosGenerales.Controls.Add(Me.GroupBox5)
        Me.tbDatosGenerales.Controls.Add(DispersionLabel)
        Me.tbDatosGenerales.Controls.Add(Me.DispersionTextBox)
        Me.tbDatosGenerales.Controls.Add(LongitudLabel)
        Me.tbDatosGenerales.Controls.Add(Me.LongitudTextBox)
        Me.tbDatosGenerales.Controls.Add(DifCalculoLabel)
        Me.tbDatosGenerales.Controls.Add(Me.DifCalculoTextBox)
        Me.tbDatosGenerales.Controls.Add(FormHidraulLabel)
        Me.tbDatosGenerales.Controls.Add(Me.CoefHidraulLabel)
        Me.tbDatosGenerales.Controls.Add(Me.CoefHidraulTextBox)
        Me.tbDatosGenerales.Controls.Add(Me.AnchoExpHidraulLabel)
        Me.tbDatosGenerales.Controls.Add(Me.AnchoExpHidraulTextBox)
        Me.tbDatosGenerales.Controls.Add(Me.PteSoCoefHidaulLabel)
        Me.tbDatosGenerales.Controls.Add(Me.PteSoCoefHidaulTextBox)
        Me.tbDatosGenerales.Controls.Add(Me.PteTrExpHidraulLabel)
        Me.tbDatosGenerales.Controls.Add(Me.PteTrExpHidraulTextBox)
        Me.tbDatosGenerales.Controls.Add(SalinInicioLabel)
        Me.tbDatosGenerales.Controls.Add(Me.SalinInicioTextBox)
        Me.tbDatosGenerales.Controls.Add(SalinFinalLabel)
        Me.tbDatosGenerales.Controls.Add(Me.SalinFinalTextBox)
        Me.tbDatosGenerales.Name = "tbDatosGenerales"
        Me.tbDatosGenerales.UseVisualStyleBackColor = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'PanelCalculoHidraulico
        '
        Me.PanelCalculoHidraulico.Controls.Add(Me.rbRelPotenciales)
        Me.PanelCalculoHidraulico.Controls.Add(Me.rbMetManning)
        resources.ApplyResources(Me.PanelCalculoHidraulico, "PanelCalculoHidraulico")
        Me.PanelCalculoHidraulico.Name = "PanelCalculoHidraulico"
        '
        'rbRelPotenciales
        '
        resources.ApplyResources(Me.rbRelPotenciales, "rbRelPotenciales")
        Me.rbRelPotenciales.Name = "rbRelPotenciales"
        Me.rbRelPotenciales.TabStop = True
        Me.rbRelPotenciales.UseVisualStyleBackColor = True
        '
        'rbMetManning
        '
        resources.ApplyResources(Me.rbMetManning, "rbMetManning")
        Me.rbMetManning.Name = "rbMetManning"
        Me.rbMetManning.TabStop = True
        Me.rbMetManning.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rbSimu3)
        Me.GroupBox5.Controls.Add(Me.rbSimu2)
        Me.GroupBox5.Controls.Add(Me.rbSimu1)
        Me.GroupBox5.Controls.Add(Me.ResultParcialesCheckBox)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'rbSimu3
        '
        resources.ApplyResources(Me.rbSimu3, "rbSimu3")
        Me.rbSimu3.Name = "rbSimu3"
        Me.rbSimu3.TabStop = True
        Me.rbSimu3.UseVisualStyleBackColor = True
        '
        'rbSimu2
        '
        resources.ApplyResources(Me.rbSimu2, "rbSimu2")
        Me.rbSimu2.Name = "rbSimu2"
        Me.rbSimu2.TabStop = True
        Me.rbSimu2.UseVisualStyleBackColor = True
        '
        'rbSimu1
        '
        resources.ApplyResources(Me.rbSimu1, "rbSimu1")
        Me.rbSimu1.Name = "rbSimu1"
        Me.rbSimu1.TabStop = True
        Me.rbSimu1.UseVisualStyleBackColor = True
        '
        'ResultParcialesCheckBox
        '
        Me.ResultParcialesCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.MC_DGConduccionesBindingSource, "resultParciales", True))
        resources.ApplyResources(Me.ResultParcialesCheckBox, "ResultParcialesCheckBox")
        Me.ResultParcialesCheckBox.Name = "ResultParcialesCheckBox"
        '
        'MC_DGConduccionesBindingSource
        '
        Me.MC_DGConduccionesBindingSource.DataMember = "MC_DGConducciones"
        Me.MC_DGConduccionesBindingSource.DataSource = Me.AQTDataSet
        '
        'AQTDataSet
        '
        Me.AQTDataSet.DataSetName = "AQTDataSet"
        Me.AQTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DispersionTextBox
        '
        Me.DispersionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "dispersion", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        resources.ApplyResources(Me.DispersionTextBox, "DispersionTextBox")
        Me.DispersionTextBox.Name = "DispersionTextBox"
        '
        'LongitudTextBox
        '
        Me.LongitudTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "longitud", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        resources.ApplyResources(Me.LongitudTextBox, "LongitudTextBox")
        Me.LongitudTextBox.Name = "LongitudTextBox"
        '
        'DifCalculoTextBox
        '
        Me.DifCalculoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "difCalculo", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        resources.ApplyResources(Me.DifCalculoTextBox, "DifCalculoTextBox")
        Me.DifCalculoTextBox.Name = "DifCalculoTextBox"
        '
        'CoefHidraulLabel
        '
        resources.ApplyResources(Me.CoefHidraulLabel, "CoefHidraulLabel")
        Me.CoefHidraulLabel.Name = "CoefHidraulLabel"
        '
        'CoefHidraulTextBox
        '
        Me.CoefHidraulTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "coefHidraul", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        resources.ApplyResources(Me.CoefHidraulTextBox, "CoefHidraulTextBox")
        Me.CoefHidraulTextBox.Name = "CoefHidraulTextBox"
        '
        'AnchoExpHidraulLabel
        '
        resources.ApplyResources(Me.AnchoExpHidraulLabel, "AnchoExpHidraulLabel")
        Me.AnchoExpHidraulLabel.Name = "AnchoExpHidraulLabel"
        '
        'AnchoExpHidraulTextBox
        '
        Me.AnchoExpHidraulTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "anchoExpHidraul", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        resources.ApplyResources(Me.AnchoExpHidraulTextBox, "AnchoExpHidraulTextBox")
        Me.AnchoExpHidraulTextBox.Name = "AnchoExpHidraulTextBox"
        '
        'PteSoCoefHidaulLabel
        '
        resources.ApplyResources(Me.PteSoCoefHidaulLabel, "PteSoCoefHidaulLabel")
        Me.PteSoCoefHidaulLabel.Name = "PteSoCoefHidaulLabel"
        '
        'PteSoCoefHidaulTextBox
        '
        Me.PteSoCoefHidaulTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "pteSoCoefHidaul", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        resources.ApplyResources(Me.PteSoCoefHidaulTextBox, "PteSoCoefHidaulTextBox")
        Me.PteSoCoefHidaulTextBox.Name = "PteSoCoefHidaulTextBox"
        '
        'PteTrExpHidraulLabel
        '
        resources.ApplyResources(Me.PteTrExpHidraulLabel, "PteTrExpHidraulLabel")
        Me.PteTrExpHidraulLabel.Name = "PteTrExpHidraulLabel"
        '
        'PteTrExpHidraulTextBox
        '
        Me.PteTrExpHidraulTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "pteTrExpHidraul", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        resources.ApplyResources(Me.PteTrExpHidraulTextBox, "PteTrExpHidraulTextBox")
        Me.PteTrExpHidraulTextBox.Name = "PteTrExpHidraulTextBox"
        '
        'SalinInicioTextBox
        '
        Me.SalinInicioTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "salinInicio", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        resources.ApplyResources(Me.SalinInicioTextBox, "SalinInicioTextBox")
        Me.SalinInicioTextBox.Name = "SalinInicioTextBox"
        '
        'SalinFinalTextBox
        '
        Me.SalinFinalTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "salinFinal", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        resources.ApplyResources(Me.SalinFinalTextBox, "SalinFinalTextBox")
        Me.SalinFinalTextBox.Name = "SalinFinalTextBox"
        '
        'tbTemperatura
        '
        resources.ApplyResources(Me.tbTemperatura, "tbTemperatura")
        Me.tbTemperatura.Controls.Add(lblM2VelViento)
        Me.tbTemperatura.Controls.Add(Me.txtM2VelViento)
        Me.tbTemperatura.Controls.Add(Me.btnM2VelViento)
        Me.tbTemperatura.Controls.Add(Me.cmbM2VelViento)
        Me.tbTemperatura.Controls.Add(lblM2Nubosidad)
        Me.tbTemperatura.Controls.Add(Me.txtM2Nubosidad)
        Me.tbTemperatura.Controls.Add(Me.btnM2Nubosidad)
        Me.tbTemperatura.Controls.Add(Me.cmbM2Nubosidad)
        Me.tbTemperatura.Controls.Add(lblM2HumRel)
        Me.tbTemperatura.Controls.Add(Me.txtM2HumRel)
        Me.tbTemperatura.Controls.Add(Me.btnM2HumRel)
        Me.tbTemperatura.Controls.Add(Me.cmbM2HumRel)
        Me.tbTemperatura.Controls.Add(lblM2TempAire)
        Me.tbTemperatura.Controls.Add(Me.txtM2TempAire)
        Me.tbTemperatura.Controls.Add(Me.btnM2TempAire)
        Me.tbTemperatura.Controls.Add(Me.cmbM2TempAire)
        Me.tbTemperatura.Controls.Add(lblM2RadSolar)
        Me.tbTemperatura.Controls.Add(Me.txtM2RadSolar)
        Me.tbTemperatura.Controls.Add(Me.btnM2RadSolar)
        Me.tbTemperatura.Controls.Add(Me.cmbM2RadSolar)
        Me.tbTemperatura.Controls.Add(TempBaseLabel)
        Me.tbTemperatura.Controls.Add(Me.TempBaseTextBox)
        Me.tbTemperatura.Controls.Add(CoefIntercCalorLabel)
        Me.tbTemperatura.Controls.Add(Me.CoefIntercCalorTextBox)
        Me.tbTemperatura.Controls.Add(Me.btnCurvaTempEpi)
        Me.tbTemperatura.Controls.Add(Me.Label13)
        Me.tbTemperatura.Controls.Add(Me.cmbTempEpi)
        Me.tbTemperatura.Name = "tbTemperatura"
        Me.tbTemperatura.UseVisualStyleBackColor = True
        '
        'txtM2VelViento
        '
        Me.txtM2VelViento.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "VelViento", True))
        resources.ApplyResources(Me.txtM2VelViento, "txtM2VelViento")
        Me.txtM2VelViento.Name = "txtM2VelViento"
        '
        'MCTemperaturaEpiBindingSource
        '
        Me.MCTemperaturaEpiBindingSource.DataMember = "MC_Temperatura"
        Me.MCTemperaturaEpiBindingSource.DataSource = Me.AQTDataSet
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
        'TempBaseTextBox
        '
        Me.TempBaseTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "tempBase", True))
        resources.ApplyResources(Me.TempBaseTextBox, "TempBaseTextBox")
        Me.TempBaseTextBox.Name = "TempBaseTextBox"
        '
        'CoefIntercCalorTextBox
        '
        Me.CoefIntercCalorTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "CoefIntercCalor", True))
        resources.ApplyResources(Me.CoefIntercCalorTextBox, "CoefIntercCalorTextBox")
        Me.CoefIntercCalorTextBox.Name = "CoefIntercCalorTextBox"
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
        Me.cmbTempEpi.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCTemperaturaEpiBindingSource, "numeroCurva", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cmbTempEpi.DisplayMember = "NomCurva"
        Me.cmbTempEpi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempEpi.FormattingEnabled = True
        resources.ApplyResources(Me.cmbTempEpi, "cmbTempEpi")
        Me.cmbTempEpi.Name = "cmbTempEpi"
        Me.cmbTempEpi.ValueMember = "id"
        '
        'tbOxigeno
        '
        Me.tbOxigeno.Controls.Add(Me.btnCurvaVMFoto)
        Me.tbOxigeno.Controls.Add(Me.btnCurvaVMRadiacion)
        Me.tbOxigeno.Controls.Add(Me.Label16)
        Me.tbOxigeno.Controls.Add(Me.cmbVMFoto)
        Me.tbOxigeno.Controls.Add(Me.Label15)
        Me.tbOxigeno.Controls.Add(Me.cmbVMRadiacion)
        Me.tbOxigeno.Controls.Add(Me.dwOxigeno)
        resources.ApplyResources(Me.tbOxigeno, "tbOxigeno")
        Me.tbOxigeno.Name = "tbOxigeno"
        Me.tbOxigeno.UseVisualStyleBackColor = True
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
        'MCOxigenoDisueltoBindingSource
        '
        Me.MCOxigenoDisueltoBindingSource.DataMember = "MC_OxigenoDisuelto"
        Me.MCOxigenoDisueltoBindingSource.DataSource = Me.AQTDataSet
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
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle57.Format = "g5"
        Me.OxiValor.DefaultCellStyle = DataGridViewCellStyle57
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
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle58.Format = "g5"
        Me.PrOrDegradacion.DefaultCellStyle = DataGridViewCellStyle58
        resources.ApplyResources(Me.PrOrDegradacion, "PrOrDegradacion")
        Me.PrOrDegradacion.Name = "PrOrDegradacion"
        Me.PrOrDegradacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PrOrVelocidad
        '
        Me.PrOrVelocidad.DataPropertyName = "velocSediment"
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle59.Format = "g5"
        Me.PrOrVelocidad.DefaultCellStyle = DataGridViewCellStyle59
        resources.ApplyResources(Me.PrOrVelocidad, "PrOrVelocidad")
        Me.PrOrVelocidad.Name = "PrOrVelocidad"
        Me.PrOrVelocidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tbContDifusa
        '
        Me.tbContDifusa.Controls.Add(Me.chkSimula)
        Me.tbContDifusa.Controls.Add(Me.dwContDifusa)
        resources.ApplyResources(Me.tbContDifusa, "tbContDifusa")
        Me.tbContDifusa.Name = "tbContDifusa"
        Me.tbContDifusa.UseVisualStyleBackColor = True
        '
        'chkSimula
        '
        resources.ApplyResources(Me.chkSimula, "chkSimula")
        Me.chkSimula.Name = "chkSimula"
        Me.chkSimula.UseVisualStyleBackColor = True
        '
        'dwContDifusa
        '
        Me.dwContDifusa.AllowUserToAddRows = False
        Me.dwContDifusa.AllowUserToDeleteRows = False
        Me.dwContDifusa.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dwContDifusa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwContDifusa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Contaminante, Me.Carga})
        resources.ApplyResources(Me.dwContDifusa, "dwContDifusa")
        Me.dwContDifusa.MultiSelect = False
        Me.dwContDifusa.Name = "dwContDifusa"
        Me.dwContDifusa.RowHeadersVisible = False
        Me.dwContDifusa.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'Contaminante
        '
        Me.Contaminante.DataPropertyName = "Contaminante"
        resources.ApplyResources(Me.Contaminante, "Contaminante")
        Me.Contaminante.Name = "Contaminante"
        Me.Contaminante.ReadOnly = True
        Me.Contaminante.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Carga
        '
        Me.Carga.DataPropertyName = "carga"
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle60.Format = "G5"
        Me.Carga.DefaultCellStyle = DataGridViewCellStyle60
        resources.ApplyResources(Me.Carga, "Carga")
        Me.Carga.Name = "Carga"
        Me.Carga.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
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
        'tdOptiges
        '
        Me.tdOptiges.AllowClose = False
        Me.tdOptiges.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdOptiges.Controls.Add(Me.Label7)
        Me.tdOptiges.Controls.Add(Me.txtOptPriQMin)
        Me.tdOptiges.Controls.Add(Me.Label5)
        Me.tdOptiges.Controls.Add(Me.txtOptNivelFallo)
        Me.tdOptiges.Controls.Add(Me.GroupBox9)
        Me.tdOptiges.Controls.Add(Me.grpNiveles)
        Me.tdOptiges.Controls.Add(Me.GroupBox8)
        Me.tdOptiges.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdOptiges.Guid = New System.Guid("c874e867-2745-495c-bb27-d70c8455be56")
        resources.ApplyResources(Me.tdOptiges, "tdOptiges")
        Me.tdOptiges.Name = "tdOptiges"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'txtOptPriQMin
        '
        Me.txtOptPriQMin.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesConduccion1BindingSource, "gtPriQMin", True))
        resources.ApplyResources(Me.txtOptPriQMin, "txtOptPriQMin")
        Me.txtOptPriQMin.Name = "txtOptPriQMin"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'txtOptNivelFallo
        '
        Me.txtOptNivelFallo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesConduccion1BindingSource, "aNivelFallo", True))
        resources.ApplyResources(Me.txtOptNivelFallo, "txtOptNivelFallo")
        Me.txtOptNivelFallo.Name = "txtOptNivelFallo"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.dwOptCaudalMaximo)
        Me.GroupBox9.Controls.Add(Me.dwOptCaudalMinimo)
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'dwOptCaudalMaximo
        '
        Me.dwOptCaudalMaximo.AllowUserToAddRows = False
        Me.dwOptCaudalMaximo.AllowUserToDeleteRows = False
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle61.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle61.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle61.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle61.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle61.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwOptCaudalMaximo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle61
        Me.dwOptCaudalMaximo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwOptCaudalMaximo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn3})
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle62.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle62.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle62.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle62.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle62.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwOptCaudalMaximo.DefaultCellStyle = DataGridViewCellStyle62
        resources.ApplyResources(Me.dwOptCaudalMaximo, "dwOptCaudalMaximo")
        Me.dwOptCaudalMaximo.Name = "dwOptCaudalMaximo"
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle63.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle63.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle63.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle63.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle63.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwOptCaudalMaximo.RowHeadersDefaultCellStyle = DataGridViewCellStyle63
        Me.dwOptCaudalMaximo.RowHeadersVisible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Mes"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Valor"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dwOptCaudalMinimo
        '
        Me.dwOptCaudalMinimo.AllowUserToAddRows = False
        Me.dwOptCaudalMinimo.AllowUserToDeleteRows = False
        Me.dwOptCaudalMinimo.AllowUserToResizeColumns = False
        Me.dwOptCaudalMinimo.AllowUserToResizeRows = False
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle64.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle64.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle64.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle64.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle64.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwOptCaudalMinimo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle64
        Me.dwOptCaudalMinimo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwOptCaudalMinimo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle65.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle65.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle65.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle65.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle65.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwOptCaudalMinimo.DefaultCellStyle = DataGridViewCellStyle65
        resources.ApplyResources(Me.dwOptCaudalMinimo, "dwOptCaudalMinimo")
        Me.dwOptCaudalMinimo.MultiSelect = False
        Me.dwOptCaudalMinimo.Name = "dwOptCaudalMinimo"
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle66.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle66.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle66.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle66.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle66.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwOptCaudalMinimo.RowHeadersDefaultCellStyle = DataGridViewCellStyle66
        Me.dwOptCaudalMinimo.RowHeadersVisible = False
        Me.dwOptCaudalMinimo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Mes"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Valor"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn5, "DataGridViewTextBoxColumn5")
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'grpNiveles
        '
        Me.grpNiveles.Controls.Add(Me.Label33)
        Me.grpNiveles.Controls.Add(Me.lblNivel4)
        Me.grpNiveles.Controls.Add(Me.Label30)
        Me.grpNiveles.Controls.Add(Me.Label24)
        Me.grpNiveles.Controls.Add(Me.Label23)
        Me.grpNiveles.Controls.Add(Me.lblNivel3)
        Me.grpNiveles.Controls.Add(Me.txtOP_N3)
        Me.grpNiveles.Controls.Add(Me.lblNivel2)
        Me.grpNiveles.Controls.Add(Me.txtOP_N2)
        Me.grpNiveles.Controls.Add(Me.Label20)
        Me.grpNiveles.Controls.Add(Me.txtOP_N1)
        resources.ApplyResources(Me.grpNiveles, "grpNiveles")
        Me.grpNiveles.Name = "grpNiveles"
        Me.grpNiveles.TabStop = False
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'lblNivel4
        '
        resources.ApplyResources(Me.lblNivel4, "lblNivel4")
        Me.lblNivel4.Name = "lblNivel4"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'lblNivel3
        '
        resources.ApplyResources(Me.lblNivel3, "lblNivel3")
        Me.lblNivel3.Name = "lblNivel3"
        '
        'txtOP_N3
        '
        Me.txtOP_N3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesConduccion1BindingSource, "OP_N3", True))
        resources.ApplyResources(Me.txtOP_N3, "txtOP_N3")
        Me.txtOP_N3.Name = "txtOP_N3"
        '
        'lblNivel2
        '
        resources.ApplyResources(Me.lblNivel2, "lblNivel2")
        Me.lblNivel2.Name = "lblNivel2"
        '
        'txtOP_N2
        '
        Me.txtOP_N2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesConduccion1BindingSource, "OP_N2", True))
        resources.ApplyResources(Me.txtOP_N2, "txtOP_N2")
        Me.txtOP_N2.Name = "txtOP_N2"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'txtOP_N1
        '
        Me.txtOP_N1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesConduccion1BindingSource, "OP_N1", True))
        resources.ApplyResources(Me.txtOP_N1, "txtOP_N1")
        Me.txtOP_N1.Name = "txtOP_N1"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.dwCosteTramo)
        Me.GroupBox8.Controls.Add(Me.rbCosteUsuario)
        Me.GroupBox8.Controls.Add(Me.rbCosteUnidad)
        Me.GroupBox8.Controls.Add(Me.rbNoCoste)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'dwCosteTramo
        '
        Me.dwCosteTramo.AllowUserToAddRows = False
        Me.dwCosteTramo.AllowUserToDeleteRows = False
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle67.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle67.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle67.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle67.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle67.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwCosteTramo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle67
        Me.dwCosteTramo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwCosteTramo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle68.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle68.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle68.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle68.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle68.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwCosteTramo.DefaultCellStyle = DataGridViewCellStyle68
        resources.ApplyResources(Me.dwCosteTramo, "dwCosteTramo")
        Me.dwCosteTramo.Name = "dwCosteTramo"
        DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle69.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle69.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle69.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle69.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle69.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwCosteTramo.RowHeadersDefaultCellStyle = DataGridViewCellStyle69
        Me.dwCosteTramo.RowHeadersVisible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "NombreMes"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn6, "DataGridViewTextBoxColumn6")
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Valor"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn7, "DataGridViewTextBoxColumn7")
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'rbCosteUsuario
        '
        resources.ApplyResources(Me.rbCosteUsuario, "rbCosteUsuario")
        Me.rbCosteUsuario.Name = "rbCosteUsuario"
        Me.rbCosteUsuario.TabStop = True
        Me.rbCosteUsuario.UseVisualStyleBackColor = True
        '
        'rbCosteUnidad
        '
        resources.ApplyResources(Me.rbCosteUnidad, "rbCosteUnidad")
        Me.rbCosteUnidad.Name = "rbCosteUnidad"
        Me.rbCosteUnidad.TabStop = True
        Me.rbCosteUnidad.UseVisualStyleBackColor = True
        '
        'rbNoCoste
        '
        resources.ApplyResources(Me.rbNoCoste, "rbNoCoste")
        Me.rbNoCoste.Name = "rbNoCoste"
        Me.rbNoCoste.TabStop = True
        Me.rbNoCoste.UseVisualStyleBackColor = True
        '
        'SandDockManager1
        '
        Me.SandDockManager1.DockSystemContainer = Me.Panel1
        Me.SandDockManager1.OwnerForm = Me
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(DocumentContainer1)
        resources.ApplyResources(Me.Panel1, "Panel1")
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
        Me.txtNombre.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesConduccion1BindingSource, "Nombre", True))
        resources.ApplyResources(Me.txtNombre, "txtNombre")
        Me.txtNombre.Name = "txtNombre"
        '
        'Conduccion1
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
        Me.Name = "Conduccion1"
        Me.ShowInTaskbar = False
        DocumentContainer1.ResumeLayout(False)
        Me.tdSimGes.ResumeLayout(False)
        Me.tdSimGes.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dwCaudalMaximo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dwCaudalMinimo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.SimGesConduccion1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.tdCalidad.ResumeLayout(False)
        Me.tbCalidadDG.ResumeLayout(False)
        Me.tbDatosGenerales.ResumeLayout(False)
        Me.tbDatosGenerales.PerformLayout()
        Me.PanelCalculoHidraulico.ResumeLayout(False)
        Me.PanelCalculoHidraulico.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.MC_DGConduccionesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbTemperatura.ResumeLayout(False)
        Me.tbTemperatura.PerformLayout()
        CType(Me.MCTemperaturaEpiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbOxigeno.ResumeLayout(False)
        Me.tbOxigeno.PerformLayout()
        CType(Me.MCOxigenoDisueltoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dwOxigeno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbContaArbitrarios.ResumeLayout(False)
        CType(Me.dwContaArbitrarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbContDifusa.ResumeLayout(False)
        Me.tbContDifusa.PerformLayout()
        CType(Me.dwContDifusa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbToxicos.ResumeLayout(False)
        Me.tdOptiges.ResumeLayout(False)
        Me.tdOptiges.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.dwOptCaudalMaximo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dwOptCaudalMinimo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNiveles.ResumeLayout(False)
        Me.grpNiveles.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.dwCosteTramo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Conduccion3
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TempBaseLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Conduccion3))
        Dim CoefIntercCalorLabel As System.Windows.Forms.Label
        Dim DispersionLabel As System.Windows.Forms.Label
        Dim LongitudLabel As System.Windows.Forms.Label
        Dim DifCalculoLabel As System.Windows.Forms.Label
        Dim FormHidraulLabel As System.Windows.Forms.Label
        Dim SalinInicioLabel As System.Windows.Forms.Label
        Dim SalinFinalLabel As System.Windows.Forms.Label
        Dim lblM2VelViento As System.Windows.Forms.Label
        Dim lblM2Nubosidad As System.Windows.Forms.Label
        Dim lblM2HumRel As System.Windows.Forms.Label
        Dim lblM2TempAire As System.Windows.Forms.Label
        Dim lblM2RadSolar As System.Windows.Forms.Label
        Dim DocumentContainer1 As TD.SandDock.DocumentContainer
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tdSimGes = New TD.SandDock.TabbedDocument()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtgtPriQMin = New System.Windows.Forms.TextBox()
        Me.SimGesConduccion3BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNivelFallo = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dwCaudalMaximo = New System.Windows.Forms.DataGridView()
        Me.MaxMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dwCaudalMinimo = New System.Windows.Forms.DataGridView()
        Me.MinMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Minimo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Filtraciones = New System.Windows.Forms.GroupBox()
        Me.cmbParamControl = New System.Windows.Forms.ComboBox()
        Me.cmbAcciones = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCoefReparto = New System.Windows.Forms.TextBox()
        Me.lblAcciones = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbAcuiferos = New System.Windows.Forms.ComboBox()
        Me.tdCalidad = New TD.SandDock.TabbedDocument()
        Me.tbCalidadDG = New System.Windows.Forms.TabControl()
        Me.tbDatosGenerales = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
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
        Me.ConduccionToxicos1 = New AquaToolDMA.ConduccionToxicos()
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
        lblM2VelViento = New System.Windows.Forms.Label()
        lblM2Nubosidad = New System.Windows.Forms.Label()
        lblM2HumRel = New System.Windows.Forms.Label()
        lblM2TempAire = New System.Windows.Forms.Label()
        lblM2RadSolar = New System.Windows.Forms.Label()
        DocumentContainer1 = New TD.SandDock.DocumentContainer()
        DocumentContainer1.SuspendLayout()
        Me.tdSimGes.SuspendLayout()
        CType(Me.SimGesConduccion3BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dwCaudalMaximo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dwCaudalMinimo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Filtraciones.SuspendLayout()
        Me.tdCalidad.SuspendLayout()
        Me.tbCalidadDG.SuspendLayout()
        Me.tbDatosGenerales.SuspendLayout()
        Me.Panel2.SuspendLayout()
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
        'DocumentContainer1
        '
        DocumentContainer1.Controls.Add(Me.tdSimGes)
        DocumentContainer1.Controls.Add(Me.tdCalidad)
        DocumentContainer1.LayoutSystem = New TD.SandDock.SplitLayoutSystem(653, 354, System.Windows.Forms.Orientation.Horizontal, New TD.SandDock.LayoutSystemBase() {New TD.SandDock.DocumentLayoutSystem(653, 354, New TD.SandDock.DockControl() {Me.tdSimGes, Me.tdCalidad}, Me.tdSimGes)})
        resources.ApplyResources(DocumentContainer1, "DocumentContainer1")
        DocumentContainer1.Manager = Me.SandDockManager1
        DocumentContainer1.Name = "DocumentContainer1"
        '
        'tdSimGes
        '
        resources.ApplyResources(Me.tdSimGes, "tdSimGes")
        Me.tdSimGes.AllowClose = False
        Me.tdSimGes.CloseAction = TD.SandDock.DockControlCloseAction.[Nothing]
        Me.tdSimGes.Controls.Add(Me.Label3)
        Me.tdSimGes.Controls.Add(Me.txtgtPriQMin)
        Me.tdSimGes.Controls.Add(Me.Label4)
        Me.tdSimGes.Controls.Add(Me.txtNivelFallo)
        Me.tdSimGes.Controls.Add(Me.GroupBox1)
        Me.tdSimGes.Controls.Add(Me.Filtraciones)
        Me.tdSimGes.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdSimGes.Guid = New System.Guid("6dcbe29a-f2a0-413a-8568-71aa67285ae2")
        Me.tdSimGes.Name = "tdSimGes"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'txtgtPriQMin
        '
        resources.ApplyResources(Me.txtgtPriQMin, "txtgtPriQMin")
        Me.txtgtPriQMin.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesConduccion3BindingSource, "gtPriQMin", True))
        Me.txtgtPriQMin.Name = "txtgtPriQMin"
        '
        'SimGesConduccion3BindingSource
        '
        Me.SimGesConduccion3BindingSource.DataSource = GetType(AquaTool.Elementos.Conduccion.SimGesConduccion3)
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'txtNivelFallo
        '
        resources.ApplyResources(Me.txtNivelFallo, "txtNivelFallo")
        Me.txtNivelFallo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesConduccion3BindingSource, "aNivelFallo", True))
        Me.txtNivelFallo.Name = "txtNivelFallo"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.dwCaudalMaximo)
        Me.GroupBox1.Controls.Add(Me.dwCaudalMinimo)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'dwCaudalMaximo
        '
        resources.ApplyResources(Me.dwCaudalMaximo, "dwCaudalMaximo")
        Me.dwCaudalMaximo.AllowUserToAddRows = False
        Me.dwCaudalMaximo.AllowUserToDeleteRows = False
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwCaudalMaximo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dwCaudalMaximo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwCaudalMaximo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MaxMes, Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwCaudalMaximo.DefaultCellStyle = DataGridViewCellStyle11
        Me.dwCaudalMaximo.Name = "dwCaudalMaximo"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwCaudalMaximo.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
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
        resources.ApplyResources(Me.dwCaudalMinimo, "dwCaudalMinimo")
        Me.dwCaudalMinimo.AllowUserToAddRows = False
        Me.dwCaudalMinimo.AllowUserToDeleteRows = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwCaudalMinimo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dwCaudalMinimo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwCaudalMinimo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MinMes, Me.Minimo})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwCaudalMinimo.DefaultCellStyle = DataGridViewCellStyle12
        Me.dwCaudalMinimo.Name = "dwCaudalMinimo"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwCaudalMinimo.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dwCaudalMinimo.RowHeadersVisible = False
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
        'Filtraciones
        '
        resources.ApplyResources(Me.Filtraciones, "Filtraciones")
        Me.Filtraciones.Controls.Add(Me.cmbParamControl)
        Me.Filtraciones.Controls.Add(Me.cmbAcciones)
        Me.Filtraciones.Controls.Add(Me.Label7)
        Me.Filtraciones.Controls.Add(Me.txtCoefReparto)
        Me.Filtraciones.Controls.Add(Me.lblAcciones)
        Me.Filtraciones.Controls.Add(Me.Label5)
        Me.Filtraciones.Controls.Add(Me.Label2)
        Me.Filtraciones.Controls.Add(Me.cmbAcuiferos)
        Me.Filtraciones.Name = "Filtraciones"
        Me.Filtraciones.TabStop = False
        '
        'cmbParamControl
        '
        resources.ApplyResources(Me.cmbParamControl, "cmbParamControl")
        Me.cmbParamControl.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.SimGesConduccion3BindingSource, "pParControl", True))
        Me.cmbParamControl.DisplayMember = "Nombre"
        Me.cmbParamControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParamControl.FormattingEnabled = True
        Me.cmbParamControl.Name = "cmbParamControl"
        Me.cmbParamControl.ValueMember = "CodParCont"
        '
        'cmbAcciones
        '
        resources.ApplyResources(Me.cmbAcciones, "cmbAcciones")
        Me.cmbAcciones.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.SimGesConduccion3BindingSource, "pAccElemInfilt", True))
        Me.cmbAcciones.DisplayMember = "Nombre"
        Me.cmbAcciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcciones.FormattingEnabled = True
        Me.cmbAcciones.Name = "cmbAcciones"
        Me.cmbAcciones.ValueMember = "CodAcElem"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'txtCoefReparto
        '
        resources.ApplyResources(Me.txtCoefReparto, "txtCoefReparto")
        Me.txtCoefReparto.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesConduccion3BindingSource, "coefRepConAcu", True))
        Me.txtCoefReparto.Name = "txtCoefReparto"
        '
        'lblAcciones
        '
        resources.ApplyResources(Me.lblAcciones, "lblAcciones")
        Me.lblAcciones.Name = "lblAcciones"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'cmbAcuiferos
        '
        resources.ApplyResources(Me.cmbAcuiferos, "cmbAcuiferos")
        Me.cmbAcuiferos.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.SimGesConduccion3BindingSource, "pCodAcuifInfilt", True))
        Me.cmbAcuiferos.DisplayMember = "NomElem"
        Me.cmbAcuiferos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcuiferos.FormattingEnabled = True
        Me.cmbAcuiferos.Name = "cmbAcuiferos"
        Me.cmbAcuiferos.ValueMember = "CodElemento"
        '
        'tdCalidad
        '
        resources.ApplyResources(Me.tdCalidad, "tdCalidad")
        Me.tdCalidad.AllowClose = False
        Me.tdCalidad.CloseAction = TD.SandDock.DockControlCloseAction.[Nothing]
        Me.tdCalidad.Controls.Add(Me.tbCalidadDG)
        Me.tdCalidad.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdCalidad.Guid = New System.Guid("eeca8b96-a040-413a-bcb3-d93df0551d7f")
        Me.tdCalidad.Name = "tdCalidad"
        '
        'tbCalidadDG
        '
        resources.ApplyResources(Me.tbCalidadDG, "tbCalidadDG")
        Me.tbCalidadDG.Controls.Add(Me.tbDatosGenerales)
        Me.tbCalidadDG.Controls.Add(Me.tbTemperatura)
        Me.tbCalidadDG.Controls.Add(Me.tbOxigeno)
        Me.tbCalidadDG.Controls.Add(Me.tbContaArbitrarios)
        Me.tbCalidadDG.Controls.Add(Me.tbContDifusa)
        Me.tbCalidadDG.Controls.Add(Me.tbToxicos)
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
        Me.tbDatosGenerales.Controls.Add(Me.Panel2)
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
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.rbRelPotenciales)
        Me.Panel2.Controls.Add(Me.rbMetManning)
        Me.Panel2.Name = "Panel2"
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
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Controls.Add(Me.rbSimu3)
        Me.GroupBox5.Controls.Add(Me.rbSimu2)
        Me.GroupBox5.Controls.Add(Me.rbSimu1)
        Me.GroupBox5.Controls.Add(Me.ResultParcialesCheckBox)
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
        resources.ApplyResources(Me.ResultParcialesCheckBox, "ResultParcialesCheckBox")
        Me.ResultParcialesCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.MC_DGConduccionesBindingSource, "resultParciales", True))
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
        resources.ApplyResources(Me.DispersionTextBox, "DispersionTextBox")
        Me.DispersionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "dispersion", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        Me.DispersionTextBox.Name = "DispersionTextBox"
        '
        'LongitudTextBox
        '
        resources.ApplyResources(Me.LongitudTextBox, "LongitudTextBox")
        Me.LongitudTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "longitud", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        Me.LongitudTextBox.Name = "LongitudTextBox"
        '
        'DifCalculoTextBox
        '
        resources.ApplyResources(Me.DifCalculoTextBox, "DifCalculoTextBox")
        Me.DifCalculoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "difCalculo", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        Me.DifCalculoTextBox.Name = "DifCalculoTextBox"
        '
        'CoefHidraulLabel
        '
        resources.ApplyResources(Me.CoefHidraulLabel, "CoefHidraulLabel")
        Me.CoefHidraulLabel.Name = "CoefHidraulLabel"
        '
        'CoefHidraulTextBox
        '
        resources.ApplyResources(Me.CoefHidraulTextBox, "CoefHidraulTextBox")
        Me.CoefHidraulTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "coefHidraul", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        Me.CoefHidraulTextBox.Name = "CoefHidraulTextBox"
        '
        'AnchoExpHidraulLabel
        '
        resources.ApplyResources(Me.AnchoExpHidraulLabel, "AnchoExpHidraulLabel")
        Me.AnchoExpHidraulLabel.Name = "AnchoExpHidraulLabel"
        '
        'AnchoExpHidraulTextBox
        '
        resources.ApplyResources(Me.AnchoExpHidraulTextBox, "AnchoExpHidraulTextBox")
        Me.AnchoExpHidraulTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "anchoExpHidraul", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        Me.AnchoExpHidraulTextBox.Name = "AnchoExpHidraulTextBox"
        '
        'PteSoCoefHidaulLabel
        '
        resources.ApplyResources(Me.PteSoCoefHidaulLabel, "PteSoCoefHidaulLabel")
        Me.PteSoCoefHidaulLabel.Name = "PteSoCoefHidaulLabel"
        '
        'PteSoCoefHidaulTextBox
        '
        resources.ApplyResources(Me.PteSoCoefHidaulTextBox, "PteSoCoefHidaulTextBox")
        Me.PteSoCoefHidaulTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "pteSoCoefHidaul", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        Me.PteSoCoefHidaulTextBox.Name = "PteSoCoefHidaulTextBox"
        '
        'PteTrExpHidraulLabel
        '
        resources.ApplyResources(Me.PteTrExpHidraulLabel, "PteTrExpHidraulLabel")
        Me.PteTrExpHidraulLabel.Name = "PteTrExpHidraulLabel"
        '
        'PteTrExpHidraulTextBox
        '
        resources.ApplyResources(Me.PteTrExpHidraulTextBox, "PteTrExpHidraulTextBox")
        Me.PteTrExpHidraulTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "pteTrExpHidraul", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        Me.PteTrExpHidraulTextBox.Name = "PteTrExpHidraulTextBox"
        '
        'SalinInicioTextBox
        '
        resources.ApplyResources(Me.SalinInicioTextBox, "SalinInicioTextBox")
        Me.SalinInicioTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "salinInicio", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
        Me.SalinInicioTextBox.Name = "SalinInicioTextBox"
        '
        'SalinFinalTextBox
        '
        resources.ApplyResources(Me.SalinFinalTextBox, "SalinFinalTextBox")
        Me.SalinFinalTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DGConduccionesBindingSource, "salinFinal", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "G5"))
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
        resources.ApplyResources(Me.txtM2VelViento, "txtM2VelViento")
        Me.txtM2VelViento.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "VelViento", True))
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
        resources.ApplyResources(Me.cmbM2VelViento, "cmbM2VelViento")
        Me.cmbM2VelViento.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCTemperaturaEpiBindingSource, "ncVelViento", True))
        Me.cmbM2VelViento.DisplayMember = "NomCurva"
        Me.cmbM2VelViento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbM2VelViento.FormattingEnabled = True
        Me.cmbM2VelViento.Name = "cmbM2VelViento"
        Me.cmbM2VelViento.ValueMember = "id"
        '
        'txtM2Nubosidad
        '
        resources.ApplyResources(Me.txtM2Nubosidad, "txtM2Nubosidad")
        Me.txtM2Nubosidad.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "Nub", True))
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
        resources.ApplyResources(Me.cmbM2Nubosidad, "cmbM2Nubosidad")
        Me.cmbM2Nubosidad.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCTemperaturaEpiBindingSource, "ncNub", True))
        Me.cmbM2Nubosidad.DisplayMember = "NomCurva"
        Me.cmbM2Nubosidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbM2Nubosidad.FormattingEnabled = True
        Me.cmbM2Nubosidad.Name = "cmbM2Nubosidad"
        Me.cmbM2Nubosidad.ValueMember = "id"
        '
        'txtM2HumRel
        '
        resources.ApplyResources(Me.txtM2HumRel, "txtM2HumRel")
        Me.txtM2HumRel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "HumRel", True))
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
        resources.ApplyResources(Me.cmbM2HumRel, "cmbM2HumRel")
        Me.cmbM2HumRel.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCTemperaturaEpiBindingSource, "ncHumRel", True))
        Me.cmbM2HumRel.DisplayMember = "NomCurva"
        Me.cmbM2HumRel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbM2HumRel.FormattingEnabled = True
        Me.cmbM2HumRel.Name = "cmbM2HumRel"
        Me.cmbM2HumRel.ValueMember = "id"
        '
        'txtM2TempAire
        '
        resources.ApplyResources(Me.txtM2TempAire, "txtM2TempAire")
        Me.txtM2TempAire.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "Taire", True))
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
        resources.ApplyResources(Me.cmbM2TempAire, "cmbM2TempAire")
        Me.cmbM2TempAire.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCTemperaturaEpiBindingSource, "ncTaire", True))
        Me.cmbM2TempAire.DisplayMember = "NomCurva"
        Me.cmbM2TempAire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbM2TempAire.FormattingEnabled = True
        Me.cmbM2TempAire.Name = "cmbM2TempAire"
        Me.cmbM2TempAire.ValueMember = "id"
        '
        'txtM2RadSolar
        '
        resources.ApplyResources(Me.txtM2RadSolar, "txtM2RadSolar")
        Me.txtM2RadSolar.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "HSW", True))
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
        resources.ApplyResources(Me.cmbM2RadSolar, "cmbM2RadSolar")
        Me.cmbM2RadSolar.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCTemperaturaEpiBindingSource, "ncHSW", True))
        Me.cmbM2RadSolar.DisplayMember = "NomCurva"
        Me.cmbM2RadSolar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbM2RadSolar.FormattingEnabled = True
        Me.cmbM2RadSolar.Name = "cmbM2RadSolar"
        Me.cmbM2RadSolar.ValueMember = "id"
        '
        'TempBaseTextBox
        '
        resources.ApplyResources(Me.TempBaseTextBox, "TempBaseTextBox")
        Me.TempBaseTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "tempBase", True))
        Me.TempBaseTextBox.Name = "TempBaseTextBox"
        '
        'CoefIntercCalorTextBox
        '
        resources.ApplyResources(Me.CoefIntercCalorTextBox, "CoefIntercCalorTextBox")
        Me.CoefIntercCalorTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTemperaturaEpiBindingSource, "CoefIntercCalor", True))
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
        resources.ApplyResources(Me.cmbTempEpi, "cmbTempEpi")
        Me.cmbTempEpi.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCTemperaturaEpiBindingSource, "numeroCurva", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cmbTempEpi.DisplayMember = "NomCurva"
        Me.cmbTempEpi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempEpi.FormattingEnabled = True
        Me.cmbTempEpi.Name = "cmbTempEpi"
        Me.cmbTempEpi.ValueMember = "id"
        '
        'tbOxigeno
        '
        resources.ApplyResources(Me.tbOxigeno, "tbOxigeno")
        Me.tbOxigeno.Controls.Add(Me.btnCurvaVMFoto)
        Me.tbOxigeno.Controls.Add(Me.btnCurvaVMRadiacion)
        Me.tbOxigeno.Controls.Add(Me.Label16)
        Me.tbOxigeno.Controls.Add(Me.cmbVMFoto)
        Me.tbOxigeno.Controls.Add(Me.Label15)
        Me.tbOxigeno.Controls.Add(Me.cmbVMRadiacion)
        Me.tbOxigeno.Controls.Add(Me.dwOxigeno)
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
        resources.ApplyResources(Me.cmbVMFoto, "cmbVMFoto")
        Me.cmbVMFoto.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCOxigenoDisueltoBindingSource, "ncVariacFotop", True))
        Me.cmbVMFoto.DisplayMember = "NomCurva"
        Me.cmbVMFoto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVMFoto.FormattingEnabled = True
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
        resources.ApplyResources(Me.cmbVMRadiacion, "cmbVMRadiacion")
        Me.cmbVMRadiacion.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MCOxigenoDisueltoBindingSource, "ncVariacRadAtm", True))
        Me.cmbVMRadiacion.DisplayMember = "NomCurva"
        Me.cmbVMRadiacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVMRadiacion.FormattingEnabled = True
        Me.cmbVMRadiacion.Name = "cmbVMRadiacion"
        Me.cmbVMRadiacion.ValueMember = "id"
        '
        'dwOxigeno
        '
        resources.ApplyResources(Me.dwOxigeno, "dwOxigeno")
        Me.dwOxigeno.AllowUserToAddRows = False
        Me.dwOxigeno.AllowUserToDeleteRows = False
        Me.dwOxigeno.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dwOxigeno.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwOxigeno.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OxiParametro, Me.OxiValor, Me.OxiUnidades})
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
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "g5"
        Me.OxiValor.DefaultCellStyle = DataGridViewCellStyle14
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
        resources.ApplyResources(Me.tbContaArbitrarios, "tbContaArbitrarios")
        Me.tbContaArbitrarios.Controls.Add(Me.dwContaArbitrarios)
        Me.tbContaArbitrarios.Name = "tbContaArbitrarios"
        Me.tbContaArbitrarios.UseVisualStyleBackColor = True
        '
        'dwContaArbitrarios
        '
        resources.ApplyResources(Me.dwContaArbitrarios, "dwContaArbitrarios")
        Me.dwContaArbitrarios.AllowUserToAddRows = False
        Me.dwContaArbitrarios.AllowUserToDeleteRows = False
        Me.dwContaArbitrarios.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dwContaArbitrarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwContaArbitrarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PrOrContaminante, Me.PrOrDegradacion, Me.PrOrVelocidad})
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
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "g5"
        Me.PrOrDegradacion.DefaultCellStyle = DataGridViewCellStyle15
        resources.ApplyResources(Me.PrOrDegradacion, "PrOrDegradacion")
        Me.PrOrDegradacion.Name = "PrOrDegradacion"
        Me.PrOrDegradacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PrOrVelocidad
        '
        Me.PrOrVelocidad.DataPropertyName = "velocSediment"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "g5"
        Me.PrOrVelocidad.DefaultCellStyle = DataGridViewCellStyle16
        resources.ApplyResources(Me.PrOrVelocidad, "PrOrVelocidad")
        Me.PrOrVelocidad.Name = "PrOrVelocidad"
        Me.PrOrVelocidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tbContDifusa
        '
        resources.ApplyResources(Me.tbContDifusa, "tbContDifusa")
        Me.tbContDifusa.Controls.Add(Me.chkSimula)
        Me.tbContDifusa.Controls.Add(Me.dwContDifusa)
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
        resources.ApplyResources(Me.dwContDifusa, "dwContDifusa")
        Me.dwContDifusa.AllowUserToAddRows = False
        Me.dwContDifusa.AllowUserToDeleteRows = False
        Me.dwContDifusa.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dwContDifusa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwContDifusa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Contaminante, Me.Carga})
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
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "G5"
        Me.Carga.DefaultCellStyle = DataGridViewCellStyle17
        resources.ApplyResources(Me.Carga, "Carga")
        Me.Carga.Name = "Carga"
        Me.Carga.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tbToxicos
        '
        resources.ApplyResources(Me.tbToxicos, "tbToxicos")
        Me.tbToxicos.Controls.Add(Me.ConduccionToxicos1)
        Me.tbToxicos.Name = "tbToxicos"
        Me.tbToxicos.UseVisualStyleBackColor = True
        '
        'ConduccionToxicos1
        '
        resources.ApplyResources(Me.ConduccionToxicos1, "ConduccionToxicos1")
        Me.ConduccionToxicos1.Contaminantes = Nothing
        Me.ConduccionToxicos1.Name = "ConduccionToxicos1"
        Me.ConduccionToxicos1.Solidos = Nothing
        Me.ConduccionToxicos1.Toxicos = Nothing
        Me.ConduccionToxicos1.ToxicosInicial = Nothing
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
        resources.ApplyResources(Me.btnAceptar, "btnAceptar")
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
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
        Me.txtNombre.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesConduccion3BindingSource, "Nombre", True))
        Me.txtNombre.Name = "txtNombre"
        '
        'Conduccion3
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
        Me.Name = "Conduccion3"
        Me.ShowInTaskbar = False
        DocumentContainer1.ResumeLayout(False)
        Me.tdSimGes.ResumeLayout(False)
        Me.tdSimGes.PerformLayout()
        CType(Me.SimGesConduccion3BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dwCaudalMaximo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dwCaudalMinimo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Filtraciones.ResumeLayout(False)
        Me.Filtraciones.PerformLayout()
        Me.tdCalidad.ResumeLayout(False)
        Me.tbCalidadDG.ResumeLayout(False)
        Me.tbDatosGenerales.ResumeLayout(False)
        Me.tbDatosGenerales.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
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
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Filtraciones As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNivelFallo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtgtPriQMin As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dwCaudalMaximo As System.Windows.Forms.DataGridView
    Friend WithEvents dwCaudalMinimo As System.Windows.Forms.DataGridView
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbParamControl As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbAcuiferos As System.Windows.Forms.ComboBox
    Friend WithEvents lblAcciones As System.Windows.Forms.Label
    Friend WithEvents cmbAcciones As System.Windows.Forms.ComboBox
    Friend WithEvents tbCalidadDG As System.Windows.Forms.TabControl
    Friend WithEvents tbDatosGenerales As System.Windows.Forms.TabPage
    Friend WithEvents tbTemperatura As System.Windows.Forms.TabPage
    Friend WithEvents tbOxigeno As System.Windows.Forms.TabPage
    Friend WithEvents tbContaArbitrarios As System.Windows.Forms.TabPage
    Friend WithEvents tbContDifusa As System.Windows.Forms.TabPage
    Friend WithEvents dwOxigeno As System.Windows.Forms.DataGridView
    Friend WithEvents dwContaArbitrarios As System.Windows.Forms.DataGridView
    Friend WithEvents dwContDifusa As System.Windows.Forms.DataGridView
    Friend WithEvents MCTemperaturaEpiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents MCOxigenoDisueltoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TempBaseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CoefIntercCalorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnCurvaTempEpi As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbTempEpi As System.Windows.Forms.ComboBox
    Friend WithEvents btnCurvaVMFoto As System.Windows.Forms.Button
    Friend WithEvents btnCurvaVMRadiacion As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbVMFoto As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmbVMRadiacion As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCoefReparto As System.Windows.Forms.TextBox
    Friend WithEvents chkSimula As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSimu3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbSimu2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbSimu1 As System.Windows.Forms.RadioButton
    Friend WithEvents ResultParcialesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DispersionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LongitudTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DifCalculoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CoefHidraulTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AnchoExpHidraulTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PteSoCoefHidaulTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PteTrExpHidraulTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SalinInicioTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SalinFinalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MC_DGConduccionesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rbRelPotenciales As System.Windows.Forms.RadioButton
    Friend WithEvents rbMetManning As System.Windows.Forms.RadioButton
    Friend WithEvents txtM2VelViento As System.Windows.Forms.TextBox
    Friend WithEvents btnM2VelViento As System.Windows.Forms.Button
    Friend WithEvents cmbM2VelViento As System.Windows.Forms.ComboBox
    Friend WithEvents txtM2Nubosidad As System.Windows.Forms.TextBox
    Friend WithEvents btnM2Nubosidad As System.Windows.Forms.Button
    Friend WithEvents cmbM2Nubosidad As System.Windows.Forms.ComboBox
    Friend WithEvents txtM2HumRel As System.Windows.Forms.TextBox
    Friend WithEvents btnM2HumRel As System.Windows.Forms.Button
    Friend WithEvents cmbM2HumRel As System.Windows.Forms.ComboBox
    Friend WithEvents txtM2TempAire As System.Windows.Forms.TextBox
    Friend WithEvents btnM2TempAire As System.Windows.Forms.Button
    Friend WithEvents cmbM2TempAire As System.Windows.Forms.ComboBox
    Friend WithEvents txtM2RadSolar As System.Windows.Forms.TextBox
    Friend WithEvents btnM2RadSolar As System.Windows.Forms.Button
    Friend WithEvents cmbM2RadSolar As System.Windows.Forms.ComboBox
    Friend WithEvents OxiParametro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OxiValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OxiUnidades As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrOrContaminante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrOrDegradacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrOrVelocidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Contaminante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Carga As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxMes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MinMes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Minimo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SimGesConduccion3BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tdSimGes As TD.SandDock.TabbedDocument
    Friend WithEvents tdCalidad As TD.SandDock.TabbedDocument
    Friend WithEvents tbToxicos As System.Windows.Forms.TabPage
    Friend WithEvents ConduccionToxicos1 As AquaToolDMA.ConduccionToxicos
    Private WithEvents SandDockManager1 As TD.SandDock.SandDockManager
    Friend WithEvents CoefHidraulLabel As System.Windows.Forms.Label
    Friend WithEvents AnchoExpHidraulLabel As System.Windows.Forms.Label
    Friend WithEvents PteSoCoefHidaulLabel As System.Windows.Forms.Label
    Friend WithEvents PteTrExpHidraulLabel As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acuifero8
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
        Dim VolA_3nLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acuifero8))
        Dim VolB_3nLabel As System.Windows.Forms.Label
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tbSimges = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.tbDatos = New System.Windows.Forms.TabPage()
        Me.txtTransY = New System.Windows.Forms.TextBox()
        Me.AcuiferosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.lblTransY = New System.Windows.Forms.Label()
        Me.txtTransX = New System.Windows.Forms.TextBox()
        Me.txtCoefAlma = New System.Windows.Forms.TextBox()
        Me.txtLFondo = New System.Windows.Forms.TextBox()
        Me.txtDSemiancho = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTransX = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GtValUmbPCTextBox = New System.Windows.Forms.TextBox()
        Me.cmbParamControl = New System.Windows.Forms.ComboBox()
        Me.TAuxParContBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbAcciones = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dwAEPozos = New System.Windows.Forms.DataGridView()
        Me.CodEscenarioAE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodAcuAE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CODAcElemAE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.XDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AcuifAEPozosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblLongLY = New System.Windows.Forms.Label()
        Me.txtLongLY = New System.Windows.Forms.TextBox()
        Me.TAuxAccElemBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblLongLX = New System.Windows.Forms.Label()
        Me.lblCoordYG = New System.Windows.Forms.Label()
        Me.lblCoordXG = New System.Windows.Forms.Label()
        Me.txtLongLX = New System.Windows.Forms.TextBox()
        Me.txtCoordYG = New System.Windows.Forms.TextBox()
        Me.txtCoordXG = New System.Windows.Forms.TextBox()
        Me.dwAcciones = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CODAcElem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodEscenario2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodAcu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoAE = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.XGDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YGDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbEstadoInicial = New System.Windows.Forms.TabPage()
        Me.dwEstadoInicial = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbCalidad = New System.Windows.Forms.TabPage()
        Me.tbContaminantes = New System.Windows.Forms.TabControl()
        Me.tbContArbitrarios = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dwCondIniciales = New System.Windows.Forms.DataGridView()
        Me.CodEscenario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codOrigen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoContam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.carga1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cargaHipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbContToxicos = New System.Windows.Forms.TabPage()
        Me.dwToxicos = New System.Windows.Forms.DataGridView()
        Me.NombreContaminante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MCTXConcentracionesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AcuiferosTableAdapter = New AQTData.AQTDataSetTableAdapters.AcuiferosTableAdapter()
        Me.TAuxParContTableAdapter = New AQTData.AQTDataSetTableAdapters.TAuxParContTableAdapter()
        Me.TAuxAccElemTableAdapter = New AQTData.AQTDataSetTableAdapters.TAuxAccElemTableAdapter()
        Me.AcuifAEPozosTableAdapter = New AQTData.AQTDataSetTableAdapters.AcuifAEPozosTableAdapter()
        VolA_3nLabel = New System.Windows.Forms.Label()
        VolB_3nLabel = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.tbSimges.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.tbDatos.SuspendLayout()
        CType(Me.AcuiferosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TAuxParContBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbAcciones.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dwAEPozos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AcuifAEPozosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.TAuxAccElemBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dwAcciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.tbEstadoInicial.SuspendLayout()
        CType(Me.dwEstadoInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbCalidad.SuspendLayout()
        Me.tbContaminantes.SuspendLayout()
        Me.tbContArbitrarios.SuspendLayout()
        CType(Me.dwCondIniciales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbContToxicos.SuspendLayout()
        CType(Me.dwToxicos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCTXConcentracionesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VolA_3nLabel
        '
        resources.ApplyResources(VolA_3nLabel, "VolA_3nLabel")
        VolA_3nLabel.Name = "VolA_3nLabel"
        '
        'VolB_3nLabel
        '
        resources.ApplyResources(VolB_3nLabel, "VolB_3nLabel")
        VolB_3nLabel.Name = "VolB_3nLabel"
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
        Me.txtNombre.Name = "txtNombre"
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.tbSimges)
        Me.TabControl1.Controls.Add(Me.tbCalidad)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'tbSimges
        '
        resources.ApplyResources(Me.tbSimges, "tbSimges")
        Me.tbSimges.Controls.Add(Me.TabControl2)
        Me.tbSimges.Name = "tbSimges"
        Me.tbSimges.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        resources.ApplyResources(Me.TabControl2, "TabControl2")
        Me.TabControl2.Controls.Add(Me.tbDatos)
        Me.TabControl2.Controls.Add(Me.tbAcciones)
        Me.TabControl2.Controls.Add(Me.tbEstadoInicial)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        '
        'tbDatos
        '
        resources.ApplyResources(Me.tbDatos, "tbDatos")
        Me.tbDatos.Controls.Add(Me.txtTransY)
        Me.tbDatos.Controls.Add(Me.lblTransY)
        Me.tbDatos.Controls.Add(Me.txtTransX)
        Me.tbDatos.Controls.Add(Me.txtCoefAlma)
        Me.tbDatos.Controls.Add(VolA_3nLabel)
        Me.tbDatos.Controls.Add(Me.txtLFondo)
        Me.tbDatos.Controls.Add(VolB_3nLabel)
        Me.tbDatos.Controls.Add(Me.txtDSemiancho)
        Me.tbDatos.Controls.Add(Me.Label6)
        Me.tbDatos.Controls.Add(Me.lblTransX)
        Me.tbDatos.Controls.Add(Me.GroupBox1)
        Me.tbDatos.Name = "tbDatos"
        Me.tbDatos.UseVisualStyleBackColor = True
        '
        'txtTransY
        '
        resources.ApplyResources(Me.txtTransY, "txtTransY")
        Me.txtTransY.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AcuiferosBindingSource, "Ty_rect", True))
        Me.txtTransY.Name = "txtTransY"
        '
        'AcuiferosBindingSource
        '
        Me.AcuiferosBindingSource.DataMember = "Acuiferos"
        Me.AcuiferosBindingSource.DataSource = Me.AQTDataSet
        '
        'AQTDataSet
        '
        Me.AQTDataSet.DataSetName = "AQTDataSet"
        Me.AQTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblTransY
        '
        resources.ApplyResources(Me.lblTransY, "lblTransY")
        Me.lblTransY.Name = "lblTransY"
        '
        'txtTransX
        '
        resources.ApplyResources(Me.txtTransX, "txtTransX")
        Me.txtTransX.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AcuiferosBindingSource, "Tx_rect", True))
        Me.txtTransX.Name = "txtTransX"
        '
        'txtCoefAlma
        '
        resources.ApplyResources(Me.txtCoefAlma, "txtCoefAlma")
        Me.txtCoefAlma.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AcuiferosBindingSource, "cS_rect", True))
        Me.txtCoefAlma.Name = "txtCoefAlma"
        '
        'txtLFondo
        '
        resources.ApplyResources(Me.txtLFondo, "txtLFondo")
        Me.txtLFondo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AcuiferosBindingSource, "Lx_rect", True))
        Me.txtLFondo.Name = "txtLFondo"
        '
        'txtDSemiancho
        '
        resources.ApplyResources(Me.txtDSemiancho, "txtDSemiancho")
        Me.txtDSemiancho.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AcuiferosBindingSource, "Ly_rect", True))
        Me.txtDSemiancho.Name = "txtDSemiancho"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'lblTransX
        '
        resources.ApplyResources(Me.lblTransX, "lblTransX")
        Me.lblTransX.Name = "lblTransX"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.GtValUmbPCTextBox)
        Me.GroupBox1.Controls.Add(Me.cmbParamControl)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'GtValUmbPCTextBox
        '
        resources.ApplyResources(Me.GtValUmbPCTextBox, "GtValUmbPCTextBox")
        Me.GtValUmbPCTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AcuiferosBindingSource, "gtValUmbPC", True))
        Me.GtValUmbPCTextBox.Name = "GtValUmbPCTextBox"
        '
        'cmbParamControl
        '
        resources.ApplyResources(Me.cmbParamControl, "cmbParamControl")
        Me.cmbParamControl.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.AcuiferosBindingSource, "gtContBombeos", True))
        Me.cmbParamControl.DataSource = Me.TAuxParContBindingSource
        Me.cmbParamControl.DisplayMember = "Nombre"
        Me.cmbParamControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParamControl.FormattingEnabled = True
        Me.cmbParamControl.Name = "cmbParamControl"
        Me.cmbParamControl.ValueMember = "CodParCont"
        '
        'TAuxParContBindingSource
        '
        Me.TAuxParContBindingSource.DataMember = "TAuxParCont"
        Me.TAuxParContBindingSource.DataSource = Me.AQTDataSet
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'tbAcciones
        '
        resources.ApplyResources(Me.tbAcciones, "tbAcciones")
        Me.tbAcciones.Controls.Add(Me.FlowLayoutPanel1)
        Me.tbAcciones.Controls.Add(Me.dwAcciones)
        Me.tbAcciones.Controls.Add(Me.BindingNavigator1)
        Me.tbAcciones.Name = "tbAcciones"
        Me.tbAcciones.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        resources.ApplyResources(Me.FlowLayoutPanel1, "FlowLayoutPanel1")
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.dwAEPozos)
        Me.Panel2.Name = "Panel2"
        '
        'dwAEPozos
        '
        resources.ApplyResources(Me.dwAEPozos, "dwAEPozos")
        Me.dwAEPozos.AutoGenerateColumns = False
        Me.dwAEPozos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwAEPozos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodEscenarioAE, Me.CodAcuAE, Me.CODAcElemAE, Me.XDataGridViewTextBoxColumn, Me.YDataGridViewTextBoxColumn, Me.ValorDataGridViewTextBoxColumn})
        Me.dwAEPozos.DataSource = Me.AcuifAEPozosBindingSource
        Me.dwAEPozos.Name = "dwAEPozos"
        '
        'CodEscenarioAE
        '
        Me.CodEscenarioAE.DataPropertyName = "CodEscenario"
        resources.ApplyResources(Me.CodEscenarioAE, "CodEscenarioAE")
        Me.CodEscenarioAE.Name = "CodEscenarioAE"
        '
        'CodAcuAE
        '
        Me.CodAcuAE.DataPropertyName = "CodAcu"
        resources.ApplyResources(Me.CodAcuAE, "CodAcuAE")
        Me.CodAcuAE.Name = "CodAcuAE"
        '
        'CODAcElemAE
        '
        Me.CODAcElemAE.DataPropertyName = "CODAcElem"
        resources.ApplyResources(Me.CODAcElemAE, "CODAcElemAE")
        Me.CODAcElemAE.Name = "CODAcElemAE"
        '
        'XDataGridViewTextBoxColumn
        '
        Me.XDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.XDataGridViewTextBoxColumn.DataPropertyName = "x"
        resources.ApplyResources(Me.XDataGridViewTextBoxColumn, "XDataGridViewTextBoxColumn")
        Me.XDataGridViewTextBoxColumn.Name = "XDataGridViewTextBoxColumn"
        '
        'YDataGridViewTextBoxColumn
        '
        Me.YDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.YDataGridViewTextBoxColumn.DataPropertyName = "y"
        resources.ApplyResources(Me.YDataGridViewTextBoxColumn, "YDataGridViewTextBoxColumn")
        Me.YDataGridViewTextBoxColumn.Name = "YDataGridViewTextBoxColumn"
        '
        'ValorDataGridViewTextBoxColumn
        '
        Me.ValorDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ValorDataGridViewTextBoxColumn.DataPropertyName = "valor"
        resources.ApplyResources(Me.ValorDataGridViewTextBoxColumn, "ValorDataGridViewTextBoxColumn")
        Me.ValorDataGridViewTextBoxColumn.Name = "ValorDataGridViewTextBoxColumn"
        '
        'AcuifAEPozosBindingSource
        '
        Me.AcuifAEPozosBindingSource.DataMember = "AcuifAEPozos"
        Me.AcuifAEPozosBindingSource.DataSource = Me.AQTDataSet
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.lblLongLY)
        Me.Panel1.Controls.Add(Me.txtLongLY)
        Me.Panel1.Controls.Add(Me.lblLongLX)
        Me.Panel1.Controls.Add(Me.lblCoordYG)
        Me.Panel1.Controls.Add(Me.lblCoordXG)
        Me.Panel1.Controls.Add(Me.txtLongLX)
        Me.Panel1.Controls.Add(Me.txtCoordYG)
        Me.Panel1.Controls.Add(Me.txtCoordXG)
        Me.FlowLayoutPanel1.SetFlowBreak(Me.Panel1, True)
        Me.Panel1.Name = "Panel1"
        '
        'lblLongLY
        '
        resources.ApplyResources(Me.lblLongLY, "lblLongLY")
        Me.lblLongLY.Name = "lblLongLY"
        '
        'txtLongLY
        '
        resources.ApplyResources(Me.txtLongLY, "txtLongLY")
        Me.txtLongLY.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TAuxAccElemBindingSource, "Ly", True))
        Me.txtLongLY.Name = "txtLongLY"
        '
        'TAuxAccElemBindingSource
        '
        Me.TAuxAccElemBindingSource.DataMember = "TAuxAccElem"
        Me.TAuxAccElemBindingSource.DataSource = Me.AQTDataSet
        '
        'lblLongLX
        '
        resources.ApplyResources(Me.lblLongLX, "lblLongLX")
        Me.lblLongLX.Name = "lblLongLX"
        '
        'lblCoordYG
        '
        resources.ApplyResources(Me.lblCoordYG, "lblCoordYG")
        Me.lblCoordYG.Name = "lblCoordYG"
        '
        'lblCoordXG
        '
        resources.ApplyResources(Me.lblCoordXG, "lblCoordXG")
        Me.lblCoordXG.Name = "lblCoordXG"
        '
        'txtLongLX
        '
        resources.ApplyResources(Me.txtLongLX, "txtLongLX")
        Me.txtLongLX.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TAuxAccElemBindingSource, "Lx", True))
        Me.txtLongLX.Name = "txtLongLX"
        '
        'txtCoordYG
        '
        resources.ApplyResources(Me.txtCoordYG, "txtCoordYG")
        Me.txtCoordYG.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TAuxAccElemBindingSource, "YG", True))
        Me.txtCoordYG.Name = "txtCoordYG"
        '
        'txtCoordXG
        '
        resources.ApplyResources(Me.txtCoordXG, "txtCoordXG")
        Me.txtCoordXG.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TAuxAccElemBindingSource, "XG", True))
        Me.txtCoordXG.Name = "txtCoordXG"
        '
        'dwAcciones
        '
        resources.ApplyResources(Me.dwAcciones, "dwAcciones")
        Me.dwAcciones.AutoGenerateColumns = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwAcciones.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dwAcciones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwAcciones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.CODAcElem, Me.CodEscenario2, Me.CodAcu, Me.TipoAE, Me.XGDataGridViewTextBoxColumn, Me.YGDataGridViewTextBoxColumn, Me.LxDataGridViewTextBoxColumn, Me.LyDataGridViewTextBoxColumn})
        Me.dwAcciones.DataSource = Me.TAuxAccElemBindingSource
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwAcciones.DefaultCellStyle = DataGridViewCellStyle8
        Me.dwAcciones.MultiSelect = False
        Me.dwAcciones.Name = "dwAcciones"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwAcciones.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Nombre"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn5, "DataGridViewTextBoxColumn5")
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CODAcElem
        '
        Me.CODAcElem.DataPropertyName = "CODAcElem"
        resources.ApplyResources(Me.CODAcElem, "CODAcElem")
        Me.CODAcElem.Name = "CODAcElem"
        Me.CODAcElem.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CodEscenario2
        '
        Me.CodEscenario2.DataPropertyName = "CodEscenario"
        resources.ApplyResources(Me.CodEscenario2, "CodEscenario2")
        Me.CodEscenario2.Name = "CodEscenario2"
        '
        'CodAcu
        '
        Me.CodAcu.DataPropertyName = "CodAcu"
        resources.ApplyResources(Me.CodAcu, "CodAcu")
        Me.CodAcu.Name = "CodAcu"
        '
        'TipoAE
        '
        Me.TipoAE.DataPropertyName = "TipoAE"
        resources.ApplyResources(Me.TipoAE, "TipoAE")
        Me.TipoAE.Name = "TipoAE"
        Me.TipoAE.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TipoAE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'XGDataGridViewTextBoxColumn
        '
        Me.XGDataGridViewTextBoxColumn.DataPropertyName = "XG"
        resources.ApplyResources(Me.XGDataGridViewTextBoxColumn, "XGDataGridViewTextBoxColumn")
        Me.XGDataGridViewTextBoxColumn.Name = "XGDataGridViewTextBoxColumn"
        '
        'YGDataGridViewTextBoxColumn
        '
        Me.YGDataGridViewTextBoxColumn.DataPropertyName = "YG"
        resources.ApplyResources(Me.YGDataGridViewTextBoxColumn, "YGDataGridViewTextBoxColumn")
        Me.YGDataGridViewTextBoxColumn.Name = "YGDataGridViewTextBoxColumn"
        '
        'LxDataGridViewTextBoxColumn
        '
        Me.LxDataGridViewTextBoxColumn.DataPropertyName = "Lx"
        resources.ApplyResources(Me.LxDataGridViewTextBoxColumn, "LxDataGridViewTextBoxColumn")
        Me.LxDataGridViewTextBoxColumn.Name = "LxDataGridViewTextBoxColumn"
        '
        'LyDataGridViewTextBoxColumn
        '
        Me.LyDataGridViewTextBoxColumn.DataPropertyName = "Ly"
        resources.ApplyResources(Me.LyDataGridViewTextBoxColumn, "LyDataGridViewTextBoxColumn")
        Me.LyDataGridViewTextBoxColumn.Name = "LyDataGridViewTextBoxColumn"
        '
        'BindingNavigator1
        '
        resources.ApplyResources(Me.BindingNavigator1, "BindingNavigator1")
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.BindingSource = Me.TAuxAccElemBindingSource
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2})
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'BindingNavigatorCountItem
        '
        resources.ApplyResources(Me.BindingNavigatorCountItem, "BindingNavigatorCountItem")
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        '
        'BindingNavigatorMoveFirstItem
        '
        resources.ApplyResources(Me.BindingNavigatorMoveFirstItem, "BindingNavigatorMoveFirstItem")
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        '
        'BindingNavigatorMovePreviousItem
        '
        resources.ApplyResources(Me.BindingNavigatorMovePreviousItem, "BindingNavigatorMovePreviousItem")
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        '
        'BindingNavigatorSeparator
        '
        resources.ApplyResources(Me.BindingNavigatorSeparator, "BindingNavigatorSeparator")
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        '
        'BindingNavigatorPositionItem
        '
        resources.ApplyResources(Me.BindingNavigatorPositionItem, "BindingNavigatorPositionItem")
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        '
        'BindingNavigatorSeparator1
        '
        resources.ApplyResources(Me.BindingNavigatorSeparator1, "BindingNavigatorSeparator1")
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        '
        'BindingNavigatorMoveNextItem
        '
        resources.ApplyResources(Me.BindingNavigatorMoveNextItem, "BindingNavigatorMoveNextItem")
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        '
        'BindingNavigatorMoveLastItem
        '
        resources.ApplyResources(Me.BindingNavigatorMoveLastItem, "BindingNavigatorMoveLastItem")
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        '
        'BindingNavigatorSeparator2
        '
        resources.ApplyResources(Me.BindingNavigatorSeparator2, "BindingNavigatorSeparator2")
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        '
        'tbEstadoInicial
        '
        resources.ApplyResources(Me.tbEstadoInicial, "tbEstadoInicial")
        Me.tbEstadoInicial.Controls.Add(Me.dwEstadoInicial)
        Me.tbEstadoInicial.Name = "tbEstadoInicial"
        Me.tbEstadoInicial.UseVisualStyleBackColor = True
        '
        'dwEstadoInicial
        '
        resources.ApplyResources(Me.dwEstadoInicial, "dwEstadoInicial")
        Me.dwEstadoInicial.AllowUserToAddRows = False
        Me.dwEstadoInicial.AllowUserToDeleteRows = False
        Me.dwEstadoInicial.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwEstadoInicial.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dwEstadoInicial.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwEstadoInicial.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwEstadoInicial.DefaultCellStyle = DataGridViewCellStyle5
        Me.dwEstadoInicial.MultiSelect = False
        Me.dwEstadoInicial.Name = "dwEstadoInicial"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwEstadoInicial.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dwEstadoInicial.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IndiceAutoValor"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Valor"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "G5"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tbCalidad
        '
        resources.ApplyResources(Me.tbCalidad, "tbCalidad")
        Me.tbCalidad.Controls.Add(Me.tbContaminantes)
        Me.tbCalidad.Name = "tbCalidad"
        Me.tbCalidad.UseVisualStyleBackColor = True
        '
        'tbContaminantes
        '
        resources.ApplyResources(Me.tbContaminantes, "tbContaminantes")
        Me.tbContaminantes.Controls.Add(Me.tbContArbitrarios)
        Me.tbContaminantes.Controls.Add(Me.tbContToxicos)
        Me.tbContaminantes.Name = "tbContaminantes"
        Me.tbContaminantes.SelectedIndex = 0
        '
        'tbContArbitrarios
        '
        resources.ApplyResources(Me.tbContArbitrarios, "tbContArbitrarios")
        Me.tbContArbitrarios.Controls.Add(Me.Label3)
        Me.tbContArbitrarios.Controls.Add(Me.dwCondIniciales)
        Me.tbContArbitrarios.Name = "tbContArbitrarios"
        Me.tbContArbitrarios.UseVisualStyleBackColor = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Name = "Label3"
        '
        'dwCondIniciales
        '
        resources.ApplyResources(Me.dwCondIniciales, "dwCondIniciales")
        Me.dwCondIniciales.AllowUserToAddRows = False
        Me.dwCondIniciales.AllowUserToDeleteRows = False
        Me.dwCondIniciales.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dwCondIniciales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwCondIniciales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodEscenario, Me.codOrigen, Me.TipoContam, Me.carga1, Me.cargaHipo})
        Me.dwCondIniciales.MultiSelect = False
        Me.dwCondIniciales.Name = "dwCondIniciales"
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "G5"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.carga1.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.carga1, "carga1")
        Me.carga1.Name = "carga1"
        Me.carga1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.carga1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cargaHipo
        '
        Me.cargaHipo.DataPropertyName = "cargaHipo"
        resources.ApplyResources(Me.cargaHipo, "cargaHipo")
        Me.cargaHipo.Name = "cargaHipo"
        Me.cargaHipo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cargaHipo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tbContToxicos
        '
        resources.ApplyResources(Me.tbContToxicos, "tbContToxicos")
        Me.tbContToxicos.Controls.Add(Me.dwToxicos)
        Me.tbContToxicos.Name = "tbContToxicos"
        Me.tbContToxicos.UseVisualStyleBackColor = True
        '
        'dwToxicos
        '
        resources.ApplyResources(Me.dwToxicos, "dwToxicos")
        Me.dwToxicos.AllowUserToAddRows = False
        Me.dwToxicos.AllowUserToDeleteRows = False
        Me.dwToxicos.AutoGenerateColumns = False
        Me.dwToxicos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dwToxicos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwToxicos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NombreContaminante, Me.Valor})
        Me.dwToxicos.DataSource = Me.MCTXConcentracionesBindingSource
        Me.dwToxicos.Name = "dwToxicos"
        '
        'NombreContaminante
        '
        Me.NombreContaminante.DataPropertyName = "NombreContaminante"
        resources.ApplyResources(Me.NombreContaminante, "NombreContaminante")
        Me.NombreContaminante.Name = "NombreContaminante"
        '
        'Valor
        '
        Me.Valor.DataPropertyName = "Valor"
        resources.ApplyResources(Me.Valor, "Valor")
        Me.Valor.Name = "Valor"
        '
        'MCTXConcentracionesBindingSource
        '
        Me.MCTXConcentracionesBindingSource.DataMember = "MCTX_Concentraciones"
        '
        'AcuiferosTableAdapter
        '
        Me.AcuiferosTableAdapter.ClearBeforeFill = True
        '
        'TAuxParContTableAdapter
        '
        Me.TAuxParContTableAdapter.ClearBeforeFill = True
        '
        'TAuxAccElemTableAdapter
        '
        Me.TAuxAccElemTableAdapter.ClearBeforeFill = True
        '
        'AcuifAEPozosTableAdapter
        '
        Me.AcuifAEPozosTableAdapter.ClearBeforeFill = True
        '
        'Acuifero8
        '
        Me.AcceptButton = Me.btnAceptar
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNombre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Acuifero8"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.TabControl1.ResumeLayout(False)
        Me.tbSimges.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.tbDatos.ResumeLayout(False)
        Me.tbDatos.PerformLayout()
        CType(Me.AcuiferosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TAuxParContBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbAcciones.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.dwAEPozos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AcuifAEPozosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.TAuxAccElemBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dwAcciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.tbEstadoInicial.ResumeLayout(False)
        CType(Me.dwEstadoInicial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbCalidad.ResumeLayout(False)
        Me.tbContaminantes.ResumeLayout(False)
        Me.tbContArbitrarios.ResumeLayout(False)
        CType(Me.dwCondIniciales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbContToxicos.ResumeLayout(False)
        CType(Me.dwToxicos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCTXConcentracionesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tbSimges As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblTransX As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbParamControl As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbCalidad As System.Windows.Forms.TabPage
    Friend WithEvents dwCondIniciales As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents tbAcciones As System.Windows.Forms.TabPage
    Friend WithEvents tbEstadoInicial As System.Windows.Forms.TabPage
    Friend WithEvents tbDatos As System.Windows.Forms.TabPage
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents AcuiferosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AcuiferosTableAdapter As AQTData.AQTDataSetTableAdapters.AcuiferosTableAdapter
    Friend WithEvents txtTransX As System.Windows.Forms.TextBox
    Friend WithEvents GtValUmbPCTextBox As System.Windows.Forms.TextBox
    Friend WithEvents txtCoefAlma As System.Windows.Forms.TextBox
    Friend WithEvents txtLFondo As System.Windows.Forms.TextBox
    Friend WithEvents txtDSemiancho As System.Windows.Forms.TextBox
    Friend WithEvents TAuxParContBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TAuxParContTableAdapter As AQTData.AQTDataSetTableAdapters.TAuxParContTableAdapter
    Friend WithEvents txtTransY As System.Windows.Forms.TextBox
    Friend WithEvents lblTransY As System.Windows.Forms.Label
    Friend WithEvents dwEstadoInicial As System.Windows.Forms.DataGridView
    Friend WithEvents dwAcciones As System.Windows.Forms.DataGridView
    Friend WithEvents TAuxAccElemBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TAuxAccElemTableAdapter As AQTData.AQTDataSetTableAdapters.TAuxAccElemTableAdapter
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtLongLX As System.Windows.Forms.TextBox
    Friend WithEvents txtCoordYG As System.Windows.Forms.TextBox
    Friend WithEvents txtCoordXG As System.Windows.Forms.TextBox
    Friend WithEvents lblCoordYG As System.Windows.Forms.Label
    Friend WithEvents lblCoordXG As System.Windows.Forms.Label
    Friend WithEvents lblLongLY As System.Windows.Forms.Label
    Friend WithEvents txtLongLY As System.Windows.Forms.TextBox
    Friend WithEvents lblLongLX As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dwAEPozos As System.Windows.Forms.DataGridView
    Friend WithEvents AcuifAEPozosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AcuifAEPozosTableAdapter As AQTData.AQTDataSetTableAdapters.AcuifAEPozosTableAdapter
    Friend WithEvents CodEscenarioAE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodAcuAE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODAcElemAE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents XDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODAcElem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodEscenario2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodAcu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoAE As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents XGDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YGDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LxDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodEscenario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codOrigen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoContam As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents carga1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cargaHipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tbContaminantes As System.Windows.Forms.TabControl
    Friend WithEvents tbContArbitrarios As System.Windows.Forms.TabPage
    Friend WithEvents tbContToxicos As System.Windows.Forms.TabPage
    Friend WithEvents dwToxicos As System.Windows.Forms.DataGridView
    Friend WithEvents NombreContaminante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Valor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MCTXConcentracionesBindingSource As System.Windows.Forms.BindingSource
End Class

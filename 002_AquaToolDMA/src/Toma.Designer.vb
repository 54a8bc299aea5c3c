<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Toma
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DocumentContainer1 As TD.SandDock.DocumentContainer
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Toma))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tdSimGes = New TD.SandDock.TabbedDocument()
        Me.lblCotaToma = New System.Windows.Forms.Label()
        Me.txtCotaToma = New System.Windows.Forms.TextBox()
        Me.SimGesTomaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtNumPrioridad = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCoefConsumo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbRetornos = New System.Windows.Forms.ComboBox()
        Me.grbReglaOperacion = New System.Windows.Forms.GroupBox()
        Me.rbCaudalMensual = New System.Windows.Forms.RadioButton()
        Me.rbCaudalAnual = New System.Windows.Forms.RadioButton()
        Me.cmbIndicadores = New System.Windows.Forms.ComboBox()
        Me.btnNuevo = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCoefRetorno = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDotacion = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dwCaudalMinimo = New System.Windows.Forms.DataGridView()
        Me.MinMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Minimo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tdCalidad = New TD.SandDock.TabbedDocument()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dwToxicos = New System.Windows.Forms.DataGridView()
        Me.NombreContaminanteToxico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodEscenarioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodElementoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdContDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MCTXConcentracionesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dwMCDepuracion = New System.Windows.Forms.DataGridView()
        Me.Contaminante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConcSalidaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MCDepuracionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tdSimRisk = New TD.SandDock.TabbedDocument()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtRKCoefRestr = New System.Windows.Forms.TextBox()
        Me.SandDockManager1 = New TD.SandDock.SandDockManager()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        DocumentContainer1 = New TD.SandDock.DocumentContainer()
        DocumentContainer1.SuspendLayout()
        Me.tdSimGes.SuspendLayout()
        CType(Me.SimGesTomaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbReglaOperacion.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dwCaudalMinimo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tdCalidad.SuspendLayout()
        CType(Me.dwToxicos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCTXConcentracionesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dwMCDepuracion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCDepuracionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tdSimRisk.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DocumentContainer1
        '
        DocumentContainer1.Controls.Add(Me.tdSimGes)
        DocumentContainer1.Controls.Add(Me.tdCalidad)
        DocumentContainer1.Controls.Add(Me.tdSimRisk)
        DocumentContainer1.LayoutSystem = New TD.SandDock.SplitLayoutSystem(711, 354, System.Windows.Forms.Orientation.Horizontal, New TD.SandDock.LayoutSystemBase() {New TD.SandDock.DocumentLayoutSystem(711, 354, New TD.SandDock.DockControl() {Me.tdSimGes, Me.tdCalidad, Me.tdSimRisk}, Me.tdSimGes)})
        resources.ApplyResources(DocumentContainer1, "DocumentContainer1")
        DocumentContainer1.Manager = Me.SandDockManager1
        DocumentContainer1.Name = "DocumentContainer1"
        '
        'tdSimGes
        '
        Me.tdSimGes.AllowClose = False
        Me.tdSimGes.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdSimGes.Controls.Add(Me.lblCotaToma)
        Me.tdSimGes.Controls.Add(Me.txtCotaToma)
        Me.tdSimGes.Controls.Add(Me.Label6)
        Me.tdSimGes.Controls.Add(Me.txtNumPrioridad)
        Me.tdSimGes.Controls.Add(Me.Label5)
        Me.tdSimGes.Controls.Add(Me.txtCoefConsumo)
        Me.tdSimGes.Controls.Add(Me.Label2)
        Me.tdSimGes.Controls.Add(Me.cmbRetornos)
        Me.tdSimGes.Controls.Add(Me.grbReglaOperacion)
        Me.tdSimGes.Controls.Add(Me.Label4)
        Me.tdSimGes.Controls.Add(Me.txtCoefRetorno)
        Me.tdSimGes.Controls.Add(Me.Label3)
        Me.tdSimGes.Controls.Add(Me.txtDotacion)
        Me.tdSimGes.Controls.Add(Me.GroupBox1)
        Me.tdSimGes.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdSimGes.Guid = New System.Guid("73f7c933-d244-4e23-a1da-4458e0e98926")
        resources.ApplyResources(Me.tdSimGes, "tdSimGes")
        Me.tdSimGes.Name = "tdSimGes"
        '
        'lblCotaToma
        '
        resources.ApplyResources(Me.lblCotaToma, "lblCotaToma")
        Me.lblCotaToma.Name = "lblCotaToma"
        '
        'txtCotaToma
        '
        Me.txtCotaToma.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesTomaBindingSource, "pCotaToma", True))
        resources.ApplyResources(Me.txtCotaToma, "txtCotaToma")
        Me.txtCotaToma.Name = "txtCotaToma"
        '
        'SimGesTomaBindingSource
        '
        Me.SimGesTomaBindingSource.DataSource = GetType(AquaTool.Elementos.Toma.SimGesToma)
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'txtNumPrioridad
        '
        Me.txtNumPrioridad.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesTomaBindingSource, "gtNPrioridad", True))
        resources.ApplyResources(Me.txtNumPrioridad, "txtNumPrioridad")
        Me.txtNumPrioridad.Name = "txtNumPrioridad"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'txtCoefConsumo
        '
        Me.txtCoefConsumo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesTomaBindingSource, "pCoefConsumo", True))
        resources.ApplyResources(Me.txtCoefConsumo, "txtCoefConsumo")
        Me.txtCoefConsumo.Name = "txtCoefConsumo"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'cmbRetornos
        '
        Me.cmbRetornos.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.SimGesTomaBindingSource, "pElemRetorno", True))
        Me.cmbRetornos.DisplayMember = "NomElem"
        Me.cmbRetornos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRetornos.FormattingEnabled = True
        resources.ApplyResources(Me.cmbRetornos, "cmbRetornos")
        Me.cmbRetornos.Name = "cmbRetornos"
        Me.cmbRetornos.ValueMember = "CodElemento"
        '
        'grbReglaOperacion
        '
        Me.grbReglaOperacion.BackColor = System.Drawing.Color.Transparent
        Me.grbReglaOperacion.Controls.Add(Me.rbCaudalMensual)
        Me.grbReglaOperacion.Controls.Add(Me.rbCaudalAnual)
        Me.grbReglaOperacion.Controls.Add(Me.cmbIndicadores)
        Me.grbReglaOperacion.Controls.Add(Me.btnNuevo)
        resources.ApplyResources(Me.grbReglaOperacion, "grbReglaOperacion")
        Me.grbReglaOperacion.Name = "grbReglaOperacion"
        Me.grbReglaOperacion.TabStop = False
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
        Me.cmbIndicadores.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.SimGesTomaBindingSource, "gtIndAlarma", True))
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
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'txtCoefRetorno
        '
        Me.txtCoefRetorno.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesTomaBindingSource, "pCoefRetorno", True))
        resources.ApplyResources(Me.txtCoefRetorno, "txtCoefRetorno")
        Me.txtCoefRetorno.Name = "txtCoefRetorno"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'txtDotacion
        '
        Me.txtDotacion.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesTomaBindingSource, "gtDotAnual", True))
        resources.ApplyResources(Me.txtDotacion, "txtDotacion")
        Me.txtDotacion.Name = "txtDotacion"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dwCaudalMinimo)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'dwCaudalMinimo
        '
        Me.dwCaudalMinimo.AllowUserToAddRows = False
        Me.dwCaudalMinimo.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwCaudalMinimo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dwCaudalMinimo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwCaudalMinimo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MinMes, Me.Minimo})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwCaudalMinimo.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.dwCaudalMinimo, "dwCaudalMinimo")
        Me.dwCaudalMinimo.Name = "dwCaudalMinimo"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwCaudalMinimo.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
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
        'tdCalidad
        '
        Me.tdCalidad.AllowClose = False
        Me.tdCalidad.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdCalidad.Controls.Add(Me.Label11)
        Me.tdCalidad.Controls.Add(Me.dwToxicos)
        Me.tdCalidad.Controls.Add(Me.Label12)
        Me.tdCalidad.Controls.Add(Me.dwMCDepuracion)
        Me.tdCalidad.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdCalidad.Guid = New System.Guid("49f55a3e-b1e2-4621-acbd-a4eb8b734171")
        resources.ApplyResources(Me.tdCalidad, "tdCalidad")
        Me.tdCalidad.Name = "tdCalidad"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'dwToxicos
        '
        Me.dwToxicos.AllowUserToAddRows = False
        Me.dwToxicos.AllowUserToDeleteRows = False
        Me.dwToxicos.AutoGenerateColumns = False
        Me.dwToxicos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwToxicos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NombreContaminanteToxico, Me.ValorDataGridViewTextBoxColumn, Me.CodEscenarioDataGridViewTextBoxColumn, Me.CodElementoDataGridViewTextBoxColumn, Me.IdContDataGridViewTextBoxColumn})
        Me.dwToxicos.DataSource = Me.MCTXConcentracionesBindingSource
        resources.ApplyResources(Me.dwToxicos, "dwToxicos")
        Me.dwToxicos.Name = "dwToxicos"
        Me.dwToxicos.RowHeadersVisible = False
        '
        'NombreContaminanteToxico
        '
        Me.NombreContaminanteToxico.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NombreContaminanteToxico.DataPropertyName = "NombreContaminante"
        resources.ApplyResources(Me.NombreContaminanteToxico, "NombreContaminanteToxico")
        Me.NombreContaminanteToxico.Name = "NombreContaminanteToxico"
        '
        'ValorDataGridViewTextBoxColumn
        '
        Me.ValorDataGridViewTextBoxColumn.DataPropertyName = "Valor"
        resources.ApplyResources(Me.ValorDataGridViewTextBoxColumn, "ValorDataGridViewTextBoxColumn")
        Me.ValorDataGridViewTextBoxColumn.Name = "ValorDataGridViewTextBoxColumn"
        '
        'CodEscenarioDataGridViewTextBoxColumn
        '
        Me.CodEscenarioDataGridViewTextBoxColumn.DataPropertyName = "CodEscenario"
        resources.ApplyResources(Me.CodEscenarioDataGridViewTextBoxColumn, "CodEscenarioDataGridViewTextBoxColumn")
        Me.CodEscenarioDataGridViewTextBoxColumn.Name = "CodEscenarioDataGridViewTextBoxColumn"
        '
        'CodElementoDataGridViewTextBoxColumn
        '
        Me.CodElementoDataGridViewTextBoxColumn.DataPropertyName = "CodElemento"
        resources.ApplyResources(Me.CodElementoDataGridViewTextBoxColumn, "CodElementoDataGridViewTextBoxColumn")
        Me.CodElementoDataGridViewTextBoxColumn.Name = "CodElementoDataGridViewTextBoxColumn"
        '
        'IdContDataGridViewTextBoxColumn
        '
        Me.IdContDataGridViewTextBoxColumn.DataPropertyName = "IdCont"
        resources.ApplyResources(Me.IdContDataGridViewTextBoxColumn, "IdContDataGridViewTextBoxColumn")
        Me.IdContDataGridViewTextBoxColumn.Name = "IdContDataGridViewTextBoxColumn"
        '
        'MCTXConcentracionesBindingSource
        '
        Me.MCTXConcentracionesBindingSource.DataMember = "MCTX_Concentraciones"
        Me.MCTXConcentracionesBindingSource.DataSource = Me.AQTDataSet
        '
        'AQTDataSet
        '
        Me.AQTDataSet.DataSetName = "AQTDataSet"
        Me.AQTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'dwMCDepuracion
        '
        Me.dwMCDepuracion.AllowUserToAddRows = False
        Me.dwMCDepuracion.AllowUserToDeleteRows = False
        Me.dwMCDepuracion.AutoGenerateColumns = False
        Me.dwMCDepuracion.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dwMCDepuracion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwMCDepuracion.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Contaminante, Me.ConcSalidaDataGridViewTextBoxColumn})
        Me.dwMCDepuracion.DataSource = Me.MCDepuracionBindingSource
        resources.ApplyResources(Me.dwMCDepuracion, "dwMCDepuracion")
        Me.dwMCDepuracion.MultiSelect = False
        Me.dwMCDepuracion.Name = "dwMCDepuracion"
        Me.dwMCDepuracion.RowHeadersVisible = False
        Me.dwMCDepuracion.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'Contaminante
        '
        Me.Contaminante.DataPropertyName = "Contaminante"
        resources.ApplyResources(Me.Contaminante, "Contaminante")
        Me.Contaminante.Name = "Contaminante"
        Me.Contaminante.ReadOnly = True
        Me.Contaminante.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'ConcSalidaDataGridViewTextBoxColumn
        '
        Me.ConcSalidaDataGridViewTextBoxColumn.DataPropertyName = "concSalida"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "g5"
        Me.ConcSalidaDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.ConcSalidaDataGridViewTextBoxColumn, "ConcSalidaDataGridViewTextBoxColumn")
        Me.ConcSalidaDataGridViewTextBoxColumn.Name = "ConcSalidaDataGridViewTextBoxColumn"
        Me.ConcSalidaDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MCDepuracionBindingSource
        '
        Me.MCDepuracionBindingSource.DataMember = "MC_Depuracion"
        Me.MCDepuracionBindingSource.DataSource = Me.AQTDataSet
        '
        'tdSimRisk
        '
        Me.tdSimRisk.AllowClose = False
        Me.tdSimRisk.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdSimRisk.Controls.Add(Me.Label8)
        Me.tdSimRisk.Controls.Add(Me.txtRKCoefRestr)
        Me.tdSimRisk.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdSimRisk.Guid = New System.Guid("174fb3d1-8e51-4758-9ddb-9b05b4464a7e")
        resources.ApplyResources(Me.tdSimRisk, "tdSimRisk")
        Me.tdSimRisk.Name = "tdSimRisk"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'txtRKCoefRestr
        '
        Me.txtRKCoefRestr.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesTomaBindingSource, "RKCoefRestr", True))
        resources.ApplyResources(Me.txtRKCoefRestr, "txtRKCoefRestr")
        Me.txtRKCoefRestr.Name = "txtRKCoefRestr"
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
        Me.txtNombre.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesTomaBindingSource, "Nombre", True))
        resources.ApplyResources(Me.txtNombre, "txtNombre")
        Me.txtNombre.Name = "txtNombre"
        '
        'Toma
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
        Me.Name = "Toma"
        Me.ShowInTaskbar = False
        DocumentContainer1.ResumeLayout(False)
        Me.tdSimGes.ResumeLayout(False)
        Me.tdSimGes.PerformLayout()
        CType(Me.SimGesTomaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbReglaOperacion.ResumeLayout(False)
        Me.grbReglaOperacion.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dwCaudalMinimo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tdCalidad.ResumeLayout(False)
        Me.tdCalidad.PerformLayout()
        CType(Me.dwToxicos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCTXConcentracionesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dwMCDepuracion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCDepuracionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tdSimRisk.ResumeLayout(False)
        Me.tdSimRisk.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dwCaudalMinimo As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDotacion As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCoefRetorno As System.Windows.Forms.TextBox
    Friend WithEvents grbReglaOperacion As System.Windows.Forms.GroupBox
    Friend WithEvents rbCaudalMensual As System.Windows.Forms.RadioButton
    Friend WithEvents rbCaudalAnual As System.Windows.Forms.RadioButton
    Friend WithEvents cmbIndicadores As System.Windows.Forms.ComboBox
    Friend WithEvents btnNuevo As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbRetornos As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtNumPrioridad As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCoefConsumo As System.Windows.Forms.TextBox
    Friend WithEvents lblCotaToma As System.Windows.Forms.Label
    Friend WithEvents txtCotaToma As System.Windows.Forms.TextBox
    Friend WithEvents dwMCDepuracion As System.Windows.Forms.DataGridView
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents MCDepuracionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TipoContam As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtRKCoefRestr As System.Windows.Forms.TextBox
    Friend WithEvents Contaminante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConcSalidaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tdSimGes As TD.SandDock.TabbedDocument
    Friend WithEvents tdCalidad As TD.SandDock.TabbedDocument
    Friend WithEvents tdSimRisk As TD.SandDock.TabbedDocument
    Friend WithEvents SandDockManager1 As TD.SandDock.SandDockManager
    Friend WithEvents SimGesTomaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MinMes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Minimo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dwToxicos As System.Windows.Forms.DataGridView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NombreContaminanteToxico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodEscenarioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodElementoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdContDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MCTXConcentracionesBindingSource As System.Windows.Forms.BindingSource
End Class

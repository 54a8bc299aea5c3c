<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acuifero4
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
    Dim DocumentContainer1 As TD.SandDock.DocumentContainer
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acuifero4))
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.tdSimges = New TD.SandDock.TabbedDocument()
    Me.txtaVInicial = New System.Windows.Forms.TextBox()
    Me.SimGesAcuifero4BindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.cmbParamControl = New System.Windows.Forms.ComboBox()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.txtgtValUmbPC = New System.Windows.Forms.TextBox()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.txtpAlfa = New System.Windows.Forms.TextBox()
    Me.dwRecarga = New System.Windows.Forms.DataGridView()
    Me.MaxMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ColumnaValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.lblpAlfa = New System.Windows.Forms.Label()
    Me.tdCalidad = New TD.SandDock.TabbedDocument()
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
    Me.SandDockManager1 = New TD.SandDock.SandDockManager()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.btnAceptar = New System.Windows.Forms.Button()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.txtNombre = New System.Windows.Forms.TextBox()
    DocumentContainer1 = New TD.SandDock.DocumentContainer()
    DocumentContainer1.SuspendLayout()
    Me.tdSimges.SuspendLayout()
    CType(Me.SimGesAcuifero4BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox1.SuspendLayout()
    CType(Me.dwRecarga, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tdCalidad.SuspendLayout()
    Me.tbContaminantes.SuspendLayout()
    Me.tbContArbitrarios.SuspendLayout()
    CType(Me.dwCondIniciales, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tbContToxicos.SuspendLayout()
    CType(Me.dwToxicos, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.MCTXConcentracionesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'DocumentContainer1
    '
    DocumentContainer1.Controls.Add(Me.tdSimges)
    DocumentContainer1.Controls.Add(Me.tdCalidad)
    DocumentContainer1.LayoutSystem = New TD.SandDock.SplitLayoutSystem(535, 333, System.Windows.Forms.Orientation.Horizontal, New TD.SandDock.LayoutSystemBase() {New TD.SandDock.DocumentLayoutSystem(535, 333, New TD.SandDock.DockControl() {Me.tdSimges, Me.tdCalidad}, Me.tdSimges)})
    resources.ApplyResources(DocumentContainer1, "DocumentContainer1")
    DocumentContainer1.Manager = Me.SandDockManager1
    DocumentContainer1.Name = "DocumentContainer1"
    '
    'tdSimges
    '
    Me.tdSimges.AllowClose = False
    Me.tdSimges.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
    Me.tdSimges.Controls.Add(Me.txtaVInicial)
    Me.tdSimges.Controls.Add(Me.GroupBox1)
    Me.tdSimges.Controls.Add(Me.txtpAlfa)
    Me.tdSimges.Controls.Add(Me.dwRecarga)
    Me.tdSimges.Controls.Add(Me.Label6)
    Me.tdSimges.Controls.Add(Me.lblpAlfa)
    Me.tdSimges.FloatingSize = New System.Drawing.Size(550, 400)
    Me.tdSimges.Guid = New System.Guid("9e974d68-1e7a-4c37-85f6-4f46b0e20592")
    resources.ApplyResources(Me.tdSimges, "tdSimges")
    Me.tdSimges.Name = "tdSimges"
    Me.tdSimges.ShowOptions = False
    '
    'txtaVInicial
    '
    Me.txtaVInicial.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesAcuifero4BindingSource, "aVInicial", True))
    resources.ApplyResources(Me.txtaVInicial, "txtaVInicial")
    Me.txtaVInicial.Name = "txtaVInicial"
    '
    'SimGesAcuifero4BindingSource
    '
    Me.SimGesAcuifero4BindingSource.DataSource = GetType(AquaTool.Elementos.Acuifero4.SimGesAcuifero4)
    '
    'GroupBox1
    '
    resources.ApplyResources(Me.GroupBox1, "GroupBox1")
    Me.GroupBox1.Controls.Add(Me.cmbParamControl)
    Me.GroupBox1.Controls.Add(Me.Label2)
    Me.GroupBox1.Controls.Add(Me.txtgtValUmbPC)
    Me.GroupBox1.Controls.Add(Me.Label4)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.TabStop = False
    '
    'cmbParamControl
    '
    resources.ApplyResources(Me.cmbParamControl, "cmbParamControl")
    Me.cmbParamControl.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.SimGesAcuifero4BindingSource, "gtContBombeos", True))
    Me.cmbParamControl.DisplayMember = "Nombre"
    Me.cmbParamControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbParamControl.FormattingEnabled = True
    Me.cmbParamControl.Name = "cmbParamControl"
    Me.cmbParamControl.ValueMember = "CodParCont"
    '
    'Label2
    '
    resources.ApplyResources(Me.Label2, "Label2")
    Me.Label2.Name = "Label2"
    '
    'txtgtValUmbPC
    '
    Me.txtgtValUmbPC.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesAcuifero4BindingSource, "gtValUmbPC", True))
    resources.ApplyResources(Me.txtgtValUmbPC, "txtgtValUmbPC")
    Me.txtgtValUmbPC.Name = "txtgtValUmbPC"
    '
    'Label4
    '
    resources.ApplyResources(Me.Label4, "Label4")
    Me.Label4.Name = "Label4"
    '
    'txtpAlfa
    '
    Me.txtpAlfa.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesAcuifero4BindingSource, "pAlfa", True))
    resources.ApplyResources(Me.txtpAlfa, "txtpAlfa")
    Me.txtpAlfa.Name = "txtpAlfa"
    '
    'dwRecarga
    '
    Me.dwRecarga.AllowUserToAddRows = False
    Me.dwRecarga.AllowUserToDeleteRows = False
    Me.dwRecarga.AllowUserToResizeRows = False
    resources.ApplyResources(Me.dwRecarga, "dwRecarga")
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.dwRecarga.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
    Me.dwRecarga.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dwRecarga.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MaxMes, Me.ColumnaValor})
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dwRecarga.DefaultCellStyle = DataGridViewCellStyle2
    Me.dwRecarga.Name = "dwRecarga"
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.dwRecarga.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
    Me.dwRecarga.RowHeadersVisible = False
    Me.dwRecarga.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
    '
    'MaxMes
    '
    Me.MaxMes.DataPropertyName = "Mes"
    resources.ApplyResources(Me.MaxMes, "MaxMes")
    Me.MaxMes.Name = "MaxMes"
    Me.MaxMes.ReadOnly = True
    Me.MaxMes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'ColumnaValor
    '
    Me.ColumnaValor.DataPropertyName = "Valor"
    resources.ApplyResources(Me.ColumnaValor, "ColumnaValor")
    Me.ColumnaValor.Name = "ColumnaValor"
    Me.ColumnaValor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Label6
    '
    resources.ApplyResources(Me.Label6, "Label6")
    Me.Label6.Name = "Label6"
    '
    'lblpAlfa
    '
    resources.ApplyResources(Me.lblpAlfa, "lblpAlfa")
    Me.lblpAlfa.Name = "lblpAlfa"
    '
    'tdCalidad
    '
    Me.tdCalidad.AllowClose = False
    Me.tdCalidad.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
    Me.tdCalidad.Controls.Add(Me.tbContaminantes)
    Me.tdCalidad.FloatingSize = New System.Drawing.Size(550, 400)
    Me.tdCalidad.Guid = New System.Guid("e7f43ca6-fbf5-4a1b-b772-891bd3dc4824")
    resources.ApplyResources(Me.tdCalidad, "tdCalidad")
    Me.tdCalidad.Name = "tdCalidad"
    Me.tdCalidad.ShowOptions = False
    '
    'tbContaminantes
    '
    Me.tbContaminantes.Controls.Add(Me.tbContArbitrarios)
    Me.tbContaminantes.Controls.Add(Me.tbContToxicos)
    resources.ApplyResources(Me.tbContaminantes, "tbContaminantes")
    Me.tbContaminantes.Name = "tbContaminantes"
    Me.tbContaminantes.SelectedIndex = 0
    '
    'tbContArbitrarios
    '
    Me.tbContArbitrarios.Controls.Add(Me.Label3)
    Me.tbContArbitrarios.Controls.Add(Me.dwCondIniciales)
    resources.ApplyResources(Me.tbContArbitrarios, "tbContArbitrarios")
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
    Me.tbContToxicos.Controls.Add(Me.dwToxicos)
    resources.ApplyResources(Me.tbContToxicos, "tbContToxicos")
    Me.tbContToxicos.Name = "tbContToxicos"
    Me.tbContToxicos.UseVisualStyleBackColor = True
    '
    'dwToxicos
    '
    Me.dwToxicos.AllowUserToAddRows = False
    Me.dwToxicos.AllowUserToDeleteRows = False
    Me.dwToxicos.AutoGenerateColumns = False
    Me.dwToxicos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
    Me.dwToxicos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dwToxicos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NombreContaminante, Me.Valor})
    Me.dwToxicos.DataSource = Me.MCTXConcentracionesBindingSource
    resources.ApplyResources(Me.dwToxicos, "dwToxicos")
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
    Me.txtNombre.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesAcuifero4BindingSource, "Nombre", True))
    resources.ApplyResources(Me.txtNombre, "txtNombre")
    Me.txtNombre.Name = "txtNombre"
    '
    'Acuifero4
    '
    Me.AcceptButton = Me.btnAceptar
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.btnAceptar)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.txtNombre)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "Acuifero4"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    DocumentContainer1.ResumeLayout(False)
    Me.tdSimges.ResumeLayout(False)
    Me.tdSimges.PerformLayout()
    CType(Me.SimGesAcuifero4BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    CType(Me.dwRecarga, System.ComponentModel.ISupportInitialize).EndInit()
    Me.tdCalidad.ResumeLayout(False)
    Me.tbContaminantes.ResumeLayout(False)
    Me.tbContArbitrarios.ResumeLayout(False)
    CType(Me.dwCondIniciales, System.ComponentModel.ISupportInitialize).EndInit()
    Me.tbContToxicos.ResumeLayout(False)
    CType(Me.dwToxicos, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.MCTXConcentracionesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel1.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents btnAceptar As System.Windows.Forms.Button
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents txtNombre As System.Windows.Forms.TextBox
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents txtaVInicial As System.Windows.Forms.TextBox
  Friend WithEvents lblpAlfa As System.Windows.Forms.Label
  Friend WithEvents txtpAlfa As System.Windows.Forms.TextBox
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents txtgtValUmbPC As System.Windows.Forms.TextBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents cmbParamControl As System.Windows.Forms.ComboBox
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents dwCondIniciales As System.Windows.Forms.DataGridView
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents dwRecarga As System.Windows.Forms.DataGridView
  Friend WithEvents CodEscenario As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents codOrigen As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents TipoContam As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents carga1 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents cargaHipo As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents tdSimges As TD.SandDock.TabbedDocument
  Friend WithEvents tdCalidad As TD.SandDock.TabbedDocument
  Friend WithEvents SimGesAcuifero4BindingSource As System.Windows.Forms.BindingSource
  Friend WithEvents MaxMes As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents ColumnaValor As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents tbContaminantes As System.Windows.Forms.TabControl
  Friend WithEvents tbContArbitrarios As System.Windows.Forms.TabPage
  Friend WithEvents tbContToxicos As System.Windows.Forms.TabPage
  Friend WithEvents dwToxicos As System.Windows.Forms.DataGridView
  Friend WithEvents NombreContaminante As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Valor As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents MCTXConcentracionesBindingSource As System.Windows.Forms.BindingSource
  Private WithEvents SandDockManager1 As TD.SandDock.SandDockManager
End Class

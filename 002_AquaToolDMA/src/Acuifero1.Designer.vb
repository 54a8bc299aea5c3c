<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acuifero1
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acuifero1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.SimGesAcuifero1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbParamControl = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtgtValUmbPC = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtaVInicial = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtpAlfa = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dwCondIniciales = New System.Windows.Forms.DataGridView()
        Me.CodEscenario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codOrigen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoContam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.carga1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cargaHipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tabControl = New TD.SandDock.DocumentContainer()
        Me.tdSimges = New TD.SandDock.TabbedDocument()
        Me.tdCalidad = New TD.SandDock.TabbedDocument()
        Me.tbContaminantes = New System.Windows.Forms.TabControl()
        Me.tbContArbitrarios = New System.Windows.Forms.TabPage()
        Me.tbContToxicos = New System.Windows.Forms.TabPage()
        Me.dwToxicos = New System.Windows.Forms.DataGridView()
        Me.NombreContaminante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MCTXConcentracionesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SandDockManager1 = New TD.SandDock.SandDockManager()
        CType(Me.SimGesAcuifero1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dwCondIniciales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.tabControl.SuspendLayout()
        Me.tdSimges.SuspendLayout()
        Me.tdCalidad.SuspendLayout()
        Me.tbContaminantes.SuspendLayout()
        Me.tbContArbitrarios.SuspendLayout()
        Me.tbContToxicos.SuspendLayout()
        CType(Me.dwToxicos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCTXConcentracionesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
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
        Me.txtNombre.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesAcuifero1BindingSource, "Nombre", True))
        resources.ApplyResources(Me.txtNombre, "txtNombre")
        Me.txtNombre.Name = "txtNombre"
        '
        'SimGesAcuifero1BindingSource
        '
        Me.SimGesAcuifero1BindingSource.DataSource = GetType(Global.AquaTool.Elementos.Acuifero1.SimGesAcuifero1)
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.cmbParamControl)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtgtValUmbPC)
        Me.GroupBox1.Controls.Add(Me.Label4)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cmbParamControl
        '
        Me.cmbParamControl.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.SimGesAcuifero1BindingSource, "gtContBombeos", True))
        Me.cmbParamControl.DisplayMember = "Nombre"
        Me.cmbParamControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParamControl.FormattingEnabled = True
        resources.ApplyResources(Me.cmbParamControl, "cmbParamControl")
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
        Me.txtgtValUmbPC.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesAcuifero1BindingSource, "gtValUmbPC", True))
        resources.ApplyResources(Me.txtgtValUmbPC, "txtgtValUmbPC")
        Me.txtgtValUmbPC.Name = "txtgtValUmbPC"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Name = "Label6"
        '
        'txtaVInicial
        '
        Me.txtaVInicial.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesAcuifero1BindingSource, "aVInicial", True))
        resources.ApplyResources(Me.txtaVInicial, "txtaVInicial")
        Me.txtaVInicial.Name = "txtaVInicial"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Name = "Label5"
        '
        'txtpAlfa
        '
        Me.txtpAlfa.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesAcuifero1BindingSource, "pAlfa", True))
        resources.ApplyResources(Me.txtpAlfa, "txtpAlfa")
        Me.txtpAlfa.Name = "txtpAlfa"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label3, "Label3")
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "G5"
        Me.carga1.DefaultCellStyle = DataGridViewCellStyle1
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tabControl)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'tabControl
        '
        Me.tabControl.Controls.Add(Me.tdSimges)
        Me.tabControl.Controls.Add(Me.tdCalidad)
        Me.tabControl.LayoutSystem = New TD.SandDock.SplitLayoutSystem(CType(473, Long), CType(210, Long), System.Windows.Forms.Orientation.Horizontal, New TD.SandDock.LayoutSystemBase() {New TD.SandDock.DocumentLayoutSystem(CType(473, Long), CType(210, Long), New TD.SandDock.DockControl() {Me.tdSimges, Me.tdCalidad}, Me.tdSimges)})
        resources.ApplyResources(Me.tabControl, "tabControl")
        Me.tabControl.Manager = Me.SandDockManager1
        Me.tabControl.Name = "tabControl"
        '
        'tdSimges
        '
        Me.tdSimges.AllowClose = False
        Me.tdSimges.CloseAction = TD.SandDock.DockControlCloseAction.Hide
        Me.tdSimges.Controls.Add(Me.Label6)
        Me.tdSimges.Controls.Add(Me.txtaVInicial)
        Me.tdSimges.Controls.Add(Me.Label5)
        Me.tdSimges.Controls.Add(Me.txtpAlfa)
        Me.tdSimges.Controls.Add(Me.GroupBox1)
        Me.tdSimges.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdSimges.Guid = New System.Guid("f12a6e7b-0f75-4eda-81fa-57c6d738b3f1")
        resources.ApplyResources(Me.tdSimges, "tdSimges")
        Me.tdSimges.Name = "tdSimges"
        Me.tdSimges.ShowOptions = False
        '
        'tdCalidad
        '
        Me.tdCalidad.AllowClose = False
        Me.tdCalidad.CloseAction = TD.SandDock.DockControlCloseAction.Hide
        Me.tdCalidad.Controls.Add(Me.tbContaminantes)
        Me.tdCalidad.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdCalidad.Guid = New System.Guid("79c77239-aeee-479b-adc6-c12dd8e821a5")
        resources.ApplyResources(Me.tdCalidad, "tdCalidad")
        Me.tdCalidad.Name = "tdCalidad"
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
        'Acuifero1
        '
        Me.AcceptButton = Me.btnAceptar
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNombre)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Acuifero1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.SimGesAcuifero1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dwCondIniciales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.tabControl.ResumeLayout(False)
        Me.tdSimges.ResumeLayout(False)
        Me.tdSimges.PerformLayout()
        Me.tdCalidad.ResumeLayout(False)
        Me.tbContaminantes.ResumeLayout(False)
        Me.tbContArbitrarios.ResumeLayout(False)
        Me.tbContToxicos.ResumeLayout(False)
        CType(Me.dwToxicos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCTXConcentracionesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtaVInicial As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtpAlfa As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtgtValUmbPC As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbParamControl As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dwCondIniciales As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CodEscenario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codOrigen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoContam As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents carga1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cargaHipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tdSimges As TD.SandDock.TabbedDocument
    Friend WithEvents tdCalidad As TD.SandDock.TabbedDocument
    Friend WithEvents tabControl As TD.SandDock.DocumentContainer
    Friend WithEvents SimGesAcuifero1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tbContaminantes As System.Windows.Forms.TabControl
    Friend WithEvents tbContArbitrarios As System.Windows.Forms.TabPage
    Friend WithEvents tbContToxicos As System.Windows.Forms.TabPage
    Friend WithEvents dwToxicos As System.Windows.Forms.DataGridView
    Friend WithEvents MCTXConcentracionesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NombreContaminante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Valor As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents SandDockManager1 As TD.SandDock.SandDockManager
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Retorno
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Retorno))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tdCalidad = New TD.SandDock.TabbedDocument()
        Me.dwMCDepuracion = New System.Windows.Forms.DataGridView()
        Me.Contaminante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConcSalidaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MCDepuracionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.lblCalidad = New System.Windows.Forms.Label()
        Me.SandDockManager1 = New TD.SandDock.SandDockManager()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.tabContaminantes = New System.Windows.Forms.TabControl()
        Me.tbContArbitrarios = New System.Windows.Forms.TabPage()
        Me.tbContToxicos = New System.Windows.Forms.TabPage()
        Me.dwToxicos = New System.Windows.Forms.DataGridView()
        Me.MCTXConcentracionesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToxicosNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorToxico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DocumentContainer1 = New TD.SandDock.DocumentContainer()
        CType(DocumentContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        DocumentContainer1.SuspendLayout()
        CType(Me.tdCalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tdCalidad.SuspendLayout()
        CType(Me.dwMCDepuracion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCDepuracionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.tabContaminantes.SuspendLayout()
        Me.tbContArbitrarios.SuspendLayout()
        Me.tbContToxicos.SuspendLayout()
        CType(Me.dwToxicos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCTXConcentracionesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DocumentContainer1
        '
        DocumentContainer1.Controls.Add(Me.tdCalidad)
        DocumentContainer1.LayoutSystem = New TD.SandDock.SplitLayoutSystem(507, 258, System.Windows.Forms.Orientation.Horizontal, New TD.SandDock.LayoutSystemBase() {New TD.SandDock.DocumentLayoutSystem(507, 258, New TD.SandDock.DockControl() {Me.tdCalidad}, Me.tdCalidad)})
        resources.ApplyResources(DocumentContainer1, "DocumentContainer1")
        DocumentContainer1.Manager = Me.SandDockManager1
        DocumentContainer1.Name = "DocumentContainer1"
        '
        'tdCalidad
        '
        Me.tdCalidad.AllowClose = False
        Me.tdCalidad.CloseAction = TD.SandDock.DockControlCloseAction.HideContent
        Me.tdCalidad.Controls.Add(Me.tabContaminantes)
        Me.tdCalidad.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdCalidad.Guid = New System.Guid("09908153-3b00-4418-b695-64e7e158858c")
        resources.ApplyResources(Me.tdCalidad, "tdCalidad")
        Me.tdCalidad.Name = "tdCalidad"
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
        Me.Contaminante.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ConcSalidaDataGridViewTextBoxColumn
        '
        Me.ConcSalidaDataGridViewTextBoxColumn.DataPropertyName = "concSalida"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "G5"
        Me.ConcSalidaDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.ConcSalidaDataGridViewTextBoxColumn, "ConcSalidaDataGridViewTextBoxColumn")
        Me.ConcSalidaDataGridViewTextBoxColumn.Name = "ConcSalidaDataGridViewTextBoxColumn"
        Me.ConcSalidaDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ConcSalidaDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MCDepuracionBindingSource
        '
        Me.MCDepuracionBindingSource.DataMember = "MC_Depuracion"
        Me.MCDepuracionBindingSource.DataSource = Me.AQTDataSet
        '
        'AQTDataSet
        '
        Me.AQTDataSet.DataSetName = "AQTDataSet"
        Me.AQTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblCalidad
        '
        resources.ApplyResources(Me.lblCalidad, "lblCalidad")
        Me.lblCalidad.Name = "lblCalidad"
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
        'tabContaminantes
        '
        Me.tabContaminantes.Controls.Add(Me.tbContArbitrarios)
        Me.tabContaminantes.Controls.Add(Me.tbContToxicos)
        resources.ApplyResources(Me.tabContaminantes, "tabContaminantes")
        Me.tabContaminantes.Name = "tabContaminantes"
        Me.tabContaminantes.SelectedIndex = 0
        '
        'tbContArbitrarios
        '
        Me.tbContArbitrarios.Controls.Add(Me.dwMCDepuracion)
        Me.tbContArbitrarios.Controls.Add(Me.lblCalidad)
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
        Me.dwToxicos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ToxicosNombre, Me.ValorToxico})
        Me.dwToxicos.DataSource = Me.MCTXConcentracionesBindingSource
        resources.ApplyResources(Me.dwToxicos, "dwToxicos")
        Me.dwToxicos.MultiSelect = False
        Me.dwToxicos.Name = "dwToxicos"
        Me.dwToxicos.RowHeadersVisible = False
        Me.dwToxicos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'MCTXConcentracionesBindingSource
        '
        Me.MCTXConcentracionesBindingSource.DataMember = "MCTX_Concentraciones"
        Me.MCTXConcentracionesBindingSource.DataSource = Me.AQTDataSet
        '
        'ToxicosNombre
        '
        Me.ToxicosNombre.DataPropertyName = "NombreContaminante"
        resources.ApplyResources(Me.ToxicosNombre, "ToxicosNombre")
        Me.ToxicosNombre.Name = "ToxicosNombre"
        Me.ToxicosNombre.ReadOnly = True
        Me.ToxicosNombre.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ValorToxico
        '
        Me.ValorToxico.DataPropertyName = "Valor"
        resources.ApplyResources(Me.ValorToxico, "ValorToxico")
        Me.ValorToxico.Name = "ValorToxico"
        '
        'Retorno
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
        Me.Name = "Retorno"
        Me.ShowInTaskbar = False
        DocumentContainer1.ResumeLayout(False)
        CType(DocumentContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tdCalidad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tdCalidad.ResumeLayout(False)
        CType(Me.dwMCDepuracion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCDepuracionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.tabContaminantes.ResumeLayout(False)
        Me.tbContArbitrarios.ResumeLayout(False)
        Me.tbContArbitrarios.PerformLayout()
        Me.tbContToxicos.ResumeLayout(False)
        CType(Me.dwToxicos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCTXConcentracionesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents dwMCDepuracion As System.Windows.Forms.DataGridView
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents MCDepuracionBindingSource As BindingSource
    Friend WithEvents lblCalidad As System.Windows.Forms.Label
    Friend WithEvents TipoContam As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Contaminante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConcSalidaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents SandDockManager1 As TD.SandDock.SandDockManager
    Friend WithEvents Panel1 As Panel
    Friend WithEvents tdCalidad As TD.SandDock.TabbedDocument
    Friend WithEvents tabContaminantes As TabControl
    Friend WithEvents tbContArbitrarios As TabPage
    Friend WithEvents tbContToxicos As TabPage
    Private WithEvents dwToxicos As DataGridView
    Friend WithEvents ToxicosNombre As DataGridViewTextBoxColumn
    Friend WithEvents ValorToxico As DataGridViewTextBoxColumn
    Friend WithEvents MCTXConcentracionesBindingSource As BindingSource
End Class

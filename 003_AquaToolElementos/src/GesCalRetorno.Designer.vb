<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GesCalRetorno
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GesCalRetorno))
        Dim ConcSalidaDataGridViewTextBoxColumn_DefaultCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.MCDepuracionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AQTDataSet = New AQTData.AQTDataSet
        Me.MCTXConcentracionesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tabContaminantes = New System.Windows.Forms.TabControl
        Me.tbContArbitrarios = New System.Windows.Forms.TabPage
        Me.dwMCDepuracion = New System.Windows.Forms.DataGridView
        Me.Contaminante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ConcSalidaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblCalidad = New System.Windows.Forms.Label
        Me.tbContToxicos = New System.Windows.Forms.TabPage
        Me.dwToxicos = New System.Windows.Forms.DataGridView
        Me.ToxicosNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ValorToxico = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.MCDepuracionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCTXConcentracionesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabContaminantes.SuspendLayout()
        Me.tbContArbitrarios.SuspendLayout()
        CType(Me.dwMCDepuracion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbContToxicos.SuspendLayout()
        CType(Me.dwToxicos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'MCTXConcentracionesBindingSource
        '
        Me.MCTXConcentracionesBindingSource.DataMember = "MCTX_Concentraciones"
        Me.MCTXConcentracionesBindingSource.DataSource = Me.AQTDataSet
        '
        'tabContaminantes
        '
        resources.ApplyResources(Me.tabContaminantes, "tabContaminantes")
        Me.tabContaminantes.Controls.Add(Me.tbContArbitrarios)
        Me.tabContaminantes.Controls.Add(Me.tbContToxicos)
        Me.tabContaminantes.Name = "tabContaminantes"
        Me.tabContaminantes.SelectedIndex = 0
        '
        'tbContArbitrarios
        '
        resources.ApplyResources(Me.tbContArbitrarios, "tbContArbitrarios")
        Me.tbContArbitrarios.Controls.Add(Me.dwMCDepuracion)
        Me.tbContArbitrarios.Controls.Add(Me.lblCalidad)
        Me.tbContArbitrarios.Name = "tbContArbitrarios"
        Me.tbContArbitrarios.UseVisualStyleBackColor = True
        '
        'dwMCDepuracion
        '
        resources.ApplyResources(Me.dwMCDepuracion, "dwMCDepuracion")
        Me.dwMCDepuracion.AllowUserToAddRows = False
        Me.dwMCDepuracion.AllowUserToDeleteRows = False
        Me.dwMCDepuracion.AutoGenerateColumns = False
        Me.dwMCDepuracion.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dwMCDepuracion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwMCDepuracion.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Contaminante, Me.ConcSalidaDataGridViewTextBoxColumn})
        Me.dwMCDepuracion.DataSource = Me.MCDepuracionBindingSource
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
        Me.ConcSalidaDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.ConcSalidaDataGridViewTextBoxColumn.DataPropertyName = "concSalida"
        ConcSalidaDataGridViewTextBoxColumn_DefaultCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        ConcSalidaDataGridViewTextBoxColumn_DefaultCellStyle1.Format = "G5"
        Me.ConcSalidaDataGridViewTextBoxColumn.DefaultCellStyle = ConcSalidaDataGridViewTextBoxColumn_DefaultCellStyle1
        resources.ApplyResources(Me.ConcSalidaDataGridViewTextBoxColumn, "ConcSalidaDataGridViewTextBoxColumn")
        Me.ConcSalidaDataGridViewTextBoxColumn.Name = "ConcSalidaDataGridViewTextBoxColumn"
        Me.ConcSalidaDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ConcSalidaDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'lblCalidad
        '
        resources.ApplyResources(Me.lblCalidad, "lblCalidad")
        Me.lblCalidad.Name = "lblCalidad"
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
        Me.dwToxicos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ToxicosNombre, Me.ValorToxico})
        Me.dwToxicos.DataSource = Me.MCTXConcentracionesBindingSource
        Me.dwToxicos.MultiSelect = False
        Me.dwToxicos.Name = "dwToxicos"
        Me.dwToxicos.RowHeadersVisible = False
        Me.dwToxicos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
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
        'GesCalRetorno
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabContaminantes)
        Me.Name = "GesCalRetorno"
        CType(Me.MCDepuracionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCTXConcentracionesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabContaminantes.ResumeLayout(False)
        Me.tbContArbitrarios.ResumeLayout(False)
        Me.tbContArbitrarios.PerformLayout()
        CType(Me.dwMCDepuracion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbContToxicos.ResumeLayout(False)
        CType(Me.dwToxicos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MCDepuracionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents MCTXConcentracionesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tabContaminantes As System.Windows.Forms.TabControl
    Friend WithEvents tbContArbitrarios As System.Windows.Forms.TabPage
    Friend WithEvents dwMCDepuracion As System.Windows.Forms.DataGridView
    Friend WithEvents lblCalidad As System.Windows.Forms.Label
    Friend WithEvents tbContToxicos As System.Windows.Forms.TabPage
    Private WithEvents dwToxicos As System.Windows.Forms.DataGridView
    Friend WithEvents ToxicosNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValorToxico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Contaminante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConcSalidaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class

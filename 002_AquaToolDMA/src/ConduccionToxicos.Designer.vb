<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConduccionToxicos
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
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NombreContaminanteLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConduccionToxicos))
        Me.cmbContaminantesToxicos = New System.Windows.Forms.ComboBox()
        Me.MCTX_DatosGeneralesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ConduccionToxicosSedimentos1 = New AquaToolDMA.ConduccionToxicosSedimentos()
        Me.ConduccionToxicosResto1 = New AquaToolDMA.ConduccionToxicosResto()
        Me.tbToxicos = New System.Windows.Forms.TabControl()
        Me.tbCaracteristicas = New System.Windows.Forms.TabPage()
        Me.tbConcentracionInicial = New System.Windows.Forms.TabPage()
        Me.dwToxicos = New System.Windows.Forms.DataGridView()
        Me.NombreContaminante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodEscenarioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodElementoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdContDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MCTXConcentracionesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.MCTX_ConcentracionesTableAdapter = New AQTData.AQTDataSetTableAdapters.MCTX_ConcentracionesTableAdapter()
        NombreContaminanteLabel = New System.Windows.Forms.Label()
        CType(Me.MCTX_DatosGeneralesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbToxicos.SuspendLayout()
        Me.tbCaracteristicas.SuspendLayout()
        Me.tbConcentracionInicial.SuspendLayout()
        CType(Me.dwToxicos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCTXConcentracionesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NombreContaminanteLabel
        '
        resources.ApplyResources(NombreContaminanteLabel, "NombreContaminanteLabel")
        NombreContaminanteLabel.Name = "NombreContaminanteLabel"
        '
        'cmbContaminantesToxicos
        '
        Me.cmbContaminantesToxicos.DataSource = Me.MCTX_DatosGeneralesBindingSource
        Me.cmbContaminantesToxicos.DisplayMember = "NombreContaminante"
        Me.cmbContaminantesToxicos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbContaminantesToxicos.FormattingEnabled = True
        resources.ApplyResources(Me.cmbContaminantesToxicos, "cmbContaminantesToxicos")
        Me.cmbContaminantesToxicos.Name = "cmbContaminantesToxicos"
        Me.cmbContaminantesToxicos.ValueMember = "idCont"
        '
        'MCTX_DatosGeneralesBindingSource
        '
        Me.MCTX_DatosGeneralesBindingSource.DataMember = "MCTX_DatosGenerales"
        '
        'ConduccionToxicosSedimentos1
        '
        resources.ApplyResources(Me.ConduccionToxicosSedimentos1, "ConduccionToxicosSedimentos1")
        Me.ConduccionToxicosSedimentos1.Name = "ConduccionToxicosSedimentos1"
        Me.ConduccionToxicosSedimentos1.SolidosSuspendidos = Nothing
        '
        'ConduccionToxicosResto1
        '
        resources.ApplyResources(Me.ConduccionToxicosResto1, "ConduccionToxicosResto1")
        Me.ConduccionToxicosResto1.Name = "ConduccionToxicosResto1"
        '
        'tbToxicos
        '
        Me.tbToxicos.Controls.Add(Me.tbCaracteristicas)
        Me.tbToxicos.Controls.Add(Me.tbConcentracionInicial)
        resources.ApplyResources(Me.tbToxicos, "tbToxicos")
        Me.tbToxicos.Name = "tbToxicos"
        Me.tbToxicos.SelectedIndex = 0
        '
        'tbCaracteristicas
        '
        Me.tbCaracteristicas.Controls.Add(Me.ConduccionToxicosResto1)
        Me.tbCaracteristicas.Controls.Add(Me.cmbContaminantesToxicos)
        Me.tbCaracteristicas.Controls.Add(NombreContaminanteLabel)
        Me.tbCaracteristicas.Controls.Add(Me.ConduccionToxicosSedimentos1)
        resources.ApplyResources(Me.tbCaracteristicas, "tbCaracteristicas")
        Me.tbCaracteristicas.Name = "tbCaracteristicas"
        Me.tbCaracteristicas.UseVisualStyleBackColor = True
        '
        'tbConcentracionInicial
        '
        Me.tbConcentracionInicial.Controls.Add(Me.dwToxicos)
        resources.ApplyResources(Me.tbConcentracionInicial, "tbConcentracionInicial")
        Me.tbConcentracionInicial.Name = "tbConcentracionInicial"
        Me.tbConcentracionInicial.UseVisualStyleBackColor = True
        '
        'dwToxicos
        '
        Me.dwToxicos.AllowUserToAddRows = False
        Me.dwToxicos.AllowUserToDeleteRows = False
        Me.dwToxicos.AutoGenerateColumns = False
        Me.dwToxicos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dwToxicos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwToxicos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NombreContaminante, Me.ValorDataGridViewTextBoxColumn, Me.CodEscenarioDataGridViewTextBoxColumn, Me.CodElementoDataGridViewTextBoxColumn, Me.IdContDataGridViewTextBoxColumn})
        Me.dwToxicos.DataSource = Me.MCTXConcentracionesBindingSource
        resources.ApplyResources(Me.dwToxicos, "dwToxicos")
        Me.dwToxicos.Name = "dwToxicos"
        '
        'NombreContaminante
        '
        Me.NombreContaminante.DataPropertyName = "NombreContaminante"
        resources.ApplyResources(Me.NombreContaminante, "NombreContaminante")
        Me.NombreContaminante.Name = "NombreContaminante"
        Me.NombreContaminante.ReadOnly = True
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
        'MCTX_ConcentracionesTableAdapter
        '
        Me.MCTX_ConcentracionesTableAdapter.ClearBeforeFill = True
        '
        'ConduccionToxicos
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tbToxicos)
        Me.Name = "ConduccionToxicos"
        CType(Me.MCTX_DatosGeneralesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbToxicos.ResumeLayout(False)
        Me.tbCaracteristicas.ResumeLayout(False)
        Me.tbCaracteristicas.PerformLayout()
        Me.tbConcentracionInicial.ResumeLayout(False)
        CType(Me.dwToxicos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCTXConcentracionesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbContaminantesToxicos As System.Windows.Forms.ComboBox
    Friend WithEvents MCTX_DatosGeneralesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ConduccionToxicosSedimentos1 As AquaToolDMA.ConduccionToxicosSedimentos
    Friend WithEvents ConduccionToxicosResto1 As AquaToolDMA.ConduccionToxicosResto
    Friend WithEvents tbToxicos As System.Windows.Forms.TabControl
    Friend WithEvents tbCaracteristicas As System.Windows.Forms.TabPage
    Friend WithEvents tbConcentracionInicial As System.Windows.Forms.TabPage
    Friend WithEvents dwToxicos As System.Windows.Forms.DataGridView
    Friend WithEvents MCTXConcentracionesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents MCTX_ConcentracionesTableAdapter As AQTData.AQTDataSetTableAdapters.MCTX_ConcentracionesTableAdapter
    Friend WithEvents NombreContaminante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodEscenarioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodElementoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdContDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class

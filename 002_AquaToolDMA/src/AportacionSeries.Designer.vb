<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AportacionSeries
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AportacionSeries))
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.TAuxMensualHistorBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TAuxMensualHistorTableAdapter = New AQTData.AQTDataSetTableAdapters.TAuxMensualHistorTableAdapter()
        Me.SeriesGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDatoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodElementoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodEscenarioColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnPegarDatos = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TAuxMensualHistorBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeriesGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AQTDataSet
        '
        Me.AQTDataSet.DataSetName = "AQTDataSet"
        Me.AQTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TAuxMensualHistorBindingSource
        '
        Me.TAuxMensualHistorBindingSource.DataMember = "TAuxMensualHistor"
        Me.TAuxMensualHistorBindingSource.DataSource = Me.AQTDataSet
        '
        'TAuxMensualHistorTableAdapter
        '
        Me.TAuxMensualHistorTableAdapter.ClearBeforeFill = True
        '
        'SeriesGridView
        '
        resources.ApplyResources(Me.SeriesGridView, "SeriesGridView")
        Me.SeriesGridView.AutoGenerateColumns = False
        Me.SeriesGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.TipoDatoColumn, Me.CodElementoColumn, Me.CodEscenarioColumn})
        Me.SeriesGridView.DataSource = Me.TAuxMensualHistorBindingSource
        Me.SeriesGridView.Name = "SeriesGridView"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Annio"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Mes"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Valor"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'TipoDatoColumn
        '
        Me.TipoDatoColumn.DataPropertyName = "TipoDato"
        resources.ApplyResources(Me.TipoDatoColumn, "TipoDatoColumn")
        Me.TipoDatoColumn.Name = "TipoDatoColumn"
        '
        'CodElementoColumn
        '
        Me.CodElementoColumn.DataPropertyName = "CodElemento"
        resources.ApplyResources(Me.CodElementoColumn, "CodElementoColumn")
        Me.CodElementoColumn.Name = "CodElementoColumn"
        '
        'CodEscenarioColumn
        '
        Me.CodEscenarioColumn.DataPropertyName = "CodEscenario"
        resources.ApplyResources(Me.CodEscenarioColumn, "CodEscenarioColumn")
        Me.CodEscenarioColumn.Name = "CodEscenarioColumn"
        '
        'btnCancelar
        '
        resources.ApplyResources(Me.btnCancelar, "btnCancelar")
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'btnAceptar
        '
        resources.ApplyResources(Me.btnAceptar, "btnAceptar")
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnPegarDatos
        '
        resources.ApplyResources(Me.btnPegarDatos, "btnPegarDatos")
        Me.btnPegarDatos.Name = "btnPegarDatos"
        Me.btnPegarDatos.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'AportacionSeries
        '
        Me.AcceptButton = Me.btnAceptar
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelar
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPegarDatos)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.SeriesGridView)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "AportacionSeries"
        Me.ShowInTaskbar = False
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TAuxMensualHistorBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeriesGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents TAuxMensualHistorBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TAuxMensualHistorTableAdapter As AQTData.AQTDataSetTableAdapters.TAuxMensualHistorTableAdapter
    Friend WithEvents SeriesGridView As System.Windows.Forms.DataGridView
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnPegarDatos As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoDatoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodElementoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodEscenarioColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

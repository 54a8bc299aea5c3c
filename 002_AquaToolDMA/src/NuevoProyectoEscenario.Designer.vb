<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NuevoProyectoEscenario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NuevoProyectoEscenario))
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.grEscenarios = New System.Windows.Forms.GroupBox()
        Me.dwEscenarios = New System.Windows.Forms.DataGridView()
        Me.NomModeloDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomEscenarioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoModeloDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodEscenarioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodNudoFinalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ArchTopoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PathEscenarioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ArchAportDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ArchResulDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Agnio1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumAgniosDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SimulaGescalDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.EscenarioBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.rbEscenario = New System.Windows.Forms.RadioButton()
        Me.rbProyecto = New System.Windows.Forms.RadioButton()
        Me.EscenarioTableAdapter = New AQTData.AQTDataSetTableAdapters.EscenarioTableAdapter()
        Me.GroupBox1.SuspendLayout()
        Me.grEscenarios.SuspendLayout()
        CType(Me.dwEscenarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EscenarioBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        resources.ApplyResources(Me.btnAceptar, "btnAceptar")
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        resources.ApplyResources(Me.btnCancelar, "btnCancelar")
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.grEscenarios)
        Me.GroupBox1.Controls.Add(Me.rbEscenario)
        Me.GroupBox1.Controls.Add(Me.rbProyecto)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'grEscenarios
        '
        Me.grEscenarios.Controls.Add(Me.dwEscenarios)
        resources.ApplyResources(Me.grEscenarios, "grEscenarios")
        Me.grEscenarios.Name = "grEscenarios"
        Me.grEscenarios.TabStop = False
        '
        'dwEscenarios
        '
        Me.dwEscenarios.AllowUserToAddRows = False
        Me.dwEscenarios.AllowUserToDeleteRows = False
        Me.dwEscenarios.AutoGenerateColumns = False
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dwEscenarios.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dwEscenarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwEscenarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NomModeloDataGridViewTextBoxColumn, Me.NomEscenarioDataGridViewTextBoxColumn, Me.TipoModeloDataGridViewTextBoxColumn, Me.CodEscenarioDataGridViewTextBoxColumn, Me.CodNudoFinalDataGridViewTextBoxColumn, Me.ArchTopoDataGridViewTextBoxColumn, Me.PathEscenarioDataGridViewTextBoxColumn, Me.ArchAportDataGridViewTextBoxColumn, Me.ArchResulDataGridViewTextBoxColumn, Me.Agnio1DataGridViewTextBoxColumn, Me.NumAgniosDataGridViewTextBoxColumn, Me.SimulaGescalDataGridViewCheckBoxColumn})
        Me.dwEscenarios.DataSource = Me.EscenarioBindingSource
        resources.ApplyResources(Me.dwEscenarios, "dwEscenarios")
        Me.dwEscenarios.MultiSelect = False
        Me.dwEscenarios.Name = "dwEscenarios"
        Me.dwEscenarios.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dwEscenarios.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dwEscenarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dwEscenarios.StandardTab = True
        '
        'NomModeloDataGridViewTextBoxColumn
        '
        Me.NomModeloDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.NomModeloDataGridViewTextBoxColumn.DataPropertyName = "NomModelo"
        resources.ApplyResources(Me.NomModeloDataGridViewTextBoxColumn, "NomModeloDataGridViewTextBoxColumn")
        Me.NomModeloDataGridViewTextBoxColumn.Name = "NomModeloDataGridViewTextBoxColumn"
        Me.NomModeloDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NomEscenarioDataGridViewTextBoxColumn
        '
        Me.NomEscenarioDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.NomEscenarioDataGridViewTextBoxColumn.DataPropertyName = "NomEscenario"
        resources.ApplyResources(Me.NomEscenarioDataGridViewTextBoxColumn, "NomEscenarioDataGridViewTextBoxColumn")
        Me.NomEscenarioDataGridViewTextBoxColumn.Name = "NomEscenarioDataGridViewTextBoxColumn"
        Me.NomEscenarioDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TipoModeloDataGridViewTextBoxColumn
        '
        Me.TipoModeloDataGridViewTextBoxColumn.DataPropertyName = "TipoModelo"
        resources.ApplyResources(Me.TipoModeloDataGridViewTextBoxColumn, "TipoModeloDataGridViewTextBoxColumn")
        Me.TipoModeloDataGridViewTextBoxColumn.Name = "TipoModeloDataGridViewTextBoxColumn"
        Me.TipoModeloDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CodEscenarioDataGridViewTextBoxColumn
        '
        Me.CodEscenarioDataGridViewTextBoxColumn.DataPropertyName = "CodEscenario"
        resources.ApplyResources(Me.CodEscenarioDataGridViewTextBoxColumn, "CodEscenarioDataGridViewTextBoxColumn")
        Me.CodEscenarioDataGridViewTextBoxColumn.Name = "CodEscenarioDataGridViewTextBoxColumn"
        Me.CodEscenarioDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CodNudoFinalDataGridViewTextBoxColumn
        '
        Me.CodNudoFinalDataGridViewTextBoxColumn.DataPropertyName = "CodNudoFinal"
        resources.ApplyResources(Me.CodNudoFinalDataGridViewTextBoxColumn, "CodNudoFinalDataGridViewTextBoxColumn")
        Me.CodNudoFinalDataGridViewTextBoxColumn.Name = "CodNudoFinalDataGridViewTextBoxColumn"
        Me.CodNudoFinalDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ArchTopoDataGridViewTextBoxColumn
        '
        Me.ArchTopoDataGridViewTextBoxColumn.DataPropertyName = "ArchTopo"
        resources.ApplyResources(Me.ArchTopoDataGridViewTextBoxColumn, "ArchTopoDataGridViewTextBoxColumn")
        Me.ArchTopoDataGridViewTextBoxColumn.Name = "ArchTopoDataGridViewTextBoxColumn"
        Me.ArchTopoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PathEscenarioDataGridViewTextBoxColumn
        '
        Me.PathEscenarioDataGridViewTextBoxColumn.DataPropertyName = "PathEscenario"
        resources.ApplyResources(Me.PathEscenarioDataGridViewTextBoxColumn, "PathEscenarioDataGridViewTextBoxColumn")
        Me.PathEscenarioDataGridViewTextBoxColumn.Name = "PathEscenarioDataGridViewTextBoxColumn"
        Me.PathEscenarioDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ArchAportDataGridViewTextBoxColumn
        '
        Me.ArchAportDataGridViewTextBoxColumn.DataPropertyName = "ArchAport"
        resources.ApplyResources(Me.ArchAportDataGridViewTextBoxColumn, "ArchAportDataGridViewTextBoxColumn")
        Me.ArchAportDataGridViewTextBoxColumn.Name = "ArchAportDataGridViewTextBoxColumn"
        Me.ArchAportDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ArchResulDataGridViewTextBoxColumn
        '
        Me.ArchResulDataGridViewTextBoxColumn.DataPropertyName = "ArchResul"
        resources.ApplyResources(Me.ArchResulDataGridViewTextBoxColumn, "ArchResulDataGridViewTextBoxColumn")
        Me.ArchResulDataGridViewTextBoxColumn.Name = "ArchResulDataGridViewTextBoxColumn"
        Me.ArchResulDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Agnio1DataGridViewTextBoxColumn
        '
        Me.Agnio1DataGridViewTextBoxColumn.DataPropertyName = "Agnio1"
        resources.ApplyResources(Me.Agnio1DataGridViewTextBoxColumn, "Agnio1DataGridViewTextBoxColumn")
        Me.Agnio1DataGridViewTextBoxColumn.Name = "Agnio1DataGridViewTextBoxColumn"
        Me.Agnio1DataGridViewTextBoxColumn.ReadOnly = True
        '
        'NumAgniosDataGridViewTextBoxColumn
        '
        Me.NumAgniosDataGridViewTextBoxColumn.DataPropertyName = "NumAgnios"
        resources.ApplyResources(Me.NumAgniosDataGridViewTextBoxColumn, "NumAgniosDataGridViewTextBoxColumn")
        Me.NumAgniosDataGridViewTextBoxColumn.Name = "NumAgniosDataGridViewTextBoxColumn"
        Me.NumAgniosDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SimulaGescalDataGridViewCheckBoxColumn
        '
        Me.SimulaGescalDataGridViewCheckBoxColumn.DataPropertyName = "SimulaGescal"
        resources.ApplyResources(Me.SimulaGescalDataGridViewCheckBoxColumn, "SimulaGescalDataGridViewCheckBoxColumn")
        Me.SimulaGescalDataGridViewCheckBoxColumn.Name = "SimulaGescalDataGridViewCheckBoxColumn"
        Me.SimulaGescalDataGridViewCheckBoxColumn.ReadOnly = True
        '
        'EscenarioBindingSource
        '
        Me.EscenarioBindingSource.DataMember = "Escenario"
        Me.EscenarioBindingSource.DataSource = Me.AQTDataSet
        '
        'AQTDataSet
        '
        Me.AQTDataSet.DataSetName = "AQTDataSet"
        Me.AQTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'rbEscenario
        '
        resources.ApplyResources(Me.rbEscenario, "rbEscenario")
        Me.rbEscenario.Name = "rbEscenario"
        Me.rbEscenario.TabStop = True
        Me.rbEscenario.UseVisualStyleBackColor = True
        '
        'rbProyecto
        '
        resources.ApplyResources(Me.rbProyecto, "rbProyecto")
        Me.rbProyecto.Checked = True
        Me.rbProyecto.Name = "rbProyecto"
        Me.rbProyecto.TabStop = True
        Me.rbProyecto.UseVisualStyleBackColor = True
        '
        'EscenarioTableAdapter
        '
        Me.EscenarioTableAdapter.ClearBeforeFill = True
        '
        'NuevoProyectoEscenario
        '
        Me.AcceptButton = Me.btnAceptar
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelar
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NuevoProyectoEscenario"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grEscenarios.ResumeLayout(False)
        CType(Me.dwEscenarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EscenarioBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbEscenario As System.Windows.Forms.RadioButton
    Friend WithEvents rbProyecto As System.Windows.Forms.RadioButton
    Friend WithEvents grEscenarios As System.Windows.Forms.GroupBox
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents EscenarioBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EscenarioTableAdapter As AQTData.AQTDataSetTableAdapters.EscenarioTableAdapter
    Friend WithEvents dwEscenarios As System.Windows.Forms.DataGridView
    Friend WithEvents NomModeloDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomEscenarioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoModeloDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodEscenarioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodNudoFinalDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ArchTopoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PathEscenarioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ArchAportDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ArchResulDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Agnio1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumAgniosDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SimulaGescalDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class

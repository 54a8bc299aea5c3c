<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HerramientasExternas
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
        Me.HerramientasDataSet1 = New AquaToolDMA.HerramientasDataSet()
        Me.HerramientasBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dgvHerramientas = New System.Windows.Forms.DataGridView()
        Me.colTitulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colComando = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colProyecto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colEscenario = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colTipoModelo = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colNumeroElemento = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colNombreElemento = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colTipoElemento = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.btnExaminar = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        CType(Me.HerramientasDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HerramientasBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvHerramientas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HerramientasDataSet1
        '
        Me.HerramientasDataSet1.DataSetName = "HerramientasDataSet"
        Me.HerramientasDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'HerramientasBindingSource
        '
        Me.HerramientasBindingSource.DataMember = "Herramientas"
        Me.HerramientasBindingSource.DataSource = Me.HerramientasDataSet1
        '
        'dgvHerramientas
        '
        Me.dgvHerramientas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvHerramientas.AutoGenerateColumns = False
        Me.dgvHerramientas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHerramientas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTitulo, Me.colComando, Me.colProyecto, Me.colEscenario, Me.colTipoModelo, Me.colNumeroElemento, Me.colNombreElemento, Me.colTipoElemento})
        Me.dgvHerramientas.DataSource = Me.HerramientasBindingSource
        Me.dgvHerramientas.Location = New System.Drawing.Point(12, 12)
        Me.dgvHerramientas.Name = "dgvHerramientas"
        Me.dgvHerramientas.Size = New System.Drawing.Size(760, 260)
        Me.dgvHerramientas.TabIndex = 0
        '
        'colTitulo
        '
        Me.colTitulo.DataPropertyName = "Titulo"
        Me.colTitulo.HeaderText = "Título"
        Me.colTitulo.Name = "colTitulo"
        Me.colTitulo.Width = 150
        '
        'colComando
        '
        Me.colComando.DataPropertyName = "Comando"
        Me.colComando.HeaderText = "Orden"
        Me.colComando.Name = "colComando"
        Me.colComando.Width = 200
        '
        'colProyecto
        '
        Me.colProyecto.DataPropertyName = "Proyecto"
        Me.colProyecto.HeaderText = "Proyecto"
        Me.colProyecto.Name = "colProyecto"
        Me.colProyecto.Width = 60
        '
        'colEscenario
        '
        Me.colEscenario.DataPropertyName = "Escenario"
        Me.colEscenario.HeaderText = "Escenario"
        Me.colEscenario.Name = "colEscenario"
        Me.colEscenario.Width = 60
        '
        'colTipoModelo
        '
        Me.colTipoModelo.DataPropertyName = "TipoModelo"
        Me.colTipoModelo.HeaderText = "Modelo"
        Me.colTipoModelo.Name = "colTipoModelo"
        Me.colTipoModelo.Width = 60
        '
        'colNumeroElemento
        '
        Me.colNumeroElemento.DataPropertyName = "NumeroElemento"
        Me.colNumeroElemento.HeaderText = "Código del elemento"
        Me.colNumeroElemento.Name = "colNumeroElemento"
        Me.colNumeroElemento.Width = 70
        '
        'colNombreElemento
        '
        Me.colNombreElemento.DataPropertyName = "NombreElemento"
        Me.colNombreElemento.HeaderText = "Nombre del elemento"
        Me.colNombreElemento.Name = "colNombreElemento"
        Me.colNombreElemento.Width = 70
        '
        'colTipoElemento
        '
        Me.colTipoElemento.DataPropertyName = "TipoElemento"
        Me.colTipoElemento.HeaderText = "Tipo del elemento"
        Me.colTipoElemento.Name = "colTipoElemento"
        Me.colTipoElemento.Width = 70
        '
        'btnExaminar
        '
        Me.btnExaminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExaminar.Location = New System.Drawing.Point(12, 284)
        Me.btnExaminar.Name = "btnExaminar"
        Me.btnExaminar.Size = New System.Drawing.Size(120, 23)
        Me.btnExaminar.TabIndex = 1
        Me.btnExaminar.Text = "Examinar orden…"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(616, 284)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 2
        Me.OK_Button.Text = "Aceptar"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(697, 284)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "Cancelar"
        '
        'HerramientasExternas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(784, 319)
        Me.Controls.Add(Me.dgvHerramientas)
        Me.Controls.Add(Me.btnExaminar)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.MinimizeBox = False
        Me.Name = "HerramientasExternas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Herramientas externas"
        CType(Me.HerramientasDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HerramientasBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvHerramientas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HerramientasDataSet1 As AquaToolDMA.HerramientasDataSet
    Friend WithEvents HerramientasBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents dgvHerramientas As System.Windows.Forms.DataGridView
    Friend WithEvents colTitulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colComando As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProyecto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colEscenario As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colTipoModelo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colNumeroElemento As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colNombreElemento As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colTipoElemento As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btnExaminar As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.AcuifMatrizdePasoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AcuifMatrizdePasoTableAdapter = New AQTData.AQTDataSetTableAdapters.AcuifMatrizdePasoTableAdapter()
        Me.AcuifMatrizdePasoBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AcuifMatrizdePasoBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.AcuifMatrizdePasoDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbVMViento = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbVMFoto = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbVMRadiacion = New System.Windows.Forms.ComboBox()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AcuifMatrizdePasoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AcuifMatrizdePasoBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AcuifMatrizdePasoBindingNavigator.SuspendLayout()
        CType(Me.AcuifMatrizdePasoDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AQTDataSet
        '
        Me.AQTDataSet.DataSetName = "AQTDataSet"
        Me.AQTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AcuifMatrizdePasoBindingSource
        '
        Me.AcuifMatrizdePasoBindingSource.DataMember = "AcuifMatrizdePaso"
        Me.AcuifMatrizdePasoBindingSource.DataSource = Me.AQTDataSet
        '
        'AcuifMatrizdePasoTableAdapter
        '
        Me.AcuifMatrizdePasoTableAdapter.ClearBeforeFill = True
        '
        'AcuifMatrizdePasoBindingNavigator
        '
        Me.AcuifMatrizdePasoBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.AcuifMatrizdePasoBindingNavigator.BindingSource = Me.AcuifMatrizdePasoBindingSource
        Me.AcuifMatrizdePasoBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.AcuifMatrizdePasoBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.AcuifMatrizdePasoBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.AcuifMatrizdePasoBindingNavigatorSaveItem})
        Me.AcuifMatrizdePasoBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.AcuifMatrizdePasoBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.AcuifMatrizdePasoBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.AcuifMatrizdePasoBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.AcuifMatrizdePasoBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.AcuifMatrizdePasoBindingNavigator.Name = "AcuifMatrizdePasoBindingNavigator"
        Me.AcuifMatrizdePasoBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.AcuifMatrizdePasoBindingNavigator.Size = New System.Drawing.Size(713, 25)
        Me.AcuifMatrizdePasoBindingNavigator.TabIndex = 0
        Me.AcuifMatrizdePasoBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Agregar nuevo"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(38, 22)
        Me.BindingNavigatorCountItem.Text = "de {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Número total de elementos"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Eliminar"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Mover primero"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Mover anterior"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Posición"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Posición actual"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Mover siguiente"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Mover último"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'AcuifMatrizdePasoBindingNavigatorSaveItem
        '
        Me.AcuifMatrizdePasoBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AcuifMatrizdePasoBindingNavigatorSaveItem.Image = CType(resources.GetObject("AcuifMatrizdePasoBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.AcuifMatrizdePasoBindingNavigatorSaveItem.Name = "AcuifMatrizdePasoBindingNavigatorSaveItem"
        Me.AcuifMatrizdePasoBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.AcuifMatrizdePasoBindingNavigatorSaveItem.Text = "Guardar datos"
        '
        'AcuifMatrizdePasoDataGridView
        '
        Me.AcuifMatrizdePasoDataGridView.AutoGenerateColumns = False
        Me.AcuifMatrizdePasoDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        Me.AcuifMatrizdePasoDataGridView.DataSource = Me.AcuifMatrizdePasoBindingSource
        Me.AcuifMatrizdePasoDataGridView.Location = New System.Drawing.Point(12, 28)
        Me.AcuifMatrizdePasoDataGridView.Name = "AcuifMatrizdePasoDataGridView"
        Me.AcuifMatrizdePasoDataGridView.Size = New System.Drawing.Size(643, 103)
        Me.AcuifMatrizdePasoDataGridView.TabIndex = 1
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "CodElemento"
        Me.DataGridViewTextBoxColumn2.HeaderText = "CodElemento"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "CodEscenario"
        Me.DataGridViewTextBoxColumn3.HeaderText = "CodEscenario"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "CODAcElem"
        Me.DataGridViewTextBoxColumn4.HeaderText = "CODAcElem"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "IndiceAutoValor"
        Me.DataGridViewTextBoxColumn5.HeaderText = "IndiceAutoValor"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Valor"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Valor"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Indice2"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Indice2"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(13, 255)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Items.AddRange(New Object() {"sfdg sd", "hgj gh ", "ghjfh ", "hg fghj fgh", "vghjfgh jf", "hgjk gh"})
        Me.CheckedListBox1.Location = New System.Drawing.Point(131, 255)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(120, 64)
        Me.CheckedListBox1.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(294, 254)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(113, 13)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Curva V. Medio Viento"
        '
        'cmbVMViento
        '
        Me.cmbVMViento.FormattingEnabled = True
        Me.cmbVMViento.Location = New System.Drawing.Point(297, 270)
        Me.cmbVMViento.Name = "cmbVMViento"
        Me.cmbVMViento.Size = New System.Drawing.Size(287, 21)
        Me.cmbVMViento.TabIndex = 15
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(294, 214)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(139, 13)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "Curva V. Medio Fotoperiodo"
        '
        'cmbVMFoto
        '
        Me.cmbVMFoto.FormattingEnabled = True
        Me.cmbVMFoto.Location = New System.Drawing.Point(297, 230)
        Me.cmbVMFoto.Name = "cmbVMFoto"
        Me.cmbVMFoto.Size = New System.Drawing.Size(287, 21)
        Me.cmbVMFoto.TabIndex = 13
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(294, 174)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(131, 13)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Curva V. Medio Radiación"
        '
        'cmbVMRadiacion
        '
        Me.cmbVMRadiacion.FormattingEnabled = True
        Me.cmbVMRadiacion.Location = New System.Drawing.Point(297, 190)
        Me.cmbVMRadiacion.Name = "cmbVMRadiacion"
        Me.cmbVMRadiacion.Size = New System.Drawing.Size(287, 21)
        Me.cmbVMRadiacion.TabIndex = 11
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(713, 335)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cmbVMViento)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cmbVMFoto)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmbVMRadiacion)
        Me.Controls.Add(Me.CheckedListBox1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.AcuifMatrizdePasoDataGridView)
        Me.Controls.Add(Me.AcuifMatrizdePasoBindingNavigator)
        Me.Name = "Form2"
        Me.Text = "Form2"
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AcuifMatrizdePasoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AcuifMatrizdePasoBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AcuifMatrizdePasoBindingNavigator.ResumeLayout(False)
        Me.AcuifMatrizdePasoBindingNavigator.PerformLayout()
        CType(Me.AcuifMatrizdePasoDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents NombreDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ValorDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents AcuifMatrizdePasoBindingSource As BindingSource
    Friend WithEvents AcuifMatrizdePasoTableAdapter As AQTData.AQTDataSetTableAdapters.AcuifMatrizdePasoTableAdapter
    Friend WithEvents AcuifMatrizdePasoBindingNavigator As BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As ToolStripSeparator
    Friend WithEvents AcuifMatrizdePasoBindingNavigatorSaveItem As ToolStripButton
    Friend WithEvents AcuifMatrizdePasoDataGridView As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckedListBox1 As CheckedListBox
    Friend WithEvents Label17 As Label
    Friend WithEvents cmbVMViento As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents cmbVMFoto As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents cmbVMRadiacion As ComboBox
End Class

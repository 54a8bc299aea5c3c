<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class IndicAlarma
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IndicAlarma))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.dgIndic = New System.Windows.Forms.DataGridView()
        Me.GtNombreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tipoCurva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tipoElemento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tipoAccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mesesAportacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodElemento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodEscenario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndicAlarmaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.TAuxIAEmbalsesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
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
        Me.rbElemento2 = New System.Windows.Forms.RadioButton()
        Me.rbElemento1 = New System.Windows.Forms.RadioButton()
        Me.lblMesesAcumulados = New System.Windows.Forms.Label()
        Me.txtMesesAportacion = New System.Windows.Forms.TextBox()
        Me.dgElementos = New System.Windows.Forms.DataGridView()
        Me.GtCodEmbalse = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.TAuxEscElemBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CodElementoE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodEscenarioE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.listMeses = New System.Windows.Forms.CheckedListBox()
        Me.Panel1 = New System.Windows.Forms.GroupBox()
        Me.BindingNavigator2 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem1 = New System.Windows.Forms.ToolStripButton()
        Me.TAuxIAVolCoefBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingNavigatorCountItem1 = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem1 = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.dgCurva = New System.Windows.Forms.DataGridView()
        Me.CodElementoC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodEscenarioC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gtMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gtVolumen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gtCoeficiente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.orden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbTipo2 = New System.Windows.Forms.RadioButton()
        Me.rbTipo1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbCriterio4 = New System.Windows.Forms.RadioButton()
        Me.rbCriterio5 = New System.Windows.Forms.RadioButton()
        Me.rbCriterio3 = New System.Windows.Forms.RadioButton()
        Me.rbCriterio2 = New System.Windows.Forms.RadioButton()
        Me.rbCriterio1 = New System.Windows.Forms.RadioButton()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgIndic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IndicAlarmaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.TAuxIAEmbalsesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgElementos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TAuxEscElemBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator2.SuspendLayout()
        CType(Me.TAuxIAVolCoefBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgCurva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        resources.ApplyResources(Me.SplitContainer1.Panel1, "SplitContainer1.Panel1")
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgIndic)
        '
        'SplitContainer1.Panel2
        '
        resources.ApplyResources(Me.SplitContainer1.Panel2, "SplitContainer1.Panel2")
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnCancelar)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnAceptar)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.TabStop = False
        '
        'dgIndic
        '
        resources.ApplyResources(Me.dgIndic, "dgIndic")
        Me.dgIndic.AutoGenerateColumns = False
        Me.dgIndic.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgIndic.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GtNombreDataGridViewTextBoxColumn, Me.tipoCurva, Me.tipoElemento, Me.tipoAccion, Me.mesesAportacion, Me.CodElemento, Me.CodEscenario})
        Me.dgIndic.DataSource = Me.IndicAlarmaBindingSource
        Me.dgIndic.MultiSelect = False
        Me.dgIndic.Name = "dgIndic"
        Me.dgIndic.StandardTab = True
        '
        'GtNombreDataGridViewTextBoxColumn
        '
        Me.GtNombreDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.GtNombreDataGridViewTextBoxColumn.DataPropertyName = "gtNombre"
        resources.ApplyResources(Me.GtNombreDataGridViewTextBoxColumn, "GtNombreDataGridViewTextBoxColumn")
        Me.GtNombreDataGridViewTextBoxColumn.Name = "GtNombreDataGridViewTextBoxColumn"
        '
        'tipoCurva
        '
        Me.tipoCurva.DataPropertyName = "tipoCurva"
        resources.ApplyResources(Me.tipoCurva, "tipoCurva")
        Me.tipoCurva.Name = "tipoCurva"
        '
        'tipoElemento
        '
        Me.tipoElemento.DataPropertyName = "tipoElemento"
        resources.ApplyResources(Me.tipoElemento, "tipoElemento")
        Me.tipoElemento.Name = "tipoElemento"
        '
        'tipoAccion
        '
        Me.tipoAccion.DataPropertyName = "tipoAccion"
        resources.ApplyResources(Me.tipoAccion, "tipoAccion")
        Me.tipoAccion.Name = "tipoAccion"
        '
        'mesesAportacion
        '
        Me.mesesAportacion.DataPropertyName = "mesesAportacion"
        resources.ApplyResources(Me.mesesAportacion, "mesesAportacion")
        Me.mesesAportacion.Name = "mesesAportacion"
        '
        'CodElemento
        '
        Me.CodElemento.DataPropertyName = "CodElemento"
        resources.ApplyResources(Me.CodElemento, "CodElemento")
        Me.CodElemento.Name = "CodElemento"
        '
        'CodEscenario
        '
        Me.CodEscenario.DataPropertyName = "CodEscenario"
        resources.ApplyResources(Me.CodEscenario, "CodEscenario")
        Me.CodEscenario.Name = "CodEscenario"
        '
        'IndicAlarmaBindingSource
        '
        Me.IndicAlarmaBindingSource.DataMember = "IndicAlarma"
        Me.IndicAlarmaBindingSource.DataSource = Me.AQTDataSet
        '
        'AQTDataSet
        '
        Me.AQTDataSet.DataSetName = "AQTDataSet"
        Me.AQTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.BindingNavigator1)
        Me.TabPage1.Controls.Add(Me.rbElemento2)
        Me.TabPage1.Controls.Add(Me.rbElemento1)
        Me.TabPage1.Controls.Add(Me.lblMesesAcumulados)
        Me.TabPage1.Controls.Add(Me.txtMesesAportacion)
        Me.TabPage1.Controls.Add(Me.dgElementos)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'BindingNavigator1
        '
        resources.ApplyResources(Me.BindingNavigator1, "BindingNavigator1")
        Me.BindingNavigator1.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.BindingNavigator1.BindingSource = Me.TAuxIAEmbalsesBindingSource
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'BindingNavigatorAddNewItem
        '
        resources.ApplyResources(Me.BindingNavigatorAddNewItem, "BindingNavigatorAddNewItem")
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        '
        'TAuxIAEmbalsesBindingSource
        '
        Me.TAuxIAEmbalsesBindingSource.DataMember = "TAuxIAEmbalses"
        Me.TAuxIAEmbalsesBindingSource.DataSource = Me.AQTDataSet
        '
        'BindingNavigatorCountItem
        '
        resources.ApplyResources(Me.BindingNavigatorCountItem, "BindingNavigatorCountItem")
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        '
        'BindingNavigatorDeleteItem
        '
        resources.ApplyResources(Me.BindingNavigatorDeleteItem, "BindingNavigatorDeleteItem")
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        '
        'BindingNavigatorMoveFirstItem
        '
        resources.ApplyResources(Me.BindingNavigatorMoveFirstItem, "BindingNavigatorMoveFirstItem")
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        '
        'BindingNavigatorMovePreviousItem
        '
        resources.ApplyResources(Me.BindingNavigatorMovePreviousItem, "BindingNavigatorMovePreviousItem")
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        '
        'BindingNavigatorSeparator
        '
        resources.ApplyResources(Me.BindingNavigatorSeparator, "BindingNavigatorSeparator")
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        '
        'BindingNavigatorPositionItem
        '
        resources.ApplyResources(Me.BindingNavigatorPositionItem, "BindingNavigatorPositionItem")
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        '
        'BindingNavigatorSeparator1
        '
        resources.ApplyResources(Me.BindingNavigatorSeparator1, "BindingNavigatorSeparator1")
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        '
        'BindingNavigatorMoveNextItem
        '
        resources.ApplyResources(Me.BindingNavigatorMoveNextItem, "BindingNavigatorMoveNextItem")
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        '
        'BindingNavigatorMoveLastItem
        '
        resources.ApplyResources(Me.BindingNavigatorMoveLastItem, "BindingNavigatorMoveLastItem")
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        '
        'BindingNavigatorSeparator2
        '
        resources.ApplyResources(Me.BindingNavigatorSeparator2, "BindingNavigatorSeparator2")
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        '
        'rbElemento2
        '
        resources.ApplyResources(Me.rbElemento2, "rbElemento2")
        Me.rbElemento2.Name = "rbElemento2"
        Me.rbElemento2.TabStop = True
        Me.rbElemento2.UseVisualStyleBackColor = True
        '
        'rbElemento1
        '
        resources.ApplyResources(Me.rbElemento1, "rbElemento1")
        Me.rbElemento1.Name = "rbElemento1"
        Me.rbElemento1.TabStop = True
        Me.rbElemento1.UseVisualStyleBackColor = True
        '
        'lblMesesAcumulados
        '
        resources.ApplyResources(Me.lblMesesAcumulados, "lblMesesAcumulados")
        Me.lblMesesAcumulados.Name = "lblMesesAcumulados"
        '
        'txtMesesAportacion
        '
        resources.ApplyResources(Me.txtMesesAportacion, "txtMesesAportacion")
        Me.txtMesesAportacion.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.IndicAlarmaBindingSource, "mesesAportacion", True))
        Me.txtMesesAportacion.Name = "txtMesesAportacion"
        '
        'dgElementos
        '
        resources.ApplyResources(Me.dgElementos, "dgElementos")
        Me.dgElementos.AutoGenerateColumns = False
        Me.dgElementos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElementos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GtCodEmbalse, Me.CodElementoE, Me.CodEscenarioE})
        Me.dgElementos.DataSource = Me.TAuxIAEmbalsesBindingSource
        Me.dgElementos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgElementos.Name = "dgElementos"
        '
        'GtCodEmbalse
        '
        Me.GtCodEmbalse.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.GtCodEmbalse.DataPropertyName = "gtCodEmbalse"
        Me.GtCodEmbalse.DataSource = Me.TAuxEscElemBindingSource
        Me.GtCodEmbalse.DisplayMember = "NomElem"
        resources.ApplyResources(Me.GtCodEmbalse, "GtCodEmbalse")
        Me.GtCodEmbalse.Name = "GtCodEmbalse"
        Me.GtCodEmbalse.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GtCodEmbalse.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.GtCodEmbalse.ValueMember = "CodElemento"
        '
        'TAuxEscElemBindingSource
        '
        Me.TAuxEscElemBindingSource.DataMember = "TAuxEscElem"
        Me.TAuxEscElemBindingSource.DataSource = Me.AQTDataSet
        '
        'CodElementoE
        '
        Me.CodElementoE.DataPropertyName = "CodElemento"
        resources.ApplyResources(Me.CodElementoE, "CodElementoE")
        Me.CodElementoE.Name = "CodElementoE"
        '
        'CodEscenarioE
        '
        Me.CodEscenarioE.DataPropertyName = "CodEscenario"
        resources.ApplyResources(Me.CodEscenarioE, "CodEscenarioE")
        Me.CodEscenarioE.Name = "CodEscenarioE"
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Controls.Add(Me.FlowLayoutPanel1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        resources.ApplyResources(Me.FlowLayoutPanel1, "FlowLayoutPanel1")
        Me.FlowLayoutPanel1.Controls.Add(Me.listMeses)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        '
        'listMeses
        '
        resources.ApplyResources(Me.listMeses, "listMeses")
        Me.listMeses.FormattingEnabled = True
        Me.listMeses.Items.AddRange(New Object() {resources.GetString("listMeses.Items"), resources.GetString("listMeses.Items1"), resources.GetString("listMeses.Items2"), resources.GetString("listMeses.Items3"), resources.GetString("listMeses.Items4"), resources.GetString("listMeses.Items5"), resources.GetString("listMeses.Items6"), resources.GetString("listMeses.Items7"), resources.GetString("listMeses.Items8"), resources.GetString("listMeses.Items9"), resources.GetString("listMeses.Items10"), resources.GetString("listMeses.Items11")})
        Me.listMeses.Name = "listMeses"
        Me.listMeses.ThreeDCheckBoxes = True
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.BindingNavigator2)
        Me.Panel1.Controls.Add(Me.dgCurva)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabStop = False
        '
        'BindingNavigator2
        '
        resources.ApplyResources(Me.BindingNavigator2, "BindingNavigator2")
        Me.BindingNavigator2.AddNewItem = Me.BindingNavigatorAddNewItem1
        Me.BindingNavigator2.BindingSource = Me.TAuxIAVolCoefBindingSource
        Me.BindingNavigator2.CountItem = Me.BindingNavigatorCountItem1
        Me.BindingNavigator2.DeleteItem = Me.BindingNavigatorDeleteItem1
        Me.BindingNavigator2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem1, Me.BindingNavigatorMovePreviousItem1, Me.BindingNavigatorSeparator3, Me.BindingNavigatorPositionItem1, Me.BindingNavigatorCountItem1, Me.BindingNavigatorSeparator4, Me.BindingNavigatorMoveNextItem1, Me.BindingNavigatorMoveLastItem1, Me.BindingNavigatorSeparator5, Me.BindingNavigatorAddNewItem1, Me.BindingNavigatorDeleteItem1})
        Me.BindingNavigator2.MoveFirstItem = Me.BindingNavigatorMoveFirstItem1
        Me.BindingNavigator2.MoveLastItem = Me.BindingNavigatorMoveLastItem1
        Me.BindingNavigator2.MoveNextItem = Me.BindingNavigatorMoveNextItem1
        Me.BindingNavigator2.MovePreviousItem = Me.BindingNavigatorMovePreviousItem1
        Me.BindingNavigator2.Name = "BindingNavigator2"
        Me.BindingNavigator2.PositionItem = Me.BindingNavigatorPositionItem1
        Me.BindingNavigator2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'BindingNavigatorAddNewItem1
        '
        resources.ApplyResources(Me.BindingNavigatorAddNewItem1, "BindingNavigatorAddNewItem1")
        Me.BindingNavigatorAddNewItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem1.Name = "BindingNavigatorAddNewItem1"
        '
        'TAuxIAVolCoefBindingSource
        '
        Me.TAuxIAVolCoefBindingSource.DataMember = "TAuxIAVolCoef"
        Me.TAuxIAVolCoefBindingSource.DataSource = Me.AQTDataSet
        '
        'BindingNavigatorCountItem1
        '
        resources.ApplyResources(Me.BindingNavigatorCountItem1, "BindingNavigatorCountItem1")
        Me.BindingNavigatorCountItem1.Name = "BindingNavigatorCountItem1"
        '
        'BindingNavigatorDeleteItem1
        '
        resources.ApplyResources(Me.BindingNavigatorDeleteItem1, "BindingNavigatorDeleteItem1")
        Me.BindingNavigatorDeleteItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem1.Name = "BindingNavigatorDeleteItem1"
        '
        'BindingNavigatorMoveFirstItem1
        '
        resources.ApplyResources(Me.BindingNavigatorMoveFirstItem1, "BindingNavigatorMoveFirstItem1")
        Me.BindingNavigatorMoveFirstItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem1.Name = "BindingNavigatorMoveFirstItem1"
        '
        'BindingNavigatorMovePreviousItem1
        '
        resources.ApplyResources(Me.BindingNavigatorMovePreviousItem1, "BindingNavigatorMovePreviousItem1")
        Me.BindingNavigatorMovePreviousItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem1.Name = "BindingNavigatorMovePreviousItem1"
        '
        'BindingNavigatorSeparator3
        '
        resources.ApplyResources(Me.BindingNavigatorSeparator3, "BindingNavigatorSeparator3")
        Me.BindingNavigatorSeparator3.Name = "BindingNavigatorSeparator3"
        '
        'BindingNavigatorPositionItem1
        '
        resources.ApplyResources(Me.BindingNavigatorPositionItem1, "BindingNavigatorPositionItem1")
        Me.BindingNavigatorPositionItem1.Name = "BindingNavigatorPositionItem1"
        '
        'BindingNavigatorSeparator4
        '
        resources.ApplyResources(Me.BindingNavigatorSeparator4, "BindingNavigatorSeparator4")
        Me.BindingNavigatorSeparator4.Name = "BindingNavigatorSeparator4"
        '
        'BindingNavigatorMoveNextItem1
        '
        resources.ApplyResources(Me.BindingNavigatorMoveNextItem1, "BindingNavigatorMoveNextItem1")
        Me.BindingNavigatorMoveNextItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem1.Name = "BindingNavigatorMoveNextItem1"
        '
        'BindingNavigatorMoveLastItem1
        '
        resources.ApplyResources(Me.BindingNavigatorMoveLastItem1, "BindingNavigatorMoveLastItem1")
        Me.BindingNavigatorMoveLastItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem1.Name = "BindingNavigatorMoveLastItem1"
        '
        'BindingNavigatorSeparator5
        '
        resources.ApplyResources(Me.BindingNavigatorSeparator5, "BindingNavigatorSeparator5")
        Me.BindingNavigatorSeparator5.Name = "BindingNavigatorSeparator5"
        '
        'dgCurva
        '
        resources.ApplyResources(Me.dgCurva, "dgCurva")
        Me.dgCurva.AutoGenerateColumns = False
        Me.dgCurva.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCurva.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodElementoC, Me.CodEscenarioC, Me.gtMes, Me.gtVolumen, Me.gtCoeficiente, Me.orden})
        Me.dgCurva.DataSource = Me.TAuxIAVolCoefBindingSource
        Me.dgCurva.Name = "dgCurva"
        '
        'CodElementoC
        '
        Me.CodElementoC.DataPropertyName = "CodElemento"
        resources.ApplyResources(Me.CodElementoC, "CodElementoC")
        Me.CodElementoC.Name = "CodElementoC"
        '
        'CodEscenarioC
        '
        Me.CodEscenarioC.DataPropertyName = "CodEscenario"
        resources.ApplyResources(Me.CodEscenarioC, "CodEscenarioC")
        Me.CodEscenarioC.Name = "CodEscenarioC"
        '
        'gtMes
        '
        Me.gtMes.DataPropertyName = "gtMes"
        resources.ApplyResources(Me.gtMes, "gtMes")
        Me.gtMes.Name = "gtMes"
        '
        'gtVolumen
        '
        Me.gtVolumen.DataPropertyName = "gtVolumen"
        resources.ApplyResources(Me.gtVolumen, "gtVolumen")
        Me.gtVolumen.Name = "gtVolumen"
        '
        'gtCoeficiente
        '
        Me.gtCoeficiente.DataPropertyName = "gtCoeficiente"
        resources.ApplyResources(Me.gtCoeficiente, "gtCoeficiente")
        Me.gtCoeficiente.Name = "gtCoeficiente"
        '
        'orden
        '
        Me.orden.DataPropertyName = "orden"
        resources.ApplyResources(Me.orden, "orden")
        Me.orden.Name = "orden"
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
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.rbTipo2)
        Me.GroupBox2.Controls.Add(Me.rbTipo1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'rbTipo2
        '
        resources.ApplyResources(Me.rbTipo2, "rbTipo2")
        Me.rbTipo2.Name = "rbTipo2"
        Me.rbTipo2.TabStop = True
        Me.rbTipo2.Tag = "2"
        Me.rbTipo2.UseVisualStyleBackColor = True
        '
        'rbTipo1
        '
        resources.ApplyResources(Me.rbTipo1, "rbTipo1")
        Me.rbTipo1.Name = "rbTipo1"
        Me.rbTipo1.TabStop = True
        Me.rbTipo1.Tag = "1"
        Me.rbTipo1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.rbCriterio4)
        Me.GroupBox1.Controls.Add(Me.rbCriterio5)
        Me.GroupBox1.Controls.Add(Me.rbCriterio3)
        Me.GroupBox1.Controls.Add(Me.rbCriterio2)
        Me.GroupBox1.Controls.Add(Me.rbCriterio1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'rbCriterio4
        '
        resources.ApplyResources(Me.rbCriterio4, "rbCriterio4")
        Me.rbCriterio4.Name = "rbCriterio4"
        Me.rbCriterio4.Tag = "4"
        Me.rbCriterio4.UseVisualStyleBackColor = True
        '
        'rbCriterio5
        '
        resources.ApplyResources(Me.rbCriterio5, "rbCriterio5")
        Me.rbCriterio5.Name = "rbCriterio5"
        Me.rbCriterio5.Tag = "5"
        Me.rbCriterio5.UseVisualStyleBackColor = True
        '
        'rbCriterio3
        '
        resources.ApplyResources(Me.rbCriterio3, "rbCriterio3")
        Me.rbCriterio3.Name = "rbCriterio3"
        Me.rbCriterio3.Tag = "3"
        Me.rbCriterio3.UseVisualStyleBackColor = True
        '
        'rbCriterio2
        '
        resources.ApplyResources(Me.rbCriterio2, "rbCriterio2")
        Me.rbCriterio2.Name = "rbCriterio2"
        Me.rbCriterio2.Tag = "2"
        Me.rbCriterio2.UseVisualStyleBackColor = True
        '
        'rbCriterio1
        '
        resources.ApplyResources(Me.rbCriterio1, "rbCriterio1")
        Me.rbCriterio1.Name = "rbCriterio1"
        Me.rbCriterio1.Tag = "1"
        Me.rbCriterio1.UseVisualStyleBackColor = True
        '
        'IndicAlarma
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IndicAlarma"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgIndic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IndicAlarmaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.TAuxIAEmbalsesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgElementos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TAuxEscElemBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator2.ResumeLayout(False)
        Me.BindingNavigator2.PerformLayout()
        CType(Me.TAuxIAVolCoefBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgCurva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents IndicAlarmaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents dgElementos As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents rbTipo2 As RadioButton
    Friend WithEvents rbTipo1 As RadioButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rbCriterio4 As RadioButton
    Friend WithEvents rbCriterio5 As RadioButton
    Friend WithEvents rbCriterio3 As RadioButton
    Friend WithEvents rbCriterio2 As RadioButton
    Friend WithEvents rbCriterio1 As RadioButton
    Friend WithEvents dgIndic As DataGridView
    Friend WithEvents lblMesesAcumulados As Label
    Friend WithEvents txtMesesAportacion As TextBox
    Friend WithEvents TAuxIAEmbalsesBindingSource As BindingSource
    Friend WithEvents TAuxEscElemBindingSource As BindingSource
    Friend WithEvents TAuxIAVolCoefBindingSource As BindingSource
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents rbElemento2 As RadioButton
    Friend WithEvents rbElemento1 As RadioButton
    Friend WithEvents listMeses As CheckedListBox
    Friend WithEvents Panel1 As GroupBox
    Friend WithEvents dgCurva As DataGridView
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents BindingNavigator1 As BindingNavigator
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
    Friend WithEvents BindingNavigator2 As BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem1 As ToolStripButton
    Friend WithEvents BindingNavigatorCountItem1 As ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem1 As ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem1 As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem1 As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator3 As ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem1 As ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator4 As ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem1 As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem1 As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator5 As ToolStripSeparator
    Friend WithEvents GtNombreDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents tipoCurva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tipoElemento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tipoAccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mesesAportacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodElemento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodEscenario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GtCodEmbalse As DataGridViewComboBoxColumn
    Friend WithEvents CodElementoE As DataGridViewTextBoxColumn
    Friend WithEvents CodEscenarioE As DataGridViewTextBoxColumn
    Friend WithEvents CodElementoC As DataGridViewTextBoxColumn
    Friend WithEvents CodEscenarioC As DataGridViewTextBoxColumn
    Friend WithEvents gtMes As DataGridViewTextBoxColumn
    Friend WithEvents gtVolumen As DataGridViewTextBoxColumn
    Friend WithEvents gtCoeficiente As DataGridViewTextBoxColumn
    Friend WithEvents orden As DataGridViewTextBoxColumn
End Class

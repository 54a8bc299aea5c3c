<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OpcionesCalidad
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Titulo1Label As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OpcionesCalidad))
        Dim Titulo2Label As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.IdModeloTextBox = New System.Windows.Forms.TextBox()
        Me.MC_DatosGeneralesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.Titulo1TextBox = New System.Windows.Forms.TextBox()
        Me.Titulo2TextBox = New System.Windows.Forms.TextBox()
        Me.ModTemperCheckBox = New System.Windows.Forms.CheckBox()
        Me.ModContArbitrariosTextBox = New System.Windows.Forms.TextBox()
        Me.ModODCheckBox = New System.Windows.Forms.CheckBox()
        Me.ModNitrogenoCheckBox = New System.Windows.Forms.CheckBox()
        Me.ModFitoCheckBox = New System.Windows.Forms.CheckBox()
        Me.MCDatosGeneralesContaminantesDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Coeficiente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idCont = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodEscenario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MCDatosGeneralesContaminantesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtArchivoAportaciones = New System.Windows.Forms.TextBox()
        Me.btnExaminar = New System.Windows.Forms.Button()
        Me.grbDatosCalibracion = New System.Windows.Forms.GroupBox()
        Me.btnVerConducciones = New System.Windows.Forms.Button()
        Me.btnVerEmbalses = New System.Windows.Forms.Button()
        Me.chkConducciones = New System.Windows.Forms.CheckBox()
        Me.MCArchivosSimulacionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.chkEmbalses = New System.Windows.Forms.CheckBox()
        Me.grbOxiDisuelto = New System.Windows.Forms.GroupBox()
        Me.grbModTemperatura = New System.Windows.Forms.GroupBox()
        Me.rbMetBalance = New System.Windows.Forms.RadioButton()
        Me.rbMetLineal = New System.Windows.Forms.RadioButton()
        Me.grbContaminantesArbitrarios = New System.Windows.Forms.GroupBox()
        Me.grbContaminantesToxicos = New System.Windows.Forms.GroupBox()
        Me.ToxicosDataGridView = New System.Windows.Forms.DataGridView()
        Me.NombreContaminanteToxico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CoeficienteToxico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idContToxico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodEscenarioToxico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MCTXDatosGeneralesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MODToxicosCheckBox = New System.Windows.Forms.CheckBox()
        Titulo1Label = New System.Windows.Forms.Label()
        Titulo2Label = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.MC_DatosGeneralesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCDatosGeneralesContaminantesDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCDatosGeneralesContaminantesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbDatosCalibracion.SuspendLayout()
        CType(Me.MCArchivosSimulacionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbOxiDisuelto.SuspendLayout()
        Me.grbModTemperatura.SuspendLayout()
        Me.grbContaminantesArbitrarios.SuspendLayout()
        Me.grbContaminantesToxicos.SuspendLayout()
        CType(Me.ToxicosDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCTXDatosGeneralesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Titulo1Label
        '
        resources.ApplyResources(Titulo1Label, "Titulo1Label")
        Titulo1Label.Name = "Titulo1Label"
        '
        'Titulo2Label
        '
        resources.ApplyResources(Titulo2Label, "Titulo2Label")
        Titulo2Label.Name = "Titulo2Label"
        '
        'Label1
        '
        resources.ApplyResources(Label1, "Label1")
        Label1.Name = "Label1"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'IdModeloTextBox
        '
        Me.IdModeloTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DatosGeneralesBindingSource, "IdModelo", True))
        resources.ApplyResources(Me.IdModeloTextBox, "IdModeloTextBox")
        Me.IdModeloTextBox.Name = "IdModeloTextBox"
        '
        'MC_DatosGeneralesBindingSource
        '
        Me.MC_DatosGeneralesBindingSource.DataMember = "MC_DatosGenerales"
        Me.MC_DatosGeneralesBindingSource.DataSource = Me.AQTDataSet
        '
        'AQTDataSet
        '
        Me.AQTDataSet.DataSetName = "AQTDataSet"
        Me.AQTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Titulo1TextBox
        '
        Me.Titulo1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DatosGeneralesBindingSource, "Titulo1", True))
        resources.ApplyResources(Me.Titulo1TextBox, "Titulo1TextBox")
        Me.Titulo1TextBox.Name = "Titulo1TextBox"
        '
        'Titulo2TextBox
        '
        Me.Titulo2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DatosGeneralesBindingSource, "Titulo2", True))
        resources.ApplyResources(Me.Titulo2TextBox, "Titulo2TextBox")
        Me.Titulo2TextBox.Name = "Titulo2TextBox"
        '
        'ModTemperCheckBox
        '
        Me.ModTemperCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.MC_DatosGeneralesBindingSource, "ModTemper", True))
        resources.ApplyResources(Me.ModTemperCheckBox, "ModTemperCheckBox")
        Me.ModTemperCheckBox.Name = "ModTemperCheckBox"
        '
        'ModContArbitrariosTextBox
        '
        Me.ModContArbitrariosTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DatosGeneralesBindingSource, "ModContArbitrarios", True))
        resources.ApplyResources(Me.ModContArbitrariosTextBox, "ModContArbitrariosTextBox")
        Me.ModContArbitrariosTextBox.Name = "ModContArbitrariosTextBox"
        '
        'ModODCheckBox
        '
        resources.ApplyResources(Me.ModODCheckBox, "ModODCheckBox")
        Me.ModODCheckBox.Name = "ModODCheckBox"
        '
        'ModNitrogenoCheckBox
        '
        resources.ApplyResources(Me.ModNitrogenoCheckBox, "ModNitrogenoCheckBox")
        Me.ModNitrogenoCheckBox.Name = "ModNitrogenoCheckBox"
        '
        'ModFitoCheckBox
        '
        resources.ApplyResources(Me.ModFitoCheckBox, "ModFitoCheckBox")
        Me.ModFitoCheckBox.Name = "ModFitoCheckBox"
        '
        'MCDatosGeneralesContaminantesDataGridView
        '
        Me.MCDatosGeneralesContaminantesDataGridView.AutoGenerateColumns = False
        Me.MCDatosGeneralesContaminantesDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.Coeficiente, Me.idCont, Me.CodEscenario})
        Me.MCDatosGeneralesContaminantesDataGridView.DataSource = Me.MCDatosGeneralesContaminantesBindingSource
        resources.ApplyResources(Me.MCDatosGeneralesContaminantesDataGridView, "MCDatosGeneralesContaminantesDataGridView")
        Me.MCDatosGeneralesContaminantesDataGridView.MultiSelect = False
        Me.MCDatosGeneralesContaminantesDataGridView.Name = "MCDatosGeneralesContaminantesDataGridView"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "NombreContaminante"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Coeficiente
        '
        Me.Coeficiente.DataPropertyName = "ValorTectaContaminante"
        resources.ApplyResources(Me.Coeficiente, "Coeficiente")
        Me.Coeficiente.Name = "Coeficiente"
        Me.Coeficiente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'idCont
        '
        Me.idCont.DataPropertyName = "IdCont"
        resources.ApplyResources(Me.idCont, "idCont")
        Me.idCont.Name = "idCont"
        Me.idCont.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CodEscenario
        '
        Me.CodEscenario.DataPropertyName = "CodEscenario"
        resources.ApplyResources(Me.CodEscenario, "CodEscenario")
        Me.CodEscenario.Name = "CodEscenario"
        Me.CodEscenario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MCDatosGeneralesContaminantesBindingSource
        '
        Me.MCDatosGeneralesContaminantesBindingSource.DataMember = "MCDatosGeneralesContaminantes"
        Me.MCDatosGeneralesContaminantesBindingSource.DataSource = Me.AQTDataSet
        '
        'txtArchivoAportaciones
        '
        Me.txtArchivoAportaciones.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MC_DatosGeneralesBindingSource, "ArchAport", True))
        resources.ApplyResources(Me.txtArchivoAportaciones, "txtArchivoAportaciones")
        Me.txtArchivoAportaciones.Name = "txtArchivoAportaciones"
        '
        'btnExaminar
        '
        resources.ApplyResources(Me.btnExaminar, "btnExaminar")
        Me.btnExaminar.Name = "btnExaminar"
        Me.btnExaminar.UseVisualStyleBackColor = True
        '
        'grbDatosCalibracion
        '
        Me.grbDatosCalibracion.Controls.Add(Me.btnVerConducciones)
        Me.grbDatosCalibracion.Controls.Add(Me.btnVerEmbalses)
        Me.grbDatosCalibracion.Controls.Add(Me.chkConducciones)
        Me.grbDatosCalibracion.Controls.Add(Me.chkEmbalses)
        resources.ApplyResources(Me.grbDatosCalibracion, "grbDatosCalibracion")
        Me.grbDatosCalibracion.Name = "grbDatosCalibracion"
        Me.grbDatosCalibracion.TabStop = False
        '
        'btnVerConducciones
        '
        resources.ApplyResources(Me.btnVerConducciones, "btnVerConducciones")
        Me.btnVerConducciones.Name = "btnVerConducciones"
        Me.btnVerConducciones.UseVisualStyleBackColor = True
        '
        'btnVerEmbalses
        '
        resources.ApplyResources(Me.btnVerEmbalses, "btnVerEmbalses")
        Me.btnVerEmbalses.Name = "btnVerEmbalses"
        Me.btnVerEmbalses.UseVisualStyleBackColor = True
        '
        'chkConducciones
        '
        resources.ApplyResources(Me.chkConducciones, "chkConducciones")
        Me.chkConducciones.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.MCArchivosSimulacionBindingSource, "IndCondCalibr", True))
        Me.chkConducciones.Name = "chkConducciones"
        Me.chkConducciones.UseVisualStyleBackColor = True
        '
        'MCArchivosSimulacionBindingSource
        '
        Me.MCArchivosSimulacionBindingSource.DataMember = "MC_ArchivosSimulacion"
        Me.MCArchivosSimulacionBindingSource.DataSource = Me.AQTDataSet
        '
        'chkEmbalses
        '
        resources.ApplyResources(Me.chkEmbalses, "chkEmbalses")
        Me.chkEmbalses.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.MCArchivosSimulacionBindingSource, "IndEmbCalibr", True))
        Me.chkEmbalses.Name = "chkEmbalses"
        Me.chkEmbalses.UseVisualStyleBackColor = True
        '
        'grbOxiDisuelto
        '
        Me.grbOxiDisuelto.Controls.Add(Me.ModFitoCheckBox)
        Me.grbOxiDisuelto.Controls.Add(Me.ModODCheckBox)
        Me.grbOxiDisuelto.Controls.Add(Me.ModNitrogenoCheckBox)
        resources.ApplyResources(Me.grbOxiDisuelto, "grbOxiDisuelto")
        Me.grbOxiDisuelto.Name = "grbOxiDisuelto"
        Me.grbOxiDisuelto.TabStop = False
        '
        'grbModTemperatura
        '
        Me.grbModTemperatura.Controls.Add(Me.rbMetBalance)
        Me.grbModTemperatura.Controls.Add(Me.rbMetLineal)
        Me.grbModTemperatura.Controls.Add(Me.ModTemperCheckBox)
        resources.ApplyResources(Me.grbModTemperatura, "grbModTemperatura")
        Me.grbModTemperatura.Name = "grbModTemperatura"
        Me.grbModTemperatura.TabStop = False
        '
        'rbMetBalance
        '
        resources.ApplyResources(Me.rbMetBalance, "rbMetBalance")
        Me.rbMetBalance.Name = "rbMetBalance"
        Me.rbMetBalance.TabStop = True
        Me.rbMetBalance.UseVisualStyleBackColor = True
        '
        'rbMetLineal
        '
        resources.ApplyResources(Me.rbMetLineal, "rbMetLineal")
        Me.rbMetLineal.Name = "rbMetLineal"
        Me.rbMetLineal.TabStop = True
        Me.rbMetLineal.UseVisualStyleBackColor = True
        '
        'grbContaminantesArbitrarios
        '
        Me.grbContaminantesArbitrarios.Controls.Add(Me.MCDatosGeneralesContaminantesDataGridView)
        resources.ApplyResources(Me.grbContaminantesArbitrarios, "grbContaminantesArbitrarios")
        Me.grbContaminantesArbitrarios.Name = "grbContaminantesArbitrarios"
        Me.grbContaminantesArbitrarios.TabStop = False
        '
        'grbContaminantesToxicos
        '
        Me.grbContaminantesToxicos.Controls.Add(Me.ToxicosDataGridView)
        resources.ApplyResources(Me.grbContaminantesToxicos, "grbContaminantesToxicos")
        Me.grbContaminantesToxicos.Name = "grbContaminantesToxicos"
        Me.grbContaminantesToxicos.TabStop = False
        '
        'ToxicosDataGridView
        '
        Me.ToxicosDataGridView.AutoGenerateColumns = False
        Me.ToxicosDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NombreContaminanteToxico, Me.CoeficienteToxico, Me.idContToxico, Me.CodEscenarioToxico})
        Me.ToxicosDataGridView.DataSource = Me.MCTXDatosGeneralesBindingSource
        resources.ApplyResources(Me.ToxicosDataGridView, "ToxicosDataGridView")
        Me.ToxicosDataGridView.MultiSelect = False
        Me.ToxicosDataGridView.Name = "ToxicosDataGridView"
        '
        'NombreContaminanteToxico
        '
        Me.NombreContaminanteToxico.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NombreContaminanteToxico.DataPropertyName = "NombreContaminante"
        resources.ApplyResources(Me.NombreContaminanteToxico, "NombreContaminanteToxico")
        Me.NombreContaminanteToxico.Name = "NombreContaminanteToxico"
        '
        'CoeficienteToxico
        '
        Me.CoeficienteToxico.DataPropertyName = "Valor"
        resources.ApplyResources(Me.CoeficienteToxico, "CoeficienteToxico")
        Me.CoeficienteToxico.Name = "CoeficienteToxico"
        '
        'idContToxico
        '
        Me.idContToxico.DataPropertyName = "idCont"
        resources.ApplyResources(Me.idContToxico, "idContToxico")
        Me.idContToxico.Name = "idContToxico"
        '
        'CodEscenarioToxico
        '
        Me.CodEscenarioToxico.DataPropertyName = "CodEscenario"
        resources.ApplyResources(Me.CodEscenarioToxico, "CodEscenarioToxico")
        Me.CodEscenarioToxico.Name = "CodEscenarioToxico"
        Me.CodEscenarioToxico.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MCTXDatosGeneralesBindingSource
        '
        Me.MCTXDatosGeneralesBindingSource.DataMember = "MCTX_DatosGenerales"
        Me.MCTXDatosGeneralesBindingSource.DataSource = Me.AQTDataSet
        '
        'MODToxicosCheckBox
        '
        resources.ApplyResources(Me.MODToxicosCheckBox, "MODToxicosCheckBox")
        Me.MODToxicosCheckBox.Name = "MODToxicosCheckBox"
        '
        'OpcionesCalidad
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.MODToxicosCheckBox)
        Me.Controls.Add(Me.grbContaminantesToxicos)
        Me.Controls.Add(Me.grbContaminantesArbitrarios)
        Me.Controls.Add(Me.grbModTemperatura)
        Me.Controls.Add(Me.grbOxiDisuelto)
        Me.Controls.Add(Me.grbDatosCalibracion)
        Me.Controls.Add(Me.btnExaminar)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.txtArchivoAportaciones)
        Me.Controls.Add(Me.IdModeloTextBox)
        Me.Controls.Add(Titulo1Label)
        Me.Controls.Add(Me.Titulo1TextBox)
        Me.Controls.Add(Titulo2Label)
        Me.Controls.Add(Me.Titulo2TextBox)
        Me.Controls.Add(Me.ModContArbitrariosTextBox)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OpcionesCalidad"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.MC_DatosGeneralesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCDatosGeneralesContaminantesDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCDatosGeneralesContaminantesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbDatosCalibracion.ResumeLayout(False)
        Me.grbDatosCalibracion.PerformLayout()
        CType(Me.MCArchivosSimulacionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbOxiDisuelto.ResumeLayout(False)
        Me.grbModTemperatura.ResumeLayout(False)
        Me.grbModTemperatura.PerformLayout()
        Me.grbContaminantesArbitrarios.ResumeLayout(False)
        Me.grbContaminantesToxicos.ResumeLayout(False)
        CType(Me.ToxicosDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCTXDatosGeneralesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents MC_DatosGeneralesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents IdModeloTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Titulo1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Titulo2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ModTemperCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ModContArbitrariosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ModODCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ModNitrogenoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ModFitoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MCDatosGeneralesContaminantesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MCDatosGeneralesContaminantesDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents txtArchivoAportaciones As System.Windows.Forms.TextBox
    Friend WithEvents btnExaminar As System.Windows.Forms.Button
    Friend WithEvents grbDatosCalibracion As System.Windows.Forms.GroupBox
    Friend WithEvents chkConducciones As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmbalses As System.Windows.Forms.CheckBox
    Friend WithEvents grbOxiDisuelto As System.Windows.Forms.GroupBox
    Friend WithEvents btnVerConducciones As System.Windows.Forms.Button
    Friend WithEvents btnVerEmbalses As System.Windows.Forms.Button
    Friend WithEvents MCArchivosSimulacionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents grbModTemperatura As System.Windows.Forms.GroupBox
    Friend WithEvents rbMetBalance As System.Windows.Forms.RadioButton
    Friend WithEvents rbMetLineal As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Coeficiente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idCont As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodEscenario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grbContaminantesArbitrarios As System.Windows.Forms.GroupBox
    Friend WithEvents grbContaminantesToxicos As System.Windows.Forms.GroupBox
    Friend WithEvents ToxicosDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents MODToxicosCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MCTXDatosGeneralesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NombreContaminanteToxico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CoeficienteToxico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idContToxico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodEscenarioToxico As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SimRiskDatosEstadisticos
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SimRiskDatosEstadisticos))
        Me.cmbTipoElemento = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.lstListaElementos = New System.Windows.Forms.ListBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.dwRiesgoEmbalse = New System.Windows.Forms.DataGridView
        Me.colRiesgoCodEscenario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRiesgoCodElemento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRiesgoTipoDato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ValorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RKEstadisticasBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.grpCalcProb = New System.Windows.Forms.GroupBox
        Me.dwCalcProb = New System.Windows.Forms.DataGridView
        Me.colProbcodEscenario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colProbCodElemento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colProbTipoDato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ValorDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox7.SuspendLayout()
        CType(Me.dwRiesgoEmbalse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RKEstadisticasBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCalcProb.SuspendLayout()
        CType(Me.dwCalcProb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbTipoElemento
        '
        resources.ApplyResources(Me.cmbTipoElemento, "cmbTipoElemento")
        Me.cmbTipoElemento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoElemento.FormattingEnabled = True
        Me.cmbTipoElemento.Items.AddRange(New Object() {resources.GetString("cmbTipoElemento.Items"), resources.GetString("cmbTipoElemento.Items1"), resources.GetString("cmbTipoElemento.Items2"), resources.GetString("cmbTipoElemento.Items3")})
        Me.cmbTipoElemento.Name = "cmbTipoElemento"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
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
        'lstListaElementos
        '
        resources.ApplyResources(Me.lstListaElementos, "lstListaElementos")
        Me.lstListaElementos.DisplayMember = "Nombre"
        Me.lstListaElementos.FormattingEnabled = True
        Me.lstListaElementos.Name = "lstListaElementos"
        '
        'GroupBox7
        '
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Controls.Add(Me.dwRiesgoEmbalse)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'dwRiesgoEmbalse
        '
        resources.ApplyResources(Me.dwRiesgoEmbalse, "dwRiesgoEmbalse")
        Me.dwRiesgoEmbalse.AutoGenerateColumns = False
        Me.dwRiesgoEmbalse.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwRiesgoEmbalse.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colRiesgoCodEscenario, Me.colRiesgoCodElemento, Me.colRiesgoTipoDato, Me.ValorDataGridViewTextBoxColumn})
        Me.dwRiesgoEmbalse.DataSource = Me.RKEstadisticasBindingSource
        Me.dwRiesgoEmbalse.Name = "dwRiesgoEmbalse"
        '
        'colRiesgoCodEscenario
        '
        Me.colRiesgoCodEscenario.DataPropertyName = "CodEscenario"
        resources.ApplyResources(Me.colRiesgoCodEscenario, "colRiesgoCodEscenario")
        Me.colRiesgoCodEscenario.Name = "colRiesgoCodEscenario"
        '
        'colRiesgoCodElemento
        '
        Me.colRiesgoCodElemento.DataPropertyName = "CodElemento"
        resources.ApplyResources(Me.colRiesgoCodElemento, "colRiesgoCodElemento")
        Me.colRiesgoCodElemento.Name = "colRiesgoCodElemento"
        '
        'colRiesgoTipoDato
        '
        Me.colRiesgoTipoDato.DataPropertyName = "TipoDato"
        resources.ApplyResources(Me.colRiesgoTipoDato, "colRiesgoTipoDato")
        Me.colRiesgoTipoDato.Name = "colRiesgoTipoDato"
        '
        'ValorDataGridViewTextBoxColumn
        '
        Me.ValorDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ValorDataGridViewTextBoxColumn.DataPropertyName = "Valor"
        resources.ApplyResources(Me.ValorDataGridViewTextBoxColumn, "ValorDataGridViewTextBoxColumn")
        Me.ValorDataGridViewTextBoxColumn.Name = "ValorDataGridViewTextBoxColumn"
        '
        'RKEstadisticasBindingSource
        '
        Me.RKEstadisticasBindingSource.DataSource = GetType(AQTData.AQTDataSet.RK_EstadisticasDataTable)
        '
        'grpCalcProb
        '
        resources.ApplyResources(Me.grpCalcProb, "grpCalcProb")
        Me.grpCalcProb.Controls.Add(Me.dwCalcProb)
        Me.grpCalcProb.Name = "grpCalcProb"
        Me.grpCalcProb.TabStop = False
        '
        'dwCalcProb
        '
        resources.ApplyResources(Me.dwCalcProb, "dwCalcProb")
        Me.dwCalcProb.AutoGenerateColumns = False
        Me.dwCalcProb.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwCalcProb.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colProbcodEscenario, Me.colProbCodElemento, Me.colProbTipoDato, Me.ValorDataGridViewTextBoxColumn1})
        Me.dwCalcProb.DataSource = Me.RKEstadisticasBindingSource
        Me.dwCalcProb.Name = "dwCalcProb"
        '
        'colProbcodEscenario
        '
        Me.colProbcodEscenario.DataPropertyName = "CodEscenario"
        resources.ApplyResources(Me.colProbcodEscenario, "colProbcodEscenario")
        Me.colProbcodEscenario.Name = "colProbcodEscenario"
        '
        'colProbCodElemento
        '
        Me.colProbCodElemento.DataPropertyName = "CodElemento"
        resources.ApplyResources(Me.colProbCodElemento, "colProbCodElemento")
        Me.colProbCodElemento.Name = "colProbCodElemento"
        '
        'colProbTipoDato
        '
        Me.colProbTipoDato.DataPropertyName = "TipoDato"
        resources.ApplyResources(Me.colProbTipoDato, "colProbTipoDato")
        Me.colProbTipoDato.Name = "colProbTipoDato"
        '
        'ValorDataGridViewTextBoxColumn1
        '
        Me.ValorDataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ValorDataGridViewTextBoxColumn1.DataPropertyName = "Valor"
        resources.ApplyResources(Me.ValorDataGridViewTextBoxColumn1, "ValorDataGridViewTextBoxColumn1")
        Me.ValorDataGridViewTextBoxColumn1.Name = "ValorDataGridViewTextBoxColumn1"
        '
        'SimRiskDatosEstadisticos
        '
        Me.AcceptButton = Me.btnAceptar
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelar
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.grpCalcProb)
        Me.Controls.Add(Me.lstListaElementos)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbTipoElemento)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "SimRiskDatosEstadisticos"
        Me.ShowInTaskbar = False
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.dwRiesgoEmbalse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RKEstadisticasBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCalcProb.ResumeLayout(False)
        CType(Me.dwCalcProb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbTipoElemento As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents lstListaElementos As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents dwRiesgoEmbalse As System.Windows.Forms.DataGridView
    Friend WithEvents grpCalcProb As System.Windows.Forms.GroupBox
    Friend WithEvents dwCalcProb As System.Windows.Forms.DataGridView
    Friend WithEvents RKEstadisticasBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colRiesgoCodEscenario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRiesgoCodElemento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRiesgoTipoDato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProbcodEscenario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProbCodElemento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProbTipoDato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValorDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

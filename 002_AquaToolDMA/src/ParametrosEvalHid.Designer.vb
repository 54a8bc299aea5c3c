<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ParametrosEvalHid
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
        Dim NomEscenarioLabel As System.Windows.Forms.Label
        Dim NomModeloLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ParametrosEvalHid))
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.NomEscenarioTextBox = New System.Windows.Forms.TextBox()
        Me.EscenarioBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.NomModeloTextBox = New System.Windows.Forms.TextBox()
        Me.FechaInicial = New System.Windows.Forms.DateTimePicker()
        Me.FechaFinal = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rbMensual = New System.Windows.Forms.RadioButton()
        Me.rbDiaria = New System.Windows.Forms.RadioButton()
        Me.txtSimulación = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EscenarioTableAdapter = New AQTData.AQTDataSetTableAdapters.EscenarioTableAdapter()
        NomEscenarioLabel = New System.Windows.Forms.Label()
        NomModeloLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        CType(Me.EscenarioBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NomEscenarioLabel
        '
        resources.ApplyResources(NomEscenarioLabel, "NomEscenarioLabel")
        NomEscenarioLabel.Name = "NomEscenarioLabel"
        '
        'NomModeloLabel
        '
        resources.ApplyResources(NomModeloLabel, "NomModeloLabel")
        NomModeloLabel.Name = "NomModeloLabel"
        '
        'Label1
        '
        resources.ApplyResources(Label1, "Label1")
        Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Label2, "Label2")
        Label2.Name = "Label2"
        '
        'btnAceptar
        '
        resources.ApplyResources(Me.btnAceptar, "btnAceptar")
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
        'NomEscenarioTextBox
        '
        Me.NomEscenarioTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "NomEscenario", True))
        resources.ApplyResources(Me.NomEscenarioTextBox, "NomEscenarioTextBox")
        Me.NomEscenarioTextBox.Name = "NomEscenarioTextBox"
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
        'NomModeloTextBox
        '
        Me.NomModeloTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "NomModelo", True))
        resources.ApplyResources(Me.NomModeloTextBox, "NomModeloTextBox")
        Me.NomModeloTextBox.Name = "NomModeloTextBox"
        '
        'FechaInicial
        '
        Me.FechaInicial.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.EscenarioBindingSource, "EHDFechaIniNull", True))
        Me.FechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.FechaInicial, "FechaInicial")
        Me.FechaInicial.Name = "FechaInicial"
        '
        'FechaFinal
        '
        Me.FechaFinal.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.EscenarioBindingSource, "EHDFechaFinNull", True))
        Me.FechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.FechaFinal, "FechaFinal")
        Me.FechaFinal.Name = "FechaFinal"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.rbMensual)
        Me.GroupBox1.Controls.Add(Me.rbDiaria)
        Me.GroupBox1.Controls.Add(Me.txtSimulación)
        Me.GroupBox1.Controls.Add(Me.Label3)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'rbMensual
        '
        resources.ApplyResources(Me.rbMensual, "rbMensual")
        Me.rbMensual.Name = "rbMensual"
        Me.rbMensual.TabStop = True
        Me.rbMensual.UseVisualStyleBackColor = True
        '
        'rbDiaria
        '
        resources.ApplyResources(Me.rbDiaria, "rbDiaria")
        Me.rbDiaria.Name = "rbDiaria"
        Me.rbDiaria.TabStop = True
        Me.rbDiaria.UseVisualStyleBackColor = True
        '
        'txtSimulación
        '
        resources.ApplyResources(Me.txtSimulación, "txtSimulación")
        Me.txtSimulación.Name = "txtSimulación"
        Me.txtSimulación.ReadOnly = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'EscenarioTableAdapter
        '
        Me.EscenarioTableAdapter.ClearBeforeFill = True
        '
        'ParametrosEvalHid
        '
        Me.AcceptButton = Me.btnAceptar
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelar
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.FechaFinal)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.FechaInicial)
        Me.Controls.Add(NomEscenarioLabel)
        Me.Controls.Add(Me.NomEscenarioTextBox)
        Me.Controls.Add(NomModeloLabel)
        Me.Controls.Add(Me.NomModeloTextBox)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ParametrosEvalHid"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.EscenarioBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents EscenarioBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EscenarioTableAdapter As AQTData.AQTDataSetTableAdapters.EscenarioTableAdapter
    Friend WithEvents NomEscenarioTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NomModeloTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FechaInicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents FechaFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rbMensual As RadioButton
    Friend WithEvents rbDiaria As RadioButton
    Friend WithEvents txtSimulación As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
End Class

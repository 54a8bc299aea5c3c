<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ParametrosOptiGes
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
        Dim Agnio1Label As System.Windows.Forms.Label
        Dim NumAgniosLabel As System.Windows.Forms.Label
        Dim NomModeloLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ParametrosOptiGes))
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.EscenarioBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.NomEscenarioTextBox = New System.Windows.Forms.TextBox()
        Me.Agnio1TextBox = New System.Windows.Forms.TextBox()
        Me.OTTamOptiTextBox = New System.Windows.Forms.TextBox()
        Me.NomModeloTextBox = New System.Windows.Forms.TextBox()
        Me.EscenarioTableAdapter = New AQTData.AQTDataSetTableAdapters.EscenarioTableAdapter()
        Me.ArchivoAportaciones = New System.Windows.Forms.OpenFileDialog()
        Me.OTNumOptiTextBox = New System.Windows.Forms.TextBox()
        Me.txtOTPerDatosInt = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtOTKByPass = New System.Windows.Forms.TextBox()
        Me.txtOTKDemandas = New System.Windows.Forms.TextBox()
        Me.txtOTKConducciones = New System.Windows.Forms.TextBox()
        NomEscenarioLabel = New System.Windows.Forms.Label()
        Agnio1Label = New System.Windows.Forms.Label()
        NumAgniosLabel = New System.Windows.Forms.Label()
        NomModeloLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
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
        'Agnio1Label
        '
        resources.ApplyResources(Agnio1Label, "Agnio1Label")
        Agnio1Label.Name = "Agnio1Label"
        '
        'NumAgniosLabel
        '
        resources.ApplyResources(NumAgniosLabel, "NumAgniosLabel")
        NumAgniosLabel.Name = "NumAgniosLabel"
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
        'Label3
        '
        resources.ApplyResources(Label3, "Label3")
        Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Label4, "Label4")
        Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Label5, "Label5")
        Label5.Name = "Label5"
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
        'NomEscenarioTextBox
        '
        Me.NomEscenarioTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "NomEscenario", True))
        resources.ApplyResources(Me.NomEscenarioTextBox, "NomEscenarioTextBox")
        Me.NomEscenarioTextBox.Name = "NomEscenarioTextBox"
        '
        'Agnio1TextBox
        '
        Me.Agnio1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "Agnio1", True))
        resources.ApplyResources(Me.Agnio1TextBox, "Agnio1TextBox")
        Me.Agnio1TextBox.Name = "Agnio1TextBox"
        '
        'OTTamOptiTextBox
        '
        Me.OTTamOptiTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "OTTamOpti", True))
        resources.ApplyResources(Me.OTTamOptiTextBox, "OTTamOptiTextBox")
        Me.OTTamOptiTextBox.Name = "OTTamOptiTextBox"
        '
        'NomModeloTextBox
        '
        Me.NomModeloTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "NomModelo", True))
        resources.ApplyResources(Me.NomModeloTextBox, "NomModeloTextBox")
        Me.NomModeloTextBox.Name = "NomModeloTextBox"
        '
        'EscenarioTableAdapter
        '
        Me.EscenarioTableAdapter.ClearBeforeFill = True
        '
        'ArchivoAportaciones
        '
        Me.ArchivoAportaciones.DefaultExt = "apo"
        resources.ApplyResources(Me.ArchivoAportaciones, "ArchivoAportaciones")
        Me.ArchivoAportaciones.RestoreDirectory = True
        '
        'OTNumOptiTextBox
        '
        Me.OTNumOptiTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "OTNumOpti", True))
        resources.ApplyResources(Me.OTNumOptiTextBox, "OTNumOptiTextBox")
        Me.OTNumOptiTextBox.Name = "OTNumOptiTextBox"
        '
        'txtOTPerDatosInt
        '
        Me.txtOTPerDatosInt.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "OTPerDatosInt", True))
        resources.ApplyResources(Me.txtOTPerDatosInt, "txtOTPerDatosInt")
        Me.txtOTPerDatosInt.Name = "txtOTPerDatosInt"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Label5)
        Me.GroupBox1.Controls.Add(Me.txtOTKByPass)
        Me.GroupBox1.Controls.Add(Label4)
        Me.GroupBox1.Controls.Add(Me.txtOTKDemandas)
        Me.GroupBox1.Controls.Add(Label3)
        Me.GroupBox1.Controls.Add(Me.txtOTKConducciones)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'txtOTKByPass
        '
        Me.txtOTKByPass.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "OTKByPass", True))
        resources.ApplyResources(Me.txtOTKByPass, "txtOTKByPass")
        Me.txtOTKByPass.Name = "txtOTKByPass"
        '
        'txtOTKDemandas
        '
        Me.txtOTKDemandas.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "OTKDemandas", True))
        resources.ApplyResources(Me.txtOTKDemandas, "txtOTKDemandas")
        Me.txtOTKDemandas.Name = "txtOTKDemandas"
        '
        'txtOTKConducciones
        '
        Me.txtOTKConducciones.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "OTKConducciones", True))
        resources.ApplyResources(Me.txtOTKConducciones, "txtOTKConducciones")
        Me.txtOTKConducciones.Name = "txtOTKConducciones"
        '
        'ParametrosOptiGes
        '
        Me.AcceptButton = Me.btnAceptar
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelar
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.txtOTPerDatosInt)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.OTNumOptiTextBox)
        Me.Controls.Add(NomEscenarioLabel)
        Me.Controls.Add(Me.NomEscenarioTextBox)
        Me.Controls.Add(Agnio1Label)
        Me.Controls.Add(Me.Agnio1TextBox)
        Me.Controls.Add(NumAgniosLabel)
        Me.Controls.Add(Me.OTTamOptiTextBox)
        Me.Controls.Add(NomModeloLabel)
        Me.Controls.Add(Me.NomModeloTextBox)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ParametrosOptiGes"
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
    Friend WithEvents Agnio1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents OTTamOptiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NomModeloTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ArchivoAportaciones As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OTNumOptiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents txtOTPerDatosInt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtOTKByPass As TextBox
    Friend WithEvents txtOTKDemandas As TextBox
    Friend WithEvents txtOTKConducciones As TextBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NuevoProyecto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NuevoProyecto))
        Dim NomEscenarioLabel As System.Windows.Forms.Label
        Dim Agnio1Label As System.Windows.Forms.Label
        Dim NumAgniosLabel As System.Windows.Forms.Label
        Dim PathEscenarioLabel As System.Windows.Forms.Label
        Dim ArchAportLabel As System.Windows.Forms.Label
        Dim NomModeloLabel As System.Windows.Forms.Label
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.NomEscenarioTextBox = New System.Windows.Forms.TextBox()
        Me.EscenarioBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.Agnio1TextBox = New System.Windows.Forms.TextBox()
        Me.NumAgniosTextBox = New System.Windows.Forms.TextBox()
        Me.ArchTopoTextBox = New System.Windows.Forms.TextBox()
        Me.PathEscenarioTextBox = New System.Windows.Forms.TextBox()
        Me.ArchAportTextBox = New System.Windows.Forms.TextBox()
        Me.NomModeloTextBox = New System.Windows.Forms.TextBox()
        Me.btnExaminarAport = New System.Windows.Forms.Button()
        Me.ArchivoAportaciones = New System.Windows.Forms.OpenFileDialog()
        Me.cmbVersion = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.EscenarioTableAdapter = New AQTData.AQTDataSetTableAdapters.EscenarioTableAdapter()
        NomEscenarioLabel = New System.Windows.Forms.Label()
        Agnio1Label = New System.Windows.Forms.Label()
        NumAgniosLabel = New System.Windows.Forms.Label()
        PathEscenarioLabel = New System.Windows.Forms.Label()
        ArchAportLabel = New System.Windows.Forms.Label()
        NomModeloLabel = New System.Windows.Forms.Label()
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
        'PathEscenarioLabel
        '
        resources.ApplyResources(PathEscenarioLabel, "PathEscenarioLabel")
        PathEscenarioLabel.Name = "PathEscenarioLabel"
        '
        'ArchAportLabel
        '
        resources.ApplyResources(ArchAportLabel, "ArchAportLabel")
        ArchAportLabel.Name = "ArchAportLabel"
        '
        'NomModeloLabel
        '
        resources.ApplyResources(NomModeloLabel, "NomModeloLabel")
        NomModeloLabel.Name = "NomModeloLabel"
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
        resources.ApplyResources(Me.NomEscenarioTextBox, "NomEscenarioTextBox")
        Me.NomEscenarioTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "NomEscenario", True))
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
        'Agnio1TextBox
        '
        resources.ApplyResources(Me.Agnio1TextBox, "Agnio1TextBox")
        Me.Agnio1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "Agnio1", True))
        Me.Agnio1TextBox.Name = "Agnio1TextBox"
        '
        'NumAgniosTextBox
        '
        resources.ApplyResources(Me.NumAgniosTextBox, "NumAgniosTextBox")
        Me.NumAgniosTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "NumAgnios", True))
        Me.NumAgniosTextBox.Name = "NumAgniosTextBox"
        '
        'ArchTopoTextBox
        '
        resources.ApplyResources(Me.ArchTopoTextBox, "ArchTopoTextBox")
        Me.ArchTopoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "ArchTopo", True))
        Me.ArchTopoTextBox.Name = "ArchTopoTextBox"
        '
        'PathEscenarioTextBox
        '
        resources.ApplyResources(Me.PathEscenarioTextBox, "PathEscenarioTextBox")
        Me.PathEscenarioTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "PathEscenario", True))
        Me.PathEscenarioTextBox.Name = "PathEscenarioTextBox"
        '
        'ArchAportTextBox
        '
        resources.ApplyResources(Me.ArchAportTextBox, "ArchAportTextBox")
        Me.ArchAportTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "ArchAport", True))
        Me.ArchAportTextBox.Name = "ArchAportTextBox"
        '
        'NomModeloTextBox
        '
        resources.ApplyResources(Me.NomModeloTextBox, "NomModeloTextBox")
        Me.NomModeloTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EscenarioBindingSource, "NomModelo", True))
        Me.NomModeloTextBox.Name = "NomModeloTextBox"
        '
        'btnExaminarAport
        '
        resources.ApplyResources(Me.btnExaminarAport, "btnExaminarAport")
        Me.btnExaminarAport.Name = "btnExaminarAport"
        Me.btnExaminarAport.UseVisualStyleBackColor = True
        '
        'ArchivoAportaciones
        '
        Me.ArchivoAportaciones.DefaultExt = "apo"
        resources.ApplyResources(Me.ArchivoAportaciones, "ArchivoAportaciones")
        Me.ArchivoAportaciones.RestoreDirectory = True
        '
        'cmbVersion
        '
        resources.ApplyResources(Me.cmbVersion, "cmbVersion")
        Me.cmbVersion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVersion.FormattingEnabled = True
        Me.cmbVersion.Name = "cmbVersion"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbVersion)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'EscenarioTableAdapter
        '
        Me.EscenarioTableAdapter.ClearBeforeFill = True
        '
        'NuevoProyecto
        '
        Me.AcceptButton = Me.btnAceptar
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelar
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnExaminarAport)
        Me.Controls.Add(NomEscenarioLabel)
        Me.Controls.Add(Me.NomEscenarioTextBox)
        Me.Controls.Add(Agnio1Label)
        Me.Controls.Add(Me.Agnio1TextBox)
        Me.Controls.Add(NumAgniosLabel)
        Me.Controls.Add(Me.NumAgniosTextBox)
        Me.Controls.Add(Me.ArchTopoTextBox)
        Me.Controls.Add(PathEscenarioLabel)
        Me.Controls.Add(Me.PathEscenarioTextBox)
        Me.Controls.Add(ArchAportLabel)
        Me.Controls.Add(Me.ArchAportTextBox)
        Me.Controls.Add(NomModeloLabel)
        Me.Controls.Add(Me.NomModeloTextBox)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NuevoProyecto"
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
    Friend WithEvents NumAgniosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ArchTopoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PathEscenarioTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ArchAportTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NomModeloTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnExaminarAport As System.Windows.Forms.Button
    Friend WithEvents ArchivoAportaciones As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmbVersion As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Capa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Capa))
        Dim CapaLabel As System.Windows.Forms.Label
        Dim CampoIDLabel As System.Windows.Forms.Label
        Dim CampoEtiquetaLabel As System.Windows.Forms.Label
        Dim GrupoLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim LabelArea As System.Windows.Forms.Label
        Me.LB_ShapefilePath = New System.Windows.Forms.Label()
        Me.GisCapasBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.CapaTextBox = New System.Windows.Forms.TextBox()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.CampoID = New System.Windows.Forms.ComboBox()
        Me.GisCapasTableAdapter = New AQTData.AQTDataSetTableAdapters.GisCapasTableAdapter()
        Me.btnVerDatos = New System.Windows.Forms.Button()
        Me.CampoEtiqueta = New System.Windows.Forms.ComboBox()
        Me.TipoMasaAgua = New System.Windows.Forms.ComboBox()
        Me.TAuxFuncionesCapaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TAuxFuncionesCapaTableAdapter = New AQTData.AQTDataSetTableAdapters.TAuxFuncionesCapaTableAdapter()
        Me.cmbGrupo = New System.Windows.Forms.ComboBox()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.CampoArea = New System.Windows.Forms.ComboBox()
        CapaLabel = New System.Windows.Forms.Label()
        CampoIDLabel = New System.Windows.Forms.Label()
        CampoEtiquetaLabel = New System.Windows.Forms.Label()
        GrupoLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        LabelArea = New System.Windows.Forms.Label()
        CType(Me.GisCapasBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TAuxFuncionesCapaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CapaLabel
        '
        resources.ApplyResources(CapaLabel, "CapaLabel")
        CapaLabel.Name = "CapaLabel"
        '
        'CampoIDLabel
        '
        resources.ApplyResources(CampoIDLabel, "CampoIDLabel")
        CampoIDLabel.Name = "CampoIDLabel"
        '
        'CampoEtiquetaLabel
        '
        resources.ApplyResources(CampoEtiquetaLabel, "CampoEtiquetaLabel")
        CampoEtiquetaLabel.Name = "CampoEtiquetaLabel"
        '
        'GrupoLabel
        '
        resources.ApplyResources(GrupoLabel, "GrupoLabel")
        GrupoLabel.Name = "GrupoLabel"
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
        'LabelArea
        '
        resources.ApplyResources(LabelArea, "LabelArea")
        LabelArea.Name = "LabelArea"
        '
        'LB_ShapefilePath
        '
        resources.ApplyResources(Me.LB_ShapefilePath, "LB_ShapefilePath")
        Me.LB_ShapefilePath.Name = "LB_ShapefilePath"
        '
        'GisCapasBindingSource
        '
        Me.GisCapasBindingSource.DataMember = "GisCapas"
        Me.GisCapasBindingSource.DataSource = Me.AQTDataSet
        '
        'AQTDataSet
        '
        Me.AQTDataSet.DataSetName = "AQTDataSet"
        Me.AQTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CapaTextBox
        '
        Me.CapaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GisCapasBindingSource, "Capa", True))
        resources.ApplyResources(Me.CapaTextBox, "CapaTextBox")
        Me.CapaTextBox.Name = "CapaTextBox"
        '
        'btnAceptar
        '
        resources.ApplyResources(Me.btnAceptar, "btnAceptar")
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'CampoID
        '
        Me.CampoID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GisCapasBindingSource, "CampoID", True))
        Me.CampoID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CampoID.FormattingEnabled = True
        resources.ApplyResources(Me.CampoID, "CampoID")
        Me.CampoID.Name = "CampoID"
        '
        'GisCapasTableAdapter
        '
        Me.GisCapasTableAdapter.ClearBeforeFill = True
        '
        'btnVerDatos
        '
        resources.ApplyResources(Me.btnVerDatos, "btnVerDatos")
        Me.btnVerDatos.Name = "btnVerDatos"
        Me.btnVerDatos.UseVisualStyleBackColor = True
        '
        'CampoEtiqueta
        '
        Me.CampoEtiqueta.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GisCapasBindingSource, "CampoEtiqueta", True))
        Me.CampoEtiqueta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CampoEtiqueta.FormattingEnabled = True
        resources.ApplyResources(Me.CampoEtiqueta, "CampoEtiqueta")
        Me.CampoEtiqueta.Name = "CampoEtiqueta"
        '
        'TipoMasaAgua
        '
        Me.TipoMasaAgua.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.GisCapasBindingSource, "CodTipoMasa", True))
        Me.TipoMasaAgua.DataSource = Me.TAuxFuncionesCapaBindingSource
        Me.TipoMasaAgua.DisplayMember = "Funcion"
        Me.TipoMasaAgua.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TipoMasaAgua.FormattingEnabled = True
        resources.ApplyResources(Me.TipoMasaAgua, "TipoMasaAgua")
        Me.TipoMasaAgua.Name = "TipoMasaAgua"
        Me.TipoMasaAgua.ValueMember = "CodFuncion"
        '
        'TAuxFuncionesCapaBindingSource
        '
        Me.TAuxFuncionesCapaBindingSource.DataMember = "TAuxFuncionescapa"
        Me.TAuxFuncionesCapaBindingSource.DataSource = Me.AQTDataSet
        '
        'TAuxFuncionesCapaTableAdapter
        '
        Me.TAuxFuncionesCapaTableAdapter.ClearBeforeFill = True
        '
        'cmbGrupo
        '
        Me.cmbGrupo.CausesValidation = False
        Me.cmbGrupo.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.GisCapasBindingSource, "Grupo", True))
        Me.cmbGrupo.FormattingEnabled = True
        resources.ApplyResources(Me.cmbGrupo, "cmbGrupo")
        Me.cmbGrupo.Name = "cmbGrupo"
        '
        'btnCancelar
        '
        resources.ApplyResources(Me.btnCancelar, "btnCancelar")
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'CampoArea
        '
        Me.CampoArea.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GisCapasBindingSource, "CodArea", True))
        Me.CampoArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CampoArea, "CampoArea")
        Me.CampoArea.FormattingEnabled = True
        Me.CampoArea.Name = "CampoArea"
        '
        'Capa
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelar
        Me.ControlBox = False
        Me.Controls.Add(Me.CampoArea)
        Me.Controls.Add(LabelArea)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.LB_ShapefilePath)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.cmbGrupo)
        Me.Controls.Add(Me.TipoMasaAgua)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.CampoEtiqueta)
        Me.Controls.Add(Me.btnVerDatos)
        Me.Controls.Add(Me.CampoID)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(CapaLabel)
        Me.Controls.Add(Me.CapaTextBox)
        Me.Controls.Add(CampoIDLabel)
        Me.Controls.Add(CampoEtiquetaLabel)
        Me.Controls.Add(GrupoLabel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Capa"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        CType(Me.GisCapasBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TAuxFuncionesCapaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents GisCapasBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GisCapasTableAdapter As AQTData.AQTDataSetTableAdapters.GisCapasTableAdapter
    Friend WithEvents CapaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents CampoID As System.Windows.Forms.ComboBox
    Friend WithEvents btnVerDatos As System.Windows.Forms.Button
    Friend WithEvents CampoEtiqueta As System.Windows.Forms.ComboBox
    Friend WithEvents TipoMasaAgua As System.Windows.Forms.ComboBox
    Friend WithEvents TAuxFuncionesCapaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TAuxFuncionesCapaTableAdapter As AQTData.AQTDataSetTableAdapters.TAuxFuncionesCapaTableAdapter
    Friend WithEvents cmbGrupo As System.Windows.Forms.ComboBox
    Friend WithEvents LB_ShapefilePath As System.Windows.Forms.Label
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents CampoArea As System.Windows.Forms.ComboBox
End Class

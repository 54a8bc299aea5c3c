<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConduccionToxicosResto
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConduccionToxicosResto))
        Dim CttDegrColAguaLabel As System.Windows.Forms.Label
        Dim VlcVolatilizacionLabel As System.Windows.Forms.Label
        Dim VlcDifusionLabel As System.Windows.Forms.Label
        Dim CttDegrSedimentoLabel As System.Windows.Forms.Label
        Dim ConcInicSedimentoLabel As System.Windows.Forms.Label
        Me.CttDegrColAguaTextBox = New System.Windows.Forms.TextBox()
        Me.MCTX_ToxicosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.VlcVolatilizacionTextBox = New System.Windows.Forms.TextBox()
        Me.VlcDifusionTextBox = New System.Windows.Forms.TextBox()
        Me.CttDegrSedimentoTextBox = New System.Windows.Forms.TextBox()
        Me.ConcInicSedimentoTextBox = New System.Windows.Forms.TextBox()
        Me.MCTX_ToxicosTableAdapter = New AQTData.AQTDataSetTableAdapters.MCTX_ToxicosTableAdapter()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CttDegrColAguaLabel = New System.Windows.Forms.Label()
        VlcVolatilizacionLabel = New System.Windows.Forms.Label()
        VlcDifusionLabel = New System.Windows.Forms.Label()
        CttDegrSedimentoLabel = New System.Windows.Forms.Label()
        ConcInicSedimentoLabel = New System.Windows.Forms.Label()
        CType(Me.MCTX_ToxicosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CttDegrColAguaLabel
        '
        resources.ApplyResources(CttDegrColAguaLabel, "CttDegrColAguaLabel")
        CttDegrColAguaLabel.Name = "CttDegrColAguaLabel"
        '
        'VlcVolatilizacionLabel
        '
        resources.ApplyResources(VlcVolatilizacionLabel, "VlcVolatilizacionLabel")
        VlcVolatilizacionLabel.Name = "VlcVolatilizacionLabel"
        '
        'VlcDifusionLabel
        '
        resources.ApplyResources(VlcDifusionLabel, "VlcDifusionLabel")
        VlcDifusionLabel.Name = "VlcDifusionLabel"
        '
        'CttDegrSedimentoLabel
        '
        resources.ApplyResources(CttDegrSedimentoLabel, "CttDegrSedimentoLabel")
        CttDegrSedimentoLabel.Name = "CttDegrSedimentoLabel"
        '
        'ConcInicSedimentoLabel
        '
        resources.ApplyResources(ConcInicSedimentoLabel, "ConcInicSedimentoLabel")
        ConcInicSedimentoLabel.Name = "ConcInicSedimentoLabel"
        '
        'CttDegrColAguaTextBox
        '
        resources.ApplyResources(Me.CttDegrColAguaTextBox, "CttDegrColAguaTextBox")
        Me.CttDegrColAguaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTX_ToxicosBindingSource, "CttDegrColAgua", True))
        Me.CttDegrColAguaTextBox.Name = "CttDegrColAguaTextBox"
        '
        'MCTX_ToxicosBindingSource
        '
        Me.MCTX_ToxicosBindingSource.DataMember = "MCTX_Toxicos"
        Me.MCTX_ToxicosBindingSource.DataSource = Me.AQTDataSet
        '
        'AQTDataSet
        '
        Me.AQTDataSet.DataSetName = "AQTDataSet"
        Me.AQTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'VlcVolatilizacionTextBox
        '
        resources.ApplyResources(Me.VlcVolatilizacionTextBox, "VlcVolatilizacionTextBox")
        Me.VlcVolatilizacionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTX_ToxicosBindingSource, "VlcVolatilizacion", True))
        Me.VlcVolatilizacionTextBox.Name = "VlcVolatilizacionTextBox"
        '
        'VlcDifusionTextBox
        '
        resources.ApplyResources(Me.VlcDifusionTextBox, "VlcDifusionTextBox")
        Me.VlcDifusionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTX_ToxicosBindingSource, "VlcDifusion", True))
        Me.VlcDifusionTextBox.Name = "VlcDifusionTextBox"
        '
        'CttDegrSedimentoTextBox
        '
        resources.ApplyResources(Me.CttDegrSedimentoTextBox, "CttDegrSedimentoTextBox")
        Me.CttDegrSedimentoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTX_ToxicosBindingSource, "CttDegrSedimento", True))
        Me.CttDegrSedimentoTextBox.Name = "CttDegrSedimentoTextBox"
        '
        'ConcInicSedimentoTextBox
        '
        resources.ApplyResources(Me.ConcInicSedimentoTextBox, "ConcInicSedimentoTextBox")
        Me.ConcInicSedimentoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTX_ToxicosBindingSource, "ConcInicSedimento", True))
        Me.ConcInicSedimentoTextBox.Name = "ConcInicSedimentoTextBox"
        '
        'MCTX_ToxicosTableAdapter
        '
        Me.MCTX_ToxicosTableAdapter.ClearBeforeFill = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Name = "Label2"
        '
        'ConduccionToxicosResto
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(CttDegrColAguaLabel)
        Me.Controls.Add(Me.CttDegrColAguaTextBox)
        Me.Controls.Add(VlcVolatilizacionLabel)
        Me.Controls.Add(Me.VlcVolatilizacionTextBox)
        Me.Controls.Add(VlcDifusionLabel)
        Me.Controls.Add(Me.VlcDifusionTextBox)
        Me.Controls.Add(CttDegrSedimentoLabel)
        Me.Controls.Add(Me.CttDegrSedimentoTextBox)
        Me.Controls.Add(ConcInicSedimentoLabel)
        Me.Controls.Add(Me.ConcInicSedimentoTextBox)
        Me.Name = "ConduccionToxicosResto"
        CType(Me.MCTX_ToxicosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CttDegrColAguaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VlcVolatilizacionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VlcDifusionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CttDegrSedimentoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ConcInicSedimentoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents MCTX_ToxicosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MCTX_ToxicosTableAdapter As AQTData.AQTDataSetTableAdapters.MCTX_ToxicosTableAdapter
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class

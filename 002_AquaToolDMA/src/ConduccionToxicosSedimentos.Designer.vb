<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConduccionToxicosSedimentos
    Inherits System.Windows.Forms.UserControl

    'Métodos reemplazados
    '-------------------------------------------------------------------------------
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
    '-------------------------------------------------------------------------------

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConduccionToxicosSedimentos))
        Dim TxVlcSedimLabel As System.Windows.Forms.Label
        Dim TxVlcResuspLabel As System.Windows.Forms.Label
        Dim TxVlcCompacLabel As System.Windows.Forms.Label
        Dim TXDensSedimLabel As System.Windows.Forms.Label
        Dim TxPorosSedimLabel As System.Windows.Forms.Label
        Dim TxAltSedimLabel As System.Windows.Forms.Label
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.TxVlcSedimTextBox = New System.Windows.Forms.TextBox()
        Me.TxVlcResuspTextBox = New System.Windows.Forms.TextBox()
        Me.TxVlcCompacTextBox = New System.Windows.Forms.TextBox()
        Me.TXDensSedimTextBox = New System.Windows.Forms.TextBox()
        Me.TxPorosSedimTextBox = New System.Windows.Forms.TextBox()
        Me.TxAltSedimTextBox = New System.Windows.Forms.TextBox()
        Me.MCTX_SolidosSuspBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        TxVlcSedimLabel = New System.Windows.Forms.Label()
        TxVlcResuspLabel = New System.Windows.Forms.Label()
        TxVlcCompacLabel = New System.Windows.Forms.Label()
        TXDensSedimLabel = New System.Windows.Forms.Label()
        TxPorosSedimLabel = New System.Windows.Forms.Label()
        TxAltSedimLabel = New System.Windows.Forms.Label()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCTX_SolidosSuspBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxVlcSedimLabel
        '
        resources.ApplyResources(TxVlcSedimLabel, "TxVlcSedimLabel")
        TxVlcSedimLabel.Name = "TxVlcSedimLabel"
        '
        'TxVlcResuspLabel
        '
        resources.ApplyResources(TxVlcResuspLabel, "TxVlcResuspLabel")
        TxVlcResuspLabel.Name = "TxVlcResuspLabel"
        '
        'TxVlcCompacLabel
        '
        resources.ApplyResources(TxVlcCompacLabel, "TxVlcCompacLabel")
        TxVlcCompacLabel.Name = "TxVlcCompacLabel"
        '
        'TXDensSedimLabel
        '
        resources.ApplyResources(TXDensSedimLabel, "TXDensSedimLabel")
        TXDensSedimLabel.Name = "TXDensSedimLabel"
        '
        'TxPorosSedimLabel
        '
        resources.ApplyResources(TxPorosSedimLabel, "TxPorosSedimLabel")
        TxPorosSedimLabel.Name = "TxPorosSedimLabel"
        '
        'TxAltSedimLabel
        '
        resources.ApplyResources(TxAltSedimLabel, "TxAltSedimLabel")
        TxAltSedimLabel.Name = "TxAltSedimLabel"
        '
        'AQTDataSet
        '
        Me.AQTDataSet.DataSetName = "AQTDataSet"
        Me.AQTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TxVlcSedimTextBox
        '
        resources.ApplyResources(Me.TxVlcSedimTextBox, "TxVlcSedimTextBox")
        Me.TxVlcSedimTextBox.Name = "TxVlcSedimTextBox"
        '
        'TxVlcResuspTextBox
        '
        resources.ApplyResources(Me.TxVlcResuspTextBox, "TxVlcResuspTextBox")
        Me.TxVlcResuspTextBox.Name = "TxVlcResuspTextBox"
        '
        'TxVlcCompacTextBox
        '
        resources.ApplyResources(Me.TxVlcCompacTextBox, "TxVlcCompacTextBox")
        Me.TxVlcCompacTextBox.Name = "TxVlcCompacTextBox"
        '
        'TXDensSedimTextBox
        '
        resources.ApplyResources(Me.TXDensSedimTextBox, "TXDensSedimTextBox")
        Me.TXDensSedimTextBox.Name = "TXDensSedimTextBox"
        '
        'TxPorosSedimTextBox
        '
        resources.ApplyResources(Me.TxPorosSedimTextBox, "TxPorosSedimTextBox")
        Me.TxPorosSedimTextBox.Name = "TxPorosSedimTextBox"
        '
        'TxAltSedimTextBox
        '
        resources.ApplyResources(Me.TxAltSedimTextBox, "TxAltSedimTextBox")
        Me.TxAltSedimTextBox.Name = "TxAltSedimTextBox"
        '
        'MCTX_SolidosSuspBindingSource
        '
        Me.MCTX_SolidosSuspBindingSource.AllowNew = False
        Me.MCTX_SolidosSuspBindingSource.DataMember = "MCTX_SolidosSusp"
        Me.MCTX_SolidosSuspBindingSource.DataSource = Me.AQTDataSet
        '
        'ConduccionToxicosSedimentos
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(TxVlcSedimLabel)
        Me.Controls.Add(Me.TxVlcSedimTextBox)
        Me.Controls.Add(TxVlcResuspLabel)
        Me.Controls.Add(Me.TxVlcResuspTextBox)
        Me.Controls.Add(TxVlcCompacLabel)
        Me.Controls.Add(Me.TxVlcCompacTextBox)
        Me.Controls.Add(TXDensSedimLabel)
        Me.Controls.Add(Me.TXDensSedimTextBox)
        Me.Controls.Add(TxPorosSedimLabel)
        Me.Controls.Add(Me.TxPorosSedimTextBox)
        Me.Controls.Add(TxAltSedimLabel)
        Me.Controls.Add(Me.TxAltSedimTextBox)
        Me.Name = "ConduccionToxicosSedimentos"
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCTX_SolidosSuspBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxVlcSedimTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TxVlcResuspTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TxVlcCompacTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TXDensSedimTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TxPorosSedimTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TxAltSedimTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents MCTX_SolidosSuspBindingSource As System.Windows.Forms.BindingSource
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Recarga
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
        Dim DocumentContainer1 As TD.SandDock.DocumentContainer
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Recarga))
        Me.tdSimGes = New TD.SandDock.TabbedDocument()
        Me.txtCaudal = New System.Windows.Forms.TextBox()
        Me.SimGesRecargaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbAccionElem = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SandDockManager1 = New TD.SandDock.SandDockManager()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        DocumentContainer1 = New TD.SandDock.DocumentContainer()
        DocumentContainer1.SuspendLayout()
        Me.tdSimGes.SuspendLayout()
        CType(Me.SimGesRecargaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DocumentContainer1
        '
        DocumentContainer1.Controls.Add(Me.tdSimGes)
        DocumentContainer1.LayoutSystem = New TD.SandDock.SplitLayoutSystem(363, 95, System.Windows.Forms.Orientation.Horizontal, New TD.SandDock.LayoutSystemBase() {CType(New TD.SandDock.DocumentLayoutSystem(363, 95, New TD.SandDock.DockControl() {Me.tdSimGes}, Me.tdSimGes), TD.SandDock.LayoutSystemBase)})
        resources.ApplyResources(DocumentContainer1, "DocumentContainer1")
        DocumentContainer1.Manager = Me.SandDockManager1
        DocumentContainer1.Name = "DocumentContainer1"
        '
        'tdSimGes
        '
        Me.tdSimGes.AllowClose = False
        Me.tdSimGes.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdSimGes.Controls.Add(Me.txtCaudal)
        Me.tdSimGes.Controls.Add(Me.Label3)
        Me.tdSimGes.Controls.Add(Me.cmbAccionElem)
        Me.tdSimGes.Controls.Add(Me.Label2)
        Me.tdSimGes.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdSimGes.Guid = New System.Guid("bcbcdb7b-f606-45ba-85f9-dd63915a43dd")
        resources.ApplyResources(Me.tdSimGes, "tdSimGes")
        Me.tdSimGes.Name = "tdSimGes"
        Me.tdSimGes.PrimaryControl = Me.cmbAccionElem
        '
        'txtCaudal
        '
        Me.txtCaudal.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesRecargaBindingSource, "QMaxRecarga", True))
        resources.ApplyResources(Me.txtCaudal, "txtCaudal")
        Me.txtCaudal.Name = "txtCaudal"
        '
        'SimGesRecargaBindingSource
        '
        Me.SimGesRecargaBindingSource.DataSource = GetType(AquaTool.Elementos.Recarga.SimGesRecarga)
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'cmbAccionElem
        '
        Me.cmbAccionElem.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.SimGesRecargaBindingSource, "AccElemRecarga", True))
        Me.cmbAccionElem.DisplayMember = "Nombre"
        Me.cmbAccionElem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccionElem.FormattingEnabled = True
        resources.ApplyResources(Me.cmbAccionElem, "cmbAccionElem")
        Me.cmbAccionElem.Name = "cmbAccionElem"
        Me.cmbAccionElem.ValueMember = "CODAcElem"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'SandDockManager1
        '
        Me.SandDockManager1.DockSystemContainer = Me.Panel1
        Me.SandDockManager1.OwnerForm = Me
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(DocumentContainer1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'AQTDataSet
        '
        Me.AQTDataSet.DataSetName = "AQTDataSet"
        Me.AQTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnAceptar
        '
        resources.ApplyResources(Me.btnAceptar, "btnAceptar")
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'txtNombre
        '
        Me.txtNombre.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesRecargaBindingSource, "Nombre", True))
        resources.ApplyResources(Me.txtNombre, "txtNombre")
        Me.txtNombre.Name = "txtNombre"
        '
        'Recarga
        '
        Me.AcceptButton = Me.btnAceptar
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNombre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Recarga"
        DocumentContainer1.ResumeLayout(False)
        Me.tdSimGes.ResumeLayout(False)
        Me.tdSimGes.PerformLayout()
        CType(Me.SimGesRecargaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents txtCaudal As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbAccionElem As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tdSimGes As TD.SandDock.TabbedDocument
    Friend WithEvents SimGesRecargaBindingSource As System.Windows.Forms.BindingSource
    Private WithEvents SandDockManager1 As TD.SandDock.SandDockManager
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BombeoAdicional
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BombeoAdicional))
    Me.tdSimGes = New TD.SandDock.TabbedDocument()
    Me.lblOP_NivDem = New System.Windows.Forms.Label()
    Me.txtOP_NivDem = New System.Windows.Forms.TextBox()
    Me.lblNivelSumin = New System.Windows.Forms.Label()
    Me.txtNivelSumin = New System.Windows.Forms.TextBox()
    Me.SimGesBombeoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.Label6 = New System.Windows.Forms.Label()
    Me.txtNumPrioridad = New System.Windows.Forms.TextBox()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.txtQMax = New System.Windows.Forms.TextBox()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.txtValorUmbral = New System.Windows.Forms.TextBox()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.cmbAcciones = New System.Windows.Forms.ComboBox()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.cmbParamControl = New System.Windows.Forms.ComboBox()
    Me.SandDockManager1 = New TD.SandDock.SandDockManager()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.btnAceptar = New System.Windows.Forms.Button()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.txtNombre = New System.Windows.Forms.TextBox()
    DocumentContainer1 = New TD.SandDock.DocumentContainer()
    DocumentContainer1.SuspendLayout()
    Me.tdSimGes.SuspendLayout()
    CType(Me.SimGesBombeoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'DocumentContainer1
    '
    DocumentContainer1.Controls.Add(Me.tdSimGes)
    DocumentContainer1.LayoutSystem = New TD.SandDock.SplitLayoutSystem(New System.Drawing.SizeF(491.0!, 192.0!), System.Windows.Forms.Orientation.Horizontal, New TD.SandDock.LayoutSystemBase() {New TD.SandDock.DocumentLayoutSystem(New System.Drawing.SizeF(491.0!, 192.0!), New TD.SandDock.DockControl() {Me.tdSimGes}, Me.tdSimGes)})
    resources.ApplyResources(DocumentContainer1, "DocumentContainer1")
    DocumentContainer1.Manager = Me.SandDockManager1
    DocumentContainer1.Name = "DocumentContainer1"
    '
    'tdSimGes
    '
    Me.tdSimGes.AllowClose = False
    Me.tdSimGes.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
    Me.tdSimGes.Controls.Add(Me.lblOP_NivDem)
    Me.tdSimGes.Controls.Add(Me.txtOP_NivDem)
    Me.tdSimGes.Controls.Add(Me.lblNivelSumin)
    Me.tdSimGes.Controls.Add(Me.txtNivelSumin)
    Me.tdSimGes.Controls.Add(Me.Label6)
    Me.tdSimGes.Controls.Add(Me.txtNumPrioridad)
    Me.tdSimGes.Controls.Add(Me.Label5)
    Me.tdSimGes.Controls.Add(Me.txtQMax)
    Me.tdSimGes.Controls.Add(Me.Label4)
    Me.tdSimGes.Controls.Add(Me.txtValorUmbral)
    Me.tdSimGes.Controls.Add(Me.Label3)
    Me.tdSimGes.Controls.Add(Me.cmbAcciones)
    Me.tdSimGes.Controls.Add(Me.Label2)
    Me.tdSimGes.Controls.Add(Me.cmbParamControl)
    Me.tdSimGes.FloatingSize = New System.Drawing.Size(550, 400)
    Me.tdSimGes.Guid = New System.Guid("2c8e0878-86ba-4770-af55-d01407d2f9fd")
    resources.ApplyResources(Me.tdSimGes, "tdSimGes")
    Me.tdSimGes.Name = "tdSimGes"
    '
    'lblOP_NivDem
    '
    resources.ApplyResources(Me.lblOP_NivDem, "lblOP_NivDem")
    Me.lblOP_NivDem.Name = "lblOP_NivDem"
    '
    'txtOP_NivDem
    '
    Me.txtOP_NivDem.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesBombeoBindingSource, "OP_NivDem", True))
    resources.ApplyResources(Me.txtOP_NivDem, "txtOP_NivDem")
    Me.txtOP_NivDem.Name = "txtOP_NivDem"
    '
    'lblNivelSumin
    '
    resources.ApplyResources(Me.lblNivelSumin, "lblNivelSumin")
    Me.lblNivelSumin.Name = "lblNivelSumin"
    '
    'txtNivelSumin
    '
    Me.txtNivelSumin.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesBombeoBindingSource, "gtNivelSumMax", True))
    resources.ApplyResources(Me.txtNivelSumin, "txtNivelSumin")
    Me.txtNivelSumin.Name = "txtNivelSumin"
    '
    'SimGesBombeoBindingSource
    '
    Me.SimGesBombeoBindingSource.DataSource = GetType(AquaTool.Elementos.BombeoAdicional.SimGesBombeo)
    '
    'Label6
    '
    resources.ApplyResources(Me.Label6, "Label6")
    Me.Label6.Name = "Label6"
    '
    'txtNumPrioridad
    '
    Me.txtNumPrioridad.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesBombeoBindingSource, "gtNPrioridad", True))
    resources.ApplyResources(Me.txtNumPrioridad, "txtNumPrioridad")
    Me.txtNumPrioridad.Name = "txtNumPrioridad"
    '
    'Label5
    '
    resources.ApplyResources(Me.Label5, "Label5")
    Me.Label5.Name = "Label5"
    '
    'txtQMax
    '
    Me.txtQMax.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesBombeoBindingSource, "gtQMaxBombeo", True))
    resources.ApplyResources(Me.txtQMax, "txtQMax")
    Me.txtQMax.Name = "txtQMax"
    '
    'Label4
    '
    resources.ApplyResources(Me.Label4, "Label4")
    Me.Label4.Name = "Label4"
    '
    'txtValorUmbral
    '
    Me.txtValorUmbral.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesBombeoBindingSource, "gtValUmbPC", True))
    resources.ApplyResources(Me.txtValorUmbral, "txtValorUmbral")
    Me.txtValorUmbral.Name = "txtValorUmbral"
    '
    'Label3
    '
    resources.ApplyResources(Me.Label3, "Label3")
    Me.Label3.Name = "Label3"
    '
    'cmbAcciones
    '
    Me.cmbAcciones.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.SimGesBombeoBindingSource, "pAccElemBombeo", True))
    Me.cmbAcciones.DisplayMember = "Nombre"
    Me.cmbAcciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbAcciones.FormattingEnabled = True
    resources.ApplyResources(Me.cmbAcciones, "cmbAcciones")
    Me.cmbAcciones.Name = "cmbAcciones"
    '
    'Label2
    '
    resources.ApplyResources(Me.Label2, "Label2")
    Me.Label2.Name = "Label2"
    '
    'cmbParamControl
    '
    Me.cmbParamControl.DisplayMember = "Nombre"
    Me.cmbParamControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbParamControl.FormattingEnabled = True
    resources.ApplyResources(Me.cmbParamControl, "cmbParamControl")
    Me.cmbParamControl.Name = "cmbParamControl"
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
    'btnAceptar
    '
    Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
    resources.ApplyResources(Me.btnAceptar, "btnAceptar")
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
    Me.txtNombre.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesBombeoBindingSource, "Nombre", True))
    resources.ApplyResources(Me.txtNombre, "txtNombre")
    Me.txtNombre.Name = "txtNombre"
    '
    'BombeoAdicional
    '
    Me.AcceptButton = Me.btnAceptar
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.btnAceptar)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.txtNombre)
    Me.Controls.Add(Me.Panel1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "BombeoAdicional"
    Me.ShowInTaskbar = False
    DocumentContainer1.ResumeLayout(False)
    Me.tdSimGes.ResumeLayout(False)
    Me.tdSimGes.PerformLayout()
    CType(Me.SimGesBombeoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel1.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents btnAceptar As System.Windows.Forms.Button
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents txtNombre As System.Windows.Forms.TextBox
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents tdSimGes As TD.SandDock.TabbedDocument
  Friend WithEvents lblNivelSumin As System.Windows.Forms.Label
  Friend WithEvents txtNivelSumin As System.Windows.Forms.TextBox
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents txtNumPrioridad As System.Windows.Forms.TextBox
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents txtQMax As System.Windows.Forms.TextBox
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents txtValorUmbral As System.Windows.Forms.TextBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents cmbAcciones As System.Windows.Forms.ComboBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents cmbParamControl As System.Windows.Forms.ComboBox
  Friend WithEvents SandDockManager1 As TD.SandDock.SandDockManager
  Friend WithEvents SimGesBombeoBindingSource As System.Windows.Forms.BindingSource
  Friend WithEvents lblOP_NivDem As System.Windows.Forms.Label
  Friend WithEvents txtOP_NivDem As System.Windows.Forms.TextBox
End Class

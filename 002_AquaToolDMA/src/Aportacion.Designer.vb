<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Aportacion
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
        Me.components = New System.ComponentModel.Container
        Dim DocumentContainer1 As TD.SandDock.DocumentContainer
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Aportacion))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tdSimGes = New TD.SandDock.TabbedDocument
        Me.grBoxSinges = New System.Windows.Forms.GroupBox
        Me.rbSimArchivo = New System.Windows.Forms.RadioButton
        Me.rbSimMensualMedio = New System.Windows.Forms.RadioButton
        Me.rbSimMensualHistorico = New System.Windows.Forms.RadioButton
        Me.btnEditar = New System.Windows.Forms.Button
        Me.PanelDataSimGes = New System.Windows.Forms.Panel
        Me.DataSimGes = New System.Windows.Forms.DataGridView
        Me.cmbColumnas = New System.Windows.Forms.ComboBox
        Me.lblColumnaAportacion = New System.Windows.Forms.Label
        Me.tdCalidad = New TD.SandDock.TabbedDocument
        Me.tbContaminantes = New System.Windows.Forms.TabControl
        Me.tbContArbitrarios = New System.Windows.Forms.TabPage
        Me.grBoxCalidad = New System.Windows.Forms.GroupBox
        Me.rbCalArchivo = New System.Windows.Forms.RadioButton
        Me.rbCalMensualMedio = New System.Windows.Forms.RadioButton
        Me.rbCalMensualHistorico = New System.Windows.Forms.RadioButton
        Me.cmbContaminantes = New System.Windows.Forms.ComboBox
        Me.btnCalEditar = New System.Windows.Forms.Button
        Me.lblContaminantes = New System.Windows.Forms.Label
        Me.PanelDataCalidad = New System.Windows.Forms.Panel
        Me.DataCalidad = New System.Windows.Forms.DataGridView
        Me.tbContToxicos = New System.Windows.Forms.TabPage
        Me.btnCalToxicosEditar = New System.Windows.Forms.Button
        Me.DataCalidadToxicos = New System.Windows.Forms.DataGridView
        Me.cmbContaminantesToxicos = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.grBoxCalidadToxicos = New System.Windows.Forms.GroupBox
        Me.rbCalToxicosMensualMedio = New System.Windows.Forms.RadioButton
        Me.rbCalToxicosMensualHistorico = New System.Windows.Forms.RadioButton
        Me.SandDockManager1 = New TD.SandDock.SandDockManager
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.SimGesAportacionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnAceptar = New System.Windows.Forms.Button
        DocumentContainer1 = New TD.SandDock.DocumentContainer
        DocumentContainer1.SuspendLayout()
        Me.tdSimGes.SuspendLayout()
        Me.grBoxSinges.SuspendLayout()
        Me.PanelDataSimGes.SuspendLayout()
        CType(Me.DataSimGes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tdCalidad.SuspendLayout()
        Me.tbContaminantes.SuspendLayout()
        Me.tbContArbitrarios.SuspendLayout()
        Me.grBoxCalidad.SuspendLayout()
        Me.PanelDataCalidad.SuspendLayout()
        CType(Me.DataCalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbContToxicos.SuspendLayout()
        CType(Me.DataCalidadToxicos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grBoxCalidadToxicos.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.SimGesAportacionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DocumentContainer1
        '
        resources.ApplyResources(DocumentContainer1, "DocumentContainer1")
        DocumentContainer1.Controls.Add(Me.tdSimGes)
        DocumentContainer1.Controls.Add(Me.tdCalidad)
        DocumentContainer1.LayoutSystem = New TD.SandDock.SplitLayoutSystem(589, 390, System.Windows.Forms.Orientation.Horizontal, New TD.SandDock.LayoutSystemBase() {New TD.SandDock.DocumentLayoutSystem(589, 390, New TD.SandDock.DockControl() {Me.tdSimGes, Me.tdCalidad}, Me.tdSimGes)})
        DocumentContainer1.Manager = Me.SandDockManager1
        DocumentContainer1.Name = "DocumentContainer1"
        '
        'tdSimGes
        '
        resources.ApplyResources(Me.tdSimGes, "tdSimGes")
        Me.tdSimGes.AllowClose = False
        Me.tdSimGes.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdSimGes.Controls.Add(Me.grBoxSinges)
        Me.tdSimGes.Controls.Add(Me.btnEditar)
        Me.tdSimGes.Controls.Add(Me.PanelDataSimGes)
        Me.tdSimGes.Controls.Add(Me.cmbColumnas)
        Me.tdSimGes.Controls.Add(Me.lblColumnaAportacion)
        Me.tdSimGes.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdSimGes.Guid = New System.Guid("136fe3af-ad72-48f2-9ed0-c990c3b9233a")
        Me.tdSimGes.Name = "tdSimGes"
        '
        'grBoxSinges
        '
        resources.ApplyResources(Me.grBoxSinges, "grBoxSinges")
        Me.grBoxSinges.Controls.Add(Me.rbSimArchivo)
        Me.grBoxSinges.Controls.Add(Me.rbSimMensualMedio)
        Me.grBoxSinges.Controls.Add(Me.rbSimMensualHistorico)
        Me.grBoxSinges.Name = "grBoxSinges"
        Me.grBoxSinges.TabStop = False
        '
        'rbSimArchivo
        '
        resources.ApplyResources(Me.rbSimArchivo, "rbSimArchivo")
        Me.rbSimArchivo.Name = "rbSimArchivo"
        Me.rbSimArchivo.UseVisualStyleBackColor = True
        '
        'rbSimMensualMedio
        '
        resources.ApplyResources(Me.rbSimMensualMedio, "rbSimMensualMedio")
        Me.rbSimMensualMedio.Name = "rbSimMensualMedio"
        Me.rbSimMensualMedio.UseVisualStyleBackColor = True
        '
        'rbSimMensualHistorico
        '
        resources.ApplyResources(Me.rbSimMensualHistorico, "rbSimMensualHistorico")
        Me.rbSimMensualHistorico.Checked = True
        Me.rbSimMensualHistorico.Name = "rbSimMensualHistorico"
        Me.rbSimMensualHistorico.TabStop = True
        Me.rbSimMensualHistorico.UseVisualStyleBackColor = True
        '
        'btnEditar
        '
        resources.ApplyResources(Me.btnEditar, "btnEditar")
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.UseVisualStyleBackColor = True
        '
        'PanelDataSimGes
        '
        resources.ApplyResources(Me.PanelDataSimGes, "PanelDataSimGes")
        Me.PanelDataSimGes.Controls.Add(Me.DataSimGes)
        Me.PanelDataSimGes.Name = "PanelDataSimGes"
        '
        'DataSimGes
        '
        resources.ApplyResources(Me.DataSimGes, "DataSimGes")
        Me.DataSimGes.AllowUserToAddRows = False
        Me.DataSimGes.AllowUserToDeleteRows = False
        Me.DataSimGes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataSimGes.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataSimGes.Name = "DataSimGes"
        Me.DataSimGes.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataSimGes.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        '
        'cmbColumnas
        '
        resources.ApplyResources(Me.cmbColumnas, "cmbColumnas")
        Me.cmbColumnas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColumnas.FormattingEnabled = True
        Me.cmbColumnas.Name = "cmbColumnas"
        '
        'lblColumnaAportacion
        '
        resources.ApplyResources(Me.lblColumnaAportacion, "lblColumnaAportacion")
        Me.lblColumnaAportacion.Name = "lblColumnaAportacion"
        '
        'tdCalidad
        '
        resources.ApplyResources(Me.tdCalidad, "tdCalidad")
        Me.tdCalidad.AllowClose = False
        Me.tdCalidad.CloseAction = TD.SandDock.DockControlCloseAction.HideOnly
        Me.tdCalidad.Controls.Add(Me.tbContaminantes)
        Me.tdCalidad.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdCalidad.Guid = New System.Guid("8237a16f-8707-4734-b105-efadd59f9ed2")
        Me.tdCalidad.Name = "tdCalidad"
        '
        'tbContaminantes
        '
        resources.ApplyResources(Me.tbContaminantes, "tbContaminantes")
        Me.tbContaminantes.Controls.Add(Me.tbContArbitrarios)
        Me.tbContaminantes.Controls.Add(Me.tbContToxicos)
        Me.tbContaminantes.Name = "tbContaminantes"
        Me.tbContaminantes.SelectedIndex = 0
        '
        'tbContArbitrarios
        '
        resources.ApplyResources(Me.tbContArbitrarios, "tbContArbitrarios")
        Me.tbContArbitrarios.Controls.Add(Me.grBoxCalidad)
        Me.tbContArbitrarios.Controls.Add(Me.cmbContaminantes)
        Me.tbContArbitrarios.Controls.Add(Me.btnCalEditar)
        Me.tbContArbitrarios.Controls.Add(Me.lblContaminantes)
        Me.tbContArbitrarios.Controls.Add(Me.PanelDataCalidad)
        Me.tbContArbitrarios.Name = "tbContArbitrarios"
        Me.tbContArbitrarios.UseVisualStyleBackColor = True
        '
        'grBoxCalidad
        '
        resources.ApplyResources(Me.grBoxCalidad, "grBoxCalidad")
        Me.grBoxCalidad.Controls.Add(Me.rbCalArchivo)
        Me.grBoxCalidad.Controls.Add(Me.rbCalMensualMedio)
        Me.grBoxCalidad.Controls.Add(Me.rbCalMensualHistorico)
        Me.grBoxCalidad.Name = "grBoxCalidad"
        Me.grBoxCalidad.TabStop = False
        '
        'rbCalArchivo
        '
        resources.ApplyResources(Me.rbCalArchivo, "rbCalArchivo")
        Me.rbCalArchivo.Name = "rbCalArchivo"
        Me.rbCalArchivo.UseVisualStyleBackColor = True
        '
        'rbCalMensualMedio
        '
        resources.ApplyResources(Me.rbCalMensualMedio, "rbCalMensualMedio")
        Me.rbCalMensualMedio.Name = "rbCalMensualMedio"
        Me.rbCalMensualMedio.UseVisualStyleBackColor = True
        '
        'rbCalMensualHistorico
        '
        resources.ApplyResources(Me.rbCalMensualHistorico, "rbCalMensualHistorico")
        Me.rbCalMensualHistorico.Checked = True
        Me.rbCalMensualHistorico.Name = "rbCalMensualHistorico"
        Me.rbCalMensualHistorico.TabStop = True
        Me.rbCalMensualHistorico.UseVisualStyleBackColor = True
        '
        'cmbContaminantes
        '
        resources.ApplyResources(Me.cmbContaminantes, "cmbContaminantes")
        Me.cmbContaminantes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbContaminantes.FormattingEnabled = True
        Me.cmbContaminantes.Name = "cmbContaminantes"
        '
        'btnCalEditar
        '
        resources.ApplyResources(Me.btnCalEditar, "btnCalEditar")
        Me.btnCalEditar.Name = "btnCalEditar"
        Me.btnCalEditar.UseVisualStyleBackColor = True
        '
        'lblContaminantes
        '
        resources.ApplyResources(Me.lblContaminantes, "lblContaminantes")
        Me.lblContaminantes.Name = "lblContaminantes"
        '
        'PanelDataCalidad
        '
        resources.ApplyResources(Me.PanelDataCalidad, "PanelDataCalidad")
        Me.PanelDataCalidad.Controls.Add(Me.DataCalidad)
        Me.PanelDataCalidad.Name = "PanelDataCalidad"
        '
        'DataCalidad
        '
        resources.ApplyResources(Me.DataCalidad, "DataCalidad")
        Me.DataCalidad.AllowUserToAddRows = False
        Me.DataCalidad.AllowUserToDeleteRows = False
        Me.DataCalidad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataCalidad.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataCalidad.Name = "DataCalidad"
        Me.DataCalidad.ReadOnly = True
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataCalidad.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        '
        'tbContToxicos
        '
        resources.ApplyResources(Me.tbContToxicos, "tbContToxicos")
        Me.tbContToxicos.Controls.Add(Me.btnCalToxicosEditar)
        Me.tbContToxicos.Controls.Add(Me.DataCalidadToxicos)
        Me.tbContToxicos.Controls.Add(Me.cmbContaminantesToxicos)
        Me.tbContToxicos.Controls.Add(Me.Label3)
        Me.tbContToxicos.Controls.Add(Me.grBoxCalidadToxicos)
        Me.tbContToxicos.Name = "tbContToxicos"
        Me.tbContToxicos.UseVisualStyleBackColor = True
        '
        'btnCalToxicosEditar
        '
        resources.ApplyResources(Me.btnCalToxicosEditar, "btnCalToxicosEditar")
        Me.btnCalToxicosEditar.Name = "btnCalToxicosEditar"
        Me.btnCalToxicosEditar.UseVisualStyleBackColor = True
        '
        'DataCalidadToxicos
        '
        resources.ApplyResources(Me.DataCalidadToxicos, "DataCalidadToxicos")
        Me.DataCalidadToxicos.AllowUserToAddRows = False
        Me.DataCalidadToxicos.AllowUserToDeleteRows = False
        Me.DataCalidadToxicos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataCalidadToxicos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataCalidadToxicos.Name = "DataCalidadToxicos"
        Me.DataCalidadToxicos.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataCalidadToxicos.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        '
        'cmbContaminantesToxicos
        '
        resources.ApplyResources(Me.cmbContaminantesToxicos, "cmbContaminantesToxicos")
        Me.cmbContaminantesToxicos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbContaminantesToxicos.FormattingEnabled = True
        Me.cmbContaminantesToxicos.Name = "cmbContaminantesToxicos"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'grBoxCalidadToxicos
        '
        resources.ApplyResources(Me.grBoxCalidadToxicos, "grBoxCalidadToxicos")
        Me.grBoxCalidadToxicos.Controls.Add(Me.rbCalToxicosMensualMedio)
        Me.grBoxCalidadToxicos.Controls.Add(Me.rbCalToxicosMensualHistorico)
        Me.grBoxCalidadToxicos.Name = "grBoxCalidadToxicos"
        Me.grBoxCalidadToxicos.TabStop = False
        '
        'rbCalToxicosMensualMedio
        '
        resources.ApplyResources(Me.rbCalToxicosMensualMedio, "rbCalToxicosMensualMedio")
        Me.rbCalToxicosMensualMedio.Name = "rbCalToxicosMensualMedio"
        Me.rbCalToxicosMensualMedio.TabStop = True
        Me.rbCalToxicosMensualMedio.UseVisualStyleBackColor = True
        '
        'rbCalToxicosMensualHistorico
        '
        resources.ApplyResources(Me.rbCalToxicosMensualHistorico, "rbCalToxicosMensualHistorico")
        Me.rbCalToxicosMensualHistorico.Name = "rbCalToxicosMensualHistorico"
        Me.rbCalToxicosMensualHistorico.TabStop = True
        Me.rbCalToxicosMensualHistorico.UseVisualStyleBackColor = True
        '
        'SandDockManager1
        '
        Me.SandDockManager1.DockSystemContainer = Me.Panel1
        Me.SandDockManager1.OwnerForm = Me
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(DocumentContainer1)
        Me.Panel1.Name = "Panel1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'txtNombre
        '
        resources.ApplyResources(Me.txtNombre, "txtNombre")
        Me.txtNombre.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesAportacionBindingSource, "Nombre", True))
        Me.txtNombre.Name = "txtNombre"
        '
        'SimGesAportacionBindingSource
        '
        Me.SimGesAportacionBindingSource.DataSource = GetType(AquaTool.Elementos.Aportacion.SimGesAportacion)
        '
        'btnAceptar
        '
        resources.ApplyResources(Me.btnAceptar, "btnAceptar")
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'Aportacion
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
        Me.Name = "Aportacion"
        Me.ShowInTaskbar = False
        DocumentContainer1.ResumeLayout(False)
        Me.tdSimGes.ResumeLayout(False)
        Me.tdSimGes.PerformLayout()
        Me.grBoxSinges.ResumeLayout(False)
        Me.grBoxSinges.PerformLayout()
        Me.PanelDataSimGes.ResumeLayout(False)
        CType(Me.DataSimGes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tdCalidad.ResumeLayout(False)
        Me.tbContaminantes.ResumeLayout(False)
        Me.tbContArbitrarios.ResumeLayout(False)
        Me.tbContArbitrarios.PerformLayout()
        Me.grBoxCalidad.ResumeLayout(False)
        Me.grBoxCalidad.PerformLayout()
        Me.PanelDataCalidad.ResumeLayout(False)
        CType(Me.DataCalidad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbContToxicos.ResumeLayout(False)
        Me.tbContToxicos.PerformLayout()
        CType(Me.DataCalidadToxicos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grBoxCalidadToxicos.ResumeLayout(False)
        Me.grBoxCalidadToxicos.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.SimGesAportacionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents cmbColumnas As System.Windows.Forms.ComboBox
    Friend WithEvents lblColumnaAportacion As System.Windows.Forms.Label
    Friend WithEvents grBoxSinges As System.Windows.Forms.GroupBox
    Friend WithEvents rbSimArchivo As System.Windows.Forms.RadioButton
    Friend WithEvents rbSimMensualMedio As System.Windows.Forms.RadioButton
    Friend WithEvents rbSimMensualHistorico As System.Windows.Forms.RadioButton
    Friend WithEvents grBoxCalidad As System.Windows.Forms.GroupBox
    Friend WithEvents rbCalMensualMedio As System.Windows.Forms.RadioButton
    Friend WithEvents rbCalMensualHistorico As System.Windows.Forms.RadioButton
    Friend WithEvents PanelDataSimGes As System.Windows.Forms.Panel
    Friend WithEvents DataSimGes As System.Windows.Forms.DataGridView
    Friend WithEvents btnEditar As System.Windows.Forms.Button
    Friend WithEvents lblContaminantes As System.Windows.Forms.Label
    Friend WithEvents cmbContaminantes As System.Windows.Forms.ComboBox
    Friend WithEvents btnCalEditar As System.Windows.Forms.Button
    Friend WithEvents PanelDataCalidad As System.Windows.Forms.Panel
    Friend WithEvents DataCalidad As System.Windows.Forms.DataGridView
    Friend WithEvents rbCalArchivo As System.Windows.Forms.RadioButton
    Friend WithEvents SimGesAportacionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tdSimGes As TD.SandDock.TabbedDocument
    Friend WithEvents tdCalidad As TD.SandDock.TabbedDocument
    Friend WithEvents tbContaminantes As System.Windows.Forms.TabControl
    Friend WithEvents tbContArbitrarios As System.Windows.Forms.TabPage
    Friend WithEvents tbContToxicos As System.Windows.Forms.TabPage
    Friend WithEvents btnCalToxicosEditar As System.Windows.Forms.Button
    Friend WithEvents DataCalidadToxicos As System.Windows.Forms.DataGridView
    Friend WithEvents cmbContaminantesToxicos As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grBoxCalidadToxicos As System.Windows.Forms.GroupBox
    Friend WithEvents rbCalToxicosMensualMedio As System.Windows.Forms.RadioButton
    Friend WithEvents rbCalToxicosMensualHistorico As System.Windows.Forms.RadioButton
    Private WithEvents SandDockManager1 As TD.SandDock.SandDockManager
End Class

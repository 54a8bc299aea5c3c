<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CentralHidro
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
        Me.components = New System.ComponentModel.Container()
        Dim DocumentContainer1 As TD.SandDock.DocumentContainer
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CentralHidro))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tdSimGes = New TD.SandDock.TabbedDocument()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNumPrioridad = New System.Windows.Forms.TextBox()
        Me.SimGesCentralHidroBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtQMax = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtQMin = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dwCaudalMinimo = New System.Windows.Forms.DataGridView()
        Me.MinMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Minimo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpReglaOperacion = New System.Windows.Forms.GroupBox()
        Me.cmbIndicadores = New System.Windows.Forms.ComboBox()
        Me.btnNuevo = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblSaltoBruto = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbEmbalseAPie = New System.Windows.Forms.ComboBox()
        Me.txtCotaMinima = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSaltoBruto = New System.Windows.Forms.TextBox()
        Me.txtCoefEnergia = New System.Windows.Forms.TextBox()
        Me.tdSimRisk = New TD.SandDock.TabbedDocument()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtRKCoefRestr = New System.Windows.Forms.TextBox()
        Me.SimRiskCentralHidroBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SandDockManager1 = New TD.SandDock.SandDockManager()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        DocumentContainer1 = New TD.SandDock.DocumentContainer()
        DocumentContainer1.SuspendLayout()
        Me.tdSimGes.SuspendLayout()
        CType(Me.SimGesCentralHidroBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dwCaudalMinimo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpReglaOperacion.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tdSimRisk.SuspendLayout()
        CType(Me.SimRiskCentralHidroBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DocumentContainer1
        '
        resources.ApplyResources(DocumentContainer1, "DocumentContainer1")
        DocumentContainer1.Controls.Add(Me.tdSimGes)
        DocumentContainer1.Controls.Add(Me.tdSimRisk)
        DocumentContainer1.LayoutSystem = New TD.SandDock.SplitLayoutSystem(534, 354, System.Windows.Forms.Orientation.Horizontal, New TD.SandDock.LayoutSystemBase() {New TD.SandDock.DocumentLayoutSystem(534, 354, New TD.SandDock.DockControl() {Me.tdSimGes, Me.tdSimRisk}, Me.tdSimGes)})
        DocumentContainer1.Manager = Me.SandDockManager1
        DocumentContainer1.Name = "DocumentContainer1"
        '
        'tdSimGes
        '
        resources.ApplyResources(Me.tdSimGes, "tdSimGes")
        Me.tdSimGes.AllowClose = False
        Me.tdSimGes.CloseAction = TD.SandDock.DockControlCloseAction.[Nothing]
        Me.tdSimGes.Controls.Add(Me.Label4)
        Me.tdSimGes.Controls.Add(Me.txtNumPrioridad)
        Me.tdSimGes.Controls.Add(Me.Label3)
        Me.tdSimGes.Controls.Add(Me.txtQMax)
        Me.tdSimGes.Controls.Add(Me.Label5)
        Me.tdSimGes.Controls.Add(Me.txtQMin)
        Me.tdSimGes.Controls.Add(Me.GroupBox1)
        Me.tdSimGes.Controls.Add(Me.grpReglaOperacion)
        Me.tdSimGes.Controls.Add(Me.GroupBox2)
        Me.tdSimGes.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdSimGes.Guid = New System.Guid("af4e4562-c719-4c15-8520-facad1a334da")
        Me.tdSimGes.Name = "tdSimGes"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'txtNumPrioridad
        '
        resources.ApplyResources(Me.txtNumPrioridad, "txtNumPrioridad")
        Me.txtNumPrioridad.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesCentralHidroBindingSource, "gtNPrioridad", True))
        Me.txtNumPrioridad.Name = "txtNumPrioridad"
        '
        'SimGesCentralHidroBindingSource
        '
        Me.SimGesCentralHidroBindingSource.DataSource = GetType(AquaTool.Elementos.CentralHidroelectrica.SimGesCentralHidro)
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'txtQMax
        '
        resources.ApplyResources(Me.txtQMax, "txtQMax")
        Me.txtQMax.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesCentralHidroBindingSource, "pQMax", True))
        Me.txtQMax.Name = "txtQMax"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'txtQMin
        '
        resources.ApplyResources(Me.txtQMin, "txtQMin")
        Me.txtQMin.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesCentralHidroBindingSource, "pQMinTurb", True))
        Me.txtQMin.Name = "txtQMin"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.dwCaudalMinimo)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'dwCaudalMinimo
        '
        resources.ApplyResources(Me.dwCaudalMinimo, "dwCaudalMinimo")
        Me.dwCaudalMinimo.AllowUserToAddRows = False
        Me.dwCaudalMinimo.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwCaudalMinimo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dwCaudalMinimo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwCaudalMinimo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MinMes, Me.Minimo})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwCaudalMinimo.DefaultCellStyle = DataGridViewCellStyle8
        Me.dwCaudalMinimo.Name = "dwCaudalMinimo"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dwCaudalMinimo.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dwCaudalMinimo.RowHeadersVisible = False
        '
        'MinMes
        '
        Me.MinMes.DataPropertyName = "Mes"
        resources.ApplyResources(Me.MinMes, "MinMes")
        Me.MinMes.Name = "MinMes"
        Me.MinMes.ReadOnly = True
        Me.MinMes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Minimo
        '
        Me.Minimo.DataPropertyName = "Valor"
        resources.ApplyResources(Me.Minimo, "Minimo")
        Me.Minimo.Name = "Minimo"
        Me.Minimo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'grpReglaOperacion
        '
        resources.ApplyResources(Me.grpReglaOperacion, "grpReglaOperacion")
        Me.grpReglaOperacion.BackColor = System.Drawing.Color.Transparent
        Me.grpReglaOperacion.Controls.Add(Me.cmbIndicadores)
        Me.grpReglaOperacion.Controls.Add(Me.btnNuevo)
        Me.grpReglaOperacion.Name = "grpReglaOperacion"
        Me.grpReglaOperacion.TabStop = False
        '
        'cmbIndicadores
        '
        resources.ApplyResources(Me.cmbIndicadores, "cmbIndicadores")
        Me.cmbIndicadores.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.SimGesCentralHidroBindingSource, "gtIndAlarma", True))
        Me.cmbIndicadores.DisplayMember = "gtNombre"
        Me.cmbIndicadores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIndicadores.FormattingEnabled = True
        Me.cmbIndicadores.Name = "cmbIndicadores"
        Me.cmbIndicadores.ValueMember = "CodElemento"
        '
        'btnNuevo
        '
        resources.ApplyResources(Me.btnNuevo, "btnNuevo")
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.lblSaltoBruto)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.cmbEmbalseAPie)
        Me.GroupBox2.Controls.Add(Me.txtCotaMinima)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtSaltoBruto)
        Me.GroupBox2.Controls.Add(Me.txtCoefEnergia)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'lblSaltoBruto
        '
        resources.ApplyResources(Me.lblSaltoBruto, "lblSaltoBruto")
        Me.lblSaltoBruto.Name = "lblSaltoBruto"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'cmbEmbalseAPie
        '
        resources.ApplyResources(Me.cmbEmbalseAPie, "cmbEmbalseAPie")
        Me.cmbEmbalseAPie.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.SimGesCentralHidroBindingSource, "pCodEmbalsePie", True))
        Me.cmbEmbalseAPie.DisplayMember = "NomElem"
        Me.cmbEmbalseAPie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEmbalseAPie.FormattingEnabled = True
        Me.cmbEmbalseAPie.Name = "cmbEmbalseAPie"
        Me.cmbEmbalseAPie.ValueMember = "CodElemento"
        '
        'txtCotaMinima
        '
        resources.ApplyResources(Me.txtCotaMinima, "txtCotaMinima")
        Me.txtCotaMinima.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesCentralHidroBindingSource, "pCMinTurb", True))
        Me.txtCotaMinima.Name = "txtCotaMinima"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'txtSaltoBruto
        '
        resources.ApplyResources(Me.txtSaltoBruto, "txtSaltoBruto")
        Me.txtSaltoBruto.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesCentralHidroBindingSource, "PSBCBC", True))
        Me.txtSaltoBruto.Name = "txtSaltoBruto"
        '
        'txtCoefEnergia
        '
        resources.ApplyResources(Me.txtCoefEnergia, "txtCoefEnergia")
        Me.txtCoefEnergia.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesCentralHidroBindingSource, "pCoefEnergia", True))
        Me.txtCoefEnergia.Name = "txtCoefEnergia"
        '
        'tdSimRisk
        '
        resources.ApplyResources(Me.tdSimRisk, "tdSimRisk")
        Me.tdSimRisk.AllowClose = False
        Me.tdSimRisk.CloseAction = TD.SandDock.DockControlCloseAction.[Nothing]
        Me.tdSimRisk.Controls.Add(Me.Label15)
        Me.tdSimRisk.Controls.Add(Me.txtRKCoefRestr)
        Me.tdSimRisk.FloatingSize = New System.Drawing.Size(550, 400)
        Me.tdSimRisk.Guid = New System.Guid("9c58bc73-cef0-4901-8c70-273c497fd36f")
        Me.tdSimRisk.Name = "tdSimRisk"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'txtRKCoefRestr
        '
        resources.ApplyResources(Me.txtRKCoefRestr, "txtRKCoefRestr")
        Me.txtRKCoefRestr.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimRiskCentralHidroBindingSource, "RKCoefRestr", True))
        Me.txtRKCoefRestr.Name = "txtRKCoefRestr"
        '
        'SimRiskCentralHidroBindingSource
        '
        Me.SimRiskCentralHidroBindingSource.DataSource = GetType(AquaTool.Elementos.CentralHidroelectrica.SimRiskCentralHidro)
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
        resources.ApplyResources(Me.txtNombre, "txtNombre")
        Me.txtNombre.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SimGesCentralHidroBindingSource, "Nombre", True))
        Me.txtNombre.Name = "txtNombre"
        '
        'CentralHidro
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
        Me.Name = "CentralHidro"
        Me.ShowInTaskbar = False
        DocumentContainer1.ResumeLayout(False)
        Me.tdSimGes.ResumeLayout(False)
        Me.tdSimGes.PerformLayout()
        CType(Me.SimGesCentralHidroBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dwCaudalMinimo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpReglaOperacion.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tdSimRisk.ResumeLayout(False)
        Me.tdSimRisk.PerformLayout()
        CType(Me.SimRiskCentralHidroBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dwCaudalMinimo As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtQMax As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNumPrioridad As System.Windows.Forms.TextBox
    Friend WithEvents grpReglaOperacion As System.Windows.Forms.GroupBox
    Friend WithEvents cmbIndicadores As System.Windows.Forms.ComboBox
    Friend WithEvents btnNuevo As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbEmbalseAPie As System.Windows.Forms.ComboBox
    Friend WithEvents lblSaltoBruto As System.Windows.Forms.Label
    Friend WithEvents txtSaltoBruto As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtQMin As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCotaMinima As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCoefEnergia As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtRKCoefRestr As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tdSimGes As TD.SandDock.TabbedDocument
    Friend WithEvents tdSimRisk As TD.SandDock.TabbedDocument
    Friend WithEvents SimGesCentralHidroBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SimRiskCentralHidroBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MinMes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Minimo As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents SandDockManager1 As TD.SandDock.SandDockManager
End Class

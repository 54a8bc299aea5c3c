<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubCuenca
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SubCuenca))
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.BindingNombre = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tbGeneral = New System.Windows.Forms.TabPage()
        Me.cmbResultadosParciales = New System.Windows.Forms.ComboBox()
        Me.lblResultadosParciales = New System.Windows.Forms.Label()
        Me.lblAcuDestAE = New System.Windows.Forms.Label()
        Me.cmbAcuDestAE = New System.Windows.Forms.ComboBox()
        Me.BindingGeneral = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblAcuDest = New System.Windows.Forms.Label()
        Me.cmbAcuDest = New System.Windows.Forms.ComboBox()
        Me.lblAjusteTemp = New System.Windows.Forms.Label()
        Me.txtAjusteTemp = New System.Windows.Forms.TextBox()
        Me.lblAjusteETP = New System.Windows.Forms.Label()
        Me.txtAjusteETP = New System.Windows.Forms.TextBox()
        Me.lblAjustePre = New System.Windows.Forms.Label()
        Me.txtAjustePre = New System.Windows.Forms.TextBox()
        Me.cmbTipoModeloCca = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbTipoModeloNieve = New System.Windows.Forms.ComboBox()
        Me.lblTipoModeloCca = New System.Windows.Forms.Label()
        Me.lblColumnaTemperatura = New System.Windows.Forms.Label()
        Me.cmbColumnaTemperatura = New System.Windows.Forms.ComboBox()
        Me.lblColumnaETP = New System.Windows.Forms.Label()
        Me.cmbColumnaETP = New System.Windows.Forms.ComboBox()
        Me.lblColumnaPrecipitacion = New System.Windows.Forms.Label()
        Me.cmbColumnaPrecipitación = New System.Windows.Forms.ComboBox()
        Me.lblSuperficie = New System.Windows.Forms.Label()
        Me.txtSuperficie = New System.Windows.Forms.TextBox()
        CType(Me.BindingNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tbGeneral.SuspendLayout()
        CType(Me.BindingGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.txtNombre.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingNombre, "Nombre", True))
        Me.txtNombre.Name = "txtNombre"
        '
        'BindingNombre
        '
        Me.BindingNombre.DataSource = GetType(AquaTool.Elementos.SubCuenca)
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.tbGeneral)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'tbGeneral
        '
        resources.ApplyResources(Me.tbGeneral, "tbGeneral")
        Me.tbGeneral.Controls.Add(Me.cmbResultadosParciales)
        Me.tbGeneral.Controls.Add(Me.lblResultadosParciales)
        Me.tbGeneral.Controls.Add(Me.lblAcuDestAE)
        Me.tbGeneral.Controls.Add(Me.cmbAcuDestAE)
        Me.tbGeneral.Controls.Add(Me.lblAcuDest)
        Me.tbGeneral.Controls.Add(Me.cmbAcuDest)
        Me.tbGeneral.Controls.Add(Me.lblAjusteTemp)
        Me.tbGeneral.Controls.Add(Me.txtAjusteTemp)
        Me.tbGeneral.Controls.Add(Me.lblAjusteETP)
        Me.tbGeneral.Controls.Add(Me.txtAjusteETP)
        Me.tbGeneral.Controls.Add(Me.lblAjustePre)
        Me.tbGeneral.Controls.Add(Me.txtAjustePre)
        Me.tbGeneral.Controls.Add(Me.cmbTipoModeloCca)
        Me.tbGeneral.Controls.Add(Me.Label2)
        Me.tbGeneral.Controls.Add(Me.cmbTipoModeloNieve)
        Me.tbGeneral.Controls.Add(Me.lblTipoModeloCca)
        Me.tbGeneral.Controls.Add(Me.lblColumnaTemperatura)
        Me.tbGeneral.Controls.Add(Me.cmbColumnaTemperatura)
        Me.tbGeneral.Controls.Add(Me.lblColumnaETP)
        Me.tbGeneral.Controls.Add(Me.cmbColumnaETP)
        Me.tbGeneral.Controls.Add(Me.lblColumnaPrecipitacion)
        Me.tbGeneral.Controls.Add(Me.cmbColumnaPrecipitación)
        Me.tbGeneral.Controls.Add(Me.lblSuperficie)
        Me.tbGeneral.Controls.Add(Me.txtSuperficie)
        Me.tbGeneral.Name = "tbGeneral"
        Me.tbGeneral.UseVisualStyleBackColor = True
        '
        'cmbResultadosParciales
        '
        resources.ApplyResources(Me.cmbResultadosParciales, "cmbResultadosParciales")
        Me.cmbResultadosParciales.DisplayMember = "Display"
        Me.cmbResultadosParciales.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbResultadosParciales.FormattingEnabled = True
        Me.cmbResultadosParciales.Items.AddRange(New Object() {resources.GetString("cmbResultadosParciales.Items"), resources.GetString("cmbResultadosParciales.Items1")})
        Me.cmbResultadosParciales.Name = "cmbResultadosParciales"
        Me.cmbResultadosParciales.ValueMember = "Valor"
        '
        'lblResultadosParciales
        '
        resources.ApplyResources(Me.lblResultadosParciales, "lblResultadosParciales")
        Me.lblResultadosParciales.Name = "lblResultadosParciales"
        '
        'lblAcuDestAE
        '
        resources.ApplyResources(Me.lblAcuDestAE, "lblAcuDestAE")
        Me.lblAcuDestAE.Name = "lblAcuDestAE"
        '
        'cmbAcuDestAE
        '
        resources.ApplyResources(Me.cmbAcuDestAE, "cmbAcuDestAE")
        Me.cmbAcuDestAE.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.BindingGeneral, "AcuDestAE", True))
        Me.cmbAcuDestAE.DisplayMember = "Nombre"
        Me.cmbAcuDestAE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcuDestAE.FormattingEnabled = True
        Me.cmbAcuDestAE.Name = "cmbAcuDestAE"
        Me.cmbAcuDestAE.ValueMember = "CODAcElem"
        '
        'BindingGeneral
        '
        Me.BindingGeneral.DataSource = GetType(AquaTool.Elementos.SubCuenca.SimGesSubCuenca)
        '
        'lblAcuDest
        '
        resources.ApplyResources(Me.lblAcuDest, "lblAcuDest")
        Me.lblAcuDest.Name = "lblAcuDest"
        '
        'cmbAcuDest
        '
        resources.ApplyResources(Me.cmbAcuDest, "cmbAcuDest")
        Me.cmbAcuDest.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.BindingGeneral, "AcuDest", True))
        Me.cmbAcuDest.DisplayMember = "NomElem"
        Me.cmbAcuDest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcuDest.FormattingEnabled = True
        Me.cmbAcuDest.Name = "cmbAcuDest"
        Me.cmbAcuDest.ValueMember = "CodElemento"
        '
        'lblAjusteTemp
        '
        resources.ApplyResources(Me.lblAjusteTemp, "lblAjusteTemp")
        Me.lblAjusteTemp.Name = "lblAjusteTemp"
        '
        'txtAjusteTemp
        '
        resources.ApplyResources(Me.txtAjusteTemp, "txtAjusteTemp")
        Me.txtAjusteTemp.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingGeneral, "AjustTem", True))
        Me.txtAjusteTemp.Name = "txtAjusteTemp"
        '
        'lblAjusteETP
        '
        resources.ApplyResources(Me.lblAjusteETP, "lblAjusteETP")
        Me.lblAjusteETP.Name = "lblAjusteETP"
        '
        'txtAjusteETP
        '
        resources.ApplyResources(Me.txtAjusteETP, "txtAjusteETP")
        Me.txtAjusteETP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingGeneral, "AjustETP", True))
        Me.txtAjusteETP.Name = "txtAjusteETP"
        '
        'lblAjustePre
        '
        resources.ApplyResources(Me.lblAjustePre, "lblAjustePre")
        Me.lblAjustePre.Name = "lblAjustePre"
        '
        'txtAjustePre
        '
        resources.ApplyResources(Me.txtAjustePre, "txtAjustePre")
        Me.txtAjustePre.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingGeneral, "AjustPre", True))
        Me.txtAjustePre.Name = "txtAjustePre"
        '
        'cmbTipoModeloCca
        '
        resources.ApplyResources(Me.cmbTipoModeloCca, "cmbTipoModeloCca")
        Me.cmbTipoModeloCca.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.BindingGeneral, "TipoModeloCca", True))
        Me.cmbTipoModeloCca.DisplayMember = "Nombre"
        Me.cmbTipoModeloCca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoModeloCca.FormattingEnabled = True
        Me.cmbTipoModeloCca.Name = "cmbTipoModeloCca"
        Me.cmbTipoModeloCca.ValueMember = "Nombre"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'cmbTipoModeloNieve
        '
        resources.ApplyResources(Me.cmbTipoModeloNieve, "cmbTipoModeloNieve")
        Me.cmbTipoModeloNieve.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.BindingGeneral, "TipoModeloNieve", True))
        Me.cmbTipoModeloNieve.DisplayMember = "Nombre"
        Me.cmbTipoModeloNieve.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoModeloNieve.FormattingEnabled = True
        Me.cmbTipoModeloNieve.Name = "cmbTipoModeloNieve"
        Me.cmbTipoModeloNieve.ValueMember = "Nombre"
        '
        'lblTipoModeloCca
        '
        resources.ApplyResources(Me.lblTipoModeloCca, "lblTipoModeloCca")
        Me.lblTipoModeloCca.Name = "lblTipoModeloCca"
        '
        'lblColumnaTemperatura
        '
        resources.ApplyResources(Me.lblColumnaTemperatura, "lblColumnaTemperatura")
        Me.lblColumnaTemperatura.Name = "lblColumnaTemperatura"
        '
        'cmbColumnaTemperatura
        '
        resources.ApplyResources(Me.cmbColumnaTemperatura, "cmbColumnaTemperatura")
        Me.cmbColumnaTemperatura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColumnaTemperatura.FormattingEnabled = True
        Me.cmbColumnaTemperatura.Name = "cmbColumnaTemperatura"
        '
        'lblColumnaETP
        '
        resources.ApplyResources(Me.lblColumnaETP, "lblColumnaETP")
        Me.lblColumnaETP.Name = "lblColumnaETP"
        '
        'cmbColumnaETP
        '
        resources.ApplyResources(Me.cmbColumnaETP, "cmbColumnaETP")
        Me.cmbColumnaETP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColumnaETP.FormattingEnabled = True
        Me.cmbColumnaETP.Name = "cmbColumnaETP"
        '
        'lblColumnaPrecipitacion
        '
        resources.ApplyResources(Me.lblColumnaPrecipitacion, "lblColumnaPrecipitacion")
        Me.lblColumnaPrecipitacion.Name = "lblColumnaPrecipitacion"
        '
        'cmbColumnaPrecipitación
        '
        resources.ApplyResources(Me.cmbColumnaPrecipitación, "cmbColumnaPrecipitación")
        Me.cmbColumnaPrecipitación.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColumnaPrecipitación.FormattingEnabled = True
        Me.cmbColumnaPrecipitación.Name = "cmbColumnaPrecipitación"
        '
        'lblSuperficie
        '
        resources.ApplyResources(Me.lblSuperficie, "lblSuperficie")
        Me.lblSuperficie.Name = "lblSuperficie"
        '
        'txtSuperficie
        '
        resources.ApplyResources(Me.txtSuperficie, "txtSuperficie")
        Me.txtSuperficie.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingGeneral, "Superficie", True))
        Me.txtSuperficie.Name = "txtSuperficie"
        '
        'SubCuenca
        '
        Me.AcceptButton = Me.btnAceptar
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNombre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SubCuenca"
        Me.ShowInTaskbar = False
        CType(Me.BindingNombre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tbGeneral.ResumeLayout(False)
        Me.tbGeneral.PerformLayout()
        CType(Me.BindingGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnAceptar As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents txtNombre As TextBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents tbGeneral As TabPage
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbTipoModeloNieve As ComboBox
    Friend WithEvents lblTipoModeloCca As Label
    Friend WithEvents lblColumnaTemperatura As Label
    Friend WithEvents cmbColumnaTemperatura As ComboBox
    Friend WithEvents lblColumnaETP As Label
    Friend WithEvents cmbColumnaETP As ComboBox
    Friend WithEvents lblColumnaPrecipitacion As Label
    Friend WithEvents cmbColumnaPrecipitación As ComboBox
    Friend WithEvents lblSuperficie As Label
    Friend WithEvents txtSuperficie As TextBox
    Friend WithEvents BindingNombre As BindingSource
    Friend WithEvents BindingGeneral As BindingSource
    Friend WithEvents cmbTipoModeloCca As ComboBox
    Friend WithEvents lblResultadosParciales As Label
    Friend WithEvents lblAcuDestAE As Label
    Friend WithEvents cmbAcuDestAE As ComboBox
    Friend WithEvents lblAcuDest As Label
    Friend WithEvents cmbAcuDest As ComboBox
    Friend WithEvents lblAjusteTemp As Label
    Friend WithEvents txtAjusteTemp As TextBox
    Friend WithEvents lblAjusteETP As Label
    Friend WithEvents txtAjusteETP As TextBox
    Friend WithEvents lblAjustePre As Label
    Friend WithEvents txtAjustePre As TextBox
    Friend WithEvents cmbResultadosParciales As ComboBox
End Class

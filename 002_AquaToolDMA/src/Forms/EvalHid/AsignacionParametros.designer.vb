Namespace Forms.EvalHid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AsignacionParametros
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AsignacionParametros))
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.cmbAportaciones = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbTipoModelo = New System.Windows.Forms.ComboBox()
        Me.lbSubcuencas = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SubCuencaModelos1 = New AquaToolDMA.SubCuencaModelos()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        resources.ApplyResources(Me.btnAceptar, "btnAceptar")
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'cmbAportaciones
        '
        Me.cmbAportaciones.DisplayMember = "NomElem"
        Me.cmbAportaciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAportaciones.FormattingEnabled = True
        resources.ApplyResources(Me.cmbAportaciones, "cmbAportaciones")
        Me.cmbAportaciones.Name = "cmbAportaciones"
        Me.cmbAportaciones.ValueMember = "NomElem"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'cmbTipoModelo
        '
        Me.cmbTipoModelo.DisplayMember = "Nombre"
        Me.cmbTipoModelo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoModelo.FormattingEnabled = True
        resources.ApplyResources(Me.cmbTipoModelo, "cmbTipoModelo")
        Me.cmbTipoModelo.Name = "cmbTipoModelo"
        Me.cmbTipoModelo.ValueMember = "Nombre"
        '
        'lbSubcuencas
        '
        Me.lbSubcuencas.DisplayMember = "Nombre"
        Me.lbSubcuencas.FormattingEnabled = True
        resources.ApplyResources(Me.lbSubcuencas, "lbSubcuencas")
        Me.lbSubcuencas.Name = "lbSubcuencas"
        Me.lbSubcuencas.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbSubcuencas.ValueMember = "Nombre"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'SubCuencaModelos1
        '
        resources.ApplyResources(Me.SubCuencaModelos1, "SubCuencaModelos1")
        Me.SubCuencaModelos1.Name = "SubCuencaModelos1"
        '
        'AsignacionParametros
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SubCuencaModelos1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbSubcuencas)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbTipoModelo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbAportaciones)
        Me.Controls.Add(Me.btnAceptar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AsignacionParametros"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnAceptar As Button
    Friend WithEvents cmbAportaciones As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbTipoModelo As ComboBox
    Friend WithEvents lbSubcuencas As ListBox
    Friend WithEvents Label3 As Label
    Friend WithEvents SubCuencaModelos1 As SubCuencaModelos
End Class
End Namespace

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfiguracionVisores
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfiguracionVisores))
        Me.grpVisoresFijos = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.chkTopologia = New System.Windows.Forms.CheckBox()
        Me.grpViresOpcionales = New System.Windows.Forms.GroupBox()
        Me.chkMaps = New System.Windows.Forms.CheckBox()
        Me.chkGis = New System.Windows.Forms.CheckBox()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.chkSVG = New System.Windows.Forms.CheckBox()
        Me.grpVisoresFijos.SuspendLayout()
        Me.grpViresOpcionales.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpVisoresFijos
        '
        Me.grpVisoresFijos.Controls.Add(Me.CheckBox1)
        Me.grpVisoresFijos.Controls.Add(Me.chkTopologia)
        resources.ApplyResources(Me.grpVisoresFijos, "grpVisoresFijos")
        Me.grpVisoresFijos.Name = "grpVisoresFijos"
        Me.grpVisoresFijos.TabStop = False
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'chkTopologia
        '
        resources.ApplyResources(Me.chkTopologia, "chkTopologia")
        Me.chkTopologia.Checked = True
        Me.chkTopologia.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTopologia.Name = "chkTopologia"
        Me.chkTopologia.UseVisualStyleBackColor = True
        '
        'grpViresOpcionales
        '
        Me.grpViresOpcionales.Controls.Add(Me.chkSVG)
        Me.grpViresOpcionales.Controls.Add(Me.chkMaps)
        Me.grpViresOpcionales.Controls.Add(Me.chkGis)
        resources.ApplyResources(Me.grpViresOpcionales, "grpViresOpcionales")
        Me.grpViresOpcionales.Name = "grpViresOpcionales"
        Me.grpViresOpcionales.TabStop = False
        '
        'chkMaps
        '
        resources.ApplyResources(Me.chkMaps, "chkMaps")
        Me.chkMaps.Name = "chkMaps"
        Me.chkMaps.UseVisualStyleBackColor = True
        '
        'chkGis
        '
        resources.ApplyResources(Me.chkGis, "chkGis")
        Me.chkGis.Name = "chkGis"
        Me.chkGis.UseVisualStyleBackColor = True
        '
        'btnAceptar
        '
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        resources.ApplyResources(Me.btnAceptar, "btnAceptar")
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnCancelar, "btnCancelar")
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'chkSVG
        '
        resources.ApplyResources(Me.chkSVG, "chkSVG")
        Me.chkSVG.Name = "chkSVG"
        Me.chkSVG.UseVisualStyleBackColor = True
        '
        'ConfiguracionVisores
        '
        Me.AcceptButton = Me.btnAceptar
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelar
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.grpViresOpcionales)
        Me.Controls.Add(Me.grpVisoresFijos)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConfiguracionVisores"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.grpVisoresFijos.ResumeLayout(False)
        Me.grpVisoresFijos.PerformLayout()
        Me.grpViresOpcionales.ResumeLayout(False)
        Me.grpViresOpcionales.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpVisoresFijos As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTopologia As System.Windows.Forms.CheckBox
    Friend WithEvents grpViresOpcionales As System.Windows.Forms.GroupBox
    Friend WithEvents chkMaps As System.Windows.Forms.CheckBox
    Friend WithEvents chkGis As System.Windows.Forms.CheckBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents chkSVG As System.Windows.Forms.CheckBox
End Class

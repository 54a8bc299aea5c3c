<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AcuiferosTipos
    Inherits System.Windows.Forms.Form

    'Form esboza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AcuiferosTipos))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rRectangular1Rio = New System.Windows.Forms.RadioButton
        Me.rRectangular2Rios = New System.Windows.Forms.RadioButton
        Me.r3Niveles = New System.Windows.Forms.RadioButton
        Me.rAutovalores = New System.Windows.Forms.RadioButton
        Me.rManantial = New System.Windows.Forms.RadioButton
        Me.rPluricelular = New System.Windows.Forms.RadioButton
        Me.rUnicelular = New System.Windows.Forms.RadioButton
        Me.rDeposito = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.rRectangular1Rio)
        Me.GroupBox1.Controls.Add(Me.rRectangular2Rios)
        Me.GroupBox1.Controls.Add(Me.r3Niveles)
        Me.GroupBox1.Controls.Add(Me.rAutovalores)
        Me.GroupBox1.Controls.Add(Me.rManantial)
        Me.GroupBox1.Controls.Add(Me.rPluricelular)
        Me.GroupBox1.Controls.Add(Me.rUnicelular)
        Me.GroupBox1.Controls.Add(Me.rDeposito)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'rRectangular1Rio
        '
        resources.ApplyResources(Me.rRectangular1Rio, "rRectangular1Rio")
        Me.rRectangular1Rio.Name = "rRectangular1Rio"
        Me.rRectangular1Rio.TabStop = True
        Me.rRectangular1Rio.UseVisualStyleBackColor = True
        '
        'rRectangular2Rios
        '
        resources.ApplyResources(Me.rRectangular2Rios, "rRectangular2Rios")
        Me.rRectangular2Rios.Name = "rRectangular2Rios"
        Me.rRectangular2Rios.TabStop = True
        Me.rRectangular2Rios.UseVisualStyleBackColor = True
        '
        'r3Niveles
        '
        resources.ApplyResources(Me.r3Niveles, "r3Niveles")
        Me.r3Niveles.Name = "r3Niveles"
        Me.r3Niveles.TabStop = True
        Me.r3Niveles.UseVisualStyleBackColor = True
        '
        'rAutovalores
        '
        resources.ApplyResources(Me.rAutovalores, "rAutovalores")
        Me.rAutovalores.Name = "rAutovalores"
        Me.rAutovalores.TabStop = True
        Me.rAutovalores.UseVisualStyleBackColor = True
        '
        'rManantial
        '
        resources.ApplyResources(Me.rManantial, "rManantial")
        Me.rManantial.Name = "rManantial"
        Me.rManantial.TabStop = True
        Me.rManantial.UseVisualStyleBackColor = True
        '
        'rPluricelular
        '
        resources.ApplyResources(Me.rPluricelular, "rPluricelular")
        Me.rPluricelular.Name = "rPluricelular"
        Me.rPluricelular.TabStop = True
        Me.rPluricelular.UseVisualStyleBackColor = True
        '
        'rUnicelular
        '
        resources.ApplyResources(Me.rUnicelular, "rUnicelular")
        Me.rUnicelular.Name = "rUnicelular"
        Me.rUnicelular.TabStop = True
        Me.rUnicelular.UseVisualStyleBackColor = True
        '
        'rDeposito
        '
        resources.ApplyResources(Me.rDeposito, "rDeposito")
        Me.rDeposito.Name = "rDeposito"
        Me.rDeposito.TabStop = True
        Me.rDeposito.UseVisualStyleBackColor = True
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'AcuiferosTipos
        '
        Me.AcceptButton = Me.Button1
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AcuiferosTipos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rDeposito As System.Windows.Forms.RadioButton
    Friend WithEvents rUnicelular As System.Windows.Forms.RadioButton
    Friend WithEvents rPluricelular As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents rManantial As System.Windows.Forms.RadioButton
    Friend WithEvents rAutovalores As System.Windows.Forms.RadioButton
    Friend WithEvents r3Niveles As System.Windows.Forms.RadioButton
    Friend WithEvents rRectangular1Rio As System.Windows.Forms.RadioButton
    Friend WithEvents rRectangular2Rios As System.Windows.Forms.RadioButton
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LlamadaProgramas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LlamadaProgramas))
        Me.LabP = New System.Windows.Forms.Label()
        Me.LabE = New System.Windows.Forms.Label()
        Me.LabTex = New System.Windows.Forms.Label()
        Me.LabM = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabP
        '
        Me.LabP.AutoSize = True
        Me.LabP.Location = New System.Drawing.Point(12, 9)
        Me.LabP.Name = "LabP"
        Me.LabP.Size = New System.Drawing.Size(49, 13)
        Me.LabP.TabIndex = 0
        Me.LabP.Text = "Proyecto"
        '
        'LabE
        '
        Me.LabE.AutoSize = True
        Me.LabE.Location = New System.Drawing.Point(13, 35)
        Me.LabE.Name = "LabE"
        Me.LabE.Size = New System.Drawing.Size(54, 13)
        Me.LabE.TabIndex = 1
        Me.LabE.Text = "Escenario"
        '
        'LabTex
        '
        Me.LabTex.AutoSize = True
        Me.LabTex.Location = New System.Drawing.Point(13, 59)
        Me.LabTex.Name = "LabTex"
        Me.LabTex.Size = New System.Drawing.Size(16, 13)
        Me.LabTex.TabIndex = 2
        Me.LabTex.Text = "..."
        '
        'LabM
        '
        Me.LabM.AutoSize = True
        Me.LabM.Location = New System.Drawing.Point(138, 35)
        Me.LabM.Name = "LabM"
        Me.LabM.Size = New System.Drawing.Size(42, 13)
        Me.LabM.TabIndex = 3
        Me.LabM.Text = "Modelo"
        '
        'LlamadaProgramas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(481, 81)
        Me.Controls.Add(Me.LabM)
        Me.Controls.Add(Me.LabTex)
        Me.Controls.Add(Me.LabE)
        Me.Controls.Add(Me.LabP)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "LlamadaProgramas"
        Me.Text = "AQUATOOL escritura datos para programas de calculo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabP As System.Windows.Forms.Label
    Friend WithEvents LabE As System.Windows.Forms.Label
    Friend WithEvents LabTex As System.Windows.Forms.Label
    Friend WithEvents LabM As System.Windows.Forms.Label

End Class

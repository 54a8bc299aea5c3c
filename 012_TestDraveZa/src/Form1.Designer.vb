<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.LabProyecto = New System.Windows.Forms.Label()
        Me.TxtProyecto = New System.Windows.Forms.TextBox()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.LabEscenario = New System.Windows.Forms.Label()
        Me.NudEscenario = New System.Windows.Forms.NumericUpDown()
        Me.LabModelo = New System.Windows.Forms.Label()
        Me.CmbModelo = New System.Windows.Forms.ComboBox()
        Me.BtnEscribir = New System.Windows.Forms.Button()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.LabEstado = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.NudEscenario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabProyecto
        '
        Me.LabProyecto.AutoSize = True
        Me.LabProyecto.Location = New System.Drawing.Point(12, 15)
        Me.LabProyecto.Name = "LabProyecto"
        Me.LabProyecto.Size = New System.Drawing.Size(49, 13)
        Me.LabProyecto.TabIndex = 0
        Me.LabProyecto.Text = "Proyecto"
        '
        'TxtProyecto
        '
        Me.TxtProyecto.Location = New System.Drawing.Point(110, 12)
        Me.TxtProyecto.Name = "TxtProyecto"
        Me.TxtProyecto.Size = New System.Drawing.Size(320, 20)
        Me.TxtProyecto.TabIndex = 1
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Location = New System.Drawing.Point(436, 10)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(33, 23)
        Me.BtnBuscar.TabIndex = 2
        Me.BtnBuscar.Text = "..."
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'LabEscenario
        '
        Me.LabEscenario.AutoSize = True
        Me.LabEscenario.Location = New System.Drawing.Point(12, 43)
        Me.LabEscenario.Name = "LabEscenario"
        Me.LabEscenario.Size = New System.Drawing.Size(54, 13)
        Me.LabEscenario.TabIndex = 3
        Me.LabEscenario.Text = "Escenario"
        '
        'NudEscenario
        '
        Me.NudEscenario.Location = New System.Drawing.Point(110, 41)
        Me.NudEscenario.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NudEscenario.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NudEscenario.Name = "NudEscenario"
        Me.NudEscenario.Size = New System.Drawing.Size(80, 20)
        Me.NudEscenario.TabIndex = 4
        Me.NudEscenario.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabModelo
        '
        Me.LabModelo.AutoSize = True
        Me.LabModelo.Location = New System.Drawing.Point(12, 71)
        Me.LabModelo.Name = "LabModelo"
        Me.LabModelo.Size = New System.Drawing.Size(88, 13)
        Me.LabModelo.TabIndex = 5
        Me.LabModelo.Text = "Modelo de cálculo"
        '
        'CmbModelo
        '
        Me.CmbModelo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbModelo.FormattingEnabled = True
        Me.CmbModelo.Items.AddRange(New Object() {"SIMGES", "GESCAL", "EVALHID-SIMGES"})
        Me.CmbModelo.Location = New System.Drawing.Point(110, 68)
        Me.CmbModelo.Name = "CmbModelo"
        Me.CmbModelo.Size = New System.Drawing.Size(160, 21)
        Me.CmbModelo.TabIndex = 6
        '
        'BtnEscribir
        '
        Me.BtnEscribir.Location = New System.Drawing.Point(284, 66)
        Me.BtnEscribir.Name = "BtnEscribir"
        Me.BtnEscribir.Size = New System.Drawing.Size(100, 23)
        Me.BtnEscribir.TabIndex = 7
        Me.BtnEscribir.Text = "Escribir datos"
        Me.BtnEscribir.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCerrar.Location = New System.Drawing.Point(394, 66)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(75, 23)
        Me.BtnCerrar.TabIndex = 8
        Me.BtnCerrar.Text = "Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'LabEstado
        '
        Me.LabEstado.Location = New System.Drawing.Point(12, 100)
        Me.LabEstado.Name = "LabEstado"
        Me.LabEstado.Size = New System.Drawing.Size(457, 60)
        Me.LabEstado.TabIndex = 9
        Me.LabEstado.Text = "..."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Proyectos AQUATOOL (*.bda)|*.bda|Todos los archivos (*.*)|*.*"
        Me.OpenFileDialog1.Title = "Proyecto"
        '
        'Form1
        '
        Me.AcceptButton = Me.BtnEscribir
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCerrar
        Me.ClientSize = New System.Drawing.Size(481, 169)
        Me.Controls.Add(Me.LabEstado)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnEscribir)
        Me.Controls.Add(Me.CmbModelo)
        Me.Controls.Add(Me.LabModelo)
        Me.Controls.Add(Me.NudEscenario)
        Me.Controls.Add(Me.LabEscenario)
        Me.Controls.Add(Me.BtnBuscar)
        Me.Controls.Add(Me.TxtProyecto)
        Me.Controls.Add(Me.LabProyecto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AQUATOOL escritura datos para programas de calculo"
        CType(Me.NudEscenario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabProyecto As System.Windows.Forms.Label
    Friend WithEvents TxtProyecto As System.Windows.Forms.TextBox
    Friend WithEvents BtnBuscar As System.Windows.Forms.Button
    Friend WithEvents LabEscenario As System.Windows.Forms.Label
    Friend WithEvents NudEscenario As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabModelo As System.Windows.Forms.Label
    Friend WithEvents CmbModelo As System.Windows.Forms.ComboBox
    Friend WithEvents BtnEscribir As System.Windows.Forms.Button
    Friend WithEvents BtnCerrar As System.Windows.Forms.Button
    Friend WithEvents LabEstado As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OpcionesSimRisk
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
        Me.ArchivosSimulacionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.grpArchivos = New System.Windows.Forms.GroupBox()
        Me.grpSimulacion = New System.Windows.Forms.GroupBox()
        Me.grpDatosPartida = New System.Windows.Forms.GroupBox()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.lblArchSimrisk = New System.Windows.Forms.Label()
        Me.txtArchSimrisk = New System.Windows.Forms.TextBox()
        Me.lblArchGenesis = New System.Windows.Forms.Label()
        Me.txtArchGenesis = New System.Windows.Forms.TextBox()
        Me.lblArchBDApo = New System.Windows.Forms.Label()
        Me.txtArchBDApo = New System.Windows.Forms.TextBox()
        Me.lblArchBDVol = New System.Windows.Forms.Label()
        Me.txtArchBDVol = New System.Windows.Forms.TextBox()
        Me.lblArchBDAcu = New System.Windows.Forms.Label()
        Me.txtArchBDAcu = New System.Windows.Forms.TextBox()
        Me.lblMesInicio = New System.Windows.Forms.Label()
        Me.txtMesInicio = New System.Windows.Forms.TextBox()
        Me.lblAnioInicio = New System.Windows.Forms.Label()
        Me.txtAnioInicio = New System.Windows.Forms.TextBox()
        Me.lblMesesSimulacion = New System.Windows.Forms.Label()
        Me.txtMesesSimulacion = New System.Windows.Forms.TextBox()
        Me.lblNumeroSimulaciones = New System.Windows.Forms.Label()
        Me.txtNumeroSimulaciones = New System.Windows.Forms.TextBox()
        Me.lblProbExcedencia = New System.Windows.Forms.Label()
        Me.txtProbExcedencia = New System.Windows.Forms.TextBox()
        Me.btnAportPrevias = New System.Windows.Forms.Button()
        Me.btnVolEmbalses = New System.Windows.Forms.Button()
        Me.btnVolAcuiferos = New System.Windows.Forms.Button()
        CType(Me.ArchivosSimulacionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpArchivos.SuspendLayout()
        Me.grpSimulacion.SuspendLayout()
        Me.grpDatosPartida.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpArchivos
        '
        Me.grpArchivos.Controls.Add(Me.txtArchSimrisk)
        Me.grpArchivos.Controls.Add(Me.lblArchSimrisk)
        Me.grpArchivos.Controls.Add(Me.txtArchGenesis)
        Me.grpArchivos.Controls.Add(Me.lblArchGenesis)
        Me.grpArchivos.Controls.Add(Me.txtArchBDApo)
        Me.grpArchivos.Controls.Add(Me.lblArchBDApo)
        Me.grpArchivos.Controls.Add(Me.txtArchBDVol)
        Me.grpArchivos.Controls.Add(Me.lblArchBDVol)
        Me.grpArchivos.Controls.Add(Me.txtArchBDAcu)
        Me.grpArchivos.Controls.Add(Me.lblArchBDAcu)
        Me.grpArchivos.Location = New System.Drawing.Point(12, 12)
        Me.grpArchivos.Name = "grpArchivos"
        Me.grpArchivos.Size = New System.Drawing.Size(460, 156)
        Me.grpArchivos.TabIndex = 0
        Me.grpArchivos.TabStop = False
        Me.grpArchivos.Text = "Archivos"
        '
        'grpSimulacion
        '
        Me.grpSimulacion.Controls.Add(Me.txtMesInicio)
        Me.grpSimulacion.Controls.Add(Me.lblMesInicio)
        Me.grpSimulacion.Controls.Add(Me.txtAnioInicio)
        Me.grpSimulacion.Controls.Add(Me.lblAnioInicio)
        Me.grpSimulacion.Controls.Add(Me.txtMesesSimulacion)
        Me.grpSimulacion.Controls.Add(Me.lblMesesSimulacion)
        Me.grpSimulacion.Controls.Add(Me.txtNumeroSimulaciones)
        Me.grpSimulacion.Controls.Add(Me.lblNumeroSimulaciones)
        Me.grpSimulacion.Controls.Add(Me.txtProbExcedencia)
        Me.grpSimulacion.Controls.Add(Me.lblProbExcedencia)
        Me.grpSimulacion.Location = New System.Drawing.Point(12, 174)
        Me.grpSimulacion.Name = "grpSimulacion"
        Me.grpSimulacion.Size = New System.Drawing.Size(460, 156)
        Me.grpSimulacion.TabIndex = 1
        Me.grpSimulacion.TabStop = False
        Me.grpSimulacion.Text = "Simulación"
        '
        'grpDatosPartida
        '
        Me.grpDatosPartida.Controls.Add(Me.btnVolAcuiferos)
        Me.grpDatosPartida.Controls.Add(Me.btnVolEmbalses)
        Me.grpDatosPartida.Controls.Add(Me.btnAportPrevias)
        Me.grpDatosPartida.Location = New System.Drawing.Point(12, 336)
        Me.grpDatosPartida.Name = "grpDatosPartida"
        Me.grpDatosPartida.Size = New System.Drawing.Size(460, 54)
        Me.grpDatosPartida.TabIndex = 2
        Me.grpDatosPartida.TabStop = False
        Me.grpDatosPartida.Text = "Datos de partida"
        '
        'lblArchSimrisk
        '
        Me.lblArchSimrisk.AutoSize = True
        Me.lblArchSimrisk.Location = New System.Drawing.Point(12, 27)
        Me.lblArchSimrisk.Name = "lblArchSimrisk"
        Me.lblArchSimrisk.Size = New System.Drawing.Size(190, 13)
        Me.lblArchSimrisk.TabIndex = 0
        Me.lblArchSimrisk.Text = "Archivo de SimRisk:"
        '
        'txtArchSimrisk
        '
        Me.txtArchSimrisk.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ArchivosSimulacionBindingSource, "RKArchSimrisk", True))
        Me.txtArchSimrisk.Location = New System.Drawing.Point(220, 24)
        Me.txtArchSimrisk.Name = "txtArchSimrisk"
        Me.txtArchSimrisk.Size = New System.Drawing.Size(225, 20)
        Me.txtArchSimrisk.TabIndex = 1
        '
        'lblArchGenesis
        '
        Me.lblArchGenesis.AutoSize = True
        Me.lblArchGenesis.Location = New System.Drawing.Point(12, 53)
        Me.lblArchGenesis.Name = "lblArchGenesis"
        Me.lblArchGenesis.Size = New System.Drawing.Size(190, 13)
        Me.lblArchGenesis.TabIndex = 2
        Me.lblArchGenesis.Text = "Archivo de Genesis:"
        '
        'txtArchGenesis
        '
        Me.txtArchGenesis.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ArchivosSimulacionBindingSource, "RKArchGenesis", True))
        Me.txtArchGenesis.Location = New System.Drawing.Point(220, 50)
        Me.txtArchGenesis.Name = "txtArchGenesis"
        Me.txtArchGenesis.Size = New System.Drawing.Size(225, 20)
        Me.txtArchGenesis.TabIndex = 3
        '
        'lblArchBDApo
        '
        Me.lblArchBDApo.AutoSize = True
        Me.lblArchBDApo.Location = New System.Drawing.Point(12, 79)
        Me.lblArchBDApo.Name = "lblArchBDApo"
        Me.lblArchBDApo.Size = New System.Drawing.Size(190, 13)
        Me.lblArchBDApo.TabIndex = 4
        Me.lblArchBDApo.Text = "Resultados de aportaciones:"
        '
        'txtArchBDApo
        '
        Me.txtArchBDApo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ArchivosSimulacionBindingSource, "RKArchBDApo", True))
        Me.txtArchBDApo.Location = New System.Drawing.Point(220, 76)
        Me.txtArchBDApo.Name = "txtArchBDApo"
        Me.txtArchBDApo.Size = New System.Drawing.Size(225, 20)
        Me.txtArchBDApo.TabIndex = 5
        '
        'lblArchBDVol
        '
        Me.lblArchBDVol.AutoSize = True
        Me.lblArchBDVol.Location = New System.Drawing.Point(12, 105)
        Me.lblArchBDVol.Name = "lblArchBDVol"
        Me.lblArchBDVol.Size = New System.Drawing.Size(190, 13)
        Me.lblArchBDVol.TabIndex = 6
        Me.lblArchBDVol.Text = "Resultados de volúmenes de embalses:"
        '
        'txtArchBDVol
        '
        Me.txtArchBDVol.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ArchivosSimulacionBindingSource, "RKArchBDVol", True))
        Me.txtArchBDVol.Location = New System.Drawing.Point(220, 102)
        Me.txtArchBDVol.Name = "txtArchBDVol"
        Me.txtArchBDVol.Size = New System.Drawing.Size(225, 20)
        Me.txtArchBDVol.TabIndex = 7
        '
        'lblArchBDAcu
        '
        Me.lblArchBDAcu.AutoSize = True
        Me.lblArchBDAcu.Location = New System.Drawing.Point(12, 131)
        Me.lblArchBDAcu.Name = "lblArchBDAcu"
        Me.lblArchBDAcu.Size = New System.Drawing.Size(190, 13)
        Me.lblArchBDAcu.TabIndex = 8
        Me.lblArchBDAcu.Text = "Resultados de volúmenes de acuíferos:"
        '
        'txtArchBDAcu
        '
        Me.txtArchBDAcu.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ArchivosSimulacionBindingSource, "RKArchBDAcu", True))
        Me.txtArchBDAcu.Location = New System.Drawing.Point(220, 128)
        Me.txtArchBDAcu.Name = "txtArchBDAcu"
        Me.txtArchBDAcu.Size = New System.Drawing.Size(225, 20)
        Me.txtArchBDAcu.TabIndex = 9
        '
        'lblMesInicio
        '
        Me.lblMesInicio.AutoSize = True
        Me.lblMesInicio.Location = New System.Drawing.Point(12, 27)
        Me.lblMesInicio.Name = "lblMesInicio"
        Me.lblMesInicio.Size = New System.Drawing.Size(190, 13)
        Me.lblMesInicio.TabIndex = 0
        Me.lblMesInicio.Text = "Mes de inicio (1-12):"
        '
        'txtMesInicio
        '
        Me.txtMesInicio.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ArchivosSimulacionBindingSource, "RKMesInicioSimulacion", True))
        Me.txtMesInicio.Location = New System.Drawing.Point(220, 24)
        Me.txtMesInicio.Name = "txtMesInicio"
        Me.txtMesInicio.Size = New System.Drawing.Size(225, 20)
        Me.txtMesInicio.TabIndex = 1
        '
        'lblAnioInicio
        '
        Me.lblAnioInicio.AutoSize = True
        Me.lblAnioInicio.Location = New System.Drawing.Point(12, 53)
        Me.lblAnioInicio.Name = "lblAnioInicio"
        Me.lblAnioInicio.Size = New System.Drawing.Size(190, 13)
        Me.lblAnioInicio.TabIndex = 2
        Me.lblAnioInicio.Text = "Año de inicio:"
        '
        'txtAnioInicio
        '
        Me.txtAnioInicio.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ArchivosSimulacionBindingSource, "RKAnioInicioSimulacion", True))
        Me.txtAnioInicio.Location = New System.Drawing.Point(220, 50)
        Me.txtAnioInicio.Name = "txtAnioInicio"
        Me.txtAnioInicio.Size = New System.Drawing.Size(225, 20)
        Me.txtAnioInicio.TabIndex = 3
        '
        'lblMesesSimulacion
        '
        Me.lblMesesSimulacion.AutoSize = True
        Me.lblMesesSimulacion.Location = New System.Drawing.Point(12, 79)
        Me.lblMesesSimulacion.Name = "lblMesesSimulacion"
        Me.lblMesesSimulacion.Size = New System.Drawing.Size(190, 13)
        Me.lblMesesSimulacion.TabIndex = 4
        Me.lblMesesSimulacion.Text = "Meses de simulación:"
        '
        'txtMesesSimulacion
        '
        Me.txtMesesSimulacion.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ArchivosSimulacionBindingSource, "RKMesesSimulacion", True))
        Me.txtMesesSimulacion.Location = New System.Drawing.Point(220, 76)
        Me.txtMesesSimulacion.Name = "txtMesesSimulacion"
        Me.txtMesesSimulacion.Size = New System.Drawing.Size(225, 20)
        Me.txtMesesSimulacion.TabIndex = 5
        '
        'lblNumeroSimulaciones
        '
        Me.lblNumeroSimulaciones.AutoSize = True
        Me.lblNumeroSimulaciones.Location = New System.Drawing.Point(12, 105)
        Me.lblNumeroSimulaciones.Name = "lblNumeroSimulaciones"
        Me.lblNumeroSimulaciones.Size = New System.Drawing.Size(190, 13)
        Me.lblNumeroSimulaciones.TabIndex = 6
        Me.lblNumeroSimulaciones.Text = "Número de simulaciones:"
        '
        'txtNumeroSimulaciones
        '
        Me.txtNumeroSimulaciones.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ArchivosSimulacionBindingSource, "RKNumeroSimulaciones", True))
        Me.txtNumeroSimulaciones.Location = New System.Drawing.Point(220, 102)
        Me.txtNumeroSimulaciones.Name = "txtNumeroSimulaciones"
        Me.txtNumeroSimulaciones.Size = New System.Drawing.Size(225, 20)
        Me.txtNumeroSimulaciones.TabIndex = 7
        '
        'lblProbExcedencia
        '
        Me.lblProbExcedencia.AutoSize = True
        Me.lblProbExcedencia.Location = New System.Drawing.Point(12, 131)
        Me.lblProbExcedencia.Name = "lblProbExcedencia"
        Me.lblProbExcedencia.Size = New System.Drawing.Size(190, 13)
        Me.lblProbExcedencia.TabIndex = 8
        Me.lblProbExcedencia.Text = "Probabilidad de excedencia (punteo):"
        '
        'txtProbExcedencia
        '
        Me.txtProbExcedencia.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ArchivosSimulacionBindingSource, "RKProbExcedenciaPunteo", True))
        Me.txtProbExcedencia.Location = New System.Drawing.Point(220, 128)
        Me.txtProbExcedencia.Name = "txtProbExcedencia"
        Me.txtProbExcedencia.Size = New System.Drawing.Size(225, 20)
        Me.txtProbExcedencia.TabIndex = 9
        '
        'btnAportPrevias
        '
        Me.btnAportPrevias.Location = New System.Drawing.Point(12, 20)
        Me.btnAportPrevias.Name = "btnAportPrevias"
        Me.btnAportPrevias.Size = New System.Drawing.Size(140, 23)
        Me.btnAportPrevias.TabIndex = 0
        Me.btnAportPrevias.Text = "Aportaciones previas..."
        Me.btnAportPrevias.UseVisualStyleBackColor = True
        '
        'btnVolEmbalses
        '
        Me.btnVolEmbalses.Location = New System.Drawing.Point(160, 20)
        Me.btnVolEmbalses.Name = "btnVolEmbalses"
        Me.btnVolEmbalses.Size = New System.Drawing.Size(140, 23)
        Me.btnVolEmbalses.TabIndex = 1
        Me.btnVolEmbalses.Text = "Vol. iniciales embalses..."
        Me.btnVolEmbalses.UseVisualStyleBackColor = True
        '
        'btnVolAcuiferos
        '
        Me.btnVolAcuiferos.Location = New System.Drawing.Point(308, 20)
        Me.btnVolAcuiferos.Name = "btnVolAcuiferos"
        Me.btnVolAcuiferos.Size = New System.Drawing.Size(140, 23)
        Me.btnVolAcuiferos.TabIndex = 2
        Me.btnVolAcuiferos.Text = "Vol. iniciales acuíferos..."
        Me.btnVolAcuiferos.UseVisualStyleBackColor = True
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(306, 400)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(80, 23)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Location = New System.Drawing.Point(392, 400)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(80, 23)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'OpcionesSimRisk
        '
        Me.AcceptButton = Me.btnAceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelar
        Me.ClientSize = New System.Drawing.Size(484, 435)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.grpDatosPartida)
        Me.Controls.Add(Me.grpSimulacion)
        Me.Controls.Add(Me.grpArchivos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OpcionesSimRisk"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Parámetros del modelo SimRisk"
        CType(Me.ArchivosSimulacionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpArchivos.ResumeLayout(False)
        Me.grpArchivos.PerformLayout()
        Me.grpSimulacion.ResumeLayout(False)
        Me.grpSimulacion.PerformLayout()
        Me.grpDatosPartida.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ArchivosSimulacionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents grpArchivos As System.Windows.Forms.GroupBox
    Friend WithEvents grpSimulacion As System.Windows.Forms.GroupBox
    Friend WithEvents grpDatosPartida As System.Windows.Forms.GroupBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents lblArchSimrisk As System.Windows.Forms.Label
    Friend WithEvents txtArchSimrisk As System.Windows.Forms.TextBox
    Friend WithEvents lblArchGenesis As System.Windows.Forms.Label
    Friend WithEvents txtArchGenesis As System.Windows.Forms.TextBox
    Friend WithEvents lblArchBDApo As System.Windows.Forms.Label
    Friend WithEvents txtArchBDApo As System.Windows.Forms.TextBox
    Friend WithEvents lblArchBDVol As System.Windows.Forms.Label
    Friend WithEvents txtArchBDVol As System.Windows.Forms.TextBox
    Friend WithEvents lblArchBDAcu As System.Windows.Forms.Label
    Friend WithEvents txtArchBDAcu As System.Windows.Forms.TextBox
    Friend WithEvents lblMesInicio As System.Windows.Forms.Label
    Friend WithEvents txtMesInicio As System.Windows.Forms.TextBox
    Friend WithEvents lblAnioInicio As System.Windows.Forms.Label
    Friend WithEvents txtAnioInicio As System.Windows.Forms.TextBox
    Friend WithEvents lblMesesSimulacion As System.Windows.Forms.Label
    Friend WithEvents txtMesesSimulacion As System.Windows.Forms.TextBox
    Friend WithEvents lblNumeroSimulaciones As System.Windows.Forms.Label
    Friend WithEvents txtNumeroSimulaciones As System.Windows.Forms.TextBox
    Friend WithEvents lblProbExcedencia As System.Windows.Forms.Label
    Friend WithEvents txtProbExcedencia As System.Windows.Forms.TextBox
    Friend WithEvents btnAportPrevias As System.Windows.Forms.Button
    Friend WithEvents btnVolEmbalses As System.Windows.Forms.Button
    Friend WithEvents btnVolAcuiferos As System.Windows.Forms.Button
End Class

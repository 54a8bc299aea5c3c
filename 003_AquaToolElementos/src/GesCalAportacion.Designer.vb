<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GesCalAportacion
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GesCalAportacion))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tbContaminantes = New System.Windows.Forms.TabControl
        Me.tbContArbitrarios = New System.Windows.Forms.TabPage
        Me.grBoxCalidad = New System.Windows.Forms.GroupBox
        Me.rbCalArchivo = New System.Windows.Forms.RadioButton
        Me.rbCalMensualMedio = New System.Windows.Forms.RadioButton
        Me.rbCalMensualHistorico = New System.Windows.Forms.RadioButton
        Me.cmbContaminantes = New System.Windows.Forms.ComboBox
        Me.lblContaminantes = New System.Windows.Forms.Label
        Me.PanelDataCalidad = New System.Windows.Forms.Panel
        Me.DataCalidad = New System.Windows.Forms.DataGridView
        Me.tbContToxicos = New System.Windows.Forms.TabPage
        Me.DataCalidadToxicos = New System.Windows.Forms.DataGridView
        Me.cmbContaminantesToxicos = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.grBoxCalidadToxicos = New System.Windows.Forms.GroupBox
        Me.rbCalToxicosMensualMedio = New System.Windows.Forms.RadioButton
        Me.rbCalToxicosMensualHistorico = New System.Windows.Forms.RadioButton
        Me.tbContaminantes.SuspendLayout()
        Me.tbContArbitrarios.SuspendLayout()
        Me.grBoxCalidad.SuspendLayout()
        Me.PanelDataCalidad.SuspendLayout()
        CType(Me.DataCalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbContToxicos.SuspendLayout()
        CType(Me.DataCalidadToxicos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grBoxCalidadToxicos.SuspendLayout()
        Me.SuspendLayout()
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataCalidad.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        '
        'tbContToxicos
        '
        resources.ApplyResources(Me.tbContToxicos, "tbContToxicos")
        Me.tbContToxicos.Controls.Add(Me.DataCalidadToxicos)
        Me.tbContToxicos.Controls.Add(Me.cmbContaminantesToxicos)
        Me.tbContToxicos.Controls.Add(Me.Label3)
        Me.tbContToxicos.Controls.Add(Me.grBoxCalidadToxicos)
        Me.tbContToxicos.Name = "tbContToxicos"
        Me.tbContToxicos.UseVisualStyleBackColor = True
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
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataCalidadToxicos.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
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
        'GesCalAportacion
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tbContaminantes)
        Me.Name = "GesCalAportacion"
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
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbContaminantes As System.Windows.Forms.TabControl
    Friend WithEvents tbContArbitrarios As System.Windows.Forms.TabPage
    Friend WithEvents grBoxCalidad As System.Windows.Forms.GroupBox
    Friend WithEvents rbCalArchivo As System.Windows.Forms.RadioButton
    Friend WithEvents rbCalMensualMedio As System.Windows.Forms.RadioButton
    Friend WithEvents rbCalMensualHistorico As System.Windows.Forms.RadioButton
    Friend WithEvents cmbContaminantes As System.Windows.Forms.ComboBox
    Friend WithEvents lblContaminantes As System.Windows.Forms.Label
    Friend WithEvents PanelDataCalidad As System.Windows.Forms.Panel
    Friend WithEvents DataCalidad As System.Windows.Forms.DataGridView
    Friend WithEvents tbContToxicos As System.Windows.Forms.TabPage
    Friend WithEvents DataCalidadToxicos As System.Windows.Forms.DataGridView
    Friend WithEvents cmbContaminantesToxicos As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grBoxCalidadToxicos As System.Windows.Forms.GroupBox
    Friend WithEvents rbCalToxicosMensualMedio As System.Windows.Forms.RadioButton
    Friend WithEvents rbCalToxicosMensualHistorico As System.Windows.Forms.RadioButton
End Class

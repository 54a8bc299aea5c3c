<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OpcionesProyecto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OpcionesProyecto))
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.SimulaGesCal = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PanelEvalHid = New System.Windows.Forms.Panel()
        Me.EvalHidPre = New System.Windows.Forms.GroupBox()
        Me.txtArchPrecipitacion = New System.Windows.Forms.TextBox()
        Me.rbEvalPreHidDB = New System.Windows.Forms.RadioButton()
        Me.rbEvalHidPreArchivo = New System.Windows.Forms.RadioButton()
        Me.EvalHidTemp = New System.Windows.Forms.GroupBox()
        Me.txtArchTemp = New System.Windows.Forms.TextBox()
        Me.rbEvalTempHidDB = New System.Windows.Forms.RadioButton()
        Me.rbEvalHidTempArchivo = New System.Windows.Forms.RadioButton()
        Me.EvalHidETP = New System.Windows.Forms.GroupBox()
        Me.txtArchETP = New System.Windows.Forms.TextBox()
        Me.rbEvalETPHidDB = New System.Windows.Forms.RadioButton()
        Me.rbEvalHidETPArchivo = New System.Windows.Forms.RadioButton()
        Me.SimulaEvalHid = New System.Windows.Forms.RadioButton()
        Me.SimulaOptiGes = New System.Windows.Forms.RadioButton()
        Me.SimulaSimGes = New System.Windows.Forms.RadioButton()
        Me.SimulaSimRisk = New System.Windows.Forms.CheckBox()
        Me.grpGesCal = New System.Windows.Forms.GroupBox()
        Me.btnArchGesCal = New System.Windows.Forms.Button()
        Me.txtArchGesCal = New System.Windows.Forms.TextBox()
        Me.rbGesCalBD = New System.Windows.Forms.RadioButton()
        Me.rbGesCalArchivo = New System.Windows.Forms.RadioButton()
        Me.grpSimGes = New System.Windows.Forms.GroupBox()
        Me.btnExaminarAport = New System.Windows.Forms.Button()
        Me.txtArchAportaciones = New System.Windows.Forms.TextBox()
        Me.rbSimGesDB = New System.Windows.Forms.RadioButton()
        Me.rbSimGesArchivo = New System.Windows.Forms.RadioButton()
        Me.ArchivoAportaciones = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox2.SuspendLayout()
        Me.PanelEvalHid.SuspendLayout()
        Me.EvalHidPre.SuspendLayout()
        Me.EvalHidTemp.SuspendLayout()
        Me.EvalHidETP.SuspendLayout()
        Me.grpGesCal.SuspendLayout()
        Me.grpSimGes.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        resources.ApplyResources(Me.btnAceptar, "btnAceptar")
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        resources.ApplyResources(Me.btnCancelar, "btnCancelar")
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'SimulaGesCal
        '
        resources.ApplyResources(Me.SimulaGesCal, "SimulaGesCal")
        Me.SimulaGesCal.Name = "SimulaGesCal"
        Me.SimulaGesCal.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Window
        Me.GroupBox2.Controls.Add(Me.PanelEvalHid)
        Me.GroupBox2.Controls.Add(Me.SimulaEvalHid)
        Me.GroupBox2.Controls.Add(Me.SimulaOptiGes)
        Me.GroupBox2.Controls.Add(Me.SimulaSimGes)
        Me.GroupBox2.Controls.Add(Me.SimulaSimRisk)
        Me.GroupBox2.Controls.Add(Me.grpGesCal)
        Me.GroupBox2.Controls.Add(Me.grpSimGes)
        Me.GroupBox2.Controls.Add(Me.SimulaGesCal)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'PanelEvalHid
        '
        Me.PanelEvalHid.Controls.Add(Me.EvalHidPre)
        Me.PanelEvalHid.Controls.Add(Me.EvalHidTemp)
        Me.PanelEvalHid.Controls.Add(Me.EvalHidETP)
        resources.ApplyResources(Me.PanelEvalHid, "PanelEvalHid")
        Me.PanelEvalHid.Name = "PanelEvalHid"
        '
        'EvalHidPre
        '
        Me.EvalHidPre.Controls.Add(Me.txtArchPrecipitacion)
        Me.EvalHidPre.Controls.Add(Me.rbEvalPreHidDB)
        Me.EvalHidPre.Controls.Add(Me.rbEvalHidPreArchivo)
        resources.ApplyResources(Me.EvalHidPre, "EvalHidPre")
        Me.EvalHidPre.Name = "EvalHidPre"
        Me.EvalHidPre.TabStop = False
        '
        'txtArchPrecipitacion
        '
        resources.ApplyResources(Me.txtArchPrecipitacion, "txtArchPrecipitacion")
        Me.txtArchPrecipitacion.Name = "txtArchPrecipitacion"
        '
        'rbEvalPreHidDB
        '
        resources.ApplyResources(Me.rbEvalPreHidDB, "rbEvalPreHidDB")
        Me.rbEvalPreHidDB.Name = "rbEvalPreHidDB"
        Me.rbEvalPreHidDB.UseVisualStyleBackColor = True
        '
        'rbEvalHidPreArchivo
        '
        resources.ApplyResources(Me.rbEvalHidPreArchivo, "rbEvalHidPreArchivo")
        Me.rbEvalHidPreArchivo.Checked = True
        Me.rbEvalHidPreArchivo.Name = "rbEvalHidPreArchivo"
        Me.rbEvalHidPreArchivo.TabStop = True
        Me.rbEvalHidPreArchivo.UseVisualStyleBackColor = True
        '
        'EvalHidTemp
        '
        Me.EvalHidTemp.Controls.Add(Me.txtArchTemp)
        Me.EvalHidTemp.Controls.Add(Me.rbEvalTempHidDB)
        Me.EvalHidTemp.Controls.Add(Me.rbEvalHidTempArchivo)
        resources.ApplyResources(Me.EvalHidTemp, "EvalHidTemp")
        Me.EvalHidTemp.Name = "EvalHidTemp"
        Me.EvalHidTemp.TabStop = False
        '
        'txtArchTemp
        '
        resources.ApplyResources(Me.txtArchTemp, "txtArchTemp")
        Me.txtArchTemp.Name = "txtArchTemp"
        '
        'rbEvalTempHidDB
        '
        resources.ApplyResources(Me.rbEvalTempHidDB, "rbEvalTempHidDB")
        Me.rbEvalTempHidDB.Name = "rbEvalTempHidDB"
        Me.rbEvalTempHidDB.UseVisualStyleBackColor = True
        '
        'rbEvalHidTempArchivo
        '
        resources.ApplyResources(Me.rbEvalHidTempArchivo, "rbEvalHidTempArchivo")
        Me.rbEvalHidTempArchivo.Checked = True
        Me.rbEvalHidTempArchivo.Name = "rbEvalHidTempArchivo"
        Me.rbEvalHidTempArchivo.TabStop = True
        Me.rbEvalHidTempArchivo.UseVisualStyleBackColor = True
        '
        'EvalHidETP
        '
        Me.EvalHidETP.Controls.Add(Me.txtArchETP)
        Me.EvalHidETP.Controls.Add(Me.rbEvalETPHidDB)
        Me.EvalHidETP.Controls.Add(Me.rbEvalHidETPArchivo)
        resources.ApplyResources(Me.EvalHidETP, "EvalHidETP")
        Me.EvalHidETP.Name = "EvalHidETP"
        Me.EvalHidETP.TabStop = False
        '
        'txtArchETP
        '
        resources.ApplyResources(Me.txtArchETP, "txtArchETP")
        Me.txtArchETP.Name = "txtArchETP"
        '
        'rbEvalETPHidDB
        '
        resources.ApplyResources(Me.rbEvalETPHidDB, "rbEvalETPHidDB")
        Me.rbEvalETPHidDB.Name = "rbEvalETPHidDB"
        Me.rbEvalETPHidDB.UseVisualStyleBackColor = True
        '
        'rbEvalHidETPArchivo
        '
        resources.ApplyResources(Me.rbEvalHidETPArchivo, "rbEvalHidETPArchivo")
        Me.rbEvalHidETPArchivo.Checked = True
        Me.rbEvalHidETPArchivo.Name = "rbEvalHidETPArchivo"
        Me.rbEvalHidETPArchivo.TabStop = True
        Me.rbEvalHidETPArchivo.UseVisualStyleBackColor = True
        '
        'SimulaEvalHid
        '
        resources.ApplyResources(Me.SimulaEvalHid, "SimulaEvalHid")
        Me.SimulaEvalHid.Checked = True
        Me.SimulaEvalHid.Name = "SimulaEvalHid"
        Me.SimulaEvalHid.TabStop = True
        Me.SimulaEvalHid.UseVisualStyleBackColor = True
        '
        'SimulaOptiGes
        '
        resources.ApplyResources(Me.SimulaOptiGes, "SimulaOptiGes")
        Me.SimulaOptiGes.Name = "SimulaOptiGes"
        Me.SimulaOptiGes.UseVisualStyleBackColor = True
        '
        'SimulaSimGes
        '
        resources.ApplyResources(Me.SimulaSimGes, "SimulaSimGes")
        Me.SimulaSimGes.Checked = True
        Me.SimulaSimGes.Name = "SimulaSimGes"
        Me.SimulaSimGes.TabStop = True
        Me.SimulaSimGes.UseVisualStyleBackColor = True
        '
        'SimulaSimRisk
        '
        resources.ApplyResources(Me.SimulaSimRisk, "SimulaSimRisk")
        Me.SimulaSimRisk.Name = "SimulaSimRisk"
        Me.SimulaSimRisk.UseVisualStyleBackColor = True
        '
        'grpGesCal
        '
        Me.grpGesCal.Controls.Add(Me.btnArchGesCal)
        Me.grpGesCal.Controls.Add(Me.txtArchGesCal)
        Me.grpGesCal.Controls.Add(Me.rbGesCalBD)
        Me.grpGesCal.Controls.Add(Me.rbGesCalArchivo)
        resources.ApplyResources(Me.grpGesCal, "grpGesCal")
        Me.grpGesCal.Name = "grpGesCal"
        Me.grpGesCal.TabStop = False
        '
        'btnArchGesCal
        '
        resources.ApplyResources(Me.btnArchGesCal, "btnArchGesCal")
        Me.btnArchGesCal.Name = "btnArchGesCal"
        Me.btnArchGesCal.UseVisualStyleBackColor = True
        '
        'txtArchGesCal
        '
        resources.ApplyResources(Me.txtArchGesCal, "txtArchGesCal")
        Me.txtArchGesCal.Name = "txtArchGesCal"
        '
        'rbGesCalBD
        '
        resources.ApplyResources(Me.rbGesCalBD, "rbGesCalBD")
        Me.rbGesCalBD.Name = "rbGesCalBD"
        Me.rbGesCalBD.TabStop = True
        Me.rbGesCalBD.UseVisualStyleBackColor = True
        '
        'rbGesCalArchivo
        '
        resources.ApplyResources(Me.rbGesCalArchivo, "rbGesCalArchivo")
        Me.rbGesCalArchivo.Name = "rbGesCalArchivo"
        Me.rbGesCalArchivo.TabStop = True
        Me.rbGesCalArchivo.UseVisualStyleBackColor = True
        '
        'grpSimGes
        '
        Me.grpSimGes.Controls.Add(Me.btnExaminarAport)
        Me.grpSimGes.Controls.Add(Me.txtArchAportaciones)
        Me.grpSimGes.Controls.Add(Me.rbSimGesDB)
        Me.grpSimGes.Controls.Add(Me.rbSimGesArchivo)
        resources.ApplyResources(Me.grpSimGes, "grpSimGes")
        Me.grpSimGes.Name = "grpSimGes"
        Me.grpSimGes.TabStop = False
        '
        'btnExaminarAport
        '
        resources.ApplyResources(Me.btnExaminarAport, "btnExaminarAport")
        Me.btnExaminarAport.Name = "btnExaminarAport"
        Me.btnExaminarAport.UseVisualStyleBackColor = True
        '
        'txtArchAportaciones
        '
        resources.ApplyResources(Me.txtArchAportaciones, "txtArchAportaciones")
        Me.txtArchAportaciones.Name = "txtArchAportaciones"
        '
        'rbSimGesDB
        '
        resources.ApplyResources(Me.rbSimGesDB, "rbSimGesDB")
        Me.rbSimGesDB.Name = "rbSimGesDB"
        Me.rbSimGesDB.TabStop = True
        Me.rbSimGesDB.UseVisualStyleBackColor = True
        '
        'rbSimGesArchivo
        '
        resources.ApplyResources(Me.rbSimGesArchivo, "rbSimGesArchivo")
        Me.rbSimGesArchivo.Name = "rbSimGesArchivo"
        Me.rbSimGesArchivo.TabStop = True
        Me.rbSimGesArchivo.UseVisualStyleBackColor = True
        '
        'ArchivoAportaciones
        '
        Me.ArchivoAportaciones.DefaultExt = "apo"
        resources.ApplyResources(Me.ArchivoAportaciones, "ArchivoAportaciones")
        Me.ArchivoAportaciones.RestoreDirectory = True
        '
        'OpcionesProyecto
        '
        Me.AcceptButton = Me.btnAceptar
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelar
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OpcionesProyecto"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PanelEvalHid.ResumeLayout(False)
        Me.EvalHidPre.ResumeLayout(False)
        Me.EvalHidPre.PerformLayout()
        Me.EvalHidTemp.ResumeLayout(False)
        Me.EvalHidTemp.PerformLayout()
        Me.EvalHidETP.ResumeLayout(False)
        Me.EvalHidETP.PerformLayout()
        Me.grpGesCal.ResumeLayout(False)
        Me.grpGesCal.PerformLayout()
        Me.grpSimGes.ResumeLayout(False)
        Me.grpSimGes.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents SimulaGesCal As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grpSimGes As System.Windows.Forms.GroupBox
    Friend WithEvents rbSimGesDB As System.Windows.Forms.RadioButton
    Friend WithEvents rbSimGesArchivo As System.Windows.Forms.RadioButton
    Friend WithEvents grpGesCal As System.Windows.Forms.GroupBox
    Friend WithEvents rbGesCalBD As System.Windows.Forms.RadioButton
    Friend WithEvents rbGesCalArchivo As System.Windows.Forms.RadioButton
    Friend WithEvents txtArchAportaciones As System.Windows.Forms.TextBox
    Friend WithEvents btnExaminarAport As System.Windows.Forms.Button
    Friend WithEvents ArchivoAportaciones As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnArchGesCal As System.Windows.Forms.Button
    Friend WithEvents txtArchGesCal As System.Windows.Forms.TextBox
    Friend WithEvents SimulaSimRisk As System.Windows.Forms.CheckBox
    Friend WithEvents SimulaOptiGes As RadioButton
    Friend WithEvents SimulaSimGes As RadioButton
    Friend WithEvents EvalHidTemp As GroupBox
    Friend WithEvents txtArchTemp As TextBox
    Friend WithEvents rbEvalTempHidDB As RadioButton
    Friend WithEvents rbEvalHidTempArchivo As RadioButton
    Friend WithEvents EvalHidETP As GroupBox
    Friend WithEvents txtArchETP As TextBox
    Friend WithEvents rbEvalETPHidDB As RadioButton
    Friend WithEvents rbEvalHidETPArchivo As RadioButton
    Friend WithEvents EvalHidPre As GroupBox
    Friend WithEvents txtArchPrecipitacion As TextBox
    Friend WithEvents rbEvalPreHidDB As RadioButton
    Friend WithEvents rbEvalHidPreArchivo As RadioButton
    Friend WithEvents SimulaEvalHid As RadioButton
    Friend WithEvents PanelEvalHid As Panel
End Class

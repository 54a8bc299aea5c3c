<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Posicionar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Posicionar))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.txtDeltaL = New System.Windows.Forms.TextBox
        Me.txtIniX = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtIniHeight = New System.Windows.Forms.TextBox
        Me.txtIniWidth = New System.Windows.Forms.TextBox
        Me.txtIniY = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtImpHeight = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtImpWitdh = New System.Windows.Forms.TextBox
        Me.txtImpY = New System.Windows.Forms.TextBox
        Me.txtImpX = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        resources.ApplyResources(Me.btnAceptar, "btnAceptar")
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'txtDeltaL
        '
        resources.ApplyResources(Me.txtDeltaL, "txtDeltaL")
        Me.txtDeltaL.Name = "txtDeltaL"
        '
        'txtIniX
        '
        resources.ApplyResources(Me.txtIniX, "txtIniX")
        Me.txtIniX.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtIniX.Name = "txtIniX"
        Me.txtIniX.ReadOnly = True
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtIniHeight)
        Me.GroupBox1.Controls.Add(Me.txtIniWidth)
        Me.GroupBox1.Controls.Add(Me.txtIniY)
        Me.GroupBox1.Controls.Add(Me.txtIniX)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'txtIniHeight
        '
        resources.ApplyResources(Me.txtIniHeight, "txtIniHeight")
        Me.txtIniHeight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtIniHeight.Name = "txtIniHeight"
        Me.txtIniHeight.ReadOnly = True
        '
        'txtIniWidth
        '
        resources.ApplyResources(Me.txtIniWidth, "txtIniWidth")
        Me.txtIniWidth.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtIniWidth.Name = "txtIniWidth"
        Me.txtIniWidth.ReadOnly = True
        '
        'txtIniY
        '
        resources.ApplyResources(Me.txtIniY, "txtIniY")
        Me.txtIniY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtIniY.Name = "txtIniY"
        Me.txtIniY.ReadOnly = True
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtImpHeight)
        Me.GroupBox2.Controls.Add(Me.txtDeltaL)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtImpWitdh)
        Me.GroupBox2.Controls.Add(Me.txtImpY)
        Me.GroupBox2.Controls.Add(Me.txtImpX)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'txtImpHeight
        '
        resources.ApplyResources(Me.txtImpHeight, "txtImpHeight")
        Me.txtImpHeight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtImpHeight.Name = "txtImpHeight"
        Me.txtImpHeight.ReadOnly = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'txtImpWitdh
        '
        resources.ApplyResources(Me.txtImpWitdh, "txtImpWitdh")
        Me.txtImpWitdh.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtImpWitdh.Name = "txtImpWitdh"
        Me.txtImpWitdh.ReadOnly = True
        '
        'txtImpY
        '
        resources.ApplyResources(Me.txtImpY, "txtImpY")
        Me.txtImpY.BackColor = System.Drawing.SystemColors.Window
        Me.txtImpY.Name = "txtImpY"
        '
        'txtImpX
        '
        resources.ApplyResources(Me.txtImpX, "txtImpX")
        Me.txtImpX.BackColor = System.Drawing.SystemColors.Window
        Me.txtImpX.Name = "txtImpX"
        '
        'Posicionar
        '
        Me.AcceptButton = Me.btnAceptar
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Posicionar"
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents txtDeltaL As System.Windows.Forms.TextBox
    Friend WithEvents txtIniX As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtIniHeight As System.Windows.Forms.TextBox
    Friend WithEvents txtIniWidth As System.Windows.Forms.TextBox
    Friend WithEvents txtIniY As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtImpHeight As System.Windows.Forms.TextBox
    Friend WithEvents txtImpWitdh As System.Windows.Forms.TextBox
    Friend WithEvents txtImpY As System.Windows.Forms.TextBox
    Friend WithEvents txtImpX As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class

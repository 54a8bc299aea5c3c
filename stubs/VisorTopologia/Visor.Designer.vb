' Sustituto de VisorTopologia.Visor (editor del esquema sobre un control ActiveX que aquí no hay).
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Visor
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnEditar = New System.Windows.Forms.ToolStripButton()
        Me.btnBorrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAdjuntar = New System.Windows.Forms.ToolStripButton()
        Me.btnVerAdjunto = New System.Windows.Forms.ToolStripButton()
        Me.lvElementos = New System.Windows.Forms.ListView()
        Me.colCodigo = New System.Windows.Forms.ColumnHeader()
        Me.colNumero = New System.Windows.Forms.ColumnHeader()
        Me.colTipo = New System.Windows.Forms.ColumnHeader()
        Me.colNombre = New System.Windows.Forms.ColumnHeader()
        Me.colOrigen = New System.Windows.Forms.ColumnHeader()
        Me.colDestino = New System.Windows.Forms.ColumnHeader()
        Me.colSecundarias = New System.Windows.Forms.ColumnHeader()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNuevo, Me.btnEditar, Me.btnBorrar, Me.ToolStripSeparator1, Me.btnAdjuntar, Me.btnVerAdjunto})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Top
        '
        'btnNuevo
        '
        Me.btnNuevo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Text = "Añadir elemento…"
        '
        'btnEditar
        '
        Me.btnEditar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Text = "Editar"
        '
        'btnBorrar
        '
        Me.btnBorrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnBorrar.Name = "btnBorrar"
        Me.btnBorrar.Text = "Borrar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'btnAdjuntar
        '
        Me.btnAdjuntar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnAdjuntar.Name = "btnAdjuntar"
        Me.btnAdjuntar.Text = "Adjuntar archivo…"
        '
        'btnVerAdjunto
        '
        Me.btnVerAdjunto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnVerAdjunto.Name = "btnVerAdjunto"
        Me.btnVerAdjunto.Text = "Ver adjunto"
        '
        'lvElementos
        '
        Me.lvElementos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colCodigo, Me.colNumero, Me.colTipo, Me.colNombre, Me.colOrigen, Me.colDestino, Me.colSecundarias})
        Me.lvElementos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvElementos.FullRowSelect = True
        Me.lvElementos.GridLines = True
        Me.lvElementos.HideSelection = False
        Me.lvElementos.MultiSelect = False
        Me.lvElementos.Name = "lvElementos"
        Me.lvElementos.UseCompatibleStateImageBehavior = False
        Me.lvElementos.View = System.Windows.Forms.View.Details
        '
        'colCodigo
        '
        Me.colCodigo.Text = "Código"
        Me.colCodigo.Width = 60
        '
        'colNumero
        '
        Me.colNumero.Text = "Nº"
        Me.colNumero.Width = 40
        '
        'colTipo
        '
        Me.colTipo.Text = "Tipo"
        Me.colTipo.Width = 160
        '
        'colNombre
        '
        Me.colNombre.Text = "Nombre"
        Me.colNombre.Width = 200
        '
        'colOrigen
        '
        Me.colOrigen.Text = "Origen"
        Me.colOrigen.Width = 140
        '
        'colDestino
        '
        Me.colDestino.Text = "Destino"
        Me.colDestino.Width = 140
        '
        'colSecundarias
        '
        Me.colSecundarias.Text = "Relaciones secundarias"
        Me.colSecundarias.Width = 180
        '
        'Visor
        '
        Me.Controls.Add(Me.lvElementos)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "Visor"
        Me.Size = New System.Drawing.Size(600, 300)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEditar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnBorrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAdjuntar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnVerAdjunto As System.Windows.Forms.ToolStripButton
    Friend WithEvents lvElementos As System.Windows.Forms.ListView
    Friend WithEvents colCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNumero As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents colOrigen As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDestino As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSecundarias As System.Windows.Forms.ColumnHeader

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisorDot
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VisorDot))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Legend1 = New DotSpatial.Controls.Legend()
        Me.Map1 = New DotSpatial.Controls.Map()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.GIS = New System.Windows.Forms.ToolStripLabel()
        Me.TSB_Agregar = New System.Windows.Forms.ToolStripButton()
        Me.TSB_Borrar = New System.Windows.Forms.ToolStripButton()
        Me.TSB_Pan = New System.Windows.Forms.ToolStripButton()
        Me.TSB_Select = New System.Windows.Forms.ToolStripButton()
        Me.TSB_ZoomIn = New System.Windows.Forms.ToolStripButton()
        Me.TSB_ZoomOut = New System.Windows.Forms.ToolStripButton()
        Me.TSB_ZoomExtend = New System.Windows.Forms.ToolStripButton()
        Me.TSB_Info = New System.Windows.Forms.ToolStripButton()
        Me.TSB_AtributteT = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.TS_Agregar = New System.Windows.Forms.ToolStripButton()
        Me.TSB_Acuif = New System.Windows.Forms.ToolStripButton()
        Me.TSP_Desag = New System.Windows.Forms.ToolStripButton()
        Me.TS_Prop = New System.Windows.Forms.ToolStripButton()
        Me.TSB_AsignarPDSup = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.TSB_CrearTopo = New System.Windows.Forms.ToolStripButton()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 393)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(775, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(25, 17)
        Me.ToolStripStatusLabel1.Text = "0; 0"
        '
        'Legend1
        '
        Me.Legend1.BackColor = System.Drawing.Color.White
        Me.Legend1.ControlRectangle = New System.Drawing.Rectangle(0, 0, 258, 354)
        Me.Legend1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Legend1.DocumentRectangle = New System.Drawing.Rectangle(0, 0, 187, 428)
        Me.Legend1.HorizontalScrollEnabled = True
        Me.Legend1.Indentation = 30
        Me.Legend1.IsInitialized = False
        Me.Legend1.Location = New System.Drawing.Point(0, 0)
        Me.Legend1.MinimumSize = New System.Drawing.Size(5, 5)
        Me.Legend1.Name = "Legend1"
        Me.Legend1.ProgressHandler = Nothing
        Me.Legend1.ResetOnResize = False
        Me.Legend1.SelectionFontColor = System.Drawing.Color.Black
        Me.Legend1.SelectionHighlight = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Legend1.Size = New System.Drawing.Size(258, 354)
        Me.Legend1.TabIndex = 0
        Me.Legend1.VerticalScrollEnabled = True
        '
        'Map1
        '
        Me.Map1.AllowDrop = True
        Me.Map1.BackColor = System.Drawing.Color.White
        Me.Map1.CollectAfterDraw = False
        Me.Map1.CollisionDetection = False
        Me.Map1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Map1.ExtendBuffer = False
        Me.Map1.FunctionMode = DotSpatial.Controls.FunctionMode.None
        Me.Map1.IsBusy = False
        Me.Map1.IsZoomedToMaxExtent = False
        Me.Map1.Legend = Me.Legend1
        Me.Map1.Location = New System.Drawing.Point(0, 0)
        Me.Map1.Name = "Map1"
        Me.Map1.ProgressHandler = Nothing
        Me.Map1.ProjectionModeDefine = DotSpatial.Controls.ActionMode.Prompt
        Me.Map1.ProjectionModeReproject = DotSpatial.Controls.ActionMode.Prompt
        Me.Map1.RedrawLayersWhileResizing = False
        Me.Map1.SelectionEnabled = True
        Me.Map1.Size = New System.Drawing.Size(513, 354)
        Me.Map1.TabIndex = 0
        Me.Map1.ZoomOutFartherThanMaxExtent = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GIS, Me.TSB_Agregar, Me.TSB_Borrar, Me.TSB_Pan, Me.TSB_Select, Me.TSB_ZoomIn, Me.TSB_ZoomOut, Me.TSB_ZoomExtend, Me.TSB_Info, Me.TSB_AtributteT, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.TS_Agregar, Me.TSB_Acuif, Me.TSP_Desag, Me.TS_Prop, Me.TSB_AsignarPDSup, Me.ToolStripSeparator2, Me.ToolStripLabel2, Me.TSB_CrearTopo})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(775, 39)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'GIS
        '
        Me.GIS.ActiveLinkColor = System.Drawing.SystemColors.ControlText
        Me.GIS.LinkColor = System.Drawing.SystemColors.ControlText
        Me.GIS.Name = "GIS"
        Me.GIS.Size = New System.Drawing.Size(27, 36)
        Me.GIS.Text = "GIS:"
        '
        'TSB_Agregar
        '
        Me.TSB_Agregar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB_Agregar.Image = CType(resources.GetObject("TSB_Agregar.Image"), System.Drawing.Image)
        Me.TSB_Agregar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_Agregar.Name = "TSB_Agregar"
        Me.TSB_Agregar.Size = New System.Drawing.Size(36, 36)
        Me.TSB_Agregar.Text = "Añadir Capa"
        '
        'TSB_Borrar
        '
        Me.TSB_Borrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB_Borrar.Image = CType(resources.GetObject("TSB_Borrar.Image"), System.Drawing.Image)
        Me.TSB_Borrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_Borrar.Name = "TSB_Borrar"
        Me.TSB_Borrar.Size = New System.Drawing.Size(36, 36)
        Me.TSB_Borrar.Text = "Borrar"
        '
        'TSB_Pan
        '
        Me.TSB_Pan.CheckOnClick = True
        Me.TSB_Pan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB_Pan.Image = CType(resources.GetObject("TSB_Pan.Image"), System.Drawing.Image)
        Me.TSB_Pan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_Pan.Name = "TSB_Pan"
        Me.TSB_Pan.Size = New System.Drawing.Size(36, 36)
        Me.TSB_Pan.Text = "Desplazar"
        '
        'TSB_Select
        '
        Me.TSB_Select.CheckOnClick = True
        Me.TSB_Select.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB_Select.Image = CType(resources.GetObject("TSB_Select.Image"), System.Drawing.Image)
        Me.TSB_Select.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_Select.Name = "TSB_Select"
        Me.TSB_Select.Size = New System.Drawing.Size(36, 36)
        Me.TSB_Select.Text = "Seleccionar"
        '
        'TSB_ZoomIn
        '
        Me.TSB_ZoomIn.CheckOnClick = True
        Me.TSB_ZoomIn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB_ZoomIn.Image = CType(resources.GetObject("TSB_ZoomIn.Image"), System.Drawing.Image)
        Me.TSB_ZoomIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_ZoomIn.Name = "TSB_ZoomIn"
        Me.TSB_ZoomIn.Size = New System.Drawing.Size(36, 36)
        Me.TSB_ZoomIn.Text = "Zoom +"
        '
        'TSB_ZoomOut
        '
        Me.TSB_ZoomOut.CheckOnClick = True
        Me.TSB_ZoomOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB_ZoomOut.Image = CType(resources.GetObject("TSB_ZoomOut.Image"), System.Drawing.Image)
        Me.TSB_ZoomOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_ZoomOut.Name = "TSB_ZoomOut"
        Me.TSB_ZoomOut.Size = New System.Drawing.Size(36, 36)
        Me.TSB_ZoomOut.Text = "Zoom -"
        '
        'TSB_ZoomExtend
        '
        Me.TSB_ZoomExtend.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB_ZoomExtend.Image = CType(resources.GetObject("TSB_ZoomExtend.Image"), System.Drawing.Image)
        Me.TSB_ZoomExtend.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_ZoomExtend.Name = "TSB_ZoomExtend"
        Me.TSB_ZoomExtend.Size = New System.Drawing.Size(36, 36)
        Me.TSB_ZoomExtend.Text = "Zoom Extensión"
        '
        'TSB_Info
        '
        Me.TSB_Info.CheckOnClick = True
        Me.TSB_Info.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB_Info.Image = CType(resources.GetObject("TSB_Info.Image"), System.Drawing.Image)
        Me.TSB_Info.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_Info.Name = "TSB_Info"
        Me.TSB_Info.Size = New System.Drawing.Size(36, 36)
        Me.TSB_Info.Text = "Información"
        '
        'TSB_AtributteT
        '
        Me.TSB_AtributteT.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB_AtributteT.Image = CType(resources.GetObject("TSB_AtributteT.Image"), System.Drawing.Image)
        Me.TSB_AtributteT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_AtributteT.Name = "TSB_AtributteT"
        Me.TSB_AtributteT.Size = New System.Drawing.Size(36, 36)
        Me.TSB_AtributteT.Text = "Tabla de Atributos"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(43, 36)
        Me.ToolStripLabel1.Text = "Datos: "
        '
        'TS_Agregar
        '
        Me.TS_Agregar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_Agregar.Image = CType(resources.GetObject("TS_Agregar.Image"), System.Drawing.Image)
        Me.TS_Agregar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS_Agregar.Name = "TS_Agregar"
        Me.TS_Agregar.Size = New System.Drawing.Size(36, 36)
        Me.TS_Agregar.Text = "Agregar Subcuencas Seleccionadas"
        '
        'TSB_Acuif
        '
        Me.TSB_Acuif.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB_Acuif.Image = CType(resources.GetObject("TSB_Acuif.Image"), System.Drawing.Image)
        Me.TSB_Acuif.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_Acuif.Name = "TSB_Acuif"
        Me.TSB_Acuif.Size = New System.Drawing.Size(36, 36)
        Me.TSB_Acuif.Text = "Añadir Ptos. de Desagüe Subterráneos"
        Me.TSB_Acuif.Visible = False
        '
        'TSP_Desag
        '
        Me.TSP_Desag.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSP_Desag.Image = CType(resources.GetObject("TSP_Desag.Image"), System.Drawing.Image)
        Me.TSP_Desag.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSP_Desag.Name = "TSP_Desag"
        Me.TSP_Desag.Size = New System.Drawing.Size(36, 36)
        Me.TSP_Desag.Text = "Añadir Ptos. de Desagüe Superficiales"
        Me.TSP_Desag.Visible = False
        '
        'TS_Prop
        '
        Me.TS_Prop.CheckOnClick = True
        Me.TS_Prop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_Prop.Image = CType(resources.GetObject("TS_Prop.Image"), System.Drawing.Image)
        Me.TS_Prop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS_Prop.Name = "TS_Prop"
        Me.TS_Prop.Size = New System.Drawing.Size(36, 36)
        Me.TS_Prop.Text = "Propiedades"
        Me.TS_Prop.Visible = False
        '
        'TSB_AsignarPDSup
        '
        Me.TSB_AsignarPDSup.CheckOnClick = True
        Me.TSB_AsignarPDSup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB_AsignarPDSup.Image = CType(resources.GetObject("TSB_AsignarPDSup.Image"), System.Drawing.Image)
        Me.TSB_AsignarPDSup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_AsignarPDSup.Name = "TSB_AsignarPDSup"
        Me.TSB_AsignarPDSup.Size = New System.Drawing.Size(36, 36)
        Me.TSB_AsignarPDSup.Text = "Asignar PD Superficiales"
        Me.TSB_AsignarPDSup.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(81, 36)
        Me.ToolStripLabel2.Text = "Herramientas:"
        '
        'TSB_CrearTopo
        '
        Me.TSB_CrearTopo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB_CrearTopo.Image = CType(resources.GetObject("TSB_CrearTopo.Image"), System.Drawing.Image)
        Me.TSB_CrearTopo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_CrearTopo.Name = "TSB_CrearTopo"
        Me.TSB_CrearTopo.Size = New System.Drawing.Size(36, 36)
        Me.TSB_CrearTopo.Text = "Crear Capas Topología"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 39)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Legend1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Map1)
        Me.SplitContainer1.Size = New System.Drawing.Size(775, 354)
        Me.SplitContainer1.SplitterDistance = 258
        Me.SplitContainer1.TabIndex = 4
        '
        'VisorDot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "VisorDot"
        Me.Size = New System.Drawing.Size(775, 415)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Map1 As DotSpatial.Controls.Map
    Friend WithEvents Legend1 As DotSpatial.Controls.Legend
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TS_Agregar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSB_Acuif As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSP_Desag As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_Prop As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSB_AsignarPDSup As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GIS As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSB_Agregar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSB_Borrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSB_Pan As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSB_Select As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSB_ZoomIn As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSB_ZoomOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSB_ZoomExtend As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSB_Info As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSB_AtributteT As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSB_CrearTopo As System.Windows.Forms.ToolStripButton
End Class

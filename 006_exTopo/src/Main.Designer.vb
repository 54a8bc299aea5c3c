Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CB_Fondo = New System.Windows.Forms.CheckBox()
        Me.CB_Logo = New System.Windows.Forms.CheckBox()
        Me.CB_Leyenda = New System.Windows.Forms.CheckBox()
        Me.CB_LineasOcultas = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LB_ancho = New System.Windows.Forms.Label()
        Me.TB_ancho = New System.Windows.Forms.TextBox()
        Me.TB_NomFile = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_SVG = New System.Windows.Forms.CheckBox()
        Me.CB_PNG = New System.Windows.Forms.CheckBox()
        Me.CB_PDF = New System.Windows.Forms.CheckBox()
        Me.BT_Folder = New System.Windows.Forms.Button()
        Me.BT_Exportar = New System.Windows.Forms.Button()
        Me.BT_Abrir = New System.Windows.Forms.Button()
        Me.LB_Results = New System.Windows.Forms.Label()
        Me.TB_Topologia = New System.Windows.Forms.TextBox()
        Me.TB_Escenario = New System.Windows.Forms.TextBox()
        Me.TB_BD = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CB_Retorno = New System.Windows.Forms.CheckBox()
        Me.CB_Aportacion = New System.Windows.Forms.CheckBox()
        Me.CB_Central = New System.Windows.Forms.CheckBox()
        Me.CB_Toma = New System.Windows.Forms.CheckBox()
        Me.CB_Bombeo = New System.Windows.Forms.CheckBox()
        Me.CB_Conduccion3 = New System.Windows.Forms.CheckBox()
        Me.CB_Conduccion2 = New System.Windows.Forms.CheckBox()
        Me.CB_Nudo = New System.Windows.Forms.CheckBox()
        Me.CB_Conduccion1 = New System.Windows.Forms.CheckBox()
        Me.CB_Acuifero = New System.Windows.Forms.CheckBox()
        Me.CB_Demanda = New System.Windows.Forms.CheckBox()
        Me.CB_Embalse = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PB_Degradate = New System.Windows.Forms.PictureBox()
        Me.PB_AQT = New System.Windows.Forms.PictureBox()
        Me.MapasGarantias = New System.Windows.Forms.RadioButton()
        Me.SalidaTopologia = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.D_8 = New System.Windows.Forms.PictureBox()
        Me.D_7 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.R_8 = New System.Windows.Forms.TextBox()
        Me.V_8 = New System.Windows.Forms.TextBox()
        Me.R_7 = New System.Windows.Forms.TextBox()
        Me.V_7 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.RB_IPH10 = New System.Windows.Forms.RadioButton()
        Me.RB_IPH1 = New System.Windows.Forms.RadioButton()
        Me.D_2 = New System.Windows.Forms.PictureBox()
        Me.D_1 = New System.Windows.Forms.PictureBox()
        Me.D_0 = New System.Windows.Forms.PictureBox()
        Me.D_6 = New System.Windows.Forms.PictureBox()
        Me.D_5 = New System.Windows.Forms.PictureBox()
        Me.D_4 = New System.Windows.Forms.PictureBox()
        Me.D_3 = New System.Windows.Forms.PictureBox()
        Me.R_3 = New System.Windows.Forms.TextBox()
        Me.V_3 = New System.Windows.Forms.TextBox()
        Me.RB_NFA = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.R_2 = New System.Windows.Forms.TextBox()
        Me.V_2 = New System.Windows.Forms.TextBox()
        Me.R_1 = New System.Windows.Forms.TextBox()
        Me.V_1 = New System.Windows.Forms.TextBox()
        Me.R_0 = New System.Windows.Forms.TextBox()
        Me.V_0 = New System.Windows.Forms.TextBox()
        Me.RB_MDM2 = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.RB_MDM1 = New System.Windows.Forms.RadioButton()
        Me.RB_NFM = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.R_6 = New System.Windows.Forms.TextBox()
        Me.V_6 = New System.Windows.Forms.TextBox()
        Me.R_5 = New System.Windows.Forms.TextBox()
        Me.V_5 = New System.Windows.Forms.TextBox()
        Me.R_4 = New System.Windows.Forms.TextBox()
        Me.V_4 = New System.Windows.Forms.TextBox()
        Me.RB_MDA10 = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RB_MDA2 = New System.Windows.Forms.RadioButton()
        Me.RB_MDA1 = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BT_Ayuda = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CB_NombreElementos = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PB_Degradate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_AQT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.D_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.CB_Fondo)
        Me.GroupBox1.Controls.Add(Me.CB_Logo)
        Me.GroupBox1.Controls.Add(Me.CB_Leyenda)
        Me.GroupBox1.Controls.Add(Me.CB_LineasOcultas)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        '
        'CB_Fondo
        '
        resources.ApplyResources(Me.CB_Fondo, "CB_Fondo")
        Me.CB_Fondo.Checked = True
        Me.CB_Fondo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Fondo.Name = "CB_Fondo"
        Me.ToolTip1.SetToolTip(Me.CB_Fondo, resources.GetString("CB_Fondo.ToolTip"))
        Me.CB_Fondo.UseVisualStyleBackColor = True
        '
        'CB_Logo
        '
        resources.ApplyResources(Me.CB_Logo, "CB_Logo")
        Me.CB_Logo.Checked = True
        Me.CB_Logo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Logo.Name = "CB_Logo"
        Me.ToolTip1.SetToolTip(Me.CB_Logo, resources.GetString("CB_Logo.ToolTip"))
        Me.CB_Logo.UseVisualStyleBackColor = True
        '
        'CB_Leyenda
        '
        resources.ApplyResources(Me.CB_Leyenda, "CB_Leyenda")
        Me.CB_Leyenda.Checked = True
        Me.CB_Leyenda.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Leyenda.Name = "CB_Leyenda"
        Me.ToolTip1.SetToolTip(Me.CB_Leyenda, resources.GetString("CB_Leyenda.ToolTip"))
        Me.CB_Leyenda.UseVisualStyleBackColor = True
        '
        'CB_LineasOcultas
        '
        resources.ApplyResources(Me.CB_LineasOcultas, "CB_LineasOcultas")
        Me.CB_LineasOcultas.Checked = True
        Me.CB_LineasOcultas.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_LineasOcultas.Name = "CB_LineasOcultas"
        Me.ToolTip1.SetToolTip(Me.CB_LineasOcultas, resources.GetString("CB_LineasOcultas.ToolTip"))
        Me.CB_LineasOcultas.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.LB_ancho)
        Me.GroupBox2.Controls.Add(Me.TB_ancho)
        Me.GroupBox2.Controls.Add(Me.TB_NomFile)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.CB_SVG)
        Me.GroupBox2.Controls.Add(Me.CB_PNG)
        Me.GroupBox2.Controls.Add(Me.CB_PDF)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox2, resources.GetString("GroupBox2.ToolTip"))
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        Me.ToolTip1.SetToolTip(Me.Label17, resources.GetString("Label17.ToolTip"))
        '
        'LB_ancho
        '
        resources.ApplyResources(Me.LB_ancho, "LB_ancho")
        Me.LB_ancho.Name = "LB_ancho"
        Me.ToolTip1.SetToolTip(Me.LB_ancho, resources.GetString("LB_ancho.ToolTip"))
        '
        'TB_ancho
        '
        resources.ApplyResources(Me.TB_ancho, "TB_ancho")
        Me.TB_ancho.Name = "TB_ancho"
        Me.ToolTip1.SetToolTip(Me.TB_ancho, resources.GetString("TB_ancho.ToolTip"))
        '
        'TB_NomFile
        '
        resources.ApplyResources(Me.TB_NomFile, "TB_NomFile")
        Me.TB_NomFile.Name = "TB_NomFile"
        Me.ToolTip1.SetToolTip(Me.TB_NomFile, resources.GetString("TB_NomFile.ToolTip"))
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'CB_SVG
        '
        resources.ApplyResources(Me.CB_SVG, "CB_SVG")
        Me.CB_SVG.Checked = True
        Me.CB_SVG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_SVG.Name = "CB_SVG"
        Me.ToolTip1.SetToolTip(Me.CB_SVG, resources.GetString("CB_SVG.ToolTip"))
        Me.CB_SVG.UseVisualStyleBackColor = True
        '
        'CB_PNG
        '
        resources.ApplyResources(Me.CB_PNG, "CB_PNG")
        Me.CB_PNG.Name = "CB_PNG"
        Me.ToolTip1.SetToolTip(Me.CB_PNG, resources.GetString("CB_PNG.ToolTip"))
        Me.CB_PNG.UseVisualStyleBackColor = True
        '
        'CB_PDF
        '
        resources.ApplyResources(Me.CB_PDF, "CB_PDF")
        Me.CB_PDF.Name = "CB_PDF"
        Me.ToolTip1.SetToolTip(Me.CB_PDF, resources.GetString("CB_PDF.ToolTip"))
        Me.CB_PDF.UseVisualStyleBackColor = True
        '
        'BT_Folder
        '
        resources.ApplyResources(Me.BT_Folder, "BT_Folder")
        Me.BT_Folder.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.BT_Folder.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.BT_Folder.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.BT_Folder.Name = "BT_Folder"
        Me.ToolTip1.SetToolTip(Me.BT_Folder, resources.GetString("BT_Folder.ToolTip"))
        Me.BT_Folder.UseVisualStyleBackColor = True
        '
        'BT_Exportar
        '
        resources.ApplyResources(Me.BT_Exportar, "BT_Exportar")
        Me.BT_Exportar.Name = "BT_Exportar"
        Me.ToolTip1.SetToolTip(Me.BT_Exportar, resources.GetString("BT_Exportar.ToolTip"))
        Me.BT_Exportar.UseVisualStyleBackColor = True
        '
        'BT_Abrir
        '
        resources.ApplyResources(Me.BT_Abrir, "BT_Abrir")
        Me.BT_Abrir.Name = "BT_Abrir"
        Me.ToolTip1.SetToolTip(Me.BT_Abrir, resources.GetString("BT_Abrir.ToolTip"))
        Me.BT_Abrir.UseVisualStyleBackColor = True
        '
        'LB_Results
        '
        resources.ApplyResources(Me.LB_Results, "LB_Results")
        Me.LB_Results.ForeColor = System.Drawing.Color.DarkRed
        Me.LB_Results.Name = "LB_Results"
        Me.ToolTip1.SetToolTip(Me.LB_Results, resources.GetString("LB_Results.ToolTip"))
        '
        'TB_Topologia
        '
        resources.ApplyResources(Me.TB_Topologia, "TB_Topologia")
        Me.TB_Topologia.Name = "TB_Topologia"
        Me.TB_Topologia.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TB_Topologia, resources.GetString("TB_Topologia.ToolTip"))
        '
        'TB_Escenario
        '
        resources.ApplyResources(Me.TB_Escenario, "TB_Escenario")
        Me.TB_Escenario.Name = "TB_Escenario"
        Me.TB_Escenario.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TB_Escenario, resources.GetString("TB_Escenario.ToolTip"))
        '
        'TB_BD
        '
        resources.ApplyResources(Me.TB_BD, "TB_BD")
        Me.TB_BD.Name = "TB_BD"
        Me.TB_BD.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TB_BD, resources.GetString("TB_BD.ToolTip"))
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.CB_Retorno)
        Me.GroupBox3.Controls.Add(Me.CB_Aportacion)
        Me.GroupBox3.Controls.Add(Me.CB_Central)
        Me.GroupBox3.Controls.Add(Me.CB_Toma)
        Me.GroupBox3.Controls.Add(Me.CB_Bombeo)
        Me.GroupBox3.Controls.Add(Me.CB_Conduccion3)
        Me.GroupBox3.Controls.Add(Me.CB_Conduccion2)
        Me.GroupBox3.Controls.Add(Me.CB_Nudo)
        Me.GroupBox3.Controls.Add(Me.CB_Conduccion1)
        Me.GroupBox3.Controls.Add(Me.CB_Acuifero)
        Me.GroupBox3.Controls.Add(Me.CB_Demanda)
        Me.GroupBox3.Controls.Add(Me.CB_Embalse)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox3, resources.GetString("GroupBox3.ToolTip"))
        '
        'CB_Retorno
        '
        resources.ApplyResources(Me.CB_Retorno, "CB_Retorno")
        Me.CB_Retorno.Checked = True
        Me.CB_Retorno.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Retorno.Name = "CB_Retorno"
        Me.ToolTip1.SetToolTip(Me.CB_Retorno, resources.GetString("CB_Retorno.ToolTip"))
        Me.CB_Retorno.UseVisualStyleBackColor = True
        '
        'CB_Aportacion
        '
        resources.ApplyResources(Me.CB_Aportacion, "CB_Aportacion")
        Me.CB_Aportacion.Checked = True
        Me.CB_Aportacion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Aportacion.Name = "CB_Aportacion"
        Me.ToolTip1.SetToolTip(Me.CB_Aportacion, resources.GetString("CB_Aportacion.ToolTip"))
        Me.CB_Aportacion.UseVisualStyleBackColor = True
        '
        'CB_Central
        '
        resources.ApplyResources(Me.CB_Central, "CB_Central")
        Me.CB_Central.Checked = True
        Me.CB_Central.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Central.Name = "CB_Central"
        Me.ToolTip1.SetToolTip(Me.CB_Central, resources.GetString("CB_Central.ToolTip"))
        Me.CB_Central.UseVisualStyleBackColor = True
        '
        'CB_Toma
        '
        resources.ApplyResources(Me.CB_Toma, "CB_Toma")
        Me.CB_Toma.Checked = True
        Me.CB_Toma.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Toma.Name = "CB_Toma"
        Me.ToolTip1.SetToolTip(Me.CB_Toma, resources.GetString("CB_Toma.ToolTip"))
        Me.CB_Toma.UseVisualStyleBackColor = True
        '
        'CB_Bombeo
        '
        resources.ApplyResources(Me.CB_Bombeo, "CB_Bombeo")
        Me.CB_Bombeo.Checked = True
        Me.CB_Bombeo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Bombeo.Name = "CB_Bombeo"
        Me.ToolTip1.SetToolTip(Me.CB_Bombeo, resources.GetString("CB_Bombeo.ToolTip"))
        Me.CB_Bombeo.UseVisualStyleBackColor = True
        '
        'CB_Conduccion3
        '
        resources.ApplyResources(Me.CB_Conduccion3, "CB_Conduccion3")
        Me.CB_Conduccion3.Checked = True
        Me.CB_Conduccion3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Conduccion3.Name = "CB_Conduccion3"
        Me.ToolTip1.SetToolTip(Me.CB_Conduccion3, resources.GetString("CB_Conduccion3.ToolTip"))
        Me.CB_Conduccion3.UseVisualStyleBackColor = True
        '
        'CB_Conduccion2
        '
        resources.ApplyResources(Me.CB_Conduccion2, "CB_Conduccion2")
        Me.CB_Conduccion2.Checked = True
        Me.CB_Conduccion2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Conduccion2.Name = "CB_Conduccion2"
        Me.ToolTip1.SetToolTip(Me.CB_Conduccion2, resources.GetString("CB_Conduccion2.ToolTip"))
        Me.CB_Conduccion2.UseVisualStyleBackColor = True
        '
        'CB_Nudo
        '
        resources.ApplyResources(Me.CB_Nudo, "CB_Nudo")
        Me.CB_Nudo.Checked = True
        Me.CB_Nudo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Nudo.Name = "CB_Nudo"
        Me.ToolTip1.SetToolTip(Me.CB_Nudo, resources.GetString("CB_Nudo.ToolTip"))
        Me.CB_Nudo.UseVisualStyleBackColor = True
        '
        'CB_Conduccion1
        '
        resources.ApplyResources(Me.CB_Conduccion1, "CB_Conduccion1")
        Me.CB_Conduccion1.Checked = True
        Me.CB_Conduccion1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Conduccion1.Name = "CB_Conduccion1"
        Me.ToolTip1.SetToolTip(Me.CB_Conduccion1, resources.GetString("CB_Conduccion1.ToolTip"))
        Me.CB_Conduccion1.UseVisualStyleBackColor = True
        '
        'CB_Acuifero
        '
        resources.ApplyResources(Me.CB_Acuifero, "CB_Acuifero")
        Me.CB_Acuifero.Checked = True
        Me.CB_Acuifero.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Acuifero.Name = "CB_Acuifero"
        Me.ToolTip1.SetToolTip(Me.CB_Acuifero, resources.GetString("CB_Acuifero.ToolTip"))
        Me.CB_Acuifero.UseVisualStyleBackColor = True
        '
        'CB_Demanda
        '
        resources.ApplyResources(Me.CB_Demanda, "CB_Demanda")
        Me.CB_Demanda.Checked = True
        Me.CB_Demanda.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Demanda.Name = "CB_Demanda"
        Me.ToolTip1.SetToolTip(Me.CB_Demanda, resources.GetString("CB_Demanda.ToolTip"))
        Me.CB_Demanda.UseVisualStyleBackColor = True
        '
        'CB_Embalse
        '
        resources.ApplyResources(Me.CB_Embalse, "CB_Embalse")
        Me.CB_Embalse.Checked = True
        Me.CB_Embalse.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Embalse.Name = "CB_Embalse"
        Me.ToolTip1.SetToolTip(Me.CB_Embalse, resources.GetString("CB_Embalse.ToolTip"))
        Me.CB_Embalse.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.PB_Degradate)
        Me.GroupBox4.Controls.Add(Me.PB_AQT)
        Me.GroupBox4.Controls.Add(Me.MapasGarantias)
        Me.GroupBox4.Controls.Add(Me.SalidaTopologia)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox4, resources.GetString("GroupBox4.ToolTip"))
        '
        'PB_Degradate
        '
        resources.ApplyResources(Me.PB_Degradate, "PB_Degradate")
        Me.PB_Degradate.Name = "PB_Degradate"
        Me.PB_Degradate.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PB_Degradate, resources.GetString("PB_Degradate.ToolTip"))
        '
        'PB_AQT
        '
        resources.ApplyResources(Me.PB_AQT, "PB_AQT")
        Me.PB_AQT.Name = "PB_AQT"
        Me.PB_AQT.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PB_AQT, resources.GetString("PB_AQT.ToolTip"))
        '
        'MapasGarantias
        '
        resources.ApplyResources(Me.MapasGarantias, "MapasGarantias")
        Me.MapasGarantias.Name = "MapasGarantias"
        Me.ToolTip1.SetToolTip(Me.MapasGarantias, resources.GetString("MapasGarantias.ToolTip"))
        Me.MapasGarantias.UseVisualStyleBackColor = True
        '
        'SalidaTopologia
        '
        resources.ApplyResources(Me.SalidaTopologia, "SalidaTopologia")
        Me.SalidaTopologia.Checked = True
        Me.SalidaTopologia.Name = "SalidaTopologia"
        Me.SalidaTopologia.TabStop = True
        Me.ToolTip1.SetToolTip(Me.SalidaTopologia, resources.GetString("SalidaTopologia.ToolTip"))
        Me.SalidaTopologia.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Controls.Add(Me.D_8)
        Me.GroupBox5.Controls.Add(Me.D_7)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.R_8)
        Me.GroupBox5.Controls.Add(Me.V_8)
        Me.GroupBox5.Controls.Add(Me.R_7)
        Me.GroupBox5.Controls.Add(Me.V_7)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.RB_IPH10)
        Me.GroupBox5.Controls.Add(Me.RB_IPH1)
        Me.GroupBox5.Controls.Add(Me.D_2)
        Me.GroupBox5.Controls.Add(Me.D_1)
        Me.GroupBox5.Controls.Add(Me.D_0)
        Me.GroupBox5.Controls.Add(Me.D_6)
        Me.GroupBox5.Controls.Add(Me.D_5)
        Me.GroupBox5.Controls.Add(Me.D_4)
        Me.GroupBox5.Controls.Add(Me.D_3)
        Me.GroupBox5.Controls.Add(Me.R_3)
        Me.GroupBox5.Controls.Add(Me.V_3)
        Me.GroupBox5.Controls.Add(Me.RB_NFA)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.R_2)
        Me.GroupBox5.Controls.Add(Me.V_2)
        Me.GroupBox5.Controls.Add(Me.R_1)
        Me.GroupBox5.Controls.Add(Me.V_1)
        Me.GroupBox5.Controls.Add(Me.R_0)
        Me.GroupBox5.Controls.Add(Me.V_0)
        Me.GroupBox5.Controls.Add(Me.RB_MDM2)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.RB_MDM1)
        Me.GroupBox5.Controls.Add(Me.RB_NFM)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.R_6)
        Me.GroupBox5.Controls.Add(Me.V_6)
        Me.GroupBox5.Controls.Add(Me.R_5)
        Me.GroupBox5.Controls.Add(Me.V_5)
        Me.GroupBox5.Controls.Add(Me.R_4)
        Me.GroupBox5.Controls.Add(Me.V_4)
        Me.GroupBox5.Controls.Add(Me.RB_MDA10)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.RB_MDA2)
        Me.GroupBox5.Controls.Add(Me.RB_MDA1)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox5, resources.GetString("GroupBox5.ToolTip"))
        '
        'D_8
        '
        resources.ApplyResources(Me.D_8, "D_8")
        Me.D_8.Name = "D_8"
        Me.D_8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.D_8, resources.GetString("D_8.ToolTip"))
        '
        'D_7
        '
        resources.ApplyResources(Me.D_7, "D_7")
        Me.D_7.Name = "D_7"
        Me.D_7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.D_7, resources.GetString("D_7.ToolTip"))
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.Crimson
        Me.Label14.Name = "Label14"
        Me.ToolTip1.SetToolTip(Me.Label14, resources.GetString("Label14.ToolTip"))
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.Lime
        Me.Label15.Name = "Label15"
        Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
        '
        'R_8
        '
        resources.ApplyResources(Me.R_8, "R_8")
        Me.R_8.Name = "R_8"
        Me.ToolTip1.SetToolTip(Me.R_8, resources.GetString("R_8.ToolTip"))
        '
        'V_8
        '
        resources.ApplyResources(Me.V_8, "V_8")
        Me.V_8.Name = "V_8"
        Me.ToolTip1.SetToolTip(Me.V_8, resources.GetString("V_8.ToolTip"))
        '
        'R_7
        '
        resources.ApplyResources(Me.R_7, "R_7")
        Me.R_7.Name = "R_7"
        Me.ToolTip1.SetToolTip(Me.R_7, resources.GetString("R_7.ToolTip"))
        '
        'V_7
        '
        resources.ApplyResources(Me.V_7, "V_7")
        Me.V_7.Name = "V_7"
        Me.ToolTip1.SetToolTip(Me.V_7, resources.GetString("V_7.ToolTip"))
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        Me.ToolTip1.SetToolTip(Me.Label16, resources.GetString("Label16.ToolTip"))
        '
        'RB_IPH10
        '
        resources.ApplyResources(Me.RB_IPH10, "RB_IPH10")
        Me.RB_IPH10.Name = "RB_IPH10"
        Me.ToolTip1.SetToolTip(Me.RB_IPH10, resources.GetString("RB_IPH10.ToolTip"))
        Me.RB_IPH10.UseVisualStyleBackColor = True
        '
        'RB_IPH1
        '
        resources.ApplyResources(Me.RB_IPH1, "RB_IPH1")
        Me.RB_IPH1.Name = "RB_IPH1"
        Me.ToolTip1.SetToolTip(Me.RB_IPH1, resources.GetString("RB_IPH1.ToolTip"))
        Me.RB_IPH1.UseVisualStyleBackColor = True
        '
        'D_2
        '
        resources.ApplyResources(Me.D_2, "D_2")
        Me.D_2.Name = "D_2"
        Me.D_2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.D_2, resources.GetString("D_2.ToolTip"))
        '
        'D_1
        '
        resources.ApplyResources(Me.D_1, "D_1")
        Me.D_1.Name = "D_1"
        Me.D_1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.D_1, resources.GetString("D_1.ToolTip"))
        '
        'D_0
        '
        resources.ApplyResources(Me.D_0, "D_0")
        Me.D_0.Name = "D_0"
        Me.D_0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.D_0, resources.GetString("D_0.ToolTip"))
        '
        'D_6
        '
        resources.ApplyResources(Me.D_6, "D_6")
        Me.D_6.Name = "D_6"
        Me.D_6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.D_6, resources.GetString("D_6.ToolTip"))
        '
        'D_5
        '
        resources.ApplyResources(Me.D_5, "D_5")
        Me.D_5.Name = "D_5"
        Me.D_5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.D_5, resources.GetString("D_5.ToolTip"))
        '
        'D_4
        '
        resources.ApplyResources(Me.D_4, "D_4")
        Me.D_4.Name = "D_4"
        Me.D_4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.D_4, resources.GetString("D_4.ToolTip"))
        '
        'D_3
        '
        resources.ApplyResources(Me.D_3, "D_3")
        Me.D_3.Name = "D_3"
        Me.D_3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.D_3, resources.GetString("D_3.ToolTip"))
        '
        'R_3
        '
        resources.ApplyResources(Me.R_3, "R_3")
        Me.R_3.Name = "R_3"
        Me.ToolTip1.SetToolTip(Me.R_3, resources.GetString("R_3.ToolTip"))
        '
        'V_3
        '
        resources.ApplyResources(Me.V_3, "V_3")
        Me.V_3.Name = "V_3"
        Me.ToolTip1.SetToolTip(Me.V_3, resources.GetString("V_3.ToolTip"))
        '
        'RB_NFA
        '
        resources.ApplyResources(Me.RB_NFA, "RB_NFA")
        Me.RB_NFA.Checked = True
        Me.RB_NFA.Name = "RB_NFA"
        Me.RB_NFA.TabStop = True
        Me.ToolTip1.SetToolTip(Me.RB_NFA, resources.GetString("RB_NFA.ToolTip"))
        Me.RB_NFA.UseVisualStyleBackColor = True
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Crimson
        Me.Label11.Name = "Label11"
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Lime
        Me.Label12.Name = "Label12"
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        '
        'R_2
        '
        resources.ApplyResources(Me.R_2, "R_2")
        Me.R_2.Name = "R_2"
        Me.ToolTip1.SetToolTip(Me.R_2, resources.GetString("R_2.ToolTip"))
        '
        'V_2
        '
        resources.ApplyResources(Me.V_2, "V_2")
        Me.V_2.Name = "V_2"
        Me.ToolTip1.SetToolTip(Me.V_2, resources.GetString("V_2.ToolTip"))
        '
        'R_1
        '
        resources.ApplyResources(Me.R_1, "R_1")
        Me.R_1.Name = "R_1"
        Me.ToolTip1.SetToolTip(Me.R_1, resources.GetString("R_1.ToolTip"))
        '
        'V_1
        '
        resources.ApplyResources(Me.V_1, "V_1")
        Me.V_1.Name = "V_1"
        Me.ToolTip1.SetToolTip(Me.V_1, resources.GetString("V_1.ToolTip"))
        '
        'R_0
        '
        resources.ApplyResources(Me.R_0, "R_0")
        Me.R_0.Name = "R_0"
        Me.ToolTip1.SetToolTip(Me.R_0, resources.GetString("R_0.ToolTip"))
        '
        'V_0
        '
        resources.ApplyResources(Me.V_0, "V_0")
        Me.V_0.Name = "V_0"
        Me.ToolTip1.SetToolTip(Me.V_0, resources.GetString("V_0.ToolTip"))
        '
        'RB_MDM2
        '
        resources.ApplyResources(Me.RB_MDM2, "RB_MDM2")
        Me.RB_MDM2.Name = "RB_MDM2"
        Me.ToolTip1.SetToolTip(Me.RB_MDM2, resources.GetString("RB_MDM2.ToolTip"))
        Me.RB_MDM2.UseVisualStyleBackColor = True
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        Me.ToolTip1.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
        '
        'RB_MDM1
        '
        resources.ApplyResources(Me.RB_MDM1, "RB_MDM1")
        Me.RB_MDM1.Name = "RB_MDM1"
        Me.ToolTip1.SetToolTip(Me.RB_MDM1, resources.GetString("RB_MDM1.ToolTip"))
        Me.RB_MDM1.UseVisualStyleBackColor = True
        '
        'RB_NFM
        '
        resources.ApplyResources(Me.RB_NFM, "RB_NFM")
        Me.RB_NFM.Name = "RB_NFM"
        Me.ToolTip1.SetToolTip(Me.RB_NFM, resources.GetString("RB_NFM.ToolTip"))
        Me.RB_NFM.UseVisualStyleBackColor = True
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Crimson
        Me.Label10.Name = "Label10"
        Me.ToolTip1.SetToolTip(Me.Label10, resources.GetString("Label10.ToolTip"))
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.Lime
        Me.Label9.Name = "Label9"
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'R_6
        '
        resources.ApplyResources(Me.R_6, "R_6")
        Me.R_6.Name = "R_6"
        Me.ToolTip1.SetToolTip(Me.R_6, resources.GetString("R_6.ToolTip"))
        '
        'V_6
        '
        resources.ApplyResources(Me.V_6, "V_6")
        Me.V_6.Name = "V_6"
        Me.ToolTip1.SetToolTip(Me.V_6, resources.GetString("V_6.ToolTip"))
        '
        'R_5
        '
        resources.ApplyResources(Me.R_5, "R_5")
        Me.R_5.Name = "R_5"
        Me.ToolTip1.SetToolTip(Me.R_5, resources.GetString("R_5.ToolTip"))
        '
        'V_5
        '
        resources.ApplyResources(Me.V_5, "V_5")
        Me.V_5.Name = "V_5"
        Me.ToolTip1.SetToolTip(Me.V_5, resources.GetString("V_5.ToolTip"))
        '
        'R_4
        '
        resources.ApplyResources(Me.R_4, "R_4")
        Me.R_4.Name = "R_4"
        Me.ToolTip1.SetToolTip(Me.R_4, resources.GetString("R_4.ToolTip"))
        '
        'V_4
        '
        resources.ApplyResources(Me.V_4, "V_4")
        Me.V_4.Name = "V_4"
        Me.ToolTip1.SetToolTip(Me.V_4, resources.GetString("V_4.ToolTip"))
        '
        'RB_MDA10
        '
        resources.ApplyResources(Me.RB_MDA10, "RB_MDA10")
        Me.RB_MDA10.Name = "RB_MDA10"
        Me.ToolTip1.SetToolTip(Me.RB_MDA10, resources.GetString("RB_MDA10.ToolTip"))
        Me.RB_MDA10.UseVisualStyleBackColor = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        Me.ToolTip1.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
        '
        'RB_MDA2
        '
        resources.ApplyResources(Me.RB_MDA2, "RB_MDA2")
        Me.RB_MDA2.Name = "RB_MDA2"
        Me.ToolTip1.SetToolTip(Me.RB_MDA2, resources.GetString("RB_MDA2.ToolTip"))
        Me.RB_MDA2.UseVisualStyleBackColor = True
        '
        'RB_MDA1
        '
        resources.ApplyResources(Me.RB_MDA1, "RB_MDA1")
        Me.RB_MDA1.Name = "RB_MDA1"
        Me.ToolTip1.SetToolTip(Me.RB_MDA1, resources.GetString("RB_MDA1.ToolTip"))
        Me.RB_MDA1.UseVisualStyleBackColor = True
        '
        'BT_Ayuda
        '
        resources.ApplyResources(Me.BT_Ayuda, "BT_Ayuda")
        Me.BT_Ayuda.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.BT_Ayuda.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.BT_Ayuda.ForeColor = System.Drawing.SystemColors.Control
        Me.BT_Ayuda.Name = "BT_Ayuda"
        Me.ToolTip1.SetToolTip(Me.BT_Ayuda, resources.GetString("BT_Ayuda.ToolTip"))
        Me.BT_Ayuda.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ToolTip1.SetToolTip(Me.ProgressBar1, resources.GetString("ProgressBar1.ToolTip"))
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, resources.GetString("PictureBox1.ToolTip"))
        '
        'CB_NombreElementos
        '
        resources.ApplyResources(Me.CB_NombreElementos, "CB_NombreElementos")
        Me.CB_NombreElementos.Checked = True
        Me.CB_NombreElementos.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_NombreElementos.Name = "CB_NombreElementos"
        Me.ToolTip1.SetToolTip(Me.CB_NombreElementos, resources.GetString("CB_NombreElementos.ToolTip"))
        Me.CB_NombreElementos.UseVisualStyleBackColor = True
        '
        'Main
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CB_NombreElementos)
        Me.Controls.Add(Me.BT_Ayuda)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.BT_Folder)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.LB_Results)
        Me.Controls.Add(Me.BT_Abrir)
        Me.Controls.Add(Me.BT_Exportar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TB_Topologia)
        Me.Controls.Add(Me.TB_Escenario)
        Me.Controls.Add(Me.TB_BD)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PB_Degradate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_AQT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.D_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

' Main form of a topology export tool. On load it reads the command line, which is either the path
' of an existing topology file or a command set naming a project database, a scenario and an
' optional hidden flag. From these it works out the scenario folder, the topology file path and
' whether the database is GIS-based. When nothing usable was given, the open button runs the same
' steps interactively. Results are kept in shared fields rather than passed between methods, and
' errors are shown in LB_Results instead of being thrown.
Imports System.Drawing.Imaging
Imports WF = System.Windows.Forms
Imports AquaTool.Elementos
Imports AQTData.AQTDataSet
Imports AquaTool.Herramientas

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
  Inherits System.Windows.Forms.Form

#Region "Atributos"

  Private ReadOnly _lectXml As New LectorComandos()
  ''' <summary>
  ''' Command() returns the process arguments as a single string, which may arrive wrapped in
  ''' quotes.
  ''' </summary>
  Private _commands As String = Command()

  Private _modelo As Modelo
  Private _gisElem As List(Of GIS_ElementosRow)
  Private _gisPuntos As List(Of GIS_PuntosRow)

  Private ReadOnly _listX As New List(Of Double)
  Private ReadOnly _listY As New List(Of Double)

  ''' <summary>
  ''' Set to True only when the database version is above 6.3; in that mode the topology path box is
  ''' hidden.
  ''' </summary>
  Private _isGisBd As Boolean
  ''' <summary>
  ''' Ruta del archivo de proyecto
  ''' </summary>
  Private _msArchProy As String

  ''' <summary>
  ''' Número del escenario abierto
  ''' </summary>
  Private _miEscenario As Integer

  ''' <summary>
  ''' Ruta del escenario abierto
  ''' </summary>
  Private _rutaEscenario As String

  ''' <summary>
  ''' Ruta del archivo .TPA a exportar
  ''' </summary>
  Private _rutaTpa As String

  ''' <summary>
  ''' Indica si se lanza oculto el programa
  ''' </summary>
  Private _lanzaOculto As Boolean
  ''' <summary>
  ''' En el caso de proyecto, path de la imagen de fondo
  ''' </summary>
  Private pathImagenFondo As String

#Region "Variables para las opciones de exportación en formato MAPAS"

  ''' <summary>
  ''' Of the MAPAS options, only this one starts as True; the rest start as False.
  ''' </summary>
  Private _verOcultas As Boolean = True
  Private _verNudos As Boolean
  Private _verDemandas As Boolean
  Private _verEmbalses As Boolean
  Private _verAportacion As Boolean
  Private _verRetorno As Boolean
  Private _verAcuifero As Boolean
  Private _verCentral As Boolean
  Private _verSubcuenca As Boolean
#End Region

  ''' <summary>
  ''' Para estadistica del número de elementos
  ''' </summary>
  Private _numElementos As Long

  Private ReadOnly _colorGris As Integer = 100

  Private _resultSimges As GestorDeDatos.ControlDatosLib
  Private _filaGarantia As Integer
  Private _dtGarantias As DataTable

  Private WithEvents _bgworker As New System.ComponentModel.BackgroundWorker

  Private ReadOnly _safedelegate As ChangeTextsSafe = New ChangeTextsSafe(AddressOf ChangeTexts)

#End Region

  'Requerido por el Diseñador de Windows Forms
  Private components As System.ComponentModel.IContainer

  Friend WithEvents R_3 As System.Windows.Forms.TextBox
  Friend WithEvents V_3 As System.Windows.Forms.TextBox
  Friend WithEvents RB_NFA As System.Windows.Forms.RadioButton
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
  Friend WithEvents BT_Ayuda As System.Windows.Forms.Button
  Friend WithEvents D_3 As System.Windows.Forms.PictureBox
  Friend WithEvents CB_NombreElementos As System.Windows.Forms.CheckBox
  Friend WithEvents D_2 As System.Windows.Forms.PictureBox
  Friend WithEvents D_1 As System.Windows.Forms.PictureBox
  Friend WithEvents D_0 As System.Windows.Forms.PictureBox
  Friend WithEvents D_6 As System.Windows.Forms.PictureBox
  Friend WithEvents D_5 As System.Windows.Forms.PictureBox
  Friend WithEvents D_4 As System.Windows.Forms.PictureBox
  Friend WithEvents PB_AQT As System.Windows.Forms.PictureBox
  Friend WithEvents PB_Degradate As System.Windows.Forms.PictureBox
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents D_8 As System.Windows.Forms.PictureBox
  Friend WithEvents D_7 As System.Windows.Forms.PictureBox
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents R_8 As System.Windows.Forms.TextBox
  Friend WithEvents V_8 As System.Windows.Forms.TextBox
  Friend WithEvents R_7 As System.Windows.Forms.TextBox
  Friend WithEvents V_7 As System.Windows.Forms.TextBox
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents RB_IPH10 As System.Windows.Forms.RadioButton
  Friend WithEvents RB_IPH1 As System.Windows.Forms.RadioButton

  Public Sub New()
    InitializeComponent()
  End Sub

  Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    'Cambio el separador de miles
    My.Application.ChangeCulture("es-ES")
    ' es-ES normally uses a comma for decimals and a point for grouping; these two lines swap
    ' them, so 1234.5 is written as "1,234.5".
    My.Application.Culture.NumberFormat.NumberDecimalSeparator = "."
    My.Application.Culture.NumberFormat.NumberGroupSeparator = ","

    'Versión
    Label7.Text = String.Format("v. {0}.{1}.{2}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build)

    LB_Results.Text = ""
    LB_Results.Visible = True

    'Leo COMMANDS 
    Dim lec As New LectorComandos()
    ' Strips double quotes at both ends, so a quoted path containing spaces can be checked with
    ' File.Exists.
    _commands = _commands.Trim(""""c)

    ' Any existing file path is taken as a topology file, whatever its extension; anything else
    ' goes to the command reader.
    If Not IO.File.Exists(_commands) Then

      If lec.Lee(_commands) Then

        _msArchProy = lec.DameValor("ArchivoProy", 0)
        ' A project value of exactly "False" ends the load quietly, with no message.
        If _msArchProy.Equals("False") Then : Return : End If

        If Not My.Computer.FileSystem.FileExists(_msArchProy) Then LB_Results.Text = "Error: No existe el archivo del Proyecto." : Return

        ' A non-numeric scenario stops the load before the database is opened.
        If IsNumeric(lec.DameValor("Escenario", 0)) Then _miEscenario = lec.DameValor("Escenario", 0) Else LB_Results.Text = "Error: Falta indicar el escanario." : Return
        ' The comparison is case-sensitive, so only "True" hides the form and turns on the
        ' unattended export.
        If lec.DameValor("Oculto", 0).Equals("True") Then : _lanzaOculto = True : Me.Visible = False : End If


        Dim o As New EditorBDA(_msArchProy, _miEscenario)
        If o.AbrirBDA() Then
          Dim miscEscenario As String
          Try
            _rutaEscenario = IO.Path.GetDirectoryName(_msArchProy)
            ' Path.Combine joins the scenario folder to the project folder, e.g. "C:\P\proj.bda"
            ' with "Esc1" gives "C:\P\Esc1"; an absolute PathEscenario replaces the project folder
            ' instead.
            _rutaEscenario = IO.Path.Combine(_rutaEscenario, o.sConsultaBD("select PathEscenario from Escenario where CodEscenario=" & _miEscenario, False))
            miscEscenario = o.sConsultaBD("select NomEscenario from Escenario where CodEscenario=" & _miEscenario, False)

            Dim vrs As String = o.sConsultaBD("select BaseDatos from Version", False)
            ' "6.4" or "6.3.1" turns GIS mode on, while "6.3" does not; a malformed string makes
            ' Version throw, which the Catch reports as a path failure.
            If New Version(vrs) > New Version(6, 3) Then
              _isGisBd = True
            End If
            ' The topology file sits inside the scenario folder, e.g. ArchTopo "red.tpa" gives
            ' "C:\P\Esc1\red.tpa".
            _rutaTpa = _rutaEscenario & "\" & o.sConsultaBD("select ArchTopo from Escenario where CodEscenario=" & _miEscenario, False)
            o.CerrarBDA()
          Catch ex As Exception
            LB_Results.Text = "Error: Fallo en la lectura de la ruta del escenario."
            ' The database is closed on the error path as well as the success path.
            o.CerrarBDA()
            Return
          End Try

          'Muestro los path
          TB_BD.Text = _msArchProy
          TB_Escenario.Text = miscEscenario
          TB_Topologia.Text = _rutaTpa
          ' In GIS mode the topology path is not shown, although _rutaTpa is still filled.
          If _isGisBd Then
            Label3.Visible = False
            TB_Topologia.Visible = False
          End If
        Else
          LB_Results.Text = "Error: Se ha producido un error al abrir la base de datos."
          Return
        End If
        BT_Abrir.Visible = False
      End If
    Else
      ' Aquí se abre el archivo TPA directamente
      _rutaEscenario = System.IO.Path.GetDirectoryName(_commands)
      _rutaTpa = _commands
      _isGisBd = False
      TB_Topologia.Text = _rutaTpa
      BT_Abrir.Visible = False
    End If

    BT_Exportar.Select()

    ' The export runs before the SIMGES library is created, so an unattended run leaves
    ' _resultSimges as Nothing; Return stops the rest of Load once the form is closed.
    If _lanzaOculto Then Exportacion() : Me.Close() : Return

    Try
      ' If this constructor throws, the program keeps running and only the guarantee maps option
      ' is disabled.
      _resultSimges = New GestorDeDatos.ControlDatosLib()
    Catch ex As Exception
      MsgBox("No dispone de la librería necesaria para exportar garantías.")
      MapasGarantias.Enabled = False
    End Try
  End Sub

#Region "Variables"

  Private Sub BT_Abrir_Click(sender As Object, e As EventArgs) Handles BT_Abrir.Click
    Dim o As New WF.OpenFileDialog
    o.Title = "Cargar BD de AquaTool o archivo de topología"
    o.Filter = "BD AquaTool-Topología (*.bda, *.tpa)|*.bda;*.tpa|Todos los archivos (*.*)|*.*"
    If o.ShowDialog = WF.DialogResult.OK Then
      Dim isArchivo As String
      isArchivo = o.FileName
      Dim ext As String
      ext = IO.Path.GetExtension(isArchivo)
      ' The match ignores case, so ".TPA" or ".BDA" is accepted too.
      Select Case ext.ToLowerInvariant()
        Case ".tpa"
          TB_Topologia.Text = isArchivo
          _rutaTpa = isArchivo

          _rutaEscenario = IO.Path.GetDirectoryName(isArchivo)
          _isGisBd = False

        Case ".bda"
          ' Scenario 0 is used only to open the database and list its scenarios.
          Dim o1 As New EditorBDA(isArchivo, 0)
          o1.AbrirBDA()
          Dim dt As DataTable = o1.dtConsultaBD("select NomEscenario, CodEscenario from Escenario", False)
          o1.CerrarBDA()
          ' An empty scenario table leaves _miEscenario at its previous value, and the queries
          ' below still run with it.
          If dt.Rows.Count > 0 Then
            If dt.Rows.Count > 1 Then
              FormEscenario.CB_Escenario.Items.Clear()
              For Each row As DataRow In dt.Rows
                FormEscenario.CB_Escenario.Items.Add(row.Item(0).ToString)

              Next
              ' Items are added in row order, so IndEscenario indexes dt.Rows directly; e.g.
              ' picking the third item gives row 2.
              FormEscenario.ShowDialog()
              If FormEscenario.NoEscenario Then
                LB_Results.Text = "Escenario incorrecto."
                Exit Sub
              Else

                _miEscenario = dt.Rows(FormEscenario.IndEscenario).Item(1)

              End If
            Else
              _miEscenario = dt.Rows(0).Item(1)
            End If
            ' The chosen code is also passed to the editor before the database is opened again.
            o1.EscenarioProy = _miEscenario
          End If
          _msArchProy = isArchivo
          Dim NomEscenario As String
          Try
            ' Reopened because it was closed after the scenario list was read.
            o1.AbrirBDA()
            _rutaEscenario = IO.Path.GetDirectoryName(_msArchProy)
            _rutaEscenario = IO.Path.Combine(_rutaEscenario, o1.sConsultaBD("select PathEscenario from Escenario where CodEscenario=" & _miEscenario, False))
            NomEscenario = o1.sConsultaBD("select NomEscenario from Escenario where CodEscenario=" & _miEscenario, False)

            ' The same GIS rule as in Main_Load: only versions above 6.3 set _isGisBd.
            Dim vrs As String = o1.sConsultaBD("select BaseDatos from Version", False)
            If New Version(vrs) > New Version(6, 3) Then
              _isGisBd = True
            End If
            _rutaTpa = _rutaEscenario & "\" & o1.sConsultaBD("select ArchTopo from Escenario where CodEscenario=" & _miEscenario, False)
            o1.CerrarBDA()
          Catch ex As Exception
            LB_Results.Text = "Error: Fallo en la lectura de la ruta del escenario."
            o1.CerrarBDA()
            Return
          End Try
          'Muestro los path
          TB_BD.Text = _msArchProy
          TB_Escenario.Text = NomEscenario
          TB_Topologia.Text = _rutaTpa
          If _isGisBd Then
            Label3.Visible = False
            TB_Topologia.Visible = False
          End If

        Case Else
          LB_Results.Text = "Archivo incorrecto."
          Exit Sub
      End Select
      ' Hiding the button after a successful load means only one database or topology file is
      ' chosen per session; the error exits above leave it visible so the user can try again.
      BT_Abrir.Visible = False
      LB_Results.Text = ""
    End If
    o = Nothing
  End Sub

#End Region

End Class

' Part of the main form: it declares the viewer fields that raise events, exposes flags for async
' loading and for a new project, and handles the form's load and closing. On load it checks the
' version, builds the background worker with the configured language, hides the GIS, Maps and SVG
' panels, registers the form with the data layer and restores recent files. When started with
' exactly one command-line argument, it opens that project and shows its windows.
#Region "Imports"
Imports AQTData.Data
Imports AQTData.Data.ValidacionAgua
Imports System.Math
Imports AquaTool.Interfaces
Imports AQTLibValidacionDatosDMA
Imports TD.SandDock
Imports AquaTool.Elementos


#End Region

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Controles"
#End Region

#Region "Variables Globales"

    ' Use the GISToolStripMenuItem to close and open the GIS control 

    Public WithEvents chVisor As IVisor
    Public WithEvents chEsquema As IVisor
    Public WithEvents chVisorMaps As IVisor
    Public WithEvents chVisorSVG As IVisor
    Public WithEvents chVisorDotspatial As IVisor


    Public Property CargandoAsync As Boolean
        Get
            Return _CargandoAsync
        End Get
        Set(ByVal Value As Boolean)
            _CargandoAsync = Value
        End Set
    End Property

    Public Property CargandoTopoAsync As Boolean
        Get
            Return _CargandoTopoAsync
        End Get
        Set(ByVal Value As Boolean)
            _CargandoTopoAsync = Value
        End Set
    End Property

#End Region

#Region "Controles MDI"

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Security", "CA2109:ReviewVisibleEventHandlers")> _
    Private WithEvents chGis2Simges As Gis2Simges

    ' Background worker to allow for parallel data processing
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Security", "CA2109:ReviewVisibleEventHandlers")> _
    Private WithEvents _backgroundWorker As LocalizedBackgroundWorker

#End Region

#Region "Propiedades"

    Public Property ProyectoNuevo() As Boolean
        Get
            Return _ProyectoNuevo
        End Get
        Set(ByVal value As Boolean)
            _ProyectoNuevo = value
        End Set


    End Property

#End Region

#Region "Eventos del formulario"
    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' CerrarProyecto is given YesNoCancel, and a False result cancels the close so the form
        ' stays open.
        If Not Me.CerrarProyecto(MsgBoxStyle.YesNoCancel) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A True result closes the form and skips all the setup below.
        If CompruebaVersionAQT("AquaTool+", False) Then Close() : Exit Sub

        _backgroundWorker = New LocalizedBackgroundWorker(My.Settings.Idioma)

        Me.tdGis.Close()
        Me.GISToolStripMenuItem.Visible = False
        ' Esto lo activaremos en el futuro...

        Me.tdVisorGoogle.Close()
        Me.MapsToolStripMenuItem.Visible = False

        Me.tdVisorSVG.Close()

        Me.Dis_EnableMenuItems()

        ' Comprueba la validez de la licencia self - containted
        ComprobarLicencia(False)

        ' The form is registered here, before any project is opened further down.
        AqtData.Main = Me

        CargarMRU()
        VerRelacionesSecundariasToolStripMenuItem.Checked = My.Settings.VerRelacionesSecundarias

        ' The handler is attached before the command-line project is opened, so progress from that
        ' load reaches Progreso.
        AddHandler Modelo.Progreso, AddressOf Me.Progreso

        ' Only a single argument is treated as a project path; zero or several arguments start
        ' without a project.
        If My.Application.CommandLineArgs.Count = 1 Then
            m_FileName = My.Application.CommandLineArgs(0).ToString
            If (AbrirProyecto(My.Application.CommandLineArgs(0).ToString, -1)) Then
                ' If showing the windows throws, the message is shown and the form closes; a False
                ' from AbrirProyecto skips this and leaves the form open.
                Try
                    MostrarVentanas()
                Catch ex As Exception
                    MsgBox(My.Resources.msgErrorInicioAQT & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, "AquaTool +")
                    Me.Close()
                End Try
            End If
        End If
    End Sub


#End Region

#Region "Gestion de Archivos"

#End Region
End Class

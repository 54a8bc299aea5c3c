' Menu handlers of the main form for the EvalHid model. Several handlers first check that a
' database is selected (a non-empty praBaseDatos), then build paths from AqtData's database path
' plus scenario path. With those paths they open data files in Notepad, launch an external tool or
' workbook, push computed series or results elsewhere, validate the scheme, or edit viewer
' settings. Handlers that start processes switch the working directory to the scenario folder and
' set it back afterwards. The parameter dialog needs elements of type 25 loaded through
' CargarElementosPorTipo before it opens. The file also declares the model type enum and a
' BackgroundWorker that runs its work under a given culture.
Imports AquaTool.Interfaces
Imports System.ComponentModel.Design
Imports System.Globalization
Imports System.Threading
Imports System.IO
Imports AquaTool.Elementos
Imports AquaTool.ImportarEsquema
Imports AquaTool.VisorElementos

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves three menu items and tells them apart by the sender's name, so renaming a
    ''' menu item in the designer silently leaves path without a file name.
    ''' </summary>
    Private Sub ArchivoPrecipitacionesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArchivoPrecipitacionesToolStripMenuItem.Click, ArchivoETPToolStripMenuItem.Click, ArchivoTemperaturaToolStripMenuItem.Click
        Dim path As String = AqtData.praPathBaseDatos & AqtData.praPathEscenario
        Dim tabArchivos As AQTData.AqtEvalHidDataSet.ArchivosDataTable = AqtData.DameListaEHDArchivos

        Try
            ' Each menu item maps to an archive code in the Archivos table: precipitation 3,
            ' temperature 4, ETP 5. The file name of the first matching row is appended to the
            ' scenario folder; if no row matches, First throws and the Catch shows the message.
            Select Case sender.name
                Case "ArchivoPrecipitacionesToolStripMenuItem"
                    path &= (From o As AQTData.AqtEvalHidDataSet.ArchivosRow In tabArchivos.AsQueryable Where o.CodArchivo = 3).First.Nombre
                Case "ArchivoETPToolStripMenuItem"
                    path &= (From o As AQTData.AqtEvalHidDataSet.ArchivosRow In tabArchivos.AsQueryable Where o.CodArchivo = 5).First.Nombre
                Case "ArchivoTemperaturaToolStripMenuItem"
                    path &= (From o As AQTData.AqtEvalHidDataSet.ArchivosRow In tabArchivos.AsQueryable Where o.CodArchivo = 4).First.Nombre
            End Select
            Process.Start("notepad.exe", path)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CopiarSeriesDeAportacionesCalculadasAAquatoolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiarSeriesDeAportacionesCalculadasAAquatoolToolStripMenuItem.Click
        Dim herramientasEvalHid As New DraveZa.HerramientasEvalHid
        Dim resultado As Boolean

        ' Nothing is copied unless the user answers Yes, and the boolean result only selects which
        ' completion message is shown.
        If MsgBox(My.Resources.msgAcutualizarDatosConEvalHid, MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            resultado = herramientasEvalHid.ActualizaAportacionesEvalHidASimges(AqtData.praBaseDatos, AqtData.praCodEscenario, False)
            If resultado Then
                MsgBox(My.Resources.msgFinalizadoCorrecto, MsgBoxStyle.Information)
            Else
                MsgBox(My.Resources.msgFinalizadoErrores, MsgBoxStyle.Critical)
            End If
        End If
    End Sub
    Private Sub ExportarTopologíaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarTopologíaToolStripMenuItem.Click
        Dim dirBatch As String

        If AqtData.praBaseDatos <> "" Then
            dirBatch = System.IO.Directory.GetCurrentDirectory
            ' The external exporter receives one XML-like argument string, for example
            ' <Comandos><ArchivoProy>…</ArchivoProy><Modelo>EVALHID</Modelo><Escenario>…</Escenario><Idioma>es</Idioma></Comandos>,
            ' where the language is the two-letter code of the current UI culture.
            Dim args As String = "<Comandos>"

            args &= "<ArchivoProy>" & AqtData.praBaseDatos & "</ArchivoProy>"
            args &= "<Modelo>" & TipoModelo_ToString(AqtData.praTipoModelo).ToUpper & "</Modelo>"
            args &= "<Escenario>" & AqtData.praCodEscenario & "</Escenario>"
            args &= "<Idioma>" & System.Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName & "</Idioma>"

            args &= "</Comandos>"
            ' The launched process inherits the current directory, so it starts in the scenario
            ' folder. The saved directory is restored right after the launch returns, without
            ' waiting for the tool to finish.
            ChDir(AqtData.praPathBaseDatos & AqtData.praPathEscenario)
            Process.Start(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "exTopo.exe"), args)
            System.IO.Directory.SetCurrentDirectory(dirBatch)
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub GenerarDatosPrecipETPTempToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerarDatosPrecipETPTempToolStripMenuItem.Click
        Dim dirBatch As String = System.IO.Directory.GetCurrentDirectory
        Dim archivoGenDatos As String

        If AqtData.praBaseDatos <> "" Then
            archivoGenDatos = System.IO.Path.Combine(AqtData.praPathBaseDatos, AqtData.praPathEscenario, "GenerarDatosEvalHid.xlsm")
            ' The workbook template is copied from the application folder only on first use, so
            ' edits made to the scenario's copy are kept. A failed copy is reported and the
            ' handler stops before anything is launched.
            If Not System.IO.File.Exists(archivoGenDatos) Then
                Try
                    System.IO.File.Copy(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "GenerarDatosEvalHid.xlsm"), archivoGenDatos)
                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Sub
                End Try
            End If
            ChDir(AqtData.praPathBaseDatos & AqtData.praPathEscenario)
            ' Passing the workbook alone lets the shell open it with whatever program is
            ' associated with .xlsm files.
            Process.Start(archivoGenDatos)
            System.IO.Directory.SetCurrentDirectory(dirBatch)
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub AsignaciónMúltipleDeParámetrosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AsignaciónMúltipleDeParámetrosToolStripMenuItem.Click

        If AqtData.praBaseDatos <> "" Then
            Cursor = Cursors.WaitCursor
            ' Loads every not-yet-loaded element of type 25 before the dialog receives Modelo,
            ' with the wait cursor shown during the load.
            CargarElementosPorTipo(25)
            Cursor = Cursors.Default

            Forms.EvalHid.AsignacionParametros.Modelo = Modelo
            Forms.EvalHid.AsignacionParametros.AqtData = AqtData
            Forms.EvalHid.AsignacionParametros.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Loads data for all elements of the given type that are not loaded yet and reports progress.
    ''' tot counts only unloaded ones, so with 10 elements of the type and 3 already loaded the bar
    ''' runs from 0/7 to 7/7. The loop walks a list copied from the dictionary values, and the final
    ''' call with an empty text and -1 closes the progress report.
    ''' </summary>
    Private Sub CargarElementosPorTipo(ByVal codTipo As Integer)
        Dim tot As Integer
        Dim cont As Integer

        tot = (From o As AquaTool.Interfaces.IElemento In Modelo.ElementosDelModelo.Values
               Where o.CodTipoElemento = codTipo And o.EstaCargado = False).Count
        cont = 0
        Progreso(My.Resources.pgr_LoadingInfoNecesaria, cont, tot)
        For Each e As AquaTool.Interfaces.IElemento In (From o As AquaTool.Interfaces.IElemento In Modelo.ElementosDelModelo.Values
               Where o.CodTipoElemento = codTipo).ToList
            If Not e.EstaCargado Then
                e.CargaDatos()
                ' The flag is set here, not inside CargaDatos, so a later call skips this element
                ' and leaves it out of tot.
                e.EstaCargado = True

                cont += 1
                Progreso(My.Resources.pgr_LoadingInfoNecesaria, cont, tot)
            End If
        Next
        Progreso(String.Empty, -1, 0)
    End Sub
    Private Sub ExportarResultadosABDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarResultadosABDToolStripMenuItem.Click
        Dim CDL = New GestorDeDatos.ControlDatosLib
        Dim archivoEvalHid As String

        CDL.CambiarIdioma(My.Settings.Idioma)
        archivoEvalHid = Path.Combine(AqtData.praPathBaseDatos, AqtData.praPathEscenario, "EvalHid.info")
        ' Export needs the EvalHid.info result file in the scenario folder; without it only a
        ' message naming EVALHID is shown.
        If File.Exists(archivoEvalHid) Then
            CDL.RutaArchivResult(GestorDeDatos.ControlDatosLib.eFuenteDeDatos.Aquatool) = archivoEvalHid
            ' TrimEnd drops a trailing backslash, so "Base\Esc\" becomes "Base\Esc".
            CDL.rutaEscenario = Path.Combine(AqtData.praPathBaseDatos, AqtData.praPathEscenario).TrimEnd("\")
            CDL.rutaBDAQT = AqtData.praBaseDatos
            CDL.CodEscenario = AqtData.praCodEscenario
            CDL.ExportarResultsToBD(False)
            CDL.Close()
        Else
            MsgBox(String.Format(My.Resources.msgNoResultadosSimges, "EVALHID"))
        End If
    End Sub
    Private Sub ValidarDiseñoEsquemaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValidarDiseñoEsquemaToolStripMenuItem.Click
        Dim dirBatch As String
        Dim validador As AquaTool.ValidacionDatos.Validador
        Dim msgRes As String
        Dim resultado As AquaTool.ValidacionDatos.TipoResultadoRevision

        If AqtData.praBaseDatos <> "" Then
            dirBatch = System.IO.Directory.GetCurrentDirectory
            ' The validator runs with the scenario folder as the current directory, and the
            ' relative name aqt1.err opened below is resolved against it.
            System.IO.Directory.SetCurrentDirectory(AqtData.praPathBaseDatos & AqtData.praPathEscenario)
            validador = New AquaTool.ValidacionDatos.Validador(AqtData, Modelo.ElementosDelModelo)
            AddHandler validador.ProgresoValidacion, AddressOf Progreso
            msgRes = String.Empty
            Cursor = Cursors.WaitCursor
            resultado = validador.Esquema(msgRes, AquaTool.ValidacionDatos.eModelos.aqtEvalHid)
            Cursor = Cursors.Default

            ' A true result from Esquema leads to the aqt1.err report opening in Notepad; false
            ' shows the scheme-correct message.
            If resultado Then
                Process.Start("notepad.exe", "aqt1.err")
            Else
                MsgBox(My.Resources.msgEsquemaCorrecto, MsgBoxStyle.Information)
            End If
            System.IO.Directory.SetCurrentDirectory(dirBatch)
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub ConfiguraciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraciónToolStripMenuItem.Click
        Dim conf As New ConfiguracionVisores

        ' The GIS and Maps boxes show the stored values but are disabled, and the SVG box is
        ' disabled too, so accepting the dialog saves the same values back.
        conf.chkGis.Checked = My.Settings.VisorGis
        conf.chkGis.Enabled = False
        conf.chkMaps.Checked = My.Settings.VisorMaps
        conf.chkMaps.Enabled = False
        conf.chkSVG.Enabled = False
        If conf.ShowDialog = Windows.Forms.DialogResult.OK Then
            My.Settings.VisorGis = conf.chkGis.Checked
            My.Settings.VisorMaps = conf.chkMaps.Checked
            My.Settings.Save()
        End If
    End Sub
    Private Sub tdVisorGoogle_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles tdVisorGoogle.Resize
        ' The Maps viewer may not exist yet when the panel is first resized, hence the Nothing
        ' check.
        If chVisorMaps IsNot Nothing Then
            chVisorMaps.Repintar()
        End If
    End Sub

    ''' <summary>
    ''' Values are explicit and not contiguous (7 and 8 are unused), so codes stored or compared
    ''' elsewhere must not rely on position.
    ''' </summary>
    Public Enum eTipoModelo As Integer
        SimGes = 1
        OptiGes = 2
        SimRisk = 3
        OptiRisk = 4
        MultiRisk = 5
        GesCal = 6
        EvalHid = 9
    End Enum

End Class

''' <summary>
''' Background worker whose work runs under a fixed culture, so resource strings and number formats
''' inside DoWork follow the chosen language and not the worker thread's default.
''' </summary>
Public Class LocalizedBackgroundWorker
    Inherits System.ComponentModel.BackgroundWorker
    Private ReadOnly _currentCulture As Globalization.CultureInfo

    Public Sub New(ByVal idioma As String)
        MyBase.New()
        ' An unknown culture name makes the CultureInfo constructor throw here, when the worker is
        ' created.
        _currentCulture = New Globalization.CultureInfo(idioma)
    End Sub
    Protected Overrides Sub OnDoWork(ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' OnDoWork runs on the worker thread, so both cultures are set there before the DoWork
        ' handlers are raised.
        Thread.CurrentThread.CurrentCulture = _currentCulture
        Thread.CurrentThread.CurrentUICulture = _currentCulture
        MyBase.OnDoWork(e)
    End Sub
End Class

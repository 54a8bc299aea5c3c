Imports System.Windows.Forms
Imports TD.SandDock
Imports AquaTool.VisorElementos
Imports AquaTool.Interfaces
Imports VisorTopologia
Imports VisorSVG

Imports VisorDotspatial
Imports AquaTool.ValidacionDatos
Imports GestorDeDatos

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Designer Code"


#End Region

    ''' <summary>
    ''' Partial Main form code that ties menu items, dock windows and property grids to the loaded
    ''' model. ActualizarPropertyGrid chooses, for one element code, which object each of the
    ''' SimGes, GesCal and OptiGes grids shows, based on the modelling flags in AqtData. Other
    ''' handlers load the element list on a background worker, read and activate licence data under
    ''' the all-users application data folder, import schemes and EvalHid projects, and write or run
    ''' EvalHid input for the current scenario. Handlers take paths and scenario codes from AqtData
    ''' and set AqtData.SinCambios to False after they change the model. Viewer progress events are
    ''' passed through Invoke before they reach MostrarProgreso, and import progress drives the
    ''' shared mensaje window.
    ''' </summary>
    Public Sub ActualizarPropertyGrid(ByVal CodElemento As Integer)
        ' With an empty dictionary the Else branch clears all three grids. Inside the Try, an
        ' unknown code clears them as well.
        If Modelo.ElementosDelModelo.Count > 0 Then
            Try
                If Modelo.ElementosDelModelo.ContainsKey(CodElemento) Then
                    ' In OptiGes mode only the OptiGes grid is updated. It shows the element's
                    ' SimGes object when there is one, and the element itself otherwise, so a
                    ' known code never leaves that grid empty.
                    If AqtData.praModelarOptiGes Then
                        If Modelo.ElementosDelModelo(CodElemento).SimGes Is Nothing Then
                            PropertyOptiGes.SelectedObject = Modelo.ElementosDelModelo(CodElemento)
                        Else
                            PropertyOptiGes.SelectedObject = Modelo.ElementosDelModelo(CodElemento).SimGes
                        End If
                    Else
                        If Modelo.ElementosDelModelo(CodElemento).SimGes Is Nothing Then
                            PropertySimGes.SelectedObject = Modelo.ElementosDelModelo(CodElemento)
                        Else
                            PropertySimGes.SelectedObject = Modelo.ElementosDelModelo(CodElemento).SimGes
                        End If

                        ' The GesCal grid is touched only when GesCal modelling is on. A missing
                        ' GesCal object clears the grid, so the previous element's data does not
                        ' stay visible.
                        If AqtData.praModelarGesCal Then
                            If Modelo.ElementosDelModelo(CodElemento).GesCal Is Nothing Then
                                PropertyGesCal.SelectedObject = Nothing
                            Else
                                PropertyGesCal.SelectedObject = Modelo.ElementosDelModelo(CodElemento).GesCal
                            End If
                        End If
                    End If
                Else
                    PropertySimGes.SelectedObject = Nothing
                    PropertyGesCal.SelectedObject = Nothing
                    PropertyOptiGes.SelectedObject = Nothing
                End If
            Catch ex As Exception

            End Try
        Else
            PropertySimGes.SelectedObject = Nothing
            PropertyGesCal.SelectedObject = Nothing
            PropertyOptiGes.SelectedObject = Nothing
        End If
    End Sub

#Region "Ventanas"

    Private Sub TopologiaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TopologiaToolStripMenuItem.Click
        tdTopologia.Open()
    End Sub

    Private Sub GISToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GISToolStripMenuItem.Click
        tdGis.Open()
    End Sub

    Private Sub ModeloToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModeloToolStripMenuItem.Click
        tdModelo.Open()
    End Sub

    Private Sub MapsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MapsToolStripMenuItem.Click
        ' The maps viewer is created once and reused. The Controls.Count check stops it from being
        ' added to the dock window a second time on later clicks.
        If chVisorMaps Is Nothing Then chVisorMaps = New VisorMaps
        tdVisorGoogle.Open()
        If tdVisorGoogle.Controls.Count = 0 Then
            tdVisorGoogle.Controls.Add(chVisorMaps)
            tdVisorGoogle.Controls.Item(0).Dock = DockStyle.Fill
        End If
        ' The back-reference, the element list and an empty file name are passed on every open.
        ' The viewer is added to Modelo.Visores only once, so it is refreshed together with the
        ' other registered viewers.
        chVisorMaps.Main = Me
        chVisorMaps.ListaElementos = Me.Modelo.ElementosDelModelo
        Me.chVisorMaps.AbrirArchivo("")
        If Not Me.Modelo.Visores.Contains(chVisorMaps) Then Me.Modelo.Visores.Add(chVisorMaps)
    End Sub

    ''' <summary>
    ''' Applies the AqtData modelling flags to both the dock windows and the shared Modelo flags.
    ''' OptiGes turns off SimGes and GesCal. Otherwise SimGes is always on and GesCal follows
    ''' praModelarGesCal.
    ''' </summary>
    Private Sub EstablecerTipoModelo()
        If AqtData.praModelarOptiGes Then
            DockableOptiGes.Open()
            DockableSimGes.Close()
            DockableGesCal.Close()
            AquaTool.Elementos.Modelo.Optiges = True
            AquaTool.Elementos.Modelo.SimGes = False
            AquaTool.Elementos.Modelo.GesCal = False
        Else
            DockableOptiGes.Close()
            AquaTool.Elementos.Modelo.Optiges = False
            AquaTool.Elementos.Modelo.SimGes = True
            If AqtData.praModelarGesCal Then
                DockableGesCal.Open()
                AquaTool.Elementos.Modelo.GesCal = True
            Else
                DockableGesCal.Close()
                AquaTool.Elementos.Modelo.GesCal = False
            End If
            ' EvalHid reuses the SimGes dock window; only its caption changes.
            If AqtData.praModelarEvalHid Then
                DockableSimGes.Text = "EvalHid"
            Else
                DockableSimGes.Text = "SimGes"
            End If
            DockableSimGes.Open()
        End If
    End Sub

    ''' <summary>
    ''' Called from non-UI threads. Invoke runs MostrarProgreso on the form's thread and blocks the
    ''' caller until it returns.
    ''' </summary>
    Private Sub Progreso(ByVal Titulo As String, ByVal Valor As Integer, ByVal Maximo As Integer)
        Me.Invoke(Sub()
                      MostrarProgreso(Titulo, Valor, Maximo)
                  End Sub)
    End Sub

#End Region


    Private Sub DatosParaCalculoDeEstadisticosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DatosParaCalculoDeEstadisticosToolStripMenuItem.Click
        ' The dialog works on the model passed in here. Only an OK result marks the project as
        ' changed.
        SimRiskDatosEstadisticos.Modelo = Modelo
        If SimRiskDatosEstadisticos.ShowDialog = Windows.Forms.DialogResult.OK Then
            AqtData.SinCambios = False
        End If
    End Sub


#Region "CargaAsincrona"

    ''' <summary>
    ''' Runs on a worker thread. CargandoAsync is set here and cleared in RunWorkerCompleted, so it
    ''' stays True for the whole load.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles _backgroundWorker.DoWork
        CargandoAsync = True
        Modelo.CargaListaElementos(-1)
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles _backgroundWorker.RunWorkerCompleted
        ' Back on the UI thread. The schematic viewer gets the newly loaded list only if it exists
        ' and already has a Main form attached.
        CargandoAsync = False
        If chEsquema IsNot Nothing Then
            If chEsquema.Main IsNot Nothing Then
                chEsquema.ListaElementos = Modelo.ElementosDelModelo
            End If
        End If

        'Refrescar la lista de elementos y establecer el uso de elementos relacionados secundarios
        RelSecundarias(-1)

        'Habilitar la opción de menú eliminado
        Dis_EnableMenuItems()
    End Sub

#End Region

#Region "Licencias"

    ''' <summary>
    ''' Returns True with no dialog when Ver succeeds or the stored data starts with DEMO, unless
    ''' VerVentana forces the window. Otherwise the four stored lines fill the licence dialog. On OK
    ''' they are written back to aqt.lic next to a fresh copy of aqt.usl, and Ver runs again to
    ''' decide the result. A cancelled dialog reaches no Return, so the function yields False.
    ''' </summary>
    Public Function ComprobarLicencia(Optional ByVal VerVentana As Boolean = False) As Boolean
        ' The default text "DEMO" plus three CRLFs splits into four parts, "DEMO" and three empty
        ' ones, so indexes 0 to 3 exist even when no licence file was found. Each part is trimmed
        ' of LF below so leftover line-feed characters do not reach the fields.
        Dim DatosLic As String() = AbrirAQtLic().Split(vbCrLf)
        Dim AquaList As New DraveZa.Licencia
        ' Or does not short-circuit, so Ver is called even when the data is DEMO.
        If (AquaList.Ver("") = True Or DatosLic(0) = "DEMO") And VerVentana = False Then
            Return True
        Else
            Licencia.Nombre = DatosLic(0).Trim(vbLf)
            Licencia.Nif = DatosLic(1).Trim(vbLf)
            Licencia.Email = DatosLic(2).Trim(vbLf)
            Licencia.Codigo = DatosLic(3).Trim(vbLf)
            Licencia.ex = AquaList.Info.Trim(vbCrLf).Trim(vbLf) & vbCrLf & AquaList.verLimites()
            If Licencia.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim LicenciaValida As Boolean
                ' The fields are joined with CRLF in the same order they are read back, so the
                ' next call to AbrirAQtLic splits them into the same four positions.
                Dim DatosUsuario As String = Licencia.Nombre & vbCrLf & Licencia.Nif & vbCrLf & Licencia.Email & vbCrLf & Licencia.Codigo
                Try
                    ' aqt.usl is copied from the application folder, replacing any older copy,
                    ' before the user data is written. Ver runs only after both files are in
                    ' place.
                    System.IO.File.Copy(IO.Path.Combine(My.Application.Info.DirectoryPath, "aqt.usl"), IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData, "aqt.usl"), True)
                    My.Computer.FileSystem.WriteAllText(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData, "aqt.lic"), DatosUsuario, False)
                    LicenciaValida = AquaList.Ver("")
                    If LicenciaValida Then
                        MsgBox(My.Resources.Resources.msgLicenciaActivada, MsgBoxStyle.Information)
                    Else
                        MsgBox(My.Resources.Resources.msgLicenciaNoEncontrada, MsgBoxStyle.Exclamation)
                    End If
                Catch ex As Exception
                    ' Any failure while copying or writing is reported and the function returns
                    ' True, so the program keeps running.
                    MsgBox(My.Resources.Resources.msgLicenciaNoPermisos, MsgBoxStyle.Exclamation)
                    Return True
                End Try
                Return LicenciaValida
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns the licence text from aqt.lic in the all-users data folder. If that file is missing,
    ''' the parent folder is searched recursively and the last match is copied in. If nothing is
    ''' found or the copy fails, a DEMO placeholder is written and returned. Errors are caught, so
    ''' the caller gets a string rather than an exception.
    ''' </summary>
    Public Function AbrirAQtLic() As String
        Dim DatosLicencia As String = "DEMO" & vbCrLf & vbCrLf & vbCrLf
        Try
            If System.IO.File.Exists(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData, "aqt.lic")) Then
                DatosLicencia = My.Computer.FileSystem.ReadAllText(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData, "aqt.lic"))
            Else
                ' GetDirectoryName goes up one level from the all-users folder, so copies in
                ' sibling folders are found too. GetFiles with AllDirectories can throw on
                ' unreadable subfolders; the outer Try catches that.
                Dim archivos() As String = System.IO.Directory.GetFiles(System.IO.Path.GetDirectoryName(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData), "aqt.lic", IO.SearchOption.AllDirectories)
                If archivos.Length > 0 Then
                    Try
                        ' No overwrite flag is needed because the target was just checked and does
                        ' not exist.
                        System.IO.File.Copy(archivos(archivos.Length - 1), IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData, "aqt.lic"))
                        DatosLicencia = My.Computer.FileSystem.ReadAllText(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData, "aqt.lic"))
                        Return DatosLicencia
                    Catch ex As Exception

                    End Try
                End If
                ' Reached when no copy was found or the copy or read failed. Writing the
                ' placeholder means later calls find the file directly.
                DatosLicencia = "DEMO" & vbCrLf & vbCrLf & vbCrLf
                Try
                    My.Computer.FileSystem.WriteAllText(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData, "aqt.lic"), DatosLicencia, False)
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception

        End Try
        Return DatosLicencia
    End Function

    Private Sub LicenciaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LicenciaToolStripMenuItem.Click
        ComprobarLicencia(True)
    End Sub

#End Region

#Region "PropertyGrid"
    ''' <summary>
    ''' Handles value changes from all three grids. The selected object is accessed late-bound, so
    ''' it must expose parent and isDirty members. An object that implements IElemento is flagged
    ''' itself; any other object, such as the SimGes or GesCal data these grids may show, flags its
    ''' parent. An object with no parent is ignored and does not mark the project as changed.
    ''' </summary>
    Private Sub PropertySimGes_PropertyValueChanged(ByVal s As Object, ByVal e As PropertyValueChangedEventArgs) Handles PropertySimGes.PropertyValueChanged, PropertyGesCal.PropertyValueChanged, PropertyOptiGes.PropertyValueChanged
        If s IsNot Nothing Then
            If s.selectedobject IsNot Nothing Then
                If s.selectedobject.parent IsNot Nothing Then
                    Dim Interfaces As Type() = s.selectedobject.GetType.GetInterfaces
                    ' The interface is matched by name only, so an interface called IElemento in
                    ' any namespace counts.
                    If Interfaces.Any(Function(o) o.Name = "IElemento") Then
                        s.selectedobject.isDirty = True
                    Else
                        s.selectedobject.parent.isDirty = True
                    End If
                    AqtData.SinCambios = False
                End If
            End If
        End If
    End Sub

#End Region
#Region "Gestor de datos"
    ''' <summary>
    ''' Exports SIMGES results only when simges.info exists in the scenario folder, which is the
    ''' database path combined with the scenario path. The trailing backslash is trimmed before the
    ''' path is passed to the library, and the library is closed after the export.
    ''' </summary>
    Private Sub ExportarResultadosABDToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExportarResultadosABDToolStripMenuItem1.Click
        Dim ControlDatos As New GestorDeDatos.ControlDatosLib
        ControlDatos.CambiarIdioma(My.Settings.Idioma)
        Dim RutaArchSimges As String = IO.Path.Combine(AqtData.praPathBaseDatos, AqtData.praPathEscenario, "simges.info")
        If IO.File.Exists(RutaArchSimges) Then
            ControlDatos.RutaArchivResult(GestorDeDatos.ControlDatosLib.tipoArchivoResultado.Simges) = RutaArchSimges
            ControlDatos.rutaEscenario = System.IO.Path.Combine(AqtData.praPathBaseDatos, AqtData.praPathEscenario).TrimEnd("\")
            ControlDatos.rutaBDAQT = AqtData.praBaseDatos
            ControlDatos.CodEscenario = AqtData.praCodEscenario
            ControlDatos.ExportarResultsToBD(True)
            ControlDatos.Close()
        Else
            MsgBox(String.Format(My.Resources.msgNoResultadosSimges, "SIMGES"))
        End If
    End Sub

    ''' <summary>
    ''' Requires gescal.info. Unlike the export, only the scenario path is set before GenerarGD is
    ''' called.
    ''' </summary>
    Private Sub GenerarGráficoDinámicoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles GenerarGráficoDinámicoToolStripMenuItem1.Click
        Dim ControlDatos As New GestorDeDatos.ControlDatosLib
        ControlDatos.CambiarIdioma(My.Settings.Idioma)
        If IO.File.Exists(IO.Path.Combine(AqtData.praPathBaseDatos, AqtData.praPathEscenario, "gescal.info")) Then
            ControlDatos.rutaEscenario = System.IO.Path.Combine(AqtData.praPathBaseDatos, AqtData.praPathEscenario).TrimEnd("\")
            ControlDatos.GenerarGD()
            ControlDatos.Close()
        Else
            MsgBox(My.Resources.Resources.msgNoResultadosGescal)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Progress raised on the viewer's thread is passed to the UI thread, with the viewer's type
    ''' name as the title.
    ''' </summary>
    Private Sub chVisor_Progreso(ByVal Valor As Integer, ByVal Maximo As Integer) Handles chVisor.Progreso
        Me.Invoke(Sub()
                      MostrarProgreso(chVisor.GetType.ToString, Valor, Maximo)
                  End Sub)
    End Sub

    ''' <summary>
    ''' Same pass to the UI thread for the DotSpatial viewer.
    ''' </summary>
    Private Sub VisorDotspatial_Progreso(ByVal valor As Integer, ByVal maximo As Integer) Handles chVisorDotspatial.Progreso
        Me.Invoke(Sub()
                      MostrarProgreso(chVisorDotspatial.GetType.ToString, valor, maximo)
                  End Sub)
    End Sub

    ''' <summary>
    ''' Before anything else, the database is copied to .bak, replacing an older copy. The viewer is
    ''' then saved, and the topology file, if present, is backed up too. These steps happen even if
    ''' the user then cancels the file dialog.
    ''' </summary>
    Private Sub ImportarEsquemaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuImportarEsquemaToolStripMenuItem.Click
        If AqtData.praBaseDatos <> "" Then
            System.IO.File.Copy(AqtData.praBaseDatos, AqtData.praBaseDatos & ".bak", True)
            chVisor.GuardarArchivo()
            If System.IO.File.Exists(AqtData.praTopologia) Then
                System.IO.File.Copy(AqtData.praTopologia, AqtData.praTopologia & ".bak", True)
            End If
            Dim FileDialog As New OpenFileDialog
            ' Creates the default Modelos folder, and its AquaTool parent if needed, so the dialog
            ' opens in a folder that exists.
            If Not System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool\Modelos") Then
                If Not System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool") Then
                    System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool")
                End If
                System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool\Modelos")
            End If
            FileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool\Modelos"
            FileDialog.Filter = "AquaTool (*.bda)|*.bda"
            FileDialog.AutoUpgradeEnabled = True
            FileDialog.Multiselect = False
            If FileDialog.ShowDialog(Me) = DialogResult.OK Then
                Try
                    Dim Importar As New AquaTool.ImportarEsquema.ImportarEsquema
                    ' The importer reports progress through these handlers. They update the shared
                    ' mensaje window and call DoEvents, because the import runs on the UI thread.
                    AddHandler Importar.Progreso, AddressOf Importar_Progreso
                    AddHandler Importar.ProgresoAbrir, AddressOf Importar_ProgresoAbrir
                    AddHandler Importar.ProgresoCerrar, AddressOf Importar_ProgresoCerrar
                    mensaje.Show()
                    mensaje.Bar1.Visible = False
                    mensaje.Label1.Text = My.Resources.Resources.txtImportandoEsquema
                    ' DoEvents lets the label paint before the blocking import call.
                    My.Application.DoEvents()
                    Importar.Importar(AqtData.praBaseDatos, AqtData.praCodEscenario, FileDialog.FileName, Modelo, AqtData)
                    mensaje.Close()
                    ' Each registered, non-Nothing viewer gets the new element list and reloads
                    ' the topology file, so all views show the imported scheme.
                    For Each Visor As IVisor In Modelo.Visores
                        If Visor IsNot Nothing Then
                            Visor.ListaElementos = Modelo.ElementosDelModelo
                            Visor.AbrirArchivo(AqtData.praTopologia)
                        End If
                    Next
                    AqtData.SinCambios = False
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            End If
        Else
            MsgBox(My.Resources.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Updates the message label and pumps pending UI messages so the text appears during the
    ''' blocking import.
    ''' </summary>
    Public Sub Importar_Progreso(ByVal texto As String)
        mensaje.Label1.Text = texto
        My.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Lets the importer reopen the shared message window on its own.
    ''' </summary>
    Public Sub Importar_ProgresoAbrir()
        mensaje.Show()
        My.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Closes the shared window when the importer asks; the caller also closes it after Importar
    ''' returns.
    ''' </summary>
    Public Sub Importar_ProgresoCerrar()
        mensaje.Close()
        My.Application.DoEvents()
    End Sub

    Private Sub tdGis_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tdGis.Enter

    End Sub

    ''' <summary>
    ''' Does nothing when no database is open. Otherwise it saves the model, lets the user edit the
    ''' current scenario's EvalHid parameters, stores them and calls EscribeEvalHid. The returned
    ''' message is ignored here, unlike in the run command.
    ''' </summary>
    Private Sub CrearArchivoDatosToolStripMenuItem_Click(sender As Object,
                                                         e As EventArgs) Handles _
        CrearArchivoDatosToolStripMenuItem.Click
        If Not AqtData.praBaseDatos = "" Then
            Modelo.Guardar()
            AqtData.SinCambios = False
            ParametrosEvalHid.Escenario = AqtData.DameEscenarioActual()
            If ParametrosEvalHid.ShowDialog = DialogResult.OK Then
                AqtData.UpdateEscenario(ParametrosEvalHid.Escenario)
                EscribeEvalHid(AqtData.praBaseDatos, AqtData.praCodEscenario)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the writer's message; the run command treats any non-empty text as an error. Using
    ''' disposes the writer even if the call throws.
    ''' </summary>
    Private Function EscribeEvalHid(ByVal archivo As String, ByVal escenario As Integer) As String
        Using EscrituraEvalHid As New DraveZa.EscrituraEvalHid()
            Return EscrituraEvalHid.EscribeEvalHid(archivo, escenario)
        End Using
    End Function

    Private Sub EjecutarEvalHidToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EjecutarEvalHidToolStripMenuItem.Click, BT_EvalHid.Click
        If Not AqtData.praBaseDatos = "" Then
            Modelo.Guardar()
            AqtData.SinCambios = False
            ParametrosEvalHid.Escenario = AqtData.DameEscenarioActual()
            If ParametrosEvalHid.ShowDialog = DialogResult.OK Then
                ' The scenario type is set to EvalHid before the scenario is stored; the
                ' create-file command does not do this.
                ParametrosEvalHid.Escenario.TipoModelo = eTipoModelo.EvalHid
                AqtData.UpdateEscenario(ParametrosEvalHid.Escenario)
                Dim Resultado = EscribeEvalHid(AqtData.praBaseDatos, AqtData.praCodEscenario)
                ' A non-empty message stops the command before the executable is launched.
                If Not Resultado.Equals(String.Empty) Then
                    MsgBox(Resultado, MsgBoxStyle.Critical)
                    Exit Sub
                End If
                Try
                    'Ejecutar EvalHid si todo ha salido OK
                    System.IO.Directory.SetCurrentDirectory(AqtData.praPathBaseDatos & AqtData.praPathEscenario)
                    ' The working directory becomes the scenario folder. The path is built by
                    ' plain concatenation, so praPathBaseDatos must end with a separator.
                    ' evalhidc.exe runs from the application folder with Wait True and a 60000 ms
                    ' timeout, which blocks the UI for up to one minute.
                    Shell(ControlChars.Quote & My.Application.Info.DirectoryPath & "\evalhidc.exe" & ControlChars.Quote,
                          AppWinStyle.NormalFocus, True, 60000)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads EvalHid simulation parameters for the current database and scenario and reports
    ''' success or failure from the Boolean result.
    ''' </summary>
    Private Sub CargaParámetrosSimulaciónToolStripMenuItem_Click(ByVal sender As Object,
                                                                 ByVal e As System.EventArgs) Handles _
        CargaParámetrosSimulaciónToolStripMenuItem.Click
        Dim HerramientasEvalHid As DraveZa.HerramientasEvalHid
        HerramientasEvalHid = New DraveZa.HerramientasEvalHid()
        If HerramientasEvalHid.CargarParametrosSimulacionEvalHid(AqtData.praBaseDatos, AqtData.praCodEscenario) Then
            MsgBox(My.Resources.msgFinalizadoCorrecto, MsgBoxStyle.Information)
        Else
            MsgBox(My.Resources.msgFinalizadoErrores, MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' Unsaved changes bring up a Yes/No/Cancel prompt. Cancel stops the command, Yes saves through
    ''' the Save menu handler, and No continues without saving.
    ''' </summary>
    Private Sub ImportarProyectoEvalHidToolStripMenuItem_Click(ByVal sender As Object,
                                                               ByVal e As System.EventArgs) _
        Handles ImportarProyectoEvalHidToolStripMenuItem.Click
        If AqtData.SinCambios = False Then
            Dim result As Windows.Forms.DialogResult
            result = MsgBox(My.Resources.msg_ImportarEvaliHidGuardar, MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel)
            If result = MsgBoxResult.Cancel Then
                Exit Sub
            ElseIf result = MsgBoxResult.Yes Then
                SaveToolStripMenuItem_Click(New Object, New System.EventArgs)
            End If
        End If

        ' Copied into locals before BorrarVariablesEstado runs, then passed to the importer and to
        ' AbrirProyecto.
        Dim prova As String = AqtData.praBaseDatos
        Dim NumEscenario As Integer = AqtData.praCodEscenario

        Dim FileDialog As New OpenFileDialog
        FileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool\Modelos"
        FileDialog.Filter = "EvalHid (*.ehd)|*.ehd"
        FileDialog.Multiselect = False
        If FileDialog.ShowDialog(Me) = DialogResult.OK Then
            'Borramos el proyecto
            AqtData.BorrarVariablesEstado()
            ' Once a file is chosen, the current elements are discarded before the import starts.
            Modelo.ElementosDelModelo.Clear()
            Dim Exportar As DraveZa.HerramientasEvalHid = New DraveZa.HerramientasEvalHid()
            ' Shows a wait cursor during the synchronous import.
            Me.Cursor = Cursors.WaitCursor
            Dim Correcto As Boolean = Exportar.ImportaEvalHid13(FileDialog.FileName, prova, NumEscenario)
            Me.Cursor = Cursors.Default
            If Correcto Then
                ' The imported project is reopened from the database path with -1. Windows are
                ' shown only if that succeeds, but the success message appears either way.
                If AbrirProyecto(prova, -1) Then
                    MostrarVentanas()
                End If
                MsgBox(My.Resources.msg_ImportarEvalHidOk, MsgBoxStyle.Information)
            Else
                MsgBox(My.Resources.msg_ImportarEvalHidErrores, MsgBoxStyle.Critical)
            End If
        End If

    End Sub
End Class

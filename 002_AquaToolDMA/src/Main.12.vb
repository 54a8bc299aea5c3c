' Handles the main form's menu and toolbar commands for the open scenario. These cover project
' options, switching and deleting scenarios, design validation, the SimRisk and OptiGes tools, the
' interface language and the OptiGes output files. Most handlers first require a non-empty
' AqtData.praBaseDatos and otherwise show errSeleccionarModelo. Dialog results are written back
' through AqtData update methods, and AqtData.SinCambios is set False so the project counts as
' modified. Validation and the OptiGes run switch the process working directory to
' praPathBaseDatos & praPathEscenario, so relative names such as aqt1.err resolve inside the
' scenario folder, and then switch it back.
Imports AquaTool.Interfaces
Imports System.Runtime
Imports AQTData
Imports AQTData.AQTDataSet
Imports AquaTool.Elementos
Imports DraveZa
Imports System.IO

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the project options dialog and applies what changed after OK, reloading inflow data
    ''' only for the simulation whose inflow source value actually differs from before.
    ''' </summary>
    Private Sub OpcionesDelProyectoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpcionesDelProyectoToolStripMenuItem.Click
        Dim miEscenario As AQTDataSet.EscenarioRow
        Dim acPreviaGesCal As Integer
        Dim acPreviaSimGes As Integer

        ' The two inflow source values are copied before the dialog can edit the row, so comparing
        ' them afterwards tells whether each one changed.
        miEscenario = AqtData.DameEscenarioActual
        acPreviaSimGes = miEscenario.DatosAportacionesSimGes
        acPreviaGesCal = miEscenario.DatosAportacionesGesCal

        Dim tablageneralgescal As AQTDataSet.MC_DatosGeneralesDataTable
        tablageneralgescal = AqtData.DameDatosGeneralesCalidad()
        ' When the general quality table is empty, DatosGeneralesGesCal on the dialog is simply
        ' not assigned here.
        If tablageneralgescal.Rows.Count > 0 Then
            OpcionesProyecto.DatosGeneralesGesCal = tablageneralgescal.Rows(0)
        End If

        OpcionesProyecto.Escenario = miEscenario
        OpcionesProyecto.ArchivosEvalHid = AqtData.DameListaEHDArchivos()

        If OpcionesProyecto.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpcionesProyecto.Escenario.SimulaGescal Then
                ' Reread after the dialog so the ArchAport test below works on the table as it now
                ' stands.
                tablageneralgescal = AqtData.DameDatosGeneralesCalidad


                AqtData.SinCambios = False
                ' Runs only on a change, e.g. a value going from 1 to 2; leaving it at 2 reloads
                ' nothing and leaves the elements untouched.
                If acPreviaGesCal <> OpcionesProyecto.Escenario.DatosAportacionesGesCal Then
                    ' Only value 2 has a case, and it copies inflow files into the database; any
                    ' other new value goes straight to reloading the inflow elements.
                    Select Case OpcionesProyecto.Escenario.DatosAportacionesGesCal
                        Case 2
                            ' The form stays disabled while the progress window runs, and DoEvents
                            ' repaints it, so no other command can start mid-copy; it is
                            ' re-enabled and the window closed even when no file was set.
                            Me.Enabled = False

                            If tablageneralgescal.Rows.Count > 0 AndAlso CType(tablageneralgescal.Rows(0), AQTDataSet.MC_DatosGeneralesRow).ArchAport <> "" Then
                                mensaje.Show()
                                mensaje.Label1.Text = My.Resources.txtCargandoAportacionesGescal
                                My.Application.DoEvents()
                                Dim objLectura As New ClaseLectura(AqtData.praBaseDatos, AqtData.praCodEscenario)

                                Dim texto As String = ""
                                ' CopiaApoArchivosaBD returns success and fills texto with a
                                ' message; here the error box appears only when the copy failed
                                ' and the text is non-empty.
                                Dim bOk As Boolean = objLectura.CopiaApoArchivosaBD(texto, mensaje, ClaseLectura.eModelos.eGescal)
                                If Not bOk AndAlso texto <> "" Then
                                    MsgBox(texto, MsgBoxStyle.Critical)
                                End If

                                My.Application.DoEvents()
                            End If

                            Me.Enabled = True
                            mensaje.Close()
                    End Select

                    ' A blank quality inflow file name gets gescal.apo, after the copy decision
                    ' has already been made.
                    If OpcionesProyecto.DatosGeneralesGesCal.ArchAport.Equals("") Then
                        OpcionesProyecto.DatosGeneralesGesCal.ArchAport = "gescal.apo"
                    End If
                    Me.Cursor = Cursors.WaitCursor
                    ' Inflow elements are reloaded, then each one takes the new quality source and
                    ' is flagged IsDirty so a later save writes it; ToList fixes the set before
                    ' the loop changes the elements.
                    CargarElementosPorTipo(Global.AQTData.Data.TipoElemento.Aportacion)
                    Me.Cursor = Cursors.Default
                    For Each elemento As IElemento In (From o In Modelo.ElementosDelModelo.Values Where o.CodTipoElemento = Global.AQTData.Data.TipoElemento.Aportacion).ToList()
                        TryCast(elemento, AquaTool.Elementos.Aportacion).GesCal.Datos.FuenteDatosCalidad = OpcionesProyecto.Escenario.DatosAportacionesGesCal
                        elemento.IsDirty = True
                    Next
                End If
                ' The general quality row is saved through its table and its file name is mirrored
                ' into praArchAportGescal; an exception here is only shown, and the remaining
                ' steps still run.
                Try
                    AqtData.UpdateDatosGeneralesCalidad(CType(OpcionesProyecto.DatosGeneralesGesCal.Table, AQTData.AQTDataSet.MC_DatosGeneralesDataTable))
                    AqtData.praArchAportGescal = OpcionesProyecto.DatosGeneralesGesCal.ArchAport
                Catch ae As Exception
                    MsgBox(ae.Message, MsgBoxStyle.Critical)
                End Try
            End If 'Preguntamos si simulamos calidad
            ' Same pattern for the SimGes inflow source, except that a failed copy is reported
            ' even with empty text and the scenario row is reread after copying.
            If acPreviaSimGes <> OpcionesProyecto.Escenario.DatosAportacionesSimGes Then
                AqtData.SinCambios = False

                Select Case OpcionesProyecto.Escenario.DatosAportacionesSimGes
                    Case 2

                        ' ArchAport is read from miEscenario, the row that was handed to the
                        ' dialog before it opened.
                        If miEscenario.ArchAport <> "" Then
                            Me.Enabled = False
                            mensaje.Show()
                            mensaje.Label1.Text = My.Resources.txtCargandoAportacionesSimges
                            My.Application.DoEvents()
                            Dim objLectura As New ClaseLectura(AqtData.praBaseDatos, AqtData.praCodEscenario)
                            Dim texto As String = ""
                            Dim bOk As Boolean = objLectura.CopiaApoArchivosaBD(texto, mensaje, ClaseLectura.eModelos.eSimges)
                            If Not bOk Then MsgBox(texto, MsgBoxStyle.Critical)
                            My.Application.DoEvents()
                            miEscenario = AqtData.DameEscenarioActual()
                        End If

                        Me.Enabled = True
                        mensaje.Close()
                End Select

                ' A blank SimGes inflow file name is filled into the dialog's text box rather than
                ' the row.
                If OpcionesProyecto.Escenario.ArchAport.Equals("") Then
                    OpcionesProyecto.txtArchAportaciones.Text = "simges.apo"
                End If
                Me.Cursor = Cursors.WaitCursor
                CargarElementosPorTipo(Global.AQTData.Data.TipoElemento.Aportacion)
                Me.Cursor = Cursors.Default
                For Each elemento As IElemento In (From o In Modelo.ElementosDelModelo.Values Where o.CodTipoElemento = Global.AQTData.Data.TipoElemento.Aportacion).ToList()
                    TryCast(elemento, AquaTool.Elementos.Aportacion).SimGes.FuenteDatos = OpcionesProyecto.Escenario.DatosAportacionesSimGes
                    elemento.IsDirty = True
                Next
            End If
            ' The scenario is always saved; with EvalHid enabled, the file list is also saved, the
            ' three column lists are copied into Modelo, and the scenario is saved a second time.
            AqtData.UpdateEscenario(OpcionesProyecto.Escenario)
            If OpcionesProyecto.Escenario.SimulaEvalHid Then
                AqtData.UpdateListaEHDArchivos(OpcionesProyecto.ArchivosEvalHid)
                Modelo.ListaColumnasEvalHidETP = AqtData.praColumnasEvalHidETP
                Modelo.ListaColumnasEvalHidPrecipitacion = AqtData.praColumnasEvalHidPrecipitacion
                Modelo.ListaColumnasEvalHidTemperatura = AqtData.praColumnasEvalHidTemperatura
                AqtData.UpdateEscenario(OpcionesProyecto.Escenario)
            End If 'simula evalhid
            EstablecerTipoModelo()

            ' The Models menu opening handler is called directly with placeholder arguments, so
            ' its work runs without the user opening that menu.
            ModelosToolStripMenuItem_DropDownOpening(New Object(), New System.EventArgs)
        End If 'dialogresult=ok
    End Sub

    ''' <summary>
    ''' Validates the SimGes design; the validator runs with the scenario folder as working
    ''' directory, a non-zero result opens aqt1.err from that folder in Notepad, and zero shows the
    ''' success message.
    ''' </summary>
    Private Sub mnuValidarDiseno_Click(sender As Object, e As EventArgs) Handles mnuValidarDiseno.Click
        Dim dirActual As String
        Dim objValidador As AQTLibValidacionDatosDMA.clsValidador

        If AqtData.praBaseDatos <> "" Then
            dirActual = System.IO.Directory.GetCurrentDirectory

            ' Path is a plain concatenation, so praPathBaseDatos is expected to end where
            ' praPathEscenario can be appended directly.
            System.IO.Directory.SetCurrentDirectory(AqtData.praPathBaseDatos & AqtData.praPathEscenario)

            objValidador = New AQTLibValidacionDatosDMA.clsValidador(AqtData.praBaseDatos, AqtData.praCodEscenario)

            Dim mitexto As String = ""
            If objValidador.Escenario(mitexto, AQTLibValidacionDatosDMA.eModelos.eSimges) <> 0 Then  'devuelve diferente de 0 (ok) en cualquier caso
                Process.Start("notepad.exe", "aqt1.err")
            Else
                MsgBox(My.Resources.msgEsquemaCorrecto, MsgBoxStyle.Information)
            End If

            ' Restores the directory saved at entry so later relative paths resolve as before.
            System.IO.Directory.SetCurrentDirectory(dirActual)
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Same validation flow in GesCal mode.
    ''' </summary>
    Private Sub mnuValidarDisenoGesCal_Click(sender As Object, e As EventArgs) Handles mnuValidarDisenoGesCal.Click
        Dim dirActual As String
        Dim objValidador As AQTLibValidacionDatosDMA.clsValidador

        If AqtData.praBaseDatos <> "" Then
            dirActual = System.IO.Directory.GetCurrentDirectory

            System.IO.Directory.SetCurrentDirectory(AqtData.praPathBaseDatos & AqtData.praPathEscenario)

            objValidador = New AQTLibValidacionDatosDMA.clsValidador(AqtData.praBaseDatos, AqtData.praCodEscenario)

            Dim mitexto As String = ""
            If objValidador.Escenario(mitexto, AQTLibValidacionDatosDMA.eModelos.eGesCal) <> 0 Then 'devuelve diferente de 0 (ok) en cualquier caso
                Process.Start("notepad.exe", "aqt1.err")
            Else
                MsgBox(My.Resources.msgEsquemaCorrecto, MsgBoxStyle.Information)
            End If

            System.IO.Directory.SetCurrentDirectory(dirActual)
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Switches to another scenario; does nothing while a project is loading, and a Nothing result
    ''' means the selection form was left without a choice.
    ''' </summary>
    Private Sub mnuEscenarios_Click(sender As Object, e As EventArgs) Handles mnuEscenarios.Click
        If AqtData.praBaseDatos <> "" Then
            If Not AqtData.bCargandoProyecto Then
                Dim miEscenario As AQTDataSet.EscenarioRow = SeleccionarEscenario()

                If Not miEscenario Is Nothing Then   'Puede salirse del formulario de selección de esce
                    Dim escena As New AQTDataSet.EscenarioDataTable
                    Dim dirbase As String
                    ' The database path is taken before BorrarVariablesEstado runs, so
                    ' AbrirEscenario gets the database that was open when the user chose.
                    dirbase = AqtData.praBaseDatos
                    ' Unsaved changes are offered for saving before state is cleared and the
                    ' elements removed, since those steps discard the in-memory model.
                    If Not AqtData.SinCambios Then
                        If MsgBox(My.Resources.msgGuardarCambios, MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            SaveToolStripMenuItem_Click(sender, e)
                        End If
                    End If

                    AqtData.BorrarVariablesEstado()

                    Modelo.ElementosDelModelo.Clear()
                    ' Windows are shown and RelSecundarias(-1) runs only when AbrirEscenario
                    ' reports success.
                    If AbrirEscenario(dirbase, miEscenario) Then
                        MostrarVentanas()
                        RelSecundarias(-1)
                    End If

                End If
            End If 'bcargandoproyecto	
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Deleting is refused when fewer than two scenarios exist, e.g. praNumEscenarios = 1 shows
    ''' msgSoloUnEscenario, 2 calls EliminarEscenario; clicks during project loading are ignored.
    ''' </summary>
    Private Sub mnuEliminarEscenario_Click(sender As Object, e As EventArgs) Handles mnuEliminarEscenario.Click
        If AqtData.praBaseDatos <> "" Then
            If Not AqtData.bCargandoProyecto Then
                If AqtData.praNumEscenarios < 2 Then
                    MsgBox(My.Resources.msgSoloUnEscenario, MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    EliminarEscenario()
                End If
            End If 'comprobación proyecto
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Opens the SimRisk options in edit-only mode (Ejecutar False) and saves the simulation file
    ''' list on OK.
    ''' </summary>
    Private Sub ParámetrosModeloSimRiskToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ParámetrosModeloSimRiskToolStripMenuItem.Click
        If AqtData.praBaseDatos <> "" Then
            OpcionesSimRisk.Ejecutar = False
            OpcionesSimRisk.ArchivosSimulacion = AqtData.DameArchivosSimulacion()
            If OpcionesSimRisk.ShowDialog() = Windows.Forms.DialogResult.OK Then
                AqtData.UpdateArchivosSimulacion(OpcionesSimRisk.ArchivosSimulacion)
                AqtData.SinCambios = False
            End If
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Shared by the menu item and the toolbar button; the model is saved first so the dialog runs
    ''' on stored data, and on OK the scenario gets TipoModelo 3 before the file list is saved.
    ''' </summary>
    Private Sub EjecutarSimRiskToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EjecutarSimRiskToolStripMenuItem.Click, BT_Simrisk.Click
        If AqtData.praBaseDatos <> "" Then
            Modelo.Guardar()
            OpcionesSimRisk.Ejecutar = True
            OpcionesSimRisk.ArchivosSimulacion = AqtData.DameArchivosSimulacion()
            Dim escena As AQTDataSet.EscenarioRow = AqtData.DameEscenarioActual

            If OpcionesSimRisk.ShowDialog() = Windows.Forms.DialogResult.OK Then
                escena.TipoModelo = 3
                AqtData.UpdateEscenario(escena)
                AqtData.UpdateArchivosSimulacion(OpcionesSimRisk.ArchivosSimulacion)
                AqtData.SinCambios = False
            End If
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Edits the SimRisk iso groups; on OK both the group table and the central group row, passed
    ''' through its owning table, are written with UpdateRKIsoP.
    ''' </summary>
    Private Sub DatosRestriccionesGeneralesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DatosRestriccionesGeneralesToolStripMenuItem.Click
        If AqtData.praBaseDatos <> "" Then
            DatosRestriccionSimRisk.GruposIso = AqtData.DameSimRiskGruposIso
            DatosRestriccionSimRisk.GrupoIsoCentral = AqtData.DameSimRiskGrupoIsoCentralRow
            If DatosRestriccionSimRisk.ShowDialog() = Windows.Forms.DialogResult.OK Then
                AqtData.SinCambios = False

                AqtData.UpdateRKIsoP(DatosRestriccionSimRisk.GruposIso)
                AqtData.UpdateRKIsoP(CType(DatosRestriccionSimRisk.GrupoIsoCentral.Table, AQTDataSet.RK_IsopDataTable))
            End If
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' SimRisk data validation, same directory handling as the other validators, with
    ''' msgDatosCorrectos on a zero result.
    ''' </summary>
    Private Sub ValidarDatosSimRiskToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuValidarDatosSimRisk.Click
        Dim dirActual As String
        Dim objValidador As AQTLibValidacionDatosDMA.clsValidador
        If AqtData.praBaseDatos <> "" Then
            dirActual = System.IO.Directory.GetCurrentDirectory

            System.IO.Directory.SetCurrentDirectory(AqtData.praPathBaseDatos & AqtData.praPathEscenario)
            objValidador = New AQTLibValidacionDatosDMA.clsValidador(AqtData.praBaseDatos, AqtData.praCodEscenario)
            Dim mitexto As String = ""

            If objValidador.Escenario(mitexto, AQTLibValidacionDatosDMA.eModelos.eSimRisk) <> 0 Then
                Process.Start("notepad.exe", "aqt1.err")
            Else
                MsgBox(My.Resources.msgDatosCorrectos, MsgBoxStyle.Information)
            End If

            System.IO.Directory.SetCurrentDirectory(dirActual)
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' SinCambios is cleared before the dialog opens, so the project counts as modified even if the
    ''' dialog is cancelled.
    ''' </summary>
    Private Sub mnuOptiGesParametros_Click(sender As Object, e As EventArgs) Handles mnuOptiGesParametros.Click
        If AqtData.praBaseDatos <> "" Then
            AqtData.SinCambios = False

            ParametrosOptiGes.Escenario = AqtData.DameEscenarioActual()

            If ParametrosOptiGes.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                ' The scenario is saved first, then the listed objects are disposed, and finally
                ' the viewer is repainted with the cursor back to normal.
                AqtData.UpdateEscenario(ParametrosOptiGes.Escenario)
                'necesario para el cambio de idioma
                Acuifero1.Dispose()
                Acuifero4.Dispose()
                Acuifero11.Dispose()
                Acuifero7.Dispose()

                Aportacion.Dispose()

                BombeoAdicional.Dispose()

                CentralHidro.Dispose()

                Conduccion1.Dispose()
                Conduccion2.Dispose()
                Conduccion3.Dispose()

                Demanda.Dispose()

                Embalse.Dispose()

                Nudo.Dispose()

                Recarga.Dispose()

                Retorno.Dispose()

                Toma.Dispose()
                'hasta aqui necesario para el cambio de idioma
                Me.Cursor = Cursors.Default

                chVisor.Repintar()
            End If
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' OptiGes design validation, same flow as the other validators.
    ''' </summary>
    Private Sub mnuValidarDiseñoOptiGes_Click(sender As Object, e As EventArgs) Handles mnuValidarDiseñoOptiGes.Click
        Dim dirActual As String
        Dim objValidador As AQTLibValidacionDatosDMA.clsValidador

        If AqtData.praBaseDatos <> "" Then
            dirActual = System.IO.Directory.GetCurrentDirectory

            System.IO.Directory.SetCurrentDirectory(AqtData.praPathBaseDatos & AqtData.praPathEscenario)

            objValidador = New AQTLibValidacionDatosDMA.clsValidador(AqtData.praBaseDatos, AqtData.praCodEscenario)

            Dim mitexto As String = ""
            If objValidador.Escenario(mitexto, AQTLibValidacionDatosDMA.eModelos.eOptiges) <> 0 Then 'devuelve diferente de 0 (ok) en cualquier caso
                Process.Start("notepad.exe", "aqt1.err")
            Else
                MsgBox(My.Resources.msgEsquemaCorrecto, MsgBoxStyle.Information)
            End If

            System.IO.Directory.SetCurrentDirectory(dirActual)
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Writes the OptiGes data file after saving the model; EscribeOptiges returns an empty string
    ''' on success and error text otherwise, and the working directory is not changed here.
    ''' </summary>
    Private Sub mnuOptiGesCrearArchivoDatos_Click(sender As Object, e As EventArgs) Handles mnuOptiGesCrearArchivoDatos.Click
        If AqtData.praBaseDatos <> "" Then
            Modelo.Guardar()
            Dim esc As New DraveZa.optiges
            AqtData.SinCambios = False

            Dim strError As String

            strError = esc.EscribeOptiges(AqtData.praBaseDatos, AqtData.praCodEscenario)
            esc.Dispose()
            If strError <> "" Then
                MsgBox(strError, MsgBoxStyle.Critical)
            End If
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Shared by the menu item and the toolbar button; on OK it sets TipoModelo 2, saves the
    ''' scenario, writes the data file inside the scenario folder and runs optiges.exe from the
    ''' application folder.
    ''' </summary>
    Private Sub mnuEjecutarOptiGes_Click(sender As Object, e As EventArgs) Handles mnuEjecutarOptiGes.Click, BT_Optiges.Click
        If AqtData.praBaseDatos <> "" Then
            Modelo.Guardar()
            AqtData.SinCambios = False
            ParametrosOptiGes.Escenario = AqtData.DameEscenarioActual

            If ParametrosOptiGes.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Captured before the Try so the Finally block can always restore it, including
                ' the early Exit Sub on a write error.
                Dim dirOriginal As String = System.IO.Directory.GetCurrentDirectory
                Try
                    ParametrosOptiGes.Escenario.TipoModelo = 2
                    AqtData.UpdateEscenario(ParametrosOptiGes.Escenario)

                    System.IO.Directory.SetCurrentDirectory(AqtData.praPathBaseDatos & AqtData.praPathEscenario)

                    Dim esc As New DraveZa.optiges
                    Dim strError As String

                    strError = esc.EscribeOptiges(AqtData.praBaseDatos, AqtData.praCodEscenario)
                    esc.Dispose()
                    If strError <> "" Then
                        MsgBox(strError, MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    ' Shell with Wait True blocks this handler for up to 60000 ms; if optiges.exe
                    ' is still running then, the handler returns while the program keeps going.
                    Shell(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "optiges.exe"), AppWinStyle.NormalFocus, True, 60000)

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Exit Sub
                Finally
                    ' The working directory is restored on every way out, a write error included.
                    System.IO.Directory.SetCurrentDirectory(dirOriginal)
                End Try
            End If
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ' Crear menus Seleccionar idioma
    Private Sub EspañolToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EspañolToolStripMenuItem.Click
        ' Stores and saves the language code, passes it to eGraf, and asks for a restart because
        ' the running forms keep their current language; the English and Turkish items do the same
        ' with "en" and "tr".
        My.Settings.Idioma = "es"
        My.Settings.Save()
        SeteGrafLanguage()
        MsgBox(My.Resources.msgDebeReiniciarAplicacion, MsgBoxStyle.Critical)
    End Sub
    Private Sub InglesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InglesToolStripMenuItem.Click
        My.Settings.Idioma = "en"
        My.Settings.Save()
        SeteGrafLanguage()
        MsgBox(My.Resources.msgDebeReiniciarAplicacion, MsgBoxStyle.Critical)
    End Sub
    Private Sub TurcoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TurcoToolStripMenuItem.Click
        My.Settings.Idioma = "tr"
        My.Settings.Save()
        SeteGrafLanguage()
        MsgBox(My.Resources.msgDebeReiniciarAplicacion, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Starts eGraf.exe from the application folder with the saved language wrapped as
    ''' &lt;Language&gt;code&lt;/Language&gt;; a failure to start is shown in a message box instead
    ''' of propagating.
    ''' </summary>
    Private Sub SeteGrafLanguage()
        Dim p As System.Diagnostics.Process
        Try
            p = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath + "\eGraf.exe", "<Language>" + My.Settings.Idioma + "</Language>")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by two menu items; the sender's Name, resolved at run time, picks ecodatos.opt or
    ''' resumen.opt in the scenario folder, and any error opening Notepad is shown as a message.
    ''' </summary>
    Private Sub mnuVerOptiGes_Click(sender As Object, e As EventArgs) Handles mnuVerEcoDeDatosOptiGes.Click, mnuVerResumenDeResultadosOptiGes.Click
        Dim strNombreArchivo As String

        strNombreArchivo = AqtData.praPathBaseDatos & AqtData.praPathEscenario

        Try
            Select Case sender.name
                Case "mnuVerEcoDeDatosOptiGes"
                    strNombreArchivo = strNombreArchivo & "ecodatos.opt"
                Case "mnuVerResumenDeResultadosOptiGes"
                    strNombreArchivo = strNombreArchivo & "resumen.opt"
            End Select

            Process.Start("notepad.exe", strNombreArchivo)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub HerramientasExternasToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HerramientasExternasToolStripMenuItem.Click
        ' Opened modally; nothing from its result is used here.
        HerramientasExternas.ShowDialog()
    End Sub
End Class

Imports System.IO
Imports System.Text.RegularExpressions

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when a newer installer was downloaded and started, and False in every
    ''' other case. It reads a per-application key under HKEY_CURRENT_USER, downloads an INI-style
    ''' list and reads the section named after appName. It then compares three versions: the list's,
    ''' the running program's and the one stored in the registry. NumberVersion holds the last
    ''' version the user declined, so an automatic check stops asking about that version. A forced
    ''' check (HArdCheck) ignores the stored value and also reports "no update" and errors.
    ''' </summary>
    Private Function CompruebaVersionAQT(Optional appName As String = "", Optional HArdCheck As Boolean = False) As Boolean
        Dim path As String = appName
        Dim check As String = "Software\\VELDEVIK\\" + path
        ' The key is opened writable because both the first-run default and a declined version are
        ' written to it.
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(check, True)
        ' A missing key or value is seeded with "0.0", so the New Version call further down always
        ' has a parseable value, and any real release compares greater.
        If key Is Nothing Then
            key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(check)
            key.SetValue("NumberVersion", "0.0")
        Else
            If key.GetValue("NumberVersion") Is Nothing Then
                key.SetValue("NumberVersion", "0.0")
            End If
        End If

        Dim client As New System.Net.WebClient()
        Try
            ' La lista y el instalador se piden siempre por https, que autentica el servidor.
            Dim stream As System.IO.Stream = client.OpenRead(Regex.Replace(My.Settings.DireccionActualizaciones, "^http:", "https:", RegexOptions.IgnoreCase))

            ' Holds the key/value pairs of the matching section only. Hashtable.Add throws on a
            ' repeated key, and the outer Catch then ends the whole check.
            Dim hash As New Hashtable
            Dim NewVersion As String
            Using reader As New System.IO.StreamReader(stream)
                Dim readingSection As Boolean = False
                Do
                    Dim split As Integer
                    Dim line As String = reader.ReadLine()
                    If line Is Nothing Then Exit Do
                    ' Lines starting with "#" are skipped entirely, whether or not they fall
                    ' inside a section.
                    If Not line.StartsWith("#") Then
                        ' Every bracketed line switches the section state, so pairs are collected
                        ' only until the next header. The match against path is exact and
                        ' case-sensitive: "[App]" matches appName "App" but not "app".
                        If line.StartsWith("[") And line.EndsWith("]") Then
                            readingSection = line.Substring(1, line.Length - 2).Equals(path)
                        ElseIf readingSection Then
                            split = line.IndexOf("="c)
                            ' A value of split > 0 means the line needs an "=" preceded by at
                            ' least one character. Lines without "=" or starting with it are
                            ' ignored. Only the first "=" splits, so "a=b=c" gives key "a" and
                            ' value "b=c".
                            If split > 0 Then
                                hash.Add(line.Substring(0, split), line.Substring(split + 1))
                            End If
                        End If
                    End If
                Loop
            End Using

            ' If the section or its "version" entry is absent, this is Nothing. The function then
            ' falls through and returns False without any message, even on a forced check.
            NewVersion = CType(hash("version"), String)
            If Not String.IsNullOrEmpty(NewVersion) Then
                Dim VersionFTP As Version
                ' Version parsing needs two to four numeric parts. A value like "2" or "1.x"
                ' throws, and the exception is handled by the outer Catch.
                VersionFTP = New Version(NewVersion)

                Dim VersionPROG As Version
                VersionPROG = System.Reflection.Assembly.GetEntryAssembly().GetName().Version

                Dim VersionREG As Version
                VersionREG = New Version(key.GetValue("NumberVersion").ToString)

                If VersionPROG < VersionFTP And VersionREG < VersionFTP Or (HArdCheck And VersionPROG < VersionFTP) Then
                    If MsgBox(String.Format(My.Resources.msgNuevaVersion, VersionFTP.ToString()), MsgBoxStyle.YesNo, "AquaTool+") = MsgBoxResult.Yes Then
                        Dim Location As String
                        ' The installer is saved under a fixed file name in the user's temp
                        ' folder, and that same path is launched later.
                        Location = IO.Path.Combine(IO.Path.GetTempPath(), "AquaToolPlus_Setup.exe")

                        Dim Url As String
                        ' Only the exact value "es" selects the "url" entry; any other language
                        ' uses "url_en". If the chosen entry is missing, Url is Nothing and
                        ' Regex.Replace throws, which the outer Catch handles.
                        If My.Settings.Idioma = "es" Then
                            Url = CType(hash("url"), String)
                        Else
                            Url = CType(hash("url_en"), String)
                        End If

                        ' As with the list, only a leading "http:" is rewritten
                        ' (case-insensitively). Any other scheme is passed through unchanged.
                        Dim dialog As DownloadProgress = New DownloadProgress(Regex.Replace(Url, "^http:", "https:", RegexOptions.IgnoreCase), Location)
                        dialog.ShowDialog()
                        ' Anything other than OK from the progress dialog leaves the function
                        ' returning False, without recording the version as declined.
                        If dialog.DialogResult = DialogResult.OK Then
                            Try
                                System.Diagnostics.Process.Start(Location)
                            Catch ex As Exception
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "AquaTool+")
                                ' A failed launch returns False. The Finally block still closes
                                ' the registry key.
                                Return False
                            End Try
                            ' Setting the return value and leaving with Exit Function still runs
                            ' the Finally block.
                            CompruebaVersionAQT = True
                            Exit Function
                        End If
                    Else
                        ' Declining stores the offered version, which suppresses later automatic
                        ' prompts for it (see the condition above).
                        key.SetValue("NumberVersion", NewVersion)
                    End If
                ElseIf HArdCheck Then
                    ' Only a forced check tells the user that nothing newer exists.
                    MsgBox("There is no new version available.", MsgBoxStyle.OkOnly, path)
                End If
            End If
        Catch ex As Exception
            ' On automatic checks every failure is silent: network errors, bad versions, duplicate
            ' keys and a missing URL.
            If HArdCheck Then MsgBox(ex.Message, MsgBoxStyle.Exclamation, path)
        Finally
            key.Close()
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Builds the viewer controls first, then fills the scenario caption and rebuilds the models
    ''' menu. It keeps the caller's cursor and restores it at the end. The callers wrap it in Try
    ''' and close the form if it throws.
    ''' </summary>
    Private Sub MostrarVentanas()
        InicializarForms()

        Dim c As Cursor = Cursor
        Cursor = Cursors.WaitCursor

        Escenario.Text = AqtData.praCodEscenario & " - " & AqtData.praNombreModelo

        ' Calls the menu's DropDownOpening handler directly with placeholder arguments, so that
        ' handler must not rely on sender or e.
        ModelosToolStripMenuItem_DropDownOpening(New Object, New System.EventArgs)

        AqtData.bCargandoProyecto = True

        AqtData.bCargandoProyecto = False
        Cursor = c

    End Sub

    ''' <summary>
    ''' Fills five fixed recent-file slots from the settings. An empty setting hides its item, and
    ''' the separator's visibility follows the first slot only.
    ''' </summary>
    Private Sub CargarMRU()
        If Len(My.Settings.MRU1) = 0 Then
            MRU1.Visible = False
            MRUSep.Visible = False
        Else
            MRU1.Text = My.Settings.MRU1.ToString
            MRUSep.Visible = True
        End If

        If Len(My.Settings.MRU2) = 0 Then
            MRU2.Visible = False
        Else
            MRU2.Text = My.Settings.MRU2.ToString
        End If

        If Len(My.Settings.MRU3) = 0 Then
            MRU3.Visible = False
        Else
            MRU3.Text = My.Settings.MRU3.ToString
        End If

        If Len(My.Settings.MRU4) = 0 Then
            MRU4.Visible = False
        Else
            MRU4.Text = My.Settings.MRU4.ToString
        End If

        If Len(My.Settings.MRU5) = 0 Then
            MRU5.Visible = False
        Else
            MRU5.Text = My.Settings.MRU5.ToString
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all five recent-file items; the clicked item's text is the project path.
    ''' The current project is closed first, and declining the close leaves everything as it was.
    ''' </summary>
    Private Sub MRU_Click(sender As Object, e As System.EventArgs) Handles MRU1.Click, MRU2.Click, MRU3.Click, _
        MRU4.Click, MRU5.Click
        If Not CerrarProyecto(MsgBoxStyle.YesNo) Then Exit Sub
        m_FileName = CType(sender, System.Windows.Forms.ToolStripMenuItem).Text
        Try
            ' The working directory moves to the project's folder. If the path is invalid, the
            ' message appears after the previous project has already been closed, so nothing is
            ' open.
            My.Computer.FileSystem.CurrentDirectory = My.Computer.FileSystem.GetParentPath(m_FileName)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        ' A display failure after a successful open is treated as fatal and closes the main form.
        If AbrirProyecto(m_FileName, -1) Then
            Try
                MostrarVentanas()
            Catch ex As Exception
                MsgBox(My.Resources.msgErrorInicioAQT & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, "AquaTool +")
                Me.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' With a database open, the dialog chooses between a whole new project and a new scenario
    ''' inside the current one. Cancelling only repaints the topology viewer. With nothing open, it
    ''' goes straight to a new project.
    ''' </summary>
    Private Sub Nuevo(sender As Object, e As System.EventArgs) Handles NewToolStripMenuItem.Click, NewToolStripButton.Click
        If AqtData.praBaseDatos <> "" Then
            If NuevoProyectoEscenario.ShowDialog = Windows.Forms.DialogResult.OK Then
                If NuevoProyectoEscenario.rbProyecto.Checked Then
                    NuevoProyecto()
                Else
                    NuevoEscenario()
                End If
            Else
                chVisor.Repintar()
            End If
        Else
            NuevoProyecto()
        End If
    End Sub

    ''' <summary>
    ''' Creates a project in these steps: close the current one, make sure the models folder exists,
    ''' and ask for a file. It then copies the template database, derives the first scenario and
    ''' creates its folder with three seed files. Finally it opens the project in mode 0, runs the
    ''' options dialog and shows the windows. Menus are refreshed both before and after.
    ''' </summary>
    Private Sub NuevoProyecto()

        If Not CerrarProyecto(MsgBoxStyle.YesNo) Then Exit Sub

        Dis_EnableMenuItems()

        ' Creamos el directorio de modelos
        If Not IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool\Modelos") Then
            If Not IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool") Then
                IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool")
            End If
            IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool\Modelos")
        End If

        Save1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool\Modelos"
        ' The overwrite prompt is off because the folder check below rejects any folder that
        ' already holds a .bda file.
        Save1.OverwritePrompt = False
        If Save1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The extension test is case-sensitive. "Cuenca" becomes "Cuenca.bda", but
            ' "Cuenca.BDA" also gets ".bda" appended.
            If IO.Path.GetExtension(Save1.FileName) <> ".bda" Then Save1.FileName = Save1.FileName & ".bda"
            Dim DirModelo As String
            DirModelo = IO.Path.GetDirectoryName(Save1.FileName)
            ' Only one project is allowed per folder, because scenario folders are created beside
            ' the .bda file and would otherwise clash.
            If IO.Directory.GetFiles(DirModelo, "*.bda").Length > 0 Then
                MsgBox(My.Resources.msgYaExisteUnModelo, MsgBoxStyle.Critical, "AquaTool+")
                Exit Sub
            End If

            File.Copy(My.Application.Info.DirectoryPath + "\bdaqt.0", Save1.FileName)
            ' Establezco los valores por defecto del primer Escenario
            My.Forms.NuevoProyecto.Escenario = AqtData.PrimerEscenario(Save1.FileName)
            My.Forms.NuevoProyecto.VersionSimGes = AqtData.DameVersionSimGes()

            m_FileName = Save1.FileName

            ' PathEscenario is relative to the model folder, so scenario data lives in a subfolder
            ' next to the database.
            If Not IO.Directory.Exists(DirModelo & "\" & My.Forms.NuevoProyecto.Escenario.PathEscenario) Then
                IO.Directory.CreateDirectory(DirModelo & "\" & My.Forms.NuevoProyecto.Escenario.PathEscenario)
            End If

            ' Seed files overwrite existing copies. If any copy fails, it is ignored and the
            ' project is still opened without that file.
            Try
                File.Copy(My.Application.Info.DirectoryPath + "\costos.dat", DirModelo & "\" & My.Forms.NuevoProyecto.Escenario.PathEscenario & "\costos.dat", True)
                File.Copy(My.Application.Info.DirectoryPath + "\Coeftes.cal", DirModelo & "\" & My.Forms.NuevoProyecto.Escenario.PathEscenario & "\Coeftes.cal", True)
                File.Copy(My.Application.Info.DirectoryPath + "\Apo_etiquetas.inp", DirModelo & "\" & My.Forms.NuevoProyecto.Escenario.PathEscenario & "\Apo_etiquetas.inp", True)
            Catch ex As Exception

            End Try

            If AbrirProyecto(Save1.FileName, 0) Then

                ' ProyectoNuevo is True only for the duration of the options call, so the handler
                ' can tell this first-time setup apart from later edits made from the menu.
                ProyectoNuevo = True
                OpcionesDelProyectoToolStripMenuItem_Click(New Object, New System.EventArgs)
                ProyectoNuevo = False

                Try
                    MostrarVentanas()
                Catch ex As Exception
                    MsgBox(My.Resources.msgErrorInicioAQT & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, "AquaTool +")
                    Me.Close()
                    Exit Sub
                End Try

            Else
                chVisor.Repintar()
            End If
            ' Runs again after the open, so the menus match whether or not a database ended up
            ' loaded.
            Dis_EnableMenuItems()
        End If
    End Sub

    ''' <summary>
    ''' Every item listed here is enabled exactly when a database path is set, and disabled
    ''' otherwise.
    ''' </summary>
    Private Sub Dis_EnableMenuItems()
        Dim bEnabled As Boolean
        If AqtData.praBaseDatos <> "" Then
            bEnabled = True
        Else
            bEnabled = False
        End If

        EditarToolStripMenuItem.Enabled = bEnabled
        mnuVerResultadosSimGes.Enabled = bEnabled
        mnuVerResultadosGesCal.Enabled = bEnabled
        mnuVerResultadosOptiGes.Enabled = bEnabled
        VisorToolStripMenuItem.Enabled = bEnabled
        ToolsMenu.Enabled = bEnabled
        ModelosToolStripMenuItem.Enabled = bEnabled
        BT_Simges.Enabled = bEnabled
        BT_Gescal.Enabled = bEnabled
        BT_Optiges.Enabled = bEnabled
        BT_Simrisk.Enabled = bEnabled
        BT_EvalHid.Enabled = bEnabled
        SaveToolStripMenuItem.Enabled = bEnabled
        SaveAsToolStripMenuItem.Enabled = bEnabled
        mnuEscenarios.Enabled = bEnabled
        mnuEliminarEscenario.Enabled = bEnabled
        mnuImportarEsquemaToolStripMenuItem.Enabled = bEnabled

        PrintToolStripMenuItem.Enabled = bEnabled
        PrintPreviewToolStripMenuItem.Enabled = bEnabled
        PrintSetupToolStripMenuItem.Enabled = bEnabled

        SaveToolStripButton.Enabled = bEnabled
        PrintToolStripButton.Enabled = bEnabled
        PrintPreviewToolStripButton.Enabled = bEnabled

        ImportarProyectoEvalHidToolStripMenuItem.Enabled = bEnabled

    End Sub

    ''' <summary>
    ''' Runs with On Error Resume Next, so any failing call is skipped and the following statements
    ''' still run. The quality options dialog is filled from the data layer. When PrimeraVez is
    ''' True, Cancel is hidden so the user has to accept. On OK, the general data and pollutants are
    ''' saved and per-element rows are added in two passes. On cancel, quality simulation is
    ''' switched off for the scenario held by the NuevoProyecto form.
    ''' </summary>
    Public Sub ModelarGesCal(ByVal PrimeraVez As Boolean)
        On Error Resume Next
        ' Añado en todos los elementos la fila correspondiente a las condiones iniciales del escenario
        AqtData.NuevoEscenarioCalidad(AqtData.praCodEscenario)

        OpcionesCalidad.DatosGenerales = AqtData.DameDatosGeneralesCalidad()
        OpcionesCalidad.Contaminantes = AqtData.CalidadDameContaminantesEspecificos()
        OpcionesCalidad.ArchivosSimulacion = AqtData.DameCalidadArchivosSimulacion()
        'Toxicos
        OpcionesCalidad.DatosGeneralesToxicos = AqtData.CalidadDameDatosGeneralesToxicos()

        If PrimeraVez Then
            OpcionesCalidad.Cancel_Button.Visible = False
        Else
            OpcionesCalidad.Cancel_Button.Visible = True
        End If
        If OpcionesCalidad.ShowDialog() = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor

            AqtData.UpdateDatosGeneralesCalidad(OpcionesCalidad.DatosGenerales)
            AqtData.UpdateCalidadContaminantes(OpcionesCalidad.Contaminantes)

            Dim ElementoRow As AQTData.AQTDataSet.TAuxEscElemRow
            Dim Elementos As AQTData.AQTDataSet.TAuxEscElemDataTable
            Elementos = AqtData.DameListaElementos()

            For Each ElementoRow In Elementos
                ' Type codes with an empty Case, and codes not listed at all, get no quality rows.
                ' Codes that share the same three calls are listed separately, but they behave
                ' identically.
                Select Case ElementoRow.CodTipoElem
                    Case 11 ' Tramo, etc.
                        AqtData.NewMC_ContaminantesArbitrariosRowsB(ElementoRow.CodElemento)
                        AqtData.NewMC_CondInicialRowsA(ElementoRow.CodElemento)
                        AqtData.NewMC_ContaminacionDifusaRowsA(ElementoRow.CodElemento)
                    Case 12
                        AqtData.NewMC_ContaminantesArbitrariosRowsB(ElementoRow.CodElemento)
                        AqtData.NewMC_CondInicialRowsA(ElementoRow.CodElemento)
                        AqtData.NewMC_ContaminacionDifusaRowsA(ElementoRow.CodElemento)
                    Case 13
                    Case 21
                        AqtData.NewMC_ContaminantesArbitrariosRowsB(ElementoRow.CodElemento)
                        AqtData.NewMC_CondInicialRowsA(ElementoRow.CodElemento)
                        AqtData.NewMC_ContaminacionDifusaRowsA(ElementoRow.CodElemento)
                    Case 31
                    Case 41, 49, 20, 42, 43, 45
                        AqtData.NewMC_ContaminantesArbitrariosRowsB(ElementoRow.CodElemento)
                        AqtData.NewMC_ContaminacionDifusaRowsA(ElementoRow.CodElemento)
                    Case 40
                        AqtData.NewMC_DepuracionRowsA(ElementoRow.CodElemento)
                    Case 50, 51, 52
                        AqtData.NewMC_ContaminantesArbitrariosRowsB(ElementoRow.CodElemento)
                        AqtData.NewMC_ContaminacionDifusaRowsA(ElementoRow.CodElemento)
                    Case 53, 54, 55, 56, 57
                    Case 60
                    Case 90
                        AqtData.NewMC_DepuracionRowsA(ElementoRow.CodElemento)
                    Case Else
                End Select
            Next ElementoRow

            'Toxicos
            AqtData.UpdateDatosGeneralesToxicos(OpcionesCalidad.DatosGeneralesToxicos)
            ' The toxics pass uses a different mapping. Codes 41, 45 and 49 get quality rows but
            ' no toxics rows, 44 gets toxics rows only, and 40 gets purification rows in the first
            ' pass but concentration rows here.
            Dim ElementoR As AQTData.AQTDataSet.TAuxEscElemRow
            Dim ElementosT As AQTData.AQTDataSet.TAuxEscElemDataTable
            ElementosT = AqtData.DameListaElementos()

            For Each ElementoR In ElementosT
                Select Case ElementoR.CodTipoElem
                    Case 11 ' Tramo, etc.
                        AqtData.NewMCTX_ConcentracionesRows(ElementoR.CodElemento)
                    Case 12
                        AqtData.NewMCTX_ConcentracionesRows(ElementoR.CodElemento)
                        AqtData.NewMCTX_SolidosSuspRows(ElementoR.CodElemento)
                        AqtData.NewMCTX_ToxicosRows(ElementoR.CodElemento)
                    Case 13
                    Case 20
                        AqtData.NewMCTX_ConcentracionesRows(ElementoR.CodElemento)
                    Case 21
                        AqtData.NewMCTX_ConcentracionesRows(ElementoR.CodElemento)
                    Case 31
                    Case 40, 42, 43, 44
                        AqtData.NewMCTX_ConcentracionesRows(ElementoR.CodElemento)
                    Case 50, 51, 52
                        AqtData.NewMCTX_ConcentracionesRows(ElementoR.CodElemento)
                        AqtData.NewMCTX_SolidosSuspRows(ElementoR.CodElemento)
                        AqtData.NewMCTX_ToxicosRows(ElementoR.CodElemento)
                    Case 53, 54, 55, 56, 57
                        AqtData.NewMCTX_ConcentracionesRows(ElementoR.CodElemento)
                    Case 60
                    Case 90
                        AqtData.NewMCTX_ConcentracionesRows(ElementoR.CodElemento)
                    Case Else
                End Select
            Next ElementoR
            'Fin Toxicos
        Else
            ' Cancelling records SimulaGescal = False on the shared scenario object and persists
            ' it through UpdateEscenario.
            My.Forms.NuevoProyecto.Escenario.SimulaGescal = False
            AqtData.UpdateEscenario(My.Forms.NuevoProyecto.Escenario)
        End If
        ' Runs on both branches, so the wait cursor set after OK is always cleared.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Creates a scenario by cloning the one chosen in NuevoProyectoEscenario. It offers to save
    ''' unsaved changes, clears the loaded state while keeping the database path, and edits the new
    ''' scenario in the NuevoProyecto dialog. It then copies the source scenario's folder and opens
    ''' the new scenario. Cancelling the dialog closes the project and the main form.
    ''' </summary>
    Private Sub NuevoEscenario()

        If Not AqtData.SinCambios Then
            If (MsgBox(My.Resources.msgGuardarCambios, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes) Then
                SaveToolStripMenuItem_Click(New Object, New System.EventArgs)
            End If
        End If

        Dim RowEscenario As AQTData.AQTDataSet.EscenarioRow
        Dim BD As String
        ' The source row and the database path are read before the state is cleared, and
        ' praBaseDatos is written back afterwards.
        RowEscenario = NuevoProyectoEscenario.RowEscenario
        BD = AqtData.praBaseDatos

        AqtData.BorrarVariablesEstado()
        Modelo.ElementosDelModelo.Clear()
        Escenario.Text = ""
        ' The run buttons are hidden here; reopening the scenario is left to decide which ones
        ' appear again.
        BT_Optiges.Visible = False
        BT_Simges.Visible = False
        BT_Gescal.Visible = False
        BT_Simrisk.Visible = False
        BT_EvalHid.Visible = False

        AqtData.praBaseDatos = BD

        My.Forms.NuevoProyecto.Escenario = AqtData.CrearDesdeEscenario(BD, RowEscenario)
        My.Forms.NuevoProyecto.VersionSimGes = AqtData.DameVersionSimGes()
        m_FileName = BD
        My.Forms.NuevoProyecto.Editar = True
        If My.Forms.NuevoProyecto.ShowDialog() = Windows.Forms.DialogResult.OK Then

            AqtData.UpdateEscenario(My.Forms.NuevoProyecto.Escenario)
            AqtData.ActualizaVersionSimGes(My.Forms.NuevoProyecto.VersionSimGes)

            Dim DirModelo As String
            DirModelo = IO.Path.GetDirectoryName(BD)
            If Not IO.Directory.Exists(DirModelo & "\" & My.Forms.NuevoProyecto.Escenario.PathEscenario) Then
                IO.Directory.CreateDirectory(DirModelo & "\" & My.Forms.NuevoProyecto.Escenario.PathEscenario)
            End If

            ' AllDialogs shows the shell's progress and overwrite prompts. With
            ' UICancelOption.DoNothing, a user cancel does not throw, and the scenario then opens
            ' with whatever was copied.
            My.Computer.FileSystem.CopyDirectory(DirModelo & "\" & RowEscenario.PathEscenario, DirModelo & "\" & My.Forms.NuevoProyecto.Escenario.PathEscenario,
                                                  FileIO.UIOption.AllDialogs, FileIO.UICancelOption.DoNothing)

            If AbrirEscenario(BD, AqtData.DameEscenarioActual()) Then
                MostrarVentanas()
            Else
                chVisor.Repintar()
            End If
        Else
            CerrarProyecto(MsgBoxStyle.YesNo)
            Me.Close()
        End If


    End Sub

#Region "Ventanas"

    ''' <summary>
    ''' On the first call it creates the topology viewer and the schema viewer. On later calls with
    ''' the VisorMaps setting, it replaces an existing SVG viewer with a new instance. Each viewer
    ''' is docked into its panel, given this form and the shared element list, and registered in
    ''' Modelo.Visores. GIS and SVG viewers are added only when their settings are on.
    ''' </summary>
    Private Sub InicializarForms()

        If chVisor Is Nothing Then
            chVisor = New Visor
            chEsquema = New AquaTool.VisorElementos.VisorElementos
        ElseIf My.Settings.VisorMaps Then
            If Not chVisorSVG Is Nothing Then
                tdVisorSVG.Controls.Clear()
                Modelo.Visores.Remove(chVisorSVG)
                chVisorSVG = Nothing
                chVisorSVG = New VisorSVG.VisorSVG
                tdVisorSVG.Controls.Add(chVisorSVG)
                ' The new SVG viewer is the only control after the Clear, so index 0 refers to it.
                tdVisorSVG.Controls(0).Dock = DockStyle.Fill
            End If
        End If
        chEsquema.Main = Me
        chEsquema.ListaElementos = Modelo.ElementosDelModelo
        tdModelo.Controls.Add(chEsquema)
        tdModelo.Controls(0).Dock = DockStyle.Fill

        '2.4.2 Visor Topologia
        chVisor.Main = Me
        chVisor.ListaElementos = Modelo.ElementosDelModelo
        ' Loads the topology file from the current project's path each time, so every open or
        ' scenario switch reloads it.
        chVisor.AbrirArchivo(AqtData.praTopologia)
        tdTopologia.Controls.Add(chVisor)
        tdTopologia.Controls(0).Dock = DockStyle.Fill

        chVisor.NombreElemento = ""

        ' The Contains checks keep repeated calls from registering the same viewer twice.
        If Not Modelo.Visores.Contains(chVisor) Then Modelo.Visores.Add(chVisor)
        If Not Modelo.Visores.Contains(chEsquema) Then Modelo.Visores.Add(chEsquema)

        ' Visores que piden los ajustes: SIG (DotSpatial) y SVG.
        If My.Settings.VisorGis Then
            If chVisorDotspatial Is Nothing Then chVisorDotspatial = New VisorDotspatial.VisorDot
            ' A container is filled only while it is empty, so repeated calls reuse the viewer
            ' already docked there.
            If tdGis.Controls.Count = 0 Then tdGis.Controls.Add(chVisorDotspatial) : tdGis.Controls(0).Dock = DockStyle.Fill
            chVisorDotspatial.Main = Me
            chVisorDotspatial.ListaElementos = Modelo.ElementosDelModelo
            If Not Modelo.Visores.Contains(chVisorDotspatial) Then Modelo.Visores.Add(chVisorDotspatial)
        End If
        If My.Settings.VisorSVG Then
            If chVisorSVG Is Nothing Then chVisorSVG = New VisorSVG.VisorSVG
            If tdVisorSVG.Controls.Count = 0 Then tdVisorSVG.Controls.Add(chVisorSVG) : tdVisorSVG.Controls(0).Dock = DockStyle.Fill
            chVisorSVG.Main = Me
            chVisorSVG.ListaElementos = Modelo.ElementosDelModelo
            If Not Modelo.Visores.Contains(chVisorSVG) Then Modelo.Visores.Add(chVisorSVG)
        End If

        ActualizarPropertyGrid(-1)

        ' Incremented on every call, so it counts window initialisations rather than open forms.
        m_ChildFormNumber += 1
        ' The window title shows the path held in m_FileName at the time of the call.
        Me.Text = "AquaTool+ " & m_FileName

    End Sub


#End Region

    Private Sub OpenFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click

        Dim OpenFileDialog1 As New System.Windows.Forms.OpenFileDialog

        If Not IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool\Modelos") Then
            If Not IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool") Then
                IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool")
            End If
            IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool\Modelos")
        End If

        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool\Modelos"
        OpenFileDialog1.Filter = "AquaTool+ (*.bda)|*.bda"
        If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' El proyecto abierto se cierra sólo al elegir otro: cancelar lo deja como estaba.
            If Not CerrarProyecto(MsgBoxStyle.YesNo) Then Exit Sub

            Dis_EnableMenuItems()

            Dim FileName As String
            FileName = OpenFileDialog1.FileName
            m_FileName = FileName

            ' Only the last three characters are compared, case-insensitively, so "modelo.BDA"
            ' passes. A typed name with another extension stops here, after the previous project
            ' has already been closed.
            If m_FileName.Substring(Len(m_FileName) - 3).ToLower() <> "bda" Then Exit Sub

            If AbrirProyecto(m_FileName, -1) Then
                Try
                    Try
                        MostrarVentanas()
                    Catch ex As Exception
                        MsgBox(My.Resources.msgErrorInicioAQT & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, "AquaTool+")
                        Me.Close()
                    End Try
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the open project and copies its database into a folder that holds no .bda file. It
    ''' also copies every scenario folder, then closes the original and opens the copy. Scenario
    ''' folders are built by appending PathEscenario to praPathBaseDatos without a separator, so
    ''' that path must already end in one.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AquaTool\Modelos"
        SaveFileDialog1.Filter = "AquaTool+ (*.bda)|*.bda"
        SaveFileDialog1.OverwritePrompt = False

        If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            Dim FileName As String
            FileName = SaveFileDialog1.FileName
            ' Same case-sensitive extension rule as for a new project.
            If IO.Path.GetExtension(FileName) <> ".bda" Then FileName = FileName & ".bda"
            ' Como en Nuevo: la carpeta no puede tener ya un proyecto (tampoco el abierto).
            If IO.Directory.GetFiles(IO.Path.GetDirectoryName(FileName), "*.bda").Length > 0 Then
                MsgBox(My.Resources.msgYaExisteUnModelo, MsgBoxStyle.Critical, "AquaTool+")
                Exit Sub
            End If

            ' Se guarda el proyecto, se copia con las carpetas de sus escenarios y se abre la copia.
            SaveToolStripMenuItem_Click(sender, e)
            ' File.Copy without overwrite cannot collide here, because the folder check already
            ' excluded every .bda file.
            File.Copy(AqtData.praBaseDatos, FileName)
            For Each Esc As AQTData.AQTDataSet.EscenarioRow In AqtData.dtEscenarios.GetData()
                My.Computer.FileSystem.CopyDirectory(AqtData.praPathBaseDatos & Esc.PathEscenario, IO.Path.GetDirectoryName(FileName) & "\" & Esc.PathEscenario)
            Next
            ' If the user cancels closing, the copy stays on disk and the original project remains
            ' open.
            If Not CerrarProyecto(MsgBoxStyle.YesNo) Then Exit Sub
            m_FileName = FileName
            If AbrirProyecto(m_FileName, -1) Then MostrarVentanas()

        End If

    End Sub

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' YesNoCancel lets the user abort the exit; the application quits only when the close
        ' succeeds.
        If CerrarProyecto(MsgBoxStyle.YesNoCancel) Then
            System.Windows.Forms.Application.Exit()
        End If
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' MdiChildren returns an array, so closing forms inside the loop does not change what is
        ' being iterated.
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    ''' <summary>
    ''' Saves the model and then overwrites the .bak copy of the database, so the backup always
    ''' matches the state just saved. The topology is saved next and backed up the same way.
    ''' Failures while backing up the topology are ignored. Finally, SinCambios is set, which
    ''' NuevoEscenario checks before offering to save.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click, SaveToolStripButton.Click

        If AqtData.praBaseDatos <> "" Then
            Modelo.Guardar()
            File.Copy(AqtData.praBaseDatos, AqtData.praBaseDatos & ".bak", True)
            chVisor.GuardarArchivo()
            Try
                File.Copy(AqtData.praTopologia, AqtData.praTopologia & ".bak", True)
            Catch ex As Exception

            End Try
            AqtData.SinCambios = True
        End If

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        SplashScreen1.ShowDialog()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click, PrintToolStripButton.Click
        ' Printing and preview run only with a database open, while page setup is available at any
        ' time.
        If AqtData.praBaseDatos <> "" Then clsPrint.al()
    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPreviewToolStripMenuItem.Click, PrintPreviewToolStripButton.Click
        If AqtData.praBaseDatos <> "" Then clsPrint.PrintPreview()
    End Sub

    Private Sub PrintSetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintSetupToolStripMenuItem.Click
        clsPrint.PageSetup()
    End Sub

    ''' <summary>
    ''' Handles attachments from both the topology viewer and the schema viewer, recording the file
    ''' against the element code in the data layer.
    ''' </summary>
    Private Sub chVisor_AdjuntarArchivo(CodElemento As Integer, FileName As String) Handles chVisor.AdjuntarArchivo, chEsquema.AdjuntarArchivo
        AqtData.InsertAdjuntarArchivo(CodElemento, FileName)
    End Sub
End Class

' Partial code of the Main form that manages external tools in the Tools menu, opens and closes
' projects and scenarios, keeps the recent-files list and keeps the map and diagram viewers in
' step. Project and scenario state lives in the shared AqtData object. AbrirProyecto or
' AbrirEscenario fill it from the database's scenario rows, the tool launcher reads it to build
' its XML arguments, and CerrarProyecto clears it. Opening writes ".bak" copies of the database
' and topology files. Closing either deletes them after saving or copies them back to discard
' changes, so both sides must keep the same file names.
Imports AquaTool.Elementos
Imports AQTData.AQTDataSet
Imports AquaTool.Interfaces
Imports System.Threading
Imports VisorTopologia
Imports System.IO


Partial Public Class Main
    Inherits System.Windows.Forms.Form


#Region " Declaraciones "


#End Region

#Region " Variables Privadas "

#End Region

#Region " Propiedades Privadas "
#End Region

#Region " Eventos "
#End Region

#Region " Métodos Privados "

    ''' <summary>
    ''' Al abrir el menú de herramientas
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ToolsMenu_DropDownOpening(sender As Object, e As System.EventArgs) Handles ToolsMenu.DropDownOpening
        ' Rebuilds the tool entries each time the menu opens, from the HerramientasExternas
        ' setting, which holds an XML document of tool rows. When the setting is empty the current
        ' items stay as they are, and only the visibility updates below run.
        Dim i As Integer
        If My.Settings.HerramientasExternas <> "" Then
            Me.HerramientasDataSet1.Herramientas.Clear()
            ' The loop walks backwards because disposing an item removes it from DropDownItems,
            ' which would shift later indices in a forward loop. Items tagged "fijo" are the
            ' permanent entries and survive.
            For i = ToolsMenu.DropDownItems.Count - 1 To 0 Step -1
                If ToolsMenu.DropDownItems.Item(i).Tag <> "fijo" Then
                    ToolsMenu.DropDownItems.Item(i).Dispose()
                End If
            Next
            ' Each row's Titulo becomes the item text. The click handler later finds the row again
            ' by that same text, so titles act as keys and the first matching row wins.
            Me.HerramientasDataSet1.ReadXml(New IO.StringReader(My.Settings.HerramientasExternas))
            For Each Herramienta As HerramientasDataSet.HerramientasRow In Me.HerramientasDataSet1.Herramientas
                ToolsMenu.DropDown.Items.Add(New ToolStripMenuItem(Herramienta.Titulo, Nothing, AddressOf HerramientasExternas_Click))
            Next
        End If
        ' The separator shows only when the menu holds more than six items.
        HerramientasSeparator.Visible = ToolsMenu.DropDown.Items.Count > 6
        ' The EvalHid entries follow the flag of the loaded scenario. Without AqtData their
        ' visibility is left as it was.
        If Not (AqtData Is Nothing) Then
            Me.EvalHidToolStripMenuItem1.Visible = AqtData.praModelarEvalHid
            Me.ToolStripSeparator14.Visible = AqtData.praModelarEvalHid
        End If
    End Sub

    ''' <summary>
    ''' Ejecutar una herramienta externa
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub HerramientasExternas_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An empty praBaseDatos means no project is open, so no tool runs. PathComando saves the
        ' working directory so the Finally block can restore it after the ChDir to the scenario
        ' folder, even when an Exit Sub leaves the Try.
        If AqtData.praBaseDatos <> "" Then
            Dim PathComando As String = IO.Directory.GetCurrentDirectory
            Try
                ' Rereads the tools XML and matches the sender's text against Titulo. Exit For
                ' stops at the first match.
                Me.HerramientasDataSet1.Herramientas.Clear()
                Me.HerramientasDataSet1.ReadXml(New IO.StringReader(My.Settings.HerramientasExternas))
                For Each Herramienta As HerramientasDataSet.HerramientasRow In Me.HerramientasDataSet1.Herramientas
                    If Herramienta.Titulo = sender.text Then
                        ' Arguments reach the tool as one XML string whose child tags depend on
                        ' the row's flags, and Idioma is always added. With only Proyecto and
                        ' Escenario set, scenario code 3 and a Spanish UI, the result is
                        ' "<Comandos><ArchivoProy>" plus the project path plus
                        ' "</ArchivoProy><Escenario>3</Escenario><Idioma>es</Idioma></Comandos>".
                        Dim Parametros As String = "<Comandos>"
                        'Tipo Elemento
                        If Herramienta.TipoElemento Then
                            ' CodigoElemento = -1 means nothing is selected in chVisor. Each
                            ' element-based flag repeats this check and cancels the launch with a
                            ' message.
                            If Me.chVisor.Esquema.CodigoElemento = -1 Then
                                MsgBox(My.Resources.msgNoSeHaSeleccionadoElemento, 16)
                                Exit Sub
                            Else
                                Parametros = Parametros & "<Tipo>" & AqtData.DameTipoElemento(Me.chVisor.Esquema.CodigoElemento) & "</Tipo>"
                            End If
                        End If
                        'Nombre de Elemento
                        If Herramienta.NombreElemento Then
                            If Me.chVisor.Esquema.CodigoElemento = -1 Then
                                MsgBox(My.Resources.msgNoSeHaSeleccionadoElemento, 16)
                                Exit Sub
                            Else
                                Parametros = Parametros & "<NombreElemento>" & AqtData.DameNombreElemento(Me.chVisor.Esquema.CodigoElemento) & "</NombreElemento>"
                            End If
                        End If
                        'Proyecto
                        If Herramienta.Proyecto Then
                            Parametros = Parametros & "<ArchivoProy>" & AqtData.praBaseDatos & "</ArchivoProy>"
                        End If
                        'Tipo Modelo
                        If Herramienta.TipoModelo Then
                            ' The model type is sent as the upper-cased text from
                            ' TipoModelo_ToString.
                            Parametros = Parametros & "<Modelo>" & TipoModelo_ToString(AqtData.praTipoModelo).ToUpper & "</Modelo>"
                        End If
                        'Escenario
                        If Herramienta.Escenario Then
                            Parametros = Parametros & "<Escenario>" & AqtData.praCodEscenario & "</Escenario>"
                        End If
                        'Numero de Elemento
                        If Herramienta.NumeroElemento Then
                            If Me.chVisor.Esquema.CodigoElemento = -1 Then
                                MsgBox(My.Resources.msgNoSeHaSeleccionadoElemento, 16)
                                Exit Sub
                            Else
                                Parametros = Parametros & "<CodElem>" & Me.chVisor.Esquema.CodigoElemento & "</CodElem>"
                            End If
                        End If
                        'Idioma
                        Parametros = Parametros & "<Idioma>" & System.Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName & "</Idioma>"
                        'Final
                        Parametros = Parametros & "</Comandos>"
                        ' The working directory becomes the scenario folder (database folder plus
                        ' scenario path), so the tool starts there and relative paths resolve
                        ' against it.
                        ChDir(AqtData.praPathBaseDatos & AqtData.praPathEscenario)
                        If Herramienta.IsComandoNull Then
                            MsgBox(My.Resources.msgNoSeHaEspecificadoComando, 16)
                            Exit Sub
                        Else
                            Dim Comando As String = Herramienta.Comando
                            ' A bare file name such as "tool.exe" has no directory part, so it is
                            ' taken from the application folder. A value such as "bin\tool.exe"
                            ' keeps its directory and therefore resolves against the scenario
                            ' folder set above.
                            If Path.GetDirectoryName(Comando) = "" Then
                                Comando = Path.Combine(My.Application.Info.DirectoryPath, Comando)
                            End If
                            Process.Start(Comando, Parametros)
                        End If
                        Exit For
                    End If
                Next
            Catch ex As Exception
                ' Any failure, including one raised by Process.Start, only shows its message;
                ' Finally still restores the working directory.
                MsgBox(ex.Message)
            Finally
                IO.Directory.SetCurrentDirectory(PathComando)
            End Try
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

#End Region

#Region " Métodos Públicos "

    'Funcionalidad
    ''' <summary>
    ''' Abrir un proyecto
    ''' </summary>
    ''' <param name="FileName">Archivo</param>
    ''' <param name="BuscarTopo">Buscar Topología 0=No 1=Si, -1=Preguntar</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function AbrirProyecto(ByVal FileName As String, Optional ByVal BuscarTopo As Integer = -1) As Boolean
        ' Reopening the file that is already open is refused with False.
        If AqtData.SysFileName = FileName Then
            MsgBox(My.Resources.dataError2, MsgBoxStyle.Information)
            Return False
        End If

        ' praBaseDatos is switched before the backup because the copy and every later AqtData call
        ' read it. LastValue lets the two failure paths put the old value back.
        Dim LastValue As String = AqtData.praBaseDatos
        Dim Preguntar As Boolean
        AqtData.praBaseDatos = FileName

        ' Hacer Backup de base de datos
        Try
            ' The ".bak" copy taken here is what CerrarProyecto copies back when the user discards
            ' changes, or deletes after saving.
            File.Copy(AqtData.praBaseDatos, AqtData.praBaseDatos & ".bak", True)
        Catch ex As FileNotFoundException
            MsgBox(My.Resources.msgNoSeHaEncontradoelProyecto & AqtData.praBaseDatos, MsgBoxStyle.Critical)
            AqtData.praBaseDatos = LastValue
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            AqtData.praBaseDatos = LastValue
            Exit Function
        End Try


        ' Every Exit Function from here on returns the Boolean default, False. Only a completed
        ' load reaches Return True and records SysFileName.
        AqtData.ConnectString()
        ' SinCambios = True marks the freshly opened project as unchanged, so closing it without
        ' edits asks nothing.
        AqtData.SinCambios = True
        Try
            If Not AqtData.CompruebaVersion() Then
                Exit Function
            End If
            AqtData.CambioIdioma(My.Settings.Idioma)
            ' The scenario table is loaded once, and its row count chooses among the branches
            ' below.
            AqtData.dsEscenarios = AqtData.dtEscenarios.GetData()
            ' Carga el Modelo
            AqtData.bCargandoProyecto = True
            AqtData.bCargandoProyecto = False
            AqtData.praNumEscenarios = AqtData.dsEscenarios.Rows.Count
            ' One scenario is loaded directly, several go through the selection dialog, and zero
            ' only shows an error. With no scenario loaded the project is not marked open.
            If AqtData.praNumEscenarios = 1 Then
                Try
                    ' Copies every scenario field into AqtData. The multi-scenario branch and
                    ' AbrirEscenario copy the same set, so a new scenario column has to be added
                    ' in all three places.
                    AqtData.praPathEscenario = AqtData.dsEscenarios.Item(0).PathEscenario
                    AqtData.praTopologia = AqtData.dsEscenarios.Item(0).ArchTopo
                    AqtData.praCodEscenario = AqtData.dsEscenarios.Item(0).CodEscenario
                    AqtData.praNombreEscenario = AqtData.dsEscenarios.Item(0).NomEscenario
                    AqtData.praNombreModelo = AqtData.dsEscenarios.Item(0).NomModelo
                    AqtData.praTipoModelo = AqtData.dsEscenarios.Item(0).TipoModelo
                    AqtData.DatosAportacionesSimGes = AqtData.dsEscenarios.Item(0).DatosAportacionesSimGes
                    AqtData.DatosAportacionesGesCal = AqtData.dsEscenarios.Item(0).DatosAportacionesGesCal
                    AqtData.praArchResul = AqtData.dsEscenarios.Item(0).ArchResul
                    AqtData.praArchAport = AqtData.dsEscenarios.Item(0).ArchAport
                    AqtData.praModelarGesCal = AqtData.dsEscenarios.Item(0).SimulaGescal
                    AqtData.praModelarSimRisk = AqtData.dsEscenarios.Item(0).SimulaSimRisk
                    AqtData.praModelarOptiGes = AqtData.dsEscenarios.Item(0).SimulaOptiges
                    AqtData.praModelarEvalHid = AqtData.dsEscenarios.Item(0).SimulaEvalHid
                    ' EvalHid scenarios also fill the model's ETP, precipitation and temperature
                    ' column lists from the files AqtData reports.
                    If AqtData.praModelarEvalHid = True Then
                        AqtData.EstablecerArchivosEvalHid(AqtData.DameListaEHDArchivos)
                        Me.Modelo.ListaColumnasEvalHidETP = AqtData.praColumnasEvalHidETP
                        Me.Modelo.ListaColumnasEvalHidPrecipitacion = AqtData.praColumnasEvalHidPrecipitacion
                        Me.Modelo.ListaColumnasEvalHidTemperatura = AqtData.praColumnasEvalHidTemperatura
                    End If
                    ' Para la calidad
                    If AqtData.DameDatosGeneralesCalidad.Rows.Count = 1 Then
                        AqtData.m_MCDatosGenerales = AqtData.DameDatosGeneralesCalidad.Rows(0)
                        AqtData.praArchGescal = AqtData.m_MCDatosGenerales.ArchResul
                        AqtData.praArchAportGescal = AqtData.m_MCDatosGenerales.ArchAport
                    Else
                        AqtData.m_MCDatosGenerales = Nothing
                    End If
                    ActualizarMRU(FileName)
                    EstablecerTipoModelo()
                    ' The background worker handlers are called directly and synchronously on the
                    ' UI thread with Nothing arguments, so the model is built before this method
                    ' returns.
                    BackgroundWorker1_DoWork(Nothing, Nothing)
                    BackgroundWorker1_RunWorkerCompleted(Nothing, Nothing)

                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Function
                End Try
            ElseIf AqtData.praNumEscenarios > 1 Then
                ' The selection dialog is set up through CodEscenario: 0 here, the current code in
                ' EliminarEscenario and its negation in SeleccionarEscenario. Here only an OK
                ' result loads a scenario; anything else returns False.
                My.Forms.SeleccionarEscenario.CodEscenario = 0
                My.Forms.SeleccionarEscenario.ShowDialog(Me)
                If My.Forms.SeleccionarEscenario.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim dtrow As EscenarioRow = My.Forms.SeleccionarEscenario.RowEscenario
                    AqtData.praPathEscenario = dtrow.PathEscenario
                    AqtData.praTopologia = dtrow.ArchTopo
                    AqtData.praCodEscenario = dtrow.CodEscenario
                    AqtData.praNombreEscenario = dtrow.NomEscenario
                    AqtData.praNombreModelo = dtrow.NomModelo
                    AqtData.praTipoModelo = dtrow.TipoModelo
                    AqtData.DatosAportacionesSimGes = dtrow.DatosAportacionesSimGes
                    AqtData.DatosAportacionesGesCal = dtrow.DatosAportacionesGesCal
                    AqtData.praArchResul = dtrow.ArchResul
                    AqtData.praArchAport = dtrow.ArchAport
                    AqtData.praModelarGesCal = dtrow.SimulaGescal
                    AqtData.praModelarSimRisk = dtrow.SimulaSimRisk
                    AqtData.praModelarOptiGes = dtrow.SimulaOptiges
                    AqtData.praModelarEvalHid = dtrow.SimulaEvalHid
                    If AqtData.praModelarEvalHid = True Then
                        AqtData.EstablecerArchivosEvalHid(AqtData.DameListaEHDArchivos)
                        Me.Modelo.ListaColumnasEvalHidETP = AqtData.praColumnasEvalHidETP
                        Me.Modelo.ListaColumnasEvalHidPrecipitacion = AqtData.praColumnasEvalHidPrecipitacion
                        Me.Modelo.ListaColumnasEvalHidTemperatura = AqtData.praColumnasEvalHidTemperatura
                    End If
                    ' Para la calidad
                    If AqtData.DameDatosGeneralesCalidad.Rows.Count = 1 Then
                        AqtData.m_MCDatosGenerales = AqtData.DameDatosGeneralesCalidad.Rows(0)
                        AqtData.praArchGescal = AqtData.m_MCDatosGenerales.ArchResul
                        AqtData.praArchAportGescal = AqtData.m_MCDatosGenerales.ArchAport
                    Else
                        AqtData.m_MCDatosGenerales = Nothing
                    End If
                    ' Hacer Backup de base de datos
                    File.Copy(AqtData.praBaseDatos, AqtData.praBaseDatos & ".bak", True)
                    ActualizarMRU(FileName)
                    ' In this branch the model is built before EstablecerTipoModelo runs, the
                    ' reverse of the single-scenario branch.
                    BackgroundWorker1_DoWork(Nothing, Nothing)
                    BackgroundWorker1_RunWorkerCompleted(Nothing, Nothing)
                    EstablecerTipoModelo()
                Else
                    Exit Function
                End If
            Else
                MsgBox(My.Resources.errArchivoSinEscenarios)
                Exit Function
            End If

            ' Hacer copia de seguridad
            If System.IO.File.Exists(AqtData.praTopologia) Then
                System.IO.File.Copy(AqtData.praTopologia, AqtData.praTopologia & ".bak", True)
            End If

            AqtData.SysFileName = FileName
            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Function

    ''' <summary>
    ''' Unlike AbrirProyecto, this makes no database backup, runs no version check and leaves
    ''' the MRU list unchanged.
    ''' </summary>
    Public Function AbrirEscenario(ByVal FileName As String, ByVal esc As EscenarioRow) As Boolean

        ' The database path switches before the Try. On an exception the method shows the message
        ' and returns False, with praBaseDatos already set to FileName and SysFileName untouched.
        AqtData.praBaseDatos = FileName
        AqtData.ConnectString()

        Try
            ' praNumEscenarios counts all rows of the file, while every scenario field comes from
            ' esc as given.
            AqtData.dsEscenarios = AqtData.dtEscenarios.GetData()
            AqtData.praCodEscenario = esc.CodEscenario
            AqtData.praNumEscenarios = AqtData.dsEscenarios.Rows.Count
            AqtData.praPathEscenario = esc.PathEscenario
            AqtData.praTopologia = esc.ArchTopo
            AqtData.praNombreEscenario = esc.NomEscenario
            AqtData.praNombreModelo = esc.NomModelo
            AqtData.praTipoModelo = esc.TipoModelo
            AqtData.DatosAportacionesSimGes = esc.DatosAportacionesSimGes
            AqtData.DatosAportacionesGesCal = esc.DatosAportacionesGesCal
            AqtData.praArchResul = esc.ArchResul
            AqtData.praArchAport = esc.ArchAport
            AqtData.praModelarGesCal = esc.SimulaGescal
            AqtData.praModelarSimRisk = esc.SimulaSimRisk
            AqtData.praModelarOptiGes = esc.SimulaOptiges
            AqtData.praModelarEvalHid = esc.SimulaEvalHid
            If AqtData.praModelarEvalHid = True Then
                AqtData.EstablecerArchivosEvalHid(AqtData.DameListaEHDArchivos)
                Me.Modelo.ListaColumnasEvalHidETP = AqtData.praColumnasEvalHidETP
                Me.Modelo.ListaColumnasEvalHidPrecipitacion = AqtData.praColumnasEvalHidPrecipitacion
                Me.Modelo.ListaColumnasEvalHidTemperatura = AqtData.praColumnasEvalHidTemperatura
            End If
            ' Para la calidad
            If AqtData.DameDatosGeneralesCalidad.Rows.Count = 1 Then
                AqtData.m_MCDatosGenerales = AqtData.DameDatosGeneralesCalidad.Rows(0)
                AqtData.praArchGescal = AqtData.m_MCDatosGenerales.ArchResul
                AqtData.praArchAportGescal = AqtData.m_MCDatosGenerales.ArchAport
            Else
                AqtData.m_MCDatosGenerales = Nothing
            End If
            BackgroundWorker1_DoWork(Nothing, Nothing) 'Para inicializar el Modelo
            BackgroundWorker1_RunWorkerCompleted(Nothing, Nothing)
            EstablecerTipoModelo()
            ' Hacer copia de seguridad
            If System.IO.File.Exists(AqtData.praTopologia) Then
                System.IO.File.Copy(AqtData.praTopologia, AqtData.praTopologia & ".bak", True)
            End If

            AqtData.SysFileName = FileName
            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Function

    ''' <summary>
    ''' Returns False when closing is refused (a topology import is running, or the user cancels).
    ''' Returns True after the AqtData state and the model elements are cleared.
    ''' </summary>
    Public Function CerrarProyecto(ByVal Pregunta As MsgBoxStyle) As Boolean
        If AqtData.ImportandoTopologia Then
            MsgBox(My.Resources.msgImposibleCerrarMientrasCarga)
            Return False
        End If
        ' Without unsaved changes no question is asked, and any ".bak" files stay on disk.
        If AqtData.SinCambios = False Then

            ' AbortRetryIgnore (2) plus OkCancel (1) add up to 3, the YesNoCancel button set,
            ' which is why the answers handled are Yes, No and Cancel.
            Dim Resp As MsgBoxResult = MsgBox(My.Resources.msgGuardarCambios, MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question + MsgBoxStyle.OkCancel)
            Select Case Resp
                Case MsgBoxResult.Yes 'ok
                    ' Yes saves, then deletes both backups so a later close cannot roll back to
                    ' them.
                    SaveToolStripMenuItem_Click(New Object, New System.EventArgs)
                    If System.IO.File.Exists(AqtData.praBaseDatos & ".bak") Then
                        System.IO.File.Delete(AqtData.praBaseDatos & ".bak")
                    End If

                    If System.IO.File.Exists(AqtData.praTopologia & ".bak") Then
                        System.IO.File.Delete(AqtData.praTopologia & ".bak")
                    End If
                Case MsgBoxResult.Cancel ' Cancel
                    Return False
                ' No copies each backup over its working file and removes it, undoing everything
                ' since the project was opened.
                Case MsgBoxResult.No 'no
                    'Restaurar la Topología
                    If System.IO.File.Exists(AqtData.praBaseDatos & ".bak") Then
                        System.IO.File.Copy(AqtData.praBaseDatos & ".bak", AqtData.praBaseDatos, True)
                        System.IO.File.Delete(AqtData.praBaseDatos & ".bak")
                    End If
                    If System.IO.File.Exists(AqtData.praTopologia & ".bak") Then
                        System.IO.File.Copy(AqtData.praTopologia & ".bak", AqtData.praTopologia, True)
                        System.IO.File.Delete(AqtData.praTopologia & ".bak")
                    End If
            End Select
        End If
        ' Reached after Yes, after No, or when no prompt was shown at all.
        AqtData.BorrarVariablesEstado()
        Modelo.ElementosDelModelo.Clear()
        Return True
    End Function

    ''' <summary>
    ''' Keeps a five-slot most-recent list with File moved to MRU1. With A,B,C,D,E in slots 1 to 5,
    ''' opening C gives C,A,B,D,E, and opening a new F drops E and gives F,A,B,C,D. Opening E
    ''' matches no middle slot, so the Else branch overwrites slot 5 and gives E,A,B,C,D.
    ''' </summary>
    Private Sub ActualizarMRU(File As String)
        If File <> My.Settings.MRU1.ToString Then
            If File = My.Settings.MRU2.ToString Then
                My.Settings.MRU2 = My.Settings.MRU1
            ElseIf File = My.Settings.MRU3.ToString Then
                My.Settings.MRU3 = My.Settings.MRU2
                My.Settings.MRU2 = My.Settings.MRU1
            ElseIf File = My.Settings.MRU4.ToString Then
                My.Settings.MRU4 = My.Settings.MRU3
                My.Settings.MRU3 = My.Settings.MRU2
                My.Settings.MRU2 = My.Settings.MRU1
            Else
                My.Settings.MRU5 = My.Settings.MRU4
                My.Settings.MRU4 = My.Settings.MRU3
                My.Settings.MRU3 = My.Settings.MRU2
                My.Settings.MRU2 = My.Settings.MRU1
            End If
        End If
        ' Written and saved even when File already was MRU1.
        My.Settings.MRU1 = File
        My.Settings.Save()
    End Sub

    Public Sub EliminarEscenario()
        ' Coger el código del Escenario para borrarlo de la base de datos.
        My.Forms.SeleccionarEscenario.CodEscenario = AqtData.praCodEscenario
        My.Forms.SeleccionarEscenario.ShowDialog(Me)
        ' Deletion is confirmed with DialogResult.Yes, not OK, and the user is then asked again by
        ' scenario name before anything is removed.
        If My.Forms.SeleccionarEscenario.DialogResult = Windows.Forms.DialogResult.Yes Then
            Dim Esc As EscenarioRow = My.Forms.SeleccionarEscenario.RowEscenario()
            If MsgBox(String.Format(My.Resources.msgEliminarEscenario, Esc.NomEscenario), MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                ' The database record goes first. The folder then goes to the recycle bin, with
                ' the trailing backslash trimmed from the scenario path before it is appended to
                ' the database folder. Any exception from the folder deletion is caught and
                ' dropped, and by then the record is already deleted.
                AqtData.EliminarEscenario(Esc.CodEscenario)
                Esc.PathEscenario = Esc.PathEscenario.TrimEnd("\")
                Try
                    My.Computer.FileSystem.DeleteDirectory(AqtData.praPathBaseDatos & Esc.PathEscenario, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    Public Function SeleccionarEscenario() As EscenarioRow
        ' Returns the chosen row on OK and Nothing otherwise, so callers must check for Nothing
        ' before passing it to AbrirEscenario.
        My.Forms.SeleccionarEscenario.CodEscenario = -1 * AqtData.praCodEscenario
        My.Forms.SeleccionarEscenario.ShowDialog(Me)
        If My.Forms.SeleccionarEscenario.DialogResult = Windows.Forms.DialogResult.OK Then
            Return My.Forms.SeleccionarEscenario.RowEscenario()
        Else
            Return Nothing
        End If
    End Function

#End Region

    ''' <summary>
    ''' One handler serves five viewers. The property grid shows the element, then every other
    ''' viewer in Modelo.Visores selects and centres it; skipping Sender keeps the source viewer
    ''' from being told about its own selection.
    ''' </summary>
    Private Sub chVisor_ElementoSeleccionado(ByVal Sender As Object, ByVal CodElemento As Integer, gfCodSig As String, ByVal Ventana As Integer) Handles chVisor.ElementoSeleccionado, chEsquema.ElementoSeleccionado, chVisorMaps.ElementoSeleccionado, chVisorSVG.ElementoSeleccionado, chVisorDotspatial.ElementoSeleccionado
        ActualizarPropertyGrid(CodElemento)
        For Each Visor As IVisor In Me.Modelo.Visores
            If Not Visor.Equals(Sender) Then
                Visor.SeleccionarCentrar(CodElemento)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Edits are broadcast the same way, but only chVisor, chVisorMaps and chVisorSVG are wired as
    ''' sources here.
    ''' </summary>
    Private Sub chVisor_ElementoModificado(ByVal Sender As Object, CodElemento As Integer) Handles chVisor.ElementoModificado, chVisorMaps.ElementoModificado, chVisorSVG.ElementoModificado
        For Each Visor As IVisor In Me.Modelo.Visores
            If Not Visor.Equals(Sender) Then
                Visor.ActualizarElementoModificado(CodElemento)
            End If
        Next
    End Sub

End Class

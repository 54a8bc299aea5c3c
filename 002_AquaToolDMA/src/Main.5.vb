' Routes a request to edit a network element, raised by any of several viewer and schema controls,
' to one of two places. One is a modal editing dialog chosen by the element's type. The other is
' an external eGraf.exe process that receives an XML command string. The dialog path takes the
' element from Modelo.ElementosDelModelo and rows from AqtData, loads them into a shared form
' instance, and writes the edits back through AqtData only when the user confirms with OK. The
' aquifer editors share one pattern: reset the form's tdCalidad and tdSimges holders, load quality
' data only when praModelarGesCal is set, show the dialog, then save in a fixed order.
Imports System.IO
Imports System.Threading

Imports AquaTool.ValidacionDatos
Imports AquaTool.Elementos

Partial Public Class Main
    Inherits System.Windows.Forms.Form


#Region "Editar Elementos"

    ''' <summary>
    ''' Ventana overrides the VerFichas choice for this one call. A value of 3 forces the dialog
    ''' path, 4 forces the external process path, and any other value keeps the current setting.
    ''' gfCodSig is used only when Ventana is 2, where it replaces CodElemento in the command sent
    ''' to eGraf.exe.
    ''' </summary>
    Private Sub ch_EditarElemento(ByVal CodElemento As Integer, ByVal gfCodSig As String, Ventana As Integer) Handles chVisor.EditarElemento,
                                                                                                                     chVisorSVG.EditarElemento,
                                                                                                                     chVisorDotspatial.EditarElemento,
                                                                                                                     chEsquema.EditarElemento,
                                                                                                                     chVisorMaps.EditarElemento

        '24-5-2017: cambio del AqtData.SinCambios de sin cambios a con cambios porque no está escribiendo en la base datos
        AqtData.SinCambios = False

        Me.Cursor = Cursors.WaitCursor

        ' The previous setting is kept so that it can be put back at the end after a forced 3 or
        ' 4. For other Ventana values VerFichas stays as it was.
        Dim anVerFichas As Boolean = VerFichas
        If Ventana = 3 Then
            VerFichas = True
        ElseIf Ventana = 4 Then
            VerFichas = False
        End If

        If VerFichas Then

            ' Both branches stop when the element is not in ElementosDelModelo, because every
            ' editor below indexes that dictionary. They differ only in message and icon: one
            ' applies while loading is still running in the background, the other once loading has
            ' ended.
            If CargandoAsync Then
                If Modelo.ElementosDelModelo.ContainsKey(CodElemento) Then
                Else
                    MsgBox(My.Resources.msgElemenNoCargado, MsgBoxStyle.Information)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                If Not Modelo.ElementosDelModelo.ContainsKey(CodElemento) Then
                    MsgBox(My.Resources.msgElemNoBBDD, MsgBoxStyle.Exclamation)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If

            'Se marca el elemento para que se vuelva a cargar a partir de los datos de la BD
            Modelo.ElementosDelModelo(CodElemento).IsDirty = True

            ' The element type read from the database picks the editor. Related types share one
            ' editor and pass their own type so it can adapt: Acuifero3 goes to EditarAcuifero4,
            ' Acuifero9 to EditarAcuifero7 and Acuifero10 to EditarAcuifero8. The Boolean each
            ' editor returns is not used here.
            Dim tipelem As Global.AQTData.Data.TipoElemento = AqtData.DameTipoElemento(CodElemento)

            Select Case tipelem

                Case Global.AQTData.Data.TipoElemento.Nudo, Global.AQTData.Data.TipoElemento.NudoConfluencia
                    EditarNudo(CodElemento)

                Case Global.AQTData.Data.TipoElemento.Aportacion
                    EditarAportacion(CodElemento)

                Case Global.AQTData.Data.TipoElemento.Subcuenca
                    EditarSubCuenca(CodElemento)

                Case Global.AQTData.Data.TipoElemento.Demanda
                    EditarDemanda(CodElemento)

                Case Global.AQTData.Data.TipoElemento.Embalse
                    EditarEmbalse(CodElemento)

                Case Global.AQTData.Data.TipoElemento.TomaDemanda
                    EditarTomaDemanda(CodElemento)

                Case Global.AQTData.Data.TipoElemento.Acuifero1
                    EditarAcuifero1(CodElemento)

                Case Global.AQTData.Data.TipoElemento.Acuifero4
                    EditarAcuifero4(CodElemento, Global.AQTData.Data.TipoElemento.Acuifero4)

                Case Global.AQTData.Data.TipoElemento.Acuifero3
                    EditarAcuifero4(CodElemento, Global.AQTData.Data.TipoElemento.Acuifero3)

                Case Global.AQTData.Data.TipoElemento.Acuifero11
                    EditarAcuifero11(CodElemento, Global.AQTData.Data.TipoElemento.Acuifero11)

                Case Global.AQTData.Data.TipoElemento.Acuifero7
                    EditarAcuifero7(CodElemento, Global.AQTData.Data.TipoElemento.Acuifero7)

                Case Global.AQTData.Data.TipoElemento.Acuifero9
                    EditarAcuifero7(CodElemento, Global.AQTData.Data.TipoElemento.Acuifero9)

                Case Global.AQTData.Data.TipoElemento.Acuifero8
                    EditarAcuifero8(CodElemento, Global.AQTData.Data.TipoElemento.Acuifero8)

                Case Global.AQTData.Data.TipoElemento.Acuifero10
                    EditarAcuifero8(CodElemento, Global.AQTData.Data.TipoElemento.Acuifero10)

                Case Global.AQTData.Data.TipoElemento.BombeoAdicional
                    EditarBombeoAdicional(CodElemento)

                Case Global.AQTData.Data.TipoElemento.CentralHidro
                    EditarCentralHidro(CodElemento)

                Case Global.AQTData.Data.TipoElemento.Conduccion1
                    EditarConduccion1(CodElemento)

                Case Global.AQTData.Data.TipoElemento.Conduccion2
                    EditarConduccion2(CodElemento)

                Case Global.AQTData.Data.TipoElemento.Conduccion3
                    EditarConduccion3(CodElemento)

                ' Conduccion4 and Conduccion5 have no editor and only show a critical message.
                ' Reutilizacion, and any type not listed, falls through doing nothing.
                Case Global.AQTData.Data.TipoElemento.Conduccion4
                    MsgBox(My.Resources.msgTipoCondNoImplementada, MsgBoxStyle.Critical)

                Case Global.AQTData.Data.TipoElemento.Conduccion5
                    MsgBox(My.Resources.msgTipoCondNoImplementada, MsgBoxStyle.Critical)

                Case Global.AQTData.Data.TipoElemento.RecargaArtificial
                    EditarRecargaArtificial(CodElemento)

                Case Global.AQTData.Data.TipoElemento.Retorno
                    EditarRetorno(CodElemento)

                Case Global.AQTData.Data.TipoElemento.Reutilizacion
                    ''Not implemented yet
            End Select

        Else
            ' The working directory is saved because it is changed below so the launched process
            ' starts in the scenario folder. The Finally block restores it even if building the
            ' command or the launch throws.
            Dim rd As String = Directory.GetCurrentDirectory
            Try
                Dim cmd As String
                ' The default command carries element type, name, numeric code, project database,
                ' scenario directory, model name and scenario code. For example, a SimGes model
                ' gives "SimGes" from TipoModelo_ToString, which is sent as
                ' <Modelo>SIMGES</Modelo>.
                cmd = "<Comandos><Tipo>" & AqtData.DameTipoElemento(CodElemento) & "</Tipo><NombreElemento>" & _
                      AqtData.DameNombreElemento(CodElemento) & "</NombreElemento><CodElem>" & CodElemento & _
                      "</CodElem><ArchivoProy>" & AqtData.praBaseDatos & "</ArchivoProy><Directorio>" & _
                      AqtData.praPathBaseDatos & AqtData.praPathEscenario & "</Directorio>"
                cmd &= "<Modelo>" & TipoModelo_ToString(AqtData.praTipoModelo).ToUpper & "</Modelo><Escenario>" & AqtData.praCodEscenario & "</Escenario>"
                ' For Ventana 2 the command built above is discarded and rebuilt from scratch. It
                ' uses gfCodSig as the element code, fixes the model to GESCAL, adds the result
                ' file names, and ends with the action LanzaGraficoMA.
                If Ventana = 2 Then
                    cmd = "<Comandos><CodElem>" & gfCodSig & "</CodElem>"
                    cmd &= "<Escenario>" & AqtData.praCodEscenario & "</Escenario>" & "<ArchivoProy>" & AqtData.praBaseDatos & "</ArchivoProy>" & "<Directorio>" & AqtData.praPathBaseDatos & AqtData.praPathEscenario & "</Directorio>" & "<Modelo>GESCAL</Modelo>"
                    cmd &= "<ArchivoSimges>" & AqtData.praArchResul & "</ArchivoSimges><ArchivoGescal>" & AqtData.praArchGescal & "</ArchivoGescal><Accion>LanzaGraficoMA</Accion>"
                End If
                ' The language tag is appended for both command variants, giving the external
                ' program the current UI language as a two-letter code such as "es". The closing
                ' tag is appended only after it.
                cmd &= "<Idioma>" & Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName & "</Idioma>"
                cmd &= "</Comandos>"
                ' ChDir changes the current directory for the whole process, and the program
                ' started next inherits it as its working folder.
                ChDir(AqtData.praPathBaseDatos & AqtData.praPathEscenario)
                Process.Start(My.Application.Info.DirectoryPath & "\eGraf.exe", cmd)
            Catch msg As Exception
                MsgBox(msg.Message)
            Finally
                Directory.SetCurrentDirectory(rd)
            End Try

        End If
        ' Only the forced cases are undone, matching the override made at the top.
        If Ventana = 3 Or Ventana = 4 Then VerFichas = anVerFichas
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Maps each model type to its display name. Any other value gives an empty string, which
    ''' leaves the &lt;Modelo&gt; tag empty in the eGraf command.
    ''' </summary>
    Public Function TipoModelo_ToString(eTipo As eTipoModelo) As String
        Select Case eTipo
            Case eTipoModelo.GesCal
                Return "GesCal"
            Case eTipoModelo.MultiRisk
                Return "MultiRisk"
            Case eTipoModelo.OptiGes
                Return "OptiGes"
            Case eTipoModelo.OptiRisk
                Return "OptiRisk"
            Case eTipoModelo.SimGes
                Return "SimGes"
            Case eTipoModelo.SimRisk
                Return "SimRisk"
            Case eTipoModelo.EvalHid
                Return "EvalHid"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Editar Nudo
    ''' </summary>
    Private Function EditarNudo(ByVal CodElemento As Integer) As Boolean
        ' Nudo is a shared form instance. fc receives the model element and Elemento the scenario
        ' row, which the dialog edits in place.
        Try
            Nudo.fc = Modelo.ElementosDelModelo(CodElemento)
            Nudo.Elemento = AqtData.DameEscElemRow(CodElemento)

            ' Only an OK result persists anything. After the property grid is refreshed and the
            ' schema view is centred on the node, the edited scenario row is written together with
            ' its topology.
            If Nudo.ShowDialog = Windows.Forms.DialogResult.OK Then
                ActualizarPropertyGrid(CodElemento)
                'Optimizado el 7/6/2012
                chEsquema.SeleccionarCentrar(CodElemento)
                'FIN optimización

                UpdateEscElem_y_Topologia(Nudo.Elemento)

                ' The form is disposed on both OK and cancel, so the next edit gets a new default
                ' instance.
                Nudo.Dispose()
                Return True
            Else
                Nudo.Dispose()
                Return False
            End If
        Catch msg As Exception
            MsgBox(msg.Message, MsgBoxStyle.Exclamation)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Editar Acuífero
    ''' </summary>
    Private Function EditarAcuifero1(ByVal CodElemento As Integer) As Boolean
        ' The mode flags are set before the data holders are reopened and the dialog is shown.
        Try
            Acuifero1.EsOptiGes = AqtData.praModelarOptiGes
            Acuifero1.EsGesCal = AqtData.praModelarGesCal
            Acuifero1.Acuifero = Modelo.ElementosDelModelo(CodElemento)

            ' Both holders are closed before reopening so state from an earlier edit does not
            ' carry over. tdCalidad is reopened only for GesCal models, while tdSimges is always
            ' reopened.
            Acuifero1.tdCalidad.Close()
            Acuifero1.tdSimges.Close()
            'Modificado 11-11-2008
            If AqtData.praModelarGesCal Then Acuifero1.tdCalidad.Open()

            Acuifero1.tdSimges.Open()

            If AqtData.praModelarGesCal Then
                Try
                    ' A failure while reading the quality data is passed on and the dialog does
                    ' not open.
                    Acuifero1.MCCondIniciales = AqtData.CalidadDameCondIniciales(CodElemento)
                    Acuifero1.Toxicos = AqtData.CalidadDameConcentracionesToxicos(CodElemento)

                Catch msg As Exception
                    Throw
                End Try
            End If

            If Acuifero1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ActualizarPropertyGrid(CodElemento)

                ' The scenario row is updated through the model element and its current name.
                ' EditarAcuifero4 instead writes a scenario row fetched from AqtData.
                UpdateEscElem_y_Topologia_ByModel(CodElemento, Acuifero1.Acuifero.Nombre)

                ' Quality data are written after the element itself. A failure here is shown, but
                ' the function still returns True because the element changes are already saved.
                If AqtData.praModelarGesCal Then
                    Try
                        AqtData.UpdateCalidadCondIniciales(Acuifero1.MCCondIniciales)
                        AqtData.UpdateCalidadConcentracionesToxicos(Acuifero1.Toxicos)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
                Return True
            Else
                Return False
            End If
        Catch msg As Exception
            MsgBox(msg.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Validates one element against the database and the loaded model elements, then reports the
    ''' result. The wait cursor covers the validation, and the earlier cursor is restored
    ''' afterwards.
    ''' </summary>
    Private Function ValidarElemento(ByVal CodElemento As Integer) As Boolean

        Dim cursorPrevio = Cursor

        Cursor = Cursors.WaitCursor

        Dim msg As String = ""
        ' Elemento fills msg by reference with the text shown below.
        Dim resultadoValidacion = New Validador(AqtData, Modelo.ElementosDelModelo).Elemento(CodElemento, msg)

        ' resultadoValidacion=0 => todo es correcto 
        If Not resultadoValidacion = TipoResultadoRevision.correcto Then
            ' informativo gets an information box, and avisoImportante, avisoCritico and
            ' validacionDuplicada share a critical box. Any other non-correct value shows nothing.
            Select Case resultadoValidacion
                Case TipoResultadoRevision.informativo
                    MsgBox(msg, MsgBoxStyle.Information)

                Case TipoResultadoRevision.avisoImportante, TipoResultadoRevision.avisoCritico, TipoResultadoRevision.validacionDuplicada
                    MsgBox(msg, MsgBoxStyle.Critical)
            End Select
        End If

        Cursor = cursorPrevio
        ' True is returned whatever the validation found, so callers learn the outcome only from
        ' the message box.
        Return True
    End Function

    ''' <summary>
    ''' Serves both Acuifero4 and Acuifero3, and Tipo is set on the form first. Unlike
    ''' EditarAcuifero1, the scenario row is loaded separately and written back with
    ''' UpdateEscElem_y_Topologia.
    ''' </summary>
    Private Function EditarAcuifero4(ByVal CodElemento As Integer, ByVal Tipo As Global.AQTData.Data.TipoElemento) As Boolean
        Try
            Acuifero4.Tipo = Tipo
            Acuifero4.EsOptiGes = AqtData.praModelarOptiGes
            Acuifero4.Acuifero = Modelo.ElementosDelModelo(CodElemento)

            ' Uses the same close-then-reopen reset as EditarAcuifero1.
            Acuifero4.tdCalidad.Close()
            Acuifero4.tdSimges.Close()
            'Modificado 11-11-2008
            If AqtData.praModelarGesCal Then Acuifero4.tdCalidad.Open()

            Acuifero4.tdSimges.Open()

            Acuifero4.Escenario = AqtData.DameEscElemRow(CodElemento)

            If AqtData.praModelarGesCal Then
                Try
                    Acuifero4.MCCondIniciales = AqtData.CalidadDameCondIniciales(CodElemento)
                    Acuifero4.Toxicos = AqtData.CalidadDameConcentracionesToxicos(CodElemento)

                Catch msg As Exception
                    Throw
                End Try
            End If

            If Acuifero4.ShowDialog = Windows.Forms.DialogResult.OK Then
                ActualizarPropertyGrid(CodElemento)
                UpdateEscElem_y_Topologia(Acuifero4.Escenario)
                If AqtData.praModelarGesCal Then
                    Try
                        AqtData.UpdateCalidadCondIniciales(Acuifero4.MCCondIniciales)
                        AqtData.UpdateCalidadConcentracionesToxicos(Acuifero4.Toxicos)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
                Return True
            Else
                Return False
            End If
        Catch msg As Exception
            MsgBox(msg.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' When OptiGes modelling is on, the element is refused with a message. Exit Function then
    ''' returns the Boolean default, False, without opening the dialog.
    ''' </summary>
    Private Function EditarAcuifero11(ByVal CodElemento As Integer, ByVal Tipo As Global.AQTData.Data.TipoElemento) As Boolean
        Try
            'Comprobacion para que no entre la cabeza del acuifero
            If AqtData.praModelarOptiGes Then
                MsgBox(My.Resources.msgElementoNoEditableOptiGes, MsgBoxStyle.Exclamation)
                Exit Function
            Else
                Acuifero11.EsOptiGes = AqtData.praModelarOptiGes
                Acuifero11.EsGesCal = AqtData.praModelarGesCal
                Acuifero11.Acuifero = Modelo.ElementosDelModelo(CodElemento)


                Acuifero11.tdCalidad.Close()
                Acuifero11.tdSimGes.Close()

                'Modificado 11-11-2008
                If AqtData.praModelarGesCal Then
                    ' Here the quality data are read right after tdCalidad opens and before
                    ' tdSimGes reopens. A read failure reaches the outer Catch, so the dialog
                    ' never opens.
                    Acuifero11.tdCalidad.Open()

                    Try
                        Acuifero11.MCCondIniciales = AqtData.CalidadDameCondIniciales(CodElemento)
                        Acuifero11.Toxicos = AqtData.CalidadDameConcentracionesToxicos(CodElemento)

                    Catch msg As Exception
                        Throw
                    End Try
                End If
                Acuifero11.tdSimGes.Open()

                If Acuifero11.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ActualizarPropertyGrid(CodElemento)
                    ' As in EditarAcuifero1, the scenario row is written from the model element
                    ' and its name.
                    UpdateEscElem_y_Topologia_ByModel(CodElemento, Acuifero11.Acuifero.Nombre)

                    If AqtData.praModelarGesCal Then
                        Try
                            AqtData.UpdateCalidadCondIniciales(Acuifero11.MCCondIniciales)
                            AqtData.UpdateCalidadConcentracionesToxicos(Acuifero11.Toxicos)
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    End If
                    Return True
                Else
                    Return False
                End If
            End If
        Catch msg As Exception
            MsgBox(msg.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Serves Acuifero7 and Acuifero9. The data holders are reset first. All data the form needs
    ''' are then read from AqtData before the dialog opens: model element, scenario row,
    ''' EstadoInicial, Autovalores, step matrices, AccionesElementales, control parameters and
    ''' aquifer row.
    ''' </summary>
    Private Function EditarAcuifero7(ByVal CodElemento As Integer, ByVal Tipo As Global.AQTData.Data.TipoElemento) As Boolean
        Try
            Acuifero7.tdCalidad.Close()
            Acuifero7.tdSimGes.Close()
            'Modificado 11-11-2008
            If AqtData.praModelarGesCal Then Acuifero7.tdCalidad.Open()

            Acuifero7.tdSimGes.Open()

            Acuifero7.EsOptiGes = AqtData.praModelarOptiGes
            Acuifero7.Tipo = Tipo
            Acuifero7.Acuifero = Modelo.ElementosDelModelo(CodElemento)
            Acuifero7.Escenario = AqtData.DameEscElemRow(CodElemento)

            Acuifero7.EstadoInicial = AqtData.DameAcuifEstadoInicial(CodElemento)
            Acuifero7.Autovalores = AqtData.DameAcuifAutovalores(CodElemento)
            ' The second argument selects which step matrix is read. 0 gives the base matrix used
            ' by both types, and 1 gives the parameter matrix, loaded only for Acuifero9.
            Acuifero7.MatrizPaso = AqtData.DameAcuifMatrizPaso(CodElemento,0)
            If Tipo = Global.AQTData.Data.TipoElemento.Acuifero9 Then
                Acuifero7.MatrizPasoParam = AqtData.DameAcuifMatrizPaso(CodElemento, 1)
            Else
                'no cargo datos porque no caben
            End If
            Acuifero7.AccionesElementales = AqtData.DameAccElem(CodElemento)
            ' Acuifero7 gets the general list of control parameters and hides btnLeerAquival.
            ' Acuifero9 gets the element's own parameters and shows the button.
            Select Case Tipo
                'Acuifero Control
                Case Global.AQTData.Data.TipoElemento.Acuifero7
                    Acuifero7.ParamControl = AqtData.DameListaParamControl
                    Acuifero7.btnLeerAquival.Visible = False
                Case Global.AQTData.Data.TipoElemento.Acuifero9
                    Acuifero7.ParamControl = AqtData.DameParamControl(CodElemento)
                    Acuifero7.btnLeerAquival.Visible = True
            End Select
            Acuifero7.Elemento = AqtData.DameAcuiferoRow(CodElemento)

            'Modificado 11-11-2008
            If AqtData.praModelarGesCal Then
                Try
                    Acuifero7.MCCondIniciales = AqtData.CalidadDameCondIniciales(CodElemento)
                    Acuifero7.Toxicos = AqtData.CalidadDameConcentracionesToxicos(CodElemento)

                Catch msg As Exception

                End Try
            End If
            ' On OK the data are saved in a fixed order: property grid, scenario row and topology,
            ' aquifer row, AccionesElementales, then for Acuifero9 the control parameters and
            ' parameter matrix. After that come Autovalores, EstadoInicial and the base step
            ' matrix, and finally the model element reloads.
            If Acuifero7.ShowDialog = Windows.Forms.DialogResult.OK Then
                ActualizarPropertyGrid(CodElemento)
                UpdateEscElem_y_Topologia(Acuifero7.Escenario)
                AqtData.UpdateAcuiferoRow(Acuifero7.Elemento)
                AqtData.UpdateAcuiferoAccionesElementales(Acuifero7.AccionesElementales)
                If Tipo = Global.AQTData.Data.TipoElemento.Acuifero9 Then
                    AqtData.UpdateAcuiferoParametrosControl(Acuifero7.ParamControl)
                    AqtData.UpdateAcuiferoMatrizDePaso(Acuifero7.MatrizPasoParam)
                Else
                    'De momento no actualizo los parametros porque no caben los datos
                End If
                AqtData.UpdateAcuiferoAutovalores(Acuifero7.Autovalores)
                AqtData.UpdateAcuiferoEstadoInicial(Acuifero7.EstadoInicial)
                AqtData.UpdateAcuiferoMatrizDePaso(Acuifero7.MatrizPaso)
                ' El elemento vuelve a leer la fila escrita: si no, Modelo.Guardar la pisaría con sus datos de antes.
                Modelo.ElementosDelModelo(CodElemento).CargaDatos()

                ' Quality data come last, as in the other aquifer editors, and their failure does
                ' not change the True result.
                If AqtData.praModelarGesCal Then
                    Try
                        AqtData.UpdateCalidadCondIniciales(Acuifero7.MCCondIniciales)
                        AqtData.UpdateCalidadConcentracionesToxicos(Acuifero7.Toxicos)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
                ' The form is disposed on both outcomes so the next edit opens a new instance.
                Acuifero7.Dispose()
                Return True
            Else
                Acuifero7.Dispose()
                Return False
            End If
        Catch msg As Exception
            MsgBox(msg.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Serves Acuifero8 and Acuifero10. Under OptiGes, Exit Try jumps past the Catch to End
    ''' Function, so the result is the Boolean default, False.
    ''' </summary>
    Private Function EditarAcuifero8(ByVal CodElemento As Integer, ByVal Tipo As Global.AQTData.Data.TipoElemento) As Boolean
        Try
            If AqtData.praModelarOptiGes Then
                MsgBox(My.Resources.msgElementoNoEditableOptiGes, MsgBoxStyle.Exclamation)
                Exit Try
            Else
                Acuifero8.Tipo = Tipo
                Acuifero8.Escenario = AqtData.DameEscElemRow(CodElemento)
                Acuifero8.EstadoInicial = AqtData.DameAcuifEstadoInicial(CodElemento)
                Acuifero8.AcuifAEPozos = AqtData.DameAcuifAEPozos(CodElemento)
                Acuifero8.AccionesElementales = AqtData.DameAccElem(CodElemento)
                ' Like Acuifero7, this form receives the general control parameter list. It gets
                ' no step matrices or Autovalores; data from DameAcuifAEPozos are loaded instead.
                Acuifero8.ParamControl = AqtData.DameListaParamControl
                Acuifero8.Elemento = AqtData.DameAcuiferoRow(CodElemento)
                If AqtData.praModelarGesCal Then
                    Try
                        Acuifero8.MCCondIniciales = AqtData.CalidadDameCondIniciales(CodElemento)
                        Acuifero8.Toxicos = AqtData.CalidadDameConcentracionesToxicos(CodElemento)
                    Catch msg As Exception

                    End Try
                Else
                    ' Without GesCal, the quality tab is removed from the form by its key instead
                    ' of loading quality data.
                    Acuifero8.TabControl1.TabPages.RemoveByKey("tbCalidad")
                End If
                If Acuifero8.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ActualizarPropertyGrid(CodElemento)
                    UpdateEscElem_y_Topologia(Acuifero8.Escenario)
                    ' The save order is aquifer row, AccionesElementales, AEPozos data and
                    ' EstadoInicial, then the model element reload, with quality data last.
                    AqtData.UpdateAcuiferoRow(Acuifero8.Elemento)
                    AqtData.UpdateAcuiferoAccionesElementales(Acuifero8.AccionesElementales)
                    AqtData.UpdateAcuiferoAEPozos(Acuifero8.AcuifAEPozos)
                    AqtData.UpdateAcuiferoEstadoInicial(Acuifero8.EstadoInicial)
                    ' El elemento vuelve a leer la fila escrita: si no, Modelo.Guardar la pisaría con sus datos de antes.
                    Modelo.ElementosDelModelo(CodElemento).CargaDatos()
                    If AqtData.praModelarGesCal Then
                        Try
                            AqtData.UpdateCalidadCondIniciales(Acuifero8.MCCondIniciales)
                            AqtData.UpdateCalidadConcentracionesToxicos(Acuifero8.Toxicos)
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    End If
                    Acuifero8.Dispose()
                    Return True
                Else
                    Acuifero8.Dispose()
                    Return False
                End If
            End If
        Catch msg As Exception
            MsgBox(msg.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

#End Region

End Class

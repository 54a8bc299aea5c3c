' Handles the main form's menu commands for the water-model schematic; most handlers first check
' that a model database is open (AqtData.praBaseDatos not empty) and otherwise show the
' select-model message. Element edits are written both to the data layer through AqtData and to
' the schematic in chVisor.Esquema so the two agree. Result viewers build a path from the database
' and scenario folders plus a file name from the first row of a simulation-files table, then open
' it in Notepad. Drop-down handlers choose visible model menus and buttons from the praModelar
' flags, and rule dialogs save their tables only on OK.
Imports AQTData.Data

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Controles de navegación general

#Region " Menus "
    Private Sub mnuDesasignarNudoFinal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDesasignarNudoFinal.Click
        'Comprobar si hay base de datos abierta
        If AqtData.praBaseDatos <> "" Then
            Dim CodElem As Integer
            'Obtener el primer codigo no usado como NumeroPantallaElemento
            AqtData.SinCambios = False
            ' The new number is one above the value from DameNudoMaximo, e.g. 41 gives 42.
            CodElem = AqtData.DameNudoMaximo + 1

            'Cambiar el nombre del elemento seleccionado
            chVisor.Esquema.NombreElemento = String.Format(My.Resources.NudoNum, CodElem)
            chVisor.Esquema.NumeroPantallaElemento = CodElem

            ' The same name and number go into the element's stored row, which CodigoElemento
            ' links to the schematic element, so both show the same values.
            Dim rw As AQTData.AQTDataSet.TAuxEscElemRow
            rw = AqtData.DameEscElemRow(chVisor.Esquema.CodigoElemento)

            rw.NomElem = String.Format(My.Resources.NudoNum, CodElem)
            rw.NumUser = CodElem
            AqtData.UpdateEscElemRow(rw)

        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub



    ''' <summary>
    ''' Uses the element selected in chVisor rather than the CodElemento argument, for events from
    ''' both chVisor and chEsquema.
    ''' </summary>
    Private Sub chVisor_AdjuntarVer(ByVal CodElemento As Integer) Handles chVisor.AdjuntarVer, chEsquema.AdjuntarVer
        'Comprobar si hay base de datos abierta
        If AqtData.praBaseDatos <> "" Then
            ' A code of 0 or less means no element is selected.
            If chVisor.Esquema.CodigoElemento > 0 Then
                Try
                    Dim tbl As AQTData.AQTDataSet.TAuxInfoAnexDataTable = AqtData.DameAdjuntarArchivo(chVisor.Esquema.CodigoElemento)
                    If tbl.Rows.Count > 0 Then
                        Dim row As AQTData.AQTDataSet.TAuxInfoAnexRow = tbl.Rows(0)
                        ' Only the first attachment row is opened; Process.Start passes the path
                        ' to the shell, so the file opens in the program associated with its type,
                        ' and a missing file raises an exception that the Catch shows.
                        System.Diagnostics.Process.Start(row.Archivo)
                    Else : MsgBox(My.Resources.msgNoHayAdjunto, MsgBoxStyle.Information)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                End Try
            Else
                MsgBox(My.Resources.msgDebeSeleccionarUnElemento, MsgBoxStyle.Information)
                Exit Sub
            End If

        Else : MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves five menu items and sender.name, read by late binding, picks the file.
    ''' The name is appended directly to the database and scenario folder strings.
    ''' </summary>
    Private Sub mnuVerSimGes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuVerEcoDeDatos.Click, mnuVerDatosAportaciones.Click, mnuVerResumenDeResultados.Click, mnuVerResultadosAnuales.Click, mnuVerIncidenciasDeLaSimulación.Click

        Dim strFicheroVer As String = AqtData.praPathBaseDatos & AqtData.praPathEscenario
        Try
            Dim rw As AQTData.AQTDataSet.ArchivosSimulacionRow
            ' Rows(0) throws when the table is empty, which the Catch turns into a message box.
            rw = AqtData.DameArchivosSimulacion().Rows(0)

            Select Case sender.name
                Case "mnuVerEcoDeDatos" : strFicheroVer &= rw.ArchEco
                ' The inflow file path is used whole when it is absolute; a bare name is taken in
                ' the scenario folder.
                Case "mnuVerDatosAportaciones" : strFicheroVer = IO.Path.Combine(strFicheroVer, AqtData.praArchAport)
                Case "mnuVerResumenDeResultados" : strFicheroVer &= rw.ArchRes
                Case "mnuVerResultadosAnuales" : strFicheroVer &= rw.ArchAnu
                ' The incidents file has a fixed name instead of one taken from the table row.
                Case "mnuVerIncidenciasDeLaSimulación" : strFicheroVer &= "simges.err"

            End Select

            ' Notepad receives the path as its argument, so a missing file is handled by Notepad
            ' rather than by this Catch.
            System.Diagnostics.Process.Start("notepad.exe", strFicheroVer)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as mnuVerSimGes_Click, but the file names come from the first row of the
    ''' quality simulation-files table, and the inflow-quality file goes through IO.Path.Combine.
    ''' </summary>
    Private Sub mnuVerResultadosGesCal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuVerCalidadDeAportaciones.Click, mnuVerResultadosParcialesDeConducciones.Click, mnuVerResultadosParcialesDeEmbalses.Click, mnuVerDatosParaCalibraciónDeConducciones.Click, mnuVerDatosParaCalibraciónDeEmbalses.Click, mnuVerIncidenciasDelModelo.Click

        Dim strFicheroVer As String = AqtData.praPathBaseDatos & AqtData.praPathEscenario

        Try
            Dim rw As AQTData.AQTDataSet.MC_ArchivosSimulacionRow
            rw = AqtData.DameCalidadArchivosSimulacion().Rows(0)

            Select Case sender.name
                Case "mnuVerCalidadDeAportaciones" : strFicheroVer = IO.Path.Combine(strFicheroVer, AqtData.praArchAportGescal)
                Case "mnuVerResultadosParcialesDeConducciones" : strFicheroVer &= rw.ArchCondParc
                Case "mnuVerResultadosParcialesDeEmbalses" : strFicheroVer &= rw.ArchEmbParc
                Case "mnuVerDatosParaCalibraciónDeConducciones" : strFicheroVer &= rw.ArchCondCalibr
                Case "mnuVerDatosParaCalibraciónDeEmbalses" : strFicheroVer &= rw.ArchEmbCalibr
                Case "mnuVerIncidenciasDelModelo" : strFicheroVer &= rw.ArchErr
            End Select

            System.Diagnostics.Process.Start("notepad.exe", strFicheroVer)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub mnuReglasOperacion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuReglasOperacion.Click
        'Comprobar si hay base de datos abierta
        If AqtData.praBaseDatos <> "" Then
            ' Called without arguments, MostrarIndicadores opens the list of all rules rather than
            ' creating a new one.
            MostrarIndicadores()
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' With Nuevo True it adds one rule row and opens the single-rule editor, returning the new
    ''' code on OK. With Nuevo False it opens the full list and returns the Integer default 0,
    ''' because the result is never set in that branch.
    ''' </summary>
    Public Function MostrarIndicadores(Optional ByVal Nuevo As Boolean = False) As Integer
        If Nuevo Then 'crear 1 regla nueva y si la definimos, guardar.
            ' Sin regla nueva (Cancelar) se devuelve -1, el "Ninguno" de las listas de indicadores.
            MostrarIndicadores = -1
            Dim indic As AQTData.AQTDataSet.IndicAlarmaDataTable
            indic = AqtData.DameIndicadoresAlarma()
            Dim rw As AQTData.AQTDataSet.IndicAlarmaRow
            rw = indic.NewIndicAlarmaRow
            ' The new code is one above the highest code in the current scenario, e.g. codes 1, 2
            ' and 4 give 5; with no rules in the scenario Compute returns DBNull and the code
            ' starts at 1.
            If IsDBNull(indic.Compute("max(CodElemento)", "CodEscenario=" & AqtData.praCodEscenario)) Then
                rw.CodElemento = 1
            Else
                rw.CodElemento = indic.Compute("max(CodElemento)", "CodEscenario=" & AqtData.praCodEscenario) + 1
            End If

            rw.CodEscenario = AqtData.praCodEscenario
            ' Starting values for the new rule, which the editor receives with the row.
            rw.tipoCurva = 1
            rw.tipoElemento = 12
            rw.tipoAccion = 1
            rw.mesesAportacion = 12
            ' The default name is the resource text followed by the code, e.g. code 5 appends 5.
            rw.gtNombre = My.Resources.tbt_ReglaOperacion & rw.CodElemento
            indic.AddIndicAlarmaRow(rw)

            ' Filtering on the new name makes the new row DefaultView(0), the row handed to the
            ' editor and written back on OK.
            indic.DefaultView.RowFilter = "gtNombre='" & rw.gtNombre & "'"

            ReglasOperacionEditar.ListaElementos = AqtData.DameListaEmbalsesAportaciones
            ReglasOperacionEditar.ElementosCalculo = AqtData.DameIndicIAEmbalses
            ReglasOperacionEditar.Curvas = AqtData.DameIndicIACoef()
            ReglasOperacionEditar.Indicador = indic.DefaultView(0).Row

            If ReglasOperacionEditar.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The edited values are copied back into the table's row through ItemArray before
                ' the three tables are saved.
                indic.DefaultView(0).Row.ItemArray = ReglasOperacionEditar.Indicador.ItemArray
                AqtData.UpdateIndicadoresAlarma(indic)
                AqtData.UpdateIndicadoresElementos(ReglasOperacionEditar.ElementosCalculo)
                AqtData.UpdateIndicadoresCurvas(ReglasOperacionEditar.Curvas)
                MostrarIndicadores = rw.CodElemento
            End If
            ' The editor is disposed whether or not OK was pressed.
            ReglasOperacionEditar.Dispose()
        Else


            ' The list dialog gets fresh tables from AqtData, and those tables are saved back only
            ' on OK.
            ReglasOperacion.Indicadores = AqtData.DameIndicadoresAlarma()
            ReglasOperacion.ListaElementos = AqtData.DameListaEmbalsesAportaciones()
            ReglasOperacion.ElementosCalculo = AqtData.DameIndicIAEmbalses()
            ReglasOperacion.Curvas = AqtData.DameIndicIACoef()

            If ReglasOperacion.ShowDialog = Windows.Forms.DialogResult.OK Then
                AqtData.SinCambios = False
                AqtData.UpdateIndicadoresAlarma(ReglasOperacion.Indicadores)
                AqtData.UpdateIndicadoresElementos(ReglasOperacion.ElementosCalculo)
                AqtData.UpdateIndicadoresCurvas(ReglasOperacion.Curvas)
            End If
        End If

    End Function
    ''' <summary>
    ''' When the SimGes results item is disabled, all four result submenus are hidden. Otherwise one
    ''' model family is shown: OptiGes takes precedence over EvalHid, and EvalHid over SimGes.
    ''' </summary>
    Private Sub mnuVer_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuVer.DropDownOpening
        If Not mnuVerResultadosSimGes.Enabled Then
            mnuVerResultadosGesCal.Visible = False
            mnuVerResultadosSimGes.Visible = False
            mnuVerResultadosOptiGes.Visible = False
            mnuVerResultadosEvalHid.Visible = False
        Else


            If AqtData.praBaseDatos <> "" Then
                If AqtData.praModelarOptiGes Then
                    mnuVerResultadosOptiGes.Visible = True
                    mnuVerResultadosSimGes.Visible = False
                    mnuVerResultadosGesCal.Visible = False
                    mnuVerResultadosEvalHid.Visible = False
                ElseIf AqtData.praModelarEvalHid Then
                    mnuVerResultadosEvalHid.Visible = True
                    mnuVerResultadosOptiGes.Visible = False
                    mnuVerResultadosSimGes.Visible = False
                    mnuVerResultadosGesCal.Visible = False
                Else
                    mnuVerResultadosSimGes.Visible = True
                    mnuVerResultadosOptiGes.Visible = False
                    mnuVerResultadosEvalHid.Visible = False
                    ' GesCal results appear only beside SimGes results.
                    If AqtData.praModelarGesCal Then mnuVerResultadosGesCal.Visible = True Else mnuVerResultadosGesCal.Visible = False
                End If
            Else
                mnuVerResultadosGesCal.Visible = False
                mnuVerResultadosSimGes.Visible = False
                mnuVerResultadosOptiGes.Visible = False
                mnuVerResultadosEvalHid.Visible = False
                MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Each model menu item and its BT_ toolbar button are shown or hidden together.
    ''' </summary>
    Private Sub ModelosToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModelosToolStripMenuItem.DropDownOpening
        If AqtData.praBaseDatos <> "" Then
            If AqtData.praModelarOptiGes Then
                OptiGesToolStripMenuItem.Visible = True
                SimGesToolStripMenuItem.Visible = False
                GescalToolStripMenuItem.Visible = False
                SimRiskToolStripMenuItem.Visible = False
                BT_Optiges.Visible = True
                BT_Simges.Visible = False
                BT_Gescal.Visible = False
                BT_Simrisk.Visible = False
            Else
                SimGesToolStripMenuItem.Visible = True
                OptiGesToolStripMenuItem.Visible = False
                BT_Optiges.Visible = False
                BT_Simges.Visible = True
                If AqtData.praModelarGesCal Then
                    GescalToolStripMenuItem.Visible = True
                    BT_Gescal.Visible = True
                Else
                    GescalToolStripMenuItem.Visible = False
                    BT_Gescal.Visible = False
                End If
                If AqtData.praModelarSimRisk Then
                    SimRiskToolStripMenuItem.Visible = True
                    BT_Simrisk.Visible = True
                Else
                    SimRiskToolStripMenuItem.Visible = False
                    BT_Simrisk.Visible = False
                End If
            End If
            ' This check runs after the others and, when set, hides every other model item and
            ' button, so EvalHid overrides the choices made above.
            If AqtData.praModelarEvalHid Then
                EvalHidToolStripMenuItem.Visible = True
                OptiGesToolStripMenuItem.Visible = False
                SimGesToolStripMenuItem.Visible = False
                GescalToolStripMenuItem.Visible = False
                SimRiskToolStripMenuItem.Visible = False
                BT_Optiges.Visible = False
                BT_Simges.Visible = False
                BT_Gescal.Visible = False
                BT_Simrisk.Visible = False
                BT_EvalHid.Visible = True
            Else
                EvalHidToolStripMenuItem.Visible = False
                BT_EvalHid.Visible = False
            End If

        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Runs when the final-node drop-down opens, not on click. A screen number of 0 enables only
    ''' the unassign item; any other number enables only the assign item.
    ''' </summary>
    Private Sub mnuNudoFinal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuNudoFinal.DropDownOpening
        'Comprobar si hay base de datos abierta
        If AqtData.praBaseDatos <> "" Then
            If chVisor.Esquema.NumeroPantallaElemento = 0 Then
                mnuAsiganarNudoFinal.Enabled = False
                mnuDesasignarNudoFinal.Enabled = True
            Else
                mnuAsiganarNudoFinal.Enabled = True
                mnuDesasignarNudoFinal.Enabled = False
            End If
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If

    End Sub


    Private Sub mnuBuscarElemento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBuscarElemento.Click
        'Comprobar si hay base de datos abierta
        If AqtData.praBaseDatos <> "" Then
            ' With Renumerar False the dialog works as a search over all elements; on OK the
            ' chosen element is selected and centred in the schematic.
            BuscarElemento.TiposElem = AqtData.DameListaTiposElementos
            BuscarElemento.Elementos = AqtData.DameListaElementos
            BuscarElemento.Renumerar = False
            If BuscarElemento.ShowDialog = Windows.Forms.DialogResult.OK Then chVisor.SeleccionarCentrar(BuscarElemento.CodElem)
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub RenumerarElementosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenumerarElementosToolStripMenuItem.Click

        If AqtData.praBaseDatos <> "" Then
            Dim ValorNuevo As Integer = 1
            BuscarElemento.TiposElem = AqtData.DameListaTiposElementos()
            ' The renumbering list leaves out final nodes.
            BuscarElemento.Elementos = AqtData.DameListaElementosNoNudoFinal
            BuscarElemento.Renumerar = True
            If BuscarElemento.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The edited rows are saved first; the same table then drives the schematic
                ' update.
                AqtData.UpdateEscElem(BuscarElemento.Elementos)

                Dim EscElemR As AQTData.AQTDataSet.TAuxEscElemDataTable = BuscarElemento.Elementos
                ' The arrays are sized to the row count and filled in table order with ValorNuevo
                ' - 1 as the index, so position i in each array refers to the same element.
                Dim lCodElemento(EscElemR.Count - 1) As Integer
                Dim lNumUser(EscElemR.Count - 1) As Integer
                Dim lNombres(EscElemR.Count - 1) As String
                For Each Reg As DataRow In EscElemR

                    lNombres(ValorNuevo - 1) = Reg("NomElem")
                    lCodElemento(ValorNuevo - 1) = Reg("CodElemento")
                    lNumUser(ValorNuevo - 1) = Reg("NumUser")
                    ValorNuevo = ValorNuevo + 1
                Next
                ' Numbers are applied before names, both keyed by element code; the schematic file
                ' is then saved and redrawn.
                chVisor.Esquema.ModificaVarios_NumUser(lCodElemento, lNumUser)
                chVisor.Esquema.ModificaVarios_Nombres(lCodElemento, lNombres)
                chVisor.GuardarArchivo()
                AqtData.SinCambios = False
                chVisor.Repintar()

            End If
        Else
            MsgBox(My.Resources.errSeleccionarModelo, MsgBoxStyle.Information)
        End If
    End Sub


    ''' <summary>
    ''' Returns the default name for the new number Num when NomElem is still the default name for
    ''' the old number NumUser. For example, "Embalse nº 7" with NumUser 7 and Num 3 gives "Embalse
    ''' nº 3". A name the user changed comes back unchanged.
    ''' </summary>
    Public Function RenumerarNombre(ByVal Num As Integer, ByVal Tipo As AQTData.Data.TipoElemento, ByVal NomElem As String, ByVal NumUser As String) As String

        Select Case Tipo
            Case TipoElemento.Conexion
                If NomElem <> "Nudo nº " & NumUser Then Return NomElem Else Return "Nudo nº " & Num
            ' The To range covers every aquifer type whose enum value lies between these two
            ' members.
            Case TipoElemento.Acuifero To TipoElemento.AcuiferoAbierto1EV
                If NomElem <> "Acuífero nº " & NumUser Then Return NomElem Else Return "Acuífero nº " & Num

            Case TipoElemento.Aportacion
                If NomElem <> "Aportación nº " & NumUser Then Return NomElem Else Return "Aportación nº " & Num

            Case TipoElemento.Bombeo
                If NomElem <> "Bombeo nº " & NumUser Then Return NomElem Else Return "Bombeo nº " & Num

            Case TipoElemento.Central
                If NomElem <> "Central Hidroeléctrica nº " & NumUser Then Return NomElem Else Return "Central Hidroeléctrica nº " & Num

            Case TipoElemento.ConduccionGravedad, TipoElemento.ConduccionAAFlujoPres, TipoElemento.ConduccionAAVaporPres, TipoElemento.ConduccionAASurPres, TipoElemento.ConduccionAAAspPres
                ' Arithmetic binds tighter than the joins, so Tipo - 50 + 1 is computed first; an
                ' enum value of 51 gives "Conducción tipo2 nº " followed by the number.
                If NomElem <> "Conducción tipo" & Tipo - 50 + 1 & " nº " & NumUser Then Return NomElem Else Return "Conducción tipo" & Tipo - 50 + 1 & " nº " & Num

            Case TipoElemento.Demanda
                If NomElem <> "Demanda nº " & NumUser Then Return NomElem Else Return "Demanda nº " & Num

            Case TipoElemento.Embalse
                If NomElem <> "Embalse nº " & NumUser Then Return NomElem Else Return "Embalse nº " & Num

            Case TipoElemento.Recarga
                If NomElem <> "Recarga nº " & NumUser Then Return NomElem Else Return "Recarga nº " & Num

            Case TipoElemento.Retorno
                If NomElem <> "Retorno nº " & NumUser Then Return NomElem Else Return "Retorno nº " & Num

            Case TipoElemento.Toma
                If NomElem <> "Toma nº " & NumUser Then Return NomElem Else Return "Toma nº " & Num

        End Select
        ' Types not listed get an empty string.
        Return ""
    End Function


    Private Sub VerRelacionesSecundariasToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VerRelacionesSecundariasToolStripMenuItem.Click
        ' The check state is stored in the settings even with no model open; the secondary
        ' relations are redrawn only when a database is open.
        My.Settings.VerRelacionesSecundarias = VerRelacionesSecundariasToolStripMenuItem.Checked
        If AqtData.praBaseDatos <> "" Then RelSecundarias(-1)
    End Sub

#End Region


End Class

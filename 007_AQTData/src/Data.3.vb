' Holds scenario and language operations of the partial Data class, all working through typed
' table adapters and the current-scenario fields (m_praCodEscenario and related) that
' UpdateEscenario fills and BorrarVariablesEstado clears. CambioIdioma rewrites translated text
' columns across tables from one translation table, then records the new language. PrimerEscenario
' and CrearDesdeEscenario set the database path and rebuild the connection string before any
' adapter call, then insert a scenario row and seed or copy its dependent tables under the new
' code. The many Dame* getters read rows scoped to the current scenario code, so UpdateEscenario
' must run first. LeerColumnasAportacion parses the header of a contributions text file.
Imports System.Data.OleDb

Partial Public Class Data

    ''' <summary>
    ''' Applies a new language by writing each translated text into its target table and field, then
    ''' storing the language as current. Nothing happens when the stored language, trimmed, already
    ''' equals the argument.
    ''' </summary>
    Public Sub CambioIdioma(ByVal idioma As String)
        If (dtaVersion.DameIdioma.trim <> idioma) Then
            Dim dt As DataTable = New DataTable
            Using cnn As OleDbConnection = New OleDbConnection(dtaVersion.Connection.ConnectionString)
                Try
                    cnn.Open()
                    ' Loads the whole translation table. Each row names a target table (Tabla),
                    ' the field to overwrite (CampCamb), a key field (CampRef) and its key value
                    ' (ValorRef), plus one text column per language whose name must match idioma.
                    Dim da As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM TraduccionIdiomas", cnn)
                    da.Fill(dt)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                    ' A load failure leaves every table untouched and the stored language
                    ' unchanged.
                    Exit Sub
                Finally
                End Try
            End Using
            ' The first connection is already disposed here. A second one serves all updates,
            ' reusing one command object.
            Using cnn As OleDbConnection = New OleDbConnection(dtaVersion.Connection.ConnectionString)
                Try
                    Dim cmd As OleDbCommand = New OleDbCommand
                    cmd.Connection = cnn
                    cnn.Open()
                    For Each row As DataRow In dt.Rows
                        ' Example: Tabla X, CampCamb Nombre, CampRef Cod, ValorRef 5 and text
                        ' l'eau give UPDATE X SET X.Nombre ='l''eau' WHERE (((X.Cod)=5)); doubling
                        ' the quote keeps the text inside the literal. ValorRef goes in unquoted.
                        ' A DBNull language cell has no replace member, so it throws into the
                        ' handler below.
                        cmd.CommandText = "UPDATE " & row("Tabla") & " SET " & row("Tabla") & "." & row("CampCamb") & " ='" & row(idioma).replace("'", "''") & "' WHERE (((" & row("Tabla") & "." & row("CampRef") & ")=" & row("ValorRef") & "));"
                        cmd.ExecuteNonQuery()
                    Next
                Catch ex As Exception
                    ' An error here stops the remaining updates. Rows already updated keep the new
                    ' text, and the stored language stays as it was.
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Exit Sub
                Finally
                End Try
            End Using
            ' Reached only after every update has run. Clearing SinCambios marks the data as
            ' changed, and the language is stored last so a failed run keeps the old language.
            SinCambios = False
            dtaVersion.ActualizaIdioma(idioma)
        End If
    End Sub

    ''' <summary>
    ''' Runs the adapter's full query and returns its rows as a list.
    ''' </summary>
    Public Function DameListaEHDValores0() As List(Of AqtEvalHidDataSet.EHDValores0Row)
        Return DtaEHDValores0.GetData().ToList()
    End Function

    ''' <summary>
    ''' Resets the per-project state to its empty defaults: no file, no database, no current
    ''' scenario. SinCambios True means nothing to save, and both contributions settings go back to
    ''' 3.
    ''' </summary>
    Public Sub BorrarVariablesEstado()
        SinCambios = True
        m_SysFileName = ""
        m_praBaseDatos = ""
        m_praCodEscenario = Nothing
        m_praNombreEscenario = ""
        m_praNombreModelo = ""
        m_praTipoModelo = 0
        mDatosAportacionesGesCal = 3
        mDatosAportacionesSimGes = 3
        m_MCDatosGenerales = Nothing
        m_praNumEscenarios = Nothing
    End Sub

    ''' <summary>
    ''' Points the class at the given database and creates its first scenario from resource names
    ''' and fixed default file names. The return value is row 0 of the whole scenario table, so it
    ''' is the new row only when the table held no other scenario.
    ''' </summary>
    Public Function PrimerEscenario(ByVal BaseDatos As String) As AQTDataSet.EscenarioRow
        m_praBaseDatos = BaseDatos
        ConnectString()
        dtEscenarios.Insert(My.Resources.escTitulo, My.Resources.escEscenario, 1, 0, "esquema.tpa", "escenario001", "simges.apo", "salanupp.tmp", 1980, 1, False, 2, 2, False, 2, 1, 20000, 10000, 0, 0, 0, False, 1, String.Empty, False, Nothing, Nothing, 2, 2)
        ' Seeds code 1. Going by the argument order in CrearDesdeEscenario (new code, source
        ' code), the two EHD calls copy rows of scenario 0 into scenario 1.
        dtaArchivosSimulacion.NuevoEscenario(1)
        dtaMCDatosGeneralesContaminantes.NuevoEscenario("1", 0)
        dtaEHDArchivos.CopiarDesdeEscenario(1, 0)
        dtaEHDUnidades.CopiarDesdeEscenario(1, 0)
        Return dtEscenarios.GetData.Rows(0)
    End Function

    ''' <summary>
    ''' Inserts a copy of scenario esc under a new code, gives it a fresh folder name, then copies
    ''' every dependent table from esc's code to the new one. A progress window is shown throughout.
    ''' </summary>
    Public Function CrearDesdeEscenario(ByVal BaseDatos As String, ByVal esc As AQTDataSet.EscenarioRow) As AQTDataSet.EscenarioRow
        m_praBaseDatos = BaseDatos
        ConnectString()
        ' Most fields come from esc, but several are fixed defaults and the second file name is
        ' blank. PathEscenario is set further down.
        dtEscenarios.Insert(esc.NomModelo, esc.NomEscenario, esc.TipoModelo, esc.CodNudoFinal, esc.ArchTopo, "", esc.ArchAport, esc.ArchResul, esc.Agnio1, esc.NumAgnios, esc.SimulaGescal, esc.DatosAportacionesGesCal, esc.DatosAportacionesSimGes, esc.SimulaSimRisk, esc.DatosAportacionesOptiGes, 1, 20000, 10000, 0, 0, 0, esc.SimulaOptiges, esc.TopologiaDB, esc.ImagenFondo, False, Nothing, Nothing, 2, 2)
        ' Takes the new code as the highest code after the insert, assuming the inserted row got
        ' it.
        Dim codesc As Integer = dtEscenarios.MaxCodEscenario()
        Dim conts As Integer = 0
        Dim nombre As String = ""
        Dim raiz As String = ""
        ' Example with code 7: tries escenario7 beside the database file; if that folder exists,
        ' tries escenario007-1, escenario007-2 and so on. Only the retries pad the code to three
        ' digits.
        nombre = "escenario" + codesc.ToString()
        raiz = System.IO.Path.GetDirectoryName(BaseDatos) + "\"
        Do While IO.Directory.Exists(raiz + nombre)
            conts = conts + 1
            nombre = "escenario" + codesc.ToString("000") + "-" & conts.ToString()
        Loop
        ' The stored path is only the relative folder name with a trailing backslash; no folder is
        ' created here.
        nombre = nombre + "\"
        Dim dtEsc As AQTDataSet.EscenarioDataTable = New AQTDataSet.EscenarioDataTable
        dtEscenarios.FillByCodEscenario(dtEsc, codesc)
        ' Prefixes the code and cuts the result to the column's maximum length, so code 12 and
        ' name Base give "12 - Base".
        dtEsc(0).NomEscenario = Left(codesc.ToString + " - " + esc.NomEscenario, esc.Table.Columns("NomEscenario").MaxLength)
        dtEsc(0).NomModelo = Left(codesc.ToString + " - " + esc.NomModelo, esc.Table.Columns("NomModelo").MaxLength)
        dtEsc(0).PathEscenario = nombre
        dtEscenarios.Update(dtEsc)
        ' The copies run on the UI thread. Each DoEvents after a label change lets the window
        ' repaint before the next copy.
        Dim msg As mensaje = New mensaje
        msg.Show()
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String1
        Application.DoEvents()
        ' Every copy passes (new code, source code). Nothing here catches exceptions: a failure
        ' propagates with the new scenario row and earlier copies already written, and the window
        ' stays open.
        dtaAcuifero.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        dtaAcuifAutovalores.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        dtaAcuifEstadoInicial.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        dtaAcuifMatrizPaso.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        dtaAcuifAEPozos.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        dtaParamControl.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String2
        Application.DoEvents()
        dtaAportaciones.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        dtaAportacionesArchivo.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String3
        Application.DoEvents()
        dtaBombeosAdic.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String4
        Application.DoEvents()
        dtaCentralHidro.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String5
        Application.DoEvents()
        dtaConduccion.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String6
        Application.DoEvents()
        dtaDemanda.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String7
        Application.DoEvents()
        dtaRetorno.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String40
        Application.DoEvents()
        dtaEmbalse.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        dtaGeometria.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String8
        Application.DoEvents()
        dtaIndicAlarma.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        dtaIndicIAEmbalses.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        dtaIndicIACoef.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String9
        Application.DoEvents()
        dtaRecarga.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String10
        Application.DoEvents()
        dtaAccElem.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String11
        Application.DoEvents()
        dtaTauxArchivos.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String12
        Application.DoEvents()
        dtaEscElem.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String13
        Application.DoEvents()
        dtaTAuxMensualHistorico.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String14
        Application.DoEvents()
        dtaTAuxMensualMedio.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String15
        Application.DoEvents()
        dtaToma.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String16
        Application.DoEvents()
        dtaArchivosSimulacion.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String17
        Application.DoEvents()
        dtaInfoAnex.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String18
        Application.DoEvents()
        dtaMCCtte1Orden.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String19
        Application.DoEvents()
        dtaMCCurva.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String20
        Application.DoEvents()
        dtaMCDatosGeneralesContaminantes.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String21
        Application.DoEvents()
        dtaMC_DatosGenerales.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String22
        Application.DoEvents()
        dtaMCDepuracion.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String23
        Application.DoEvents()
        dtaDGConducciones.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String24
        Application.DoEvents()
        dtaDGEmbalses.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String25
        Application.DoEvents()
        dtaMCOxigeno.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String26
        Application.DoEvents()
        dtaMCCargaDifusa.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String27
        Application.DoEvents()
        dtaMCTemperatura.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String28
        Application.DoEvents()
        dtaMCCondIniciales.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String29
        Application.DoEvents()
        dtaMCArchivosSimulacion.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String30
        Application.DoEvents()
        dtaGisCapas.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String31
        Application.DoEvents()
        dtaGis2Simges.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String32
        Application.DoEvents()
        dtaGis_Elementos.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String33
        Application.DoEvents()
        dtaGis_Puntos.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String34
        Application.DoEvents()
        dtaGisCoordenadas.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String35
        Application.DoEvents()
        dtaEHDArchivos.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String36
        Application.DoEvents()
        dtaEHDCuenca.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String37
        Application.DoEvents()
        dtaEHDParametros.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String38
        Application.DoEvents()
        dtaEHDVarEstado.CopiarDesdeEscenario(codesc, esc.CodEscenario)
        msg.Label1.Text = My.Resources.msgCopiando + " " + My.Resources.String39
        Application.DoEvents()
        ' EHD units are taken from scenario 0, not from esc, matching PrimerEscenario.
        dtaEHDUnidades.CopiarDesdeEscenario(codesc, 0)
        msg.Close()
        msg.Dispose()
        ' Re-reads the row by code so the returned row carries the new names and path.
        Return dtEscenarios.GetDataByCodEscenario(codesc).Rows(0)
    End Function

    ''' <summary>
    ''' Seeds the quality-model tables for a scenario code.
    ''' </summary>
    Public Sub NuevoEscenarioCalidad(ByVal CodEscenario As Integer)
        ' Each seeding call still runs if an earlier one fails, and no error reaches the caller.
        On Error Resume Next
        dtaMC_DatosGenerales.NuevoEscenario(CodEscenario)
        dtaMCDatosGeneralesContaminantes.NuevoEscenario(CodEscenario, 0)
        dtaArchivosSimulacion.NuevoEscenario(CodEscenario)
        dtaMCArchivosSimulacion.NuevoEscenario(CodEscenario)
        dtaMCCurva.NuevoEscenario(My.Resources.itemUnidad, CodEscenario)
        dtaMCTX_DatosGenerales.InsertarSolidosSuspendidos(CodEscenario, My.Resources.SolidosSuspendidos)
    End Sub

    Public Function DameArchivosSimulacion() As AQTDataSet.ArchivosSimulacionDataTable
        ' Uses the current scenario code, which is Nothing after BorrarVariablesEstado until
        ' UpdateEscenario sets it.
        Return dtaArchivosSimulacion.GetDataByCodEscenario(m_praCodEscenario)
    End Function

    ''' <summary>
    ''' Reports an error with a message box and False instead of throwing.
    ''' </summary>
    Public Function UpdateArchivosSimulacion(ByVal elem As AQTDataSet.ArchivosSimulacionDataTable) As Boolean
        Try
            dtaArchivosSimulacion.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the Simges value from the first Version row. Returns -1 when the table is empty, which
    ''' callers can test for.
    ''' </summary>
    Public Function DameVersionSimGes() As Decimal
        Dim dt As AQTDataSet.VersionDataTable = dtaVersion.GetData
        If (Not dt Is Nothing AndAlso dt.Rows.Count > 0) Then
            Dim Fila As AQTDataSet.VersionRow = dt.Rows(0)
            Return New Decimal(Fila.Simges)
        Else
            Return -1
        End If
    End Function

    Public Sub ActualizaVersionSimGes(ByVal version As Decimal)
        dtaVersion.ActualizaSimGes(version)
    End Sub

    ''' <summary>
    ''' Makes elem the current scenario by copying its values into the class fields, then saves it.
    ''' The fields change even if the save fails.
    ''' </summary>
    Public Function UpdateEscenario(ByVal elem As AQTDataSet.EscenarioRow) As Boolean
        Try
            praPathEscenario = elem.PathEscenario
            praTopologia = elem.ArchTopo
            m_praCodEscenario = elem.CodEscenario
            m_praNombreEscenario = elem.NomEscenario
            m_praNombreModelo = elem.NomModelo
            m_praTipoModelo = elem.TipoModelo
            mDatosAportacionesGesCal = elem.DatosAportacionesGesCal
            mDatosAportacionesSimGes = elem.DatosAportacionesSimGes

            praArchResul = elem.ArchResul
            praArchAport = elem.ArchAport
            praModelarGesCal = elem.SimulaGescal
            praModelarSimRisk = elem.SimulaSimRisk
            praModelarOptiGes = elem.SimulaOptiges
            praModelarEvalHid = elem.SimulaEvalHid
            ' This one value flows the other way, from the class field into the row before saving.
            elem.EHDPasoTiempo = praEHDPasoTiempo

            dtEscenarios.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    Public Function DameListaEscenarios() As AQTDataSet.EscenarioDataTable
        Return dtEscenarios.GetData()
    End Function

    Public Function DameEscenarioActual() As AQTDataSet.EscenarioRow
        ' Indexing row 0 throws when no scenario matches the current code.
        Return dtEscenarios.GetDataByCodEscenario(m_praCodEscenario)(0)
    End Function

#Region "Métodos para Simulación"
    ''' <summary>
    ''' These lookups query the scenario-element adapter within the current scenario only.
    ''' </summary>
    Public Function DameNudoMaximo() As Integer
        Return dtaEscElem.MaximoNudo(m_praCodEscenario)
    End Function

    Public Function DameNudoOrigen(ByVal CodElemento As Integer) As Integer
        Return dtaEscElem.NudoOrigen(m_praCodEscenario, CodElemento)
    End Function

    Public Function DameNudoDestino(ByVal CodElemento As Integer) As Integer
        Return dtaEscElem.NudoDestino(m_praCodEscenario, CodElemento)
    End Function

    ''' <summary>
    ''' Removes the element's existing attachment before inserting the new one. A delete error is
    ''' shown but the insert is still tried. An insert error returns False with no message.
    ''' </summary>
    Public Function InsertAdjuntarArchivo(ByVal CodElemento As Integer, ByVal FileName As String) As Boolean
        Try
            Try
                dtaInfoAnex.BorrarAdjunto(m_praCodEscenario, CodElemento)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
            dtaInfoAnex.Insert(m_praCodEscenario, CodElemento, FileName)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' On error the message is shown and the function falls through, returning Nothing.
    ''' </summary>
    Public Function DameAdjuntarArchivo(ByVal CodElemento As Integer) As AQTDataSet.TAuxInfoAnexDataTable
        Try
            Return dtaInfoAnex.GetDataByCodElemento(m_praCodEscenario, CodElemento)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function

    Public Function DameIndicadoresAlarma() As AQTDataSet.IndicAlarmaDataTable
        Return dtaIndicAlarma.GetDataByCodEscenario(m_praCodEscenario)
    End Function

    Public Function DameIndicIAEmbalses() As AQTDataSet.TAuxIAEmbalsesDataTable
        Return dtaIndicIAEmbalses.GetDataByCodEscenario(m_praCodEscenario)
    End Function

    Public Function DameIndicIACoef() As AQTDataSet.TAuxIAVolCoefDataTable
        Return dtaIndicIACoef.GetDataByCodEscenario(m_praCodEscenario)
    End Function

    Public Sub DeleteFromRelasOperacion(ByVal CodElem As Integer)
        ' The argument order here is element then scenario, unlike the getters above.
        dtaIndicIAEmbalses.DeleteElemento(CodElem, m_praCodEscenario)
    End Sub

    ''' <summary>
    ''' Reads column names from a contributions text file: skips three lines, reads the column count
    ''' from the fourth, and splits the fifth on tabs and double quotes. Example: count 2 and a
    ''' fifth line of "x" "y" "A" "B" separated by tabs give A and B, because the first two tokens
    ''' are skipped.
    ''' </summary>
    Public Function LeerColumnasAportacion(ByVal FileName As String) As String()
        Try
            If Not My.Computer.FileSystem.FileExists(FileName) Then
                ' A missing file yields an empty array, while errors below yield Nothing.
                Return {}
            End If
            Using sr As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(FileName, System.Text.Encoding.UTF8)
                Dim kk As Integer
                Dim nn As Integer
                Dim line1() As String
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                nn = CInt(sr.ReadLine())
                Dim Columnas(nn - 1) As String
                Dim separators() = {Chr(34), Chr(9)}
                Dim aa As String = sr.ReadLine
                line1 = aa.Split(separators, StringSplitOptions.RemoveEmptyEntries)
                For kk = 0 To line1.Length - 1
                    line1(kk) = Trim(line1(kk))
                Next

                ' Re-joining the trimmed tokens and splitting again drops tokens that were only
                ' spaces, so the skip of two counts real tokens.
                line1 = String.Join(vbTab, line1).Split(separators, StringSplitOptions.RemoveEmptyEntries)
                ' Throws, and reaches the general handler, when the line holds fewer than count
                ' plus two tokens. A count of 0 returns an empty array.
                Array.ConstrainedCopy(line1, 2, Columnas, 0, nn)
                Return Columnas
            End Using
        Catch ex As ArgumentNullException
            MsgBox(My.Resources.msgNoArchivoAport, MsgBoxStyle.Critical)
            Return Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        End Try
    End Function
#End Region

End Class

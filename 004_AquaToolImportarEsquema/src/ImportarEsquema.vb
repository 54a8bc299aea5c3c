' Merges one scenario of a second model database into a scenario of the current one. Rows of the
' element table and of each dependent table are read from the imported database, given the
' receiving scenario code, have their element, alarm and curve codes shifted past the receiving
' scenario's current maxima, and are appended to the receiving tables. Importar is the entry
' point: it validates the version, the scenario and the column counts of every table, then runs
' ActualizaListaElementos, ActualizaTablas and ActualizaGrafoDB in that order, and finally makes
' the model reload its lists. ActualizaListaElementos calls AddElemento for each imported row, so
' the in-memory model gains a matching element object. The three offsets are read once, before any
' row is copied, and the later steps share them through fields. ActualizaGrafo does the same
' repositioning and code shifting on the XML topology files instead of the database tables.
Imports System.Xml.Linq
Imports System.IO

''' <summary>
''' The public Actualiza methods depend on fields that only Importar fills: both contexts, the
''' model, its element collection and the three offsets. Calling them alone would meet Nothing
''' contexts and offsets of 0.
''' </summary>
Public Class ImportarEsquema
    ''' <summary>
    ''' Context of the receiving database, opened on the caller's scenario. Every imported row is
    ''' appended to its tables and written back through its UpdateDataTable, one table at a time.
    ''' </summary>
    Private ModeloInicial As DBAContext
    ''' <summary>
    ''' Context of the database being imported. Its rows are edited in place (new scenario code,
    ''' shifted codes) before their values are copied, so after an import its in-memory tables no
    ''' longer hold the original codes.
    ''' </summary>
    Private ModeloImportar As DBAContext
    ''' <summary>
    ''' Highest element, alarm and modulation-curve codes of the receiving scenario, captured before
    ''' anything is copied. Adding them to imported codes puts every new code above the existing
    ''' ones: with MaxCodElemento 120, imported element 1 becomes 121 and element 5 becomes 125.
    ''' </summary>
    Private MaxCodElemento As Integer, MaxAlarmas As Integer, MaxCurvasModulacion As Integer

    ''' <summary>
    ''' Model passed in by the caller. AddElemento hands it to the constructor of each new element
    ''' object, and Importar makes it reload its lists once everything has been written.
    ''' </summary>
    Private Modelo As AquaTool.Interfaces.IModelo
    ''' <summary>
    ''' The model's element collection, keyed by element code. AddElemento adds each imported
    ''' element to it under its already shifted code.
    ''' </summary>
    Private ElementosDelModelo As AquaTool.Interfaces.Diccionario(Of Integer, Interfaces.IElemento)

    ''' <summary>
    ''' Data object assigned to every element that AddElemento creates.
    ''' </summary>
    Private Datos As AQTData.Data
    ''' <summary>
    ''' Raised with a status text before each table is processed, so a listener can show which table
    ''' is being copied.
    ''' </summary>
    Public Event Progreso(Texto As String)
    ''' <summary>
    ''' ProgresoCerrar is raised before the positioning dialog opens and again when ActualizaGrafoDB
    ''' ends. ProgresoAbrir is raised right after the dialog closes, so a listener can hide its
    ''' progress display while the modal dialog is on screen.
    ''' </summary>
    Public Event ProgresoCerrar()
    Public Event ProgresoAbrir()

    ''' <summary>
    ''' Runs the whole import. Every failed check shows a message and returns before the first
    ''' UpdateDataTable call, so a rejected import writes nothing to either database. Modelo and
    ''' AqtData are declared ByRef, but this method only reads them and stores them in fields for
    ''' AddElemento.
    ''' </summary>
    Public Sub Importar(BaseDatosInicial As String, CodEscenario As Integer, BaseDatosImportar As String, _
                        ByRef Modelo As AquaTool.Interfaces.IModelo, ByRef AqtData As AQTData.Data)

        ' The receiving context works on the caller's scenario. The imported one is opened with -1
        ' and gets its real scenario from the selection below.
        ModeloInicial = New DBAContext(BaseDatosInicial, CodEscenario)
        ModeloImportar = New DBAContext(BaseDatosImportar, -1)
        Me.Modelo = Modelo
        ElementosDelModelo = Modelo.Elementos
        ' The model, its element collection and the data object must be stored before
        ' ActualizaListaElementos runs, because AddElemento reads them from these fields.
        Me.Datos = AqtData

        'Compruebo si el esquema a importar es la última versión
        If Not ModeloImportar.GetDataTable("Select * from Version", False).AsEnumerable.Any(Function(o) o.Table.Columns.Contains("BaseDatos") AndAlso o("BaseDatos") >= 5.82) Then
            ' Reached when no row of the imported Version table has a BaseDatos column holding at
            ' least 5.82. A table without that column fails the check as well, because Contains is
            ' tested before the value is read.
            MsgBox("El esquena no pertenace a la última versión de AquaTool. Por favor, actualicelo a la última versión", vbInformation)
            Exit Sub
        End If

        ' Chooses the scenario to import: more than one row asks the user, exactly one is taken
        ' without asking, and none ends the import.
        Select Case ModeloImportar.Escenarios.Rows.Count
            Case Is > 1
                ' The selection dialog receives the imported Escenarios table and reports the
                ' user's choice through its CodEscenario property.
                Dim f As New SeleccionarEscenario
                f.Escenarios = ModeloImportar.Escenarios
                f.ShowDialog()
                ' -1 means the dialog returned no choice. The context's scenario is then left as
                ' it was.
                If f.CodEscenario <> -1 Then
                    ModeloImportar.CodEscenario = f.CodEscenario
                End If
                ' The form is disposed only after its CodEscenario has been read.
                f.Dispose()

            Case 1
                ' With a single scenario, its CodEscenario is taken from the only row.
                ModeloImportar.CodEscenario = ModeloImportar.Escenarios.Rows(0).Item("CodEscenario")
            Case Else
                MsgBox("No existen escenarios en el modelo a importar", MsgBoxStyle.Critical)
                Exit Sub

        End Select

        ' An Escenarios row must match the chosen code and have TopologiaDB above 0. Otherwise the
        ' import stops with the same message as the version check.
        If Not ModeloImportar.Escenarios.AsEnumerable.Where(Function(o) o("CodEscenario") = ModeloImportar.CodEscenario And o("TopologiaDB") > 0).Any Then
            MsgBox("El esquena no pertenace a la última versión de AquaTool. Por favor, actualicelo a la última versión", vbInformation)
            Exit Sub
        End If

        ' The three offsets are read once, before any row is copied. Every remap in the later
        ' methods adds these same values, so a code and every reference to it move by the same
        ' amount.
        MaxCodElemento = ModeloInicial.MaxCodElemento
        MaxAlarmas = ModeloInicial.MaxAlarmas
        MaxCurvasModulacion = ModeloInicial.MaxCurvasModulacion

        ' Rows are later copied with Rows.Add(ItemArray), which fills columns by position. Each
        ' table must therefore have the same number of columns in both databases, in the same
        ' order, for every value to land in its own column.
        If ModeloInicial.Elementos.Columns.Count <> ModeloImportar.Elementos.Columns.Count Then
            MsgBox("la tabla tAuxEscElem no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.AcuifAEPozos.Columns.Count <> ModeloImportar.AcuifAEPozos.Columns.Count Then
            MsgBox("la tabla AcuifAEPozos no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.AcuifAutovalores.Columns.Count <> ModeloImportar.AcuifAutovalores.Columns.Count Then
            MsgBox("la tabla AcuifAutovalores no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.Acuiferos.Columns.Count <> ModeloImportar.Acuiferos.Columns.Count Then
            MsgBox("la tabla Acuiferos no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.AcuifEstadoInicial.Columns.Count <> ModeloImportar.AcuifEstadoInicial.Columns.Count Then
            MsgBox("la tabla AcuifEstadoInicial no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.AcuifMatrizdePaso.Columns.Count <> ModeloImportar.AcuifMatrizdePaso.Columns.Count Then
            MsgBox("la tabla AcuifMatrizdePaso no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.Aportacion.Columns.Count <> ModeloImportar.Aportacion.Columns.Count Then
            MsgBox("la tabla Aportacion no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.BombeosAdic.Columns.Count <> ModeloImportar.BombeosAdic.Columns.Count Then
            MsgBox("la tabla BombeosAdic no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.CentralHidro.Columns.Count <> ModeloImportar.CentralHidro.Columns.Count Then
            MsgBox("la tabla CentralHidro no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.Conducciones.Columns.Count <> ModeloImportar.Conducciones.Columns.Count Then
            MsgBox("la tabla Conducciones no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.DemandaCons.Columns.Count <> ModeloImportar.DemandaCons.Columns.Count Then
            MsgBox("la tabla DemandaCons no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        ' These three EHD messages take the name from the receiving table's TableName rather than
        ' from a literal.
        If ModeloInicial.EHDCuenca.Columns.Count <> ModeloImportar.EHDCuenca.Columns.Count Then
            MsgBox(String.Format("La tabla {0} no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", ModeloInicial.EHDCuenca.TableName), vbCritical)
            Exit Sub
        End If

        If ModeloInicial.EHDParametros.Columns.Count <> ModeloImportar.EHDParametros.Columns.Count Then
            MsgBox(String.Format("La tabla {0} no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", ModeloInicial.EHDParametros.TableName), vbCritical)
            Exit Sub
        End If

        If ModeloInicial.EHDVarEstado.Columns.Count <> ModeloImportar.EHDVarEstado.Columns.Count Then
            MsgBox(String.Format("La tabla {0} no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", ModeloInicial.EHDVarEstado.TableName), vbCritical)
            Exit Sub
        End If

        If ModeloInicial.ElemRetorno.Columns.Count <> ModeloImportar.ElemRetorno.Columns.Count Then
            MsgBox("la tabla ElemRetorno no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.Embalses.Columns.Count <> ModeloImportar.Embalses.Columns.Count Then
            MsgBox("la tabla Embalses no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.Escenarios.Columns.Count <> ModeloImportar.Escenarios.Columns.Count Then
            MsgBox("la tabla Escenarios no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.IndicAlarma.Columns.Count <> ModeloImportar.IndicAlarma.Columns.Count Then
            MsgBox("la tabla IndicAlarma no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.MC_CondInicial.Columns.Count <> ModeloImportar.MC_CondInicial.Columns.Count Then
            MsgBox("la tabla MC_CondInicial no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.MC_ctmt1Orden.Columns.Count <> ModeloImportar.MC_ctmt1Orden.Columns.Count Then
            MsgBox("la tabla MC_ctmt1Orden no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.MC_curvasModulacion.Columns.Count <> ModeloImportar.MC_curvasModulacion.Columns.Count Then
            MsgBox("la tabla MC_curvasModulacion no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.MC_Depuracion.Columns.Count <> ModeloImportar.MC_Depuracion.Columns.Count Then
            MsgBox("la tabla MC_Depuracion no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.MC_DGConducciones.Columns.Count <> ModeloImportar.MC_DGConducciones.Columns.Count Then
            MsgBox("la tabla MC_DGConducciones no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.MC_DGEmbalses.Columns.Count <> ModeloImportar.MC_DGEmbalses.Columns.Count Then
            MsgBox("la tabla MC_DGEmbalses no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.MC_OxigenoDisuelto.Columns.Count <> ModeloImportar.MC_OxigenoDisuelto.Columns.Count Then
            MsgBox("la tabla MC_OxigenoDisuelto no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.MC_TAuxArchivos.Columns.Count <> ModeloImportar.MC_TAuxArchivos.Columns.Count Then
            MsgBox("la tabla MC_TAuxArchivos no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.MC_TAuxCargaContDifusa.Columns.Count <> ModeloImportar.MC_TAuxCargaContDifusa.Columns.Count Then
            MsgBox("la tabla MC_TAuxCargaContDifusa no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.MC_TAuxUmbralAlarma.Columns.Count <> ModeloImportar.MC_TAuxUmbralAlarma.Columns.Count Then
            MsgBox("la tabla MC_TAuxUmbralAlarma no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.MC_Temperatura.Columns.Count <> ModeloImportar.MC_Temperatura.Columns.Count Then
            MsgBox("la tabla MC_Temperatura no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.RecargaArtif.Columns.Count <> ModeloImportar.RecargaArtif.Columns.Count Then
            MsgBox("la tabla RecargaArtif no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.RK_Estadisticas.Columns.Count <> ModeloImportar.RK_Estadisticas.Columns.Count Then
            MsgBox("la tabla RK_Estadisticas no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If


        If ModeloInicial.TAuxAccElem.Columns.Count <> ModeloImportar.TAuxAccElem.Columns.Count Then
            MsgBox("la tabla TAuxAccElem no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.TAuxArchivos.Columns.Count <> ModeloImportar.TAuxArchivos.Columns.Count Then
            MsgBox("la tabla TAuxArchivos no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.TAuxGeomEmb.Columns.Count <> ModeloImportar.TAuxGeomEmb.Columns.Count Then
            MsgBox("la tabla TAuxGeomEmb no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.TAuxIAEmbalses.Columns.Count <> ModeloImportar.TAuxIAEmbalses.Columns.Count Then
            MsgBox("la tabla TAuxIAEmbalses no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.TAuxIAVolCoef.Columns.Count <> ModeloImportar.TAuxIAVolCoef.Columns.Count Then
            MsgBox("la tabla TAuxIAVolCoef no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.TAuxInfoAnex.Columns.Count <> ModeloImportar.TAuxInfoAnex.Columns.Count Then
            MsgBox("la tabla TAuxInfoAnex no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.TAuxMensualHistor.Columns.Count <> ModeloImportar.TAuxMensualHistor.Columns.Count Then
            MsgBox("la tabla TAuxMensualHistor no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.TAuxMensualMedio.Columns.Count <> ModeloImportar.TAuxMensualMedio.Columns.Count Then
            MsgBox("la tabla TAuxMensualMedio no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.TAuxParCont.Columns.Count <> ModeloImportar.TAuxParCont.Columns.Count Then
            MsgBox("la tabla TAuxParCont no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.TomaDemanda.Columns.Count <> ModeloImportar.TomaDemanda.Columns.Count Then
            MsgBox("la tabla TomaDemanda no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        ' The two Gis tables are checked here as well because ActualizaGrafoDB copies them with
        ' the same positional ItemArray pattern.
        If ModeloInicial.Gis_Elementos.Columns.Count <> ModeloImportar.Gis_Elementos.Columns.Count Then
            MsgBox("la tabla Gis_Elementos no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If

        If ModeloInicial.Gis_Puntos.Columns.Count <> ModeloImportar.Gis_Puntos.Columns.Count Then
            MsgBox("la tabla Gis_Puntos no tiene el mismo número de columnas en los dos esquemas. Se suspende la importación.", vbCritical)
            Exit Sub
        End If
        ' Order matters. Element rows go first, then the dependent tables, then the drawing
        ' positions. Each step appends and saves its own tables, so an exception partway through
        ' leaves the tables saved before it in the receiving database.
        ActualizaListaElementos()

        ' Dependent tables use the same offsets as the element rows, so their references keep
        ' pointing at the elements just copied.
        ActualizaTablas()


        ' Asks the user to place the imported drawing and copies the moved Gis rows. The model
        ' reload after it happens only once this dialog has been closed.
        ActualizaGrafoDB(BaseDatosInicial, BaseDatosImportar)

        'Cargar el modelo y los datos
        Modelo.CargarListas()
    End Sub

    ''' <summary>
    ''' Copies every element row of the imported scenario into the receiving element table and
    ''' registers each one in the model. For each row the scenario code is replaced, CodElemento is
    ''' shifted by MaxCodElemento, and the origin and destination node codes are shifted unless they
    ''' are 0; a null node code becomes 0. Example with MaxCodElemento 120: row 5 with NudoOrigen 3
    ''' and a null NudoDestino becomes element 125 with NudoOrigen 123 and NudoDestino 0.
    ''' </summary>
    Public Sub ActualizaListaElementos()
        Dim i As Integer

        ' The progress text is sent before the loop so the listener shows the step while rows are
        ' copied.
        RaiseEvent Progreso("Actualizando lista elementos")

        For i = 0 To ModeloImportar.Elementos.Rows.Count - 1
            'hace falta añadirlos a la coleccion de elementos
            ModeloImportar.Elementos.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' The key is shifted unconditionally, since every element row has its own code.
            ModeloImportar.Elementos.Rows(i)("CodElemento") = ModeloImportar.Elementos.Rows(i)("CodElemento") + MaxCodElemento
            ' A null node becomes 0, and 0 is never shifted. An unconnected end therefore stays 0
            ' instead of turning into MaxCodElemento.
            If IsDBNull(ModeloImportar.Elementos.Rows(i)("NudoOrigen")) Then
                ModeloImportar.Elementos.Rows(i)("NudoOrigen") = 0
            ElseIf Not ModeloImportar.Elementos.Rows(i)("NudoOrigen") = 0 Then
                ModeloImportar.Elementos.Rows(i)("NudoOrigen") = IIf(IsDBNull(ModeloImportar.Elementos.Rows(i)("NudoOrigen")), 0, ModeloImportar.Elementos.Rows(i)("NudoOrigen")) + MaxCodElemento
            End If
            ' Same handling for the destination node: null becomes 0, 0 stays 0, any other code is
            ' shifted.
            If IsDBNull(ModeloImportar.Elementos.Rows(i)("NudoDestino")) Then
                ModeloImportar.Elementos.Rows(i)("NudoDestino") = 0
            ElseIf Not ModeloImportar.Elementos.Rows(i)("NudoDestino") = 0 Then
                ModeloImportar.Elementos.Rows(i)("NudoDestino") = IIf(IsDBNull(ModeloImportar.Elementos.Rows(i)("NudoDestino")), 0, ModeloImportar.Elementos.Rows(i)("NudoDestino")) + MaxCodElemento
            End If
            ' ItemArray is read after the edits above, so the receiving table gets the shifted
            ' values as a new row of its own.
            ModeloInicial.Elementos.Rows.Add(ModeloImportar.Elementos.Rows(i).ItemArray)

            ' The same edited row feeds AddElemento, so the model object gets the shifted code and
            ' non-null node codes. The table row is added first, so if AddElemento fails the row
            ' is still saved.
            AddElemento(ModeloImportar.Elementos.Rows(i))
        Next


        ' A single save for the whole element table once the loop ends.
        ModeloInicial.UpdateDataTable(ModeloInicial.Elementos)

    End Sub

    ''' <summary>
    ''' Copies every dependent table of the imported scenario with one pattern: set CodEscenario,
    ''' shift the row's own code column, shift any link columns, append a copy to the receiving
    ''' table, then save that table. Element links use MaxCodElemento, alarm links MaxAlarmas and
    ''' curve links MaxCurvasModulacion, matching how the referenced table's own code was shifted.
    ''' Link columns are shifted only when they are not null and above 0, so 0 or null still means
    ''' no link, while the row's own code column is always shifted. Tables are saved one by one in
    ''' the order below.
    ''' </summary>
    Public Sub ActualizaTablas()


        RaiseEvent Progreso("Actualizando tabla 'IndicAlarma'...")

        ' IndicAlarma rows are keyed by alarm code, so their CodElemento takes the alarm offset.
        ' The gtIndAlarma links in later tables use the same offset and keep pointing at these
        ' rows. Example: with MaxAlarmas 8, alarm 2 becomes 10 here and a gtIndAlarma of 2 becomes
        ' 10 below.
        For i = 0 To ModeloImportar.IndicAlarma.Rows.Count - 1
            ModeloImportar.IndicAlarma.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.IndicAlarma.Rows(i)("CodElemento") = ModeloImportar.IndicAlarma.Rows(i)("CodElemento") + MaxAlarmas
            ModeloInicial.IndicAlarma.Rows.Add(ModeloImportar.IndicAlarma.Rows(i).ItemArray)
        Next
        ' Each table is saved right after its own loop, before the next table starts.
        ModeloInicial.UpdateDataTable(ModeloInicial.IndicAlarma)

        RaiseEvent Progreso("Actualizando tabla 'AcuifAEPozos'...")

        For i = 0 To ModeloImportar.AcuifAEPozos.Rows.Count - 1
            ModeloImportar.AcuifAEPozos.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' In this table the element code lives in CodAcu, shifted with the element offset.
            ModeloImportar.AcuifAEPozos.Rows(i)("CodAcu") = ModeloImportar.AcuifAEPozos.Rows(i)("CodAcu") + MaxCodElemento
            ModeloInicial.AcuifAEPozos.Rows.Add(ModeloImportar.AcuifAEPozos.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.AcuifAEPozos)

        RaiseEvent Progreso("Actualizando tabla 'AcuifAutovalores'...")

        For i = 0 To ModeloImportar.AcuifAutovalores.Rows.Count - 1
            ModeloImportar.AcuifAutovalores.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' From here on, tables keyed by CodElemento all shift it by MaxCodElemento, the same
            ' amount applied to the element rows in ActualizaListaElementos.
            ModeloImportar.AcuifAutovalores.Rows(i)("CodElemento") = ModeloImportar.AcuifAutovalores.Rows(i)("CodElemento") + MaxCodElemento
            ModeloInicial.AcuifAutovalores.Rows.Add(ModeloImportar.AcuifAutovalores.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.AcuifAutovalores)

        RaiseEvent Progreso("Actualizando tabla 'Acuiferos'...")

        For i = 0 To ModeloImportar.Acuiferos.Rows.Count - 1
            ModeloImportar.Acuiferos.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.Acuiferos.Rows(i)("CodElemento") = ModeloImportar.Acuiferos.Rows(i)("CodElemento") + MaxCodElemento
            ModeloInicial.Acuiferos.Rows.Add(ModeloImportar.Acuiferos.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.Acuiferos)

        RaiseEvent Progreso("Actualizando tabla 'AcuifEstadoInicial'...")

        For i = 0 To ModeloImportar.AcuifEstadoInicial.Rows.Count - 1
            ModeloImportar.AcuifEstadoInicial.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.AcuifEstadoInicial.Rows(i)("CodElemento") = ModeloImportar.AcuifEstadoInicial.Rows(i)("CodElemento") + MaxCodElemento
            ModeloInicial.AcuifEstadoInicial.Rows.Add(ModeloImportar.AcuifEstadoInicial.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.AcuifEstadoInicial)

        RaiseEvent Progreso("Actualizando tabla 'Aportacion'...")

        For i = 0 To ModeloImportar.Aportacion.Rows.Count - 1
            ModeloImportar.Aportacion.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.Aportacion.Rows(i)("CodElemento") = ModeloImportar.Aportacion.Rows(i)("CodElemento") + MaxCodElemento
            ModeloInicial.Aportacion.Rows.Add(ModeloImportar.Aportacion.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.Aportacion)

        RaiseEvent Progreso("Actualizando tabla 'AcuifMatrizdePaso'...")

        For i = 0 To ModeloImportar.AcuifMatrizdePaso.Rows.Count - 1
            ModeloImportar.AcuifMatrizdePaso.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.AcuifMatrizdePaso.Rows(i)("CodElemento") = ModeloImportar.AcuifMatrizdePaso.Rows(i)("CodElemento") + MaxCodElemento
            ModeloInicial.AcuifMatrizdePaso.Rows.Add(ModeloImportar.AcuifMatrizdePaso.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.AcuifMatrizdePaso)

        RaiseEvent Progreso("Actualizando tabla 'BombeosAdic'...")

        For i = 0 To ModeloImportar.BombeosAdic.Rows.Count - 1
            ModeloImportar.BombeosAdic.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' BombeosAdic has no link columns: only the scenario and the element code change.
            ModeloImportar.BombeosAdic.Rows(i)("CodElemento") = ModeloImportar.BombeosAdic.Rows(i)("CodElemento") + MaxCodElemento
            ModeloInicial.BombeosAdic.Rows.Add(ModeloImportar.BombeosAdic.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.BombeosAdic)

        RaiseEvent Progreso("Actualizando tabla 'CentralHidro'...")

        For i = 0 To ModeloImportar.CentralHidro.Rows.Count - 1
            ModeloImportar.CentralHidro.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.CentralHidro.Rows(i)("CodElemento") = ModeloImportar.CentralHidro.Rows(i)("CodElemento") + MaxCodElemento
            ' Example with MaxCodElemento 120: a pCodEmbalsePie of 7 becomes 127 and points at the
            ' copied element 7. A value of 0 or null is left alone.
            If Not IsDBNull(ModeloImportar.CentralHidro.Rows(i)("pCodEmbalsePie")) AndAlso ModeloImportar.CentralHidro.Rows(i)("pCodEmbalsePie") > 0 Then
                ModeloImportar.CentralHidro.Rows(i)("pCodEmbalsePie") = ModeloImportar.CentralHidro.Rows(i)("pCodEmbalsePie") + MaxCodElemento
            End If
            ' Alarm links take the alarm offset, not the element one, to match the IndicAlarma
            ' codes shifted above.
            If Not IsDBNull(ModeloImportar.CentralHidro.Rows(i)("gtIndAlarma")) AndAlso ModeloImportar.CentralHidro.Rows(i)("gtIndAlarma") > 0 Then
                ModeloImportar.CentralHidro.Rows(i)("gtIndAlarma") = ModeloImportar.CentralHidro.Rows(i)("gtIndAlarma") + MaxAlarmas
            End If
            ModeloInicial.CentralHidro.Rows.Add(ModeloImportar.CentralHidro.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.CentralHidro)

        RaiseEvent Progreso("Actualizando tabla 'Conducciones'...")

        For i = 0 To ModeloImportar.Conducciones.Rows.Count - 1
            ModeloImportar.Conducciones.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.Conducciones.Rows(i)("CodElemento") = ModeloImportar.Conducciones.Rows(i)("CodElemento") + MaxCodElemento
            ' pCodAcuifInfilt refers to an element, so it takes the element offset when set.
            If Not IsDBNull(ModeloImportar.Conducciones.Rows(i)("pCodAcuifInfilt")) AndAlso ModeloImportar.Conducciones.Rows(i)("pCodAcuifInfilt") > 0 Then
                ModeloImportar.Conducciones.Rows(i)("pCodAcuifInfilt") = ModeloImportar.Conducciones.Rows(i)("pCodAcuifInfilt") + MaxCodElemento
            End If
            ' Same alarm-link rule as in CentralHidro.
            If Not IsDBNull(ModeloImportar.Conducciones.Rows(i)("gtIndAlarma")) AndAlso ModeloImportar.Conducciones.Rows(i)("gtIndAlarma") > 0 Then
                ModeloImportar.Conducciones.Rows(i)("gtIndAlarma") = ModeloImportar.Conducciones.Rows(i)("gtIndAlarma") + MaxAlarmas
            End If
            ModeloInicial.Conducciones.Rows.Add(ModeloImportar.Conducciones.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.Conducciones)

        RaiseEvent Progreso("Actualizando tabla 'DemandaCons'...")

        For i = 0 To ModeloImportar.DemandaCons.Rows.Count - 1
            ModeloImportar.DemandaCons.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.DemandaCons.Rows(i)("CodElemento") = ModeloImportar.DemandaCons.Rows(i)("CodElemento") + MaxCodElemento
            ' DemandaCons has two element links, pAcuBombeo and pAcuRecarga, each shifted only
            ' when set, plus one alarm link.
            If Not IsDBNull(ModeloImportar.DemandaCons.Rows(i)("pAcuBombeo")) AndAlso ModeloImportar.DemandaCons.Rows(i)("pAcuBombeo") > 0 Then
                ModeloImportar.DemandaCons.Rows(i)("pAcuBombeo") = ModeloImportar.DemandaCons.Rows(i)("pAcuBombeo") + MaxCodElemento
            End If
            If Not IsDBNull(ModeloImportar.DemandaCons.Rows(i)("pAcuRecarga")) AndAlso ModeloImportar.DemandaCons.Rows(i)("pAcuRecarga") > 0 Then
                ModeloImportar.DemandaCons.Rows(i)("pAcuRecarga") = ModeloImportar.DemandaCons.Rows(i)("pAcuRecarga") + MaxCodElemento
            End If
            ' The alarm link is shifted by MaxAlarmas when above 0.
            If Not IsDBNull(ModeloImportar.DemandaCons.Rows(i)("gtIndAlarma")) AndAlso ModeloImportar.DemandaCons.Rows(i)("gtIndAlarma") > 0 Then
                ModeloImportar.DemandaCons.Rows(i)("gtIndAlarma") = ModeloImportar.DemandaCons.Rows(i)("gtIndAlarma") + MaxAlarmas
            End If
            ModeloInicial.DemandaCons.Rows.Add(ModeloImportar.DemandaCons.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.DemandaCons)

        RaiseEvent Progreso("Actualizando tabla 'EHDCuenca'...")

        For i = 0 To ModeloImportar.EHDCuenca.Rows.Count - 1
            ModeloImportar.EHDCuenca.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.EHDCuenca.Rows(i)("CodElemento") = ModeloImportar.EHDCuenca.Rows(i)("CodElemento") + MaxCodElemento
            ' AcuDest and AcuDestAE are element links; each is shifted independently, so one can
            ' stay 0 while the other moves.
            If Not IsDBNull(ModeloImportar.EHDCuenca.Rows(i)("AcuDest")) AndAlso ModeloImportar.EHDCuenca.Rows(i)("AcuDest") > 0 Then
                ModeloImportar.EHDCuenca.Rows(i)("AcuDest") = ModeloImportar.EHDCuenca.Rows(i)("AcuDest") + MaxCodElemento
            End If
            If Not IsDBNull(ModeloImportar.EHDCuenca.Rows(i)("AcuDestAE")) AndAlso ModeloImportar.EHDCuenca.Rows(i)("AcuDestAE") > 0 Then
                ModeloImportar.EHDCuenca.Rows(i)("AcuDestAE") = ModeloImportar.EHDCuenca.Rows(i)("AcuDestAE") + MaxCodElemento
            End If
            ModeloInicial.EHDCuenca.Rows.Add(ModeloImportar.EHDCuenca.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.EHDCuenca)

        RaiseEvent Progreso("Actualizando tabla 'EHDParametros'...")

        For i = 0 To ModeloImportar.EHDParametros.Rows.Count - 1
            ModeloImportar.EHDParametros.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.EHDParametros.Rows(i)("CodElemento") = ModeloImportar.EHDParametros.Rows(i)("CodElemento") + MaxCodElemento
            ModeloInicial.EHDParametros.Rows.Add(ModeloImportar.EHDParametros.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.EHDParametros)

        RaiseEvent Progreso("Actualizando tabla 'EHDVarEstado'...")

        For i = 0 To ModeloImportar.EHDVarEstado.Rows.Count - 1
            ModeloImportar.EHDVarEstado.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.EHDVarEstado.Rows(i)("CodElemento") = ModeloImportar.EHDVarEstado.Rows(i)("CodElemento") + MaxCodElemento
            ModeloInicial.EHDVarEstado.Rows.Add(ModeloImportar.EHDVarEstado.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.EHDVarEstado)

        RaiseEvent Progreso("Actualizando tabla 'ElemRetorno'...")

        For i = 0 To ModeloImportar.ElemRetorno.Rows.Count - 1
            ModeloImportar.ElemRetorno.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.ElemRetorno.Rows(i)("CodElemento") = ModeloImportar.ElemRetorno.Rows(i)("CodElemento") + MaxCodElemento
            ' pNudoConecta is an element link, shifted only when set.
            If Not IsDBNull(ModeloImportar.ElemRetorno.Rows(i)("pNudoConecta")) AndAlso ModeloImportar.ElemRetorno.Rows(i)("pNudoConecta") > 0 Then
                ModeloImportar.ElemRetorno.Rows(i)("pNudoConecta") = ModeloImportar.ElemRetorno.Rows(i)("pNudoConecta") + MaxCodElemento
            End If
            ModeloInicial.ElemRetorno.Rows.Add(ModeloImportar.ElemRetorno.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.ElemRetorno)

        RaiseEvent Progreso("Actualizando tabla 'Embalses'...")

        For i = 0 To ModeloImportar.Embalses.Rows.Count - 1
            ModeloImportar.Embalses.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.Embalses.Rows(i)("CodElemento") = ModeloImportar.Embalses.Rows(i)("CodElemento") + MaxCodElemento
            ' pNVertidos and pCodAcuifInfilt are element links, each shifted only when above 0.
            If Not IsDBNull(ModeloImportar.Embalses.Rows(i)("pNVertidos")) AndAlso ModeloImportar.Embalses.Rows(i)("pNVertidos") > 0 Then
                ModeloImportar.Embalses.Rows(i)("pNVertidos") = ModeloImportar.Embalses.Rows(i)("pNVertidos") + MaxCodElemento
            End If
            If Not IsDBNull(ModeloImportar.Embalses.Rows(i)("pCodAcuifInfilt")) AndAlso ModeloImportar.Embalses.Rows(i)("pCodAcuifInfilt") > 0 Then
                ModeloImportar.Embalses.Rows(i)("pCodAcuifInfilt") = ModeloImportar.Embalses.Rows(i)("pCodAcuifInfilt") + MaxCodElemento
            End If
            ModeloInicial.Embalses.Rows.Add(ModeloImportar.Embalses.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.Embalses)

        RaiseEvent Progreso("Actualizando tabla 'MC_CondInicial'...")

        For i = 0 To ModeloImportar.MC_CondInicial.Rows.Count - 1
            ModeloImportar.MC_CondInicial.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' MC_CondInicial keys on codOrigen rather than CodElemento, and it is shifted by the
            ' element offset like every other element reference.
            ModeloImportar.MC_CondInicial.Rows(i)("codOrigen") = ModeloImportar.MC_CondInicial.Rows(i)("codOrigen") + MaxCodElemento
            ModeloInicial.MC_CondInicial.Rows.Add(ModeloImportar.MC_CondInicial.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.MC_CondInicial)

        RaiseEvent Progreso("Actualizando tabla 'MC_ctmt1Orden'...")

        For i = 0 To ModeloImportar.MC_ctmt1Orden.Rows.Count - 1
            ModeloImportar.MC_ctmt1Orden.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' MC_ctmt1Orden keys on gtCodOrigen, again with the element offset.
            ModeloImportar.MC_ctmt1Orden.Rows(i)("gtCodOrigen") = ModeloImportar.MC_ctmt1Orden.Rows(i)("gtCodOrigen") + MaxCodElemento
            ModeloInicial.MC_ctmt1Orden.Rows.Add(ModeloImportar.MC_ctmt1Orden.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.MC_ctmt1Orden)

        RaiseEvent Progreso("Actualizando tabla 'MC_curvasModulacion'...")

        For i = 0 To ModeloImportar.MC_curvasModulacion.Rows.Count - 1
            ModeloImportar.MC_curvasModulacion.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' Curve rows are keyed by id and shifted by the curve offset. The curve links in
            ' MC_DGEmbalses, MC_OxigenoDisuelto and MC_Temperatura use the same offset, so they
            ' keep pointing at these curves.
            ModeloImportar.MC_curvasModulacion.Rows(i)("id") = ModeloImportar.MC_curvasModulacion.Rows(i)("id") + MaxCurvasModulacion
            ModeloInicial.MC_curvasModulacion.Rows.Add(ModeloImportar.MC_curvasModulacion.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.MC_curvasModulacion)

        RaiseEvent Progreso("Actualizando tabla 'MC_Depuracion'...")

        For i = 0 To ModeloImportar.MC_Depuracion.Rows.Count - 1
            ModeloImportar.MC_Depuracion.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' codOrigen is shifted by the element offset, as in MC_CondInicial.
            ModeloImportar.MC_Depuracion.Rows(i)("codOrigen") = ModeloImportar.MC_Depuracion.Rows(i)("codOrigen") + MaxCodElemento
            ModeloInicial.MC_Depuracion.Rows.Add(ModeloImportar.MC_Depuracion.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.MC_Depuracion)


        RaiseEvent Progreso("Actualizando tabla 'MC_DGConducciones'...")

        For i = 0 To ModeloImportar.MC_DGConducciones.Rows.Count - 1
            ModeloImportar.MC_DGConducciones.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' gtCodOrigen is shifted by the element offset.
            ModeloImportar.MC_DGConducciones.Rows(i)("gtCodOrigen") = ModeloImportar.MC_DGConducciones.Rows(i)("gtCodOrigen") + MaxCodElemento
            ModeloInicial.MC_DGConducciones.Rows.Add(ModeloImportar.MC_DGConducciones.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.MC_DGConducciones)

        RaiseEvent Progreso("Actualizando tabla 'MC_DGEmbalses'...")

        For i = 0 To ModeloImportar.MC_DGEmbalses.Rows.Count - 1
            ModeloImportar.MC_DGEmbalses.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.MC_DGEmbalses.Rows(i)("gtCodOrigen") = ModeloImportar.MC_DGEmbalses.Rows(i)("gtCodOrigen") + MaxCodElemento
            ' Four curve links (NumCurvaDisp, ncQentEpi, ncQsalEpi, ncTermoclina) are each shifted
            ' by MaxCurvasModulacion when above 0. Example with MaxCurvasModulacion 4: a
            ' NumCurvaDisp of 3 becomes 7 and a ncTermoclina of 0 stays 0.
            If Not IsDBNull(ModeloImportar.MC_DGEmbalses.Rows(i)("NumCurvaDisp")) AndAlso ModeloImportar.MC_DGEmbalses.Rows(i)("NumCurvaDisp") > 0 Then
                ModeloImportar.MC_DGEmbalses.Rows(i)("NumCurvaDisp") = ModeloImportar.MC_DGEmbalses.Rows(i)("NumCurvaDisp") + MaxCurvasModulacion
            End If
            If Not IsDBNull(ModeloImportar.MC_DGEmbalses.Rows(i)("ncQentEpi")) AndAlso ModeloImportar.MC_DGEmbalses.Rows(i)("ncQentEpi") > 0 Then
                ModeloImportar.MC_DGEmbalses.Rows(i)("ncQentEpi") = ModeloImportar.MC_DGEmbalses.Rows(i)("ncQentEpi") + MaxCurvasModulacion
            End If
            If Not IsDBNull(ModeloImportar.MC_DGEmbalses.Rows(i)("ncQsalEpi")) AndAlso ModeloImportar.MC_DGEmbalses.Rows(i)("ncQsalEpi") > 0 Then
                ModeloImportar.MC_DGEmbalses.Rows(i)("ncQsalEpi") = ModeloImportar.MC_DGEmbalses.Rows(i)("ncQsalEpi") + MaxCurvasModulacion
            End If
            If Not IsDBNull(ModeloImportar.MC_DGEmbalses.Rows(i)("ncTermoclina")) AndAlso ModeloImportar.MC_DGEmbalses.Rows(i)("ncTermoclina") > 0 Then
                ModeloImportar.MC_DGEmbalses.Rows(i)("ncTermoclina") = ModeloImportar.MC_DGEmbalses.Rows(i)("ncTermoclina") + MaxCurvasModulacion
            End If
            ModeloInicial.MC_DGEmbalses.Rows.Add(ModeloImportar.MC_DGEmbalses.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.MC_DGEmbalses)

        RaiseEvent Progreso("Actualizando tabla 'MC_OxigenoDisuelto'...")

        For i = 0 To ModeloImportar.MC_OxigenoDisuelto.Rows.Count - 1
            ModeloImportar.MC_OxigenoDisuelto.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.MC_OxigenoDisuelto.Rows(i)("gtCodOrigen") = ModeloImportar.MC_OxigenoDisuelto.Rows(i)("gtCodOrigen") + MaxCodElemento
            ' Three curve links, each shifted by the curve offset only when set.
            If Not IsDBNull(ModeloImportar.MC_OxigenoDisuelto.Rows(i)("ncVariacRadAtm")) AndAlso ModeloImportar.MC_OxigenoDisuelto.Rows(i)("ncVariacRadAtm") > 0 Then
                ModeloImportar.MC_OxigenoDisuelto.Rows(i)("ncVariacRadAtm") = ModeloImportar.MC_OxigenoDisuelto.Rows(i)("ncVariacRadAtm") + MaxCurvasModulacion
            End If
            If Not IsDBNull(ModeloImportar.MC_OxigenoDisuelto.Rows(i)("ncVariacFotop")) AndAlso ModeloImportar.MC_OxigenoDisuelto.Rows(i)("ncVariacFotop") > 0 Then
                ModeloImportar.MC_OxigenoDisuelto.Rows(i)("ncVariacFotop") = ModeloImportar.MC_OxigenoDisuelto.Rows(i)("ncVariacFotop") + MaxCurvasModulacion
            End If
            If Not IsDBNull(ModeloImportar.MC_OxigenoDisuelto.Rows(i)("ncVariacVelocVto")) AndAlso ModeloImportar.MC_OxigenoDisuelto.Rows(i)("ncVariacVelocVto") > 0 Then
                ModeloImportar.MC_OxigenoDisuelto.Rows(i)("ncVariacVelocVto") = ModeloImportar.MC_OxigenoDisuelto.Rows(i)("ncVariacVelocVto") + MaxCurvasModulacion
            End If

            ModeloInicial.MC_OxigenoDisuelto.Rows.Add(ModeloImportar.MC_OxigenoDisuelto.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.MC_OxigenoDisuelto)

        RaiseEvent Progreso("Actualizando tabla 'MC_TAuxArchivos'...")

        For i = 0 To ModeloImportar.MC_TAuxArchivos.Rows.Count - 1
            ModeloImportar.MC_TAuxArchivos.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' In this table the element code is in CodDato.
            ModeloImportar.MC_TAuxArchivos.Rows(i)("CodDato") = ModeloImportar.MC_TAuxArchivos.Rows(i)("CodDato") + MaxCodElemento
            ModeloInicial.MC_TAuxArchivos.Rows.Add(ModeloImportar.MC_TAuxArchivos.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.MC_TAuxArchivos)

        RaiseEvent Progreso("Actualizando tabla 'MC_TAuxCargaContDifusa'...")

        For i = 0 To ModeloImportar.MC_TAuxCargaContDifusa.Rows.Count - 1
            ModeloImportar.MC_TAuxCargaContDifusa.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' codOrigen is shifted by the element offset.
            ModeloImportar.MC_TAuxCargaContDifusa.Rows(i)("codOrigen") = ModeloImportar.MC_TAuxCargaContDifusa.Rows(i)("codOrigen") + MaxCodElemento
            ModeloInicial.MC_TAuxCargaContDifusa.Rows.Add(ModeloImportar.MC_TAuxCargaContDifusa.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.MC_TAuxCargaContDifusa)

        RaiseEvent Progreso("Actualizando tabla 'MC_TAuxUmbralAlarma'...")

        For i = 0 To ModeloImportar.MC_TAuxUmbralAlarma.Rows.Count - 1
            ModeloImportar.MC_TAuxUmbralAlarma.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' Here the column is spelled CodOrigen, shifted by the element offset.
            ModeloImportar.MC_TAuxUmbralAlarma.Rows(i)("CodOrigen") = ModeloImportar.MC_TAuxUmbralAlarma.Rows(i)("CodOrigen") + MaxCodElemento
            ModeloInicial.MC_TAuxUmbralAlarma.Rows.Add(ModeloImportar.MC_TAuxUmbralAlarma.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.MC_TAuxUmbralAlarma)

        RaiseEvent Progreso("Actualizando tabla 'MC_Temperatura'...")

        For i = 0 To ModeloImportar.MC_Temperatura.Rows.Count - 1
            ModeloImportar.MC_Temperatura.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.MC_Temperatura.Rows(i)("gtCodOrigen") = ModeloImportar.MC_Temperatura.Rows(i)("gtCodOrigen") + MaxCodElemento
            ' numeroCurva is a curve link, so it takes MaxCurvasModulacion when above 0.
            If Not IsDBNull(ModeloImportar.MC_Temperatura.Rows(i)("numeroCurva")) AndAlso ModeloImportar.MC_Temperatura.Rows(i)("numeroCurva") > 0 Then
                ModeloImportar.MC_Temperatura.Rows(i)("numeroCurva") = ModeloImportar.MC_Temperatura.Rows(i)("numeroCurva") + MaxCurvasModulacion
            End If
            ModeloInicial.MC_Temperatura.Rows.Add(ModeloImportar.MC_Temperatura.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.MC_Temperatura)

        RaiseEvent Progreso("Actualizando tabla 'RecargaArtif'...")

        For i = 0 To ModeloImportar.RecargaArtif.Rows.Count - 1
            ModeloImportar.RecargaArtif.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.RecargaArtif.Rows(i)("CodElemento") = ModeloImportar.RecargaArtif.Rows(i)("CodElemento") + MaxCodElemento
            ' CodAcuifDestino is an element link, shifted only when set.
            If Not IsDBNull(ModeloImportar.RecargaArtif.Rows(i)("CodAcuifDestino")) AndAlso ModeloImportar.RecargaArtif.Rows(i)("CodAcuifDestino") > 0 Then
                ModeloImportar.RecargaArtif.Rows(i)("CodAcuifDestino") = ModeloImportar.RecargaArtif.Rows(i)("CodAcuifDestino") + MaxCodElemento
            End If
            ModeloInicial.RecargaArtif.Rows.Add(ModeloImportar.RecargaArtif.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.RecargaArtif)

        RaiseEvent Progreso("Actualizando tabla 'RK_Estadisticas'...")

        For i = 0 To ModeloImportar.RK_Estadisticas.Rows.Count - 1
            ModeloImportar.RK_Estadisticas.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.RK_Estadisticas.Rows(i)("CodElemento") = ModeloImportar.RK_Estadisticas.Rows(i)("CodElemento") + MaxCodElemento
            ModeloInicial.RK_Estadisticas.Rows.Add(ModeloImportar.RK_Estadisticas.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.RK_Estadisticas)


        RaiseEvent Progreso("Actualizando tabla 'TAuxAccElem'...")

        For i = 0 To ModeloImportar.TAuxAccElem.Rows.Count - 1
            ModeloImportar.TAuxAccElem.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' As in AcuifAEPozos, the element code is in CodAcu.
            ModeloImportar.TAuxAccElem.Rows(i)("CodAcu") = ModeloImportar.TAuxAccElem.Rows(i)("CodAcu") + MaxCodElemento
            ModeloInicial.TAuxAccElem.Rows.Add(ModeloImportar.TAuxAccElem.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.TAuxAccElem)


        RaiseEvent Progreso("Actualizando tabla 'TAuxArchivos'...")

        For i = 0 To ModeloImportar.TAuxArchivos.Rows.Count - 1
            ModeloImportar.TAuxArchivos.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' CodDato is shifted by the element offset, as in MC_TAuxArchivos.
            ModeloImportar.TAuxArchivos.Rows(i)("CodDato") = ModeloImportar.TAuxArchivos.Rows(i)("CodDato") + MaxCodElemento
            ModeloInicial.TAuxArchivos.Rows.Add(ModeloImportar.TAuxArchivos.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.TAuxArchivos)

        ' The progress text says TAuxGeomEmbalse, while the table copied is TAuxGeomEmb.
        RaiseEvent Progreso("Actualizando tabla 'TAuxGeomEmbalse'...")

        For i = 0 To ModeloImportar.TAuxGeomEmb.Rows.Count - 1
            ModeloImportar.TAuxGeomEmb.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.TAuxGeomEmb.Rows(i)("CodElemento") = ModeloImportar.TAuxGeomEmb.Rows(i)("CodElemento") + MaxCodElemento
            ModeloInicial.TAuxGeomEmb.Rows.Add(ModeloImportar.TAuxGeomEmb.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.TAuxGeomEmb)

        RaiseEvent Progreso("Actualizando tabla 'TAuxInfoAnex'...")

        For i = 0 To ModeloImportar.TAuxInfoAnex.Rows.Count - 1
            ModeloImportar.TAuxInfoAnex.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.TAuxInfoAnex.Rows(i)("CodElemento") = ModeloImportar.TAuxInfoAnex.Rows(i)("CodElemento") + MaxCodElemento
            ModeloInicial.TAuxInfoAnex.Rows.Add(ModeloImportar.TAuxInfoAnex.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.TAuxInfoAnex)

        RaiseEvent Progreso("Actualizando tabla 'TAuxMensualHistor'...")

        For i = 0 To ModeloImportar.TAuxMensualHistor.Rows.Count - 1
            ModeloImportar.TAuxMensualHistor.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.TAuxMensualHistor.Rows(i)("CodElemento") = ModeloImportar.TAuxMensualHistor.Rows(i)("CodElemento") + MaxCodElemento
            ModeloInicial.TAuxMensualHistor.Rows.Add(ModeloImportar.TAuxMensualHistor.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.TAuxMensualHistor)

        RaiseEvent Progreso("Actualizando tabla 'TAuxMensualMedio'...")

        For i = 0 To ModeloImportar.TAuxMensualMedio.Rows.Count - 1
            ModeloImportar.TAuxMensualMedio.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.TAuxMensualMedio.Rows(i)("CodElemento") = ModeloImportar.TAuxMensualMedio.Rows(i)("CodElemento") + MaxCodElemento
            ModeloInicial.TAuxMensualMedio.Rows.Add(ModeloImportar.TAuxMensualMedio.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.TAuxMensualMedio)

        RaiseEvent Progreso("Actualizando tabla 'TAuxParCont'...")

        For i = 0 To ModeloImportar.TAuxParCont.Rows.Count - 1
            ModeloImportar.TAuxParCont.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' CodAcu again holds the element code.
            ModeloImportar.TAuxParCont.Rows(i)("CodAcu") = ModeloImportar.TAuxParCont.Rows(i)("CodAcu") + MaxCodElemento
            ModeloInicial.TAuxParCont.Rows.Add(ModeloImportar.TAuxParCont.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.TAuxParCont)


        RaiseEvent Progreso("Actualizando tabla 'TomaDemanda'...")

        For i = 0 To ModeloImportar.TomaDemanda.Rows.Count - 1
            ModeloImportar.TomaDemanda.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.TomaDemanda.Rows(i)("CodElemento") = ModeloImportar.TomaDemanda.Rows(i)("CodElemento") + MaxCodElemento
            ' pElemRetorno is an element link; gtIndAlarma below is an alarm link with the alarm
            ' offset.
            If Not IsDBNull(ModeloImportar.TomaDemanda.Rows(i)("pElemRetorno")) AndAlso ModeloImportar.TomaDemanda.Rows(i)("pElemRetorno") > 0 Then
                ModeloImportar.TomaDemanda.Rows(i)("pElemRetorno") = ModeloImportar.TomaDemanda.Rows(i)("pElemRetorno") + MaxCodElemento
            End If
            If Not IsDBNull(ModeloImportar.TomaDemanda.Rows(i)("gtIndAlarma")) AndAlso ModeloImportar.TomaDemanda.Rows(i)("gtIndAlarma") > 0 Then
                ModeloImportar.TomaDemanda.Rows(i)("gtIndAlarma") = ModeloImportar.TomaDemanda.Rows(i)("gtIndAlarma") + MaxAlarmas
            End If
            ModeloInicial.TomaDemanda.Rows.Add(ModeloImportar.TomaDemanda.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.TomaDemanda)

        RaiseEvent Progreso("Actualizando tabla 'TAuxIAEmbalses'...")

        For i = 0 To ModeloImportar.TAuxIAEmbalses.Rows.Count - 1
            ModeloImportar.TAuxIAEmbalses.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' In this table CodElemento is shifted by the alarm offset, while gtCodEmbalse takes
            ' the element offset.
            ModeloImportar.TAuxIAEmbalses.Rows(i)("CodElemento") = ModeloImportar.TAuxIAEmbalses.Rows(i)("CodElemento") + MaxAlarmas
            ModeloImportar.TAuxIAEmbalses.Rows(i)("gtCodEmbalse") = ModeloImportar.TAuxIAEmbalses.Rows(i)("gtCodEmbalse") + MaxCodElemento
            ModeloInicial.TAuxIAEmbalses.Rows.Add(ModeloImportar.TAuxIAEmbalses.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.TAuxIAEmbalses)

        RaiseEvent Progreso("Actualizando tabla 'TAuxIAVolCoef'...")

        For i = 0 To ModeloImportar.TAuxIAVolCoef.Rows.Count - 1
            ModeloImportar.TAuxIAVolCoef.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' CodElemento here is shifted by MaxAlarmas as well.
            ModeloImportar.TAuxIAVolCoef.Rows(i)("CodElemento") = ModeloImportar.TAuxIAVolCoef.Rows(i)("CodElemento") + MaxAlarmas
            ModeloInicial.TAuxIAVolCoef.Rows.Add(ModeloImportar.TAuxIAVolCoef.Rows(i).ItemArray)
        Next
        ' Last table of this step. The Gis tables are copied later by ActualizaGrafoDB, after the
        ' user has placed the drawing.
        ModeloInicial.UpdateDataTable(ModeloInicial.TAuxIAVolCoef)


    End Sub


    ''' <summary>
    ''' Places the imported drawing relative to the existing one. It measures each scenario's
    ''' bounding box from element positions, label positions and point positions, shows the
    ''' Posicionar dialog with both boxes, reads how far the user moved the imported box and the
    ''' scale typed in txtDeltaL, then shifts, scales and copies the imported Gis_Elementos and
    ''' Gis_Puntos rows into the receiving tables.
    ''' </summary>
    Public Sub ActualizaGrafoDB(BaseDatosInicial As String, BaseDatosImportar As String)
        Dim Tbl As DataTable
        Dim TambTopo, TambTopoAUX As RectangleF
        Dim TamIni, TamIniAux, TamFin, TamFinAux As Double
        Dim i As Integer


        ' The progress display is closed before the modal dialog and reopened after it.
        RaiseEvent ProgresoCerrar()

        'Extraer dimensiones:
        TambTopo = New RectangleF
        TambTopoAUX = New RectangleF
        Tbl = ModeloInicial.Gis_Elementos
        ' Left edge of the receiving drawing: the smallest of element X, label NombrePosX and
        ' point X. The right edge is the largest of the same, and Width is their difference.
        ' Example: elements 10..50, labels 5..55 and points 0..40 give X 0 and Width 55.
        TamIni = Tbl.AsEnumerable.Min(Function(o) Math.Min(o("X"), o("NombrePosX")))
        TamIniAux = ModeloInicial.Gis_Puntos.AsEnumerable.Min(Function(o) o("X"))
        TambTopo.X = Math.Min(TamIni, TamIniAux)
        TamFin = ModeloInicial.Gis_Elementos.AsEnumerable.Max(Function(o) Math.Max(o("X"), o("NombrePosX")))
        TamFinAux = ModeloInicial.Gis_Puntos.AsEnumerable.Max(Function(o) o("X"))
        TambTopo.Width = Math.Max(TamFin, TamFinAux) - TambTopo.X
        ' The same calculation for the vertical extent, from Y, NombrePosY and point Y.
        TamIni = ModeloInicial.Gis_Elementos.AsEnumerable.Min(Function(o) Math.Min(o("Y"), o("NombrePosY")))
        TamIniAux = ModeloInicial.Gis_Puntos.AsEnumerable.Min(Function(o) o("Y"))
        TambTopo.Y = Math.Min(TamIni, TamIniAux)
        TamFin = ModeloInicial.Gis_Elementos.AsEnumerable.Max(Function(o) Math.Max(o("Y"), o("NombrePosY")))
        TamFinAux = ModeloInicial.Gis_Puntos.AsEnumerable.Max(Function(o) o("Y"))
        TambTopo.Height = Math.Max(TamFin, TamFinAux) - TambTopo.Y
        ' The imported box is measured the same way from the imported tables, before any of their
        ' rows are moved. DX, DY and the scaling below are relative to this box.
        Tbl = ModeloImportar.Gis_Elementos
        TamIni = Tbl.AsEnumerable.Min(Function(o) Math.Min(o("X"), o("NombrePosX")))
        TamIniAux = ModeloImportar.Gis_Puntos.AsEnumerable.Min(Function(o) o("X"))
        TambTopoAUX.X = Math.Min(TamIni, TamIniAux)
        TamFin = ModeloImportar.Gis_Elementos.AsEnumerable.Max(Function(o) Math.Max(o("X"), o("NombrePosX")))
        TamFinAux = ModeloImportar.Gis_Puntos.AsEnumerable.Max(Function(o) o("X"))
        TambTopoAUX.Width = Math.Max(TamFin, TamFinAux) - TambTopoAUX.X
        TamIni = ModeloImportar.Gis_Elementos.AsEnumerable.Min(Function(o) Math.Min(o("Y"), o("NombrePosY")))
        TamIniAux = ModeloImportar.Gis_Puntos.AsEnumerable.Min(Function(o) o("Y"))
        TambTopoAUX.Y = Math.Min(TamIni, TamIniAux)
        TamFin = ModeloImportar.Gis_Elementos.AsEnumerable.Max(Function(o) Math.Max(o("Y"), o("NombrePosY")))
        TamFinAux = ModeloImportar.Gis_Puntos.AsEnumerable.Max(Function(o) o("Y"))
        TambTopoAUX.Height = Math.Max(TamFin, TamFinAux) - TambTopoAUX.Y

        ' The dialog receives both boxes. The user moves rcImportar and types a scale factor into
        ' txtDeltaL.
        Dim f As New Posicionar
        f.rcInicial.Location = TambTopo.Location
        f.rcInicial.Size = TambTopo.Size
        f.rcImportar.Location = TambTopoAUX.Location
        f.rcImportar.Size = TambTopoAUX.Size

        f.ShowDialog()
        Dim DX As Single, DY As Single, DL As Single

        ' DX and DY are how far the user moved the imported box's top-left corner. A dialog closed
        ' without moving it gives 0 for both.
        DX = f.rcImportar.X - TambTopoAUX.X
        DY = f.rcImportar.Y - TambTopoAUX.Y
        ' Val reads only '.' as a decimal separator, so a typed comma is replaced first. Text that
        ' Val cannot read gives 0, which would put every imported point on the box's new corner.
        DL = Val(f.txtDeltaL.Text.Replace(",", "."))


        ' The progress display comes back once the dialog has closed.
        RaiseEvent ProgresoAbrir()
        RaiseEvent Progreso("Actualizando topología Gis_Elementos...")

        For i = 0 To ModeloImportar.Gis_Elementos.Rows.Count - 1
            ModeloImportar.Gis_Elementos.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ' Shifted with the same element offset as the element rows, so each position row stays
            ' tied to its copied element.
            ModeloImportar.Gis_Elementos.Rows(i)("CodElemento") = ModeloImportar.Gis_Elementos.Rows(i)("CodElemento") + MaxCodElemento
            ' Each coordinate is scaled by DL about the box's original corner, then moved by DX.
            ' Example: box X 100, user moves it to 300 (DX 200), DL 0.5, point X 140 gives 100 +
            ' 200 + 40 × 0.5 = 320. With DL 1 the move is a pure shift.
            ModeloImportar.Gis_Elementos.Rows(i)("X") = TambTopoAUX.X + DX + (ModeloImportar.Gis_Elementos.Rows(i)("X") - TambTopoAUX.X) * DL
            ' The vertical coordinate gets the same transform, with DY and the box's original Y.
            ModeloImportar.Gis_Elementos.Rows(i)("Y") = TambTopoAUX.Y + DY + (ModeloImportar.Gis_Elementos.Rows(i)("Y") - TambTopoAUX.Y) * DL

            ' The edited row is copied into the receiving table, as in the element and
            ' dependent-table steps.
            ModeloInicial.Gis_Elementos.Rows.Add(ModeloImportar.Gis_Elementos.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.Gis_Elementos)

        RaiseEvent Progreso("Actualizando topología Gis_Puntos...")
        ' Points get the same scenario, code shift and coordinate transform as the elements, so
        ' lines stay attached to the elements they join.
        For i = 0 To ModeloImportar.Gis_Puntos.Rows.Count - 1
            ModeloImportar.Gis_Puntos.Rows(i)("CodEscenario") = ModeloInicial.CodEscenario
            ModeloImportar.Gis_Puntos.Rows(i)("CodElemento") = ModeloImportar.Gis_Puntos.Rows(i)("CodElemento") + MaxCodElemento
            ModeloImportar.Gis_Puntos.Rows(i)("X") = TambTopoAUX.X + DX + (ModeloImportar.Gis_Puntos.Rows(i)("X") - TambTopoAUX.X) * DL
            ModeloImportar.Gis_Puntos.Rows(i)("Y") = TambTopoAUX.Y + DY + (ModeloImportar.Gis_Puntos.Rows(i)("Y") - TambTopoAUX.Y) * DL

            ModeloInicial.Gis_Puntos.Rows.Add(ModeloImportar.Gis_Puntos.Rows(i).ItemArray)
        Next
        ModeloInicial.UpdateDataTable(ModeloInicial.Gis_Puntos)

        ' Closes the progress display once both Gis tables have been saved.
        RaiseEvent ProgresoCerrar()

    End Sub


    ''' <summary>
    ''' Placement step that works on the XML topology files named in each scenario row instead of
    ''' the Gis tables. It locates both files, measures their posX/posY extents, lets the user place
    ''' the imported drawing, moves and scales every posX, posY, X and Y value, shifts element
    ''' references by the receiving model's MaxCodElemento, moves the imported entries into the
    ''' receiving file's matching containers, and saves the receiving file in place.
    ''' </summary>
    Public Sub ActualizaGrafo(BaseDatosInicial As String, BaseDatosImportar As String)
        Dim DirEscInicial, DirEscImportar, CadInicial, CadImportar As String

        Dim FilaIni As DataRow, FilaImp As DataRow

        Dim XMLIni, XMLImp As XDocument
        Dim TEmbCircIni, TEmbCircImp As RectangleF
        Dim QCX, QCY As IEnumerable(Of XElement)
        Dim DX As Single, DY As Single, DL As Single

        DirEscInicial = Path.GetDirectoryName(BaseDatosInicial)
        DirEscImportar = Path.GetDirectoryName(BaseDatosImportar)

        ' First throws if no Escenarios row has the code, so both scenario codes must exist in
        ' their tables.
        FilaIni = ModeloInicial.Escenarios.AsEnumerable.Where(Function(e) e.Item("CodEscenario") = ModeloInicial.CodEscenario).First
        FilaImp = ModeloImportar.Escenarios.AsEnumerable.Where(Function(e) e.Item("CodEscenario") = ModeloImportar.CodEscenario).First
        RaiseEvent ProgresoCerrar()

        ' A file path is the database folder, then the scenario's PathEscenario, then ArchTopo.
        ' DirEscInicial keeps the scenario folder, so the save at the end writes back to the file
        ' that was loaded.
        DirEscInicial = Path.Combine(DirEscInicial, FilaIni.Item("PathEscenario"))
        CadInicial = Path.Combine(DirEscInicial, FilaIni.Item("ArchTopo"))
        CadImportar = Path.Combine(Path.Combine(DirEscImportar, FilaImp.Item("PathEscenario")), FilaImp.Item("ArchTopo"))

        ' Both documents are edited in memory; only the receiving one is saved.
        XMLIni = XDocument.Load(CadInicial)
        XMLImp = XDocument.Load(CadImportar)


        'Determinamos el tamaño del grafo inicial y del a añadir
        'Cargar las posiciones

        TEmbCircIni = New RectangleF
        TEmbCircImp = New RectangleF

        ' Commas are turned into dots so Val, which reads only '.', parses the values. The element
        ' text in the document itself is changed.
        QCX = XMLIni.Descendants(XName.Get("posX", ""))
        QCY = XMLIni.Descendants(XName.Get("posY", ""))
        For Each DC In QCX
            DC.Value = DC.Value.Replace(",", ".")
        Next
        For Each DC In QCY
            DC.Value = DC.Value.Replace(",", ".")
        Next
        ' A receiving file without any posX gets an empty box at the origin. The posX count alone
        ' decides, and posY is assumed to follow it.
        If QCX.Count = 0 Then
            TEmbCircIni.Width = 0
            TEmbCircIni.X = 0
            TEmbCircIni.Height = 0
            TEmbCircIni.Y = 0
        Else
            ' Extent is the largest value minus the smallest, and the box's corner is at the
            ' smallest. Example: posX 20, 80 and 50 give X 20 and Width 60.
            TEmbCircIni.Width = QCX.Max(Function(o) Val(o.Value)) - QCX.Min(Function(o) Val(o.Value))
            TEmbCircIni.X = QCX.Min(Function(o) Val(o.Value))
            TEmbCircIni.Height = QCY.Max(Function(o) Val(o.Value)) - QCY.Min(Function(o) Val(o.Value))
            TEmbCircIni.Y = QCY.Min(Function(o) Val(o.Value))

        End If

        ' The imported file is normalised the same way before its box is measured.
        QCX = XMLImp.Descendants(XName.Get("posX", ""))
        QCY = XMLImp.Descendants(XName.Get("posY", ""))
        For Each DC In QCX
            DC.Value = DC.Value.Replace(",", ".")
        Next
        For Each DC In QCY
            DC.Value = DC.Value.Replace(",", ".")
        Next
        ' Measured with no count check, unlike the receiving box above.
        TEmbCircImp.Width = QCX.Max(Function(o) Val(o.Value)) - QCX.Min(Function(o) Val(o.Value))
        TEmbCircImp.X = QCX.Min(Function(o) Val(o.Value))
        TEmbCircImp.Height = QCY.Max(Function(o) Val(o.Value)) - QCY.Min(Function(o) Val(o.Value))
        TEmbCircImp.Y = QCY.Min(Function(o) Val(o.Value))

        'Abrimos formulario con las dos figuras
        Dim f As New Posicionar
        ' The dialog gets both boxes, as in ActualizaGrafoDB.
        f.rcInicial.Location = TEmbCircIni.Location
        f.rcInicial.Size = TEmbCircIni.Size
        f.rcImportar.Location = TEmbCircImp.Location
        f.rcImportar.Size = TEmbCircImp.Size

        f.ShowDialog()

        ' Offset of the moved box's corner from its original corner, plus the typed scale with
        ' commas turned into dots.
        DX = f.rcImportar.X - TEmbCircImp.X
        DY = f.rcImportar.Y - TEmbCircImp.Y
        DL = Val(f.txtDeltaL.Text.Replace(",", "."))

        'Modificamos las coordenadas del topológico a importar

        RaiseEvent ProgresoAbrir()
        RaiseEvent Progreso("Actualizando grafo topología...")

        ' Queried again. Descendants is evaluated lazily, so each loop walks the document as it is
        ' at that moment.
        QCX = XMLImp.Descendants(XName.Get("posX", ""))
        QCY = XMLImp.Descendants(XName.Get("posY", ""))

        For Each DC In QCX
            ' The same shift-and-scale as in ActualizaGrafoDB, about the imported box's original
            ' corner. The resulting Double is written back as the element's text.
            DC.Value = TEmbCircImp.X + DX + (Val(DC.Value) - TEmbCircImp.X) * DL
        Next

        For Each DC In QCY
            DC.Value = TEmbCircImp.Y + DY + (Val(DC.Value) - TEmbCircImp.Y) * DL
        Next


        ' X and Y elements get the comma fix and the same transform in a single pass, because they
        ' were not normalised earlier.
        QCX = XMLImp.Descendants(XName.Get("X", ""))
        QCY = XMLImp.Descendants(XName.Get("Y", ""))

        For Each DC In QCX
            DC.Value = DC.Value.Replace(",", ".")
            DC.Value = TEmbCircImp.X + DX + (Val(DC.Value) - TEmbCircImp.X) * DL
        Next

        For Each DC In QCY
            DC.Value = DC.Value.Replace(",", ".")
            DC.Value = TEmbCircImp.Y + DY + (Val(DC.Value) - TEmbCircImp.Y) * DL
        Next

        'Modifcamos todas las referencias a elementos que tenemos que estra en la inicial

        For Each X In XMLImp.Descendants(XName.Get("gfCodSig", ""))
            ' Adding a number to the element's text makes late binding read the text as a number,
            ' so 5 with MaxCodElemento 120 is written back as 125. Here the offset comes from the
            ' context itself rather than from the cached field.
            X.Value = X.Value + ModeloInicial.MaxCodElemento
        Next

        ' Node references are shifted with the same offset, so they point at the shifted element
        ' codes.
        For Each X In XMLImp.Descendants(XName.Get("NudoDestino", ""))
            X.Value = X.Value + ModeloInicial.MaxCodElemento
        Next

        For Each X In XMLImp.Descendants(XName.Get("NudoOrigen", ""))
            X.Value = X.Value + ModeloInicial.MaxCodElemento
        Next

        For Each X In XMLImp.Descendants(XName.Get("ConecSec1", ""))
            ' A value of -1 is left as it is; any other connection value is shifted.
            If Not X.Value = -1 Then
                X.Value = X.Value + ModeloInicial.MaxCodElemento
            End If

        Next

        For Each X In XMLImp.Descendants(XName.Get("ConecSec2", ""))
            If Not X.Value = -1 Then
                X.Value = X.Value + ModeloInicial.MaxCodElemento
            End If

        Next

        'añadimos los elementos al esquema inicial
        XMLIni.Elements(XName.Get("Esquema", "")).Elements(XName.Get("Elementos", "")).Elements(XName.Get("Nudo", "")).First.Add(XMLImp.Descendants(XName.Get("Nudo", "")).Elements)
        XMLIni.Elements(XName.Get("Esquema", "")).Elements(XName.Get("Elementos", "")).Elements(XName.Get("Embalse", "")).First.Add(XMLImp.Descendants(XName.Get("Embalse", "")).Elements)
        XMLIni.Elements(XName.Get("Esquema", "")).Elements(XName.Get("Elementos", "")).Elements(XName.Get("Aportacion", "")).First.Add(XMLImp.Descendants(XName.Get("Aportacion", "")).Elements)
        XMLIni.Elements(XName.Get("Esquema", "")).Elements(XName.Get("Elementos", "")).Elements(XName.Get("Demanda", "")).First.Add(XMLImp.Descendants(XName.Get("Demanda", "")).Elements)
        XMLIni.Elements(XName.Get("Esquema", "")).Elements(XName.Get("Elementos", "")).Elements(XName.Get("Conduccion1", "")).First.Add(XMLImp.Descendants(XName.Get("Conduccion1", "")).Elements)
        XMLIni.Elements(XName.Get("Esquema", "")).Elements(XName.Get("Elementos", "")).Elements(XName.Get("Conduccion2", "")).First.Add(XMLImp.Descendants(XName.Get("Conduccion2", "")).Elements)
        XMLIni.Elements(XName.Get("Esquema", "")).Elements(XName.Get("Elementos", "")).Elements(XName.Get("Conduccion3", "")).First.Add(XMLImp.Descendants(XName.Get("Conduccion3", "")).Elements)
        XMLIni.Elements(XName.Get("Esquema", "")).Elements(XName.Get("Elementos", "")).Elements(XName.Get("Conduccion4", "")).First.Add(XMLImp.Descendants(XName.Get("Conduccion4", "")).Elements)
        XMLIni.Elements(XName.Get("Esquema", "")).Elements(XName.Get("Elementos", "")).Elements(XName.Get("Conduccion5", "")).First.Add(XMLImp.Descendants(XName.Get("Conduccion5", "")).Elements)
        XMLIni.Elements(XName.Get("Esquema", "")).Elements(XName.Get("Elementos", "")).Elements(XName.Get("Acuifero", "")).First.Add(XMLImp.Descendants(XName.Get("Acuifero", "")).Elements)
        XMLIni.Elements(XName.Get("Esquema", "")).Elements(XName.Get("Elementos", "")).Elements(XName.Get("Centralhidro", "")).First.Add(XMLImp.Descendants(XName.Get("Centralhidro", "")).Elements)
        XMLIni.Elements(XName.Get("Esquema", "")).Elements(XName.Get("Elementos", "")).Elements(XName.Get("Retorno", "")).First.Add(XMLImp.Descendants(XName.Get("Retorno", "")).Elements)
        XMLIni.Elements(XName.Get("Esquema", "")).Elements(XName.Get("Elementos", "")).Elements(XName.Get("Union", "")).First.Add(XMLImp.Descendants(XName.Get("Union", "")).Elements)
        XMLIni.Elements(XName.Get("Esquema", "")).Elements(XName.Get("Elementos", "")).Elements(XName.Get("Recarga", "")).First.Add(XMLImp.Descendants(XName.Get("Recarga", "")).Elements)
        XMLIni.Elements(XName.Get("Esquema", "")).Elements(XName.Get("Elementos", "")).Elements(XName.Get("Bombeo", "")).First.Add(XMLImp.Descendants(XName.Get("Bombeo", "")).Elements)
        XMLIni.Elements(XName.Get("Esquema", "")).Elements(XName.Get("Elementos", "")).Elements(XName.Get("Toma", "")).First.Add(XMLImp.Descendants(XName.Get("Toma", "")).Elements)

        ' Overwrites the receiving topology file; the imported file is never written.
        XMLIni.Save(Path.Combine(DirEscInicial, FilaIni.Item("ArchTopo")))
    End Sub

    ''' <summary>
    ''' Builds an in-memory element for one element row and adds it to the model's collection under
    ''' its CodElemento. The class is chosen by CodTipoElem: the b variants of the Acuifero types
    ''' share the class of their base type, and the three Conduccion types share one class told
    ''' apart by SubTipo. Every branch sets the same fields from the row: scenario, code, type, name
    ''' from NomElem, both nodes and NumUser.
    ''' </summary>
    Public Sub AddElemento(elem As DataRow)
        ' Declared as Object so the comparisons with the enum values below are late bound and work
        ' with whatever numeric type the row holds.
        Dim NumTipoElem As Object
        Try


            NumTipoElem = elem("CodTipoElem")

            ' Both Acuifero4 and Acuifero4b create an Acuifero4. CodTipoElemento keeps the row's
            ' own type, so the b variant is still recorded on the object.
            If NumTipoElem = AQTData.Data.TipoElemento.Acuifero4 OrElse NumTipoElem = AQTData.Data.TipoElemento.Acuifero4b Then
                Dim A As New AquaTool.Elementos.Acuifero4(Modelo)
                ' Data is set first, right after construction, in every branch.
                A.Data = Datos
                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                ' When called from ActualizaListaElementos, the node codes are already shifted and
                ' never null.
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ' Keyed by the shifted code, so imported elements do not collide with the
                ' receiving scenario's elements, whose codes are at most MaxCodElemento.
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.Acuifero11 Then
                Dim A As New AquaTool.Elementos.Acuifero11(Modelo)
                A.Data = Datos

                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.Acuifero7 Then
                Dim A As New AquaTool.Elementos.Acuifero7(Modelo)
                A.Data = Datos
                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.Acuifero7b Then
                ' Acuifero7b rows are built with the Acuifero7 class; the row's type is kept in
                ' CodTipoElemento.
                Dim A As New AquaTool.Elementos.Acuifero7(Modelo)
                A.Data = Datos

                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.Acuifero8 Then
                Dim A As New AquaTool.Elementos.Acuifero8(Modelo)
                A.Data = Datos

                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.Acuifero8b Then
                ' Acuifero8b rows are built with the Acuifero8 class.
                Dim A As New AquaTool.Elementos.Acuifero8(Modelo)
                A.Data = Datos
                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.Acuifero1 Then
                Dim A As New AquaTool.Elementos.Acuifero1(Modelo)
                A.Data = Datos
                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.Aportacion Then
                Dim A As New AquaTool.Elementos.Aportacion(Modelo)
                A.Data = Datos
                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.Nudo_consumo OrElse NumTipoElem = AQTData.Data.TipoElemento.Nudo_natural Then
                ' Consumption and natural nodes both become Nudo objects, and the row's type tells
                ' them apart.
                Dim A As New AquaTool.Elementos.Nudo(Modelo)
                A.Data = Datos
                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.BombeoAdicional Then
                Dim A As New AquaTool.Elementos.BombeoAdicional(Modelo)
                A.Data = Datos

                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.CentralHidro Then
                ' CentralHidro rows build a CentralHidroelectrica object.
                Dim A As New AquaTool.Elementos.CentralHidroelectrica(Modelo)
                A.Data = Datos
                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.ConduccionAbastecimiento Then
                Dim A As New AquaTool.Elementos.Conduccion(Modelo)
                A.Data = Datos
                ' The three conduction types share one class and differ in the SubTipo set here,
                ' which matches the row's CodTipoElem.
                A.SubTipo = AQTData.Data.TipoElemento.ConduccionAbastecimiento
                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.ConduccionCanalCota Then
                Dim A As New AquaTool.Elementos.Conduccion(Modelo)
                A.Data = Datos
                A.SubTipo = AQTData.Data.TipoElemento.ConduccionCanalCota
                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.ConduccionCanalQ Then
                Dim A As New AquaTool.Elementos.Conduccion(Modelo)
                A.Data = Datos
                A.SubTipo = AQTData.Data.TipoElemento.ConduccionCanalQ
                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.ConduccionTubCota Then

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.ConduccionTubQ Then

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.Demanda Then
                ' Demanda rows follow the same pattern as the other types.
                Dim A As New AquaTool.Elementos.Demanda(Modelo)
                A.Data = Datos
                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.Embalse Then
                Dim A As New AquaTool.Elementos.Embalse(Modelo)
                A.Data = Datos
                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.No_Asignado Then

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.Recarga Then
                Dim A As New AquaTool.Elementos.Recarga(Modelo)
                A.Data = Datos
                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.Retorno Then
                Dim A As New AquaTool.Elementos.Retorno(Modelo)
                A.Data = Datos
                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.SubCuenca Then
                Dim A As New AquaTool.Elementos.SubCuenca(Modelo)
                A.Data = Datos
                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.TEXTO Then

            ElseIf NumTipoElem = AQTData.Data.TipoElemento.Toma Then
                Dim A As New AquaTool.Elementos.Toma(Modelo)
                A.Data = Datos
                A.CodEscenario = elem("CodEscenario")
                A.CodElemento = elem("CodElemento")
                A.CodTipoElemento = elem("CodTipoElem")
                A.Nombre = elem.Item("NomElem")
                A.NudoDestino = elem("NudoDestino")
                A.NudoOrigen = elem("NudoOrigen")
                A.NumUser = elem("NumUser")
                ElementosDelModelo.Add(A.CodElemento, A)

            End If
        Catch ex As Exception
            ' Any exception from reading the row or building the object is shown and swallowed, so
            ' ActualizaListaElementos goes on with the next row. The table row was already added
            ' before this call.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class

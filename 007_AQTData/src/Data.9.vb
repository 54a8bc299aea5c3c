Partial Public Class Data

#Region " Calidad: datos generales y contaminantes "

    ''' <summary>
    ''' Datos generales de calidad del escenario (una fila).
    ''' </summary>
    Public Function DameDatosGeneralesCalidad() As AQTDataSet.MC_DatosGeneralesDataTable
        Return LlenarTabla(New AQTDataSet.MC_DatosGeneralesDataTable, "SELECT * FROM MC_DatosGenerales WHERE CodEscenario = ?", m_praCodEscenario)
    End Function

    Function UpdateDatosGeneralesCalidad(ByVal elem As AQTDataSet.MC_DatosGeneralesDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "MC_DatosGenerales"))
    End Function

    ''' <summary>
    ''' Archivos de la simulación de calidad del escenario (una fila).
    ''' </summary>
    Public Function DameCalidadArchivosSimulacion() As AQTDataSet.MC_ArchivosSimulacionDataTable
        Return LlenarTabla(New AQTDataSet.MC_ArchivosSimulacionDataTable, "SELECT * FROM MC_ArchivosSimulacion WHERE CodEscenario = ?", m_praCodEscenario)
    End Function

    Function UpdateCalidadArchivosSimulacion(ByVal elem As AQTDataSet.MC_ArchivosSimulacionDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "MC_ArchivosSimulacion"))
    End Function

    ''' <summary>
    ''' Todos los contaminantes del escenario: 1 temperatura, 2 a 9 los del modelo de oxígeno,
    ''' nitrógeno y fitoplancton, y de 10 en adelante los arbitrarios.
    ''' </summary>
    Public Function CalidadDameContaminantes() As AQTDataSet.MCDatosGeneralesContaminantesDataTable
        Return LlenarTabla(New AQTDataSet.MCDatosGeneralesContaminantesDataTable, "SELECT CodEscenario, IdCont, NombreContaminante, ValorTectaContaminante FROM MCDatosGeneralesContaminantes WHERE CodEscenario = ? ORDER BY IdCont", m_praCodEscenario)
    End Function

    ''' <summary>
    ''' Contaminantes arbitrarios (IdCont de 10 en adelante), los que se editan en las opciones.
    ''' </summary>
    Public Function CalidadDameContaminantesEspecificos() As AQTDataSet.MCDatosGeneralesContaminantesDataTable
        Return dtaMCDatosGeneralesContaminantes.GetDataByContaminantesEspecificos(m_praCodEscenario)
    End Function

    ''' <summary>
    ''' Contaminantes que simula el escenario según sus datos generales: la temperatura (1) si se
    ''' modela, los arbitrarios siempre, oxígeno y materia orgánica (2, 3) con el modelo de oxígeno,
    ''' nitrógeno (4 a 6) si además se modela el nitrógeno, y fitoplancton y fósforo (7 a 9) si
    ''' además se modela el fitoplancton. Sin datos generales, todos.
    ''' </summary>
    Public Function CalidadDameContaminantesActivos() As AQTDataSet.MCDatosGeneralesContaminantesDataTable
        Dim tbl As AQTDataSet.MCDatosGeneralesContaminantesDataTable = CalidadDameContaminantes()
        Dim dg As AQTDataSet.MC_DatosGeneralesDataTable = DameDatosGeneralesCalidad()
        If dg.Rows.Count = 0 Then Return tbl
        Dim fila As DataRow = dg.Rows(0)
        Dim temper As Boolean = Indicador(fila, "ModTemper")
        Dim od As Boolean = Indicador(fila, "ModOD")
        Dim nitrogeno As Boolean = od AndAlso Indicador(fila, "ModNitrogeno")
        Dim fito As Boolean = nitrogeno AndAlso Indicador(fila, "ModFito")
        For Each c As AQTDataSet.MCDatosGeneralesContaminantesRow In tbl.ToList
            Dim activo As Boolean
            Select Case c.IdCont
                Case 1 : activo = temper
                Case 2, 3 : activo = od
                Case 4, 5, 6 : activo = nitrogeno
                Case 7, 8, 9 : activo = fito
                Case Else : activo = True
            End Select
            If Not activo Then tbl.Rows.Remove(c)
        Next
        Return tbl
    End Function

    Private Shared Function Indicador(ByVal fila As DataRow, ByVal Columna As String) As Boolean
        If IsDBNull(fila(Columna)) Then Return False
        Return CBool(fila(Columna))
    End Function

    Function UpdateCalidadContaminantes(ByVal elem As AQTDataSet.MCDatosGeneralesContaminantesDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "MCDatosGeneralesContaminantes"))
    End Function

    ''' <summary>
    ''' Contaminantes tóxicos del escenario; el 1 son los sólidos en suspensión.
    ''' </summary>
    Public Function CalidadDameDatosGeneralesToxicos() As AQTDataSet.MCTX_DatosGeneralesDataTable
        Return LlenarTabla(New AQTDataSet.MCTX_DatosGeneralesDataTable, "SELECT CodEscenario, IdCont, NombreContaminante, Valor FROM MCTX_DatosGenerales WHERE CodEscenario = ? ORDER BY IdCont", m_praCodEscenario)
    End Function

    Function UpdateDatosGeneralesToxicos(ByVal elem As AQTDataSet.MCTX_DatosGeneralesDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "MCTX_DatosGenerales"))
    End Function

#End Region

#Region " Calidad: datos de cada elemento "

    Public Function CalidadDameDatosGeneralesConducciones(ByVal CodElemento As Integer) As AQTDataSet.MC_DGConduccionesDataTable
        Return LlenarTabla(New AQTDataSet.MC_DGConduccionesDataTable, "SELECT * FROM MC_DGConducciones WHERE CodEscenario = ? AND gtCodOrigen = ?", m_praCodEscenario, CodElemento)
    End Function

    Public Function CalidadDameDatosGeneralesEmbalses(ByVal CodElemento As Integer) As AQTDataSet.MC_DGEmbalsesDataTable
        Return LlenarTabla(New AQTDataSet.MC_DGEmbalsesDataTable, "SELECT * FROM MC_DGEmbalses WHERE CodEscenario = ? AND gtCodOrigen = ?", m_praCodEscenario, CodElemento)
    End Function

    Function UpdateCalidadDGConducciones(ByVal CodElemento As Integer, ByVal elem As AQTDataSet.MC_DGConduccionesDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "MC_DGConducciones"))
    End Function

    Function UpdateCalidadDGEmbalses(ByVal CodElemento As Integer, ByVal elem As AQTDataSet.MC_DGEmbalsesDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "MC_DGEmbalses"))
    End Function

    ''' <summary>
    ''' Temperatura del elemento. EpiHipolimnion = -2 da todas sus filas (conducciones); -1 (True
    ''' en la base de datos) la del epilimnion y 0 la del hipolimnion de un embalse.
    ''' </summary>
    Public Function CalidadMCTemperatura(ByVal CodElemento As Integer, ByVal EpiHipolimnion As Integer) As AQTDataSet.MC_TemperaturaDataTable
        If EpiHipolimnion = -2 Then
            Return LlenarTabla(New AQTDataSet.MC_TemperaturaDataTable, "SELECT * FROM MC_Temperatura WHERE CodEscenario = ? AND gtCodOrigen = ? ORDER BY EpiHipolimnion", m_praCodEscenario, CodElemento)
        End If
        Return LlenarTabla(New AQTDataSet.MC_TemperaturaDataTable, "SELECT * FROM MC_Temperatura WHERE CodEscenario = ? AND gtCodOrigen = ? AND EpiHipolimnion = ?", m_praCodEscenario, CodElemento, EpiHipolimnion <> 0)
    End Function

    Function UpdateCalidadMCTemperatura(ByVal elem As AQTDataSet.MC_TemperaturaDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "MC_Temperatura"))
    End Function

    Public Function CalidadDameMCOxigenoDisuelto(ByVal CodElemento As Integer) As AQTDataSet.MC_OxigenoDisueltoDataTable
        Return LlenarTabla(New AQTDataSet.MC_OxigenoDisueltoDataTable, "SELECT * FROM MC_OxigenoDisuelto WHERE CodEscenario = ? AND gtCodOrigen = ?", m_praCodEscenario, CodElemento)
    End Function

    ''' <summary>
    ''' Constantes del modelo de oxígeno que se editan en la tabla de parámetros: columna de
    ''' MC_OxigenoDisuelto, nombre, unidades y modelo que la usa (OD, nitrógeno o fitoplancton).
    ''' Los números de curva (nc…) se eligen aparte.
    ''' </summary>
    Private Shared ReadOnly ParametrosOxigeno(,) As String = { _
        {"ctteReairKA", "Constante de reaireación (Ka)", "1/día", "ModOD"}, _
        {"ctteDegrMatOrgKd", "Constante de degradación de la materia orgánica (Kd)", "1/día", "ModOD"}, _
        {"ctteSedimMatOrgVsd", "Velocidad de sedimentación de la materia orgánica (Vsd)", "m/día", "ModOD"}, _
        {"velocViento", "Velocidad del viento", "m/s", "ModOD"}, _
        {"ctteDegrNitOrgKnoa", "Constante de degradación del nitrógeno orgánico (Knoa)", "1/día", "ModNitrogeno"}, _
        {"VelSedimNitOrg", "Velocidad de sedimentación del nitrógeno orgánico", "m/día", "ModNitrogeno"}, _
        {"ctteNitrifAmo", "Constante de nitrificación del amonio", "1/día", "ModNitrogeno"}, _
        {"ctteDesnitrif", "Constante de desnitrificación", "1/día", "ModNitrogeno"}, _
        {"ctteCrecimFito", "Constante de crecimiento del fitoplancton", "1/día", "ModFito"}, _
        {"CtteRespirFito", "Constante de respiración del fitoplancton", "1/día", "ModFito"}, _
        {"VelSedimFito", "Velocidad de sedimentación del fitoplancton", "m/día", "ModFito"}, _
        {"ctteDegrFosOrg", "Constante de degradación del fósforo orgánico", "1/día", "ModFito"}, _
        {"velSedimFosOrg", "Velocidad de sedimentación del fósforo orgánico", "m/día", "ModFito"}, _
        {"Kfosf", "Constante de semisaturación del fósforo", "mg/l", "ModFito"}, _
        {"Isat", "Intensidad de luz de saturación", "W/m2", "ModFito"}, _
        {"Ke", "Coeficiente de atenuación de la luz", "1/m", "ModFito"}, _
        {"AlfaFit", "Atenuación adicional de la luz por el fitoplancton", "(1/m)/(µg/l)", "ModFito"}, _
        {"Fotoperiodo", "Fotoperiodo", "fracción del día", "ModFito"}, _
        {"radiacMedia", "Radiación solar media", "W/m2", "ModFito"}}

    ''' <summary>
    ''' Tabla de parámetros (Parámetro, Valor, Unidades) con las constantes de oxígeno del
    ''' elemento, tomadas de su fila de Oxigeno. Sólo se listan las de los modelos que simula el
    ''' escenario (todas si no tiene datos generales de calidad).
    ''' </summary>
    Public Function CalidadDGOxigeno(ByVal CodElemento As Integer, ByVal Oxigeno As AQTDataSet.MC_OxigenoDisueltoDataTable) As AQTDataSet.DatosCalidadDataTable
        Dim tbl As New AQTDataSet.DatosCalidadDataTable
        If Oxigeno Is Nothing OrElse Oxigeno.Rows.Count = 0 Then Return tbl
        Dim filaOx As DataRow = Oxigeno.Rows(0)
        Dim dg As AQTDataSet.MC_DatosGeneralesDataTable = DameDatosGeneralesCalidad()
        Dim generales As DataRow = If(dg.Rows.Count > 0, dg.Rows(0), Nothing)
        For i As Integer = 0 To ParametrosOxigeno.GetUpperBound(0)
            If Not ParametroOxigenoActivo(generales, ParametrosOxigeno(i, 3)) Then Continue For
            Dim fila As DataRow = tbl.NewRow
            fila("Parámetro") = ParametrosOxigeno(i, 1)
            fila("Valor") = If(IsDBNull(filaOx(ParametrosOxigeno(i, 0))), 0, CDbl(filaOx(ParametrosOxigeno(i, 0))))
            fila("Unidades") = ParametrosOxigeno(i, 2)
            tbl.Rows.Add(fila)
        Next
        tbl.AcceptChanges()
        Return tbl
    End Function

    Private Shared Function ParametroOxigenoActivo(ByVal generales As DataRow, ByVal Modelo As String) As Boolean
        If generales Is Nothing Then Return True
        Select Case Modelo
            Case "ModOD" : Return Indicador(generales, "ModOD")
            Case "ModNitrogeno" : Return Indicador(generales, "ModOD") AndAlso Indicador(generales, "ModNitrogeno")
            Case Else : Return Indicador(generales, "ModOD") AndAlso Indicador(generales, "ModNitrogeno") AndAlso Indicador(generales, "ModFito")
        End Select
    End Function

    ''' <summary>
    ''' Vuelve a poner en la fila de oxígeno del elemento los valores editados en la tabla de
    ''' parámetros (que se buscan por su nombre) y guarda la fila.
    ''' </summary>
    Function UpdateCalidadOxigeno(ByVal CodElemento As Integer, ByVal Parametros As AQTDataSet.DatosCalidadDataTable, ByVal Oxigeno As AQTDataSet.MC_OxigenoDisueltoDataTable) As Boolean
        Return Guardar(Sub()
                           If Oxigeno Is Nothing OrElse Oxigeno.Rows.Count = 0 Then Exit Sub
                           Dim filaOx As DataRow = Oxigeno.Rows(0)
                           If Parametros IsNot Nothing Then
                               For Each p As DataRow In Parametros.Rows
                                   If p.RowState = DataRowState.Deleted OrElse IsDBNull(p("Valor")) Then Continue For
                                   For i As Integer = 0 To ParametrosOxigeno.GetUpperBound(0)
                                       If ParametrosOxigeno(i, 1) = CStr(p("Parámetro")) Then
                                           If IsDBNull(filaOx(ParametrosOxigeno(i, 0))) OrElse CDbl(filaOx(ParametrosOxigeno(i, 0))) <> CDbl(p("Valor")) Then
                                               filaOx(ParametrosOxigeno(i, 0)) = CSng(p("Valor"))
                                           End If
                                           Exit For
                                       End If
                                   Next
                               Next
                               Parametros.AcceptChanges()
                           End If
                           GuardarTabla(Oxigeno, "MC_OxigenoDisuelto")
                       End Sub)
    End Function

    ''' <summary>
    ''' Constantes de primer orden de los contaminantes arbitrarios del elemento, con su nombre.
    ''' </summary>
    Public Function CalidadDameMCContaArbitrarios(ByVal CodElemento As Integer) As AQTDataSet.MC_ContaminantesArbitrariosDataTable
        Return LlenarTabla(New AQTDataSet.MC_ContaminantesArbitrariosDataTable, _
            "SELECT T.gtCodOrigen, T.codCtte, C.NombreContaminante AS Contaminante, T.ctteDegradacion, T.velocSediment, T.CodEscenario " & _
            "FROM MC_ctmt1orden AS T LEFT JOIN MCDatosGeneralesContaminantes AS C ON (C.CodEscenario = T.CodEscenario AND C.IdCont = T.codCtte) " & _
            "WHERE T.CodEscenario = ? AND T.gtCodOrigen = ? ORDER BY T.codCtte", m_praCodEscenario, CodElemento)
    End Function

    Function UpdateCalidadMCContaArbitrarios(ByVal elem As AQTDataSet.MC_ContaminantesArbitrariosDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "MC_ctmt1orden"))
    End Function

    ''' <summary>
    ''' Cargas de contaminación difusa del elemento, con el nombre de cada contaminante.
    ''' </summary>
    Public Function CalidadDameContaminacionDifusa(ByVal CodElemento As Integer) As AQTDataSet.MC_ContaminacionDifusaDataTable
        Return LlenarTabla(New AQTDataSet.MC_ContaminacionDifusaDataTable, _
            "SELECT T.CodEscenario, T.codOrigen, T.TipoContam, C.NombreContaminante AS Contaminante, T.carga " & _
            "FROM MC_TAuxCargaContDifusa AS T LEFT JOIN MCDatosGeneralesContaminantes AS C ON (C.CodEscenario = T.CodEscenario AND C.IdCont = T.TipoContam) " & _
            "WHERE T.CodEscenario = ? AND T.codOrigen = ? ORDER BY T.TipoContam", m_praCodEscenario, CodElemento)
    End Function

    Function UpdateCalidadMCContaminacionDifusa(ByVal elem As AQTDataSet.MC_ContaminacionDifusaDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "MC_TAuxCargaContDifusa"))
    End Function

    ''' <summary>
    ''' Condiciones iniciales de cada contaminante en el elemento, con su nombre.
    ''' </summary>
    Public Function CalidadDameCondIniciales(ByVal CodElemento As Integer) As AQTDataSet.MC_CondInicialDataTable
        Return LlenarTabla(New AQTDataSet.MC_CondInicialDataTable, _
            "SELECT T.CodEscenario, T.codOrigen, T.TipoContam, T.carga1, T.cargaHipo, C.NombreContaminante AS Contaminante " & _
            "FROM MC_CondInicial AS T LEFT JOIN MCDatosGeneralesContaminantes AS C ON (C.CodEscenario = T.CodEscenario AND C.IdCont = T.TipoContam) " & _
            "WHERE T.CodEscenario = ? AND T.codOrigen = ? ORDER BY T.TipoContam", m_praCodEscenario, CodElemento)
    End Function

    Function UpdateCalidadCondIniciales(ByVal elem As AQTDataSet.MC_CondInicialDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "MC_CondInicial"))
    End Function

    ''' <summary>
    ''' Concentración de salida de cada contaminante tras la depuración (retornos y tomas).
    ''' </summary>
    Public Function CalidadDameMCDepuracion(ByVal CodElemento As Integer) As AQTDataSet.MC_DepuracionDataTable
        Return LlenarTabla(New AQTDataSet.MC_DepuracionDataTable, _
            "SELECT T.CodEscenario, T.codOrigen, T.TipoContam, T.concSalida, C.NombreContaminante AS Contaminante " & _
            "FROM MC_Depuracion AS T LEFT JOIN MCDatosGeneralesContaminantes AS C ON (C.CodEscenario = T.CodEscenario AND C.IdCont = T.TipoContam) " & _
            "WHERE T.CodEscenario = ? AND T.codOrigen = ? ORDER BY T.TipoContam", m_praCodEscenario, CodElemento)
    End Function

    Function UpdateCalidadMCDepuracion(ByVal elem As AQTDataSet.MC_DepuracionDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "MC_Depuracion"))
    End Function

    ''' <summary>
    ''' Concentraciones iniciales de los tóxicos en el elemento, con su nombre.
    ''' </summary>
    Public Function CalidadDameConcentracionesToxicos(ByVal CodElemento As Integer) As AQTDataSet.MCTX_ConcentracionesDataTable
        Return LlenarTabla(New AQTDataSet.MCTX_ConcentracionesDataTable, _
            "SELECT T.CodEscenario, T.CodElemento, T.IdCont, T.Valor, D.NombreContaminante " & _
            "FROM MCTX_Concentraciones AS T LEFT JOIN MCTX_DatosGenerales AS D ON (D.CodEscenario = T.CodEscenario AND D.IdCont = T.IdCont) " & _
            "WHERE T.CodEscenario = ? AND T.CodElemento = ? ORDER BY T.IdCont", m_praCodEscenario, CodElemento)
    End Function

    Function UpdateCalidadConcentracionesToxicos(ByVal elem As AQTDataSet.MCTX_ConcentracionesDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "MCTX_Concentraciones"))
    End Function

    Public Function CalidadDameToxicosSolidosSuspendidos(ByVal CodElemento As Integer) As AQTDataSet.MCTX_SolidosSuspDataTable
        Return LlenarTabla(New AQTDataSet.MCTX_SolidosSuspDataTable, "SELECT * FROM MCTX_SolidosSusp WHERE CodEscenario = ? AND CodElemento = ?", m_praCodEscenario, CodElemento)
    End Function

    Function UpdateCalidadToxicosSolidosSuspendidos(ByVal elem As AQTDataSet.MCTX_SolidosSuspDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "MCTX_SolidosSusp"))
    End Function

    Public Function CalidadDameToxicosToxicos(ByVal CodElemento As Integer) As AQTDataSet.MCTX_ToxicosDataTable
        Return LlenarTabla(New AQTDataSet.MCTX_ToxicosDataTable, "SELECT * FROM MCTX_Toxicos WHERE CodEscenario = ? AND CodElemento = ? ORDER BY IdCont", m_praCodEscenario, CodElemento)
    End Function

    Function UpdateCalidadToxicosToxicos(ByVal elem As AQTDataSet.MCTX_ToxicosDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "MCTX_Toxicos"))
    End Function

#End Region

#Region " Calidad: filas de los elementos nuevos "

    ''' <summary>
    ''' IdCont de los contaminantes del escenario, o sólo IdCont si se pide uno (IdCont > -1).
    ''' </summary>
    Private Function ContaminantesParaFilas(ByVal IdCont As Integer) As List(Of Integer)
        If IdCont > -1 Then Return New List(Of Integer)({IdCont})
        Return (From c As AQTDataSet.MCDatosGeneralesContaminantesRow In CalidadDameContaminantes() Select CInt(c.IdCont)).ToList
    End Function

    ''' <summary>
    ''' Tóxicos del escenario (IdCont y su valor por defecto), o sólo IdCont si se pide uno.
    ''' </summary>
    Private Function ToxicosParaFilas(ByVal IdCont As Integer) As List(Of KeyValuePair(Of Integer, Single))
        Dim lista As New List(Of KeyValuePair(Of Integer, Single))
        For Each t As AQTDataSet.MCTX_DatosGeneralesRow In CalidadDameDatosGeneralesToxicos()
            If IdCont > -1 AndAlso t.IdCont <> IdCont Then Continue For
            lista.Add(New KeyValuePair(Of Integer, Single)(t.IdCont, If(t.IsValorNull, 0, t.Valor)))
        Next
        If IdCont > -1 AndAlso lista.Count = 0 Then lista.Add(New KeyValuePair(Of Integer, Single)(IdCont, 0))
        Return lista
    End Function

    ''' <summary>
    ''' Condiciones iniciales a cero del elemento para cada contaminante del escenario (IdCont =
    ''' -1) o para uno solo. Como en NewMC_ContaminantesArbitrariosRowsB, una fila que no se puede
    ''' insertar (por ejemplo porque ya existe) se salta.
    ''' </summary>
    Public Function NewMC_CondInicialRowsA(ByVal CodElemento As Integer, Optional ByVal IdCont As Integer = -1) As Boolean
        For Each id As Integer In ContaminantesParaFilas(IdCont)
            InsertarSiSePuede("INSERT INTO MC_CondInicial (CodEscenario, codOrigen, TipoContam, carga1, cargaHipo) VALUES (?, ?, ?, 0, 0)", m_praCodEscenario, CodElemento, id)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Cargas de contaminación difusa a cero del elemento, para cada contaminante o para uno.
    ''' </summary>
    Public Function NewMC_ContaminacionDifusaRowsA(ByVal CodElemento As Integer, Optional ByVal IdCont As Integer = -1) As Boolean
        For Each id As Integer In ContaminantesParaFilas(IdCont)
            InsertarSiSePuede("INSERT INTO MC_TAuxCargaContDifusa (CodEscenario, codOrigen, TipoContam, carga) VALUES (?, ?, ?, 0)", m_praCodEscenario, CodElemento, id)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Depuración del elemento (concentración de salida 0), para cada contaminante o para uno.
    ''' </summary>
    Public Function NewMC_DepuracionRowsA(ByVal CodElemento As Integer, Optional ByVal IdCont As Integer = -1) As Boolean
        For Each id As Integer In ContaminantesParaFilas(IdCont)
            InsertarSiSePuede("INSERT INTO MC_Depuracion (CodEscenario, codOrigen, TipoContam, concSalida) VALUES (?, ?, ?, 0)", m_praCodEscenario, CodElemento, id)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Concentraciones iniciales a cero de los tóxicos en el elemento, para todos o para uno.
    ''' </summary>
    Public Function NewMCTX_ConcentracionesRows(ByVal CodElemento As Integer, Optional ByVal IdCont As Integer = -1) As Boolean
        For Each t As KeyValuePair(Of Integer, Single) In ToxicosParaFilas(IdCont)
            InsertarSiSePuede("INSERT INTO MCTX_Concentraciones (CodEscenario, CodElemento, IdCont, Valor) VALUES (?, ?, ?, 0)", m_praCodEscenario, CodElemento, t.Key)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Concentraciones de los tóxicos en el elemento con el valor por defecto de cada tóxico
    ''' (MCTX_DatosGenerales.Valor): es lo que aporta un retorno nuevo.
    ''' </summary>
    Public Function NewMCTX_ConcentracionesValorDefectoRows(ByVal CodElemento As Integer) As Boolean
        For Each t As KeyValuePair(Of Integer, Single) In ToxicosParaFilas(-1)
            InsertarSiSePuede("INSERT INTO MCTX_Concentraciones (CodEscenario, CodElemento, IdCont, Valor) VALUES (?, ?, ?, ?)", m_praCodEscenario, CodElemento, t.Key, t.Value)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Coeficientes de los sólidos en suspensión del elemento, a cero.
    ''' </summary>
    Public Function NewMCTX_SolidosSuspRows(ByVal CodElemento As Integer) As Boolean
        InsertarSiSePuede("INSERT INTO MCTX_SolidosSusp (CodEscenario, CodElemento, TxVlcSedim, TxVlcResusp, TxVlcCompac, TxPorosSedim, TXDensSedim, TxAltSedim) VALUES (?, ?, 0, 0, 0, 0, 0, 0)", m_praCodEscenario, CodElemento)
        Return True
    End Function

    ''' <summary>
    ''' Coeficientes a cero de cada tóxico en el elemento, para todos o para uno. El tóxico 1 son
    ''' los sólidos en suspensión, que tienen su propia tabla (NewMCTX_SolidosSuspRows).
    ''' </summary>
    Public Function NewMCTX_ToxicosRows(ByVal CodElemento As Integer, Optional ByVal IdCont As Integer = -1) As Boolean
        For Each t As KeyValuePair(Of Integer, Single) In ToxicosParaFilas(IdCont)
            If t.Key = 1 Then Continue For
            InsertarSiSePuede("INSERT INTO MCTX_Toxicos (CodEscenario, CodElemento, IdCont, CttDegrColAgua, CttDegrSedimento, VlcVolatilizacion, VlcDifusion, ConcInicSedimento) VALUES (?, ?, ?, 0, 0, 0, 0, 0)", m_praCodEscenario, CodElemento, t.Key)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Ejecuta una inserción; si falla, la salta sin avisar.
    ''' </summary>
    Private Sub InsertarSiSePuede(ByVal sql As String, ByVal ParamArray valores() As Object)
        Try
            EjecutarSql(sql, valores)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Borra de todos los elementos las concentraciones del tóxico eliminado.
    ''' </summary>
    Sub BorrarContaminanteConcentracionesToxicos(ByVal idCont As Integer)
        Try
            EjecutarSql("DELETE FROM MCTX_Concentraciones WHERE CodEscenario = ? AND IdCont = ?", m_praCodEscenario, idCont)
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Curvas de modulación "

    ''' <summary>
    ''' Curvas de modulación del escenario, por orden de creación (la 1 es la curva unidad).
    ''' </summary>
    Public Function DameCurvasEscenario() As AQTDataSet.MC_curvasModulacionDataTable
        Return LlenarTabla(New AQTDataSet.MC_curvasModulacionDataTable, "SELECT * FROM MC_curvasModulacion WHERE CodEscenario = ? ORDER BY id", m_praCodEscenario)
    End Function

    ''' <summary>
    ''' Curvas de modulación del escenario por nombre, para las listas desplegables. Cada llamada
    ''' devuelve una tabla nueva.
    ''' </summary>
    Public Function DameListaCurvasDeEscenario() As AQTDataSet.MC_curvasModulacionDataTable
        Return LlenarTabla(New AQTDataSet.MC_curvasModulacionDataTable, "SELECT * FROM MC_curvasModulacion WHERE CodEscenario = ? ORDER BY NomCurva", m_praCodEscenario)
    End Function

    Function UpdateCurvaModulacion(ByVal elem As AQTDataSet.MC_curvasModulacionDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "MC_curvasModulacion", {"id"}, "id"))
    End Function

    ''' <summary>
    ''' Columnas de número de curva de modulación, por tabla.
    ''' </summary>
    Private Shared ReadOnly ColumnasCurva As New Dictionary(Of String, String()) From { _
        {"MC_Temperatura", {"numeroCurva", "ncHSW", "ncHumRel", "ncNub", "ncTaire", "ncVelViento"}}, _
        {"MC_OxigenoDisuelto", {"ncVariacFotop", "ncVariacRadAtm", "ncVariacVelocVto"}}, _
        {"MC_DGEmbalses", {"NumCurvaDisp", "ncQentEpi", "ncQsalEpi", "ncTermoclina"}}}

    ''' <summary>
    ''' True si algún elemento del escenario usa la curva de modulación.
    ''' </summary>
    Public Function CalidadEstaUsadaLaCurvaTemporal(ByVal idCurva As Integer) As Boolean
        For Each t As KeyValuePair(Of String, String()) In ColumnasCurva
            For Each col As String In t.Value
                Dim tbl As DataTable = LlenarTabla(New DataTable, "SELECT COUNT(*) FROM " & t.Key & " WHERE CodEscenario = ? AND " & col & " = ?", m_praCodEscenario, idCurva)
                If tbl.Rows.Count > 0 AndAlso Not IsDBNull(tbl.Rows(0)(0)) AndAlso CInt(tbl.Rows(0)(0)) > 0 Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' Los elementos que usaban la curva pasan a usar la curva unidad (id 1), la que no se puede
    ''' borrar.
    ''' </summary>
    Public Sub CalidadDesAsignarCurvaTemporal(ByVal idCurva As Integer)
        Try
            For Each t As KeyValuePair(Of String, String()) In ColumnasCurva
                For Each col As String In t.Value
                    EjecutarSql("UPDATE " & t.Key & " SET " & col & " = 1 WHERE CodEscenario = ? AND " & col & " = ?", m_praCodEscenario, idCurva)
                Next
            Next
            SinCambios = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

End Class

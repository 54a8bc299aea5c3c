Imports AquaTool.Comunes
Imports AquaTool.Interfaces

Public Class Elemento
    Implements IElemento

    ''' <summary>
    ''' Parent must be set here, because the monthly methods read Parent.ListaAuxMensualMedio.
    ''' </summary>
    Public Sub New(ByVal Modelo As IModelo)
        Parent = Modelo
    End Sub

    Public Property Nombre As String Implements IElemento.Nombre

    Public Property CodEscenario As Integer Implements IElemento.CodEscenario

    Public Property CodTipoElemento As Integer Implements IElemento.CodTipoElemento

    Public Property CodElemento As Integer Implements IElemento.CodElemento

    Public Property Data As AQTData.Data Implements IElemento.Data

    ''' <summary>
    ''' Modelo al que pertenece
    ''' </summary>
    Public Property Parent As IModelo Implements IElemento.Parent


    ''' <summary>
    ''' Indica si se han cambiado los datos
    ''' </summary>
    Public Property IsDirty As Boolean = False Implements IElemento.IsDirty

    ''' <summary>
    ''' These numbers are compared with the TipoDato column, so they must stay equal to the codes
    ''' stored in the data.
    ''' </summary>
    Public Enum TipoDatoMensualMedio
        VolMaximo = 101
        VolObjetivo = 102
        VolMinimo = 103
        TasaEvaporacion = 121
        CaudalMaximoConduccion = 208
        CaudalMinimoConduccion = 209
        PuntaMensualToma = 210
        CaudalObjetivo = 211
        CaudalAforado = 212
        Recarga = 213
        DemandaTotalMensual = 214
        AcuiferoAlfaEvaporacion = 215
    End Enum

#Region "Propiedades de Cálculo"

    ''' <summary>Nombre de la referencia en Codigos.mdb de Optigest</summary>
    Public Property NudoDestino As Integer = 0 Implements IElemento.NudoDestino
    ''' <summary>Nombre de la referencia en Codigos.mdb de Optigest</summary>
    Public Property NudoOrigen As Integer = 0 Implements IElemento.NudoOrigen

    ''' <summary>Cuando hay varias opciones para un mismo tipo de elemento en el metagrafo se puede diferencia en esta propiedad. NO está en la base de datos. 0 es para la primera otras opciones > 0</summary>
    Public Property NumUser As Integer = 0 Implements IElemento.NumUser

    Public Property EstaCargado As Boolean = False Implements IElemento.EstaCargado

    Public Property GesCal As Object Implements IElemento.GesCal
    Public Property OptiGes As Object Implements IElemento.OptiGes
    Public Property SimGes As Object Implements IElemento.SimGes
    Public Property SimRisk As Object Implements IElemento.SimRisk

    ''' <summary>
    ''' The base version does nothing. Derived element types override it to load their own data.
    ''' </summary>
    Public Overridable Sub CargaDatos() Implements IElemento.CargaDatos

    End Sub
    Public Overridable Sub GuardarDatos() Implements IElemento.GuardarDatos

    End Sub

    ''' <summary>
    ''' Torna la llista de dates mensuals medii del tipus de dada indicat per a l'element segon la 
    ''' informació a les taules de la base de dades en estructura 'Normal' dues columnes (Mes, Valor)
    ''' </summary>
    ''' <param name="Tipo">Tipus de dada indicat</param>
    ''' <returns>Array de dates mensuals medii</returns>
    Friend Function GetMensualMedio(ByVal Tipo As TipoDatoMensualMedio) As MensualMedio()

        ' Months sort by (NumMes + 2) Mod 12, so month 10 comes first and month 9 last. For
        ' example, month 10 gives 0, month 12 gives 2 and month 1 gives 3. Only months that have a
        ' row for this element and type appear in the result.
        Return (From mes In Modelo.NombreMeses
                Join vol In Parent.ListaAuxMensualMedio.Where(Function(o) o.CodElemento = Me.CodElemento And o.TipoDato = Tipo)
                    On mes.NumMes Equals vol.Mes
                Select New MensualMedio With {.NumMes = vol.Mes, .Mes = mes.Mes, .Valor = vol.Valor}).OrderBy(Function(o) (o.NumMes + 2) Mod 12).ToArray
    End Function
    ''' <summary>
    ''' Torna la llista de dates mensuals medii del tipus de dada indicat per a l'element segon la 
    ''' informació a les taules de la base de dades en estructura de text de dotze espais separats
    ''' amb punt i coma
    ''' </summary>
    ''' <param name="Tipo">Tipus de dada indicat</param>
    ''' <returns>Array de dates mensuals medii</returns>
    ''' <remarks>Aquesta estructura s'utilitza entre altres, a la taula auxmensual de la base de 
    ''' dades del mètagraf que es fa servir com font per a la creació del mètagraf i fitxers de 
    ''' dades per als diferents models de simulació.</remarks>
    Friend Function GetMensualMedioMeses(ByVal Tipo As TipoDatoMensualMedio) As Meses

        ' The values are joined with ";" in month order, starting at month 10, and the Meses type
        ' converter parses that string. SetMensualMedioMeses expects the same layout.
        Return CType(ComponentModel.TypeDescriptor.GetConverter(GetType(Meses)).ConvertFromString(String.Join(";", (From vol In Parent.ListaAuxMensualMedio.Where(Function(o) o.CodElemento = Me.CodElemento And o.TipoDato = Tipo)
                Order By ((vol.Mes + 2) Mod 12) Select s = vol.Valor.ToString).ToArray)), Meses)
    End Function

    ''' <summary>
    ''' Guarda la llista de dates mensuals medii del tipus de dada indicat per a l'element segon la 
    ''' informació a les taules de la base de dades en estructura 'Normal' dues columnes (Mes, Valor)
    ''' </summary>
    ''' <param name="Tipo">Tipus de dada indicat</param>
    ''' <param name="menMedio">Array de dates mensuals medii</param>
    Friend Sub SetMensualMedio(ByVal Tipo As TipoDatoMensualMedio, ByVal menMedio As MensualMedio())
        ' Only existing rows are updated. No row is added for a month that is missing from the
        ' table, and entries in menMedio for such months are ignored.
        For Each vol In Parent.ListaAuxMensualMedio.Where(Function(o) o.CodElemento = Me.CodElemento And _
                                       o.TipoDato = Tipo)
            Dim mes As Byte = vol.Mes
            ' Single throws if menMedio has no entry for this month, or more than one.
            vol.Valor = menMedio.Where(Function(o) o.NumMes = mes).Single().Valor
        Next
    End Sub


    ''' <summary>
    ''' Guarda la llista de dates mensuals medii del tipus de dada indicat per a l'element segon la 
    ''' informació a les taules de la base de dades en estructura 'Texte' separat per punt i coma
    ''' dotze espais
    ''' </summary>
    ''' <param name="Tipo">Tipus de dada indicat</param>
    ''' <param name="memMedio">Array de Caracteres amb dotze espais separats per punt i coma</param>
    ''' <remarks>Aquesta estructura s'utilitza entre altres, a la taula auxmensual de la base de 
    ''' dades del mètagraf que es fa servir com font per a la creació del mètagraf i fitxers de 
    ''' dades per als diferents models de simulació.</remarks>
    Friend Sub SetMensualMedioMeses(ByVal Tipo As TipoDatoMensualMedio, ByVal memMedio As Meses)
        Dim Valores = CType(ComponentModel.TypeDescriptor.GetConverter(GetType(Meses)).ConvertToString(memMedio), String).Split(";"c)
        Dim k As Integer = 0
        ' This must use the same month order as GetMensualMedioMeses, so that Valores(k) lands on
        ' the month it was read from. If there are more rows than values, Valores(k) throws.
        For Each vol In (From v In Parent.ListaAuxMensualMedio.Where(Function(o) o.CodElemento = Me.CodElemento And o.TipoDato = Tipo) Order By ((v.Mes + 2) Mod 12))
            vol.Valor = CSng(Valores(k))
            k += 1
        Next
    End Sub

    Friend Function GetAcuifAutovalores() As AutoValor()
        Return (From autov In Modelo.ListaAcuifAutoValores.Where(Function(o) o.CodElemento = Me.CodElemento)
                Order By autov.IndiceAutovalor
                Select New AutoValor With {.IndiceAutoValor = autov.IndiceAutovalor, .Valor = autov.Valor}).ToArray
    End Function

    ''' <summary>
    ''' All of this element's rows are replaced. Existing rows stay in the table as Deleted until
    ''' changes are accepted, so even an unchanged value is saved as a delete plus an insert.
    ''' </summary>
    Friend Sub SetAcuifAutovalores(ByVal autov As AutoValor())
        'Borro todos los Autovalores del elemento
        For i = Modelo.ListaAcuifAutoValores.Rows.Count - 1 To 0 Step -1
            Dim Accion = Modelo.ListaAcuifAutoValores(i)
            ' Reading a column of a row already marked Deleted throws, so those rows are skipped.
            If Accion.RowState <> DataRowState.Deleted Then
                If Accion.CodElemento = CodElemento Then
                    Accion.Delete()
                End If
            End If
        Next
        'Agrego todos de nuevo: Aqui solo habra edicion de valores no se añaden nuevos
        For Each autovalor In autov
            Dim Accion As AQTData.AQTDataSet.AcuifAutovaloresRow
            Accion = Modelo.ListaAcuifAutoValores.NewAcuifAutovaloresRow
            Accion.CodElemento = CodElemento
            Accion.CodEscenario = CodEscenario
            Accion.IndiceAutovalor = autovalor.IndiceAutoValor
            Accion.Valor = autovalor.Valor
            Modelo.ListaAcuifAutoValores.AddAcuifAutovaloresRow(Accion)
        Next
    End Sub

    ''' <summary>
    ''' The result is a copy. Edits to the BindingList do not reach the table until
    ''' SetAcuifAccionesElementales is called with it.
    ''' </summary>
    Friend Function GetAcuifAccionesElementales(ByVal modelo As IModelo) As ComponentModel.BindingList(Of AccionElemental)
        Dim listaResultado As New ComponentModel.BindingList(Of AccionElemental)

        Dim Lista = (From listaT In modelo.ListaAccionesElementales.Where(Function(o) o.CodAcu = CodElemento)
                     Order By listaT.NOMBRE
                     Select New AccionElemental With {.CodAccion = listaT.CODAcElem, .Nombre = listaT.NOMBRE})
        For Each t In Lista
            listaResultado.Add(t)
        Next
        Return listaResultado
    End Function

    ''' <summary>
    ''' This follows the same delete-then-add pattern as SetAcuifAutovalores. Rows are matched by
    ''' CodAcu, not by CodElemento.
    ''' </summary>
    Friend Sub SetAcuifAccionesElementales(ByVal modelo As IModelo, ByVal accionElemental As ComponentModel.BindingList(Of AccionElemental))
        'Borro todas las acciones elementales del elemento
        For i = modelo.ListaAccionesElementales.Rows.Count - 1 To 0 Step -1
            Dim Accion = modelo.ListaAccionesElementales(i)
            If Accion.RowState <> DataRowState.Deleted Then
                If Accion.CodAcu = CodElemento Then
                    Accion.Delete()
                End If
            End If
        Next
        'Agrego todos de nuevo
        For Each acc In accionElemental
            Dim Accion As AQTData.AQTDataSet.TAuxAccElemRow
            Accion = modelo.ListaAccionesElementales.NewTAuxAccElemRow
            Accion.CodEscenario = CodEscenario
            Accion.CodAcu = CodElemento
            Accion.CODAcElem = acc.CodAccion
            Accion.NOMBRE = acc.Nombre
            modelo.ListaAccionesElementales.AddTAuxAccElemRow(Accion)
        Next
    End Sub

    Friend Function GetAcuifEstadoInicial() As EstadoInicial()
        Return (From lista In Modelo.ListaAcuifEstadoInicial.Where(Function(o) o.CodElemento = Me.CodElemento)
                Order By lista.IndiceAutovalor
                Select New EstadoInicial With {.IndiceAutoValor = lista.IndiceAutovalor, .Valor = lista.Valor}).ToArray
    End Function

    Friend Sub SetAcuifEstadoInicial(ByVal lista As EstadoInicial())

        'Borro todo el estado inicial del elemento
        For i = Modelo.ListaAcuifEstadoInicial.Rows.Count - 1 To 0 Step -1
            Dim estadoInicail = Modelo.ListaAcuifEstadoInicial(i)
            If estadoInicail.RowState <> DataRowState.Deleted Then
                If estadoInicail.CodElemento = CodElemento Then
                    estadoInicail.Delete()
                End If
            End If
        Next

        For Each elem In lista
            Dim estadoInicial As AQTData.AQTDataSet.AcuifEstadoInicialRow
            estadoInicial = Modelo.ListaAcuifEstadoInicial.NewAcuifEstadoInicialRow
            estadoInicial.CodElemento = CodElemento
            estadoInicial.CodEscenario = CodEscenario
            ' A Nothing entry is replaced by a default EstadoInicial, so every entry in lista
            ' still produces a row.
            If elem Is Nothing Then elem = New EstadoInicial
            estadoInicial.IndiceAutovalor = elem.IndiceAutoValor
            estadoInicial.Valor = elem.Valor
            Modelo.ListaAcuifEstadoInicial.AddAcuifEstadoInicialRow(estadoInicial)
        Next
    End Sub

    Friend Function GetAcuifMatrizPaso() As List(Of MatrizDePaso)
        Return (From mMatrizPaso In Modelo.ListaAcuifMatrizPaso.Where(Function(o) o.CodElemento = Me.CodElemento)
               Order By mMatrizPaso.IndiceAutoValor
               Select New MatrizDePaso With {.IndiceAutoValor = mMatrizPaso.IndiceAutoValor, .Valor = mMatrizPaso.Valor, .CodAccion = mMatrizPaso.CODAcElem}).ToList
    End Function

    Friend Sub SetAcuifMatrizPaso(ByVal lista As List(Of MatrizDePaso), ByVal Indice2 As Integer)

        'Borro toda la matriz de paso del elemento
        For i = Modelo.ListaAcuifMatrizPaso.Rows.Count - 1 To 0 Step -1
            Dim estadoInicail = Modelo.ListaAcuifMatrizPaso(i)
            If estadoInicail.RowState <> DataRowState.Deleted Then
                If estadoInicail.CodElemento = CodElemento Then
                    estadoInicail.Delete()
                End If
            End If
        Next

        For Each elem In lista
            Dim MatPaso As AQTData.AQTDataSet.AcuifMatrizdePasoRow
            MatPaso = Modelo.ListaAcuifMatrizPaso.NewAcuifMatrizdePasoRow
            MatPaso.CodElemento = CodElemento
            MatPaso.CodEscenario = CodEscenario
            MatPaso.CODAcElem = elem.CodAccion
            MatPaso.IndiceAutoValor = elem.IndiceAutoValor
            MatPaso.Valor = elem.Valor
            ' Every row written by this call gets the same Indice2.
            MatPaso.Indice2 = Indice2
            ' If the table rejects a row, that row is dropped and the loop continues. The caller
            ' gets no error and no count of the rows that were lost.
            Try
                Modelo.ListaAcuifMatrizPaso.AddAcuifMatrizdePasoRow(MatPaso)
            Catch ex As Exception
                'Esto pasa porque existe un campo que es mas que la cantidad de acciones elementales * cantidad de autovalores no se muy bien porque
            End Try
        Next
    End Sub

#End Region

End Class

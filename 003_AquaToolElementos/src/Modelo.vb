' Holds one scenario's network elements in memory, keyed by element code, together with the lookup
' tables those elements and the editing screens read, all fetched and saved through the Data
' object given to the constructor. CargaListaElementos first refreshes the tables through
' CargarListas, then builds one element object per row according to its type code, and Guardar
' writes back the elements marked dirty before pushing the edited tables. The Listar methods each
' refill the shared Opciones array with display names from one table, so a caller must read
' Opciones before the next Listar call. Progress for loading and saving is reported through
' Progreso, and each run ends with a current value of -1.
Imports AquaTool.Interfaces
Imports AquaTool.Interfaces.EventHandlers
Imports AquaTool.Interfaces.Entidades
Imports AQTData

Public Class Modelo
    Implements IDisposable, AquaTool.Interfaces.IModelo


    ''' <summary>
    ''' Raised with the current step and the total: once with 0 at the start, then 1 to n for each
    ''' item, then -1 when done. Only a full load in CargaListaElementos and Guardar raise it.
    ''' </summary>
    Public Event Progreso(ByVal TEXTO As String, ByVal progreso As Integer, ByVal maximo As Integer) Implements IModelo.Progreso

    ''' <summary>
    ''' Every table load and every save goes through this object, so it must be set before
    ''' CargarListas or Guardar runs.
    ''' </summary>
    Public Property AqtData As Data
    Public Shared SimGes As Boolean = True
    Public Shared Optiges As Boolean = False
    Public Shared GesCal As Boolean = False
    ''' <summary>
    ''' Shared by all Modelo instances and starts as a one-slot array. Each Listar method ReDims it
    ''' without Preserve, replacing whatever the previous call left there.
    ''' </summary>
    Public Shared Opciones(0) As String
    ''' <summary>
    ''' Twelve entries pairing month numbers 1 to 12 with their localized names from the resources.
    ''' Built once for the type and shared by every instance.
    ''' </summary>
    Public Shared NombreMeses() As MensualMedio = {New MensualMedio(1, My.Resources.lbEnero), _
                                                   New MensualMedio(2, My.Resources.lbFebrero), _
                                                   New MensualMedio(3, My.Resources.lbMarzo), _
                                                   New MensualMedio(4, My.Resources.lbAbril), _
                                                   New MensualMedio(5, My.Resources.lbMayo), _
                                                   New MensualMedio(6, My.Resources.lbJunio), _
                                                   New MensualMedio(7, My.Resources.lbJulio), _
                                                   New MensualMedio(8, My.Resources.lbAgosto), _
                                                   New MensualMedio(9, My.Resources.lbSeptiembre), _
                                                   New MensualMedio(10, My.Resources.lbOctubre), _
                                                   New MensualMedio(11, My.Resources.lbNoviembre), _
                                                   New MensualMedio(12, My.Resources.lbDiciembre)}
    ''' <summary>
    ''' Only creates an empty element dictionary and viewer list and stores the data object. No
    ''' table or element is loaded until CargaListaElementos runs.
    ''' </summary>
    Public Sub New(data As Data)
        Me.Elementos = New Diccionario(Of Integer, IElemento)
        Visores = New List(Of IVisor)
        Me.AqtData = data
    End Sub

    Private _ElementosDelModelo As Diccionario(Of Integer, IElemento)
    ''' <summary>
    ''' Shares its backing field with ElementosDelModelo, so a dictionary assigned here is also what
    ''' ElementosDelModelo returns. Keys are the elements' CodElemento values.
    ''' </summary>
    Public Property Elementos As Diccionario(Of Integer, IElemento) Implements IModelo.Elementos
        Get
            Return _ElementosDelModelo
        End Get
        Set(value As Diccionario(Of Integer, IElemento))
            _ElementosDelModelo = value
        End Set
    End Property

    ''' <summary>Otro nombre de Elementos, con el que lo leen la ventana principal y los visores.</summary>
    Public ReadOnly Property ElementosDelModelo As Diccionario(Of Integer, IElemento)
        Get
            Return _ElementosDelModelo
        End Get
    End Property

    ''' <summary>
    ''' Created empty in the constructor. Nothing else in this class reads or fills it.
    ''' </summary>
    Public Property Visores As List(Of IVisor) Implements IModelo.Visores
    ''' <summary>
    ''' This table and the others filled by CargarListas are replaced with fresh copies on every
    ''' load, so references held elsewhere to an old table stop seeing later loads.
    ''' </summary>
    Public Property ListaNudosEmbalses As AQTDataSet.TAuxEscElemDataTable Implements IModelo.ListaNudosEmbalses
    Public Property ListaEmbalses As AQTDataSet.TAuxEscElemDataTable Implements IModelo.ListaEmbalses
    Public Property ListaAccionesElementales As AQTDataSet.TAuxAccElemDataTable Implements IModelo.ListaAccionesElementales
    Public Property ListaParametrosControl As AQTDataSet.TAuxParContDataTable Implements IModelo.ListaParametrosControl

    Private _ListaAcuiferos As AQTDataSet.TAuxEscElemDataTable
    Public Property ListaAcuiferos As AQTDataSet.TAuxEscElemDataTable Implements IModelo.ListaAcuiferos
        Get
            Return _ListaAcuiferos
        End Get
        Set(value As AQTDataSet.TAuxEscElemDataTable)
            _ListaAcuiferos = value
        End Set
    End Property

    ''' <summary>
    ''' Filled only by ListarAccionesElementales. It is a filtered copy plus one placeholder row,
    ''' kept in the same order as Opciones so an index chosen from Opciones selects the matching row
    ''' here.
    ''' </summary>
    Public Property ListaAccionesParaAcuifero As List(Of AQTDataSet.TAuxAccElemRow) Implements IModelo.ListaAccionesParaAcuifero
    Public Property ListaParametrosParaAcuifero As List(Of AQTDataSet.TAuxParContRow) Implements IModelo.ListaParametrosParaAcuifero
    Public Property ListaAuxMensualMedio As AQTDataSet.TAuxMensualMedioDataTable Implements IModelo.ListaAuxMensualMedio
    Public Property ListaGeometriaEmbalse As AQTDataSet.TAuxGeomEmbDataTable Implements IModelo.ListaGeometriaEmbalse
    Public Property ListaIndicadores As AQTDataSet.IndicAlarmaDataTable Implements IModelo.ListaIndicadores
    Public Property ListaRetornos As AQTDataSet.TAuxEscElemDataTable Implements IModelo.ListaRetornos
    ''' <summary>
    ''' These tables are shared, so CargarListas on any instance replaces them for all instances,
    ''' and Guardar writes back whichever copy was loaded last.
    ''' </summary>
    Public Shared Property ListaAcuifAutoValores As AQTDataSet.AcuifAutovaloresDataTable
    Public Shared Property ListaAcuifEstadoInicial As AQTDataSet.AcuifEstadoInicialDataTable
    Public Shared Property ListaAcuifMatrizPaso As AQTDataSet.AcuifMatrizdePasoDataTable
    Public Shared Property ListaEHDModelosCca As List(Of EHDModelos)
    Public Shared Property ListaEHDModelosNieve As List(Of EHDModelos)
    Public Shared Property ListaEHDValores0 As List(Of AqtEvalHidDataSet.EHDValores0Row)
    Public Property ListaColumnasEvalHidETP As List(Of String) Implements IModelo.ListaColumnasEvalHidETP
    Public Property ListaColumnasEvalHidPrecipitacion As List(Of String) Implements IModelo.ListaColumnasEvalHidPrecipitacion
    Public Property ListaColumnasEvalHidTemperatura As List(Of String) Implements IModelo.ListaColumnasEvalHidTemperatura
    ''' <summary>
    ''' Needs CargarListas to have filled ListaAcuiferos. For N rows, Opciones gets N names in row
    ''' order. With zero rows, ReDim to -1 leaves an empty array.
    ''' </summary>
    Public Sub ListarAcuiferos() Implements IModelo.ListarAcuiferos

        ReDim Opciones(ListaAcuiferos.Rows.Count - 1)
        For i As Integer = 0 To ListaAcuiferos.Rows.Count - 1
            Opciones(i) = ListaAcuiferos(i).NomElem
        Next
    End Sub


    ''' <summary>
    ''' Same pattern as ListarAcuiferos, over the node-and-reservoir table.
    ''' </summary>
    Public Sub ListarNudosEmbalses() Implements IModelo.ListarNudosEmbalses

        ReDim Opciones(ListaNudosEmbalses.Rows.Count - 1)
        For i As Integer = 0 To ListaNudosEmbalses.Rows.Count - 1
            Opciones(i) = ListaNudosEmbalses(i).NomElem
        Next
    End Sub
    ''' <summary>
    ''' Same pattern, over the reservoir table only.
    ''' </summary>
    Public Sub ListarEmbalses() Implements IModelo.ListarEmbalses

        ReDim Opciones(ListaEmbalses.Rows.Count - 1)
        For i As Integer = 0 To ListaEmbalses.Rows.Count - 1
            Opciones(i) = ListaEmbalses(i).NomElem
        Next
    End Sub

    ''' <summary>
    ''' Same pattern, but the display name comes from the gtNombre column of the indicators table.
    ''' </summary>
    Public Sub ListarIndicadores() Implements IModelo.ListarIndicadores

        ReDim Opciones(ListaIndicadores.Rows.Count - 1)
        For i As Integer = 0 To ListaIndicadores.Rows.Count - 1
            Opciones(i) = ListaIndicadores(i).gtNombre
        Next
    End Sub
    ''' <summary>
    ''' Same pattern, over the returns table.
    ''' </summary>
    Public Sub ListarRetornos() Implements IModelo.ListarRetornos

        ReDim Opciones(ListaRetornos.Rows.Count - 1)
        For i As Integer = 0 To ListaRetornos.Rows.Count - 1
            Opciones(i) = ListaRetornos(i).NomElem
        Next
    End Sub

    ''' <summary>
    ''' Keeps the actions whose CodAcu equals mAcuifero plus those with CodAcu -1, which are
    ''' included for any aquifer. The result is sorted by NOMBRE, and a placeholder row with code -2
    ''' is appended last. Example: aquifer 5 owns actions B and A and one row with -1 is named C.
    ''' The result is A, B, C, placeholder, and Opciones gets four names in that order. When the
    ''' table is Nothing, both lists keep their previous contents.
    ''' </summary>
    Public Sub ListarAccionesElementales(mAcuifero As Integer) Implements IModelo.ListarAccionesElementales

        If ListaAccionesElementales IsNot Nothing Then
            ListaAccionesParaAcuifero = (From o In ListaAccionesElementales Where o.CodAcu = mAcuifero Or o.CodAcu = -1 Order By o.NOMBRE).ToList
            Dim Nuevaaccion As AQTData.AQTDataSet.TAuxAccElemRow
            ' The placeholder comes from a new, separate table and NewRow does not add it there,
            ' so it is not part of ListaAccionesElementales and is not written back by Guardar.
            Nuevaaccion = New AQTDataSet.TAuxAccElemDataTable().NewTAuxAccElemRow
            Nuevaaccion.NOMBRE = My.Resources.itemPorDeterminar
            Nuevaaccion.CODAcElem = -2
            Nuevaaccion.CodAcu = mAcuifero
            ListaAccionesParaAcuifero.Add(Nuevaaccion)
            ReDim Opciones(ListaAccionesParaAcuifero.Count - 1)
            For i As Integer = 0 To ListaAccionesParaAcuifero.Count - 1

                Opciones(i) = ListaAccionesParaAcuifero(i).NOMBRE

            Next
        End If
    End Sub

    ''' <summary>
    ''' Same filter and ordering as ListarAccionesElementales, with no placeholder. Any exception,
    ''' such as ListaParametrosControl not being loaded yet, is caught and ignored. Opciones may
    ''' then hold the previous call's names.
    ''' </summary>
    Public Sub ListarParametrosControl(mAcuifero As Integer) Implements IModelo.ListarParametrosControl
        Try
            ListaParametrosParaAcuifero = (From oo In ListaParametrosControl Where oo.CodAcu = mAcuifero Or oo.CodAcu = -1 Order By oo.Nombre).ToList

            ReDim Opciones(ListaParametrosParaAcuifero.Count - 1)
            For i As Integer = 0 To ListaParametrosParaAcuifero.Count - 1

                Opciones(i) = ListaParametrosParaAcuifero(i).Nombre

            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The default of -1 means a full reload: the dictionary is cleared, every element row of the
    ''' scenario is read and progress is reported. Any other code reads the table of the row
    ''' returned for that element, without clearing Elementos and without progress events, and
    ''' afterwards marks that element dirty.
    ''' </summary>
    Public Sub CargaListaElementos(Optional CodElemento As Integer = -1)
        Dim ListaElems As AQTDataSet.TAuxEscElemDataTable
        Dim ElemEsc As AQTDataSet.TAuxEscElemRow

        If CodElemento = -1 Then
            ListaElems = AqtData.DameListaElementos
            Me.Elementos.Clear()
            RaiseEvent Progreso(My.Resources.msgCargandoElem, 0, ListaElems.Count)

        Else
            ListaElems = AqtData.DameEscElemRow(CodElemento).Table
        End If
        ' Runs on both full and single reloads, so all lookup tables are refreshed from the data
        ' source before any element is built. Unsaved edits in those tables are lost even when
        ' only one element is reloaded.
        CargarListas()
        Dim cont As Integer = 0
        ' Each row is handled in its own Try: a failing row shows its message and loading goes on
        ' with the next row. cont has already been counted, so progress still reaches the total.
        For Each ElemEsc In ListaElems
            ' Each row is handled in its own Try: a failing row shows its message and loading goes
            ' on with the next row. cont has already been counted, so progress still reaches the
            ' total.
            Try
                cont += 1
                If CodElemento = -1 Then RaiseEvent Progreso(My.Resources.msgCargandoElem, cont, ListaElems.Count)
                ' Several type codes map to one class. SUBCUENCA and APORTACIÓN both build
                ' Aportacion, and both node kinds build Nudo. The three conduction kinds build
                ' Conduccion and are told apart by SubTipo. ACUIFERO4 and ACUIFERO5 build
                ' Acuifero4, DETRITICO and ACUFERO16 build Acuifero7, and both irrigation-zone
                ' kinds build Acuifero8. ELEMENTO_GEN and any unlisted code add nothing.
                Select Case ElemEsc.CodTipoElem
                    Case Elemento.TiposElemento.SUBCUENCA, Elemento.TiposElemento.APORTACIÓN
                        ' Every branch sets the same common fields and passes Me as the owning
                        ' model. The nullable columns are read through their ...Null accessors.
                        Dim EleAportacion As New Aportacion(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(EleAportacion.CodElemento, EleAportacion)
                    Case Elemento.TiposElemento.SUBCUEN
                        Dim eleSub As New SubCuenca(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleSub.CodElemento, eleSub)
                    Case Elemento.TiposElemento.NUDO, Elemento.TiposElemento.NUDO_AUXILIAR
                        Dim elenudo As New Nudo(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(elenudo.CodElemento, elenudo)
                    Case Elemento.TiposElemento.BOMB_ADICIONAL
                        Dim eleBombeo As New BombeoAdicional(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleBombeo.CodElemento, eleBombeo)
                    Case Elemento.TiposElemento.CONDUCCION
                        ' CodTipoElemento holds the raw row code, and SubTipo carries the matching
                        ' Data.TipoElemento value for this Conduccion variant.
                        Dim eleConduccion As New Conduccion(Me) With {.Data = AqtData, .SubTipo = Data.TipoElemento.CONDUCCION, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleConduccion.CodElemento, eleConduccion)
                    Case Elemento.TiposElemento.ALBERCA_CONDUCCION
                        Dim eleConduccion As New Conduccion(Me) With {.Data = AqtData, .SubTipo = Data.TipoElemento.ALBERCA_CONDUCCION, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleConduccion.CodElemento, eleConduccion)
                    Case Elemento.TiposElemento.ALBERCA
                        Dim eleConduccion As New Conduccion(Me) With {.Data = AqtData, .SubTipo = Data.TipoElemento.ALBERCA, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleConduccion.CodElemento, eleConduccion)
                    Case Elemento.TiposElemento.DEMANDA
                        Dim eleDemanda As New Demanda(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleDemanda.CodElemento, eleDemanda)
                    Case Elemento.TiposElemento.EMBALSE
                        Dim eleemb As New Embalse(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleemb.CodElemento, eleemb)
                    Case Elemento.TiposElemento.RECARGA
                        Dim eleRecarga As New Recarga(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleRecarga.CodElemento, eleRecarga)
                    Case Elemento.TiposElemento.ACUIFERO4, Elemento.TiposElemento.ACUIFERO5
                        Dim eleAcu As New Acuifero4(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleAcu.CodElemento, eleAcu)
                    Case Elemento.TiposElemento.ACUIFERO10
                        Dim eleAcu As New Acuifero11(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleAcu.CodElemento, eleAcu)
                    Case Elemento.TiposElemento.DETRITICO
                        Dim eleDetrito As New Acuifero7(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleDetrito.CodElemento, eleDetrito)
                    Case Elemento.TiposElemento.ACUFERO16
                        Dim eleDetrito As New Acuifero7(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleDetrito.CodElemento, eleDetrito)
                    Case Elemento.TiposElemento.ZONA_REGADIO
                        Dim eleZona As New Acuifero8(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleZona.CodElemento, eleZona)
                    Case Elemento.TiposElemento.ZONA_REGADIO_AFECTADA
                        Dim eleZona As New Acuifero8(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleZona.CodElemento, eleZona)
                    Case Elemento.TiposElemento.ACUIFERO1
                        Dim eleAcu As New Acuifero1(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleAcu.CodElemento, eleAcu)
                    Case Elemento.TiposElemento.CENTRAL_HIDROELECTRICA
                        Dim eleCHidro As New CentralHidroelectrica(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleCHidro.CodElemento, eleCHidro)
                    Case Elemento.TiposElemento.RETORNO
                        Dim eleRetorno As New Retorno(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleRetorno.CodElemento, eleRetorno)
                    ' Rows of this type are counted for progress but get no entry in Elementos.
                    Case Elemento.TiposElemento.ELEMENTO_GEN
                        'Nuevo pasa a clase elemento estandar
                    Case Elemento.TiposElemento.TOMA
                        Dim eleToma As New Toma(Me) With {.Data = AqtData, .CodEscenario = ElemEsc.CodEscenario, .CodElemento = ElemEsc.CodElemento, .CodTipoElemento = ElemEsc.CodTipoElem, .Nombre = ElemEsc.NomElem, .NudoDestino = ElemEsc.NudoDestinoNull, .NudoOrigen = ElemEsc.NudoOrigenNull, .NumUser = ElemEsc.NumUserNull}
                        Me.Elementos.Add(eleToma.CodElemento, eleToma)
                End Select
            Catch ex As Exception
                ' Only the message is shown. The row's element is not added, and the loop moves
                ' on.
                MsgBox(ex.Message)
            End Try

        Next
        If CodElemento <> -1 Then
            ' Forces the reloaded element to be saved by the next Guardar. The lookup needs the
            ' row to have produced an element under this code.
            Me.Elementos(CodElemento).IsDirty = True
        Else

            ' The -1 tells listeners the full load is finished. A single-element reload raises no
            ' progress events.
            RaiseEvent Progreso(My.Resources.msgCargandoElem, -1, ListaElems.Count)
        End If

    End Sub
    Public Property Titulo As String Implements IModelo.Titulo
    ''' <summary>
    ''' Set by Dispose(Boolean) on its first call and never reset.
    ''' </summary>
    Private disposedValue As Boolean ' Para detectar llamadas redundantes

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Visual Basic agregó este código para implementar correctamente el modelo Desechable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' No cambie este código.  Ponga el código de limpieza en Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Saves only elements whose IsDirty is set, then writes six shared tables whether or not
    ''' anything changed. Example: with 10 elements of which 3 are dirty, Progreso is raised with
    ''' 0/10, then 1/10 through 10/10, then -1/10, and GuardarDatos runs three times.
    ''' </summary>
    Public Sub Guardar()
        RaiseEvent Progreso(My.Resources.msgGuardandoModelo, 0, Me.Elementos.Count)

        Dim ind As Integer = 0

        ' The dictionary's Guardando flag stays raised for the whole element loop. It is lowered
        ' only after the loop completes, so an exception from GuardarDatos leaves it set.
        Me.Elementos.Guardando = True
        For Each Element In Me.Elementos.Keys
            ind += 1

            RaiseEvent Progreso(My.Resources.msgGuardandoModelo, ind, Me.Elementos.Count)
            Dim ModElement As AquaTool.Interfaces.IElemento = Me.Elementos(Element)
            If ModElement.IsDirty Then
                ModElement.GuardarDatos()
                ' Cleared only after GuardarDatos returns, so an element whose save throws stays
                ' dirty.
                ModElement.IsDirty = False
            End If


        Next
        Me.Elementos.Guardando = False
        ' These are the table instances loaded by the last CargarListas, so whatever edits were
        ' made to them since then are what gets written.
        AqtData.UpdateTauxMensualMedio(ListaAuxMensualMedio)
        AqtData.UpdateGeometriaEmbalse(ListaGeometriaEmbalse)
        AqtData.UpdateAcuiferoAutovalores(ListaAcuifAutoValores)
        AqtData.UpdateAcuiferoEstadoInicial(ListaAcuifEstadoInicial)
        AqtData.UpdateAcuiferoMatrizDePaso(ListaAcuifMatrizPaso)
        AqtData.UpdateAcuiferoAccionesElementales(ListaAccionesElementales)

        RaiseEvent Progreso(My.Resources.msgGuardandoModelo, -1, Me.Elementos.Count)
    End Sub

    ''' <summary>
    ''' Replaces every lookup table with a fresh copy from the data object. The scenario-specific
    ''' ones are filtered by AqtData.praCodEscenario, so the current scenario must be set on Data
    ''' before this runs. Edits in the previous copies that were not saved by Guardar are discarded.
    ''' </summary>
    Public Sub CargarListas() Implements IModelo.CargarListas
        ListaAcuiferos = AqtData.DameListaAcuiferos
        ListaNudosEmbalses = AqtData.DameListaNudosEmbalses
        ListaEmbalses = AqtData.DameListaEmbalses

        ListaAccionesElementales = AqtData.DameListaAccElem
        ListaParametrosControl = AqtData.DameListaParamControl
        ListaAuxMensualMedio = AqtData.dtaTAuxMensualMedio.GetDataByCodEscenario(AqtData.praCodEscenario)
        ListaGeometriaEmbalse = AqtData.dtaGeometria.GetDataByCodEscenario(AqtData.praCodEscenario)
        ListaAcuifAutoValores = AqtData.dtaAcuifAutovalores.GetDataByCodEscenario(AqtData.praCodEscenario)
        ListaAcuifEstadoInicial = AqtData.dtaAcuifEstadoInicial.GetDataByCodEscenario(AqtData.praCodEscenario)
        ListaAcuifMatrizPaso = AqtData.dtaAcuifMatrizPaso.GetDataByCodEscenario(AqtData.praCodEscenario)
        ' Indicators are fetched through their own query for the current scenario, rather than
        ' through the GetDataByCodEscenario query used for the tables above.
        ListaIndicadores = AqtData.dtaIndicAlarma.GetDataByListaIndicadores(AqtData.praCodEscenario)
        ListaRetornos = AqtData.DameListaRetornos
        ' The shared value list is replaced for every instance, like the other shared tables.
        ListaEHDValores0 = AqtData.DameListaEHDValores0
    End Sub

End Class

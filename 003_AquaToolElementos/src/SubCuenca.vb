' Represents a hydrological sub-basin element and exposes its evaluation settings for editing in a
' property grid. CargaDatos reads the sub-basin row, its parameter and state-variable tables and
' its file list from Data, then copies the row fields into the nested SimGesSubCuenca wrapper.
' Setting a model type on the wrapper rebuilds editable Parametros lists that hold references to
' the underlying table rows. Edits therefore flow straight back into those tables. GuardarDatos
' copies the wrapper fields back into the row and persists the row and all three tables.
Imports System.ComponentModel
Imports AquaTool.Interfaces
Imports AQTData

Public Class SubCuenca
    Inherits Elemento

    ''' <summary>
    ''' Sub-basin row loaded by CargaDatos and written back by GuardarDatos; GuardarDatos fails if
    ''' it runs before CargaDatos has set this.
    ''' </summary>
    Private _ele As AqtEvalHidDataSet.EHDCuencaRow
    ''' <summary>
    ''' Parametros and VarEstado are read by SimGesSubCuenca.SetParametros and SetVarEstado. They
    ''' must be filled before any model type is assigned on the wrapper.
    ''' </summary>
    Public Parametros As AQTData.AqtEvalHidDataSet.EHDParametrosDataTable
    Public VarEstado As AQTData.AqtEvalHidDataSet.EHDVarEstadoDataTable
    Private _ArchivosEvalHid As AQTDataSet.AportacionArchivoDataTable

    Public Sub New(ByVal Modelo As IModelo)
        MyBase.New(Modelo)
    End Sub

    ''' <summary>
    ''' Shadows the base property so callers get the typed wrapper. The wrapper is created lazily on
    ''' first read. DirectCast throws if the base property already holds an object of another type.
    ''' </summary>
    Public Shadows Property SimGes() As SimGesSubCuenca
        Get
            If MyBase.SimGes Is Nothing Then
                MyBase.SimGes = New SimGesSubCuenca(Me)
            End If
            Return DirectCast(MyBase.SimGes, SimGesSubCuenca)
        End Get
        Set(ByVal value As SimGesSubCuenca)
            MyBase.SimGes = value
        End Set
    End Property

    Private Property ele As AqtEvalHidDataSet.EHDCuencaRow
        Get
            Return _ele
        End Get
        Set(ByVal value As AqtEvalHidDataSet.EHDCuencaRow)
            _ele = value
        End Set
    End Property

    Public Property ArchivosEvalHid As AQTDataSet.AportacionArchivoDataTable
        Get
            Return _ArchivosEvalHid
        End Get
        Set(ByVal value As AQTDataSet.AportacionArchivoDataTable)
            _ArchivosEvalHid = value
        End Set
    End Property

    ''' <summary>
    ''' Loads everything for CodElemento and mirrors the row into SimGes. The tables are loaded
    ''' before the With block because assigning TipoModeloCca and TipoModeloNieve immediately
    ''' queries Parametros and VarEstado.
    ''' </summary>
    Public Overrides Sub CargaDatos()

        ele = Data.DameSubCuencaRow(CodElemento)

        Parametros = Data.DameSubCuencaParametros(CodElemento)
        VarEstado = Data.DameSubCuencaVarEstado(CodElemento)

        ' The model lists live on Modelo and are fetched only when still Nothing, so every
        ' sub-basin of the same model shares one copy.
        If Modelo.ListaEHDModelosCca Is Nothing Then Modelo.ListaEHDModelosCca = Data.DameListaEHDModelosCca(-1)
        If Modelo.ListaEHDModelosNieve Is Nothing Then Modelo.ListaEHDModelosNieve = Data.DameListaEHDModelosNieve(-1)

        ArchivosEvalHid = Data.DameSubCuencaArchivos(CodElemento)

        With SimGes
            .Superficie = ele.Superficie
            .TipoModeloCca = ele.TipoModeloCca
            .TipoModeloNieve = ele.TipoModeloNieve
            .AjustETP = ele.AjustETP
            .AjustPre = ele.AjustPre
            .AjustTem = ele.AjustTem
            ' AcuDest must be assigned before AcuDestAE, because the AcuDest setter resets
            ' AcuDestAE to -1. Reversing these lines would lose the stored AcuDestAE value.
            .AcuDest = ele.AcuDest
            .AcuDestAE = ele.AcuDestAE
            .ResultParciales = ele.ResultParciales
            .ListaModelosCCa = Modelo.ListaEHDModelosCca
            .ListaModelosNieve = Modelo.ListaEHDModelosNieve
        End With

    End Sub

    ''' <summary>
    ''' Parameter and state-variable edits need no copying here. The Parametros items already wrote
    ''' them into the table rows, so saving the tables persists them.
    ''' </summary>
    Public Overrides Sub GuardarDatos()

        With SimGes
            ele.Superficie = .Superficie
            ' The row columns are Short. CShort raises an OverflowException for values outside
            ' -32768..32767 instead of truncating.
            ele.TipoModeloCca = CShort(.TipoModeloCca)
            ele.TipoModeloNieve = CShort(.TipoModeloNieve)
            ele.AjustETP = .AjustETP
            ele.AjustPre = .AjustPre
            ele.AjustTem = .AjustTem
            ele.AcuDest = .AcuDest
            ele.AcuDestAE = CShort(.AcuDestAE)
            ele.ResultParciales = .ResultParciales
            Data.UpdateSubCuencaRow(ele)
        End With
        Data.UpdateSubCuencaParametros(Parametros)
        Data.UpdateSubCuencaVarEstado(VarEstado)
        Data.UpdateSubCuencaArchivos(ArchivosEvalHid)

    End Sub

#Region "SimulGes"
    ''' <summary>
    ''' Property-grid facade over a SubCuenca. Category, DisplayNombre, Descripcion and
    ''' TypeConverter attributes drive how each member is shown; Browsable(False) hides plumbing
    ''' members.
    ''' </summary>
    Public Class SimGesSubCuenca

        Public Sub New(ByVal _parent As SubCuenca)
            Parent = _parent
        End Sub

        <Browsable(False)> _
        Public Property Parent() As SubCuenca

        ''' <summary>
        ''' Pass-through to the owning element, so renaming in the grid renames the element itself.
        ''' </summary>
        <Category("(General)")> _
        Public Property Nombre() As String
            Get
                Return Parent.Nombre
            End Get
            Set(ByVal value As String)
                Parent.Nombre = value
            End Set
        End Property

        <Category("EVALHID")> _
        <DisplayNombre("SubCuenca_Superficie")> _
        <Descripcion("SubCuenca_Superficie_Desc")> _
        Public Property Superficie() As Single

        ''' <summary>
        ''' The setter rebuilds ParametrosCca and VarEstadoCca for the new model code. Changing the
        ''' model in the grid swaps the displayed parameter set at once.
        ''' </summary>
        <Category("Modelo Cca")> _
        <DisplayNombre("SubCuenca_TipoModeloCca")> _
        <Descripcion("SubCuenca_TipoModeloCca_Desc")> _
        <TypeConverter(GetType(EHDTipoModeloCcaConverter))> _
        Public Property TipoModeloCca() As Integer
            Get
                Return _TipoModeloCca
            End Get
            Set(ByVal value As Integer)
                _TipoModeloCca = value
                SetParametros(_TipoModeloCca, "cca")
                SetVarEstado(_TipoModeloCca, "cca")
            End Set
        End Property
        Private _TipoModeloCca As Integer

        <Category("Modelo Nieve")> _
        <DisplayNombre("SubCuenca_TipoModeloNieve")> _
        <Descripcion("SubCuenca_TipoModeloNieve_Desc")> _
        <TypeConverter(GetType(EHDTipoModeloNieveConverter))> _
        Public Property TipoModeloNieve() As Integer
            Get
                Return _TipoModeloNieve
            End Get
            Set(ByVal value As Integer)
                _TipoModeloNieve = value
                SetParametros(_TipoModeloNieve, "nieve")
                SetVarEstado(_TipoModeloNieve, "nieve")
            End Set
        End Property
        Private _TipoModeloNieve As Integer

        <Category("EVALHID")> _
        <DisplayNombre("SubCuenca_ResultParciales")> _
        <Descripcion("SubCuenca_ResultParciales_Desc")> _
        Public Property ResultParciales() As Boolean

        ''' <summary>
        ''' Model catalogs copied from Modelo in CargaDatos; hidden from the grid.
        ''' </summary>
        <Browsable(False)> _
        Public Property ListaModelosCCa() As List(Of AQTData.EHDModelos)

        <Browsable(False)> _
        Public Property ListaModelosNieve() As List(Of AQTData.EHDModelos)

        ''' <summary>
        ''' Filled only by SetParametros with "cca". It stays Nothing until TipoModeloCca is first
        ''' assigned.
        ''' </summary>
        <Category("Modelo Cca")> _
        <DisplayNombre("SubCuenca_ParametrosCca")> _
        <Descripcion("SubCuenca_ParametrosCca_Desc")> _
        Public Property ParametrosCca() As List(Of Parametros)

        <Category("Modelo Cca")> _
        <DisplayNombre("SubCuenca_VarEstadoCca")> _
        <Descripcion("SubCuenca_VarEstadoCca_Desc")> _
        Public Property VarEstadoCca() As List(Of Parametros)

        <Category("Modelo Nieve")> _
        <DisplayNombre("SubCuenca_ParametrosNieve")> _
        <Descripcion("SubCuenca_ParametrosNieve_Desc")> _
        Public Property ParametrosNieve() As List(Of Parametros)

        <Category("Modelo Nieve")> _
        <DisplayNombre("SubCuenca_VarEstadoNieve")> _
        <Descripcion("SubCuenca_VarEstadoNieve_Desc")> _
        Public Property VarEstadoNieve() As List(Of Parametros)

        <Category("EVALHID")> _
        <DisplayNombre("SubCuenca_AjustETP")> _
        <Descripcion("SubCuenca_AjustETP_Desc")> _
        Public Property AjustETP() As Single
        <Category("EVALHID")> _
        <DisplayNombre("SubCuenca_AjustPre")> _
        <Descripcion("SubCuenca_AjustPre_Desc")> _
        Public Property AjustPre() As Single
        <Category("EVALHID")> _
        <DisplayNombre("SubCuenca_AjustTem")> _
        <Descripcion("SubCuenca_AjustTem_Desc")> _
        Public Property AjustTem() As Single
        ''' <summary>
        '''AcuDest Si existe AcuDestAE distinto Nulo acuífero destino de la subcuenca.
        '''</summary>

        <Category("EVALHID")> _
        <DisplayNombre("SubCuenca_AcuDest")> _
        <Descripcion("SubCuenca_AcuDest_Desc")> _
        <TypeConverter(GetType(AcuiferosConverter))> _
        Public Property AcuDest() As Integer
            Get
                ' Each read triggers ListarAcuiferos on the owner of the sub-basin before the
                ' stored code is returned.
                Parent.Parent.ListarAcuiferos()
                Return _AcuDest
            End Get
            Set(ByVal value As Integer)
                ' Choosing a new aquifer invalidates the previous elementary-action choice, so it
                ' is reset to -1.
                _AcuDest = value
                _AcuDestAE = -1
            End Set
        End Property
        Private _AcuDest As Integer

        ''' <summary> AcuDestAE Si existe acuífero acuífero destino de la subcuenca, si este campo en nulo es el embalse  </summary>
        <Category("EVALHID")> _
        <DisplayNombre("SubCuenca_AcuDestAE")> _
        <Descripcion("SubCuenca_AcuDestAE_Desc")> _
        <TypeConverter(GetType(AccionesElementalesConverter))> _
        Public Property AcuDestAE() As Integer
            Get
                ' Elementary actions are listed only for a real aquifer code. With AcuDest = -1
                ' the listing is skipped and the stored value is returned as is.
                If _AcuDest >= 0 Then
                    Parent.Parent.ListarAccionesElementales(_AcuDest)
                End If
                Return _AcuDestAE
            End Get
            Set(ByVal value As Integer)
                ' Stored as Short; values outside the Short range throw an OverflowException here.
                _AcuDestAE = CShort(value)
            End Set
        End Property
        Private _AcuDestAE As Short

        ''' <summary>
        ''' Builds the editable state-variable list for one model code. For example, code 3 keeps
        ''' the VarEstado rows whose codModelo is 3. It then inner-joins them with
        ''' Modelo.ListaEHDValores0 on CodVar = CodParVar to attach name, description and units.
        ''' </summary>
        Public Sub SetVarEstado(ByVal _TipoModelaCca As Integer, ByVal TipoModelo As String)

            Dim lqVarEstado = From Row As AqtEvalHidDataSet.EHDVarEstadoRow In Parent.VarEstado.AsQueryable

            ' Because the join is an inner join, rows with no catalog entry are dropped from the
            ' list but stay in the table. Each item keeps its source row in RowVarEstado, so later
            ' edits to Valor reach the table.
            Dim lqVarEstadoPar = (From ParRow In lqVarEstado.Where(Function(o) o.codModelo = _TipoModelaCca).ToList Join EHD In Modelo.ListaEHDValores0 On ParRow.CodVar Equals EHD.CodParVar Select New Parametros With {.CodModelo = ParRow.codModelo,
                                                                                                                   .CodPar = ParRow.CodVar,
                                                                                                                   .Valor = ParRow.Valor,
                                                                                                                   .Descripcion = EHD.Descripcion,
                                                                                                                   .Nombre = EHD.Nombre,
                                                                                                                   .Unidades = EHD.Unidades,
                                                                                                                   .TipoParametro = eTipoParametro.VarEstado,
                                                                                                                   .RowVarEstado = ParRow}).ToList

            ' Any TipoModelo other than "cca" or "nieve" builds the list but assigns it nowhere.
            Select Case TipoModelo
                Case "cca" : VarEstadoCca = lqVarEstadoPar
                Case "nieve" : VarEstadoNieve = lqVarEstadoPar
            End Select

        End Sub

        ''' <summary>
        ''' Same procedure as SetVarEstado but over the Parametros table, joining on CodPar. Items
        ''' are tagged as eTipoParametro.Parametro so Valor writes to RowParametros.
        ''' </summary>
        Public Sub SetParametros(ByVal _TipoModelaCca As Integer, ByVal TipoModelo As String)

            Dim lqParam = From Row As AqtEvalHidDataSet.EHDParametrosRow In Parent.Parametros.AsQueryable

            Dim lqParamPar = (From ParRow In lqParam.Where(Function(o) o.codModelo = _TipoModelaCca).ToList Join EHD In Modelo.ListaEHDValores0 On ParRow.CodPar Equals EHD.CodParVar Select New Parametros With {.CodModelo = ParRow.codModelo,
                                                                                                             .CodPar = ParRow.CodPar,
                                                                                                             .Valor = ParRow.Valor,
                                                                                                             .Descripcion = EHD.Descripcion,
                                                                                                             .Nombre = EHD.Nombre,
                                                                                                             .Unidades = EHD.Unidades,
                                                                                                             .TipoParametro = eTipoParametro.Parametro,
                                                                                                             .RowParametros = ParRow}).ToList

            Select Case TipoModelo
                Case "cca" : ParametrosCca = lqParamPar
                Case "nieve" : ParametrosNieve = lqParamPar
            End Select

        End Sub

        ''' <summary>
        ''' One grid-editable value bound back to a data row. TipoParametro decides which of
        ''' RowParametros or RowVarEstado receives edits.
        ''' </summary>
        Public Class Parametros

            <Browsable(False)> _
            Public Property CodModelo() As Short

            <Browsable(False)> _
            Public Property CodPar() As Short

            Public Property Descripcion() As String
            Public Property Nombre() As String
            Public Property Unidades() As String
            ''' <summary>
            ''' Every assignment updates the cached value and writes it into the row that matches
            ''' TipoParametro. A row reference left as Nothing is skipped, so the value is then held
            ''' only in memory.
            ''' </summary>
            Public Property Valor() As Single
                Get
                    Return _Valor
                End Get
                Set(ByVal value As Single)
                    _Valor = value
                    Select Case TipoParametro
                        Case eTipoParametro.Parametro
                            If Not (RowParametros Is Nothing) Then RowParametros.Valor = _Valor
                        Case eTipoParametro.VarEstado
                            If Not (RowVarEstado Is Nothing) Then RowVarEstado.Valor = _Valor
                    End Select

                    ' Independently of TipoParametro, a linked default-value row also receives the
                    ' new value as Valor0.
                    If Not (RowValoresDefecto Is Nothing) Then RowValoresDefecto.Valor0 = _Valor

                End Set
            End Property
            Private _Valor As Single

            <Browsable(False)> _
            Public Property RowParametros() As AqtEvalHidDataSet.EHDParametrosRow

            <Browsable(False)> _
            Public Property RowVarEstado() As AqtEvalHidDataSet.EHDVarEstadoRow

            <Browsable(False)> _
            Public Property RowValoresDefecto() As AqtEvalHidDataSet.EHDValores0Row

            <Browsable(False)> _
            Public Property TipoParametro() As eTipoParametro

            ''' <summary>
            ''' Produces the collapsed text shown in the grid as "Nombre: Valor Unidades". Valor is
            ''' converted with CStr, which follows the current culture. Any exception while building
            ''' the text yields the "Por definir..." placeholder instead.
            ''' </summary>
            Public Overrides Function ToString() As String
                Dim S As String = ""
                Try
                    S = Nombre & ": " & CStr(Valor) & " " & Unidades
                Catch ex As Exception
                    S = "Por definir..."
                End Try
                Return S
            End Function

        End Class


    End Class

#End Region


End Class

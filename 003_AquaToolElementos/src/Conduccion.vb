' Models a conduction element. It loads one conduction row from the data layer into an editable
' settings object, then writes that object back into the row and saves it. The first time SimGes
' is read, Conduccion picks one of three SimGesConduccion subclasses by SubTipo and caches it in
' the base class. The base settings class hides every field from property grids. Each subclass
' overrides just the fields its subtype uses, so they show. CargaDatos must run before
' GuardarDatos, because only CargaDatos assigns the row that GuardarDatos edits and passes to
' UpdateConduccionRow.
Imports AquaTool.Interfaces
Imports AQTData

Public Class Conduccion
    Inherits Elemento

    ''' <summary>
    ''' Row fetched by CargaDatos. It stays Nothing until then, and GuardarDatos edits and resubmits
    ''' this same object rather than fetching a fresh one.
    ''' </summary>
    Private _ele As AQTDataSet.ConduccionesRow

    Private Property ele() As AQTDataSet.ConduccionesRow
        Get
            Return _ele
        End Get
        Set(ByVal value As AQTDataSet.ConduccionesRow)
            _ele = value
        End Set
    End Property

    ''' <summary>
    ''' Chooses which settings subclass SimGes builds. It is consulted only while SimGes is still
    ''' empty, so it must be set before SimGes is first read. Changing it later does not replace the
    ''' cached object.
    ''' </summary>
    Public SubTipo As Data.TipoElemento

    Sub New(ByVal Modelo As IModelo)
        MyBase.New(Modelo)
    End Sub

    ''' <summary>
    ''' Copies every column into the settings object whatever the subtype. Fields a subtype hides in
    ''' the grid still hold their stored values, and GuardarDatos saves them back unchanged. The
    ''' monthly maximum and minimum flows do not come from the row; they are read through the
    ''' base-class helper, keyed by data type.
    ''' </summary>
    Public Overrides Sub CargaDatos()
        ' Looked up by the element code held in the base class. The row is kept in ele for the
        ' later save.
        ele = Data.DameConduccionRow(Me.CodElemento)
        ' Going through the SimGes property creates the subtype object on first use, so SubTipo
        ' must already be set at this point.
        With SimGes
            .aNivelFallo = ele.aNivelFallo
            .coefRepConAcu = ele.coefRepConAcu
            ' Converted to the enum by numeric value in declaration order, so a stored 2 becomes
            ' Máximo_Anual_y_Mensual.
            .gtAccIndA = CType(ele.gtAccIndANull, SimGesConduccion.eAccionIndicador)
            .gtCosteFlujo = ele.gtCosteFlujo
            .gtIndAlarma = ele.gtIndAlarmaNull
            .gtIndCosteFlujo = ele.gtIndCosteFlujo
            .gtPriQMin = ele.gtPriQMin
            .gtVMaxAnual = ele.gtVMaxAnualNull
            .OP_N1 = ele.OP_N1
            .OP_N2 = ele.OP_N2
            .OP_N3 = ele.OP_N3
            .pAccElemInfilt = ele.pAccElemInfiltNull
            .pCodAcuifInfilt = ele.pCodAcuifInfiltNull
            .pCotaEntrada = ele.pCotaEntrada
            .pCotaSalida = ele.pCotaSalida
            .pInfCoefA = ele.pInfCoefA
            .pInfCoefB = ele.pInfCoefB
            .pInfCoefC = ele.pInfCoefC
            .pParControl = ele.pParControl

            ' Each assignment replaces the empty Meses the settings object starts with, using the
            ' setter below.
            .CaudalMaximo = GetMensualMedioMeses(TipoDatoMensualMedio.CaudalMaximoConduccion)
            .CaudalMinimo = GetMensualMedioMeses(TipoDatoMensualMedio.CaudalMinimoConduccion)

        End With
    End Sub

    ''' <summary>
    ''' Reverse of CargaDatos. Copies the settings back into the row kept by CargaDatos, stores the
    ''' two monthly series through the base-class helper, then hands the row to the data layer to
    ''' persist.
    ''' </summary>
    Public Overrides Sub GuardarDatos()
        With SimGes
            ele.aNivelFallo = .aNivelFallo
            ele.coefRepConAcu = .coefRepConAcu
            ' The enum is stored as its numeric value, mirroring the load, so
            ' Máximo_Anual_y_Mensual is written as 2.
            ele.gtAccIndA = CType(.gtAccIndA, Short)
            ele.gtCosteFlujo = .gtCosteFlujo
            ele.gtIndAlarma = .gtIndAlarma
            ele.gtIndCosteFlujo = .gtIndCosteFlujo
            ele.gtPriQMin = .gtPriQMin
            ' Of the five fields CargaDatos reads through Null members, only the annual maximum
            ' volume is written back through one. gtAccIndA, gtIndAlarma, pAccElemInfilt and
            ' pCodAcuifInfilt are written to the plain members, so keep this pairing in mind when
            ' changing a column.
            ele.gtVMaxAnualNull = .gtVMaxAnual
            ele.OP_N1 = .OP_N1
            ele.OP_N2 = .OP_N2
            ele.OP_N3 = .OP_N3
            ele.pAccElemInfilt = .pAccElemInfilt
            ele.pCodAcuifInfilt = .pCodAcuifInfilt
            ele.pCotaEntrada = .pCotaEntrada
            ele.pCotaSalida = .pCotaSalida
            ele.pInfCoefA = .pInfCoefA
            ele.pInfCoefB = .pInfCoefB
            ele.pInfCoefC = .pInfCoefC
            ele.pParControl = .pParControl

            ' Reading CaudalMaximo and CaudalMinimo here runs their getters, which set Titulo on
            ' the owner's parent. Because CaudalMinimo is read last, Titulo ends as Caudal Mínimo
            ' after each save.
            SetMensualMedioMeses(TipoDatoMensualMedio.CaudalMaximoConduccion, .CaudalMaximo)
            SetMensualMedioMeses(TipoDatoMensualMedio.CaudalMinimoConduccion, .CaudalMinimo)
        End With
        ' Only the row is passed on; the monthly series were already handed to the base-class
        ' helper above.
        Data.UpdateConduccionRow(Me.ele)

    End Sub

    ''' <summary>
    ''' Shadows the base property with a typed view over the same base storage. On first read it
    ''' builds SimGesConduccion1 for Conduccion_SinParControl, SimGesConduccion2 for
    ''' Conduccion_Filtración and SimGesConduccion3 for Conduccion_AcuiferoConParColtrol. Any other
    ''' SubTipo leaves the base value Nothing, and Nothing is returned.
    ''' </summary>
    Public Shadows Property SimGes() As SimGesConduccion
        Get

            If MyBase.SimGes Is Nothing Then
                Select Case Me.SubTipo
                    Case AQTData.Data.TipoElemento.Conduccion_SinParControl
                        MyBase.SimGes = New SimGesConduccion1(Me)
                    Case AQTData.Data.TipoElemento.Conduccion_Filtración
                        MyBase.SimGes = New SimGesConduccion2(Me)
                    Case AQTData.Data.TipoElemento.Conduccion_AcuiferoConParColtrol
                        MyBase.SimGes = New SimGesConduccion3(Me)
                End Select

            End If
            ' An object already held by the base, from an earlier read or from the setter, is
            ' returned as is, and SubTipo is not checked again.
            Return DirectCast(MyBase.SimGes, SimGesConduccion)
        End Get
        Set(ByVal value As SimGesConduccion)
            MyBase.SimGes = value
        End Set
    End Property

    ''' <summary>
    ''' Settings object shown in property grids for one conduction. Every field is Overridable and
    ''' hidden. Each subclass overrides a subset with Browsable(True), and auto-implemented
    ''' overrides give that subclass its own storage for those fields. The enums are persisted by
    ''' numeric value, counted from 0 in declaration order.
    ''' </summary>
    <System.ComponentModel.TypeConverter(GetType(ElementoConverter))> _
    Public Class SimGesConduccion

        Public Enum eAccionIndicador
            Máximo_Mensual
            Máximo_Anual
            Máximo_Anual_y_Mensual
            Mínimo_Mensual
        End Enum
        ''' <summary>
        ''' Kept in the row's gtIndCosteFlujo column: No_Coste is 0, Coste_Unidad 1 and
        ''' Coste_Elección 2.
        ''' </summary>
        Public Enum eCosteFlujo
            No_Coste
            Coste_Unidad
            Coste_Elección
        End Enum

        ''' <summary>
        ''' The owning conduction. Nombre, both flow series and the subclasses' list calls all go
        ''' through it and its own Parent, so it must be set before any of them are read.
        ''' </summary>
        Private _Parent As Conduccion

        Public Sub New(ByVal _parent As Conduccion)
            Me.Parent = _parent
        End Sub

        ''' <summary>
        ''' Hidden so the grid does not show the back-reference to the owner.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Property Parent() As Conduccion
            Get
                Return _Parent
            End Get
            Set(ByVal value As Conduccion)
                _Parent = value
            End Set
        End Property

        ''' <summary>
        ''' Has no storage of its own; reads and writes go straight to the owner's Nombre. An edit
        ''' in the grid therefore renames the element at once, without waiting for GuardarDatos.
        ''' </summary>
        <System.ComponentModel.Category("(General)")> _
        <SimGes()> <OptiGes()> <GesCal()> _
        Public Property Nombre() As String
            Get
                Return Me.Parent.Nombre
            End Get
            Set(ByVal value As String)
                Me.Parent.Nombre = value
            End Set
        End Property

        <System.ComponentModel.Category("Datos")> _
        <DisplayNombre("Conduccion_PrioridadCaudalMinimo")> _
        <Descripcion("Conduccion_PrioridadCaudalMinimo_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <SimGes()> <OptiGes()> _
        Public Overridable Property gtPriQMin() As Integer

        <System.ComponentModel.Category("Datos")> _
        <DisplayNombre("Conduccion_NivelFallo")> _
        <Descripcion("Conduccion_NivelFallo_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <SimGes()> <OptiGes()> _
        Public Overridable Property aNivelFallo() As Integer

        ''' <summary>
        ''' Converted to and from the row's numeric column by CargaDatos and GuardarDatos, and made
        ''' visible only by SimGesConduccion1.
        ''' </summary>
        <System.ComponentModel.Category("Regla operación")> _
        <DisplayNombre("Conduccion_AccionRegla")> _
        <Descripcion("Conduccion_AccionRegla_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <SimGes()> _
        Public Overridable Property gtAccIndA() As eAccionIndicador

        ''' <summary>
        ''' Nullable, so an absent annual limit is held as Nothing rather than as a number.
        ''' </summary>
        <System.ComponentModel.Category("Volúmen Máximo Anual")> _
        <DisplayNombre("Conduccion_VolumenMaximoAnual")> _
        <Descripcion("Conduccion_VolumenMaximoAnual_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <SimGes()> _
        Public Overridable Property gtVMaxAnual() As System.Nullable(Of Single)

        <System.ComponentModel.Category("Coste tramo")> _
        <DisplayNombre("Conduccion_IndicadorCosteFlujo")> _
        <Descripcion("Conduccion_IndicadorCosteFlujo_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <SimGes()> <OptiGes()> _
        Public Overridable Property gtIndCosteFlujo() As eCosteFlujo

        <System.ComponentModel.Category("Coste tramo")> _
        <DisplayNombre("Conduccion_CosteDelFlujo")> _
        <Descripcion("Conduccion_CosteDelFlujo_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <SimGes()> _
        Public Overridable Property gtCosteFlujo() As Single

        <System.ComponentModel.Category("Nivel caudal")> _
        <DisplayNombre("Conduccion_DemandaNivel1")> _
        <Descripcion("Conduccion_DemandaNivel1_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <OptiGes()> _
        Public Overridable Property OP_N1() As Integer

        <System.ComponentModel.Category("Nivel caudal")> _
        <DisplayNombre("Conduccion_DemandaNivel2")> _
        <Descripcion("Conduccion_DemandaNivel2_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <OptiGes()> _
        Public Overridable Property OP_N2() As Integer

        <System.ComponentModel.Category("Nivel caudal")> _
        <DisplayNombre("Conduccion_DemandaNivel3")> _
        <Descripcion("Conduccion_DemandaNivel3_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <OptiGes()> _
        Public Overridable Property OP_N3() As Integer

        ''' <summary>
        ''' Edited through IndicadoresConverter. SimGesConduccion1 overrides it with its own field
        ''' and calls the indicator listing on each read.
        ''' </summary>
        <System.ComponentModel.Category("Regla operación")> _
        <DisplayNombre("Conduccion_ReglaDeOperacion")> _
        <Descripcion("Conduccion_ReglaDeOperacion_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <System.ComponentModel.TypeConverter(GetType(IndicadoresConverter))> _
        <SimGes()> _
        Public Overridable Property gtIndAlarma() As Integer


        ''' <summary>
        ''' Starts as an empty Meses, so the getter returns an object even before CargaDatos
        ''' replaces it.
        ''' </summary>
        Private mCaudalMaximo As New Meses
        <System.ComponentModel.Category("Caudales")> _
        <DisplayNombre("Conduccion_CaudalMaximo")> _
        <Descripcion("Conduccion_CaudalMaximo_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <SimGes()> <OptiGes()> _
        Public Overridable Property CaudalMaximo() As Meses
            Get
                ' Every read sets Titulo on the owner's parent before returning the series,
                ' including reads made by GuardarDatos. Whichever of the two flow series was read
                ' last decides the title.
                Parent.Parent.Titulo = "Caudal Máximo"
                Return mCaudalMaximo
            End Get
            Set(ByVal value As Meses)
                mCaudalMaximo = value
            End Set
        End Property

        Private mCaudalMinimo As New Meses
        <System.ComponentModel.Category("Caudales")> _
        <DisplayNombre("Conduccion_CaudalMinimo")> _
        <Descripcion("Conduccion_CaudalMinimo_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <SimGes()> <OptiGes()> _
        Public Overridable Property CaudalMinimo() As Meses
            Get
                Parent.Parent.Titulo = "Caudal Mínimo"
                Return mCaudalMinimo
            End Get
            Set(ByVal value As Meses)
                mCaudalMinimo = value
            End Set
        End Property

        ''' <summary>
        ''' Infiltration aquifer code. Subclasses 2 and 3 replace it with their own field, and their
        ''' pAccElemInfilt and pParControl getters test that field against 0.
        ''' </summary>
        <System.ComponentModel.Category("Filtraciones")> _
        <DisplayNombre("Conduccion_AcuiferoInfiltracion")> _
        <Descripcion("Conduccion_AcuiferoInfiltracion_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <System.ComponentModel.TypeConverter(GetType(AcuiferosConverter))> _
        <SimGes()> _
        Public Overridable Property pCodAcuifInfilt() As Integer

        <System.ComponentModel.Category("Filtraciones")> _
        <DisplayNombre("Conduccion_AccionElementalInfiltracion")> _
        <Descripcion("Conduccion_AccionElementalInfiltracion_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <System.ComponentModel.TypeConverter(GetType(AccionesElementalesConverter))> _
        <SimGes()> _
        Public Overridable Property pAccElemInfilt() As Integer

        <System.ComponentModel.Category("Conexión con Acuifero")> _
        <DisplayNombre("Conduccion_ParametroControl")> _
        <Descripcion("Conduccion_ParametroControl_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <System.ComponentModel.TypeConverter(GetType(ParametrosControlConverter))> _
        <SimGes()> _
        Public Overridable Property pParControl() As Integer

        <System.ComponentModel.Category("Filtraciones")> _
        <DisplayNombre("Conduccion_InfiltracionCoefA")> _
        <Descripcion("Conduccion_InfiltracionCoefA_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <SimGes()> _
        Public Overridable Property pInfCoefA() As Single

        <System.ComponentModel.Category("Filtraciones")> _
        <DisplayNombre("Conduccion_InfiltracionCoefB")> _
        <Descripcion("Conduccion_InfiltracionCoefB_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <SimGes()> _
        Public Overridable Property pInfCoefB() As Single

        <System.ComponentModel.Category("Filtraciones")> _
        <DisplayNombre("Conduccion_InfiltracionCoefC")> _
        <Descripcion("Conduccion_InfiltracionCoefC_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <SimGes()> _
        Public Overridable Property pInfCoefC() As Single

        <System.ComponentModel.Category("Datos")> _
        <DisplayNombre("Conduccion_CotaEntrada")> _
        <Descripcion("Conduccion_CotaEntrada_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <SimGes()> _
        Public Overridable Property pCotaEntrada() As Single

        <System.ComponentModel.Category("Datos")> _
        <DisplayNombre("Conduccion_CotaSalida")> _
        <Descripcion("Conduccion_CotaSalida_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <SimGes()> _
        Public Overridable Property pCotaSalida() As Single

        <System.ComponentModel.Category("Conexión con Acuifero")> _
        <DisplayNombre("Conduccion_CoeficienteReparto")> _
        <Descripcion("Conduccion_CoeficienteReparto_Desc")> _
        <System.ComponentModel.Browsable(False)> _
        <SimGes()> _
        Public Overridable Property coefRepConAcu() As Single

    End Class
    ''' <summary>
    ''' Subtype built for Conduccion_SinParControl. It shows priority, failure level, flow cost,
    ''' annual volume, the alarm rule and the three flow levels. The infiltration and aquifer fields
    ''' stay hidden but are still loaded and saved.
    ''' </summary>
    Public Class SimGesConduccion1 : Inherits SimGesConduccion

        ''' <summary>
        ''' Backing field for the gtIndAlarma override; this subclass does not use the base
        ''' auto-property's storage.
        ''' </summary>
        Private _gtIndAlarma As Integer

        Public Sub New(ByVal _parent As Conduccion)
            MyBase.New(_parent)
        End Sub

        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property gtPriQMin() As Integer

        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property aNivelFallo() As Integer

        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property gtCosteFlujo() As Single

        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property gtVMaxAnual() As System.Nullable(Of Single)

        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property gtIndCosteFlujo() As eCosteFlujo

        ''' <summary>
        ''' Each read first calls ListarIndicadores on the owner's parent, then returns the stored
        ''' code. The setter only stores.
        ''' </summary>
        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property gtIndAlarma() As Integer
            Get
                Parent.Parent.ListarIndicadores()
                Return _gtIndAlarma
            End Get
            Set(ByVal value As Integer)
                _gtIndAlarma = value
            End Set
        End Property

        <System.ComponentModel.Browsable(True)> _
        Public Overloads Overrides Property CaudalMaximo() As Meses

        <System.ComponentModel.Browsable(True)> _
        Public Overloads Overrides Property CaudalMinimo() As Meses

        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property gtAccIndA() As eAccionIndicador

        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property OP_N1() As Integer

        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property OP_N2() As Integer

        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property OP_N3() As Integer

    End Class
    ''' <summary>
    ''' Subtype built for Conduccion_Filtración. It shows priority, failure level, the infiltration
    ''' aquifer and elementary action, the three infiltration coefficients and both flow series.
    ''' </summary>
    Public Class SimGesConduccion2 : Inherits SimGesConduccion

        ''' <summary>
        ''' Shared by the pCodAcuifInfilt override and the pAccElemInfilt getter. The getter reads
        ''' this field directly rather than through the property, so it does not trigger another
        ''' ListarAcuiferos call.
        ''' </summary>
        Private _pCodAcuifInfilt As Integer
        Private _pAccElemInfilt As Integer

        Public Sub New(ByVal _parent As Conduccion)
            MyBase.New(_parent)
        End Sub

        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property gtPriQMin() As Integer

        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property aNivelFallo() As Integer

        ''' <summary>
        ''' Each read calls ListarAcuiferos on the owner's parent before returning the stored code.
        ''' </summary>
        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property pCodAcuifInfilt() As Integer
            Get
                Parent.Parent.ListarAcuiferos()
                Return _pCodAcuifInfilt
            End Get
            Set(ByVal value As Integer)
                _pCodAcuifInfilt = value
            End Set
        End Property

        ''' <summary>
        ''' Lists elementary actions only for an aquifer code of 0 or above. With a code such as -1,
        ''' no list call is made and the stored action is returned alone.
        ''' </summary>
        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property pAccElemInfilt() As Integer
            Get
                If _pCodAcuifInfilt >= 0 Then
                    Parent.Parent.ListarAccionesElementales(_pCodAcuifInfilt)
                End If
                Return _pAccElemInfilt
            End Get
            Set(ByVal value As Integer)
                _pAccElemInfilt = value
            End Set
        End Property

        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property pInfCoefA() As Single

        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property pInfCoefB() As Single

        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property pInfCoefC() As Single

        <System.ComponentModel.Browsable(True)> _
        Public Overloads Overrides Property CaudalMaximo() As Meses

        <System.ComponentModel.Browsable(True)> _
        Public Overloads Overrides Property CaudalMinimo() As Meses

    End Class
    ''' <summary>
    ''' Subtype built for Conduccion_AcuiferoConParColtrol. Aquifer code, elementary action and
    ''' control parameter appear together under the aquifer connection category, alongside the
    ''' sharing coefficient, while the infiltration coefficients stay hidden.
    ''' </summary>
    Public Class SimGesConduccion3 : Inherits SimGesConduccion

        Private _pCodAcuifInfilt As Integer
        Private _pAccElemInfilt As Integer
        Private _pParControl As Integer

        Public Sub New(ByVal _parent As Conduccion)
            MyBase.New(_parent)
        End Sub

        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property gtPriQMin() As Integer

        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property aNivelFallo() As Integer

        ''' <summary>
        ''' The Category given here takes precedence over Filtraciones from the base declaration, so
        ''' for this subtype the field is grouped next to pParControl.
        ''' </summary>
        <System.ComponentModel.Category("Conexión con Acuifero")> _
        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property pCodAcuifInfilt() As Integer
            Get
                Parent.Parent.ListarAcuiferos()
                Return _pCodAcuifInfilt
            End Get
            Set(ByVal value As Integer)
                _pCodAcuifInfilt = value
            End Set
        End Property

        <System.ComponentModel.Category("Conexión con Acuifero")> _
        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property pAccElemInfilt() As Integer
            Get
                If _pCodAcuifInfilt >= 0 Then
                    Parent.Parent.ListarAccionesElementales(_pCodAcuifInfilt)
                End If
                Return _pAccElemInfilt
            End Get
            Set(ByVal value As Integer)
                _pAccElemInfilt = value
            End Set
        End Property

        ''' <summary>
        ''' Like pAccElemInfilt, it lists the chosen aquifer's control parameters only when the code
        ''' is 0 or above, then returns the stored value.
        ''' </summary>
        <System.ComponentModel.Category("Conexión con Acuifero")> _
        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property pParControl() As Integer
            Get
                If _pCodAcuifInfilt >= 0 Then
                    Parent.Parent.ListarParametrosControl(_pCodAcuifInfilt)
                End If
                Return _pParControl
            End Get
            Set(ByVal value As Integer)
                _pParControl = value
            End Set
        End Property

        ''' <summary>
        ''' Shown only in this subtype; the other subtypes still load and save it but keep it
        ''' hidden.
        ''' </summary>
        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property coefRepConAcu() As Single

        <System.ComponentModel.Browsable(True)> _
        Public Overloads Overrides Property CaudalMaximo() As Meses

        <System.ComponentModel.Browsable(True)> _
        Public Overloads Overrides Property CaudalMinimo() As Meses

    End Class

End Class

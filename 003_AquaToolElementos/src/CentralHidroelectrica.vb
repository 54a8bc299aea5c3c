''' <summary>
''' Loads a hydroelectric plant's database row into two editable property objects and writes their
''' values back. CargaDatos fetches the row by CodElemento, copies its columns into SimGes and
''' SimRisk, and reads the monthly target flow through GetMensualMedioMeses. GuardarDatos reverses
''' that copy and persists the row with Data.UpdateCentralHidroRow, so it depends on CargaDatos
''' having run first to cache the row. The shadowing SimGes and SimRisk properties create their
''' typed objects lazily in the base-class slots. The nested classes carry component-model
''' attributes that set category, display name, converter and editor for each value.
''' </summary>
Public Class CentralHidroelectrica
    Inherits Elemento

    ''' <summary>
    ''' Cached row. It stays Nothing until CargaDatos assigns it, and GuardarDatos writes into this
    ''' same instance.
    ''' </summary>
    Private _ele As AQTData.AQTDataSet.CentralHidroRow

#Region "Propiedades de la central hidroeléctrica"


    Private Property ele() As AQTData.AQTDataSet.CentralHidroRow
        Get
            Return Me._ele
        End Get
        Set(ByVal value As AQTData.AQTDataSet.CentralHidroRow)
            Me._ele = value
        End Set
    End Property
#End Region


    Sub New(ByVal Modelo As Interfaces.IModelo)
        MyBase.New(Modelo)
    End Sub

    Public Overrides Sub CargaDatos()
        ' The row comes from Data by this element's code. Every later line in both methods reads
        ' or writes this row.
        ele = Data.DameCentralHidroRow(CodElemento)
        With SimGes
            ' A null and a stored 0 both collapse to -1, and any other value is copied. For
            ' example, null gives -1, 0 gives -1 and 4 gives 4. After loading, the two empty cases
            ' can no longer be told apart.
            If ele.IsgtIndAlarmaNull OrElse ele.gtIndAlarma = 0 Then .gtIndAlarma = -1 Else .gtIndAlarma = ele.gtIndAlarma
            .gtNPrioridad = ele.gtNPrioridad
            .pCMinTurb = ele.pCMinTurb
            ' The foot-reservoir code uses the same rule, so null and 0 both become -1.
            If ele.IspCodEmbalsePieNull OrElse ele.pCodEmbalsePie = 0 Then .pCodEmbalsePie = -1 Else .pCodEmbalsePie = ele.pCodEmbalsePie
            .pCoefEnergia = ele.pCoefEnergia
            .pQMax = ele.pQMax
            .pQMinTurb = ele.pQMinTurb
            .PSBCBC = ele.PSBCBC

            ' The target flow is not a column of this row. It is read as monthly values through
            ' the base helper and kept in a Meses object.
            .CaudalObjetivo = GetMensualMedioMeses(TipoDatoMensualMedio.CaudalObjetivo)
        End With

        With SimRisk
            ' The risk object holds only the restriction coefficient, taken straight from the row
            ' with no null check.
            .RKCoefRestr = ele.RKCoefRestr

        End With

    End Sub

    ''' <summary>
    ''' Copies every edited value back onto the cached row. Reading SimGes here creates it if it
    ''' does not yet exist, but ele must already be set by CargaDatos.
    ''' </summary>
    Public Overrides Sub GuardarDatos()
        With SimGes
            ele.gtIndAlarma = .gtIndAlarma
            ele.gtNPrioridad = .gtNPrioridad
            ele.pCMinTurb = .pCMinTurb
            ' A -1 produced during loading is written back as -1, not restored to null or 0.
            ele.pCodEmbalsePie = .pCodEmbalsePie
            ele.pCoefEnergia = .pCoefEnergia
            ele.pQMax = .pQMax
            ele.pQMinTurb = .pQMinTurb
            ele.PSBCBC = .PSBCBC

            ' Monthly target flows are saved through the base helper, separately from the row
            ' update below.
            SetMensualMedioMeses(TipoDatoMensualMedio.CaudalObjetivo, .CaudalObjetivo)

        End With

        With SimRisk
            ele.RKCoefRestr = .RKCoefRestr

        End With

        ' Persisted only after all columns, including the risk coefficient, have been assigned.
        Data.UpdateCentralHidroRow(ele)

    End Sub


    Public Shadows Property SimGes() As SimGesCentralHidro
        Get
            ' On first read a new object is created with this plant as its parent and stored in
            ' the base slot. Later reads return that same instance.
            If MyBase.SimGes Is Nothing Then MyBase.SimGes = New SimGesCentralHidro(Me)
            Return MyBase.SimGes
        End Get
        Set(ByVal value As SimGesCentralHidro)
            MyBase.SimGes = value
        End Set

    End Property

    Public Shadows Property SimRisk() As SimRiskCentralHidro
        Get
            ' Same lazy creation as SimGes, using the risk-specific type.
            If MyBase.SimRisk Is Nothing Then MyBase.SimRisk = New SimRiskCentralHidro(Me)
            Return MyBase.SimRisk
        End Get
        Set(ByVal value As SimRiskCentralHidro)
            MyBase.SimRisk = value
        End Set

    End Property

    ''' <summary>
    ''' Management-simulation values for one plant. Each property is annotated for display and
    ''' editing, and the object is converted through ElementoConverter.
    ''' </summary>
    <System.ComponentModel.TypeConverter(GetType(ElementoConverter))> _
    Public Class SimGesCentralHidro
        Private _Parent As CentralHidroelectrica

#Region "Atributos declarados -simges"


        ' Declaración de atributos
        Private _pQMax As Single
        Private _pQMinTurb As Single
        Private _pCoefEnergia As Single
        Private _pCMinTurb As Single
        Private _pCodEmbalsePie As Integer
        Private _PSBCBC As Single

        Private _gtNPrioridad As Integer

        Private _gtIndAlarma As Integer

        ''' <summary>
        ''' Starts as an empty Meses rather than Nothing, so the target-flow property has a value
        ''' even before loading.
        ''' </summary>
        Private mCaudalObjetivo As New Meses

#End Region

        Public Sub New(ByVal _parent As CentralHidroelectrica)
            Me.Parent = _parent
        End Sub
        <System.ComponentModel.Browsable(False)>
        Public Property Parent() As CentralHidroelectrica
            Get
                Return Me._Parent
            End Get
            Set(ByVal value As CentralHidroelectrica)
                Me._Parent = value
            End Set
        End Property

        <System.ComponentModel.Category("(General)")>
        Public Property Nombre() As String
            Get
                ' Forwards to the plant itself, so renaming here renames the element.
                Return Me.Parent.Nombre
            End Get
            Set(ByVal value As String)
                Me.Parent.Nombre = value
            End Set
        End Property
#Region "propiedades  -simges"


        <System.ComponentModel.Category("Datos"),
         DisplayNombre("CentralHidro_CaudalMaximo"),
         Descripcion("CentralHidro_CaudalMaximo_Desc"),
         SimGes(), OptiGes()> Public Property pQMax() As Single
            Get
                Return Me._pQMax
            End Get
            Set(ByVal value As Single)
                Me._pQMax = value
            End Set
        End Property

        <System.ComponentModel.Category("Datos"),
            DisplayNombre("CentralHidro_CaudalMinimoTurbinado"),
            Descripcion("CentralHidro_CaudalMinimoTurbinado_Desc"),
            SimGes(), OptiGes()> Public Property pQMinTurb() As Single
            Get
                Return Me._pQMinTurb
            End Get
            Set(ByVal value As Single)
                Me._pQMinTurb = value
            End Set
        End Property

        <System.ComponentModel.Category("Cálculo de la producción hidroeléctrica"),
            DisplayNombre("CentralHidro_CoefEnergia"),
            Descripcion("CentralHidro_CoefEnergia_Desc"),
            SimGes(), OptiGes()> Public Property pCoefEnergia() As Single
            Get
                Return Me._pCoefEnergia
            End Get
            Set(ByVal value As Single)
                Me._pCoefEnergia = value
            End Set
        End Property

        <System.ComponentModel.Category("Cálculo de la producción hidroeléctrica"),
            DisplayNombre("CentralHidro_CotaMinimaTurbinado"),
            Descripcion("CentralHidro_CotaMinimaTurbinado_Desc"),
            SimGes(), OptiGes()> Public Property pCMinTurb() As Single
            Get
                Return Me._pCMinTurb
            End Get
            Set(ByVal value As Single)
                Me._pCMinTurb = value
            End Set
        End Property

        <System.ComponentModel.Category("Cálculo de la producción hidroeléctrica"),
            DisplayNombre("CentralHidro_EmbalseAPie"),
            Descripcion("CentralHidro_EmbalseAPie_Desc"),
            System.ComponentModel.TypeConverter(GetType(EmbalsesConverter)),
            SimGes(), OptiGes()> Public Property pCodEmbalsePie() As Integer
            Get
                ' Every read first calls ListarEmbalses on the parent's parent, then returns the
                ' stored code unchanged. The converter attached above formats this value.
                Me.Parent.Parent.ListarEmbalses()
                Return Me._pCodEmbalsePie
            End Get
            Set(ByVal value As Integer)
                ' Accepts any integer, including the -1 set during loading.
                Me._pCodEmbalsePie = value
            End Set
        End Property

        <System.ComponentModel.Category("Cálculo de la producción hidroeléctrica"),
            DisplayNombre("CentralHidro_SaltoBruto"),
            Descripcion("CentralHidro_SaltoBruto_Desc"),
            SimGes(), OptiGes()> Public Property PSBCBC() As Single
            Get
                Return Me._PSBCBC
            End Get
            Set(ByVal value As Single)
                Me._PSBCBC = value
            End Set
        End Property

        <System.ComponentModel.Category("Datos"),
            DisplayNombre("CentralHidro_NumeroPrioridad"),
            Descripcion("CentralHidro_NumeroPrioridad_Desc"),
            SimGes(), OptiGes()> Public Property gtNPrioridad() As Integer
            Get
                Return Me._gtNPrioridad
            End Get
            Set(ByVal value As Integer)
                Me._gtNPrioridad = value
            End Set
        End Property

        <System.ComponentModel.Category("Datos"),
            DisplayNombre("CentralHidro_ReglaOperacion"),
            Descripcion("CentralHidro_ReglaOperacion_Desc"),
            System.ComponentModel.TypeConverter(GetType(IndicadoresConverter)),
            SimGes()> Public Property gtIndAlarma() As Integer
            Get
                ' Every read calls ListarIndicadores on the parent's parent before returning.
                ' Unlike the neighbouring values, this one carries SimGes only, without OptiGes.
                Me.Parent.Parent.ListarIndicadores()
                Return Me._gtIndAlarma
            End Get
            Set(ByVal value As Integer)
                Me._gtIndAlarma = value
            End Set
        End Property


        <System.ComponentModel.Category("Caudal"),
         DisplayNombre("CentralHidro_CaudalObjetivo"),
         Descripcion("CentralHidro_CaudalObjetivo_Desc"),
         System.ComponentModel.Editor(GetType(MensualMedioEditor), GetType(Drawing.Design.UITypeEditor)),
            SimGes(), OptiGes()>
        Public Property CaudalObjetivo As Meses
            Get
                ' Each read sets Titulo on the parent's parent to "Caudal objetivo" before handing
                ' back the Meses object that MensualMedioEditor edits.
                Me.Parent.Parent.Titulo = "Caudal objetivo"
                Return Me.mCaudalObjetivo
            End Get
            Set(value As Meses)
                ' Replaces the whole monthly set. GuardarDatos then saves whatever object is held
                ' here.
                Me.mCaudalObjetivo = value
            End Set
        End Property

#End Region


    End Class

    ''' <summary>
    ''' Risk-simulation counterpart holding a single coefficient. It uses the standard DisplayName
    ''' attribute rather than the DisplayNombre and Descripcion pair used above.
    ''' </summary>
    Public Class SimRiskCentralHidro
        Private _Parent As CentralHidroelectrica

        Public Sub New(ByVal _parent As CentralHidroelectrica)
            Me.Parent = _parent
        End Sub
        <System.ComponentModel.Browsable(False)>
        Public Property Parent() As CentralHidroelectrica
            Get
                Return Me._Parent
            End Get
            Set(ByVal value As CentralHidroelectrica)
                Me._Parent = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as Double, while the management values above are Single.
        ''' </summary>
        Private _RKCoefRestr As Double
        <System.ComponentModel.Category("Datos"),
        System.ComponentModel.DisplayName("Coeficiente de restricción")>
        Public Property RKCoefRestr() As Double
            Get
                Return Me._RKCoefRestr
            End Get
            Set(ByVal value As Double)
                Me._RKCoefRestr = value
            End Set
        End Property
    End Class

End Class

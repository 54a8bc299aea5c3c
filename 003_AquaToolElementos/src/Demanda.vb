' Binds one demand element's data-set row to an editable property object. CargaDatos fetches the
' row by CodElemento, keeps it in ele and copies each column into the nested SimGesDemanda.
' GuardarDatos copies those values back into that same row and passes it to Data.UpdateDemandaRow.
' The SimGes property creates the SimGesDemanda lazily and stores it in the base class, so both
' methods and any property grid share one instance. The monthly total demand is not a row column;
' it moves through the base class helpers GetMensualMedioMeses and SetMensualMedioMeses.
' CargaDatos must run before GuardarDatos, because only CargaDatos assigns ele.
Option Strict On

Public Class Demanda
    Inherits Elemento
    ''' <summary>
    ''' Holds the row fetched by CargaDatos for reuse by GuardarDatos. It stays Nothing until
    ''' CargaDatos runs, so saving first fails on the first assignment to it.
    ''' </summary>
    Private _ele As AqtData.AQTDataSet.DemandaConsRow

    Public Sub New(ByVal Modelo As Interfaces.IModelo)
        MyBase.New(Modelo)
    End Sub

    Private Property ele() As AqtData.AQTDataSet.DemandaConsRow
        Get
            Return _ele
        End Get
        Set(ByVal value As AqtData.AQTDataSet.DemandaConsRow)
            _ele = value
        End Set
    End Property

    Overrides Sub CargaDatos()
        ' Each call replaces the cached row, so a later GuardarDatos writes into whichever row was
        ' loaded last.
        ele = Data.DameDemandaRow(CodElemento)

        ' Reading SimGes here creates the SimGesDemanda on first use, so loading never writes into
        ' a missing object.
        With SimGes
            .aGC10A = ele.aGC10A
            .aGC1A = ele.aGC1A
            .aGC2A = ele.aGC2A
            .aGCU10a = ele.aGCU10a
            .aGCUm = ele.aGCUm
            .aGFAFA = ele.aGFAFA
            .aGFAFM = ele.aGFAFM
            .aGFM = ele.aGFM
            .gtCodDTM = ele.gtCodDTM
            .gtIndAlarma = ele.gtIndAlarmaNull
            .gtQMaxBombeo = ele.gtQMaxBombeo
            .gtValUmbPC = ele.gtValUmbPC
            .OP_CoefRetorno = ele.OP_CoefRetorno
            .OP_ElemRetorno = ele.OP_ElemRetorno
            .OP_N1 = ele.OP_N1
            .OP_N2 = ele.OP_N2
            .OP_N3 = ele.OP_N3
            .OP_NPrioridad = ele.OP_NPrioridad
            .OP_NivDemBom = ele.OP_NivDemBom
            ' The row column is wider than the Short property, so Option Strict requires an
            ' explicit CShort. A stored value outside -32768 to 32767, such as 40000, raises an
            ' OverflowException here rather than being truncated.
            .OP_NpriBom = CShort(ele.OP_NpriBom)
            .pAcuBombeo = ele.pAcuBombeo
            .pAcuRecarga = ele.pAcuRecarga
            .pAccElemBombeo = ele.pAccElemBombeo
            .pAccElemRecarga = ele.pAccElemRecarga
            .pParContBombeo = ele.pParContBombeo
            .RKCoefRestr = ele.RKCoefRestr
            ' The monthly total comes from the base class helper, not from the row. It replaces
            ' the empty Meses that the SimGesDemanda field initializer created.
            .DemandaTotal = GetMensualMedioMeses(TipoDatoMensualMedio.DemandaTotalMensual)
        End With
    End Sub

    ''' <summary>
    ''' Writes into the row cached by CargaDatos instead of fetching it again, so it depends on
    ''' CargaDatos having run for this element.
    ''' </summary>
    Overrides Sub GuardarDatos()
        With Me.SimGes
            ele.aGC10A = .aGC10A
            ele.aGC1A = .aGC1A
            ele.aGC2A = .aGC2A
            ele.aGCU10a = .aGCU10a
            ele.aGCUm = .aGCUm
            ele.aGFAFA = .aGFAFA
            ele.aGFAFM = .aGFAFM
            ele.aGFM = .aGFM
            ele.gtCodDTM = .gtCodDTM
            ele.gtIndAlarma = .gtIndAlarma
            ele.gtQMaxBombeo = .gtQMaxBombeo
            ele.gtValUmbPC = .gtValUmbPC
            ele.OP_CoefRetorno = .OP_CoefRetorno
            ele.OP_ElemRetorno = .OP_ElemRetorno
            ele.OP_N1 = .OP_N1
            ele.OP_N2 = .OP_N2
            ele.OP_N3 = .OP_N3
            ele.OP_NPrioridad = .OP_NPrioridad
            ele.OP_NivDemBom = .OP_NivDemBom
            ' A Short always fits in an Integer, so this conversion cannot fail; it mirrors the
            ' CShort used when loading.
            ele.OP_NpriBom = CInt(.OP_NpriBom)
            ele.pAcuBombeo = .pAcuBombeo
            ele.pAcuRecarga = .pAcuRecarga
            ele.pAccElemBombeo = .pAccElemBombeo
            ele.pAccElemRecarga = .pAccElemRecarga
            ele.pParContBombeo = .pParContBombeo
            ele.RKCoefRestr = .RKCoefRestr
            ' Reading .DemandaTotal also sets the parent's Titulo, as a side effect of that
            ' getter. The months go to the base class helper rather than into ele.
            SetMensualMedioMeses(TipoDatoMensualMedio.DemandaTotalMensual, .DemandaTotal)
        End With

        ' Called only after every field has been copied, so this one call receives the complete
        ' set of edited values.
        Data.UpdateDemandaRow(ele)
    End Sub

#Region "SimGes"
    ''' <summary>
    ''' Overloads hides the base class SimGes with a typed version. On first read, the getter
    ''' creates a SimGesDemanda bound to this Demanda and stores it in the base class, so the base
    ''' and this property share one object. The CType cast throws an InvalidCastException if the
    ''' base slot was given an object of another type.
    ''' </summary>
    Public Overloads Property SimGes() As SimGesDemanda
        Get
            If MyBase.SimGes Is Nothing Then
                MyBase.SimGes = New SimGesDemanda(Me)
            End If
            Return CType(MyBase.SimGes, SimGesDemanda)
        End Get
        Set(ByVal value As SimGesDemanda)
            MyBase.SimGes = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the editable values of one Demanda for a property grid. Category groups each property,
    ''' and ElementoConverter is the type converter for the object as a whole. Each value is a plain
    ''' field with no validation. CargaDatos and GuardarDatos copy every one of them, whichever of
    ''' the SimGes, OptiGes or GesCal marks it carries.
    ''' </summary>
    <System.ComponentModel.TypeConverter(GetType(ElementoConverter))> _
    Public Class SimGesDemanda

        ''' <summary>
        ''' Back reference used by Nombre and DemandaTotal, set by the constructor.
        ''' </summary>
        Private _ParentDemanda As Demanda

        Public Sub New(ByVal _parent As Demanda)
            Me.Parent = _parent
        End Sub

        ''' <summary>
        ''' Browsable(False) keeps this back reference out of the property grid.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Property Parent() As Demanda
            Get
                Return _ParentDemanda
            End Get
            Set(ByVal value As Demanda)
                _ParentDemanda = value
            End Set
        End Property

        ''' <summary>
        ''' Has no field of its own: reads and writes go straight to the parent Demanda. Renaming
        ''' here renames the element itself, and it is not part of the row copy in CargaDatos or
        ''' GuardarDatos.
        ''' </summary>
        <ComponentModel.Category("(General)"), _
        SimGes(), _
        OptiGes(), _
        GesCal()> _
        Public Property Nombre() As String
            Get
                Return Parent.Nombre
            End Get
            Set(ByVal Value As String)
                Parent.Nombre = Value
            End Set
        End Property

        Private _pAccElemBombeo As Integer
        ''' <summary>
        ''' The value stays an Integer. AccionesElementalesConverter only governs how the grid shows
        ''' and parses it, and the same converter serves pAccElemRecarga.
        ''' </summary>
        <System.ComponentModel.Category("Datos"), _
        DisplayNombre("Demanda_AccionElementalBombeo"), _
        Descripcion("Demanda_AccionElementalBombeo_Desc"), _
        System.ComponentModel.TypeConverter(GetType(AccionesElementalesConverter)), _
        SimGes()> _
        Public Property pAccElemBombeo() As Integer
            Get
                Return _pAccElemBombeo
            End Get
            Set(ByVal value As Integer)
                _pAccElemBombeo = value
            End Set
        End Property

        Private _pParContBombeo As Integer
        ''' <summary>
        ''' Stored as a plain Integer; ParametrosControlConverter handles its display in the grid.
        ''' </summary>
        <System.ComponentModel.Category("Datos"), _
        DisplayNombre("Demanda_ParametroControlBombeo"), _
        Descripcion("Demanda_ParametroControlBombeo_Desc"), _
        System.ComponentModel.TypeConverter(GetType(ParametrosControlConverter)), _
        SimGes()> _
        Public Property pParContBombeo() As Integer
            Get
                Return _pParContBombeo
            End Get
            Set(ByVal value As Integer)
                _pParContBombeo = value
            End Set
        End Property

        Private _pAccElemRecarga As Integer
        <System.ComponentModel.Category("Datos"), _
        DisplayNombre("Demanda_AccionElementalRecarga"), _
        Descripcion("Demanda_AccionElementalRecarga_Desc"), _
        System.ComponentModel.TypeConverter(GetType(AccionesElementalesConverter)), _
        SimGes()> _
        Public Property pAccElemRecarga() As Integer
            Get
                Return _pAccElemRecarga
            End Get
            Set(ByVal value As Integer)
                _pAccElemRecarga = value
            End Set
        End Property

        ''' <summary>
        ''' This Single and the other guarantee values below it are copied to and from the row
        ''' unchanged. Their Category strings only group them in the grid.
        ''' </summary>
        Private _aGC10A As Single
        <System.ComponentModel.Category("Garantías - Criterio tipo utah dwr"), _
        DisplayNombre("Demanda_Fallo10Anyos"), _
         Descripcion("Demanda_Fallo10Anyos_Desc"), _
         SimGes(), _
         OptiGes()> _
         Public Property aGC10A() As Single
            Get
                Return _aGC10A
            End Get
            Set(ByVal value As Single)
                _aGC10A = value
            End Set
        End Property

        Private _aGC2A As Single
        <System.ComponentModel.Category("Garantías - Criterio tipo utah dwr"), _
        DisplayNombre("Demanda_Fallo2Anyos"), _
        Descripcion("Demanda_Fallo2Anyos_Desc"), _
        SimGes(), _
        OptiGes()> _
        Public Property aGC2A() As Single
            Get
                Return _aGC2A
            End Get
            Set(ByVal value As Single)
                _aGC2A = value
            End Set
        End Property

        Private _aGC1A As Single
        <System.ComponentModel.Category("Garantías - Criterio tipo utah dwr"), _
        DisplayNombre("Demanda_FalloAnual"), _
        Descripcion("Demanda_FalloAnual_Desc"), _
        SimGes(), _
        OptiGes()> _
        Public Property aGC1A() As Single
            Get
                Return _aGC1A
            End Get
            Set(ByVal value As Single)
                _aGC1A = value
            End Set
        End Property

        Private _aGFAFA As Single
        <System.ComponentModel.Category("Garantía Anual"), _
        DisplayNombre("Demanda_FalloAnualGA"), _
        Descripcion("Demanda_FalloAnualGA_Desc"), _
        SimGes(), _
        OptiGes()> _
        Public Property aGFAFA() As Single
            Get
                Return _aGFAFA
            End Get
            Set(ByVal value As Single)
                _aGFAFA = value
            End Set
        End Property

        Private _aGFAFM As Single
        <System.ComponentModel.Category("Garantía Anual"), _
        DisplayNombre("Demanda_FalloMensualGA"), _
        Descripcion("Demanda_FalloMensualGA_Desc"), _
        SimGes(), _
        OptiGes()> _
        Public Property aGFAFM() As Single
            Get
                Return _aGFAFM
            End Get
            Set(ByVal value As Single)
                _aGFAFM = value
            End Set
        End Property

        Private _aGFM As Single
        <System.ComponentModel.Category("Garantía Mensual"), _
        DisplayNombre("Demanda_FalloMensualGM"), _
        Descripcion("Demanda_FalloMensualGM_Desc"), _
        SimGes(), _
        OptiGes()> _
        Public Property aGFM() As Single
            Get
                Return _aGFM
            End Get
            Set(ByVal value As Single)
                _aGFM = value
            End Set
        End Property

        Private _gtQMaxBombeo As Single
        <System.ComponentModel.Category("Datos"), _
        DisplayNombre("Demanda_CaudalMaximoBombeo"), _
        Descripcion("Demanda_CaudalMaximoBombeo_Desc"), _
        SimGes()> _
        Public Property gtQMaxBombeo() As Single
            Get
                Return _gtQMaxBombeo
            End Get
            Set(ByVal value As Single)
                _gtQMaxBombeo = value
            End Set
        End Property

        Private _gtCodDTM As Short
        <System.ComponentModel.Category("Datos"), _
        DisplayNombre("Demanda_DatosHistoricos"), _
         Descripcion("Demanda_DatosHistoricos_Desc"), _
         SimGes()> _
         Public Property gtCodDTM() As Short
            Get
                Return _gtCodDTM
            End Get
            Set(ByVal value As Short)
                _gtCodDTM = value
            End Set
        End Property

        Private _gtValUmbPC As Single
        <System.ComponentModel.Category("Datos"), _
        DisplayNombre("Demanda_ValorUmbralParametroControl"), _
        Descripcion("Demanda_ValorUmbralParametroControl_Desc"), _
        SimGes()> _
        Public Property gtValUmbPC() As Single
            Get
                Return _gtValUmbPC
            End Get
            Set(ByVal value As Single)
                _gtValUmbPC = value
            End Set
        End Property

        Private _pAcuBombeo As Integer
        ''' <summary>
        ''' pAcuBombeo and pAcuRecarga share AcuiferosConverter. Both stay Integer and are copied to
        ''' and from the row without conversion.
        ''' </summary>
        <System.ComponentModel.Category("Datos"), _
         DisplayNombre("Demanda_AcuiferoBombeo"), _
         Descripcion("Demanda_AcuiferoBombeo_Desc"), _
         System.ComponentModel.TypeConverter(GetType(AcuiferosConverter)), _
         SimGes()> _
         Public Property pAcuBombeo() As Integer
            Get
                Return _pAcuBombeo
            End Get
            Set(ByVal value As Integer)
                _pAcuBombeo = value
            End Set
        End Property

        Private _pAcuRecarga As Integer
        <System.ComponentModel.Category("Datos"), _
         DisplayNombre("Demanda_AcuiferoRecarga"), _
         Descripcion("Demanda_AcuiferoRecarga_Desc"), _
         System.ComponentModel.TypeConverter(GetType(AcuiferosConverter)), _
         SimGes()> _
         Public Property pAcuRecarga() As Integer
            Get
                Return _pAcuRecarga
            End Get
            Set(ByVal value As Integer)
                _pAcuRecarga = value
            End Set
        End Property

        Private _RKCoefRestr As Double
        <System.ComponentModel.Category("Datos"), _
        DisplayNombre("Demanda_CoeficienteRestriccion"), _
        Descripcion("Demanda_CoeficienteRestriccion_Desc"), _
        SimGes()> _
        Public Property RKCoefRestr() As Double
            Get
                Return _RKCoefRestr
            End Get
            Set(ByVal value As Double)
                _RKCoefRestr = value
            End Set
        End Property

        ''' <summary>
        ''' aGCUm and aGCU10a are Integer, unlike the Single guarantee values above, and are copied
        ''' unchanged.
        ''' </summary>
        Private _aGCUm As Integer
        <System.ComponentModel.Category("Datos"), _
         DisplayNombre("Demanda_CriterioGarantiaUrbanasMensual"), _
         Descripcion("Demanda_CriterioGarantiaUrbanasMensual_Desc"), _
         SimGes(), _
         OptiGes()> _
         Public Property aGCUm() As Integer
            Get
                Return _aGCUm
            End Get
            Set(ByVal value As Integer)
                _aGCUm = value
            End Set
        End Property

        Private _aGCU10a As Integer
        <System.ComponentModel.Category("Datos"), _
         DisplayNombre("Demanda_CriterioGarantiaUrbanas10Anyos"), _
         Descripcion("Demanda_CriterioGarantiaUrbanas10Anyos_Desc"), _
         SimGes(), _
         OptiGes()> _
         Public Property aGCU10a() As Integer
            Get
                Return _aGCU10a
            End Get
            Set(ByVal value As Integer)
                _aGCU10a = value
            End Set
        End Property

        Private _OP_N1 As Short
        ''' <summary>
        ''' OP_N1 to OP_N3 carry only the OptiGes mark, yet CargaDatos and GuardarDatos copy them
        ''' like every other field.
        ''' </summary>
        <System.ComponentModel.Category("Nivel caudal"), _
         DisplayNombre("Demanda_DemandaNivel1"), _
         Descripcion("Demanda_DemandaNivel1_Desc"), _
         OptiGes()> _
         Public Property OP_N1() As Short
            Get
                Return _OP_N1
            End Get
            Set(ByVal value As Short)
                _OP_N1 = value
            End Set
        End Property

        Private _OP_N2 As Short
        <System.ComponentModel.Category("Nivel caudal"), _
         DisplayNombre("Demanda_DemandaNivel2"), _
         Descripcion("Demanda_DemandaNivel2_Desc"), _
         OptiGes()> _
         Public Property OP_N2() As Short
            Get
                Return _OP_N2
            End Get
            Set(ByVal value As Short)
                _OP_N2 = value
            End Set
        End Property

        Private _OP_N3 As Short
        <System.ComponentModel.Category("Nivel caudal"), _
         DisplayNombre("Demanda_DemandaNivel3"), _
         Descripcion("Demanda_DemandaNivel3_Desc"), _
         OptiGes()> _
         Public Property OP_N3() As Short
            Get
                Return _OP_N3
            End Get
            Set(ByVal value As Short)
                _OP_N3 = value
            End Set
        End Property

        Private _OP_ElemRetorno As Short
        ''' <summary>
        ''' Browsable(False) hides this property and the next two from the grid. They are still
        ''' loaded and saved, so values set elsewhere survive a load and save round trip.
        ''' </summary>
        <System.ComponentModel.Category("Datos"), _
         DisplayNombre("Demanda_ElementoDeRetorno"), _
         Descripcion("Demanda_ElementoDeRetorno_Desc"), _
         OptiGes(), _
         System.ComponentModel.Browsable(False)> _
         Public Property OP_ElemRetorno() As Short
            Get
                Return _OP_ElemRetorno
            End Get
            Set(ByVal value As Short)
                _OP_ElemRetorno = value
            End Set
        End Property

        Private _OP_CoefRetorno As Single
        <System.ComponentModel.Category("Datos"), _
         DisplayNombre("Demanda_CoeficienteDeRetorno"), _
         Descripcion("Demanda_CoeficienteDeRetorno_Desc"), _
         OptiGes(), _
         System.ComponentModel.Browsable(False)> _
         Public Property OP_CoefRetorno() As Single
            Get
                Return _OP_CoefRetorno
            End Get
            Set(ByVal value As Single)
                _OP_CoefRetorno = value
            End Set
        End Property

        Private _OP_NPrioridad As Short
        <System.ComponentModel.Category("Datos"), _
         DisplayNombre("Demanda_NumeroDePrioridad"), _
         Descripcion("Demanda_NumeroDePrioridad_Desc"), _
         OptiGes(), _
         System.ComponentModel.Browsable(False)> _
        Public Property OP_NPrioridad() As Short
            Get
                Return _OP_NPrioridad
            End Get
            Set(ByVal value As Short)
                _OP_NPrioridad = value
            End Set
        End Property

        Private _gtIndAlarma As Integer
        ''' <summary>
        ''' Stored as an Integer; IndicadoresConverter handles how the grid shows and parses it.
        ''' </summary>
        <System.ComponentModel.Category("Regla operación"), _
         DisplayNombre("Demanda_ReglaDeOperacion"), _
         Descripcion("Demanda_ReglaDeOperacion_Desc"), _
         System.ComponentModel.TypeConverter(GetType(IndicadoresConverter)), _
         SimGes()> _
         Public Property gtIndAlarma() As Integer
            Get
                Return _gtIndAlarma
            End Get
            Set(ByVal value As Integer)
                _gtIndAlarma = value
            End Set
        End Property

        ''' <summary>
        ''' Initialized to an empty Meses so the getter returns an object even before loading.
        ''' CargaDatos replaces it with the result of GetMensualMedioMeses.
        ''' </summary>
        Private _DemandaTotal As New Meses
        <System.ComponentModel.Category("Demanda total"), _
        DisplayNombre("Demanda_DemandaTotal"), _
        Descripcion("Demanda_DemandaTotal_Desc"), _
        SimGes(), _
        OptiGes()> _
        Overridable Property DemandaTotal() As Meses
            Get
                ' Every read sets Titulo on the parent Demanda's Parent to this fixed text before
                ' returning the months. That includes the read in GuardarDatos and any read by the
                ' property grid.
                Parent.Parent.Titulo = "Demanda total"
                Return _DemandaTotal
            End Get
            Set(ByVal value As Meses)
                _DemandaTotal = value
            End Set
        End Property

        ''' <summary>
        ''' Short here but Integer in the row, which is why CargaDatos narrows with CShort and
        ''' GuardarDatos widens with CInt.
        ''' </summary>
        Private _OP_NpriBom As Short
        <System.ComponentModel.Category("Bombeos"), _
         DisplayNombre("Demanda_PrioridadBombeo"), _
         Descripcion("Demanda_PrioridadBombeo_Desc"), _
         OptiGes()> _
         Public Property OP_NpriBom() As Short
            Get
                Return _OP_NpriBom
            End Get
            Set(ByVal value As Short)
                _OP_NpriBom = value
            End Set
        End Property

        Private _OP_NivDemBom As Double
        <System.ComponentModel.Category("Bombeos"), _
         DisplayNombre("Demanda_NivelDemandaBombeo"), _
         Descripcion("Demanda_NivelDemandaBombeo_Desc"), _
         OptiGes()> _
         Public Property OP_NivDemBom() As Double
            Get
                Return _OP_NivDemBom
            End Get
            Set(ByVal value As Double)
                _OP_NivDemBom = value
            End Set
        End Property
    End Class

#End Region
End Class

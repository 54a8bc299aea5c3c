''' <summary>
''' Binds one aquifer record of the data set to a property-grid settings object holding seven scalar
''' values. CargaDatos fetches the AcuiferosRow for CodElemento and copies cS_rect, Tx_rect,
''' Ty_rect, Lx_rect, Ly_rect and the two pump-control fields into SimGesAcuifero8. GuardarDatos
''' copies the same seven back and then updates the row. There is no monthly series or table and no
''' branch on the element type code. GuardarDatos depends on CargaDatos having set the row.
''' </summary>
Public Class Acuifero8
    Inherits Elemento
#Region "DATOS"

    ''' <summary>
    ''' Creates the settings object lazily with this element as its Parent, so the With blocks below
    ''' always work on the same instance.
    ''' </summary>
    Public Shadows Property SimGes As SimGesAcuifero8
        Get
            If MyBase.SimGes Is Nothing Then MyBase.SimGes = New SimGesAcuifero8(Me)
            Return MyBase.SimGes
        End Get
        Set(value As SimGesAcuifero8)
            MyBase.SimGes = value
        End Set
    End Property

    Public Sub New(ByVal Modelo As Interfaces.IModelo)
        MyBase.New(Modelo)
    End Sub

#End Region

    ''' <summary>
    ''' Set only by CargaDatos and Nothing before that, so GuardarDatos needs CargaDatos to have
    ''' run.
    ''' </summary>
    Private _acu As AQTData.AQTDataSet.AcuiferosRow
    Public Property acu() As AQTData.AQTDataSet.AcuiferosRow
        Get
            Return _acu
        End Get
        Set(ByVal value As AQTData.AQTDataSet.AcuiferosRow)
            _acu = value
        End Set
    End Property

#Region "CARGA/GUARDA DATOS"

    ''' <summary>
    ''' Copies field by field with no conversion or validation, so each value passes through as
    ''' stored. For example, a row cS_rect of 0.1 shows in the grid as 0.1.
    ''' </summary>
    Public Overrides Sub CargaDatos()
        acu = Me.Data.DameAcuiferoRow(CodElemento)
        With SimGes
            .cS_rect = acu.cS_rect
            .Tx_rect = acu.Tx_rect
            .Ty_rect = acu.Ty_rect
            .Lx_rect = acu.Lx_rect
            .Ly_rect = acu.Ly_rect
            .gtContBombeos = acu.gtContBombeos
            .gtValUmbPC = acu.gtValUmbPC
        End With
    End Sub

    ''' <summary>
    ''' The row update runs after the With block, so all seven fields are written before
    ''' UpdateAcuiferoRow. Reading .gtContBombeos inside the block also calls
    ''' ListarParametrosControl.
    ''' </summary>
    Public Overrides Sub GuardarDatos()
        With SimGes
            acu.cS_rect = .cS_rect
            acu.Tx_rect = .Tx_rect
            acu.Ty_rect = .Ty_rect
            acu.Lx_rect = .Lx_rect
            acu.Ly_rect = .Ly_rect
            acu.gtContBombeos = .gtContBombeos
            acu.gtValUmbPC = .gtValUmbPC
        End With
        Data.UpdateAcuiferoRow(acu)
    End Sub

#End Region

#Region "DATOS"

    ''' <summary>
    ''' Settings object for the property grid. Parent is hidden, and Nombre passes straight through
    ''' to the owning element.
    ''' </summary>
    Public Class SimGesAcuifero8

        Public Sub New(ByVal _parent As Acuifero8)
            Me.Parent = _parent
        End Sub

        Private _Parent As Acuifero8
        <System.ComponentModel.Browsable(False)> _
        Public Property Parent() As Acuifero8
            Get
                Return _Parent
            End Get
            Set(ByVal value As Acuifero8)
                _Parent = value
            End Set
        End Property

        <System.ComponentModel.Category("(General)")> _
        Public Property Nombre() As String
            Get
                Return Me.Parent.Nombre
            End Get
            Set(ByVal value As String)
                Me.Parent.Nombre = value
            End Set
        End Property

#Region "DATOS GENERALES"

        Private mgtContBombeos As Integer
        <System.ComponentModel.Category("Control bombeos")> _
        <DisplayNombre("Acuifero_Parametro")> _
        <System.ComponentModel.Description("Acuifero_Parametro_Desc")> _
        <System.ComponentModel.TypeConverter(GetType(ParametrosControlConverter))> _
        Public Property gtContBombeos() As Integer
            Get
                ' Calls ListarParametrosControl with this element's code on every read, including
                ' the read in GuardarDatos, before returning the unchanged stored value.
                Me.Parent.Parent.ListarParametrosControl(Me.Parent.CodElemento)
                Return mgtContBombeos
            End Get
            Set(ByVal value As Integer)
                mgtContBombeos = value
            End Set
        End Property

        Private _gtValUmbPC As Single
        <System.ComponentModel.Category("Control bombeos")> _
        <DisplayNombre("Acuifero_ValorUmbral")> _
        <Descripcion("Acuifero_ValorUmbral_Desc")> _
        Public Property gtValUmbPC() As Single
            Get
                Return _gtValUmbPC
            End Get
            Set(ByVal value As Single)
                _gtValUmbPC = value
            End Set
        End Property

        ''' <summary>
        ''' This field and the four after it have plain getters and setters with no range checks.
        ''' Their attributes only give the category and the display and description keys.
        ''' </summary>
        Private _cS_rect As Single
        <System.ComponentModel.Category("Datos Generales")> _
        <DisplayNombre("Acuifero_CoeficienteAlmacenamiento")> _
        <Descripcion("Acuifero_CoeficienteAlmacenamiento_Desc")> _
        Public Property cS_rect() As Single
            Get
                Return _cS_rect
            End Get
            Set(ByVal value As Single)
                _cS_rect = value
            End Set
        End Property

        Private _Tx_rect As Single
        <System.ComponentModel.Category("Datos Generales")> _
        <DisplayNombre("Acuifero_TransX")> _
        <Descripcion("Acuifero_TransX_Desc")> _
        Public Property Tx_rect() As Single
            Get
                Return _Tx_rect
            End Get
            Set(ByVal value As Single)
                _Tx_rect = value
            End Set
        End Property

        Private _Ty_rect As Single
        <System.ComponentModel.Category("Datos Generales")> _
        <DisplayNombre("Acuifero_TransY")> _
        <Descripcion("Acuifero_TransY_Desc")> _
        Public Property Ty_rect() As Single
            Get
                Return _Ty_rect
            End Get
            Set(ByVal value As Single)
                _Ty_rect = value
            End Set
        End Property

        Private _Lx_rect As Single
        <System.ComponentModel.Category("Datos Generales")> _
        <DisplayNombre("Acuifero_LFondo")> _
        <Descripcion("Acuifero_LFondo_Desc")> _
        Public Property Lx_rect() As Single
            Get
                Return _Lx_rect
            End Get
            Set(ByVal value As Single)
                _Lx_rect = value
            End Set
        End Property

        Private _Ly_rect As Single
        <System.ComponentModel.Category("Datos Generales")> _
        <DisplayNombre("Acuifero_DSemiancho")> _
        <Descripcion("Acuifero_DSemiancho_Desc")> _
        Public Property Ly_rect() As Single
            Get
                Return _Ly_rect
            End Get
            Set(ByVal value As Single)
                _Ly_rect = value
            End Set
        End Property


#End Region

    End Class

#End Region

End Class

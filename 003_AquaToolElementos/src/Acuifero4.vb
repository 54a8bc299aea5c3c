''' <summary>
''' Binds one aquifer record of the data set to an editable settings object. CargaDatos fetches the
''' AcuiferosRow for CodElemento and copies four scalar fields plus one monthly series into the
''' nested SimGesAcuifero4. GuardarDatos copies them back, updates the row and stores the series.
''' The element type code picks the series: 110 and 114 use the recharge series and 111 the
''' gauged-flow series, and both are held in the same Recarga property. CargaDatos must run before
''' GuardarDatos, because only CargaDatos sets the row reference.
''' </summary>
Public Class Acuifero4
    Inherits Elemento

    ''' <summary>
    ''' Narrows the base SimGes to the aquifer-specific type and creates it on first read with this
    ''' element as its Parent, so CargaDatos and GuardarDatos can use it without prior setup.
    ''' </summary>
    Public Shadows Property SimGes As SimGesAcuifero4
        Get
            If MyBase.SimGes Is Nothing Then MyBase.SimGes = New SimGesAcuifero4(Me)
            Return MyBase.SimGes
        End Get
        Set(value As SimGesAcuifero4)
            MyBase.SimGes = value
        End Set
    End Property

    Public Sub New(ByVal Modelo As Interfaces.IModelo)
        MyBase.New(Modelo)
    End Sub

    ''' <summary>
    ''' Holds the row loaded by CargaDatos and stays Nothing until then, so calling GuardarDatos
    ''' first would fail at its first field write.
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
    ''' Fills SimGes from the stored row. Types other than 110, 111 and 114 get no series, so
    ''' Recarga keeps whatever it already held, which is Nothing on a freshly created SimGes.
    ''' </summary>
    Public Overrides Sub CargaDatos()
        acu = Me.Data.DameAcuiferoRow(CodElemento)
        With SimGes
            .aVInicial = acu.aVInicial
            .gtContBombeos = acu.gtContBombeos
            .gtValUmbPC = acu.gtValUmbPC
            .pAlfa = acu.pAlfa
            Select Case CodTipoElemento
                Case 110, 114
                    ' GetMensualMedio is asked for a different series for each type, but both
                    ' results land in Recarga. For example, a type-111 element puts its
                    ' gauged-flow series there.
                    .Recarga = Me.GetMensualMedio(Elemento.TipoDatoMensualMedio.Recarga)
                Case 111
                    .Recarga = Me.GetMensualMedio(Elemento.TipoDatoMensualMedio.CaudalAforado)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Writes the four scalar fields back and pushes the row with UpdateAcuiferoRow before storing
    ''' the series. The type split matches CargaDatos, so a type-111 element saves Recarga as
    ''' CaudalAforado.
    ''' </summary>
    Public Overrides Sub GuardarDatos()
        With SimGes
            acu.aVInicial = .aVInicial
            ' Reading .gtContBombeos here runs its getter, which also calls
            ' ListarParametrosControl as a side effect of saving.
            acu.gtContBombeos = .gtContBombeos
            acu.gtValUmbPC = .gtValUmbPC
            acu.pAlfa = .pAlfa

            Me.Data.UpdateAcuiferoRow(acu)


            Select Case CodTipoElemento
                Case 110, 114
                    ' Reading .Recarga here also sets the title on Parent.Parent, as its getter
                    ' does during any read.
                    Me.SetMensualMedio(Elemento.TipoDatoMensualMedio.Recarga, .Recarga)
                Case 111
                    Me.SetMensualMedio(Elemento.TipoDatoMensualMedio.CaudalAforado, .Recarga)
            End Select

        End With
    End Sub

#End Region

#Region "DATOS"

    ''' <summary>
    ''' Settings object shown in a property grid. Its attributes group the properties by category
    ''' and supply display and description keys, a converter for the pump-control parameter and an
    ''' editor for the monthly series. Nombre reads and writes straight through to the owning
    ''' element.
    ''' </summary>
    Public Class SimGesAcuifero4

        Public Sub New(ByVal _parent As Acuifero4)
            Me.Parent = _parent
        End Sub

        Private _Parent As Acuifero4
        ''' <summary>
        ''' Hidden from the grid so that the back reference to the owning element is neither
        ''' displayed nor edited.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Property Parent() As Acuifero4
            Get
                Return _Parent
            End Get
            Set(ByVal value As Acuifero4)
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

        Private _aVInicial As Single
        <System.ComponentModel.Category("Datos Generales")> _
        <DisplayNombre("Acuifero_VolumenInicial")> _
        <Descripcion("Acuifero_VolumenInicial_Desc")> _
        Public Property aVInicial() As Single
            Get
                Return _aVInicial
            End Get
            Set(ByVal value As Single)
                _aVInicial = value
            End Set
        End Property

        Private _pAlfa As Single
        <System.ComponentModel.Category("Datos Generales")> _
        <DisplayNombre("Acuifero_ValorDeAlfa")> _
        <Descripcion("Acuifero_ValorDeAlfa_Desc")> _
        Public Property pAlfa() As Single
            Get
                Return _pAlfa
            End Get
            Set(ByVal value As Single)
                _pAlfa = value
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

        Private mgtContBombeos As Integer
        <System.ComponentModel.Category("Control bombeos")> _
        <DisplayNombre("Acuifero_Parametro")> _
        <Descripcion("Acuifero_Parametro_Desc")> _
        <System.ComponentModel.TypeConverter(GetType(ParametrosControlConverter))> _
        Public Property gtContBombeos() As Integer
            Get
                ' Runs ListarParametrosControl with this element's code on every read, including
                ' reads by the grid and by GuardarDatos. The stored value is returned unchanged.
                Me.Parent.Parent.ListarParametrosControl(Me.Parent.CodElemento)
                Return mgtContBombeos
            End Get
            Set(ByVal value As Integer)
                mgtContBombeos = value
            End Set
        End Property

        Private mRecarga() As MensualMedio
        <System.ComponentModel.Category("Recarga")> _
        <DisplayNombre("Acuifero4_Recarga")> _
        <Descripcion("Acuifero4_Recarga_Desc")> _
        <System.ComponentModel.Editor(GetType(MensualMedioEditor), GetType(System.Drawing.Design.UITypeEditor))> _
        Public Property Recarga() As MensualMedio()
            Get
                ' Reading Recarga sets the owner's Titulo. Types 110 and 114 share the recharge
                ' title.
                Select Case Me.Parent.CodTipoElemento
                    Case 110, 114
                        Me.Parent.Parent.Titulo = "Recarga"
                    Case 111
                        Me.Parent.Parent.Titulo = "Q Aforado"
                End Select
                Return mRecarga
            End Get
            Set(ByVal value As MensualMedio())
                mRecarga = value
            End Set
        End Property

    End Class

#End Region

End Class

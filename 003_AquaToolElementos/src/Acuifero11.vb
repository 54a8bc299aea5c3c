Imports System.ComponentModel
Imports System.Drawing.Design
Imports AquaTool.Interfaces

''' <summary>
''' Aquifer element with river alpha, two volume parameters and two monthly series. All of them are
''' loaded and saved for every element type, with no type switch.
''' </summary>
Public Class Acuifero11
    Inherits Elemento

    ''' <summary>
    ''' The typed SimGes hides the base property but keeps its instance in MyBase.SimGes, so
    ''' Elemento code and this class share one object. The first read creates it bound to this
    ''' element. Setting Nothing makes the next read build a fresh, empty instance.
    ''' </summary>
    Public Shadows Property SimGes As SimGesAcuifero11
        Get
            If MyBase.SimGes Is Nothing Then MyBase.SimGes = New SimGesAcuifero11(Me)
            Return MyBase.SimGes
        End Get
        Set(value As SimGesAcuifero11)
            MyBase.SimGes = value
        End Set
    End Property

    ''' <summary>
    ''' The constructor does not create SimGes. It is built lazily on its first read, normally in
    ''' CargaDatos.
    ''' </summary>
    Public Sub New(ByVal Modelo As IModelo)
        MyBase.New(Modelo)
    End Sub

    ''' <summary>
    ''' The row read by CargaDatos and written back by GuardarDatos, which changes the same row
    ''' object in place before passing it to UpdateAcuiferoRow.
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

    Public Overrides Sub CargaDatos()
        ' acu is kept for GuardarDatos, which writes into this row. Calling GuardarDatos first
        ' leaves acu Nothing.
        acu = Me.Data.DameAcuiferoRow(CodElemento)
        ' The With expression is evaluated once. The lazy getter therefore creates SimGes at most
        ' once here, and every assignment below goes into that same instance.
        With SimGes
            .gtValUmbPC = acu.gtValUmbPC
            .AlfaRio = acu.AlfaRio
            .aVInicial = acu.aVInicial
            ' This goes through the setter, which only stores the integer. ListarParametrosControl
            ' runs only when the property is read.
            .gtContBombeos = acu.gtContBombeos
            .gtValUmbPC = acu.gtValUmbPC
            .pAlfa = acu.pAlfa
            .VolA_3n = acu.VolA_3n
            .VolB_3n = acu.VolB_3n

            ' Both monthly series are read regardless of CodTipoElemento.
            .Recarga = GetMensualMedio(TipoDatoMensualMedio.Recarga)
            .AlfaEvaporacion = GetMensualMedio(TipoDatoMensualMedio.AcuiferoAlfaEvaporacion)
        End With
    End Sub

    Public Overrides Sub GuardarDatos()
        ' Every property read in this block runs its getter. Reading gtContBombeos calls
        ' ListarParametrosControl, and reading Recarga and AlfaEvaporacion sets Titulo.
        With SimGes
            acu.gtValUmbPC = .gtValUmbPC
            acu.AlfaRio = .AlfaRio
            acu.aVInicial = .aVInicial
            acu.gtContBombeos = .gtContBombeos
            acu.gtValUmbPC = .gtValUmbPC
            acu.pAlfa = .pAlfa
            acu.VolA_3n = .VolA_3n
            acu.VolB_3n = .VolB_3n

            ' The monthly series are saved before the row. If either call throws, the values
            ' already copied into acu never reach UpdateAcuiferoRow.
            SetMensualMedio(TipoDatoMensualMedio.Recarga, .Recarga)
            ' AlfaEvaporacion is read after Recarga. After GuardarDatos, the owner's Titulo
            ' therefore holds "Alfa evaporación (m-¹)".
            SetMensualMedio(TipoDatoMensualMedio.AcuiferoAlfaEvaporacion, .AlfaEvaporacion)
        End With
        ' Runs once, after every row field has been copied into acu.
        Data.UpdateAcuiferoRow(acu)
    End Sub

#End Region

#Region "DATOS"

    ''' <summary>
    ''' Editable copy of the element's data, laid out for a property grid by the Category, display
    ''' and editor attributes. Values changed here reach the data row only when GuardarDatos runs.
    ''' Nombre is the exception because it writes through to the element.
    ''' </summary>
    Public Class SimGesAcuifero11

        ''' <summary>
        ''' Parent must not be Nothing. The getters of Nombre, gtContBombeos, Recarga and
        ''' AlfaEvaporacion dereference it, and three of them also go through Parent.Parent, so
        ''' either being Nothing throws NullReferenceException.
        ''' </summary>
        Public Sub New(ByVal _parent As Acuifero11)
            Me.Parent = _parent
        End Sub

        Private _Parent As Acuifero11
        ''' <summary>
        ''' Browsable(False) keeps the back-reference out of the grid, so it is not shown or edited
        ''' as a property.
        ''' </summary>
        <Browsable(False)> _
        Public Property Parent() As Acuifero11
            Get
                Return _Parent
            End Get
            Set(ByVal value As Acuifero11)
                _Parent = value
            End Set
        End Property

        ''' <summary>
        ''' Nombre forwards to the element itself, so a rename applies immediately and does not wait
        ''' for GuardarDatos.
        ''' </summary>
        <Category("(General)")> _
        Public Property Nombre() As String
            Get
                Return Me.Parent.Nombre
            End Get
            Set(ByVal value As String)
                Me.Parent.Nombre = value
            End Set
        End Property

        ''' <summary>
        ''' Plain Single backing fields like this one stay 0 until CargaDatos fills them from the
        ''' row.
        ''' </summary>
        Private _pAlfa As Single
        <Category("Datos Generales")> _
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

        Private _AlfaRio As Single
        <Category("Datos Generales")> _
        <DisplayNombre("Acuifero_AlfaRio")> _
        <Descripcion("Acuifero_AlfaRio_Desc")> _
        Public Property AlfaRio() As Single
            Get
                Return _AlfaRio
            End Get
            Set(ByVal value As Single)
                _AlfaRio = value
            End Set
        End Property

        Private _aVInicial As Single
        <Category("Datos Generales")> _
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

        ''' <summary>
        ''' VolA_3n and VolB_3n are stored and returned unchanged. Their only link to the data is
        ''' the copy made in CargaDatos and GuardarDatos.
        ''' </summary>
        Private _VolA_3n As Single
        <Category("Datos Generales")> _
        <DisplayNombre("Acuifero11_VolumenRioAzarbe")> _
        <Descripcion("Acuifero11_VolumenRioAzarbe_Desc")> _
        Public Property VolA_3n() As Single
            Get
                Return _VolA_3n
            End Get
            Set(ByVal value As Single)
                _VolA_3n = value
            End Set
        End Property

        Private _VolB_3n As Single
        <Category("Datos Generales")> _
        <DisplayNombre("Acuifero11_VolumenAzarbeEvaporacion")> _
        <Descripcion("Acuifero11_VolumenAzarbeEvaporacion_Desc")> _
        Public Property VolB_3n() As Single
            Get
                Return _VolB_3n
            End Get
            Set(ByVal value As Single)
                _VolB_3n = value
            End Set
        End Property

        ''' <summary>
        ''' Backing value for gtContBombeos. Unlike the getter, it is not affected by the
        ''' ListarParametrosControl call.
        ''' </summary>
        Private mgtContBombeos As Integer
        <Category("Control bombeos")> _
        <DisplayNombre("Acuifero_Parametro")> _
        <Description("Acuifero_Parametro_Desc")> _
        <System.ComponentModel.TypeConverter(GetType(ParametrosControlConverter))> _
        Public Property gtContBombeos() As Integer
            Get
                ' Each read calls ListarParametrosControl for this element, including the read in
                ' GuardarDatos.
                Me.Parent.Parent.ListarParametrosControl(Me.Parent.CodElemento)
                Return mgtContBombeos
            End Get
            Set(ByVal value As Integer)
                mgtContBombeos = value
            End Set
        End Property

        ''' <summary>
        ''' gtValUmbPC sits in the same "Control bombeos" grid category as gtContBombeos.
        ''' </summary>
        Private _gtValUmbPC As Single
        <Category("Control bombeos")> _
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
        ''' The series is held as an array reference. The getter returns that same array, so
        ''' changing its elements in place changes the stored series without going through the
        ''' setter.
        ''' </summary>
        Private _Recarga() As MensualMedio
        <Category("Recarga histórica")> _
        <DisplayNombre("Acuifero_RecargaHistorica")> _
        <Descripcion("Acuifero_RecargaHistorica_Desc")> _
        <Editor(GetType(MensualMedioEditor), GetType(UITypeEditor))> _
        Public Overridable Property Recarga() As MensualMedio()
            Get
                ' The title is fixed text, set on every read whatever the element type.
                Me.Parent.Parent.Titulo = "Recarga histórica (Hm³/mes)"
                Return _Recarga
            End Get
            Set(ByVal value As MensualMedio())
                ' The incoming array is stored as a reference, not copied, so the caller and this
                ' object share it afterwards.
                _Recarga = value
            End Set
        End Property

        ''' <summary>
        ''' Backing array for AlfaEvaporacion. Like _Recarga, it is Nothing until CargaDatos assigns
        ''' the series from GetMensualMedio.
        ''' </summary>
        Private _AlfaEvaporacion() As MensualMedio
        <Category("Alfa evaporación")> _
        <DisplayNombre("Acuifero_AlfaEvaporacion")> _
        <Descripcion("Acuifero_AlfaEvaporacion_Desc")> _
        <Editor(GetType(MensualMedioEditor), GetType(UITypeEditor))> _
        Public Overridable Property AlfaEvaporacion() As MensualMedio()
            Get
                ' As with Recarga, every read of this property sets the owner's title.
                Me.Parent.Parent.Titulo = "Alfa evaporación (m-¹)"
                Return _AlfaEvaporacion
            End Get
            Set(ByVal value As MensualMedio())
                ' As with Recarga, the setter only stores the reference and never touches Titulo.
                _AlfaEvaporacion = value
            End Set
        End Property

    End Class

#End Region

End Class

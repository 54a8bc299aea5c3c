' Exposes an Acuifero1 element's editable values through a nested SimGesAcuifero1 object, and
' moves them to and from an AQTDataSet AcuiferosRow. CargaDatos fetches the row by CodElemento,
' keeps it in acu and copies its four fields into SimGes. GuardarDatos copies them back into that
' same row and passes it to Data.UpdateAcuiferoRow, so it relies on CargaDatos having run first,
' because acu is only assigned there. The nested object stores no name of its own: Nombre reads
' and writes the owning element's Nombre.
Imports AquaTool.Interfaces
Imports System.ComponentModel

Public Class Acuifero1
    Inherits Elemento

    Public Sub New(ByVal Modelo As IModelo)
        MyBase.New(Modelo)
    End Sub

#Region "Declaraciones Simulador"

    ''' <summary>
    ''' Shadows the base SimGes with a typed version whose getter creates the SimGesAcuifero1 on
    ''' first read, so CargaDatos and GuardarDatos never work on Nothing.
    ''' </summary>
    Public Shadows Property SimGes() As SimGesAcuifero1
        Get
            If MyBase.SimGes Is Nothing Then
                MyBase.SimGes = New SimGesAcuifero1(Me)
            End If
            Return MyBase.SimGes
        End Get
        Set(ByVal value As SimGesAcuifero1)
            MyBase.SimGes = value
        End Set
    End Property

    Public Class SimGesAcuifero1

        Sub New(ByVal _parent As Acuifero1)
            Parent = _parent
        End Sub

        <Browsable(False)> _
        Public Property Parent() As Acuifero1

        <Category("(General)")> _
        <SimGes()> <OptiGes()> _
        Public Property Nombre() As String
            Get
                Return Parent.Nombre
            End Get
            Set(ByVal value As String)
                Parent.Nombre = value
            End Set
        End Property


        <Category("Datos Generales")> _
        <DisplayNombre("Acuifero_VolumenInicial")> _
        <Descripcion("Acuifero_VolumenInicial_Desc")> _
        <SimGes()> <OptiGes()> _
        Public Property aVInicial() As Single


        <Category("Datos Generales")> _
        <DisplayNombre("Acuifero_ValorDeAlfa")> _
        <Descripcion("Acuifero_ValorDeAlfa_Desc")> _
        <SimGes()> <OptiGes()> _
        Public Property pAlfa() As Single


        <Category("Control bombeos")> _
        <DisplayNombre("Acuifero_ValorUmbral")> _
        <Descripcion("Acuifero_ValorUmbral_Desc")> _
        <SimGes()> <OptiGes()> _
        Public Property gtValUmbPC() As Single


        <Category("Control bombeos")> _
        <DisplayNombre("Acuifero_Parametro")> _
        <Description("Acuifero_Parametro_Desc")> _
        <TypeConverter(GetType(ParametrosControlConverter))> _
        <SimGes()> <OptiGes()> _
        Public Property gtContBombeos() As Integer
            Get
                ' Every read of this value first calls ListarParametrosControl on the element's
                ' parent with this element's code, then returns the stored field.
                Parent.Parent.ListarParametrosControl(Parent.CodElemento)
                Return mgtContBombeos
            End Get
            Set(ByVal value As Integer)
                mgtContBombeos = value
            End Set
        End Property
        Private mgtContBombeos As Integer
    End Class

#End Region

#Region "Datos AQTDataSet"

    Private _acu As AQTData.AQTDataSet.AcuiferosRow
    Public Property acu() As AQTData.AQTDataSet.AcuiferosRow
        Get
            Return _acu
        End Get
        Set(ByVal value As AQTData.AQTDataSet.AcuiferosRow)
            _acu = value
        End Set
    End Property

    Public Overrides Sub CargaDatos()
        acu = Data.DameAcuiferoRow(CodElemento)
        With SimGes
            .aVInicial = acu.aVInicial
            ' This goes through the gtContBombeos setter, which only stores the value; the
            ' ListarParametrosControl call happens only when the property is read.
            .gtContBombeos = acu.gtContBombeos
            .gtValUmbPC = acu.gtValUmbPC
            .pAlfa = acu.pAlfa
        End With
    End Sub

    Public Overrides Sub GuardarDatos()
        With SimGes
            acu.aVInicial = .aVInicial
            acu.gtContBombeos = .gtContBombeos
            acu.gtValUmbPC = .gtValUmbPC
            acu.pAlfa = .pAlfa
            Data.UpdateAcuiferoRow(acu)
        End With
    End Sub

#End Region

End Class

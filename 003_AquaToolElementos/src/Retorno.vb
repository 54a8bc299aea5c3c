' Represents a return element that carries water-quality data and a name. GesCal holds a
' GesCalRetornoDatos with two data tables, purification and toxic concentrations. CargaDatos
' fetches these tables by CodElemento and GuardarDatos saves them. GesCal and SimGes are both
' created the first time they are read. SimGesRetorno exposes only the element name.
Imports AqtData
Imports AquaTool.Interfaces
Imports AquaTool.Comun

Public Class Retorno
    Inherits Elemento

    Public Sub New(ByVal Modelo As IModelo)
        MyBase.New(Modelo)
    End Sub

    ''' <summary>
    ''' This property is hidden from the grid, and its getter creates the GesCalRetorno on the first
    ''' read.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Property GesCal() As GesCalRetorno
        Get
            If MyBase.GesCal Is Nothing Then MyBase.GesCal = New GesCalRetorno(Me)
            Return MyBase.GesCal
        End Get
        Set(ByVal value As GesCalRetorno)
            MyBase.GesCal = value
        End Set
    End Property
    Public Overrides Sub CargaDatos()
        With Me.GesCal
            ' The tables returned for this element replace whatever tables Datos held before.
            .Datos.MCDepuracion = Data.CalidadDameMCDepuracion(Me.CodElemento)
            .Datos.Toxicos = Data.CalidadDameConcentracionesToxicos(Me.CodElemento)
        End With
    End Sub

    Public Overrides Sub GuardarDatos()
        ' The base save runs before the quality tables are written, which is the opposite order
        ' from Recarga.GuardarDatos.
        MyBase.GuardarDatos()
        With Me.GesCal
            ' The whole tables are handed to the data layer, so they must already have been loaded
            ' by CargaDatos.
            Data.UpdateCalidadMCDepuracion(.Datos.MCDepuracion)
            Data.UpdateCalidadConcentracionesToxicos(.Datos.Toxicos)
        End With
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Shadows Property SimGes() As SimGesRetorno
        Get
            If MyBase.SimGes Is Nothing Then MyBase.SimGes = New SimGesRetorno(Me)
            Return MyBase.SimGes
        End Get
        Set(ByVal value As SimGesRetorno)
            MyBase.SimGes = value
        End Set
    End Property

    ''' <summary>
    ''' Wraps the quality data for the grid. Nombre forwards to the element, and Datos is edited
    ''' through GesCalRetornoEditor.
    ''' </summary>
    Class GesCalRetorno

        Public Sub New(ByVal _parent As Retorno)
            Me.Parent = _parent
        End Sub

        <System.ComponentModel.Browsable(False)> _
        Public Property Parent() As Retorno
            Get
                Return mParent
            End Get
            Set(ByVal value As Retorno)
                mParent = value
            End Set
        End Property
        Private mParent As Retorno

        <System.ComponentModel.Category("(General)")> _
        <SimGes()> _
        <OptiGes()> _
        <GesCal()> _
        Public Property Nombre() As String
            Get
                Return Parent.Nombre
            End Get
            Set(ByVal value As String)
                Parent.Nombre = value
            End Set
        End Property

        <System.ComponentModel.Category("Valores")> _
        <System.ComponentModel.DisplayName("Valores")> _
        <System.ComponentModel.Editor(GetType(GesCalRetornoEditor), GetType(System.Drawing.Design.UITypeEditor))> _
        Property Datos() As New GesCalRetornoDatos
    End Class

    Class GesCalRetornoDatos

        Property MCDepuracion() As AQTData.AQTDataSet.MC_DepuracionDataTable

        Property Toxicos() As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable

        ''' <summary>
        ''' Returns a fixed label, which the grid shows in the Datos cell in place of the type name.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return "Cont. Arbitrarios y tóxicos"
        End Function
    End Class

    ''' <summary>
    ''' Wraps only the element name for the simulation view, and the name is read from and written
    ''' to the Retorno itself.
    ''' </summary>
    <System.ComponentModel.TypeConverterAttribute(GetType(ElementoConverter))> _
    Class SimGesRetorno
        Public Sub New(ByVal _parent As Retorno)
            Me.Parent = _parent
        End Sub

        <System.ComponentModel.Browsable(False)> _
        Public Property Parent() As Retorno
            Get
                Return mParent
            End Get
            Set(ByVal value As Retorno)
                mParent = value
            End Set
        End Property
        Private mParent As Retorno

        <System.ComponentModel.Category("(General)")> _
        <SimGes()> _
        <OptiGes()> _
        <GesCal()> _
        Public Property Nombre() As String
            Get
                Return Parent.Nombre
            End Get
            Set(ByVal value As String)
                Parent.Nombre = value
            End Set
        End Property

    End Class
End Class

' Represents an artificial recharge element, whose stored row is copied into a SimGesRecarga
' object for editing in a property grid. CargaDatos fetches the row by CodElemento and fills the
' flow limit, elemental action and destination aquifer. GuardarDatos copies those values back into
' the same row and saves it. CargaDatos must run before GuardarDatos, because the row is only
' obtained while loading.
Imports AqtData
Imports AquaTool.Interfaces
Imports AquaTool.Comun

Public Class Recarga
    Inherits Elemento

    ''' <summary>
    ''' Holds the row between loading and saving. It is Nothing until CargaDatos sets it, so
    ''' GuardarDatos depends on a prior load.
    ''' </summary>
    Private _ele As AQTDataSet.RecargaArtifRow
    Private Property ele() As AQTDataSet.RecargaArtifRow
        Get
            Return _ele
        End Get
        Set(ByVal value As AQTDataSet.RecargaArtifRow)
            _ele = value
        End Set
    End Property

    Public Sub New(ByVal Modelo As IModelo)
        MyBase.New(Modelo)
    End Sub

    Public Overrides Sub CargaDatos()
        ' Reading Me.SimGes in the With block creates the SimGesRecarga on first use, so it always
        ' exists to receive the values.
        ele = Data.DameRecargaRow(CodElemento)
        With Me.SimGes
            .AccElemRecarga = ele.AccElemRecarga
            .CodAcuifDestino = ele.CodAcuifDestino
            .QMaxRecarga = ele.QMaxRecarga
            ' This call comes after CodAcuifDestino is assigned, so it receives the aquifer code
            ' just loaded from the row.
            Parent.ListarAccionesElementales(.CodAcuifDestino)
        End With
    End Sub

    Public Overrides Sub GuardarDatos()
        With Me.SimGes
            ele.AccElemRecarga = .AccElemRecarga
            ele.CodAcuifDestino = .CodAcuifDestino
            ele.QMaxRecarga = .QMaxRecarga
            ' The three edited values are written into the row held since CargaDatos, the row is
            ' updated, and only then does the base save run.
            Data.UpdateRecargaRow(ele)
        End With
        MyBase.GuardarDatos()
    End Sub

    ''' <summary>
    ''' Holds the values edited in the property grid. Nombre reads and writes the element itself,
    ''' while the other values are copies that reach the row only through GuardarDatos.
    ''' </summary>
    Public Class SimGesRecarga
        Public Sub New(ByVal _parent As Recarga)
            Me.Parent = _parent
        End Sub

        <System.ComponentModel.Browsable(False)> _
        Public Property Parent() As Recarga
            Get
                Return mParent
            End Get
            Set(ByVal value As Recarga)
                mParent = value
            End Set
        End Property
        Private mParent As Recarga

        <System.ComponentModel.Category("(General)")> _
        Public Property Nombre() As String
            Get
                Return Parent.Nombre
            End Get
            Set(ByVal value As String)
                Parent.Nombre = value
            End Set
        End Property

        ''' <summary>
        ''' Define el caudal máximo de recarga
        ''' </summary>
        <System.ComponentModel.Category("Datos")> _
        <DisplayNombre("Recarga_CaudalMaxRecarga")> _
        <Descripcion("Recarga_CaudalMaxRecarga_Desc")> _
        Public Property QMaxRecarga() As Single
            Get
                Return _QMaxRecarga
            End Get
            Set(ByVal value As Single)
                _QMaxRecarga = value
            End Set
        End Property
        Private _QMaxRecarga As Single


        Private mAccionElemental As Integer
        ''' <summary>
        ''' La acción elemental asociada a la recarga.
        ''' </summary>
        ''' <remarks>Se usa una variable privada a la que accede el set y get.</remarks>
        <System.ComponentModel.Category("Datos")> _
         <DisplayNombre("Recarga_AccionElemental")> _
         <Descripcion("Recarga_AccionElemental_Desc")> _
         <System.ComponentModel.TypeConverter(GetType(AccionesElementalesConverter))> _
        Public Property AccElemRecarga() As Integer
            Get
                ' Parent.Parent is the Recarga's own Parent. Every read of this property,
                ' including each grid refresh, calls ListarAccionesElementales with the current
                ' destination aquifer before returning the stored value.
                Parent.Parent.ListarAccionesElementales(CodAcuifDestino)
                Return mAccionElemental
            End Get
            Set(ByVal value As Integer)
                mAccionElemental = value
            End Set
        End Property

        ''' <summary>
        ''' El acuífero de destino de la recarga
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Property CodAcuifDestino() As Integer
            Get
                Return _CodAcuifDestino
            End Get
            Set(ByVal value As Integer)
                _CodAcuifDestino = value
            End Set
        End Property
        Private _CodAcuifDestino As Integer
    End Class

    ''' <summary>
    ''' Hides the base SimGes behind the typed SimGesRecarga. The getter creates it on first access,
    ''' and the setter stores whatever it is given.
    ''' </summary>
    Shadows Property SimGes() As SimGesRecarga
        Get
            If MyBase.SimGes Is Nothing Then MyBase.SimGes = New SimGesRecarga(Me)
            Return MyBase.SimGes
        End Get
        Set(ByVal value As SimGesRecarga)
            MyBase.SimGes = value
        End Set
    End Property

End Class

' Holds a BombeoAdicional element's values in a nested SimGesBombeo object and moves them between
' it and a BombeosAdicRow. CargaDatos reads the row by CodElemento, copies its fields, narrows
' OP_NivDem to Single, then calls the parent's two listing methods with pCodAcuifBombeo.
' GuardarDatos writes the values back into the same row and passes it to
' Data.UpdateBombeoAdicionalRow, so loading must come first, because ele is only assigned by
' CargaDatos. The two listing-backed properties repeat those calls on every read, always with
' pCodAcuifBombeo.
Imports AquaTool.Interfaces
Imports System.ComponentModel
Imports System.ComponentModel.Design

Public Class BombeoAdicional
    Inherits Elemento

    Public Sub New(ByVal Modelo As IModelo)
        MyBase.New(Modelo)
    End Sub

#Region "Datos AQTDataSet"

    Private WithEvents ele As AQTData.AQTDataSet.BombeosAdicRow
    Public Overrides Sub CargaDatos()
        ele = Data.DameBombeosRow(CodElemento)
        With SimGes
            .gtNivelSumMax = ele.gtNivelSumMax
            .gtNPrioridad = ele.gtNPrioridad
            .gtQMaxBombeo = ele.gtQMaxBombeo
            .gtValUmbPC = ele.gtValUmbPC
            .pAccElemBombeo = ele.pAccElemBombeo
            .pParContBombeo = ele.pParContBombeo
            ' Must be set before the two Listar calls below, which take it as their argument.
            .pCodAcuifBombeo = ele.pCodAcuifBombeo
            .OP_NivDem = CSng(ele.OP_NivDem)
            ' Inside the With block, an undotted Parent is the element's own Parent, the same
            ' object the SimGesBombeo getters reach through Parent.Parent, not SimGes.Parent.
            Parent.ListarAccionesElementales(.pCodAcuifBombeo)
            Parent.ListarParametrosControl(.pCodAcuifBombeo)
        End With
    End Sub

    Public Overrides Sub GuardarDatos()
        With SimGes
            ele.gtNivelSumMax = .gtNivelSumMax
            ele.gtNPrioridad = .gtNPrioridad
            ele.gtQMaxBombeo = .gtQMaxBombeo
            ele.gtValUmbPC = .gtValUmbPC
            ele.pAccElemBombeo = .pAccElemBombeo
            ele.pParContBombeo = .pParContBombeo
            ' OP_NivDem widens back to Double for the row. pCodAcuifBombeo is not copied back: it
            ' is hidden from the grid and only set from the row on load.
            ele.OP_NivDem = CDbl(.OP_NivDem)
            Data.UpdateBombeoAdicionalRow(ele)
        End With
    End Sub

#End Region

#Region "Declaraciones SimGes"

    Public Shadows Property SimGes() As SimGesBombeo
        Get
            If MyBase.SimGes Is Nothing Then
                MyBase.SimGes = New SimGesBombeo(Me)
            End If
            Return MyBase.SimGes
        End Get
        Set(ByVal value As SimGesBombeo)
            MyBase.SimGes = value
        End Set
    End Property

    <TypeConverter(GetType(ElementoConverter))> _
    Public Class SimGesBombeo

        Sub New(ByVal _parent As BombeoAdicional)
            Parent = _parent
        End Sub

        <Browsable(False)> _
        Public Property Parent() As BombeoAdicional

        <Category("(General)")> _
        Public Property Nombre() As String
            Get
                Return Parent.Nombre
            End Get
            Set(ByVal value As String)
                Parent.Nombre = value
            End Set
        End Property

        <Category("Datos")> _
        <DisplayNombre("BombeoAdicional_NivelSuministroMaximo")> _
        <Descripcion("BombeoAdicional_NivelSuministroMaximo_Desc")> _
        <SimGes()> _
        Public Property gtNivelSumMax As Single


        <Category("Datos")> _
        <DisplayNombre("BombeoAdicional_NumeroPrioridad")> _
        <Descripcion("BombeoAdicional_NumeroPrioridad_Desc")> _
        <SimGes()> <OptiGes()> _
        Public Property gtNPrioridad As Integer


        <Category("Datos")> _
        <DisplayNombre("BombeoAdicional_CaudalMaxBombeo")> _
        <Descripcion("BombeoAdicional_CaudalMaxBombeo_Desc")> _
        <SimGes()> <OptiGes()> _
        Public Property gtQMaxBombeo As Single

        <Category("Datos")> _
        <DisplayNombre("BombeoAdicional_ValorUmbral")> _
        <Descripcion("BombeoAdicional_ValorUmbral_Desc")> _
        <SimGes()> <OptiGes()> _
        Public Property gtValUmbPC As Single


        <Category("Datos")> _
        <DisplayNombre("BombeoAdicional_AccionElemental")> _
        <Descripcion("BombeoAdicional_AccionElemental_Desc")> _
        <TypeConverter(GetType(AccionesElementalesConverter))> _
        <SimGes()> <OptiGes()> _
        Public Property pAccElemBombeo() As Integer

            Get
                ' Each read calls ListarAccionesElementales with the current pCodAcuifBombeo
                ' before returning the stored value, so after pCodAcuifBombeo changes, the next
                ' read passes the new code.
                Parent.Parent.ListarAccionesElementales(pCodAcuifBombeo)
                Return mAccElemBombeo
            End Get
            Set(ByVal value As Integer)
                mAccElemBombeo = value
            End Set
        End Property
        Private mAccElemBombeo As Integer

        <Category("Datos")> _
        <DisplayNombre("BombeoAdicional_ParametroControl")> _
        <Descripcion("BombeoAdicional_ParametroControl_Desc")> _
        <TypeConverter(GetType(ParametrosControlConverter))> _
        <SimGes()> <OptiGes()> _
        Public Property pParContBombeo() As Integer
            Get
                ' Same pattern as pAccElemBombeo, calling ListarParametrosControl with
                ' pCodAcuifBombeo on every read; the setter only stores the value.
                Parent.Parent.ListarParametrosControl(pCodAcuifBombeo)
                Return mParContBombeo
            End Get
            Set(ByVal value As Integer)
                mParContBombeo = value
            End Set
        End Property
        Private mParContBombeo As Integer

        <Browsable(False)> _
        Public Property pCodAcuifBombeo As Integer

        ''' <summary>
        ''' Marked only OptiGes, unlike the other data fields, and held as Single while the row
        ''' stores Double, hence the CSng and CDbl conversions in CargaDatos and GuardarDatos.
        ''' </summary>
        <Category("Datos")> _
        <DisplayNombre("BombeoAdicional_NivelDemanda")> _
        <Descripcion("BombeoAdicional_NivelDemanda_Desc")> _
        <OptiGes()> _
        Public Property OP_NivDem As Single

    End Class

#End Region

End Class

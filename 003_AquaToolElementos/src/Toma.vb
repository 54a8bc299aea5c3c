' Models a water intake element whose editable data lives in the nested SimGesToma object shown in
' a property grid. CargaDatos fetches the intake's data row by CodElemento, caches it in ele and
' copies its fields into SimGes. GuardarDatos copies them back into that same cached row and
' persists it. CargaDatos must therefore run before GuardarDatos. Several SimGesToma getters also
' act on Parent.Parent each time they are read.
Imports System.ComponentModel
Public Enum eTipoParametro
    Parametro
    VarEstado
End Enum

Public Class Toma
    Inherits Elemento
    Sub New(ByVal Modelo As AquaTool.Interfaces.IModelo)
        MyBase.New(Modelo)
    End Sub

    ''' <summary>
    ''' Shadows the base property so callers get the typed SimGesToma. It is created on first read
    ''' and bound to this Toma. If the base holds an object of another type, the CType cast throws
    ''' InvalidCastException.
    ''' </summary>
    Public Shadows Property SimGes() As SimGesToma
        Get
            If MyBase.SimGes Is Nothing Then
                MyBase.SimGes = New SimGesToma(Me)
            End If
            Return CType(MyBase.SimGes, SimGesToma)
        End Get
        Set(ByVal value As SimGesToma)
            MyBase.SimGes = value
        End Set
    End Property

    Enum eReglaOperacionCaudal
        Mensual
        Anual
    End Enum

    ''' <summary>
    ''' Holds the values edited in the grid. The attributes set each property's category, display
    ''' text and converter.
    ''' </summary>
    <TypeConverter(GetType(ElementoConverter))> Public Class SimGesToma

        Private mParent As Toma
        Private _gtIndAlarma As Integer
        Private _pElemRetorno As Integer
        Sub New(ByVal _parent As Toma)
            Me.Parent = _parent
        End Sub
        ''' <summary>
        ''' Reads and writes go straight through to the owning Toma, so no separate copy of the name
        ''' is kept.
        ''' </summary>
        <Category("(General)"), SimGes, OptiGes, GesCal()> Public Property Nombre() As String
            Get
                Return Parent.Nombre
            End Get
            Set(ByVal value As String)
                Parent.nombre = value
            End Set
        End Property
        <Browsable(False)> Public Property Parent() As Toma
            Get
                Return mParent
            End Get
            Set(ByVal value As Toma)
                mParent = value
            End Set
        End Property
        <DisplayNombre("Toma_DotacionAnual"), Descripcion("Toma_DotacionAnual_Desc"), Category("Datos"), SimGes, OptiGes> Public Property gtDotAnual() As Single
        <DisplayNombre("Toma_ReglaDeOperacion"), Descripcion("Toma_ReglaDeOperacion_Desc"), Category("Regla de operación"), SimGes, _
        TypeConverter(GetType(IndicadoresConverter))> Public Property gtIndAlarma() As Integer
            Get
                ' ListarIndicadores runs on every read, including each read by the property grid,
                ' before the stored index is returned.
                Parent.Parent.ListarIndicadores()
                Return _gtIndAlarma
            End Get
            Set(ByVal value As Integer)
                _gtIndAlarma = value
            End Set
        End Property
        <DisplayNombre("Toma_NumeroDePrioridad"), Descripcion("Toma_NumeroDePrioridad_Desc"), Category("Datos"), SimGes, OptiGes> Public Property gtNPrioridad() As Int16
        <DisplayNombre("Toma_ReglaDeOperacionCaudal"), Descripcion("Toma_ReglaDeOperacionCaudal_Desc"), Category("Regla de operación"), SimGes> Public Property gtQAnualMensual() As eReglaOperacionCaudal
        <DisplayNombre("Toma_CoeficienteDeConsumo"), Descripcion("Toma_CoeficienteDeConsumo_Desc"), Category("Datos"), SimGes, OptiGes> Public Property pCoefConsumo() As Single
        <DisplayNombre("Toma_CoefDeRetorno"), Descripcion("Toma_CoefDeRetorno_Desc"), Category("Datos"), SimGes, OptiGes> Public Property pCoefRetorno() As Single
        <DisplayNombre("Toma_CotaDeToma"), Descripcion("Toma_CotaDeToma_Desc"), Category("Datos"), SimGes> Public Property pCotaToma() As Single
        <DisplayNombre("Toma_ElementoRetorno"), Descripcion("Toma_ElementoRetorno_Desc"), Category("Datos"), SimGes, OptiGes, TypeConverter(GetType(RetornosConverter))> Public Property pElemRetorno() As Integer
            Get
                ' ListarRetornos is called on every read before the stored return element index is
                ' returned, as gtIndAlarma does for its list.
                Parent.Parent.ListarRetornos()
                Return _pElemRetorno
            End Get
            Set(ByVal value As Integer)
                _pElemRetorno = value
            End Set
        End Property
        <DisplayNombre("Toma_CoeficienteDeRestriccion"), Descripcion("Toma_CoeficienteDeRestriccion_Desc"), Category("Datos"), SimRisk> Public Property RKCoefRestr() As Double

        ''' <summary>
        ''' Starts as an empty Meses, so PuntaMensual is not Nothing before CargaDatos replaces it.
        ''' </summary>
        Dim mPuntaMensual As New Meses

        <DisplayNombre("Toma_PuntaMensual"), Descripcion("Toma_PuntaMensual_Desc"), Category("Punta Mensual"), SimGes, OptiGes> Public Property PuntaMensual() As Meses
            Get
                ' Each read sets Titulo on Parent.Parent as a side effect.
                Parent.Parent.Titulo = "Punta Mensual"
                Return mPuntaMensual
            End Get
            Set(ByVal value As Meses)
                mPuntaMensual = value
            End Set
        End Property
    End Class

    Private _ele As AQTData.AQTDataSet.TomaDemandaRow
    Private Property ele() As AQTData.AQTDataSet.TomaDemandaRow
        Get
            Return _ele
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TomaDemandaRow)
            _ele = value
        End Set
    End Property
    Public Overrides Sub CargaDatos()
        ' CodElemento must identify an existing row. The row is kept in ele so GuardarDatos can
        ' write into the same object.
        ele = Data.DameTomaRow(CodElemento)
        With (SimGes)
            .gtDotAnual = ele.gtDotAnual
            ' gtIndAlarma and pElemRetorno go through the Null-suffixed column accessors, and
            ' GuardarDatos writes them back the same way.
            .gtIndAlarma = ele.gtIndAlarmaNull
            .gtNPrioridad = ele.gtNPrioridad
            .gtQAnualMensual = ele.gtQAnualMensual
            .pCoefConsumo = ele.pCoefConsumo
            .pCoefRetorno = ele.pCoefRetorno
            .pCotaToma = ele.pCotaToma
            .pElemRetorno = ele.pElemRetornoNull
            .RKCoefRestr = ele.RKCoefRestr
            ' The monthly peak comes from the separate monthly-average store, not from the row.
            .PuntaMensual = GetMensualMedioMeses(TipoDatoMensualMedio.PuntaMensualToma)
        End With
    End Sub
    ''' <summary>
    ''' Needs ele from an earlier CargaDatos. Without it, ele is Nothing and the first assignment
    ''' throws.
    ''' </summary>
    Public Overrides Sub GuardarDatos()
        With (SimGes)
            ele.gtDotAnual = .gtDotAnual
            ele.gtIndAlarmaNull = .gtIndAlarma
            ele.gtNPrioridad = .gtNPrioridad
            ele.gtQAnualMensual = .gtQAnualMensual
            ele.pCoefConsumo = .pCoefConsumo
            ele.pCoefRetorno = .pCoefRetorno
            ele.pCotaToma = .pCotaToma
            ele.pElemRetornoNull = .pElemRetorno
            ele.RKCoefRestr = .RKCoefRestr
            ' The monthly peak is saved to its own store, separately from the row update below.
            SetMensualMedioMeses(TipoDatoMensualMedio.PuntaMensualToma, .PuntaMensual)
        End With
        ' The row is sent to the data layer only after every field has been copied into it.
        Data.UpdateTomaRow(ele)
    End Sub

End Class

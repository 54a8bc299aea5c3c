' Binds an aquifer record to an editable settings object whose tables hold indexed value entries,
' and defines those entry types. CargaDatos fetches the AcuiferosRow for CodElemento and copies
' only the threshold and the pump-control parameter into SimGesAcuifero7. GuardarDatos copies
' those two back and updates the row. The four table properties are hidden from the property grid,
' and their getters set a title on the element's Parent before returning, with wording chosen by
' type code 113 or 117. GuardarDatos relies on CargaDatos having set the row first.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports AquaTool.Interfaces
Imports AquaTool.Elementos.Parametros

Public Class Acuifero7
    Inherits Elemento

    ''' <summary>
    ''' Creates the type-specific settings object on first read, with this element as its Parent.
    ''' </summary>
    Public Shadows Property SimGes As SimGesAcuifero7
        Get
            If MyBase.SimGes Is Nothing Then MyBase.SimGes = New SimGesAcuifero7(Me)
            Return MyBase.SimGes
        End Get
        Set(value As SimGesAcuifero7)
            MyBase.SimGes = value
        End Set
    End Property

    Public Sub New(ByVal Modelo As Interfaces.IModelo)
        MyBase.New(Modelo)
    End Sub

    ''' <summary>
    ''' Stays Nothing until CargaDatos runs, and GuardarDatos writes into it without a check.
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
        acu = Me.Data.DameAcuiferoRow(CodElemento)
        With SimGes
            ' Only these two fields are copied. The tables in SimGesAcuifero7 are not touched by
            ' loading or saving in this class.
            .gtContBombeos = acu.gtContBombeos
            .gtValUmbPC = acu.gtValUmbPC

            Select Case CodTipoElemento
                Case 113
            End Select
        End With
    End Sub

    Public Overrides Sub GuardarDatos()
        With SimGes
            ' Reading .gtContBombeos runs its getter, so ListarParametrosControl is also called
            ' during the save.
            acu.gtContBombeos = .gtContBombeos
            acu.gtValUmbPC = .gtValUmbPC

            Me.Data.UpdateAcuiferoRow(acu)

            Select Case CodTipoElemento
                Case 113
            End Select

        End With
    End Sub

#End Region

#Region "DATOS"

    ''' <summary>
    ''' Property-grid object for this element. Nombre passes through to the owner and the two
    ''' control fields are visible, while the table properties carry an editor but are marked not
    ''' browsable.
    ''' </summary>
    Public Class SimGesAcuifero7

        Public Sub New(ByVal _parent As Acuifero7)
            Me.Parent = _parent
        End Sub

        Private _Parent As Acuifero7
        <Browsable(False)> _
        Public Property Parent() As Acuifero7
            Get
                Return _Parent
            End Get
            Set(ByVal value As Acuifero7)
                _Parent = value
            End Set
        End Property

        <Category("(General)")> _
        Public Property Nombre() As String
            Get
                Return Me.Parent.Nombre
            End Get
            Set(ByVal value As String)
                Me.Parent.Nombre = value
            End Set
        End Property

#Region "DATOS GENERALES"

        Private _gtValUmbPC As Single
        <Category("Control bombeos")> _
        <DisplayName("Valor umbral")> _
        Public Property gtValUmbPC() As Single
            Get
                Return _gtValUmbPC
            End Get
            Set(ByVal value As Single)
                _gtValUmbPC = value
            End Set
        End Property

        Private mgtContBombeos As Integer
        <Category("Control bombeos")> _
        <DisplayName("Parámetro")> _
        <System.ComponentModel.TypeConverter(GetType(ParametrosControlConverter))> _
        Public Property gtContBombeos() As Integer
            Get
                ' Calls ListarParametrosControl with this element's code on each read, then
                ' returns the stored value unchanged.
                Me.Parent.Parent.ListarParametrosControl(Me.Parent.CodElemento)
                Return mgtContBombeos
            End Get
            Set(ByVal value As Integer)
                mgtContBombeos = value
            End Set
        End Property

#End Region

#Region "TABLAS"

        ''' <summary>
        ''' Sets the title by type: 113 gets a monthly alpha title and 117 an eigenvalue title,
        ''' while any other type leaves the previous title in place. The array starts as Nothing
        ''' until assigned.
        ''' </summary>
        Private mAutoValores() As AutoValor
        <Category("Valores")> _
        <DisplayName("Autovalores")> _
        <Editor(GetType(GeometriaEmbalseEditor), GetType(UITypeEditor))> _
        <Browsable(False)> _
        Public Property Autovalores() As AutoValor()
            Get
                Select Case Me.Parent.CodTipoElemento
                    Case 113
                        Me.Parent.Parent.Titulo = "Alfa (mes -¹)"
                    Case 117
                        Me.Parent.Parent.Titulo = "Autovalores"
                End Select
                Return mAutoValores
            End Get
            Set(ByVal value As AutoValor())
                mAutoValores = value
            End Set
        End Property

        ''' <summary>
        ''' Follows the same pattern as Autovalores. For example, a type-113 element shows the
        ''' initial-volume title and a type-117 element the initial-state-vector title.
        ''' </summary>
        Private mEstadoInicial() As EstadoInicial
        <Category("Valores")> _
        <DisplayName("Estado Inicial")> _
        <Editor(GetType(GeometriaEmbalseEditor), GetType(UITypeEditor))> _
        <Browsable(False)> _
        Public Property EstadoInicial() As EstadoInicial()
            Get
                Select Case Me.Parent.CodTipoElemento
                    Case 113
                        Me.Parent.Parent.Titulo = "Volumen inicial (Hm³)"
                    Case 117
                        Me.Parent.Parent.Titulo = "Vector estado inicial"
                End Select
                Return mEstadoInicial
            End Get
            Set(ByVal value As EstadoInicial())
                mEstadoInicial = value
            End Set
        End Property

        ''' <summary>
        ''' Uses a List rather than an array, and each entry is an index and value plus an action
        ''' code. The title is set whatever the type, and the list is Nothing until assigned.
        ''' </summary>
        Private mMatrizPaso As List(Of MatrizDePaso)
        <Category("Valores")> _
        <DisplayName("Matriz de Paso")> _
        <Editor(GetType(GeometriaEmbalseEditor), GetType(UITypeEditor))> _
        <Browsable(False)> _
        Public Property MatrizDePaso() As List(Of MatrizDePaso)
            Get
                Me.Parent.Parent.Titulo = "Matriz de Paso"
                Return mMatrizPaso
            End Get
            Set(ByVal value As List(Of MatrizDePaso))
                mMatrizPaso = value
            End Set
        End Property

        ''' <summary>
        ''' The only table created up front, as an empty BindingList, so reading it returns Nothing
        ''' only if Nothing is assigned. BindingList raises list-change notifications to bound
        ''' controls.
        ''' </summary>
        Private mAccionesElementales As New BindingList(Of AccionElemental)
        <Category("Valores")> _
        <DisplayName("Acciones Elementales")> _
        <Editor(GetType(GeometriaEmbalseEditor), GetType(UITypeEditor))> _
        <Browsable(False)> _
        Public Property AccionesElementales() As BindingList(Of AccionElemental)
            Get
                Me.Parent.Parent.Titulo = "Acciones Elementales"
                Return mAccionesElementales
            End Get
            Set(ByVal value As BindingList(Of AccionElemental))
                mAccionesElementales = value
            End Set
        End Property

#End Region

    End Class

#End Region

End Class

''' <summary>
''' Index-value pair used for the eigenvalue table. Serializable lets these entries, and the derived
''' types below, take part in .NET serialization.
''' </summary>
<System.Serializable()> _
Public Class AutoValor
    Public Property IndiceAutoValor As Integer
    Public Property Valor As Single
End Class

''' <summary>
''' Adds nothing to AutoValor. A separate type keeps the initial-state table distinct while sharing
''' the index and value layout.
''' </summary>
<System.Serializable()> _
Public Class EstadoInicial
    Inherits AutoValor
End Class

''' <summary>
''' Extends the index-value pair with an action code, so one list can hold entries for several
''' actions, for example IndiceAutoValor 2, Valor 0.5, CodAccion 3.
''' </summary>
<System.Serializable()> _
Public Class MatrizDePaso
    Inherits AutoValor
    Public Property CodAccion As Integer
End Class

''' <summary>
''' Pairs an action code with a name and does not derive from AutoValor, so it carries no index or
''' value.
''' </summary>
<System.Serializable()> _
Public Class AccionElemental
    Public Property CodAccion As Integer
    Public Property Nombre As String
End Class

' Embalse is a model element whose editable data lives in a nested SimGesEmbalse object that a
' property grid can show. CargaDatos reads the element's row from Data and copies its fields into
' that object. It also fills the monthly series through base helpers and the geometry points from
' the parent's list. GuardarDatos runs the same mapping in reverse, writing through the emb row
' that CargaDatos cached, so a load must come before any save.
Imports System.ComponentModel
Imports AquaTool.Interfaces

<Serializable()> _
Public Class Embalse
    Inherits Elemento

    ''' <summary>
    ''' Row cached by CargaDatos and reused by GuardarDatos; it stays Nothing until a load has run.
    ''' </summary>
    Private _emb As AQTData.AQTDataSet.EmbalsesRow
    Public Sub New(ByVal Modelo As IModelo)
        MyBase.New(Modelo)
    End Sub

    ''' <summary>
    ''' Shadows the base property with a typed view. The first read creates a SimGesEmbalse bound to
    ''' this element and stores it in the base, and later reads return that same object. DirectCast
    ''' throws InvalidCastException if the base already holds an object of another type.
    ''' </summary>
    Public Shadows Property SimGes As SimGesEmbalse
        Get
            If MyBase.SimGes Is Nothing Then
                MyBase.SimGes = New SimGesEmbalse(Me)
            End If
            Return DirectCast(MyBase.SimGes, SimGesEmbalse)
        End Get
        Set(ByVal value As SimGesEmbalse)
            MyBase.SimGes = value
        End Set
    End Property

    Public Property emb() As AQTData.AQTDataSet.EmbalsesRow
        Get
            Return _emb
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.EmbalsesRow)
            _emb = Value
        End Set
    End Property

    ''' <summary>
    ''' Reloads emb by CodElemento and overwrites every SimGes value from it, so edits not yet saved
    ''' by GuardarDatos are lost.
    ''' </summary>
    Public Overrides Sub CargaDatos()
        'Datos SimGes
        emb = Data.DameEmbalseRow(CodElemento)

        With Me.SimGes
            ' The aquifer and action are read from the Null-suffixed columns, while GuardarDatos
            ' writes to the columns without the suffix.
            .Acuifero = emb.pCodAcuifInfiltNull
            .AccionElemental = emb.pAccElemInfiltNull
            .pInfCoefA = emb.pInfCoefA
            .pInfCoefB = emb.pInfCoefB
            .pInfCoefC = emb.pInfCoefC

            .aVInicial = emb.aVInicial
            .CTApoHMA = emb.CTApoHMA
            .gtNPrioridad = emb.gtNPrioridad
            .pNvertidos = emb.pNVertidos
            .pQMaxSueltas = emb.pQMaxSueltas

            ' The four monthly series go through the base helper keyed by TipoDatoMensualMedio,
            ' and GuardarDatos writes back the same four keys.
            .VolumenMaximo = GetMensualMedioMeses(TipoDatoMensualMedio.VolMaximo)
            .VolumenMinimo = GetMensualMedioMeses(TipoDatoMensualMedio.VolMinimo)
            .VolumenObjetivo = GetMensualMedioMeses(TipoDatoMensualMedio.VolObjetivo)

            .TasaEvaporacion = GetMensualMedioMeses(TipoDatoMensualMedio.TasaEvaporacion)
            .GeometriaEmbalse = GetGeometriaEmbalse()
        End With
    End Sub

    ''' <summary>
    ''' With emb still Nothing, the first assignment throws NullReferenceException. Reading SimGes
    ''' here creates an empty one if none exists yet.
    ''' </summary>
    Public Overrides Sub GuardarDatos()
        With SimGes
            'Tabla embalses
            emb.pCodAcuifInfilt = .Acuifero
            emb.pAccElemInfilt = .AccionElemental
            emb.pInfCoefA = .pInfCoefA
            emb.pInfCoefB = .pInfCoefB
            emb.pInfCoefC = .pInfCoefC

            emb.aVInicial = .aVInicial
            emb.CTApoHMA = .CTApoHMA
            emb.gtNPrioridad = .gtNPrioridad
            emb.pNVertidos = .pNvertidos
            emb.pQMaxSueltas = .pQMaxSueltas
            ' Only the row fields above go through UpdateEmbalseRow; the monthly series and
            ' geometry are written afterwards by their own helpers.
            Data.UpdateEmbalseRow(emb)

            'Tabla mensuales medios
            SetMensualMedioMeses(TipoDatoMensualMedio.VolMaximo, .VolumenMaximo)
            SetMensualMedioMeses(TipoDatoMensualMedio.VolObjetivo, .VolumenObjetivo)
            SetMensualMedioMeses(TipoDatoMensualMedio.VolMinimo, .VolumenMinimo)
            SetMensualMedioMeses(TipoDatoMensualMedio.TasaEvaporacion, .TasaEvaporacion)
            'Tabla geometría embalse
            SetGeometriaEmbalse(.GeometriaEmbalse)
        End With
    End Sub

    ''' <summary>
    ''' Writes edited points into the existing rows of the parent's list in place, matched by id.
    ''' Rows are never added or removed, and points whose id has no row are ignored.
    ''' </summary>
    Private Sub SetGeometriaEmbalse(Geo() As GeometriaEmbalse)
        For Each g As AQTData.AQTDataSet.TAuxGeomEmbRow In Parent.ListaGeometriaEmbalse.Where(Function(o) o.CodElemento = CodElemento)
            ' Single throws InvalidOperationException when no point, or more than one, carries the
            ' row's id, so Geo needs exactly one point per stored row.
            Dim geometria As GeometriaEmbalse = Geo.Where(Function(o) o.id = g.id).Single
            g.pCota = geometria.Cota
            g.pSuperficie = geometria.Superficie
            g.pVolumen = geometria.Volumen
        Next
    End Sub

    ''' <summary>
    ''' Projects this element's rows into new objects and keeps each id so that SetGeometriaEmbalse
    ''' can match them back. With no rows the result is an empty array.
    ''' </summary>
    Private Function GetGeometriaEmbalse() As GeometriaEmbalse()
        Return (From geo As AQTData.AQTDataSet.TAuxGeomEmbRow In Parent.ListaGeometriaEmbalse Where geo.CodElemento = CodElemento Select New GeometriaEmbalse With {.id = geo.id, .Cota = geo.pCota, .Superficie = geo.pSuperficie, .Volumen = geo.pVolumen}).ToArray
    End Function

    <TypeConverter(GetType(ElementoConverter))> _
    Public Class SimGesEmbalse
        Public Sub New(ByVal _parent As Embalse)
            Parent = _parent
        End Sub

        ''' <summary>
        ''' Nombre and the getters that call back through Parent.Parent need this set before they
        ''' are read.
        ''' </summary>
        <Browsable(False)> Public Property Parent() As Embalse

        <Category("(General)"), SimGes, OptiGes, GesCal> _
        Public Property Nombre() As String
            Get
                Return Parent.Nombre
            End Get
            Set(ByVal value As String)
                Parent.Nombre = value
            End Set
        End Property

#Region "Categoria Infiltraciones"
        <Category("Infiltraciones"), _
         DisplayNombre("Embalse_Acuifero"), Descripcion("Embalse_Acuifero_Desc"), _
         TypeConverter(GetType(AcuiferosConverter)), SimGes, OptiGes> _
        Public Property Acuifero() As Integer
            Get
                ' Every read first calls ListarAcuiferos on the element's parent, so reading this
                ' property has that side effect each time.
                Parent.Parent.ListarAcuiferos()
                Return mAcuifero
            End Get
            Set(ByVal value As Integer)
                mAcuifero = value
            End Set
        End Property
        Dim mAcuifero As Integer

        <Category("Infiltraciones"), _
        DisplayNombre("Embalse_AccionElemental"), Descripcion("Embalse_AccionElemental_Desc"), _
        TypeConverter(GetType(AccionesElementalesConverter)), SimGes, OptiGes> _
        Public Property AccionElemental() As Integer
            Get
                ' The call receives the current mAcuifero, so the list it builds depends on the
                ' aquifer chosen above.
                Parent.Parent.ListarAccionesElementales(mAcuifero)
                Return mAccionElemental
            End Get
            Set(ByVal value As Integer)
                mAccionElemental = value
            End Set
        End Property
        Dim mAccionElemental As Integer

        <Category("Infiltraciones"), _
        DisplayNombre("Embalse_CoeficienteA"), Descripcion("Embalse_CoeficienteA_Desc"), SimGes, OptiGes> _
        Public Property pInfCoefA() As Single

        <Category("Infiltraciones"), _
        DisplayNombre("Embalse_CoeficienteB"), Descripcion("Embalse_CoeficienteB_Desc"), SimGes, OptiGes> _
        Public Property pInfCoefB() As Single

        <Category("Infiltraciones"), _
        DisplayNombre("Embalse_CoeficienteC"), Descripcion("Embalse_CoeficienteC_Desc"), SimGes, OptiGes> _
        Public Property pInfCoefC() As Single
#End Region

#Region "Categoria Datos Generales"
        <Category("Datos Generales"), _
        DisplayNombre("Embalse_NumPrioridad"), Descripcion("Embalse_NumPrioridad_Desc"), SimGes, OptiGes> _
        Public Property gtNPrioridad() As Integer

        <Category("Datos Generales"), _
        DisplayNombre("Embalse_VolumenInicial"), Descripcion("Embalse_VolumenInicial_Desc"), SimGes, OptiGes> _
        Public Property aVInicial() As Single

        <Category("Datos Generales"), _
        DisplayNombre("Embalse_CaudalMaxSueltas"), Descripcion("Embalse_CaudalMaxSueltas_Desc"), SimGes> _
        Public Property pQMaxSueltas() As Single

        ''' <summary>
        ''' Hidden from the grid by Browsable(False), but still loaded and saved with the row.
        ''' </summary>
        <Category("Datos Generales"), _
        DisplayNombre("Embalse_ColumnaAportacion"), Browsable(False), SimGes> _
        Public Property CTApoHMA() As Integer

        <Category("Datos Generales"), _
        DisplayNombre("Embalse_NudoVertidos"), Descripcion("Embalse_NudoVertidos_Desc"), _
        TypeConverter(GetType(NudosConverter)), SimGes> _
        Public Property pNvertidos() As Integer
            Get
                ' Each read calls ListarNudosEmbalses on the parent before returning the stored
                ' value.
                Parent.Parent.ListarNudosEmbalses()
                Return mpNVertidos
            End Get
            Set(ByVal value As Integer)
                mpNVertidos = value
            End Set
        End Property
        Dim mpNVertidos As Integer
#End Region

#Region "Categoria Volumenes"
        ''' <summary>
        ''' The three volume series start as empty Meses objects, so they are never Nothing before
        ''' CargaDatos replaces them.
        ''' </summary>
        <Category("Volumenes"), _
        DisplayNombre("Embalse_VolumenMinimo"), Descripcion("Embalse_VolumenMinimo_Desc"), SimGes, OptiGes> _
        Public Property VolumenMinimo() As New Meses

        <Category("Volumenes"), _
        DisplayNombre("Embalse_VolumenMaximo"), Descripcion("Embalse_VolumenMaximo_Desc"), SimGes, OptiGes> _
        Public Property VolumenMaximo() As New Meses

        <Category("Volumenes"), _
        DisplayNombre("Embalse_VolumenObjetivo"), Descripcion("Embalse_VolumenObjetivo_Desc"), SimGes> _
        Public Property VolumenObjetivo() As New Meses
#End Region

#Region "Categoria Tasa Evaporación"
        <Category("Tasa Evaporación"), DisplayNombre("Embalse_TasaEvaporacion"), Descripcion("Embalse_TasaEvaporacion_Desc"), SimGes, OptiGes> _
        Public Property TasaEvaporacion() As Meses
            Get
                ' Each read sets the parent's Titulo first. Unlike the volume series,
                ' mTasaEvaporacion is Nothing until it is assigned.
                Parent.Parent.Titulo = "Tasa Evaporación"
                Return mTasaEvaporacion
            End Get
            Set(ByVal value As Meses)
                mTasaEvaporacion = value
            End Set
        End Property
        Dim mTasaEvaporacion As Meses
#End Region

#Region "Categoria geometria embalse"
        ''' <summary>
        ''' Edited with GeometriaEmbalseEditor. The getter sets Titulo the same way and returns
        ''' Nothing until CargaDatos assigns the array.
        ''' </summary>
        <Category("Geometría embalse"), DisplayNombre("Embalse_GeometriaEmbalse"), Descripcion("Embalse_GeometriaEmbalse_Desc"), _
        Editor(GetType(GeometriaEmbalseEditor), GetType(System.Drawing.Design.UITypeEditor)), SimGes, OptiGes> _
        Public Property GeometriaEmbalse() As GeometriaEmbalse()
            Get
                Parent.Parent.Titulo = "Geometría embalse"
                Return mGeometriaEmbalse
            End Get
            Set(ByVal value As GeometriaEmbalse())
                mGeometriaEmbalse = value
            End Set
        End Property
        Dim mGeometriaEmbalse() As GeometriaEmbalse
#End Region
    End Class
End Class

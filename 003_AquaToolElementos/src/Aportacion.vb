' Loads an Aportacion element's data source choices and monthly series from the data layer into
' two nested views, SimGes and GesCal, and writes only the source choices back. CargaDatos turns
' the pivoted mean and historic tables into MensualMedio and MensualHistorico arrays for SimGes,
' while GesCal keeps whole DataTables plus the pollutant tables. GuardarDatos updates the ele row
' captured by CargaDatos, so loading must come first. MensualHistorico, at the end, is the item
' type of the historic array and formats itself for display.
Imports AquaTool.Interfaces
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Linq

Public Class Aportacion
    Inherits Elemento

    Sub New(ByVal Modelo As IModelo)
        MyBase.New(Modelo)
    End Sub

#Region "Datos AqtDataSet"

    Private WithEvents ele As AQTData.AQTDataSet.AportacionRow
    Public Enum eFuenteDatos
        Mensual = 1
        Historico = 2
        Archivo = 3
        'nombres con los que los usa la ventana de la aportación (AquaToolDMA)
        PorInput = Mensual
        PorInputHistorico = Historico
        PorArchivo = Archivo
    End Enum

    Public Overrides Sub CargaDatos()
        'SImGes y OptiGes
        ele = Data.DameAportacionRow(CodElemento)
        With SimGes
            .FuenteDatos = ele.FuenteDatos
            Dim dtmed As AQTData.AQTDataSet.AportacionMediaDataTable = Data.DameAportacionMedioPivot(CodElemento, ClavesRes.Corrección_Manual)
            Dim medl As New List(Of MensualMedio)
            ' With no rows, SimGes.MensualMedio is not reassigned and keeps whatever it held
            ' before.
            If dtmed.Rows.Count > 0 Then
                Dim rowm As AQTData.AQTDataSet.AportacionMediaRow = CType(dtmed.Rows(0), AQTData.AQTDataSet.AportacionMediaRow)
                'INICIO_TAREA_904
                For i As Integer = 7 To dtmed.Columns.Count - 1
                    ' Only the first row is read and columns before index 7 are skipped; NumMes
                    ' takes the column index, so the first copied column yields NumMes 7, not 1,
                    ' and Mes takes that column's name.
                    medl.Add(New MensualMedio() With {.Mes = dtmed.Columns(i).ColumnName, .NumMes = i, .Valor = rowm.Item(i)})
                Next
                .MensualMedio = medl.ToArray()
                'FIN_TAREA_904
            End If
            Dim dthist As AQTData.AQTDataSet.AportacionHistoricaDataTable = Data.DameAportacionHistoPivot(CodElemento, ClavesRes.Corrección_Manual)
            Dim hislist As New List(Of MensualHistorico)
            For Each rowh As AQTData.AQTDataSet.AportacionHistoricaRow In dthist.Rows
                ' Column 7 is taken as the year and columns from index 9 on as monthly values;
                ' null cells are skipped, so a row with three filled months adds three items, and
                ' Mes gets the column index (column 9 gives Mes 9).
                For j As Integer = 9 To dthist.Columns.Count - 1
                    If Not IsDBNull(rowh.Item(j)) Then
                        Dim mh As New MensualHistorico
                        mh.Año = rowh.Item(7)
                        mh.Mes = j
                        mh.NombreMes = dthist.Columns(j).ColumnName
                        mh.Valor = CSng(rowh.Item(j))
                        hislist.Add(mh)
                    End If
                Next
            Next
            .MensualHistorico = hislist.ToArray
        End With
        With GesCal
            ' A null quality source in the row defaults to Mensual (1) instead of reading the
            ' typed property, which would throw on DBNull; the toxic source below follows the same
            ' rule.
            If ele.IsFuenteDatosCalidadNull() Then
                .Datos.FuenteDatosCalidad = eFuenteDatos.Mensual
            Else
                .Datos.FuenteDatosCalidad = ele.FuenteDatosCalidad
            End If
            If ele.IsFuenteDatosCalidadToxicosNull() Then
                .Datos.FuenteDatosCalidadToxicos = eFuenteDatos.Mensual
            Else
                .Datos.FuenteDatosCalidadToxicos = ele.FuenteDatosCalidadToxicos
            End If
            .Datos.Contaminantes = Data.CalidadDameContaminantesActivos()
            .Datos.ContaminantesToxicos = Data.CalidadDameDatosGeneralesToxicos()
            ' GesCal keeps the complete tables from the All variants, called without the
            ' ClavesRes.Corrección_Manual argument passed to the SimGes queries.
            .Datos.MensualMedio = Data.DameAportacionMedioPivotAll(CodElemento)
            .Datos.MensualHistorico = Data.DameAportacionHistoPivotAll(CodElemento)
        End With
    End Sub

   
    ''' <summary>
    ''' Writes back only the three source choices; the arrays and tables are not saved here. It uses
    ''' the ele row assigned by CargaDatos.
    ''' </summary>
    Public Overrides Sub GuardarDatos()
        With SimGes
            ele.FuenteDatos = .FuenteDatos
        End With
        With GesCal
            ele.FuenteDatosCalidad = .Datos.FuenteDatosCalidad
            ele.FuenteDatosCalidadToxicos = .Datos.FuenteDatosCalidadToxicos
        End With
        Data.UpdateAportacionRow(ele)
    End Sub

#End Region

#Region "Declaraciones SimGes"

    ''' <summary>
    ''' Typed shadow of the base SimGes, created on first read so CargaDatos can fill it without a
    ''' prior assignment.
    ''' </summary>
    Public Shadows Property SimGes() As SimGesAportacion
        Get
            If MyBase.SimGes Is Nothing Then
                MyBase.SimGes = New SimGesAportacion(Me)

            End If
            Return MyBase.SimGes
        End Get
        Set(ByVal value As SimGesAportacion)
            MyBase.SimGes = value
        End Set
    End Property

    Public Class SimGesAportacion
        Public Sub New(ByVal _parent As Aportacion)
            Parent = _parent
        End Sub

        <Browsable(False)> _
        Public Property Parent() As Aportacion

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
        <DisplayNombre("Aportacion_TipoDatosSimGes")> _
        <Descripcion("Aportacion_TipoDatosSimGes_Desc")> _
        Public Property FuenteDatos() As eFuenteDatos

        ''' <summary>
        ''' ReadOnly only blocks editing in a property grid; CargaDatos still replaces the array in
        ''' code.
        ''' </summary>
        <Category("Datos")> _
        <DisplayNombre("Aportacion_MensualMedio")> _
        <Descripcion("Aportacion_MensualMedio_Desc")> _
        <[ReadOnly](True)> _
        Public Property MensualMedio() As MensualMedio()

        <Category("Datos")> _
        <DisplayNombre("Aportacion_MensualHistorico")> _
        <Descripcion("Aportacion_MensualHistorico_Desc")> _
        <[ReadOnly](True)> _
        Public Property MensualHistorico() As MensualHistorico()

    End Class

#End Region

#Region "Declaraciones GesCal"

    ''' <summary>
    ''' Hidden from the property grid and created lazily like SimGes; the quality data lives in its
    ''' Datos object.
    ''' </summary>
    <Browsable(False)> _
    Public Shadows Property GesCal() As GesCalAportacion
        Get
            If MyBase.GesCal Is Nothing Then
                MyBase.GesCal = New GesCalAportacion(Me)
            End If

            Return MyBase.GesCal

        End Get
        Set(ByVal value As GesCalAportacion)
            MyBase.GesCal = value
        End Set
    End Property

    Public Class GesCalAportacion
        Sub New(ByVal _parent As Aportacion)
            Parent = _parent
        End Sub

        <Browsable(False)> _
        Public Property Parent() As Aportacion

        <Category("(General)")> _
        <SimGes(), OptiGes(), GesCal()> _
        Public Property Nombre() As String
            Get
                Return Parent.Nombre
            End Get
            Set(ByVal value As String)
                Parent.Nombre = value
            End Set
        End Property

        ''' <summary>
        ''' Datos is created along with each GesCalAportacion, so .Datos in CargaDatos is never
        ''' Nothing; the grid edits it through GesCalRetornoEditor.
        ''' </summary>
        <Category("Valores")> _
        <DisplayName("Valores")> _
        <Editor(GetType(GesCalRetornoEditor), GetType(System.Drawing.Design.UITypeEditor))> _
        Public Property Datos As New GesCalAportacionDatos

    End Class

    Public Class GesCalAportacionDatos

        <Category("Datos")> _
        <DisplayNombre("Aportacion_TipoDatosCalidad")> _
        <Descripcion("Aportacion_TipoDatosCalidad_Desc")> _
        Public Property FuenteDatosCalidad() As eFuenteDatos

        <Category("Datos")> _
        <DisplayNombre("Aportacion_TipoDatosCalidadToxicos")> _
        <Descripcion("Aportacion_TipoDatosCalidadToxicos_Desc")> _
        Public Property FuenteDatosCalidadToxicos() As eFuenteDatos

        Public Property MensualMedio() As AQTData.AQTDataSet.AportacionMediaDataTable

        <Browsable(False)> _
        Public Property Contaminantes() As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable

        Public Property MensualHistorico() As AQTData.AQTDataSet.AportacionHistoricaDataTable

        Public Property ContaminantesToxicos() As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable


        ''' <summary>
        ''' Fixed text shown in place of the type name wherever the Datos object is displayed, such
        ''' as its property grid row.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return "Cont. Arbitrarios y tóxicos"
        End Function

    End Class

#End Region

End Class

Public Class MensualHistorico
    Public Property Año As String
    Public Property Mes As Integer
    Public Property Valor As Single
    Public Property NombreMes As String

    Public Overrides Function ToString() As String
        ' VB string comparison treats Nothing like an empty string, so an item with no month name
        ' falls back to Object.ToString, the type name; otherwise Año 1990, NombreMes Octubre and
        ' Valor 12.5 give "1990 Octubre : 12.5", with a culture-dependent decimal separator.
        If NombreMes <> String.Empty Then
            Return Año & " " & NombreMes & " : " & Valor
        Else : Return MyBase.ToString
        End If
    End Function

End Class

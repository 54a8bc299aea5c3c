' Holds the declaration side of the Embalse form: the grid columns, tabbed documents and
' filtration-option controls it displays, plus private typed AQTDataSet rows and tables that carry
' the element's data between the form's other members. Option Strict Off lets code in this class
' use late binding and implicit narrowing conversions, such as reading numbers straight from text
' boxes.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports AQTData.AQTDataSetTableAdapters


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Runtime.InteropServices.Guid("4C7FC223-2802-4DD7-985F-BF957B9CA053")> _
Partial Public Class Embalse
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets code elsewhere in the assembly reach these controls and lets Handles
    ''' clauses attach event handlers to them.
    ''' </summary>
    Friend WithEvents CodEscenario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codOrigen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoContam As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents carga1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cargaHipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRiesgoCodEscenario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRiesgoCodElemento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRiesgoTipoDato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProbCodEscenario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProbCodElemento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProbTipoDato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValorDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These four TabbedDocument fields come from the TD.SandDock library rather than from Windows
    ''' Forms.
    ''' </summary>
    Friend WithEvents tdSimges As TD.SandDock.TabbedDocument
    Friend WithEvents tdCalidad As TD.SandDock.TabbedDocument
    Friend WithEvents tdSimRisk As TD.SandDock.TabbedDocument
    Friend WithEvents tdOptiges As TD.SandDock.TabbedDocument
    Friend WithEvents MaxMes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tbToxicos As System.Windows.Forms.TabPage
    Friend WithEvents ConduccionToxicos1 As ConduccionToxicos
    ''' <summary>
    ''' This group box gathers the filtration inputs: three coefficient text boxes, each paired with
    ''' a label, and two combo boxes, one for elemental actions and one for aquifers.
    ''' </summary>
    Friend WithEvents OptFiltraciones As System.Windows.Forms.GroupBox
    Friend WithEvents lblOptCoefC As System.Windows.Forms.Label
    ''' <summary>
    ''' The text box holds a string, so any numeric use of it relies on conversion.
    ''' </summary>
    Friend WithEvents txtOptCoefC As System.Windows.Forms.TextBox
    Friend WithEvents lblOptCoefB As System.Windows.Forms.Label
    Friend WithEvents txtOptCoefB As System.Windows.Forms.TextBox
    Friend WithEvents lblOptCoefA As System.Windows.Forms.Label
    Friend WithEvents txtOptCoefA As System.Windows.Forms.TextBox
    Friend WithEvents lblOptAccionElemental As System.Windows.Forms.Label
    Friend WithEvents OptCmbAcciones As System.Windows.Forms.ComboBox
    Friend WithEvents lblOptAcuifero As System.Windows.Forms.Label
    Friend WithEvents OptCmbAcuiferos As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Holds one typed row rather than a table, so members read this element's fields directly from
    ''' it.
    ''' </summary>
    Private m_Elemento As AQTData.AQTDataSet.EmbalsesRow
    Private mModelaTemp As Integer
    ''' <summary>
    ''' All four fields share the TAuxMensualMedioDataTable schema, so code written for one of these
    ''' tables also works on the other three.
    ''' </summary>
    Private m_VolumenMaximo As AQTData.AQTDataSet.TAuxMensualMedioDataTable
    Private m_VolumenMinimo As AQTData.AQTDataSet.TAuxMensualMedioDataTable
    Private m_VolumenObjetivo As AQTData.AQTDataSet.TAuxMensualMedioDataTable
    Private m_TasaEvaporacion As AQTData.AQTDataSet.TAuxMensualMedioDataTable
    ''' <summary>
    ''' m_geometria is the only field typed as TAuxGeomEmbDataTable.
    ''' </summary>
    Private m_geometria As AQTData.AQTDataSet.TAuxGeomEmbDataTable
    ''' <summary>
    ''' This is a single TAuxEscElem row, while m_Acuiferos and m_ListaEmbalses are whole tables of
    ''' that same type.
    ''' </summary>
    Private m_Escenario As AQTData.AQTDataSet.TAuxEscElemRow
    Private m_Acuiferos As AQTData.AQTDataSet.TAuxEscElemDataTable
    Private m_ListaEmbalses As AQTData.AQTDataSet.TAuxEscElemDataTable
    Private m_AccElem As AQTData.AQTDataSet.TAuxAccElemDataTable
    ''' <summary>
    ''' The type is fully qualified because, inside this class, a bare Embalse would name the form
    ''' itself rather than AquaTool.Elementos.Embalse.
    ''' </summary>
    Private _Embalse As AquaTool.Elementos.Embalse
    ''' <summary>
    ''' Two independent Boolean flags.
    ''' </summary>
    Private _EsSimGes As Boolean
    Private _EsGesCal As Boolean
    Private m_DatosGenerales As AQTData.AQTDataSet.MC_DGEmbalsesDataTable
    Private m_MCDCOxigeno As AQTData.AQTDataSet.DatosCalidadDataTable
    Private m_MCOxigeno As AQTData.AQTDataSet.MC_OxigenoDisueltoDataTable
    ''' <summary>
    ''' The epilimnion and hypolimnion temperature tables share one schema and differ only in which
    ''' field holds them.
    ''' </summary>
    Private m_MCTempEpi As AQTData.AQTDataSet.MC_TemperaturaDataTable
    Private m_MCTempHipo As AQTData.AQTDataSet.MC_TemperaturaDataTable
    Private m_MCContaArbi As AQTData.AQTDataSet.MC_ContaminantesArbitrariosDataTable
    Private m_MCCondIniciales As AQTData.AQTDataSet.MC_CondInicialDataTable
    Private m_Contaminantes As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable
    Private m_MCContaDifusa As AQTData.AQTDataSet.MC_ContaminacionDifusaDataTable

    ''' <summary>
    ''' Its name differs from m_Contaminantes only by the prefix, yet it uses a different table type
    ''' (MCTX_DatosGenerales rather than MCDatosGeneralesContaminantes), so the two are easy to
    ''' confuse.
    ''' </summary>
    Private _Contaminantes As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable
    ''' <summary>
    ''' Both RK fields share the RK_EstadisticasDataTable type.
    ''' </summary>
    Private mRiesgoEmbalse As AQTData.AQTDataSet.RK_EstadisticasDataTable
    Private mCalcProb As AQTData.AQTDataSet.RK_EstadisticasDataTable
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Conduccion1
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MinMes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Minimo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SimGesConduccion1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tbToxicos As System.Windows.Forms.TabPage
    ''' <summary>
    ''' ConduccionToxicos is declared WithEvents like the framework controls, so its events can be
    ''' handled with Handles clauses in this class.
    ''' </summary>
    Friend WithEvents ConduccionToxicos1 As ConduccionToxicos
    Friend WithEvents SandDockManager1 As TD.SandDock.SandDockManager
    Friend WithEvents CoefHidraulLabel As System.Windows.Forms.Label
    Friend WithEvents AnchoExpHidraulLabel As System.Windows.Forms.Label
    Friend WithEvents PteSoCoefHidaulLabel As System.Windows.Forms.Label
    Friend WithEvents PteTrExpHidraulLabel As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label

#Region "Atributos"
    ''' <summary>
    ''' These Boolean fields start as False until code in this class assigns them.
    ''' </summary>
    Private _EsOptiGes As Boolean
    Private _EsGesCal As Boolean
    ''' <summary>
    ''' This reference starts as Nothing. Reading its members before it is assigned throws a
    ''' NullReferenceException.
    ''' </summary>
    Private _Conduccion As AquaTool.Elementos.Conduccion
    'Indicador de si se ha utilizado la modelacion de la temperatura de los embalses
    Private mModelaTemp As Integer
    ''' <summary>
    ''' These typed DataTables start as Nothing and do not reference AQTDataSet until they are
    ''' assigned. Their columns follow the AQTDataSet schema, so a schema change requires
    ''' regenerating that dataset before this code sees the new columns.
    ''' </summary>
    Private m_CosteTramo As AQTData.AQTDataSet.TAuxMensualMedioDataTable
    Private m_DatosGenerales As AQTData.AQTDataSet.MC_DGConduccionesDataTable
    Private m_MCTemp As AQTData.AQTDataSet.MC_TemperaturaDataTable
    Private m_MCDCOxigeno As AQTData.AQTDataSet.DatosCalidadDataTable
    Private m_MCOxigeno As AQTData.AQTDataSet.MC_OxigenoDisueltoDataTable
    Private m_MCContaArbi As AQTData.AQTDataSet.MC_ContaminantesArbitrariosDataTable
    Private m_MCContaDifusa As AQTData.AQTDataSet.MC_ContaminacionDifusaDataTable
    ''' <summary>
    ''' This table is typed from MCTX_DatosGenerales rather than from a MC_ table like the fields
    ''' above it. Code that fills it must use that table's column set.
    ''' </summary>
    Private _Contaminantes As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable

#End Region

End Class

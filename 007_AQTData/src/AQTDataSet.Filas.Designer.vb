Option Strict Off
Option Explicit On

'Filas tipadas de AQTDataSet y las clases de argumentos de sus eventos.

Partial Public Class AQTDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AportacionRow
        Inherits Global.System.Data.DataRow
        
        Private tableAportacion As AportacionDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAportacion = CType(Me.Table,AportacionDataTable)
        End Sub
        
        Public Property FuenteDatos() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAportacion.FuenteDatosColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FuenteDatos' in table 'Aportacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacion.FuenteDatosColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableAportacion.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableAportacion.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableAportacion.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableAportacion.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property FuenteDatosCalidad() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAportacion.FuenteDatosCalidadColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FuenteDatosCalidad' in table 'Aportacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacion.FuenteDatosCalidadColumn) = value
            End Set
        End Property
        
        Public Property FuenteDatosCalidadToxicos() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAportacion.FuenteDatosCalidadToxicosColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FuenteDatosCalidadToxicos' in table 'Aportacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacion.FuenteDatosCalidadToxicosColumn) = value
            End Set
        End Property
        
        Public Function IsFuenteDatosNull() As Boolean
            Return Me.IsNull(Me.tableAportacion.FuenteDatosColumn)
        End Function
        
        Public Function IsFuenteDatosCalidadNull() As Boolean
            Return Me.IsNull(Me.tableAportacion.FuenteDatosCalidadColumn)
        End Function
        
        Public Function IsFuenteDatosCalidadToxicosNull() As Boolean
            Return Me.IsNull(Me.tableAportacion.FuenteDatosCalidadToxicosColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class AportacionRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AportacionRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As AportacionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As AportacionRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BombeosAdicRow
        Inherits Global.System.Data.DataRow
        
        Private tableBombeosAdic As BombeosAdicDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBombeosAdic = CType(Me.Table,BombeosAdicDataTable)
        End Sub
        
        Public Property gtQMaxBombeo() As Single
            Get
                Try 
                    Return CType(Me(Me.tableBombeosAdic.gtQMaxBombeoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtQMaxBombeo' in table 'BombeosAdic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBombeosAdic.gtQMaxBombeoColumn) = value
            End Set
        End Property
        
        Public Property gtValUmbPC() As Single
            Get
                Try 
                    Return CType(Me(Me.tableBombeosAdic.gtValUmbPCColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtValUmbPC' in table 'BombeosAdic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBombeosAdic.gtValUmbPCColumn) = value
            End Set
        End Property
        
        Public Property gtNPrioridad() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBombeosAdic.gtNPrioridadColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtNPrioridad' in table 'BombeosAdic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBombeosAdic.gtNPrioridadColumn) = value
            End Set
        End Property
        
        Public Property gtNivelSumMax() As Single
            Get
                Try 
                    Return CType(Me(Me.tableBombeosAdic.gtNivelSumMaxColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtNivelSumMax' in table 'BombeosAdic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBombeosAdic.gtNivelSumMaxColumn) = value
            End Set
        End Property
        
        Public Property pCodAcuifBombeo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBombeosAdic.pCodAcuifBombeoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pCodAcuifBombeo' in table 'BombeosAdic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBombeosAdic.pCodAcuifBombeoColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableBombeosAdic.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableBombeosAdic.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableBombeosAdic.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableBombeosAdic.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property pAccElemBombeo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBombeosAdic.pAccElemBombeoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pAccElemBombeo' in table 'BombeosAdic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBombeosAdic.pAccElemBombeoColumn) = value
            End Set
        End Property
        
        Public Property pParContBombeo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBombeosAdic.pParContBombeoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pParContBombeo' in table 'BombeosAdic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBombeosAdic.pParContBombeoColumn) = value
            End Set
        End Property
        
        Public Property OP_NivDem() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBombeosAdic.OP_NivDemColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OP_NivDem' in table 'BombeosAdic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBombeosAdic.OP_NivDemColumn) = value
            End Set
        End Property
        
        Public Function IsgtQMaxBombeoNull() As Boolean
            Return Me.IsNull(Me.tableBombeosAdic.gtQMaxBombeoColumn)
        End Function
        
        Public Function IsgtValUmbPCNull() As Boolean
            Return Me.IsNull(Me.tableBombeosAdic.gtValUmbPCColumn)
        End Function
        
        Public Function IsgtNPrioridadNull() As Boolean
            Return Me.IsNull(Me.tableBombeosAdic.gtNPrioridadColumn)
        End Function
        
        Public Function IsgtNivelSumMaxNull() As Boolean
            Return Me.IsNull(Me.tableBombeosAdic.gtNivelSumMaxColumn)
        End Function
        
        Public Function IspCodAcuifBombeoNull() As Boolean
            Return Me.IsNull(Me.tableBombeosAdic.pCodAcuifBombeoColumn)
        End Function
        
        Public Function IspAccElemBombeoNull() As Boolean
            Return Me.IsNull(Me.tableBombeosAdic.pAccElemBombeoColumn)
        End Function
        
        Public Function IspParContBombeoNull() As Boolean
            Return Me.IsNull(Me.tableBombeosAdic.pParContBombeoColumn)
        End Function
        
        Public Function IsOP_NivDemNull() As Boolean
            Return Me.IsNull(Me.tableBombeosAdic.OP_NivDemColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class BombeosAdicRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BombeosAdicRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As BombeosAdicRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As BombeosAdicRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CentralHidroRow
        Inherits Global.System.Data.DataRow
        
        Private tableCentralHidro As CentralHidroDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCentralHidro = CType(Me.Table,CentralHidroDataTable)
        End Sub
        
        Public Property pQMax() As Single
            Get
                Try 
                    Return CType(Me(Me.tableCentralHidro.pQMaxColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pQMax' in table 'CentralHidro' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentralHidro.pQMaxColumn) = value
            End Set
        End Property
        
        Public Property pQMinTurb() As Single
            Get
                Try 
                    Return CType(Me(Me.tableCentralHidro.pQMinTurbColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pQMinTurb' in table 'CentralHidro' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentralHidro.pQMinTurbColumn) = value
            End Set
        End Property
        
        Public Property pCoefEnergia() As Single
            Get
                Try 
                    Return CType(Me(Me.tableCentralHidro.pCoefEnergiaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pCoefEnergia' in table 'CentralHidro' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentralHidro.pCoefEnergiaColumn) = value
            End Set
        End Property
        
        Public Property pCMinTurb() As Single
            Get
                Try 
                    Return CType(Me(Me.tableCentralHidro.pCMinTurbColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pCMinTurb' in table 'CentralHidro' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentralHidro.pCMinTurbColumn) = value
            End Set
        End Property
        
        Public Property pCodEmbalsePie() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCentralHidro.pCodEmbalsePieColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pCodEmbalsePie' in table 'CentralHidro' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentralHidro.pCodEmbalsePieColumn) = value
            End Set
        End Property
        
        Public Property PSBCBC() As Single
            Get
                Try 
                    Return CType(Me(Me.tableCentralHidro.PSBCBCColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PSBCBC' in table 'CentralHidro' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentralHidro.PSBCBCColumn) = value
            End Set
        End Property
        
        Public Property gtNPrioridad() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCentralHidro.gtNPrioridadColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtNPrioridad' in table 'CentralHidro' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentralHidro.gtNPrioridadColumn) = value
            End Set
        End Property
        
        Public Property gtIndAlarma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCentralHidro.gtIndAlarmaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtIndAlarma' in table 'CentralHidro' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentralHidro.gtIndAlarmaColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableCentralHidro.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableCentralHidro.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableCentralHidro.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableCentralHidro.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property RKCoefRestr() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCentralHidro.RKCoefRestrColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RKCoefRestr' in table 'CentralHidro' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentralHidro.RKCoefRestrColumn) = value
            End Set
        End Property
        
        Public Function IspQMaxNull() As Boolean
            Return Me.IsNull(Me.tableCentralHidro.pQMaxColumn)
        End Function
        
        Public Function IspQMinTurbNull() As Boolean
            Return Me.IsNull(Me.tableCentralHidro.pQMinTurbColumn)
        End Function
        
        Public Function IspCoefEnergiaNull() As Boolean
            Return Me.IsNull(Me.tableCentralHidro.pCoefEnergiaColumn)
        End Function
        
        Public Function IspCMinTurbNull() As Boolean
            Return Me.IsNull(Me.tableCentralHidro.pCMinTurbColumn)
        End Function
        
        Public Function IspCodEmbalsePieNull() As Boolean
            Return Me.IsNull(Me.tableCentralHidro.pCodEmbalsePieColumn)
        End Function
        
        Public Function IsPSBCBCNull() As Boolean
            Return Me.IsNull(Me.tableCentralHidro.PSBCBCColumn)
        End Function
        
        Public Function IsgtNPrioridadNull() As Boolean
            Return Me.IsNull(Me.tableCentralHidro.gtNPrioridadColumn)
        End Function
        
        Public Function IsgtIndAlarmaNull() As Boolean
            Return Me.IsNull(Me.tableCentralHidro.gtIndAlarmaColumn)
        End Function
        
        Public Function IsRKCoefRestrNull() As Boolean
            Return Me.IsNull(Me.tableCentralHidro.RKCoefRestrColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class CentralHidroRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CentralHidroRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As CentralHidroRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As CentralHidroRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DemandaConsRow
        Inherits Global.System.Data.DataRow
        
        Private tableDemandaCons As DemandaConsDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDemandaCons = CType(Me.Table,DemandaConsDataTable)
        End Sub
        
        Public Property pAccElemBombeo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.pAccElemBombeoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pAccElemBombeo' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.pAccElemBombeoColumn) = value
            End Set
        End Property
        
        Public Property pParContBombeo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.pParContBombeoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pParContBombeo' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.pParContBombeoColumn) = value
            End Set
        End Property
        
        Public Property pAccElemRecarga() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.pAccElemRecargaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pAccElemRecarga' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.pAccElemRecargaColumn) = value
            End Set
        End Property
        
        Public Property aGC10A() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.aGC10AColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aGC10A' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.aGC10AColumn) = value
            End Set
        End Property
        
        Public Property aGC2A() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.aGC2AColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aGC2A' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.aGC2AColumn) = value
            End Set
        End Property
        
        Public Property aGC1A() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.aGC1AColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aGC1A' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.aGC1AColumn) = value
            End Set
        End Property
        
        Public Property aGFAFA() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.aGFAFAColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aGFAFA' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.aGFAFAColumn) = value
            End Set
        End Property
        
        Public Property aGFAFM() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.aGFAFMColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aGFAFM' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.aGFAFMColumn) = value
            End Set
        End Property
        
        Public Property aGFM() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.aGFMColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aGFM' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.aGFMColumn) = value
            End Set
        End Property
        
        Public Property gtQMaxBombeo() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.gtQMaxBombeoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtQMaxBombeo' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.gtQMaxBombeoColumn) = value
            End Set
        End Property
        
        Public Property gtCodDTM() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.gtCodDTMColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtCodDTM' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.gtCodDTMColumn) = value
            End Set
        End Property
        
        Public Property gtValUmbPC() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.gtValUmbPCColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtValUmbPC' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.gtValUmbPCColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableDemandaCons.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableDemandaCons.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableDemandaCons.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableDemandaCons.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property pAcuBombeo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.pAcuBombeoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pAcuBombeo' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.pAcuBombeoColumn) = value
            End Set
        End Property
        
        Public Property pAcuRecarga() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.pAcuRecargaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pAcuRecarga' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.pAcuRecargaColumn) = value
            End Set
        End Property
        
        Public Property RKCoefRestr() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.RKCoefRestrColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RKCoefRestr' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.RKCoefRestrColumn) = value
            End Set
        End Property
        
        Public Property aGCUm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.aGCUmColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aGCUm' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.aGCUmColumn) = value
            End Set
        End Property
        
        Public Property aGCU10a() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.aGCU10aColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aGCU10a' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.aGCU10aColumn) = value
            End Set
        End Property
        
        Public Property OP_N1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.OP_N1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OP_N1' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.OP_N1Column) = value
            End Set
        End Property
        
        Public Property OP_N2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.OP_N2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OP_N2' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.OP_N2Column) = value
            End Set
        End Property
        
        Public Property OP_N3() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.OP_N3Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OP_N3' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.OP_N3Column) = value
            End Set
        End Property
        
        Public Property OP_ElemRetorno() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.OP_ElemRetornoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OP_ElemRetorno' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.OP_ElemRetornoColumn) = value
            End Set
        End Property
        
        Public Property OP_CoefRetorno() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.OP_CoefRetornoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OP_CoefRetorno' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.OP_CoefRetornoColumn) = value
            End Set
        End Property
        
        Public Property OP_NPrioridad() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.OP_NPrioridadColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OP_NPrioridad' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.OP_NPrioridadColumn) = value
            End Set
        End Property
        
        Public Property gtIndAlarma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.gtIndAlarmaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtIndAlarma' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.gtIndAlarmaColumn) = value
            End Set
        End Property
        
        Public Property OP_NivDemBom() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.OP_NivDemBomColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OP_NivDemBom' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.OP_NivDemBomColumn) = value
            End Set
        End Property
        
        Public Property OP_NpriBom() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDemandaCons.OP_NpriBomColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OP_NpriBom' in table 'DemandaCons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDemandaCons.OP_NpriBomColumn) = value
            End Set
        End Property
        
        Public Function IspAccElemBombeoNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.pAccElemBombeoColumn)
        End Function
        
        Public Function IspParContBombeoNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.pParContBombeoColumn)
        End Function
        
        Public Function IspAccElemRecargaNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.pAccElemRecargaColumn)
        End Function
        
        Public Function IsaGC10ANull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.aGC10AColumn)
        End Function
        
        Public Function IsaGC2ANull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.aGC2AColumn)
        End Function
        
        Public Function IsaGC1ANull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.aGC1AColumn)
        End Function
        
        Public Function IsaGFAFANull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.aGFAFAColumn)
        End Function
        
        Public Function IsaGFAFMNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.aGFAFMColumn)
        End Function
        
        Public Function IsaGFMNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.aGFMColumn)
        End Function
        
        Public Function IsgtQMaxBombeoNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.gtQMaxBombeoColumn)
        End Function
        
        Public Function IsgtCodDTMNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.gtCodDTMColumn)
        End Function
        
        Public Function IsgtValUmbPCNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.gtValUmbPCColumn)
        End Function
        
        Public Function IspAcuBombeoNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.pAcuBombeoColumn)
        End Function
        
        Public Function IspAcuRecargaNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.pAcuRecargaColumn)
        End Function
        
        Public Function IsRKCoefRestrNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.RKCoefRestrColumn)
        End Function
        
        Public Function IsaGCUmNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.aGCUmColumn)
        End Function
        
        Public Function IsaGCU10aNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.aGCU10aColumn)
        End Function
        
        Public Function IsOP_N1Null() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.OP_N1Column)
        End Function
        
        Public Function IsOP_N2Null() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.OP_N2Column)
        End Function
        
        Public Function IsOP_N3Null() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.OP_N3Column)
        End Function
        
        Public Function IsOP_ElemRetornoNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.OP_ElemRetornoColumn)
        End Function
        
        Public Function IsOP_CoefRetornoNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.OP_CoefRetornoColumn)
        End Function
        
        Public Function IsOP_NPrioridadNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.OP_NPrioridadColumn)
        End Function
        
        Public Function IsgtIndAlarmaNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.gtIndAlarmaColumn)
        End Function
        
        Public Function IsOP_NivDemBomNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.OP_NivDemBomColumn)
        End Function
        
        Public Function IsOP_NpriBomNull() As Boolean
            Return Me.IsNull(Me.tableDemandaCons.OP_NpriBomColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class DemandaConsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DemandaConsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As DemandaConsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DemandaConsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ElemRetornoRow
        Inherits Global.System.Data.DataRow
        
        Private tableElemRetorno As ElemRetornoDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableElemRetorno = CType(Me.Table,ElemRetornoDataTable)
        End Sub
        
        Public Property pNombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableElemRetorno.pNombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pNombre' in table 'ElemRetorno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElemRetorno.pNombreColumn) = value
            End Set
        End Property
        
        Public Property pNudoConecta() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableElemRetorno.pNudoConectaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pNudoConecta' in table 'ElemRetorno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElemRetorno.pNudoConectaColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableElemRetorno.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableElemRetorno.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableElemRetorno.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableElemRetorno.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Function IspNombreNull() As Boolean
            Return Me.IsNull(Me.tableElemRetorno.pNombreColumn)
        End Function
        
        Public Function IspNudoConectaNull() As Boolean
            Return Me.IsNull(Me.tableElemRetorno.pNudoConectaColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class ElemRetornoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ElemRetornoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ElemRetornoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ElemRetornoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class IndicAlarmaRow
        Inherits Global.System.Data.DataRow
        
        Private tableIndicAlarma As IndicAlarmaDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIndicAlarma = CType(Me.Table,IndicAlarmaDataTable)
        End Sub
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableIndicAlarma.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableIndicAlarma.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableIndicAlarma.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableIndicAlarma.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property gtNombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableIndicAlarma.gtNombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtNombre' in table 'IndicAlarma' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndicAlarma.gtNombreColumn) = value
            End Set
        End Property
        
        Public Property tipoElemento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableIndicAlarma.tipoElementoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoElemento' in table 'IndicAlarma' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndicAlarma.tipoElementoColumn) = value
            End Set
        End Property
        
        Public Property tipoCurva() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableIndicAlarma.tipoCurvaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoCurva' in table 'IndicAlarma' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndicAlarma.tipoCurvaColumn) = value
            End Set
        End Property
        
        Public Property tipoAccion() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableIndicAlarma.tipoAccionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoAccion' in table 'IndicAlarma' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndicAlarma.tipoAccionColumn) = value
            End Set
        End Property
        
        Public Property mesesAportacion() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableIndicAlarma.mesesAportacionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mesesAportacion' in table 'IndicAlarma' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndicAlarma.mesesAportacionColumn) = value
            End Set
        End Property
        
        Public Function IsgtNombreNull() As Boolean
            Return Me.IsNull(Me.tableIndicAlarma.gtNombreColumn)
        End Function
        
        Public Function IstipoElementoNull() As Boolean
            Return Me.IsNull(Me.tableIndicAlarma.tipoElementoColumn)
        End Function
        
        Public Sub SettipoElementoNull()
            Me(Me.tableIndicAlarma.tipoElementoColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IstipoCurvaNull() As Boolean
            Return Me.IsNull(Me.tableIndicAlarma.tipoCurvaColumn)
        End Function
        
        Public Sub SettipoCurvaNull()
            Me(Me.tableIndicAlarma.tipoCurvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IstipoAccionNull() As Boolean
            Return Me.IsNull(Me.tableIndicAlarma.tipoAccionColumn)
        End Function
        
        Public Function IsmesesAportacionNull() As Boolean
            Return Me.IsNull(Me.tableIndicAlarma.mesesAportacionColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class IndicAlarmaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As IndicAlarmaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As IndicAlarmaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As IndicAlarmaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ModelosRow
        Inherits Global.System.Data.DataRow
        
        Private tableModelos As ModelosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableModelos = CType(Me.Table,ModelosDataTable)
        End Sub
        
        Public Property CodModelo() As Integer
            Get
                Return CType(Me(Me.tableModelos.CodModeloColumn),Integer)
            End Get
            Set
                Me(Me.tableModelos.CodModeloColumn) = value
            End Set
        End Property
        
        Public Property NombreCorto() As String
            Get
                Try 
                    Return CType(Me(Me.tableModelos.NombreCortoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreCorto' in table 'Modelos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModelos.NombreCortoColumn) = value
            End Set
        End Property
        
        Public Property NombreLargo() As String
            Get
                Try 
                    Return CType(Me(Me.tableModelos.NombreLargoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreLargo' in table 'Modelos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModelos.NombreLargoColumn) = value
            End Set
        End Property
        
        Public Property Version() As Single
            Get
                Try 
                    Return CType(Me(Me.tableModelos.VersionColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Version' in table 'Modelos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModelos.VersionColumn) = value
            End Set
        End Property
        
        Public Function IsNombreCortoNull() As Boolean
            Return Me.IsNull(Me.tableModelos.NombreCortoColumn)
        End Function
        
        Public Function IsNombreLargoNull() As Boolean
            Return Me.IsNull(Me.tableModelos.NombreLargoColumn)
        End Function
        
        Public Function IsVersionNull() As Boolean
            Return Me.IsNull(Me.tableModelos.VersionColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class ModelosRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ModelosRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ModelosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ModelosRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class RecargaArtifRow
        Inherits Global.System.Data.DataRow
        
        Private tableRecargaArtif As RecargaArtifDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRecargaArtif = CType(Me.Table,RecargaArtifDataTable)
        End Sub
        
        Public Property AccElemRecarga() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRecargaArtif.AccElemRecargaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccElemRecarga' in table 'RecargaArtif' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecargaArtif.AccElemRecargaColumn) = value
            End Set
        End Property
        
        Public Property CodAcuifDestino() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRecargaArtif.CodAcuifDestinoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodAcuifDestino' in table 'RecargaArtif' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecargaArtif.CodAcuifDestinoColumn) = value
            End Set
        End Property
        
        Public Property QMaxRecarga() As Single
            Get
                Try 
                    Return CType(Me(Me.tableRecargaArtif.QMaxRecargaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QMaxRecarga' in table 'RecargaArtif' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecargaArtif.QMaxRecargaColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableRecargaArtif.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableRecargaArtif.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableRecargaArtif.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableRecargaArtif.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Function IsAccElemRecargaNull() As Boolean
            Return Me.IsNull(Me.tableRecargaArtif.AccElemRecargaColumn)
        End Function
        
        Public Function IsCodAcuifDestinoNull() As Boolean
            Return Me.IsNull(Me.tableRecargaArtif.CodAcuifDestinoColumn)
        End Function
        
        Public Function IsQMaxRecargaNull() As Boolean
            Return Me.IsNull(Me.tableRecargaArtif.QMaxRecargaColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class RecargaArtifRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As RecargaArtifRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As RecargaArtifRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As RecargaArtifRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TauxArchivosRow
        Inherits Global.System.Data.DataRow
        
        Private tableTauxArchivos As TauxArchivosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTauxArchivos = CType(Me.Table,TauxArchivosDataTable)
        End Sub
        
        Public Property CodDato() As Integer
            Get
                Return CType(Me(Me.tableTauxArchivos.CodDatoColumn),Integer)
            End Get
            Set
                Me(Me.tableTauxArchivos.CodDatoColumn) = value
            End Set
        End Property
        
        Public Property Columna() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTauxArchivos.ColumnaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Columna' in table 'TauxArchivos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTauxArchivos.ColumnaColumn) = value
            End Set
        End Property
        
        Public Property Titulo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTauxArchivos.TituloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Titulo' in table 'TauxArchivos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTauxArchivos.TituloColumn) = value
            End Set
        End Property
        
        Public Property TipoDato() As Integer
            Get
                Return CType(Me(Me.tableTauxArchivos.TipoDatoColumn),Integer)
            End Get
            Set
                Me(Me.tableTauxArchivos.TipoDatoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableTauxArchivos.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableTauxArchivos.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Function IsColumnaNull() As Boolean
            Return Me.IsNull(Me.tableTauxArchivos.ColumnaColumn)
        End Function
        
        Public Function IsTituloNull() As Boolean
            Return Me.IsNull(Me.tableTauxArchivos.TituloColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TauxArchivosRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TauxArchivosRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TauxArchivosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TauxArchivosRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TAuxCondiHidraRow
        Inherits Global.System.Data.DataRow
        
        Private tableTAuxCondiHidra As TAuxCondiHidraDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTAuxCondiHidra = CType(Me.Table,TAuxCondiHidraDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTAuxCondiHidra.CodEscenarioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodEscenario' in table 'TAuxCondiHidra' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxCondiHidra.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTAuxCondiHidra.CodElementoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodElemento' in table 'TAuxCondiHidra' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxCondiHidra.CodElementoColumn) = value
            End Set
        End Property
        
        Public Function IsCodEscenarioNull() As Boolean
            Return Me.IsNull(Me.tableTAuxCondiHidra.CodEscenarioColumn)
        End Function
        
        Public Function IsCodElementoNull() As Boolean
            Return Me.IsNull(Me.tableTAuxCondiHidra.CodElementoColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TAuxCondiHidraRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TAuxCondiHidraRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TAuxCondiHidraRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TAuxCondiHidraRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TAuxElemTipoRow
        Inherits Global.System.Data.DataRow
        
        Private tableTAuxElemTipo As TAuxElemTipoDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTAuxElemTipo = CType(Me.Table,TAuxElemTipoDataTable)
        End Sub
        
        Public Property CodElem() As Integer
            Get
                Return CType(Me(Me.tableTAuxElemTipo.CodElemColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxElemTipo.CodElemColumn) = value
            End Set
        End Property
        
        Public Property Nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableTAuxElemTipo.NombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nombre' in table 'TAuxElemTipo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxElemTipo.NombreColumn) = value
            End Set
        End Property
        
        Public Function IsNombreNull() As Boolean
            Return Me.IsNull(Me.tableTAuxElemTipo.NombreColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TAuxElemTipoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TAuxElemTipoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TAuxElemTipoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TAuxElemTipoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TAuxEscElemRow
        Inherits Global.System.Data.DataRow
        
        Private tableTAuxEscElem As TAuxEscElemDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTAuxEscElem = CType(Me.Table,TAuxEscElemDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableTAuxEscElem.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxEscElem.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableTAuxEscElem.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxEscElem.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property CodTipoElem() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTAuxEscElem.CodTipoElemColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodTipoElem' in table 'TAuxEscElem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxEscElem.CodTipoElemColumn) = value
            End Set
        End Property
        
        Public Property NomElem() As String
            Get
                Try 
                    Return CType(Me(Me.tableTAuxEscElem.NomElemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NomElem' in table 'TAuxEscElem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxEscElem.NomElemColumn) = value
            End Set
        End Property
        
        Public Property NudoOrigen() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTAuxEscElem.NudoOrigenColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NudoOrigen' in table 'TAuxEscElem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxEscElem.NudoOrigenColumn) = value
            End Set
        End Property
        
        Public Property NudoDestino() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTAuxEscElem.NudoDestinoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NudoDestino' in table 'TAuxEscElem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxEscElem.NudoDestinoColumn) = value
            End Set
        End Property
        
        Public Property NumUser() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTAuxEscElem.NumUserColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumUser' in table 'TAuxEscElem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxEscElem.NumUserColumn) = value
            End Set
        End Property
        
        Public Property RefExterna() As String
            Get
                Try 
                    Return CType(Me(Me.tableTAuxEscElem.RefExternaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RefExterna' in table 'TAuxEscElem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxEscElem.RefExternaColumn) = value
            End Set
        End Property
        
        Public Property Cod_Esp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTAuxEscElem.Cod_EspColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Esp' in table 'TAuxEscElem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxEscElem.Cod_EspColumn) = value
            End Set
        End Property
        
        Public Function IsCodTipoElemNull() As Boolean
            Return Me.IsNull(Me.tableTAuxEscElem.CodTipoElemColumn)
        End Function
        
        Public Function IsNomElemNull() As Boolean
            Return Me.IsNull(Me.tableTAuxEscElem.NomElemColumn)
        End Function
        
        Public Function IsNudoOrigenNull() As Boolean
            Return Me.IsNull(Me.tableTAuxEscElem.NudoOrigenColumn)
        End Function
        
        Public Function IsNudoDestinoNull() As Boolean
            Return Me.IsNull(Me.tableTAuxEscElem.NudoDestinoColumn)
        End Function
        
        Public Function IsNumUserNull() As Boolean
            Return Me.IsNull(Me.tableTAuxEscElem.NumUserColumn)
        End Function
        
        Public Function IsRefExternaNull() As Boolean
            Return Me.IsNull(Me.tableTAuxEscElem.RefExternaColumn)
        End Function
        
        Public Function IsCod_EspNull() As Boolean
            Return Me.IsNull(Me.tableTAuxEscElem.Cod_EspColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TAuxEscElemRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TAuxEscElemRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TAuxEscElemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TAuxEscElemRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TAuxGeomEmbRow
        Inherits Global.System.Data.DataRow
        
        Private tableTAuxGeomEmb As TAuxGeomEmbDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTAuxGeomEmb = CType(Me.Table,TAuxGeomEmbDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableTAuxGeomEmb.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxGeomEmb.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableTAuxGeomEmb.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxGeomEmb.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableTAuxGeomEmb.idColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxGeomEmb.idColumn) = value
            End Set
        End Property
        
        Public Property pCota() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTAuxGeomEmb.pCotaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pCota' in table 'TAuxGeomEmb' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxGeomEmb.pCotaColumn) = value
            End Set
        End Property
        
        Public Property pSuperficie() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTAuxGeomEmb.pSuperficieColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pSuperficie' in table 'TAuxGeomEmb' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxGeomEmb.pSuperficieColumn) = value
            End Set
        End Property
        
        Public Property pVolumen() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTAuxGeomEmb.pVolumenColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pVolumen' in table 'TAuxGeomEmb' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxGeomEmb.pVolumenColumn) = value
            End Set
        End Property
        
        Public Function IspCotaNull() As Boolean
            Return Me.IsNull(Me.tableTAuxGeomEmb.pCotaColumn)
        End Function
        
        Public Function IspSuperficieNull() As Boolean
            Return Me.IsNull(Me.tableTAuxGeomEmb.pSuperficieColumn)
        End Function
        
        Public Function IspVolumenNull() As Boolean
            Return Me.IsNull(Me.tableTAuxGeomEmb.pVolumenColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TAuxGeomEmbRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TAuxGeomEmbRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TAuxGeomEmbRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TAuxGeomEmbRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TAuxIAEmbalsesRow
        Inherits Global.System.Data.DataRow
        
        Private tableTAuxIAEmbalses As TAuxIAEmbalsesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTAuxIAEmbalses = CType(Me.Table,TAuxIAEmbalsesDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableTAuxIAEmbalses.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxIAEmbalses.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableTAuxIAEmbalses.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxIAEmbalses.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property gtCodEmbalse() As Integer
            Get
                Return CType(Me(Me.tableTAuxIAEmbalses.gtCodEmbalseColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxIAEmbalses.gtCodEmbalseColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TAuxIAEmbalsesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TAuxIAEmbalsesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TAuxIAEmbalsesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TAuxIAEmbalsesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TAuxIAVolCoefRow
        Inherits Global.System.Data.DataRow
        
        Private tableTAuxIAVolCoef As TAuxIAVolCoefDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTAuxIAVolCoef = CType(Me.Table,TAuxIAVolCoefDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableTAuxIAVolCoef.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxIAVolCoef.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableTAuxIAVolCoef.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxIAVolCoef.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property gtMes() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTAuxIAVolCoef.gtMesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtMes' in table 'TAuxIAVolCoef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxIAVolCoef.gtMesColumn) = value
            End Set
        End Property
        
        Public Property gtVolumen() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTAuxIAVolCoef.gtVolumenColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtVolumen' in table 'TAuxIAVolCoef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxIAVolCoef.gtVolumenColumn) = value
            End Set
        End Property
        
        Public Property gtCoeficiente() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTAuxIAVolCoef.gtCoeficienteColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtCoeficiente' in table 'TAuxIAVolCoef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxIAVolCoef.gtCoeficienteColumn) = value
            End Set
        End Property
        
        Public Property orden() As Integer
            Get
                Return CType(Me(Me.tableTAuxIAVolCoef.ordenColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxIAVolCoef.ordenColumn) = value
            End Set
        End Property
        
        Public Function IsgtMesNull() As Boolean
            Return Me.IsNull(Me.tableTAuxIAVolCoef.gtMesColumn)
        End Function
        
        Public Function IsgtVolumenNull() As Boolean
            Return Me.IsNull(Me.tableTAuxIAVolCoef.gtVolumenColumn)
        End Function
        
        Public Function IsgtCoeficienteNull() As Boolean
            Return Me.IsNull(Me.tableTAuxIAVolCoef.gtCoeficienteColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TAuxIAVolCoefRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TAuxIAVolCoefRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TAuxIAVolCoefRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TAuxIAVolCoefRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TAuxMensualHistorRow
        Inherits Global.System.Data.DataRow
        
        Private tableTAuxMensualHistor As TAuxMensualHistorDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTAuxMensualHistor = CType(Me.Table,TAuxMensualHistorDataTable)
        End Sub
        
        Public Property Annio() As Short
            Get
                Return CType(Me(Me.tableTAuxMensualHistor.AnnioColumn),Short)
            End Get
            Set
                Me(Me.tableTAuxMensualHistor.AnnioColumn) = value
            End Set
        End Property
        
        Public Property Mes() As Byte
            Get
                Return CType(Me(Me.tableTAuxMensualHistor.MesColumn),Byte)
            End Get
            Set
                Me(Me.tableTAuxMensualHistor.MesColumn) = value
            End Set
        End Property
        
        Public Property Valor() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTAuxMensualHistor.ValorColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor' in table 'TAuxMensualHistor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxMensualHistor.ValorColumn) = value
            End Set
        End Property
        
        Public Property TipoDato() As Integer
            Get
                Return CType(Me(Me.tableTAuxMensualHistor.TipoDatoColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxMensualHistor.TipoDatoColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableTAuxMensualHistor.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxMensualHistor.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableTAuxMensualHistor.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxMensualHistor.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Function IsValorNull() As Boolean
            Return Me.IsNull(Me.tableTAuxMensualHistor.ValorColumn)
        End Function
        
        Public Sub SetValorNull()
            Me(Me.tableTAuxMensualHistor.ValorColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TAuxMensualHistorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TAuxMensualHistorRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TAuxMensualHistorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TAuxMensualHistorRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TAuxMensualMedioRow
        Inherits Global.System.Data.DataRow
        
        Private tableTAuxMensualMedio As TAuxMensualMedioDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTAuxMensualMedio = CType(Me.Table,TAuxMensualMedioDataTable)
        End Sub
        
        Public Property Mes() As Integer
            Get
                Return CType(Me(Me.tableTAuxMensualMedio.MesColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxMensualMedio.MesColumn) = value
            End Set
        End Property
        
        Public Property Valor() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTAuxMensualMedio.ValorColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor' in table 'TAuxMensualMedio' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxMensualMedio.ValorColumn) = value
            End Set
        End Property
        
        Public Property TipoDato() As Integer
            Get
                Return CType(Me(Me.tableTAuxMensualMedio.TipoDatoColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxMensualMedio.TipoDatoColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableTAuxMensualMedio.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxMensualMedio.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableTAuxMensualMedio.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxMensualMedio.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property orden() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTAuxMensualMedio.ordenColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'orden' in table 'TAuxMensualMedio' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxMensualMedio.ordenColumn) = value
            End Set
        End Property
        
        Public Property NombreMes() As String
            Get
                Try 
                    Return CType(Me(Me.tableTAuxMensualMedio.NombreMesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreMes' in table 'TAuxMensualMedio' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxMensualMedio.NombreMesColumn) = value
            End Set
        End Property
        
        Public Function IsValorNull() As Boolean
            Return Me.IsNull(Me.tableTAuxMensualMedio.ValorColumn)
        End Function
        
        Public Sub SetValorNull()
            Me(Me.tableTAuxMensualMedio.ValorColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsordenNull() As Boolean
            Return Me.IsNull(Me.tableTAuxMensualMedio.ordenColumn)
        End Function
        
        Public Function IsNombreMesNull() As Boolean
            Return Me.IsNull(Me.tableTAuxMensualMedio.NombreMesColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TAuxMensualMedioRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TAuxMensualMedioRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TAuxMensualMedioRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TAuxMensualMedioRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TauxModelosTiposRow
        Inherits Global.System.Data.DataRow
        
        Private tableTauxModelosTipos As TauxModelosTiposDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTauxModelosTipos = CType(Me.Table,TauxModelosTiposDataTable)
        End Sub
        
        Public Property CodModelo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTauxModelosTipos.CodModeloColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodModelo' in table 'TauxModelosTipos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTauxModelosTipos.CodModeloColumn) = value
            End Set
        End Property
        
        Public Property CodTipoElem() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTauxModelosTipos.CodTipoElemColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodTipoElem' in table 'TauxModelosTipos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTauxModelosTipos.CodTipoElemColumn) = value
            End Set
        End Property
        
        Public Function IsCodModeloNull() As Boolean
            Return Me.IsNull(Me.tableTauxModelosTipos.CodModeloColumn)
        End Function
        
        Public Function IsCodTipoElemNull() As Boolean
            Return Me.IsNull(Me.tableTauxModelosTipos.CodTipoElemColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TauxModelosTiposRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TauxModelosTiposRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TauxModelosTiposRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TauxModelosTiposRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TAuxParContRow
        Inherits Global.System.Data.DataRow
        
        Private tableTAuxParCont As TAuxParContDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTAuxParCont = CType(Me.Table,TAuxParContDataTable)
        End Sub
        
        Public Property CodParCont() As Integer
            Get
                Return CType(Me(Me.tableTAuxParCont.CodParContColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxParCont.CodParContColumn) = value
            End Set
        End Property
        
        Public Property CodAcu() As Integer
            Get
                Return CType(Me(Me.tableTAuxParCont.CodAcuColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxParCont.CodAcuColumn) = value
            End Set
        End Property
        
        Public Property Nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableTAuxParCont.NombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nombre' in table 'TAuxParCont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxParCont.NombreColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableTAuxParCont.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxParCont.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Function IsNombreNull() As Boolean
            Return Me.IsNull(Me.tableTAuxParCont.NombreColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TAuxParContRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TAuxParContRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TAuxParContRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TAuxParContRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TAuxTipoDatoRow
        Inherits Global.System.Data.DataRow
        
        Private tableTAuxTipoDato As TAuxTipoDatoDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTAuxTipoDato = CType(Me.Table,TAuxTipoDatoDataTable)
        End Sub
        
        Public Property CodTipoDato() As Integer
            Get
                Return CType(Me(Me.tableTAuxTipoDato.CodTipoDatoColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxTipoDato.CodTipoDatoColumn) = value
            End Set
        End Property
        
        Public Property TipoDato() As String
            Get
                Try 
                    Return CType(Me(Me.tableTAuxTipoDato.TipoDatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoDato' in table 'TAuxTipoDato' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxTipoDato.TipoDatoColumn) = value
            End Set
        End Property
        
        Public Function IsTipoDatoNull() As Boolean
            Return Me.IsNull(Me.tableTAuxTipoDato.TipoDatoColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TAuxTipoDatoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TAuxTipoDatoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TAuxTipoDatoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TAuxTipoDatoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TomaDemandaRow
        Inherits Global.System.Data.DataRow
        
        Private tableTomaDemanda As TomaDemandaDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTomaDemanda = CType(Me.Table,TomaDemandaDataTable)
        End Sub
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableTomaDemanda.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableTomaDemanda.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableTomaDemanda.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableTomaDemanda.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property gtDotAnual() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTomaDemanda.gtDotAnualColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtDotAnual' in table 'TomaDemanda' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTomaDemanda.gtDotAnualColumn) = value
            End Set
        End Property
        
        Public Property gtIndAlarma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTomaDemanda.gtIndAlarmaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtIndAlarma' in table 'TomaDemanda' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTomaDemanda.gtIndAlarmaColumn) = value
            End Set
        End Property
        
        Public Property gtNPrioridad() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTomaDemanda.gtNPrioridadColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtNPrioridad' in table 'TomaDemanda' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTomaDemanda.gtNPrioridadColumn) = value
            End Set
        End Property
        
        Public Property gtQAnualMensual() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTomaDemanda.gtQAnualMensualColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtQAnualMensual' in table 'TomaDemanda' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTomaDemanda.gtQAnualMensualColumn) = value
            End Set
        End Property
        
        Public Property pCoefConsumo() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTomaDemanda.pCoefConsumoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pCoefConsumo' in table 'TomaDemanda' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTomaDemanda.pCoefConsumoColumn) = value
            End Set
        End Property
        
        Public Property pCoefRetorno() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTomaDemanda.pCoefRetornoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pCoefRetorno' in table 'TomaDemanda' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTomaDemanda.pCoefRetornoColumn) = value
            End Set
        End Property
        
        Public Property pCotaToma() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTomaDemanda.pCotaTomaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pCotaToma' in table 'TomaDemanda' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTomaDemanda.pCotaTomaColumn) = value
            End Set
        End Property
        
        Public Property pElemRetorno() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTomaDemanda.pElemRetornoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pElemRetorno' in table 'TomaDemanda' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTomaDemanda.pElemRetornoColumn) = value
            End Set
        End Property
        
        Public Property RKCoefRestr() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTomaDemanda.RKCoefRestrColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RKCoefRestr' in table 'TomaDemanda' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTomaDemanda.RKCoefRestrColumn) = value
            End Set
        End Property
        
        Public Function IsgtDotAnualNull() As Boolean
            Return Me.IsNull(Me.tableTomaDemanda.gtDotAnualColumn)
        End Function
        
        Public Function IsgtIndAlarmaNull() As Boolean
            Return Me.IsNull(Me.tableTomaDemanda.gtIndAlarmaColumn)
        End Function
        
        Public Function IsgtNPrioridadNull() As Boolean
            Return Me.IsNull(Me.tableTomaDemanda.gtNPrioridadColumn)
        End Function
        
        Public Function IsgtQAnualMensualNull() As Boolean
            Return Me.IsNull(Me.tableTomaDemanda.gtQAnualMensualColumn)
        End Function
        
        Public Function IspCoefConsumoNull() As Boolean
            Return Me.IsNull(Me.tableTomaDemanda.pCoefConsumoColumn)
        End Function
        
        Public Function IspCoefRetornoNull() As Boolean
            Return Me.IsNull(Me.tableTomaDemanda.pCoefRetornoColumn)
        End Function
        
        Public Function IspCotaTomaNull() As Boolean
            Return Me.IsNull(Me.tableTomaDemanda.pCotaTomaColumn)
        End Function
        
        Public Function IspElemRetornoNull() As Boolean
            Return Me.IsNull(Me.tableTomaDemanda.pElemRetornoColumn)
        End Function
        
        Public Function IsRKCoefRestrNull() As Boolean
            Return Me.IsNull(Me.tableTomaDemanda.RKCoefRestrColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TomaDemandaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TomaDemandaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TomaDemandaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TomaDemandaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmbalsesRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmbalses As EmbalsesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmbalses = CType(Me.Table,EmbalsesDataTable)
        End Sub
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableEmbalses.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableEmbalses.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableEmbalses.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableEmbalses.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property aVInicial() As Single
            Get
                Try 
                    Return CType(Me(Me.tableEmbalses.aVInicialColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aVInicial' in table 'Embalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmbalses.aVInicialColumn) = value
            End Set
        End Property
        
        Public Property CTApoHMA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEmbalses.CTApoHMAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CTApoHMA' in table 'Embalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmbalses.CTApoHMAColumn) = value
            End Set
        End Property
        
        Public Property CTEvaHMA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEmbalses.CTEvaHMAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CTEvaHMA' in table 'Embalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmbalses.CTEvaHMAColumn) = value
            End Set
        End Property
        
        Public Property gtNPrioridad() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEmbalses.gtNPrioridadColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtNPrioridad' in table 'Embalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmbalses.gtNPrioridadColumn) = value
            End Set
        End Property
        
        Public Property pAccElemInfilt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEmbalses.pAccElemInfiltColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pAccElemInfilt' in table 'Embalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmbalses.pAccElemInfiltColumn) = value
            End Set
        End Property
        
        Public Property pCodAcuifInfilt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEmbalses.pCodAcuifInfiltColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pCodAcuifInfilt' in table 'Embalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmbalses.pCodAcuifInfiltColumn) = value
            End Set
        End Property
        
        Public Property pInfCoefA() As Single
            Get
                Try 
                    Return CType(Me(Me.tableEmbalses.pInfCoefAColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pInfCoefA' in table 'Embalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmbalses.pInfCoefAColumn) = value
            End Set
        End Property
        
        Public Property pInfCoefB() As Single
            Get
                Try 
                    Return CType(Me(Me.tableEmbalses.pInfCoefBColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pInfCoefB' in table 'Embalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmbalses.pInfCoefBColumn) = value
            End Set
        End Property
        
        Public Property pInfCoefC() As Single
            Get
                Try 
                    Return CType(Me(Me.tableEmbalses.pInfCoefCColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pInfCoefC' in table 'Embalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmbalses.pInfCoefCColumn) = value
            End Set
        End Property
        
        Public Property pNVertidos() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEmbalses.pNVertidosColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pNVertidos' in table 'Embalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmbalses.pNVertidosColumn) = value
            End Set
        End Property
        
        Public Property pQMaxSueltas() As Single
            Get
                Try 
                    Return CType(Me(Me.tableEmbalses.pQMaxSueltasColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pQMaxSueltas' in table 'Embalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmbalses.pQMaxSueltasColumn) = value
            End Set
        End Property
        
        Public Function IsaVInicialNull() As Boolean
            Return Me.IsNull(Me.tableEmbalses.aVInicialColumn)
        End Function
        
        Public Function IsCTApoHMANull() As Boolean
            Return Me.IsNull(Me.tableEmbalses.CTApoHMAColumn)
        End Function
        
        Public Function IsgtNPrioridadNull() As Boolean
            Return Me.IsNull(Me.tableEmbalses.gtNPrioridadColumn)
        End Function
        
        Public Function IspAccElemInfiltNull() As Boolean
            Return Me.IsNull(Me.tableEmbalses.pAccElemInfiltColumn)
        End Function
        
        Public Function IspCodAcuifInfiltNull() As Boolean
            Return Me.IsNull(Me.tableEmbalses.pCodAcuifInfiltColumn)
        End Function
        
        Public Function IspInfCoefANull() As Boolean
            Return Me.IsNull(Me.tableEmbalses.pInfCoefAColumn)
        End Function
        
        Public Function IspInfCoefBNull() As Boolean
            Return Me.IsNull(Me.tableEmbalses.pInfCoefBColumn)
        End Function
        
        Public Function IspInfCoefCNull() As Boolean
            Return Me.IsNull(Me.tableEmbalses.pInfCoefCColumn)
        End Function
        
        Public Function IspNVertidosNull() As Boolean
            Return Me.IsNull(Me.tableEmbalses.pNVertidosColumn)
        End Function
        
        Public Function IspQMaxSueltasNull() As Boolean
            Return Me.IsNull(Me.tableEmbalses.pQMaxSueltasColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class EmbalsesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As EmbalsesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As EmbalsesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As EmbalsesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AcuiferosRow
        Inherits Global.System.Data.DataRow
        
        Private tableAcuiferos As AcuiferosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAcuiferos = CType(Me.Table,AcuiferosDataTable)
        End Sub
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableAcuiferos.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableAcuiferos.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableAcuiferos.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableAcuiferos.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property pAlfa() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuiferos.pAlfaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pAlfa' in table 'Acuiferos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuiferos.pAlfaColumn) = value
            End Set
        End Property
        
        Public Property aVInicial() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuiferos.aVInicialColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aVInicial' in table 'Acuiferos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuiferos.aVInicialColumn) = value
            End Set
        End Property
        
        Public Property gtValUmbPC() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuiferos.gtValUmbPCColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtValUmbPC' in table 'Acuiferos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuiferos.gtValUmbPCColumn) = value
            End Set
        End Property
        
        Public Property gtContBombeos() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAcuiferos.gtContBombeosColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtContBombeos' in table 'Acuiferos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuiferos.gtContBombeosColumn) = value
            End Set
        End Property
        
        Public Property AlfaRio() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuiferos.AlfaRioColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlfaRio' in table 'Acuiferos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuiferos.AlfaRioColumn) = value
            End Set
        End Property
        
        Public Property VolA_3n() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuiferos.VolA_3nColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VolA_3n' in table 'Acuiferos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuiferos.VolA_3nColumn) = value
            End Set
        End Property
        
        Public Property VolB_3n() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuiferos.VolB_3nColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VolB_3n' in table 'Acuiferos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuiferos.VolB_3nColumn) = value
            End Set
        End Property
        
        Public Property cS_rect() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuiferos.cS_rectColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cS_rect' in table 'Acuiferos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuiferos.cS_rectColumn) = value
            End Set
        End Property
        
        Public Property Tx_rect() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuiferos.Tx_rectColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tx_rect' in table 'Acuiferos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuiferos.Tx_rectColumn) = value
            End Set
        End Property
        
        Public Property Ty_rect() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuiferos.Ty_rectColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ty_rect' in table 'Acuiferos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuiferos.Ty_rectColumn) = value
            End Set
        End Property
        
        Public Property Lx_rect() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuiferos.Lx_rectColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lx_rect' in table 'Acuiferos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuiferos.Lx_rectColumn) = value
            End Set
        End Property
        
        Public Property Ly_rect() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuiferos.Ly_rectColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ly_rect' in table 'Acuiferos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuiferos.Ly_rectColumn) = value
            End Set
        End Property
        
        Public Function IspAlfaNull() As Boolean
            Return Me.IsNull(Me.tableAcuiferos.pAlfaColumn)
        End Function
        
        Public Function IsaVInicialNull() As Boolean
            Return Me.IsNull(Me.tableAcuiferos.aVInicialColumn)
        End Function
        
        Public Function IsgtValUmbPCNull() As Boolean
            Return Me.IsNull(Me.tableAcuiferos.gtValUmbPCColumn)
        End Function
        
        Public Function IsgtContBombeosNull() As Boolean
            Return Me.IsNull(Me.tableAcuiferos.gtContBombeosColumn)
        End Function
        
        Public Function IsAlfaRioNull() As Boolean
            Return Me.IsNull(Me.tableAcuiferos.AlfaRioColumn)
        End Function
        
        Public Function IsVolA_3nNull() As Boolean
            Return Me.IsNull(Me.tableAcuiferos.VolA_3nColumn)
        End Function
        
        Public Function IsVolB_3nNull() As Boolean
            Return Me.IsNull(Me.tableAcuiferos.VolB_3nColumn)
        End Function
        
        Public Function IscS_rectNull() As Boolean
            Return Me.IsNull(Me.tableAcuiferos.cS_rectColumn)
        End Function
        
        Public Function IsTx_rectNull() As Boolean
            Return Me.IsNull(Me.tableAcuiferos.Tx_rectColumn)
        End Function
        
        Public Function IsTy_rectNull() As Boolean
            Return Me.IsNull(Me.tableAcuiferos.Ty_rectColumn)
        End Function
        
        Public Function IsLx_rectNull() As Boolean
            Return Me.IsNull(Me.tableAcuiferos.Lx_rectColumn)
        End Function
        
        Public Function IsLy_rectNull() As Boolean
            Return Me.IsNull(Me.tableAcuiferos.Ly_rectColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class AcuiferosRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AcuiferosRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As AcuiferosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As AcuiferosRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ConduccionesRow
        Inherits Global.System.Data.DataRow
        
        Private tableConducciones As ConduccionesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConducciones = CType(Me.Table,ConduccionesDataTable)
        End Sub
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableConducciones.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableConducciones.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableConducciones.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableConducciones.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property pCodAcuifInfilt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.pCodAcuifInfiltColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pCodAcuifInfilt' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.pCodAcuifInfiltColumn) = value
            End Set
        End Property
        
        Public Property gtIndAlarma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.gtIndAlarmaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtIndAlarma' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.gtIndAlarmaColumn) = value
            End Set
        End Property
        
        Public Property pCotaEntrada() As Single
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.pCotaEntradaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pCotaEntrada' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.pCotaEntradaColumn) = value
            End Set
        End Property
        
        Public Property pCotaSalida() As Single
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.pCotaSalidaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pCotaSalida' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.pCotaSalidaColumn) = value
            End Set
        End Property
        
        Public Property pInfCoefA() As Single
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.pInfCoefAColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pInfCoefA' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.pInfCoefAColumn) = value
            End Set
        End Property
        
        Public Property pInfCoefB() As Single
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.pInfCoefBColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pInfCoefB' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.pInfCoefBColumn) = value
            End Set
        End Property
        
        Public Property pInfCoefC() As Single
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.pInfCoefCColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pInfCoefC' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.pInfCoefCColumn) = value
            End Set
        End Property
        
        Public Property coefRepConAcu() As Single
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.coefRepConAcuColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'coefRepConAcu' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.coefRepConAcuColumn) = value
            End Set
        End Property
        
        Public Property gtCosteFlujo() As Single
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.gtCosteFlujoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtCosteFlujo' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.gtCosteFlujoColumn) = value
            End Set
        End Property
        
        Public Property pAccElemInfilt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.pAccElemInfiltColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pAccElemInfilt' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.pAccElemInfiltColumn) = value
            End Set
        End Property
        
        Public Property gtPriQMin() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.gtPriQMinColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtPriQMin' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.gtPriQMinColumn) = value
            End Set
        End Property
        
        Public Property gtVMaxAnual() As Single
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.gtVMaxAnualColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtVMaxAnual' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.gtVMaxAnualColumn) = value
            End Set
        End Property
        
        Public Property pParControl() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.pParControlColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pParControl' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.pParControlColumn) = value
            End Set
        End Property
        
        Public Property gtIndCosteFlujo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.gtIndCosteFlujoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtIndCosteFlujo' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.gtIndCosteFlujoColumn) = value
            End Set
        End Property
        
        Public Property gtAccIndA() As Short
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.gtAccIndAColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gtAccIndA' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.gtAccIndAColumn) = value
            End Set
        End Property
        
        Public Property aNivelFallo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.aNivelFalloColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aNivelFallo' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.aNivelFalloColumn) = value
            End Set
        End Property
        
        Public Property OP_N1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.OP_N1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OP_N1' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.OP_N1Column) = value
            End Set
        End Property
        
        Public Property OP_N2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.OP_N2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OP_N2' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.OP_N2Column) = value
            End Set
        End Property
        
        Public Property OP_N3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConducciones.OP_N3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OP_N3' in table 'Conducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConducciones.OP_N3Column) = value
            End Set
        End Property
        
        Public Function IspCodAcuifInfiltNull() As Boolean
            Return Me.IsNull(Me.tableConducciones.pCodAcuifInfiltColumn)
        End Function
        
        Public Function IsgtIndAlarmaNull() As Boolean
            Return Me.IsNull(Me.tableConducciones.gtIndAlarmaColumn)
        End Function
        
        Public Function IspCotaEntradaNull() As Boolean
            Return Me.IsNull(Me.tableConducciones.pCotaEntradaColumn)
        End Function
        
        Public Function IspCotaSalidaNull() As Boolean
            Return Me.IsNull(Me.tableConducciones.pCotaSalidaColumn)
        End Function
        
        Public Function IspInfCoefANull() As Boolean
            Return Me.IsNull(Me.tableConducciones.pInfCoefAColumn)
        End Function
        
        Public Function IspInfCoefBNull() As Boolean
            Return Me.IsNull(Me.tableConducciones.pInfCoefBColumn)
        End Function
        
        Public Function IspInfCoefCNull() As Boolean
            Return Me.IsNull(Me.tableConducciones.pInfCoefCColumn)
        End Function
        
        Public Function IscoefRepConAcuNull() As Boolean
            Return Me.IsNull(Me.tableConducciones.coefRepConAcuColumn)
        End Function
        
        Public Function IsgtCosteFlujoNull() As Boolean
            Return Me.IsNull(Me.tableConducciones.gtCosteFlujoColumn)
        End Function
        
        Public Function IspAccElemInfiltNull() As Boolean
            Return Me.IsNull(Me.tableConducciones.pAccElemInfiltColumn)
        End Function
        
        Public Function IsgtPriQMinNull() As Boolean
            Return Me.IsNull(Me.tableConducciones.gtPriQMinColumn)
        End Function
        
        Public Function IsgtVMaxAnualNull() As Boolean
            Return Me.IsNull(Me.tableConducciones.gtVMaxAnualColumn)
        End Function
        
        Public Function IspParControlNull() As Boolean
            Return Me.IsNull(Me.tableConducciones.pParControlColumn)
        End Function
        
        Public Function IsgtIndCosteFlujoNull() As Boolean
            Return Me.IsNull(Me.tableConducciones.gtIndCosteFlujoColumn)
        End Function
        
        Public Function IsgtAccIndANull() As Boolean
            Return Me.IsNull(Me.tableConducciones.gtAccIndAColumn)
        End Function
        
        Public Function IsaNivelFalloNull() As Boolean
            Return Me.IsNull(Me.tableConducciones.aNivelFalloColumn)
        End Function
        
        Public Function IsOP_N1Null() As Boolean
            Return Me.IsNull(Me.tableConducciones.OP_N1Column)
        End Function
        
        Public Function IsOP_N2Null() As Boolean
            Return Me.IsNull(Me.tableConducciones.OP_N2Column)
        End Function
        
        Public Function IsOP_N3Null() As Boolean
            Return Me.IsNull(Me.tableConducciones.OP_N3Column)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class ConduccionesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ConduccionesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ConduccionesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ConduccionesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AportacionArchivoRow
        Inherits Global.System.Data.DataRow
        
        Private tableAportacionArchivo As AportacionArchivoDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAportacionArchivo = CType(Me.Table,AportacionArchivoDataTable)
        End Sub
        
        Public Property CodDato() As Integer
            Get
                Return CType(Me(Me.tableAportacionArchivo.CodDatoColumn),Integer)
            End Get
            Set
                Me(Me.tableAportacionArchivo.CodDatoColumn) = value
            End Set
        End Property
        
        Public Property Columna() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAportacionArchivo.ColumnaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Columna' in table 'AportacionArchivo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionArchivo.ColumnaColumn) = value
            End Set
        End Property
        
        Public Property Titulo() As String
            Get
                Try 
                    Return CType(Me(Me.tableAportacionArchivo.TituloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Titulo' in table 'AportacionArchivo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionArchivo.TituloColumn) = value
            End Set
        End Property
        
        Public Property TipoDato() As Integer
            Get
                Return CType(Me(Me.tableAportacionArchivo.TipoDatoColumn),Integer)
            End Get
            Set
                Me(Me.tableAportacionArchivo.TipoDatoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableAportacionArchivo.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableAportacionArchivo.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Function IsColumnaNull() As Boolean
            Return Me.IsNull(Me.tableAportacionArchivo.ColumnaColumn)
        End Function
        
        Public Function IsTituloNull() As Boolean
            Return Me.IsNull(Me.tableAportacionArchivo.TituloColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class AportacionArchivoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AportacionArchivoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As AportacionArchivoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As AportacionArchivoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AcuifAutovaloresRow
        Inherits Global.System.Data.DataRow
        
        Private tableAcuifAutovalores As AcuifAutovaloresDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAcuifAutovalores = CType(Me.Table,AcuifAutovaloresDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableAcuifAutovalores.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableAcuifAutovalores.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableAcuifAutovalores.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableAcuifAutovalores.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property IndiceAutovalor() As Integer
            Get
                Return CType(Me(Me.tableAcuifAutovalores.IndiceAutovalorColumn),Integer)
            End Get
            Set
                Me(Me.tableAcuifAutovalores.IndiceAutovalorColumn) = value
            End Set
        End Property
        
        Public Property Valor() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuifAutovalores.ValorColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor' in table 'AcuifAutovalores' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuifAutovalores.ValorColumn) = value
            End Set
        End Property
        
        Public Function IsValorNull() As Boolean
            Return Me.IsNull(Me.tableAcuifAutovalores.ValorColumn)
        End Function
        
        Public Sub SetValorNull()
            Me(Me.tableAcuifAutovalores.ValorColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class AcuifAutovaloresRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AcuifAutovaloresRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As AcuifAutovaloresRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As AcuifAutovaloresRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AcuifEstadoInicialRow
        Inherits Global.System.Data.DataRow
        
        Private tableAcuifEstadoInicial As AcuifEstadoInicialDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAcuifEstadoInicial = CType(Me.Table,AcuifEstadoInicialDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableAcuifEstadoInicial.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableAcuifEstadoInicial.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableAcuifEstadoInicial.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableAcuifEstadoInicial.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property IndiceAutovalor() As Integer
            Get
                Return CType(Me(Me.tableAcuifEstadoInicial.IndiceAutovalorColumn),Integer)
            End Get
            Set
                Me(Me.tableAcuifEstadoInicial.IndiceAutovalorColumn) = value
            End Set
        End Property
        
        Public Property Valor() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuifEstadoInicial.ValorColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor' in table 'AcuifEstadoInicial' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuifEstadoInicial.ValorColumn) = value
            End Set
        End Property
        
        Public Function IsValorNull() As Boolean
            Return Me.IsNull(Me.tableAcuifEstadoInicial.ValorColumn)
        End Function
        
        Public Sub SetValorNull()
            Me(Me.tableAcuifEstadoInicial.ValorColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class AcuifEstadoInicialRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AcuifEstadoInicialRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As AcuifEstadoInicialRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As AcuifEstadoInicialRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_ctmt1ordenRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_ctmt1orden As MC_ctmt1ordenDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_ctmt1orden = CType(Me.Table,MC_ctmt1ordenDataTable)
        End Sub
        
        Public Property gtCodOrigen() As Integer
            Get
                Return CType(Me(Me.tableMC_ctmt1orden.gtCodOrigenColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_ctmt1orden.gtCodOrigenColumn) = value
            End Set
        End Property
        
        Public Property codCtte() As Integer
            Get
                Return CType(Me(Me.tableMC_ctmt1orden.codCtteColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_ctmt1orden.codCtteColumn) = value
            End Set
        End Property
        
        Public Property ctteDegradacion() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_ctmt1orden.ctteDegradacionColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ctteDegradacion' in table 'MC_ctmt1orden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ctmt1orden.ctteDegradacionColumn) = value
            End Set
        End Property
        
        Public Property velocSediment() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_ctmt1orden.velocSedimentColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'velocSediment' in table 'MC_ctmt1orden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ctmt1orden.velocSedimentColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMC_ctmt1orden.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_ctmt1orden.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Function IsctteDegradacionNull() As Boolean
            Return Me.IsNull(Me.tableMC_ctmt1orden.ctteDegradacionColumn)
        End Function
        
        Public Function IsvelocSedimentNull() As Boolean
            Return Me.IsNull(Me.tableMC_ctmt1orden.velocSedimentColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_ctmt1ordenRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_ctmt1ordenRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_ctmt1ordenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_ctmt1ordenRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_curvasModulacionRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_curvasModulacion As MC_curvasModulacionDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_curvasModulacion = CType(Me.Table,MC_curvasModulacionDataTable)
        End Sub
        
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableMC_curvasModulacion.idColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_curvasModulacion.idColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_curvasModulacion.CodEscenarioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodEscenario' in table 'MC_curvasModulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_curvasModulacion.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property NomCurva() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_curvasModulacion.NomCurvaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NomCurva' in table 'MC_curvasModulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_curvasModulacion.NomCurvaColumn) = value
            End Set
        End Property
        
        Public Property ene() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_curvasModulacion.eneColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ene' in table 'MC_curvasModulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_curvasModulacion.eneColumn) = value
            End Set
        End Property
        
        Public Property feb() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_curvasModulacion.febColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'feb' in table 'MC_curvasModulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_curvasModulacion.febColumn) = value
            End Set
        End Property
        
        Public Property mar() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_curvasModulacion.marColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mar' in table 'MC_curvasModulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_curvasModulacion.marColumn) = value
            End Set
        End Property
        
        Public Property abr() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_curvasModulacion.abrColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'abr' in table 'MC_curvasModulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_curvasModulacion.abrColumn) = value
            End Set
        End Property
        
        Public Property may() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_curvasModulacion.mayColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'may' in table 'MC_curvasModulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_curvasModulacion.mayColumn) = value
            End Set
        End Property
        
        Public Property jun() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_curvasModulacion.junColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jun' in table 'MC_curvasModulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_curvasModulacion.junColumn) = value
            End Set
        End Property
        
        Public Property jul() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_curvasModulacion.julColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jul' in table 'MC_curvasModulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_curvasModulacion.julColumn) = value
            End Set
        End Property
        
        Public Property ago() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_curvasModulacion.agoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ago' in table 'MC_curvasModulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_curvasModulacion.agoColumn) = value
            End Set
        End Property
        
        Public Property sep() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_curvasModulacion.sepColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sep' in table 'MC_curvasModulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_curvasModulacion.sepColumn) = value
            End Set
        End Property
        
        Public Property oct() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_curvasModulacion.octColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oct' in table 'MC_curvasModulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_curvasModulacion.octColumn) = value
            End Set
        End Property
        
        Public Property nov() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_curvasModulacion.novColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nov' in table 'MC_curvasModulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_curvasModulacion.novColumn) = value
            End Set
        End Property
        
        Public Property dic() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_curvasModulacion.dicColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dic' in table 'MC_curvasModulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_curvasModulacion.dicColumn) = value
            End Set
        End Property
        
        Public Function IsCodEscenarioNull() As Boolean
            Return Me.IsNull(Me.tableMC_curvasModulacion.CodEscenarioColumn)
        End Function
        
        Public Function IsNomCurvaNull() As Boolean
            Return Me.IsNull(Me.tableMC_curvasModulacion.NomCurvaColumn)
        End Function
        
        Public Function IseneNull() As Boolean
            Return Me.IsNull(Me.tableMC_curvasModulacion.eneColumn)
        End Function
        
        Public Function IsfebNull() As Boolean
            Return Me.IsNull(Me.tableMC_curvasModulacion.febColumn)
        End Function
        
        Public Function IsmarNull() As Boolean
            Return Me.IsNull(Me.tableMC_curvasModulacion.marColumn)
        End Function
        
        Public Function IsabrNull() As Boolean
            Return Me.IsNull(Me.tableMC_curvasModulacion.abrColumn)
        End Function
        
        Public Function IsmayNull() As Boolean
            Return Me.IsNull(Me.tableMC_curvasModulacion.mayColumn)
        End Function
        
        Public Function IsjunNull() As Boolean
            Return Me.IsNull(Me.tableMC_curvasModulacion.junColumn)
        End Function
        
        Public Function IsjulNull() As Boolean
            Return Me.IsNull(Me.tableMC_curvasModulacion.julColumn)
        End Function
        
        Public Function IsagoNull() As Boolean
            Return Me.IsNull(Me.tableMC_curvasModulacion.agoColumn)
        End Function
        
        Public Function IssepNull() As Boolean
            Return Me.IsNull(Me.tableMC_curvasModulacion.sepColumn)
        End Function
        
        Public Function IsoctNull() As Boolean
            Return Me.IsNull(Me.tableMC_curvasModulacion.octColumn)
        End Function
        
        Public Function IsnovNull() As Boolean
            Return Me.IsNull(Me.tableMC_curvasModulacion.novColumn)
        End Function
        
        Public Function IsdicNull() As Boolean
            Return Me.IsNull(Me.tableMC_curvasModulacion.dicColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_curvasModulacionRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_curvasModulacionRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_curvasModulacionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_curvasModulacionRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_DatosGeneralesRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_DatosGenerales As MC_DatosGeneralesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_DatosGenerales = CType(Me.Table,MC_DatosGeneralesDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMC_DatosGenerales.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_DatosGenerales.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property Titulo1() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_DatosGenerales.Titulo1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Titulo1' in table 'MC_DatosGenerales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DatosGenerales.Titulo1Column) = value
            End Set
        End Property
        
        Public Property Titulo2() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_DatosGenerales.Titulo2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Titulo2' in table 'MC_DatosGenerales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DatosGenerales.Titulo2Column) = value
            End Set
        End Property
        
        Public Property IdModelo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_DatosGenerales.IdModeloColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdModelo' in table 'MC_DatosGenerales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DatosGenerales.IdModeloColumn) = value
            End Set
        End Property
        
        Public Property ModTemper() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMC_DatosGenerales.ModTemperColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModTemper' in table 'MC_DatosGenerales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DatosGenerales.ModTemperColumn) = value
            End Set
        End Property
        
        Public Property ModOD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMC_DatosGenerales.ModODColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModOD' in table 'MC_DatosGenerales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DatosGenerales.ModODColumn) = value
            End Set
        End Property
        
        Public Property ModNitrogeno() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMC_DatosGenerales.ModNitrogenoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModNitrogeno' in table 'MC_DatosGenerales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DatosGenerales.ModNitrogenoColumn) = value
            End Set
        End Property
        
        Public Property ModFito() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMC_DatosGenerales.ModFitoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModFito' in table 'MC_DatosGenerales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DatosGenerales.ModFitoColumn) = value
            End Set
        End Property
        
        Public Property ModContArbitrarios() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_DatosGenerales.ModContArbitrariosColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModContArbitrarios' in table 'MC_DatosGenerales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DatosGenerales.ModContArbitrariosColumn) = value
            End Set
        End Property
        
        Public Property NumToxicos() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_DatosGenerales.NumToxicosColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumToxicos' in table 'MC_DatosGenerales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DatosGenerales.NumToxicosColumn) = value
            End Set
        End Property
        
        Public Property MetodoTemp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_DatosGenerales.MetodoTempColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MetodoTemp' in table 'MC_DatosGenerales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DatosGenerales.MetodoTempColumn) = value
            End Set
        End Property
        
        Public Property ArchAport() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_DatosGenerales.ArchAportColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchAport' in table 'MC_DatosGenerales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DatosGenerales.ArchAportColumn) = value
            End Set
        End Property
        
        Public Property ArchResul() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_DatosGenerales.ArchResulColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchResul' in table 'MC_DatosGenerales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DatosGenerales.ArchResulColumn) = value
            End Set
        End Property
        
        Public Function IsTitulo1Null() As Boolean
            Return Me.IsNull(Me.tableMC_DatosGenerales.Titulo1Column)
        End Function
        
        Public Function IsTitulo2Null() As Boolean
            Return Me.IsNull(Me.tableMC_DatosGenerales.Titulo2Column)
        End Function
        
        Public Function IsIdModeloNull() As Boolean
            Return Me.IsNull(Me.tableMC_DatosGenerales.IdModeloColumn)
        End Function
        
        Public Function IsModTemperNull() As Boolean
            Return Me.IsNull(Me.tableMC_DatosGenerales.ModTemperColumn)
        End Function
        
        Public Function IsModODNull() As Boolean
            Return Me.IsNull(Me.tableMC_DatosGenerales.ModODColumn)
        End Function
        
        Public Function IsModNitrogenoNull() As Boolean
            Return Me.IsNull(Me.tableMC_DatosGenerales.ModNitrogenoColumn)
        End Function
        
        Public Function IsModFitoNull() As Boolean
            Return Me.IsNull(Me.tableMC_DatosGenerales.ModFitoColumn)
        End Function
        
        Public Function IsModContArbitrariosNull() As Boolean
            Return Me.IsNull(Me.tableMC_DatosGenerales.ModContArbitrariosColumn)
        End Function
        
        Public Function IsNumToxicosNull() As Boolean
            Return Me.IsNull(Me.tableMC_DatosGenerales.NumToxicosColumn)
        End Function
        
        Public Function IsMetodoTempNull() As Boolean
            Return Me.IsNull(Me.tableMC_DatosGenerales.MetodoTempColumn)
        End Function
        
        Public Function IsArchAportNull() As Boolean
            Return Me.IsNull(Me.tableMC_DatosGenerales.ArchAportColumn)
        End Function
        
        Public Function IsArchResulNull() As Boolean
            Return Me.IsNull(Me.tableMC_DatosGenerales.ArchResulColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_DatosGeneralesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_DatosGeneralesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_DatosGeneralesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_DatosGeneralesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_DepuracionRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_Depuracion As MC_DepuracionDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_Depuracion = CType(Me.Table,MC_DepuracionDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMC_Depuracion.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_Depuracion.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property codOrigen() As Integer
            Get
                Return CType(Me(Me.tableMC_Depuracion.codOrigenColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_Depuracion.codOrigenColumn) = value
            End Set
        End Property
        
        Public Property TipoContam() As Integer
            Get
                Return CType(Me(Me.tableMC_Depuracion.TipoContamColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_Depuracion.TipoContamColumn) = value
            End Set
        End Property
        
        Public Property concSalida() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_Depuracion.concSalidaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'concSalida' in table 'MC_Depuracion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Depuracion.concSalidaColumn) = value
            End Set
        End Property
        
        Public Property Contaminante() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_Depuracion.ContaminanteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contaminante' in table 'MC_Depuracion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Depuracion.ContaminanteColumn) = value
            End Set
        End Property
        
        Public Function IsconcSalidaNull() As Boolean
            Return Me.IsNull(Me.tableMC_Depuracion.concSalidaColumn)
        End Function
        
        Public Function IsContaminanteNull() As Boolean
            Return Me.IsNull(Me.tableMC_Depuracion.ContaminanteColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_DepuracionRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_DepuracionRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_DepuracionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_DepuracionRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_DGConduccionesRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_DGConducciones As MC_DGConduccionesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_DGConducciones = CType(Me.Table,MC_DGConduccionesDataTable)
        End Sub
        
        Public Property gtCodOrigen() As Integer
            Get
                Return CType(Me(Me.tableMC_DGConducciones.gtCodOrigenColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_DGConducciones.gtCodOrigenColumn) = value
            End Set
        End Property
        
        Public Property FormHidraul() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGConducciones.FormHidraulColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FormHidraul' in table 'MC_DGConducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGConducciones.FormHidraulColumn) = value
            End Set
        End Property
        
        Public Property resultParciales() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGConducciones.resultParcialesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'resultParciales' in table 'MC_DGConducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGConducciones.resultParcialesColumn) = value
            End Set
        End Property
        
        Public Property difCalculo() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGConducciones.difCalculoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'difCalculo' in table 'MC_DGConducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGConducciones.difCalculoColumn) = value
            End Set
        End Property
        
        Public Property longitud() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGConducciones.longitudColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'longitud' in table 'MC_DGConducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGConducciones.longitudColumn) = value
            End Set
        End Property
        
        Public Property dispersion() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGConducciones.dispersionColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dispersion' in table 'MC_DGConducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGConducciones.dispersionColumn) = value
            End Set
        End Property
        
        Public Property seSimula() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGConducciones.seSimulaColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'seSimula' in table 'MC_DGConducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGConducciones.seSimulaColumn) = value
            End Set
        End Property
        
        Public Property coefHidraul() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGConducciones.coefHidraulColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'coefHidraul' in table 'MC_DGConducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGConducciones.coefHidraulColumn) = value
            End Set
        End Property
        
        Public Property anchoExpHidraul() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGConducciones.anchoExpHidraulColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'anchoExpHidraul' in table 'MC_DGConducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGConducciones.anchoExpHidraulColumn) = value
            End Set
        End Property
        
        Public Property pteSoCoefHidaul() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGConducciones.pteSoCoefHidaulColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pteSoCoefHidaul' in table 'MC_DGConducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGConducciones.pteSoCoefHidaulColumn) = value
            End Set
        End Property
        
        Public Property pteTrExpHidraul() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGConducciones.pteTrExpHidraulColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pteTrExpHidraul' in table 'MC_DGConducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGConducciones.pteTrExpHidraulColumn) = value
            End Set
        End Property
        
        Public Property salinInicio() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGConducciones.salinInicioColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'salinInicio' in table 'MC_DGConducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGConducciones.salinInicioColumn) = value
            End Set
        End Property
        
        Public Property salinFinal() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGConducciones.salinFinalColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'salinFinal' in table 'MC_DGConducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGConducciones.salinFinalColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMC_DGConducciones.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_DGConducciones.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property SimulaContDifusa() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGConducciones.SimulaContDifusaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SimulaContDifusa' in table 'MC_DGConducciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGConducciones.SimulaContDifusaColumn) = value
            End Set
        End Property
        
        Public Function IsFormHidraulNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGConducciones.FormHidraulColumn)
        End Function
        
        Public Function IsresultParcialesNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGConducciones.resultParcialesColumn)
        End Function
        
        Public Function IsdifCalculoNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGConducciones.difCalculoColumn)
        End Function
        
        Public Function IslongitudNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGConducciones.longitudColumn)
        End Function
        
        Public Function IsdispersionNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGConducciones.dispersionColumn)
        End Function
        
        Public Function IsseSimulaNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGConducciones.seSimulaColumn)
        End Function
        
        Public Function IscoefHidraulNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGConducciones.coefHidraulColumn)
        End Function
        
        Public Function IsanchoExpHidraulNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGConducciones.anchoExpHidraulColumn)
        End Function
        
        Public Function IspteSoCoefHidaulNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGConducciones.pteSoCoefHidaulColumn)
        End Function
        
        Public Function IspteTrExpHidraulNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGConducciones.pteTrExpHidraulColumn)
        End Function
        
        Public Function IssalinInicioNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGConducciones.salinInicioColumn)
        End Function
        
        Public Function IssalinFinalNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGConducciones.salinFinalColumn)
        End Function
        
        Public Function IsSimulaContDifusaNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGConducciones.SimulaContDifusaColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_DGConduccionesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_DGConduccionesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_DGConduccionesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_DGConduccionesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_DGEmbalsesRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_DGEmbalses As MC_DGEmbalsesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_DGEmbalses = CType(Me.Table,MC_DGEmbalsesDataTable)
        End Sub
        
        Public Property gtCodOrigen() As Integer
            Get
                Return CType(Me(Me.tableMC_DGEmbalses.gtCodOrigenColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_DGEmbalses.gtCodOrigenColumn) = value
            End Set
        End Property
        
        Public Property NumCurvaDisp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGEmbalses.NumCurvaDispColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumCurvaDisp' in table 'MC_DGEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGEmbalses.NumCurvaDispColumn) = value
            End Set
        End Property
        
        Public Property ncQentEpi() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGEmbalses.ncQentEpiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ncQentEpi' in table 'MC_DGEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGEmbalses.ncQentEpiColumn) = value
            End Set
        End Property
        
        Public Property ncQsalEpi() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGEmbalses.ncQsalEpiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ncQsalEpi' in table 'MC_DGEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGEmbalses.ncQsalEpiColumn) = value
            End Set
        End Property
        
        Public Property ncTermoclina() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGEmbalses.ncTermoclinaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ncTermoclina' in table 'MC_DGEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGEmbalses.ncTermoclinaColumn) = value
            End Set
        End Property
        
        Public Property dispEpiHipo() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGEmbalses.dispEpiHipoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dispEpiHipo' in table 'MC_DGEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGEmbalses.dispEpiHipoColumn) = value
            End Set
        End Property
        
        Public Property fracEpiVIni() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGEmbalses.fracEpiVIniColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fracEpiVIni' in table 'MC_DGEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGEmbalses.fracEpiVIniColumn) = value
            End Set
        End Property
        
        Public Property fracQentEpi() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGEmbalses.fracQentEpiColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fracQentEpi' in table 'MC_DGEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGEmbalses.fracQentEpiColumn) = value
            End Set
        End Property
        
        Public Property fracQsalEpi() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGEmbalses.fracQsalEpiColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fracQsalEpi' in table 'MC_DGEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGEmbalses.fracQsalEpiColumn) = value
            End Set
        End Property
        
        Public Property valTermoclina() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGEmbalses.valTermoclinaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'valTermoclina' in table 'MC_DGEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGEmbalses.valTermoclinaColumn) = value
            End Set
        End Property
        
        Public Property intTpoCalculo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGEmbalses.intTpoCalculoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'intTpoCalculo' in table 'MC_DGEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGEmbalses.intTpoCalculoColumn) = value
            End Set
        End Property
        
        Public Property resParciales() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGEmbalses.resParcialesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'resParciales' in table 'MC_DGEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGEmbalses.resParcialesColumn) = value
            End Set
        End Property
        
        Public Property srEpilimnion() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGEmbalses.srEpilimnionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'srEpilimnion' in table 'MC_DGEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGEmbalses.srEpilimnionColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMC_DGEmbalses.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_DGEmbalses.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property srHipolimnion() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGEmbalses.srHipolimnionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'srHipolimnion' in table 'MC_DGEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGEmbalses.srHipolimnionColumn) = value
            End Set
        End Property
        
        Public Property SimulaFlujoSedimentos() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMC_DGEmbalses.SimulaFlujoSedimentosColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SimulaFlujoSedimentos' in table 'MC_DGEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_DGEmbalses.SimulaFlujoSedimentosColumn) = value
            End Set
        End Property
        
        Public Function IsNumCurvaDispNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGEmbalses.NumCurvaDispColumn)
        End Function
        
        Public Function IsncQentEpiNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGEmbalses.ncQentEpiColumn)
        End Function
        
        Public Function IsncQsalEpiNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGEmbalses.ncQsalEpiColumn)
        End Function
        
        Public Function IsncTermoclinaNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGEmbalses.ncTermoclinaColumn)
        End Function
        
        Public Function IsdispEpiHipoNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGEmbalses.dispEpiHipoColumn)
        End Function
        
        Public Function IsfracEpiVIniNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGEmbalses.fracEpiVIniColumn)
        End Function
        
        Public Function IsfracQentEpiNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGEmbalses.fracQentEpiColumn)
        End Function
        
        Public Function IsfracQsalEpiNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGEmbalses.fracQsalEpiColumn)
        End Function
        
        Public Function IsvalTermoclinaNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGEmbalses.valTermoclinaColumn)
        End Function
        
        Public Function IsintTpoCalculoNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGEmbalses.intTpoCalculoColumn)
        End Function
        
        Public Function IsresParcialesNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGEmbalses.resParcialesColumn)
        End Function
        
        Public Function IssrEpilimnionNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGEmbalses.srEpilimnionColumn)
        End Function
        
        Public Function IssrHipolimnionNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGEmbalses.srHipolimnionColumn)
        End Function
        
        Public Function IsSimulaFlujoSedimentosNull() As Boolean
            Return Me.IsNull(Me.tableMC_DGEmbalses.SimulaFlujoSedimentosColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_DGEmbalsesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_DGEmbalsesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_DGEmbalsesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_DGEmbalsesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_OxigenoDisueltoRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_OxigenoDisuelto As MC_OxigenoDisueltoDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_OxigenoDisuelto = CType(Me.Table,MC_OxigenoDisueltoDataTable)
        End Sub
        
        Public Property gtCodOrigen() As Integer
            Get
                Return CType(Me(Me.tableMC_OxigenoDisuelto.gtCodOrigenColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.gtCodOrigenColumn) = value
            End Set
        End Property
        
        Public Property ctteReairKA() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.ctteReairKAColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ctteReairKA' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.ctteReairKAColumn) = value
            End Set
        End Property
        
        Public Property ctteDegrMatOrgKd() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.ctteDegrMatOrgKdColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ctteDegrMatOrgKd' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.ctteDegrMatOrgKdColumn) = value
            End Set
        End Property
        
        Public Property ctteSedimMatOrgVsd() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.ctteSedimMatOrgVsdColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ctteSedimMatOrgVsd' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.ctteSedimMatOrgVsdColumn) = value
            End Set
        End Property
        
        Public Property ctteNitrifAmo() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.ctteNitrifAmoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ctteNitrifAmo' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.ctteNitrifAmoColumn) = value
            End Set
        End Property
        
        Public Property ctteDegrNitOrgKnoa() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.ctteDegrNitOrgKnoaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ctteDegrNitOrgKnoa' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.ctteDegrNitOrgKnoaColumn) = value
            End Set
        End Property
        
        Public Property ctteDesnitrif() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.ctteDesnitrifColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ctteDesnitrif' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.ctteDesnitrifColumn) = value
            End Set
        End Property
        
        Public Property VelSedimNitOrg() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.VelSedimNitOrgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VelSedimNitOrg' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.VelSedimNitOrgColumn) = value
            End Set
        End Property
        
        Public Property ctteDegrFosOrg() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.ctteDegrFosOrgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ctteDegrFosOrg' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.ctteDegrFosOrgColumn) = value
            End Set
        End Property
        
        Public Property velSedimFosOrg() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.velSedimFosOrgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'velSedimFosOrg' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.velSedimFosOrgColumn) = value
            End Set
        End Property
        
        Public Property ctteCrecimFito() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.ctteCrecimFitoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ctteCrecimFito' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.ctteCrecimFitoColumn) = value
            End Set
        End Property
        
        Public Property CtteRespirFito() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.CtteRespirFitoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CtteRespirFito' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.CtteRespirFitoColumn) = value
            End Set
        End Property
        
        Public Property Isat() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.IsatColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Isat' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.IsatColumn) = value
            End Set
        End Property
        
        Public Property Kfosf() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.KfosfColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Kfosf' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.KfosfColumn) = value
            End Set
        End Property
        
        Public Property AlfaFit() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.AlfaFitColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlfaFit' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.AlfaFitColumn) = value
            End Set
        End Property
        
        Public Property Ke() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.KeColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ke' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.KeColumn) = value
            End Set
        End Property
        
        Public Property ncVariacFotop() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.ncVariacFotopColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ncVariacFotop' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.ncVariacFotopColumn) = value
            End Set
        End Property
        
        Public Property Fotoperiodo() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.FotoperiodoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fotoperiodo' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.FotoperiodoColumn) = value
            End Set
        End Property
        
        Public Property ncVariacRadAtm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.ncVariacRadAtmColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ncVariacRadAtm' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.ncVariacRadAtmColumn) = value
            End Set
        End Property
        
        Public Property radiacMedia() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.radiacMediaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'radiacMedia' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.radiacMediaColumn) = value
            End Set
        End Property
        
        Public Property velocViento() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.velocVientoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'velocViento' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.velocVientoColumn) = value
            End Set
        End Property
        
        Public Property ncVariacVelocVto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.ncVariacVelocVtoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ncVariacVelocVto' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.ncVariacVelocVtoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMC_OxigenoDisuelto.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property VelSedimFito() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_OxigenoDisuelto.VelSedimFitoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VelSedimFito' in table 'MC_OxigenoDisuelto' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_OxigenoDisuelto.VelSedimFitoColumn) = value
            End Set
        End Property
        
        Public Function IsctteReairKANull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.ctteReairKAColumn)
        End Function
        
        Public Function IsctteDegrMatOrgKdNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.ctteDegrMatOrgKdColumn)
        End Function
        
        Public Function IsctteSedimMatOrgVsdNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.ctteSedimMatOrgVsdColumn)
        End Function
        
        Public Function IsctteNitrifAmoNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.ctteNitrifAmoColumn)
        End Function
        
        Public Function IsctteDegrNitOrgKnoaNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.ctteDegrNitOrgKnoaColumn)
        End Function
        
        Public Function IsctteDesnitrifNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.ctteDesnitrifColumn)
        End Function
        
        Public Function IsVelSedimNitOrgNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.VelSedimNitOrgColumn)
        End Function
        
        Public Function IsctteDegrFosOrgNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.ctteDegrFosOrgColumn)
        End Function
        
        Public Function IsvelSedimFosOrgNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.velSedimFosOrgColumn)
        End Function
        
        Public Function IsctteCrecimFitoNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.ctteCrecimFitoColumn)
        End Function
        
        Public Function IsCtteRespirFitoNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.CtteRespirFitoColumn)
        End Function
        
        Public Function IsIsatNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.IsatColumn)
        End Function
        
        Public Function IsKfosfNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.KfosfColumn)
        End Function
        
        Public Function IsAlfaFitNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.AlfaFitColumn)
        End Function
        
        Public Function IsKeNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.KeColumn)
        End Function
        
        Public Function IsncVariacFotopNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.ncVariacFotopColumn)
        End Function
        
        Public Function IsFotoperiodoNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.FotoperiodoColumn)
        End Function
        
        Public Function IsncVariacRadAtmNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.ncVariacRadAtmColumn)
        End Function
        
        Public Function IsradiacMediaNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.radiacMediaColumn)
        End Function
        
        Public Function IsvelocVientoNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.velocVientoColumn)
        End Function
        
        Public Function IsncVariacVelocVtoNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.ncVariacVelocVtoColumn)
        End Function
        
        Public Function IsVelSedimFitoNull() As Boolean
            Return Me.IsNull(Me.tableMC_OxigenoDisuelto.VelSedimFitoColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_OxigenoDisueltoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_OxigenoDisueltoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_OxigenoDisueltoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_OxigenoDisueltoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_TAuxCargaContDifusaRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_TAuxCargaContDifusa As MC_TAuxCargaContDifusaDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_TAuxCargaContDifusa = CType(Me.Table,MC_TAuxCargaContDifusaDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMC_TAuxCargaContDifusa.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_TAuxCargaContDifusa.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property codOrigen() As Integer
            Get
                Return CType(Me(Me.tableMC_TAuxCargaContDifusa.codOrigenColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_TAuxCargaContDifusa.codOrigenColumn) = value
            End Set
        End Property
        
        Public Property TipoContam() As Integer
            Get
                Return CType(Me(Me.tableMC_TAuxCargaContDifusa.TipoContamColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_TAuxCargaContDifusa.TipoContamColumn) = value
            End Set
        End Property
        
        Public Property carga() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_TAuxCargaContDifusa.cargaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'carga' in table 'MC_TAuxCargaContDifusa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_TAuxCargaContDifusa.cargaColumn) = value
            End Set
        End Property
        
        Public Property Contaminante() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_TAuxCargaContDifusa.ContaminanteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contaminante' in table 'MC_TAuxCargaContDifusa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_TAuxCargaContDifusa.ContaminanteColumn) = value
            End Set
        End Property
        
        Public Function IscargaNull() As Boolean
            Return Me.IsNull(Me.tableMC_TAuxCargaContDifusa.cargaColumn)
        End Function
        
        Public Function IsContaminanteNull() As Boolean
            Return Me.IsNull(Me.tableMC_TAuxCargaContDifusa.ContaminanteColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_TAuxCargaContDifusaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_TAuxCargaContDifusaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_TAuxCargaContDifusaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_TAuxCargaContDifusaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_TAuxTablasRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_TAuxTablas As MC_TAuxTablasDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_TAuxTablas = CType(Me.Table,MC_TAuxTablasDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_TAuxTablas.CodEscenarioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodEscenario' in table 'MC_TAuxTablas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_TAuxTablas.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property Tabla() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_TAuxTablas.TablaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tabla' in table 'MC_TAuxTablas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_TAuxTablas.TablaColumn) = value
            End Set
        End Property
        
        Public Function IsCodEscenarioNull() As Boolean
            Return Me.IsNull(Me.tableMC_TAuxTablas.CodEscenarioColumn)
        End Function
        
        Public Function IsTablaNull() As Boolean
            Return Me.IsNull(Me.tableMC_TAuxTablas.TablaColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_TAuxTablasRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_TAuxTablasRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_TAuxTablasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_TAuxTablasRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_TemperaturaRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_Temperatura As MC_TemperaturaDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_Temperatura = CType(Me.Table,MC_TemperaturaDataTable)
        End Sub
        
        Public Property gtCodOrigen() As Integer
            Get
                Return CType(Me(Me.tableMC_Temperatura.gtCodOrigenColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_Temperatura.gtCodOrigenColumn) = value
            End Set
        End Property
        
        Public Property tempBase() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_Temperatura.tempBaseColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tempBase' in table 'MC_Temperatura' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Temperatura.tempBaseColumn) = value
            End Set
        End Property
        
        Public Property CoefIntercCalor() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_Temperatura.CoefIntercCalorColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CoefIntercCalor' in table 'MC_Temperatura' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Temperatura.CoefIntercCalorColumn) = value
            End Set
        End Property
        
        Public Property numeroCurva() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_Temperatura.numeroCurvaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numeroCurva' in table 'MC_Temperatura' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Temperatura.numeroCurvaColumn) = value
            End Set
        End Property
        
        Public Property EpiHipolimnion() As Boolean
            Get
                Return CType(Me(Me.tableMC_Temperatura.EpiHipolimnionColumn),Boolean)
            End Get
            Set
                Me(Me.tableMC_Temperatura.EpiHipolimnionColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMC_Temperatura.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_Temperatura.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property HSW() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_Temperatura.HSWColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HSW' in table 'MC_Temperatura' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Temperatura.HSWColumn) = value
            End Set
        End Property
        
        Public Property HumRel() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_Temperatura.HumRelColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HumRel' in table 'MC_Temperatura' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Temperatura.HumRelColumn) = value
            End Set
        End Property
        
        Public Property KeLum() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_Temperatura.KeLumColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KeLum' in table 'MC_Temperatura' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Temperatura.KeLumColumn) = value
            End Set
        End Property
        
        Public Property Nub() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_Temperatura.NubColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nub' in table 'MC_Temperatura' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Temperatura.NubColumn) = value
            End Set
        End Property
        
        Public Property Taire() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_Temperatura.TaireColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Taire' in table 'MC_Temperatura' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Temperatura.TaireColumn) = value
            End Set
        End Property
        
        Public Property VelViento() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_Temperatura.VelVientoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VelViento' in table 'MC_Temperatura' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Temperatura.VelVientoColumn) = value
            End Set
        End Property
        
        Public Property ncHSW() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_Temperatura.ncHSWColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ncHSW' in table 'MC_Temperatura' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Temperatura.ncHSWColumn) = value
            End Set
        End Property
        
        Public Property ncHumRel() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_Temperatura.ncHumRelColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ncHumRel' in table 'MC_Temperatura' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Temperatura.ncHumRelColumn) = value
            End Set
        End Property
        
        Public Property ncNub() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_Temperatura.ncNubColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ncNub' in table 'MC_Temperatura' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Temperatura.ncNubColumn) = value
            End Set
        End Property
        
        Public Property ncTaire() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_Temperatura.ncTaireColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ncTaire' in table 'MC_Temperatura' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Temperatura.ncTaireColumn) = value
            End Set
        End Property
        
        Public Property ncVelViento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_Temperatura.ncVelVientoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ncVelViento' in table 'MC_Temperatura' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Temperatura.ncVelVientoColumn) = value
            End Set
        End Property
        
        Public Function IstempBaseNull() As Boolean
            Return Me.IsNull(Me.tableMC_Temperatura.tempBaseColumn)
        End Function
        
        Public Function IsCoefIntercCalorNull() As Boolean
            Return Me.IsNull(Me.tableMC_Temperatura.CoefIntercCalorColumn)
        End Function
        
        Public Function IsnumeroCurvaNull() As Boolean
            Return Me.IsNull(Me.tableMC_Temperatura.numeroCurvaColumn)
        End Function
        
        Public Function IsHSWNull() As Boolean
            Return Me.IsNull(Me.tableMC_Temperatura.HSWColumn)
        End Function
        
        Public Function IsHumRelNull() As Boolean
            Return Me.IsNull(Me.tableMC_Temperatura.HumRelColumn)
        End Function
        
        Public Function IsKeLumNull() As Boolean
            Return Me.IsNull(Me.tableMC_Temperatura.KeLumColumn)
        End Function
        
        Public Function IsNubNull() As Boolean
            Return Me.IsNull(Me.tableMC_Temperatura.NubColumn)
        End Function
        
        Public Function IsTaireNull() As Boolean
            Return Me.IsNull(Me.tableMC_Temperatura.TaireColumn)
        End Function
        
        Public Function IsVelVientoNull() As Boolean
            Return Me.IsNull(Me.tableMC_Temperatura.VelVientoColumn)
        End Function
        
        Public Function IsncHSWNull() As Boolean
            Return Me.IsNull(Me.tableMC_Temperatura.ncHSWColumn)
        End Function
        
        Public Function IsncHumRelNull() As Boolean
            Return Me.IsNull(Me.tableMC_Temperatura.ncHumRelColumn)
        End Function
        
        Public Function IsncNubNull() As Boolean
            Return Me.IsNull(Me.tableMC_Temperatura.ncNubColumn)
        End Function
        
        Public Function IsncTaireNull() As Boolean
            Return Me.IsNull(Me.tableMC_Temperatura.ncTaireColumn)
        End Function
        
        Public Function IsncVelVientoNull() As Boolean
            Return Me.IsNull(Me.tableMC_Temperatura.ncVelVientoColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_TemperaturaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_TemperaturaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_TemperaturaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_TemperaturaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MCDatosGeneralesContaminantesRow
        Inherits Global.System.Data.DataRow
        
        Private tableMCDatosGeneralesContaminantes As MCDatosGeneralesContaminantesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMCDatosGeneralesContaminantes = CType(Me.Table,MCDatosGeneralesContaminantesDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMCDatosGeneralesContaminantes.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMCDatosGeneralesContaminantes.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property IdCont() As Integer
            Get
                Return CType(Me(Me.tableMCDatosGeneralesContaminantes.IdContColumn),Integer)
            End Get
            Set
                Me(Me.tableMCDatosGeneralesContaminantes.IdContColumn) = value
            End Set
        End Property
        
        Public Property NombreContaminante() As String
            Get
                Try 
                    Return CType(Me(Me.tableMCDatosGeneralesContaminantes.NombreContaminanteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreContaminante' in table 'MCDatosGeneralesContaminantes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCDatosGeneralesContaminantes.NombreContaminanteColumn) = value
            End Set
        End Property
        
        Public Property ValorTectaContaminante() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMCDatosGeneralesContaminantes.ValorTectaContaminanteColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValorTectaContaminante' in table 'MCDatosGeneralesContaminantes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCDatosGeneralesContaminantes.ValorTectaContaminanteColumn) = value
            End Set
        End Property
        
        Public Function IsNombreContaminanteNull() As Boolean
            Return Me.IsNull(Me.tableMCDatosGeneralesContaminantes.NombreContaminanteColumn)
        End Function
        
        Public Function IsValorTectaContaminanteNull() As Boolean
            Return Me.IsNull(Me.tableMCDatosGeneralesContaminantes.ValorTectaContaminanteColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MCDatosGeneralesContaminantesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MCDatosGeneralesContaminantesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MCDatosGeneralesContaminantesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MCDatosGeneralesContaminantesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_ContaminantesArbitrariosRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_ContaminantesArbitrarios As MC_ContaminantesArbitrariosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_ContaminantesArbitrarios = CType(Me.Table,MC_ContaminantesArbitrariosDataTable)
        End Sub
        
        Public Property gtCodOrigen() As Integer
            Get
                Return CType(Me(Me.tableMC_ContaminantesArbitrarios.gtCodOrigenColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_ContaminantesArbitrarios.gtCodOrigenColumn) = value
            End Set
        End Property
        
        Public Property codCtte() As Integer
            Get
                Return CType(Me(Me.tableMC_ContaminantesArbitrarios.codCtteColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_ContaminantesArbitrarios.codCtteColumn) = value
            End Set
        End Property
        
        Public Property Contaminante() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_ContaminantesArbitrarios.ContaminanteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contaminante' in table 'MC_ContaminantesArbitrarios' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ContaminantesArbitrarios.ContaminanteColumn) = value
            End Set
        End Property
        
        Public Property ctteDegradacion() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_ContaminantesArbitrarios.ctteDegradacionColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ctteDegradacion' in table 'MC_ContaminantesArbitrarios' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ContaminantesArbitrarios.ctteDegradacionColumn) = value
            End Set
        End Property
        
        Public Property velocSediment() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_ContaminantesArbitrarios.velocSedimentColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'velocSediment' in table 'MC_ContaminantesArbitrarios' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ContaminantesArbitrarios.velocSedimentColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMC_ContaminantesArbitrarios.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_ContaminantesArbitrarios.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Function IsContaminanteNull() As Boolean
            Return Me.IsNull(Me.tableMC_ContaminantesArbitrarios.ContaminanteColumn)
        End Function
        
        Public Function IsctteDegradacionNull() As Boolean
            Return Me.IsNull(Me.tableMC_ContaminantesArbitrarios.ctteDegradacionColumn)
        End Function
        
        Public Function IsvelocSedimentNull() As Boolean
            Return Me.IsNull(Me.tableMC_ContaminantesArbitrarios.velocSedimentColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_ContaminantesArbitrariosRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_ContaminantesArbitrariosRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_ContaminantesArbitrariosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_ContaminantesArbitrariosRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ElementosTiposRow
        Inherits Global.System.Data.DataRow
        
        Private tableElementosTipos As ElementosTiposDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableElementosTipos = CType(Me.Table,ElementosTiposDataTable)
        End Sub
        
        Public Property CodTipoElem() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableElementosTipos.CodTipoElemColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodTipoElem' in table 'ElementosTipos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementosTipos.CodTipoElemColumn) = value
            End Set
        End Property
        
        Public Property Nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementosTipos.NombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nombre' in table 'ElementosTipos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementosTipos.NombreColumn) = value
            End Set
        End Property
        
        Public Function IsCodTipoElemNull() As Boolean
            Return Me.IsNull(Me.tableElementosTipos.CodTipoElemColumn)
        End Function
        
        Public Function IsNombreNull() As Boolean
            Return Me.IsNull(Me.tableElementosTipos.NombreColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class ElementosTiposRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ElementosTiposRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ElementosTiposRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ElementosTiposRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_ContaminacionDifusaRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_ContaminacionDifusa As MC_ContaminacionDifusaDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_ContaminacionDifusa = CType(Me.Table,MC_ContaminacionDifusaDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMC_ContaminacionDifusa.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_ContaminacionDifusa.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property codOrigen() As Integer
            Get
                Return CType(Me(Me.tableMC_ContaminacionDifusa.codOrigenColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_ContaminacionDifusa.codOrigenColumn) = value
            End Set
        End Property
        
        Public Property TipoContam() As Integer
            Get
                Return CType(Me(Me.tableMC_ContaminacionDifusa.TipoContamColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_ContaminacionDifusa.TipoContamColumn) = value
            End Set
        End Property
        
        Public Property Contaminante() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_ContaminacionDifusa.ContaminanteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contaminante' in table 'MC_ContaminacionDifusa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ContaminacionDifusa.ContaminanteColumn) = value
            End Set
        End Property
        
        Public Property carga() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_ContaminacionDifusa.cargaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'carga' in table 'MC_ContaminacionDifusa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ContaminacionDifusa.cargaColumn) = value
            End Set
        End Property
        
        Public Function IsContaminanteNull() As Boolean
            Return Me.IsNull(Me.tableMC_ContaminacionDifusa.ContaminanteColumn)
        End Function
        
        Public Function IscargaNull() As Boolean
            Return Me.IsNull(Me.tableMC_ContaminacionDifusa.cargaColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_ContaminacionDifusaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_ContaminacionDifusaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_ContaminacionDifusaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_ContaminacionDifusaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AcuifAEPozosRow
        Inherits Global.System.Data.DataRow
        
        Private tableAcuifAEPozos As AcuifAEPozosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAcuifAEPozos = CType(Me.Table,AcuifAEPozosDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableAcuifAEPozos.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableAcuifAEPozos.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodAcu() As Integer
            Get
                Return CType(Me(Me.tableAcuifAEPozos.CodAcuColumn),Integer)
            End Get
            Set
                Me(Me.tableAcuifAEPozos.CodAcuColumn) = value
            End Set
        End Property
        
        Public Property CODAcElem() As Integer
            Get
                Return CType(Me(Me.tableAcuifAEPozos.CODAcElemColumn),Integer)
            End Get
            Set
                Me(Me.tableAcuifAEPozos.CODAcElemColumn) = value
            End Set
        End Property
        
        Public Property x() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuifAEPozos.xColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'x' in table 'AcuifAEPozos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuifAEPozos.xColumn) = value
            End Set
        End Property
        
        Public Property y() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuifAEPozos.yColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'y' in table 'AcuifAEPozos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuifAEPozos.yColumn) = value
            End Set
        End Property
        
        Public Property valor() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuifAEPozos.valorColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'valor' in table 'AcuifAEPozos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuifAEPozos.valorColumn) = value
            End Set
        End Property
        
        Public Function IsxNull() As Boolean
            Return Me.IsNull(Me.tableAcuifAEPozos.xColumn)
        End Function
        
        Public Function IsyNull() As Boolean
            Return Me.IsNull(Me.tableAcuifAEPozos.yColumn)
        End Function
        
        Public Function IsvalorNull() As Boolean
            Return Me.IsNull(Me.tableAcuifAEPozos.valorColumn)
        End Function
        
        Public Sub SetvalorNull()
            Me(Me.tableAcuifAEPozos.valorColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class AcuifAEPozosRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AcuifAEPozosRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As AcuifAEPozosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As AcuifAEPozosRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_CondInicialRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_CondInicial As MC_CondInicialDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_CondInicial = CType(Me.Table,MC_CondInicialDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMC_CondInicial.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_CondInicial.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property codOrigen() As Integer
            Get
                Return CType(Me(Me.tableMC_CondInicial.codOrigenColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_CondInicial.codOrigenColumn) = value
            End Set
        End Property
        
        Public Property TipoContam() As Integer
            Get
                Return CType(Me(Me.tableMC_CondInicial.TipoContamColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_CondInicial.TipoContamColumn) = value
            End Set
        End Property
        
        Public Property carga1() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_CondInicial.carga1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'carga1' in table 'MC_CondInicial' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_CondInicial.carga1Column) = value
            End Set
        End Property
        
        Public Property cargaHipo() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_CondInicial.cargaHipoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cargaHipo' in table 'MC_CondInicial' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_CondInicial.cargaHipoColumn) = value
            End Set
        End Property
        
        Public Property Contaminante() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_CondInicial.ContaminanteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contaminante' in table 'MC_CondInicial' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_CondInicial.ContaminanteColumn) = value
            End Set
        End Property
        
        Public Function Iscarga1Null() As Boolean
            Return Me.IsNull(Me.tableMC_CondInicial.carga1Column)
        End Function
        
        Public Function IscargaHipoNull() As Boolean
            Return Me.IsNull(Me.tableMC_CondInicial.cargaHipoColumn)
        End Function
        
        Public Function IsContaminanteNull() As Boolean
            Return Me.IsNull(Me.tableMC_CondInicial.ContaminanteColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_CondInicialRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_CondInicialRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_CondInicialRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_CondInicialRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AcuifMatrizdePasoRow
        Inherits Global.System.Data.DataRow
        
        Private tableAcuifMatrizdePaso As AcuifMatrizdePasoDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAcuifMatrizdePaso = CType(Me.Table,AcuifMatrizdePasoDataTable)
        End Sub
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableAcuifMatrizdePaso.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableAcuifMatrizdePaso.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableAcuifMatrizdePaso.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableAcuifMatrizdePaso.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CODAcElem() As Integer
            Get
                Return CType(Me(Me.tableAcuifMatrizdePaso.CODAcElemColumn),Integer)
            End Get
            Set
                Me(Me.tableAcuifMatrizdePaso.CODAcElemColumn) = value
            End Set
        End Property
        
        Public Property IndiceAutoValor() As Integer
            Get
                Return CType(Me(Me.tableAcuifMatrizdePaso.IndiceAutoValorColumn),Integer)
            End Get
            Set
                Me(Me.tableAcuifMatrizdePaso.IndiceAutoValorColumn) = value
            End Set
        End Property
        
        Public Property Valor() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAcuifMatrizdePaso.ValorColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor' in table 'AcuifMatrizdePaso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAcuifMatrizdePaso.ValorColumn) = value
            End Set
        End Property
        
        Public Property Indice2() As Integer
            Get
                Return CType(Me(Me.tableAcuifMatrizdePaso.Indice2Column),Integer)
            End Get
            Set
                Me(Me.tableAcuifMatrizdePaso.Indice2Column) = value
            End Set
        End Property
        
        Public Function IsValorNull() As Boolean
            Return Me.IsNull(Me.tableAcuifMatrizdePaso.ValorColumn)
        End Function
        
        Public Sub SetValorNull()
            Me(Me.tableAcuifMatrizdePaso.ValorColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class AcuifMatrizdePasoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AcuifMatrizdePasoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As AcuifMatrizdePasoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As AcuifMatrizdePasoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TAuxAccElemRow
        Inherits Global.System.Data.DataRow
        
        Private tableTAuxAccElem As TAuxAccElemDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTAuxAccElem = CType(Me.Table,TAuxAccElemDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableTAuxAccElem.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxAccElem.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodAcu() As Integer
            Get
                Return CType(Me(Me.tableTAuxAccElem.CodAcuColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxAccElem.CodAcuColumn) = value
            End Set
        End Property
        
        Public Property CODAcElem() As Integer
            Get
                Return CType(Me(Me.tableTAuxAccElem.CODAcElemColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxAccElem.CODAcElemColumn) = value
            End Set
        End Property
        
        Public Property NOMBRE() As String
            Get
                Try 
                    Return CType(Me(Me.tableTAuxAccElem.NOMBREColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NOMBRE' in table 'TAuxAccElem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxAccElem.NOMBREColumn) = value
            End Set
        End Property
        
        Public Property TipoAE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTAuxAccElem.TipoAEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoAE' in table 'TAuxAccElem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxAccElem.TipoAEColumn) = value
            End Set
        End Property
        
        Public Property XG() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTAuxAccElem.XGColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'XG' in table 'TAuxAccElem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxAccElem.XGColumn) = value
            End Set
        End Property
        
        Public Property YG() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTAuxAccElem.YGColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YG' in table 'TAuxAccElem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxAccElem.YGColumn) = value
            End Set
        End Property
        
        Public Property Lx() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTAuxAccElem.LxColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lx' in table 'TAuxAccElem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxAccElem.LxColumn) = value
            End Set
        End Property
        
        Public Property Ly() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTAuxAccElem.LyColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ly' in table 'TAuxAccElem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxAccElem.LyColumn) = value
            End Set
        End Property
        
        Public Function IsNOMBRENull() As Boolean
            Return Me.IsNull(Me.tableTAuxAccElem.NOMBREColumn)
        End Function
        
        Public Function IsTipoAENull() As Boolean
            Return Me.IsNull(Me.tableTAuxAccElem.TipoAEColumn)
        End Function
        
        Public Function IsXGNull() As Boolean
            Return Me.IsNull(Me.tableTAuxAccElem.XGColumn)
        End Function
        
        Public Function IsYGNull() As Boolean
            Return Me.IsNull(Me.tableTAuxAccElem.YGColumn)
        End Function
        
        Public Function IsLxNull() As Boolean
            Return Me.IsNull(Me.tableTAuxAccElem.LxColumn)
        End Function
        
        Public Function IsLyNull() As Boolean
            Return Me.IsNull(Me.tableTAuxAccElem.LyColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TAuxAccElemRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TAuxAccElemRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TAuxAccElemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TAuxAccElemRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_TAuxArchivosRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_TAuxArchivos As MC_TAuxArchivosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_TAuxArchivos = CType(Me.Table,MC_TAuxArchivosDataTable)
        End Sub
        
        Public Property CodDato() As Integer
            Get
                Return CType(Me(Me.tableMC_TAuxArchivos.CodDatoColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_TAuxArchivos.CodDatoColumn) = value
            End Set
        End Property
        
        Public Property Columna() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_TAuxArchivos.ColumnaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Columna' in table 'MC_TAuxArchivos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_TAuxArchivos.ColumnaColumn) = value
            End Set
        End Property
        
        Public Property Titulo() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_TAuxArchivos.TituloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Titulo' in table 'MC_TAuxArchivos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_TAuxArchivos.TituloColumn) = value
            End Set
        End Property
        
        Public Property TipoDato() As Integer
            Get
                Return CType(Me(Me.tableMC_TAuxArchivos.TipoDatoColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_TAuxArchivos.TipoDatoColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMC_TAuxArchivos.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_TAuxArchivos.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Function IsColumnaNull() As Boolean
            Return Me.IsNull(Me.tableMC_TAuxArchivos.ColumnaColumn)
        End Function
        
        Public Function IsTituloNull() As Boolean
            Return Me.IsNull(Me.tableMC_TAuxArchivos.TituloColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_TAuxArchivosRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_TAuxArchivosRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_TAuxArchivosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_TAuxArchivosRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_alarmasRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_alarmas As MC_alarmasDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_alarmas = CType(Me.Table,MC_alarmasDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMC_alarmas.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_alarmas.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodOrigen() As Integer
            Get
                Return CType(Me(Me.tableMC_alarmas.CodOrigenColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_alarmas.CodOrigenColumn) = value
            End Set
        End Property
        
        Public Property codElemMide() As Integer
            Get
                Return CType(Me(Me.tableMC_alarmas.codElemMideColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_alarmas.codElemMideColumn) = value
            End Set
        End Property
        
        Public Property nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_alarmas.nombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombre' in table 'MC_alarmas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_alarmas.nombreColumn) = value
            End Set
        End Property
        
        Public Property tipo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMC_alarmas.tipoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipo' in table 'MC_alarmas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_alarmas.tipoColumn) = value
            End Set
        End Property
        
        Public Function IsnombreNull() As Boolean
            Return Me.IsNull(Me.tableMC_alarmas.nombreColumn)
        End Function
        
        Public Function IstipoNull() As Boolean
            Return Me.IsNull(Me.tableMC_alarmas.tipoColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_alarmasRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_alarmasRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_alarmasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_alarmasRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_TAuxUmbralAlarmaRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_TAuxUmbralAlarma As MC_TAuxUmbralAlarmaDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_TAuxUmbralAlarma = CType(Me.Table,MC_TAuxUmbralAlarmaDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMC_TAuxUmbralAlarma.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_TAuxUmbralAlarma.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodOrigen() As Integer
            Get
                Return CType(Me(Me.tableMC_TAuxUmbralAlarma.CodOrigenColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_TAuxUmbralAlarma.CodOrigenColumn) = value
            End Set
        End Property
        
        Public Property TipoContam() As Integer
            Get
                Return CType(Me(Me.tableMC_TAuxUmbralAlarma.TipoContamColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_TAuxUmbralAlarma.TipoContamColumn) = value
            End Set
        End Property
        
        Public Property umbral() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMC_TAuxUmbralAlarma.umbralColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'umbral' in table 'MC_TAuxUmbralAlarma' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_TAuxUmbralAlarma.umbralColumn) = value
            End Set
        End Property
        
        Public Function IsumbralNull() As Boolean
            Return Me.IsNull(Me.tableMC_TAuxUmbralAlarma.umbralColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_TAuxUmbralAlarmaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_TAuxUmbralAlarmaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_TAuxUmbralAlarmaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_TAuxUmbralAlarmaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ResulAnualRow
        Inherits Global.System.Data.DataRow
        
        Private tableResulAnual As ResulAnualDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResulAnual = CType(Me.Table,ResulAnualDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResulAnual.CodEscenarioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodEscenario' in table 'ResulAnual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResulAnual.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResulAnual.CodElementoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodElemento' in table 'ResulAnual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResulAnual.CodElementoColumn) = value
            End Set
        End Property
        
        Public Function IsCodEscenarioNull() As Boolean
            Return Me.IsNull(Me.tableResulAnual.CodEscenarioColumn)
        End Function
        
        Public Function IsCodElementoNull() As Boolean
            Return Me.IsNull(Me.tableResulAnual.CodElementoColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class ResulAnualRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ResulAnualRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ResulAnualRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ResulAnualRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ResulMensualHistorRow
        Inherits Global.System.Data.DataRow
        
        Private tableResulMensualHistor As ResulMensualHistorDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResulMensualHistor = CType(Me.Table,ResulMensualHistorDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResulMensualHistor.CodEscenarioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodEscenario' in table 'ResulMensualHistor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResulMensualHistor.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResulMensualHistor.CodElementoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodElemento' in table 'ResulMensualHistor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResulMensualHistor.CodElementoColumn) = value
            End Set
        End Property
        
        Public Function IsCodEscenarioNull() As Boolean
            Return Me.IsNull(Me.tableResulMensualHistor.CodEscenarioColumn)
        End Function
        
        Public Function IsCodElementoNull() As Boolean
            Return Me.IsNull(Me.tableResulMensualHistor.CodElementoColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class ResulMensualHistorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ResulMensualHistorRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ResulMensualHistorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ResulMensualHistorRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ResulMensualMedioRow
        Inherits Global.System.Data.DataRow
        
        Private tableResulMensualMedio As ResulMensualMedioDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResulMensualMedio = CType(Me.Table,ResulMensualMedioDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResulMensualMedio.CodEscenarioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodEscenario' in table 'ResulMensualMedio' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResulMensualMedio.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResulMensualMedio.CodElementoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodElemento' in table 'ResulMensualMedio' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResulMensualMedio.CodElementoColumn) = value
            End Set
        End Property
        
        Public Function IsCodEscenarioNull() As Boolean
            Return Me.IsNull(Me.tableResulMensualMedio.CodEscenarioColumn)
        End Function
        
        Public Function IsCodElementoNull() As Boolean
            Return Me.IsNull(Me.tableResulMensualMedio.CodElementoColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class ResulMensualMedioRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ResulMensualMedioRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ResulMensualMedioRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ResulMensualMedioRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ArchivosSimulacionRow
        Inherits Global.System.Data.DataRow
        
        Private tableArchivosSimulacion As ArchivosSimulacionDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableArchivosSimulacion = CType(Me.Table,ArchivosSimulacionDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableArchivosSimulacion.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableArchivosSimulacion.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property ArchFis() As String
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.ArchFisColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchFis' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.ArchFisColumn) = value
            End Set
        End Property
        
        Public Property ArchEco() As String
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.ArchEcoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchEco' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.ArchEcoColumn) = value
            End Set
        End Property
        
        Public Property ArchEva() As String
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.ArchEvaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchEva' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.ArchEvaColumn) = value
            End Set
        End Property
        
        Public Property ArchCost() As String
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.ArchCostColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchCost' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.ArchCostColumn) = value
            End Set
        End Property
        
        Public Property ArchAnu() As String
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.ArchAnuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchAnu' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.ArchAnuColumn) = value
            End Set
        End Property
        
        Public Property ArchRes() As String
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.ArchResColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchRes' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.ArchResColumn) = value
            End Set
        End Property
        
        Public Property ArchIGR() As String
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.ArchIGRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchIGR' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.ArchIGRColumn) = value
            End Set
        End Property
        
        Public Property ArchBal() As String
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.ArchBalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchBal' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.ArchBalColumn) = value
            End Set
        End Property
        
        Public Property ArchObj() As String
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.ArchObjColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchObj' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.ArchObjColumn) = value
            End Set
        End Property
        
        Public Property MesInicial() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.MesInicialColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MesInicial' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.MesInicialColumn) = value
            End Set
        End Property
        
        Public Property IndEco() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.IndEcoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndEco' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.IndEcoColumn) = value
            End Set
        End Property
        
        Public Property IndResul() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.IndResulColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndResul' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.IndResulColumn) = value
            End Set
        End Property
        
        Public Property IndGraf() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.IndGrafColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndGraf' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.IndGrafColumn) = value
            End Set
        End Property
        
        Public Property IndBal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.IndBalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndBal' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.IndBalColumn) = value
            End Set
        End Property
        
        Public Property IndObj() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.IndObjColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndObj' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.IndObjColumn) = value
            End Set
        End Property
        
        Public Property RKArchSimrisk() As String
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.RKArchSimriskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RKArchSimrisk' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.RKArchSimriskColumn) = value
            End Set
        End Property
        
        Public Property RKArchGenesis() As String
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.RKArchGenesisColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RKArchGenesis' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.RKArchGenesisColumn) = value
            End Set
        End Property
        
        Public Property RKArchBDApo() As String
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.RKArchBDApoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RKArchBDApo' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.RKArchBDApoColumn) = value
            End Set
        End Property
        
        Public Property RKArchBDVol() As String
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.RKArchBDVolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RKArchBDVol' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.RKArchBDVolColumn) = value
            End Set
        End Property
        
        Public Property RKArchBDAcu() As String
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.RKArchBDAcuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RKArchBDAcu' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.RKArchBDAcuColumn) = value
            End Set
        End Property
        
        Public Property RKMesInicioSimulacion() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.RKMesInicioSimulacionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RKMesInicioSimulacion' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.RKMesInicioSimulacionColumn) = value
            End Set
        End Property
        
        Public Property RKAnioInicioSimulacion() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.RKAnioInicioSimulacionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RKAnioInicioSimulacion' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.RKAnioInicioSimulacionColumn) = value
            End Set
        End Property
        
        Public Property RKMesesSimulacion() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.RKMesesSimulacionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RKMesesSimulacion' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.RKMesesSimulacionColumn) = value
            End Set
        End Property
        
        Public Property RKNumeroSimulaciones() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.RKNumeroSimulacionesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RKNumeroSimulaciones' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.RKNumeroSimulacionesColumn) = value
            End Set
        End Property
        
        Public Property RKProbExcedenciaPunteo() As Double
            Get
                Try 
                    Return CType(Me(Me.tableArchivosSimulacion.RKProbExcedenciaPunteoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RKProbExcedenciaPunteo' in table 'ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArchivosSimulacion.RKProbExcedenciaPunteoColumn) = value
            End Set
        End Property
        
        Public Function IsArchFisNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.ArchFisColumn)
        End Function
        
        Public Function IsArchEcoNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.ArchEcoColumn)
        End Function
        
        Public Function IsArchEvaNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.ArchEvaColumn)
        End Function
        
        Public Function IsArchCostNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.ArchCostColumn)
        End Function
        
        Public Function IsArchAnuNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.ArchAnuColumn)
        End Function
        
        Public Function IsArchResNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.ArchResColumn)
        End Function
        
        Public Function IsArchIGRNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.ArchIGRColumn)
        End Function
        
        Public Function IsArchBalNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.ArchBalColumn)
        End Function
        
        Public Function IsArchObjNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.ArchObjColumn)
        End Function
        
        Public Function IsMesInicialNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.MesInicialColumn)
        End Function
        
        Public Function IsIndEcoNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.IndEcoColumn)
        End Function
        
        Public Function IsIndResulNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.IndResulColumn)
        End Function
        
        Public Function IsIndGrafNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.IndGrafColumn)
        End Function
        
        Public Function IsIndBalNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.IndBalColumn)
        End Function
        
        Public Function IsIndObjNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.IndObjColumn)
        End Function
        
        Public Function IsRKArchSimriskNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.RKArchSimriskColumn)
        End Function
        
        Public Function IsRKArchGenesisNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.RKArchGenesisColumn)
        End Function
        
        Public Function IsRKArchBDApoNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.RKArchBDApoColumn)
        End Function
        
        Public Function IsRKArchBDVolNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.RKArchBDVolColumn)
        End Function
        
        Public Function IsRKArchBDAcuNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.RKArchBDAcuColumn)
        End Function
        
        Public Function IsRKMesInicioSimulacionNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.RKMesInicioSimulacionColumn)
        End Function
        
        Public Function IsRKAnioInicioSimulacionNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.RKAnioInicioSimulacionColumn)
        End Function
        
        Public Function IsRKMesesSimulacionNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.RKMesesSimulacionColumn)
        End Function
        
        Public Function IsRKNumeroSimulacionesNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.RKNumeroSimulacionesColumn)
        End Function
        
        Public Function IsRKProbExcedenciaPunteoNull() As Boolean
            Return Me.IsNull(Me.tableArchivosSimulacion.RKProbExcedenciaPunteoColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class ArchivosSimulacionRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ArchivosSimulacionRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ArchivosSimulacionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ArchivosSimulacionRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_ArchivosSimulacionRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_ArchivosSimulacion As MC_ArchivosSimulacionDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_ArchivosSimulacion = CType(Me.Table,MC_ArchivosSimulacionDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMC_ArchivosSimulacion.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMC_ArchivosSimulacion.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property ArchFCal() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_ArchivosSimulacion.ArchFCalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchFCal' in table 'MC_ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ArchivosSimulacion.ArchFCalColumn) = value
            End Set
        End Property
        
        Public Property ArchCoef() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_ArchivosSimulacion.ArchCoefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchCoef' in table 'MC_ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ArchivosSimulacion.ArchCoefColumn) = value
            End Set
        End Property
        
        Public Property ArchCondParc() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_ArchivosSimulacion.ArchCondParcColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchCondParc' in table 'MC_ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ArchivosSimulacion.ArchCondParcColumn) = value
            End Set
        End Property
        
        Public Property ArchEmbParc() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_ArchivosSimulacion.ArchEmbParcColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchEmbParc' in table 'MC_ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ArchivosSimulacion.ArchEmbParcColumn) = value
            End Set
        End Property
        
        Public Property ArchResultCsv() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_ArchivosSimulacion.ArchResultCsvColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchResultCsv' in table 'MC_ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ArchivosSimulacion.ArchResultCsvColumn) = value
            End Set
        End Property
        
        Public Property IndCondCalibr() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMC_ArchivosSimulacion.IndCondCalibrColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndCondCalibr' in table 'MC_ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ArchivosSimulacion.IndCondCalibrColumn) = value
            End Set
        End Property
        
        Public Property ArchCondCalibr() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_ArchivosSimulacion.ArchCondCalibrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchCondCalibr' in table 'MC_ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ArchivosSimulacion.ArchCondCalibrColumn) = value
            End Set
        End Property
        
        Public Property IndEmbCalibr() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMC_ArchivosSimulacion.IndEmbCalibrColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndEmbCalibr' in table 'MC_ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ArchivosSimulacion.IndEmbCalibrColumn) = value
            End Set
        End Property
        
        Public Property ArchEmbCalibr() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_ArchivosSimulacion.ArchEmbCalibrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchEmbCalibr' in table 'MC_ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ArchivosSimulacion.ArchEmbCalibrColumn) = value
            End Set
        End Property
        
        Public Property ArchErr() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_ArchivosSimulacion.ArchErrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchErr' in table 'MC_ArchivosSimulacion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_ArchivosSimulacion.ArchErrColumn) = value
            End Set
        End Property
        
        Public Function IsArchFCalNull() As Boolean
            Return Me.IsNull(Me.tableMC_ArchivosSimulacion.ArchFCalColumn)
        End Function
        
        Public Function IsArchCoefNull() As Boolean
            Return Me.IsNull(Me.tableMC_ArchivosSimulacion.ArchCoefColumn)
        End Function
        
        Public Function IsArchCondParcNull() As Boolean
            Return Me.IsNull(Me.tableMC_ArchivosSimulacion.ArchCondParcColumn)
        End Function
        
        Public Function IsArchEmbParcNull() As Boolean
            Return Me.IsNull(Me.tableMC_ArchivosSimulacion.ArchEmbParcColumn)
        End Function
        
        Public Function IsArchResultCsvNull() As Boolean
            Return Me.IsNull(Me.tableMC_ArchivosSimulacion.ArchResultCsvColumn)
        End Function
        
        Public Function IsIndCondCalibrNull() As Boolean
            Return Me.IsNull(Me.tableMC_ArchivosSimulacion.IndCondCalibrColumn)
        End Function
        
        Public Function IsArchCondCalibrNull() As Boolean
            Return Me.IsNull(Me.tableMC_ArchivosSimulacion.ArchCondCalibrColumn)
        End Function
        
        Public Function IsIndEmbCalibrNull() As Boolean
            Return Me.IsNull(Me.tableMC_ArchivosSimulacion.IndEmbCalibrColumn)
        End Function
        
        Public Function IsArchEmbCalibrNull() As Boolean
            Return Me.IsNull(Me.tableMC_ArchivosSimulacion.ArchEmbCalibrColumn)
        End Function
        
        Public Function IsArchErrNull() As Boolean
            Return Me.IsNull(Me.tableMC_ArchivosSimulacion.ArchErrColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_ArchivosSimulacionRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_ArchivosSimulacionRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_ArchivosSimulacionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_ArchivosSimulacionRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EscenarioRow
        Inherits Global.System.Data.DataRow
        
        Private tableEscenario As EscenarioDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEscenario = CType(Me.Table,EscenarioDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableEscenario.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableEscenario.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property NomModelo() As String
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.NomModeloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NomModelo' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.NomModeloColumn) = value
            End Set
        End Property
        
        Public Property NomEscenario() As String
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.NomEscenarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NomEscenario' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.NomEscenarioColumn) = value
            End Set
        End Property
        
        Public Property TipoModelo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.TipoModeloColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoModelo' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.TipoModeloColumn) = value
            End Set
        End Property
        
        Public Property CodNudoFinal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.CodNudoFinalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodNudoFinal' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.CodNudoFinalColumn) = value
            End Set
        End Property
        
        Public Property ArchTopo() As String
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.ArchTopoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchTopo' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.ArchTopoColumn) = value
            End Set
        End Property
        
        Public Property PathEscenario() As String
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.PathEscenarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PathEscenario' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.PathEscenarioColumn) = value
            End Set
        End Property
        
        Public Property ArchAport() As String
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.ArchAportColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchAport' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.ArchAportColumn) = value
            End Set
        End Property
        
        Public Property ArchResul() As String
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.ArchResulColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArchResul' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.ArchResulColumn) = value
            End Set
        End Property
        
        Public Property Agnio1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.Agnio1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Agnio1' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.Agnio1Column) = value
            End Set
        End Property
        
        Public Property NumAgnios() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.NumAgniosColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumAgnios' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.NumAgniosColumn) = value
            End Set
        End Property
        
        Public Property SimulaGescal() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.SimulaGescalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SimulaGescal' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.SimulaGescalColumn) = value
            End Set
        End Property
        
        Public Property DatosAportacionesGesCal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.DatosAportacionesGesCalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DatosAportacionesGesCal' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.DatosAportacionesGesCalColumn) = value
            End Set
        End Property
        
        Public Property DatosAportacionesSimGes() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.DatosAportacionesSimGesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DatosAportacionesSimGes' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.DatosAportacionesSimGesColumn) = value
            End Set
        End Property
        
        Public Property SimulaSimRisk() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.SimulaSimRiskColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SimulaSimRisk' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.SimulaSimRiskColumn) = value
            End Set
        End Property
        
        Public Property DatosAportacionesOptiGes() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.DatosAportacionesOptiGesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DatosAportacionesOptiGes' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.DatosAportacionesOptiGesColumn) = value
            End Set
        End Property
        
        Public Property OTNumOpti() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.OTNumOptiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OTNumOpti' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.OTNumOptiColumn) = value
            End Set
        End Property
        
        Public Property OTTamOpti() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.OTTamOptiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OTTamOpti' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.OTTamOptiColumn) = value
            End Set
        End Property
        
        Public Property OTPerDatosInt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.OTPerDatosIntColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OTPerDatosInt' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.OTPerDatosIntColumn) = value
            End Set
        End Property
        
        Public Property OTKConducciones() As Double
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.OTKConduccionesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OTKConducciones' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.OTKConduccionesColumn) = value
            End Set
        End Property
        
        Public Property OTKDemandas() As Double
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.OTKDemandasColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OTKDemandas' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.OTKDemandasColumn) = value
            End Set
        End Property
        
        Public Property OTKByPass() As Double
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.OTKByPassColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OTKByPass' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.OTKByPassColumn) = value
            End Set
        End Property
        
        Public Property SimulaOptiges() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.SimulaOptigesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SimulaOptiges' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.SimulaOptigesColumn) = value
            End Set
        End Property
        
        Public Property TopologiaDB() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.TopologiaDBColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TopologiaDB' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.TopologiaDBColumn) = value
            End Set
        End Property
        
        Public Property ImagenFondo() As String
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.ImagenFondoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ImagenFondo' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.ImagenFondoColumn) = value
            End Set
        End Property
        
        Public Property SimulaEvalHid() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.SimulaEvalHidColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SimulaEvalHid' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.SimulaEvalHidColumn) = value
            End Set
        End Property
        
        Public Property EHDFechaIni() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.EHDFechaIniColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EHDFechaIni' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.EHDFechaIniColumn) = value
            End Set
        End Property
        
        Public Property EHDFechaFin() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.EHDFechaFinColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EHDFechaFin' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.EHDFechaFinColumn) = value
            End Set
        End Property
        
        Public Property EHDPasoTiempo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.EHDPasoTiempoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EHDPasoTiempo' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.EHDPasoTiempoColumn) = value
            End Set
        End Property
        
        Public Property EHDAcumula() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEscenario.EHDAcumulaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EHDAcumula' in table 'Escenario' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEscenario.EHDAcumulaColumn) = value
            End Set
        End Property
        
        Public Function IsNomModeloNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.NomModeloColumn)
        End Function
        
        Public Function IsNomEscenarioNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.NomEscenarioColumn)
        End Function
        
        Public Function IsTipoModeloNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.TipoModeloColumn)
        End Function
        
        Public Function IsCodNudoFinalNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.CodNudoFinalColumn)
        End Function
        
        Public Function IsArchTopoNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.ArchTopoColumn)
        End Function
        
        Public Function IsPathEscenarioNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.PathEscenarioColumn)
        End Function
        
        Public Function IsArchAportNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.ArchAportColumn)
        End Function
        
        Public Function IsArchResulNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.ArchResulColumn)
        End Function
        
        Public Function IsAgnio1Null() As Boolean
            Return Me.IsNull(Me.tableEscenario.Agnio1Column)
        End Function
        
        Public Function IsNumAgniosNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.NumAgniosColumn)
        End Function
        
        Public Function IsSimulaGescalNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.SimulaGescalColumn)
        End Function
        
        Public Function IsDatosAportacionesGesCalNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.DatosAportacionesGesCalColumn)
        End Function
        
        Public Function IsDatosAportacionesSimGesNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.DatosAportacionesSimGesColumn)
        End Function
        
        Public Function IsSimulaSimRiskNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.SimulaSimRiskColumn)
        End Function
        
        Public Function IsDatosAportacionesOptiGesNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.DatosAportacionesOptiGesColumn)
        End Function
        
        Public Function IsOTNumOptiNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.OTNumOptiColumn)
        End Function
        
        Public Function IsOTTamOptiNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.OTTamOptiColumn)
        End Function
        
        Public Function IsOTPerDatosIntNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.OTPerDatosIntColumn)
        End Function
        
        Public Function IsOTKConduccionesNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.OTKConduccionesColumn)
        End Function
        
        Public Function IsOTKDemandasNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.OTKDemandasColumn)
        End Function
        
        Public Function IsOTKByPassNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.OTKByPassColumn)
        End Function
        
        Public Function IsSimulaOptigesNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.SimulaOptigesColumn)
        End Function
        
        Public Function IsTopologiaDBNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.TopologiaDBColumn)
        End Function
        
        Public Function IsImagenFondoNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.ImagenFondoColumn)
        End Function
        
        Public Function IsSimulaEvalHidNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.SimulaEvalHidColumn)
        End Function
        
        Public Function IsEHDFechaIniNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.EHDFechaIniColumn)
        End Function
        
        Public Function IsEHDFechaFinNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.EHDFechaFinColumn)
        End Function
        
        Public Function IsEHDPasoTiempoNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.EHDPasoTiempoColumn)
        End Function
        
        Public Function IsEHDAcumulaNull() As Boolean
            Return Me.IsNull(Me.tableEscenario.EHDAcumulaColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class EscenarioRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As EscenarioRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As EscenarioRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As EscenarioRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VersionRow
        Inherits Global.System.Data.DataRow
        
        Private tableVersion As VersionDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVersion = CType(Me.Table,VersionDataTable)
        End Sub
        
        Public Property BaseDatos() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVersion.BaseDatosColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BaseDatos' in table 'Version' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVersion.BaseDatosColumn) = value
            End Set
        End Property
        
        Public Property Simges() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVersion.SimgesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simges' in table 'Version' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVersion.SimgesColumn) = value
            End Set
        End Property
        
        Public Property Gescal() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVersion.GescalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gescal' in table 'Version' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVersion.GescalColumn) = value
            End Set
        End Property
        
        Public Property Idioma() As String
            Get
                Try 
                    Return CType(Me(Me.tableVersion.IdiomaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Idioma' in table 'Version' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVersion.IdiomaColumn) = value
            End Set
        End Property
        
        Public Function IsBaseDatosNull() As Boolean
            Return Me.IsNull(Me.tableVersion.BaseDatosColumn)
        End Function
        
        Public Function IsSimgesNull() As Boolean
            Return Me.IsNull(Me.tableVersion.SimgesColumn)
        End Function
        
        Public Function IsGescalNull() As Boolean
            Return Me.IsNull(Me.tableVersion.GescalColumn)
        End Function
        
        Public Function IsIdiomaNull() As Boolean
            Return Me.IsNull(Me.tableVersion.IdiomaColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class VersionRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VersionRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As VersionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As VersionRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TAuxInfoAnexRow
        Inherits Global.System.Data.DataRow
        
        Private tableTAuxInfoAnex As TAuxInfoAnexDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTAuxInfoAnex = CType(Me.Table,TAuxInfoAnexDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableTAuxInfoAnex.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxInfoAnex.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableTAuxInfoAnex.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxInfoAnex.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property Archivo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTAuxInfoAnex.ArchivoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Archivo' in table 'TAuxInfoAnex' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxInfoAnex.ArchivoColumn) = value
            End Set
        End Property
        
        Public Function IsArchivoNull() As Boolean
            Return Me.IsNull(Me.tableTAuxInfoAnex.ArchivoColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TAuxInfoAnexRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TAuxInfoAnexRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TAuxInfoAnexRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TAuxInfoAnexRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AportacionHistoricaRow
        Inherits Global.System.Data.DataRow
        
        Private tableAportacionHistorica As AportacionHistoricaDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAportacionHistorica = CType(Me.Table,AportacionHistoricaDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.CodEscenarioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodEscenario' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.CodElementoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodElemento' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property TipoDato() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.TipoDatoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoDato' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.TipoDatoColumn) = value
            End Set
        End Property
        
        Public Property NomElem() As String
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.NomElemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NomElem' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.NomElemColumn) = value
            End Set
        End Property
        
        Public Property CodTipoElem() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.CodTipoElemColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodTipoElem' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.CodTipoElemColumn) = value
            End Set
        End Property
        
        Public Property NumUser() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.NumUserColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumUser' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.NumUserColumn) = value
            End Set
        End Property
        
        Public Property NumMeses() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.NumMesesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumMeses' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.NumMesesColumn) = value
            End Set
        End Property
        
        Public Property Annio() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.AnnioColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Annio' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.AnnioColumn) = value
            End Set
        End Property
        
        Public Property Total() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.TotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.TotalColumn) = value
            End Set
        End Property
        
        Public Property Oct() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.OctColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Oct' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.OctColumn) = value
            End Set
        End Property
        
        Public Property Nov() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.NovColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nov' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.NovColumn) = value
            End Set
        End Property
        
        Public Property Dic() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.DicColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dic' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.DicColumn) = value
            End Set
        End Property
        
        Public Property Ene() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.EneColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ene' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.EneColumn) = value
            End Set
        End Property
        
        Public Property Feb() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.FebColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Feb' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.FebColumn) = value
            End Set
        End Property
        
        Public Property Mar() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.MarColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mar' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.MarColumn) = value
            End Set
        End Property
        
        Public Property Abr() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.AbrColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Abr' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.AbrColumn) = value
            End Set
        End Property
        
        Public Property May() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.MayColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'May' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.MayColumn) = value
            End Set
        End Property
        
        Public Property Jun() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.JunColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jun' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.JunColumn) = value
            End Set
        End Property
        
        Public Property Jul() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.JulColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jul' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.JulColumn) = value
            End Set
        End Property
        
        Public Property Ago() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.AgoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ago' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.AgoColumn) = value
            End Set
        End Property
        
        Public Property Sep() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionHistorica.SepColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sep' in table 'AportacionHistorica' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionHistorica.SepColumn) = value
            End Set
        End Property
        
        Public Function IsCodEscenarioNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.CodEscenarioColumn)
        End Function
        
        Public Function IsCodElementoNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.CodElementoColumn)
        End Function
        
        Public Function IsTipoDatoNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.TipoDatoColumn)
        End Function
        
        Public Function IsNomElemNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.NomElemColumn)
        End Function
        
        Public Function IsCodTipoElemNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.CodTipoElemColumn)
        End Function
        
        Public Function IsNumUserNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.NumUserColumn)
        End Function
        
        Public Function IsNumMesesNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.NumMesesColumn)
        End Function
        
        Public Function IsAnnioNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.AnnioColumn)
        End Function
        
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.TotalColumn)
        End Function
        
        Public Function IsOctNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.OctColumn)
        End Function
        
        Public Function IsNovNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.NovColumn)
        End Function
        
        Public Function IsDicNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.DicColumn)
        End Function
        
        Public Function IsEneNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.EneColumn)
        End Function
        
        Public Function IsFebNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.FebColumn)
        End Function
        
        Public Function IsMarNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.MarColumn)
        End Function
        
        Public Function IsAbrNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.AbrColumn)
        End Function
        
        Public Function IsMayNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.MayColumn)
        End Function
        
        Public Function IsJunNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.JunColumn)
        End Function
        
        Public Function IsJulNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.JulColumn)
        End Function
        
        Public Function IsAgoNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.AgoColumn)
        End Function
        
        Public Function IsSepNull() As Boolean
            Return Me.IsNull(Me.tableAportacionHistorica.SepColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class AportacionHistoricaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AportacionHistoricaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As AportacionHistoricaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As AportacionHistoricaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AportacionMediaRow
        Inherits Global.System.Data.DataRow
        
        Private tableAportacionMedia As AportacionMediaDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAportacionMedia = CType(Me.Table,AportacionMediaDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.CodEscenarioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodEscenario' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.CodElementoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodElemento' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property TipoDato() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.TipoDatoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoDato' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.TipoDatoColumn) = value
            End Set
        End Property
        
        Public Property NomElem() As String
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.NomElemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NomElem' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.NomElemColumn) = value
            End Set
        End Property
        
        Public Property CodTipoElem() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.CodTipoElemColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodTipoElem' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.CodTipoElemColumn) = value
            End Set
        End Property
        
        Public Property NumUser() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.NumUserColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumUser' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.NumUserColumn) = value
            End Set
        End Property
        
        Public Property Total() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.TotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.TotalColumn) = value
            End Set
        End Property
        
        Public Property Oct() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.OctColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Oct' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.OctColumn) = value
            End Set
        End Property
        
        Public Property Nov() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.NovColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nov' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.NovColumn) = value
            End Set
        End Property
        
        Public Property Dic() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.DicColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dic' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.DicColumn) = value
            End Set
        End Property
        
        Public Property Ene() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.EneColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ene' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.EneColumn) = value
            End Set
        End Property
        
        Public Property Feb() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.FebColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Feb' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.FebColumn) = value
            End Set
        End Property
        
        Public Property Mar() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.MarColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mar' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.MarColumn) = value
            End Set
        End Property
        
        Public Property Abr() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.AbrColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Abr' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.AbrColumn) = value
            End Set
        End Property
        
        Public Property May() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.MayColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'May' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.MayColumn) = value
            End Set
        End Property
        
        Public Property Jun() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.JunColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jun' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.JunColumn) = value
            End Set
        End Property
        
        Public Property Jul() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.JulColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jul' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.JulColumn) = value
            End Set
        End Property
        
        Public Property Ago() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.AgoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ago' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.AgoColumn) = value
            End Set
        End Property
        
        Public Property Sep() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAportacionMedia.SepColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sep' in table 'AportacionMedia' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAportacionMedia.SepColumn) = value
            End Set
        End Property
        
        Public Function IsCodEscenarioNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.CodEscenarioColumn)
        End Function
        
        Public Function IsCodElementoNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.CodElementoColumn)
        End Function
        
        Public Function IsTipoDatoNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.TipoDatoColumn)
        End Function
        
        Public Function IsNomElemNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.NomElemColumn)
        End Function
        
        Public Function IsCodTipoElemNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.CodTipoElemColumn)
        End Function
        
        Public Function IsNumUserNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.NumUserColumn)
        End Function
        
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.TotalColumn)
        End Function
        
        Public Function IsOctNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.OctColumn)
        End Function
        
        Public Function IsNovNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.NovColumn)
        End Function
        
        Public Function IsDicNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.DicColumn)
        End Function
        
        Public Function IsEneNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.EneColumn)
        End Function
        
        Public Function IsFebNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.FebColumn)
        End Function
        
        Public Function IsMarNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.MarColumn)
        End Function
        
        Public Function IsAbrNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.AbrColumn)
        End Function
        
        Public Function IsMayNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.MayColumn)
        End Function
        
        Public Function IsJunNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.JunColumn)
        End Function
        
        Public Function IsJulNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.JulColumn)
        End Function
        
        Public Function IsAgoNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.AgoColumn)
        End Function
        
        Public Function IsSepNull() As Boolean
            Return Me.IsNull(Me.tableAportacionMedia.SepColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class AportacionMediaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AportacionMediaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As AportacionMediaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As AportacionMediaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ResulGarantiasRow
        Inherits Global.System.Data.DataRow
        
        Private tableResulGarantias As ResulGarantiasDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResulGarantias = CType(Me.Table,ResulGarantiasDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResulGarantias.CodEscenarioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodEscenario' in table 'ResulGarantias' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResulGarantias.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResulGarantias.CodElementoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodElemento' in table 'ResulGarantias' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResulGarantias.CodElementoColumn) = value
            End Set
        End Property
        
        Public Function IsCodEscenarioNull() As Boolean
            Return Me.IsNull(Me.tableResulGarantias.CodEscenarioColumn)
        End Function
        
        Public Function IsCodElementoNull() As Boolean
            Return Me.IsNull(Me.tableResulGarantias.CodElementoColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class ResulGarantiasRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ResulGarantiasRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ResulGarantiasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ResulGarantiasRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class RK_EstadisticasRow
        Inherits Global.System.Data.DataRow
        
        Private tableRK_Estadisticas As RK_EstadisticasDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRK_Estadisticas = CType(Me.Table,RK_EstadisticasDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableRK_Estadisticas.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableRK_Estadisticas.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableRK_Estadisticas.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableRK_Estadisticas.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property TipoDato() As Integer
            Get
                Return CType(Me(Me.tableRK_Estadisticas.TipoDatoColumn),Integer)
            End Get
            Set
                Me(Me.tableRK_Estadisticas.TipoDatoColumn) = value
            End Set
        End Property
        
        Public Property Valor() As Single
            Get
                Try 
                    Return CType(Me(Me.tableRK_Estadisticas.ValorColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor' in table 'RK_Estadisticas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRK_Estadisticas.ValorColumn) = value
            End Set
        End Property
        
        Public Function IsValorNull() As Boolean
            Return Me.IsNull(Me.tableRK_Estadisticas.ValorColumn)
        End Function
        
        Public Sub SetValorNull()
            Me(Me.tableRK_Estadisticas.ValorColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class RK_EstadisticasRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As RK_EstadisticasRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As RK_EstadisticasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As RK_EstadisticasRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class RK_IsopRow
        Inherits Global.System.Data.DataRow
        
        Private tableRK_Isop As RK_IsopDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRK_Isop = CType(Me.Table,RK_IsopDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableRK_Isop.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableRK_Isop.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property NGrupo() As Integer
            Get
                Return CType(Me(Me.tableRK_Isop.NGrupoColumn),Integer)
            End Get
            Set
                Me(Me.tableRK_Isop.NGrupoColumn) = value
            End Set
        End Property
        
        Public Property CoefRestr() As Single
            Get
                Try 
                    Return CType(Me(Me.tableRK_Isop.CoefRestrColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CoefRestr' in table 'RK_Isop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRK_Isop.CoefRestrColumn) = value
            End Set
        End Property
        
        Public Function IsCoefRestrNull() As Boolean
            Return Me.IsNull(Me.tableRK_Isop.CoefRestrColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class RK_IsopRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As RK_IsopRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As RK_IsopRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As RK_IsopRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MCTX_ConcentracionesRow
        Inherits Global.System.Data.DataRow
        
        Private tableMCTX_Concentraciones As MCTX_ConcentracionesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMCTX_Concentraciones = CType(Me.Table,MCTX_ConcentracionesDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMCTX_Concentraciones.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMCTX_Concentraciones.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableMCTX_Concentraciones.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableMCTX_Concentraciones.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property IdCont() As Integer
            Get
                Return CType(Me(Me.tableMCTX_Concentraciones.IdContColumn),Integer)
            End Get
            Set
                Me(Me.tableMCTX_Concentraciones.IdContColumn) = value
            End Set
        End Property
        
        Public Property Valor() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMCTX_Concentraciones.ValorColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor' in table 'MCTX_Concentraciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCTX_Concentraciones.ValorColumn) = value
            End Set
        End Property
        
        Public Property NombreContaminante() As String
            Get
                Try 
                    Return CType(Me(Me.tableMCTX_Concentraciones.NombreContaminanteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreContaminante' in table 'MCTX_Concentraciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCTX_Concentraciones.NombreContaminanteColumn) = value
            End Set
        End Property
        
        Public Function IsValorNull() As Boolean
            Return Me.IsNull(Me.tableMCTX_Concentraciones.ValorColumn)
        End Function
        
        Public Sub SetValorNull()
            Me(Me.tableMCTX_Concentraciones.ValorColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNombreContaminanteNull() As Boolean
            Return Me.IsNull(Me.tableMCTX_Concentraciones.NombreContaminanteColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MCTX_ConcentracionesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MCTX_ConcentracionesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MCTX_ConcentracionesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MCTX_ConcentracionesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MCTX_DatosGeneralesRow
        Inherits Global.System.Data.DataRow
        
        Private tableMCTX_DatosGenerales As MCTX_DatosGeneralesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMCTX_DatosGenerales = CType(Me.Table,MCTX_DatosGeneralesDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMCTX_DatosGenerales.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMCTX_DatosGenerales.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property IdCont() As Integer
            Get
                Return CType(Me(Me.tableMCTX_DatosGenerales.IdContColumn),Integer)
            End Get
            Set
                Me(Me.tableMCTX_DatosGenerales.IdContColumn) = value
            End Set
        End Property
        
        Public Property NombreContaminante() As String
            Get
                Try 
                    Return CType(Me(Me.tableMCTX_DatosGenerales.NombreContaminanteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreContaminante' in table 'MCTX_DatosGenerales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCTX_DatosGenerales.NombreContaminanteColumn) = value
            End Set
        End Property
        
        Public Property Valor() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMCTX_DatosGenerales.ValorColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor' in table 'MCTX_DatosGenerales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCTX_DatosGenerales.ValorColumn) = value
            End Set
        End Property
        
        Public Function IsNombreContaminanteNull() As Boolean
            Return Me.IsNull(Me.tableMCTX_DatosGenerales.NombreContaminanteColumn)
        End Function
        
        Public Function IsValorNull() As Boolean
            Return Me.IsNull(Me.tableMCTX_DatosGenerales.ValorColumn)
        End Function
        
        Public Sub SetValorNull()
            Me(Me.tableMCTX_DatosGenerales.ValorColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MCTX_DatosGeneralesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MCTX_DatosGeneralesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MCTX_DatosGeneralesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MCTX_DatosGeneralesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MCTX_SolidosSuspRow
        Inherits Global.System.Data.DataRow
        
        Private tableMCTX_SolidosSusp As MCTX_SolidosSuspDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMCTX_SolidosSusp = CType(Me.Table,MCTX_SolidosSuspDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMCTX_SolidosSusp.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMCTX_SolidosSusp.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableMCTX_SolidosSusp.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableMCTX_SolidosSusp.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property TxVlcSedim() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMCTX_SolidosSusp.TxVlcSedimColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TxVlcSedim' in table 'MCTX_SolidosSusp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCTX_SolidosSusp.TxVlcSedimColumn) = value
            End Set
        End Property
        
        Public Property TxVlcResusp() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMCTX_SolidosSusp.TxVlcResuspColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TxVlcResusp' in table 'MCTX_SolidosSusp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCTX_SolidosSusp.TxVlcResuspColumn) = value
            End Set
        End Property
        
        Public Property TxVlcCompac() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMCTX_SolidosSusp.TxVlcCompacColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TxVlcCompac' in table 'MCTX_SolidosSusp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCTX_SolidosSusp.TxVlcCompacColumn) = value
            End Set
        End Property
        
        Public Property TxPorosSedim() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMCTX_SolidosSusp.TxPorosSedimColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TxPorosSedim' in table 'MCTX_SolidosSusp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCTX_SolidosSusp.TxPorosSedimColumn) = value
            End Set
        End Property
        
        Public Property TXDensSedim() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMCTX_SolidosSusp.TXDensSedimColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TXDensSedim' in table 'MCTX_SolidosSusp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCTX_SolidosSusp.TXDensSedimColumn) = value
            End Set
        End Property
        
        Public Property TxAltSedim() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMCTX_SolidosSusp.TxAltSedimColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TxAltSedim' in table 'MCTX_SolidosSusp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCTX_SolidosSusp.TxAltSedimColumn) = value
            End Set
        End Property
        
        Public Function IsTxVlcSedimNull() As Boolean
            Return Me.IsNull(Me.tableMCTX_SolidosSusp.TxVlcSedimColumn)
        End Function
        
        Public Function IsTxVlcResuspNull() As Boolean
            Return Me.IsNull(Me.tableMCTX_SolidosSusp.TxVlcResuspColumn)
        End Function
        
        Public Function IsTxVlcCompacNull() As Boolean
            Return Me.IsNull(Me.tableMCTX_SolidosSusp.TxVlcCompacColumn)
        End Function
        
        Public Function IsTxPorosSedimNull() As Boolean
            Return Me.IsNull(Me.tableMCTX_SolidosSusp.TxPorosSedimColumn)
        End Function
        
        Public Function IsTXDensSedimNull() As Boolean
            Return Me.IsNull(Me.tableMCTX_SolidosSusp.TXDensSedimColumn)
        End Function
        
        Public Function IsTxAltSedimNull() As Boolean
            Return Me.IsNull(Me.tableMCTX_SolidosSusp.TxAltSedimColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MCTX_SolidosSuspRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MCTX_SolidosSuspRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MCTX_SolidosSuspRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MCTX_SolidosSuspRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MCTX_ToxicosRow
        Inherits Global.System.Data.DataRow
        
        Private tableMCTX_Toxicos As MCTX_ToxicosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMCTX_Toxicos = CType(Me.Table,MCTX_ToxicosDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableMCTX_Toxicos.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableMCTX_Toxicos.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableMCTX_Toxicos.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableMCTX_Toxicos.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property IdCont() As Integer
            Get
                Return CType(Me(Me.tableMCTX_Toxicos.IdContColumn),Integer)
            End Get
            Set
                Me(Me.tableMCTX_Toxicos.IdContColumn) = value
            End Set
        End Property
        
        Public Property CttDegrColAgua() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMCTX_Toxicos.CttDegrColAguaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CttDegrColAgua' in table 'MCTX_Toxicos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCTX_Toxicos.CttDegrColAguaColumn) = value
            End Set
        End Property
        
        Public Property CttDegrSedimento() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMCTX_Toxicos.CttDegrSedimentoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CttDegrSedimento' in table 'MCTX_Toxicos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCTX_Toxicos.CttDegrSedimentoColumn) = value
            End Set
        End Property
        
        Public Property VlcVolatilizacion() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMCTX_Toxicos.VlcVolatilizacionColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VlcVolatilizacion' in table 'MCTX_Toxicos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCTX_Toxicos.VlcVolatilizacionColumn) = value
            End Set
        End Property
        
        Public Property VlcDifusion() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMCTX_Toxicos.VlcDifusionColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VlcDifusion' in table 'MCTX_Toxicos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCTX_Toxicos.VlcDifusionColumn) = value
            End Set
        End Property
        
        Public Property ConcInicSedimento() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMCTX_Toxicos.ConcInicSedimentoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConcInicSedimento' in table 'MCTX_Toxicos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMCTX_Toxicos.ConcInicSedimentoColumn) = value
            End Set
        End Property
        
        Public Function IsCttDegrColAguaNull() As Boolean
            Return Me.IsNull(Me.tableMCTX_Toxicos.CttDegrColAguaColumn)
        End Function
        
        Public Function IsCttDegrSedimentoNull() As Boolean
            Return Me.IsNull(Me.tableMCTX_Toxicos.CttDegrSedimentoColumn)
        End Function
        
        Public Function IsVlcVolatilizacionNull() As Boolean
            Return Me.IsNull(Me.tableMCTX_Toxicos.VlcVolatilizacionColumn)
        End Function
        
        Public Function IsVlcDifusionNull() As Boolean
            Return Me.IsNull(Me.tableMCTX_Toxicos.VlcDifusionColumn)
        End Function
        
        Public Function IsConcInicSedimentoNull() As Boolean
            Return Me.IsNull(Me.tableMCTX_Toxicos.ConcInicSedimentoColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MCTX_ToxicosRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MCTX_ToxicosRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MCTX_ToxicosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MCTX_ToxicosRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class GIS_ElementosRow
        Inherits Global.System.Data.DataRow
        
        Private tableGIS_Elementos As GIS_ElementosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGIS_Elementos = CType(Me.Table,GIS_ElementosDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableGIS_Elementos.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableGIS_Elementos.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableGIS_Elementos.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableGIS_Elementos.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property X() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGIS_Elementos.XColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'X' in table 'GIS_Elementos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGIS_Elementos.XColumn) = value
            End Set
        End Property
        
        Public Property Y() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGIS_Elementos.YColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y' in table 'GIS_Elementos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGIS_Elementos.YColumn) = value
            End Set
        End Property
        
        Public Property NombrePosX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGIS_Elementos.NombrePosXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombrePosX' in table 'GIS_Elementos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGIS_Elementos.NombrePosXColumn) = value
            End Set
        End Property
        
        Public Property NombrePosY() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGIS_Elementos.NombrePosYColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombrePosY' in table 'GIS_Elementos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGIS_Elementos.NombrePosYColumn) = value
            End Set
        End Property
        
        Public Property Color() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGIS_Elementos.ColorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Color' in table 'GIS_Elementos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGIS_Elementos.ColorColumn) = value
            End Set
        End Property
        
        Public Property TextoGiro() As Single
            Get
                Try 
                    Return CType(Me(Me.tableGIS_Elementos.TextoGiroColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TextoGiro' in table 'GIS_Elementos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGIS_Elementos.TextoGiroColumn) = value
            End Set
        End Property
        
        Public Property NombreTamanyo() As Single
            Get
                Try 
                    Return CType(Me(Me.tableGIS_Elementos.NombreTamanyoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreTamanyo' in table 'GIS_Elementos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGIS_Elementos.NombreTamanyoColumn) = value
            End Set
        End Property
        
        Public Property Tamanyo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGIS_Elementos.TamanyoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tamanyo' in table 'GIS_Elementos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGIS_Elementos.TamanyoColumn) = value
            End Set
        End Property
        
        Public Property VerNombre() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableGIS_Elementos.VerNombreColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VerNombre' in table 'GIS_Elementos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGIS_Elementos.VerNombreColumn) = value
            End Set
        End Property
        
        Public Property ColorLinea() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGIS_Elementos.ColorLineaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColorLinea' in table 'GIS_Elementos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGIS_Elementos.ColorLineaColumn) = value
            End Set
        End Property
        
        Public Property ConecSec1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGIS_Elementos.ConecSec1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConecSec1' in table 'GIS_Elementos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGIS_Elementos.ConecSec1Column) = value
            End Set
        End Property
        
        Public Property ConecSec2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGIS_Elementos.ConecSec2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConecSec2' in table 'GIS_Elementos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGIS_Elementos.ConecSec2Column) = value
            End Set
        End Property
        
        Public Property NomTamRelativo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableGIS_Elementos.NomTamRelativoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NomTamRelativo' in table 'GIS_Elementos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGIS_Elementos.NomTamRelativoColumn) = value
            End Set
        End Property
        
        Public Property EtiquetaMovida() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableGIS_Elementos.EtiquetaMovidaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EtiquetaMovida' in table 'GIS_Elementos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGIS_Elementos.EtiquetaMovidaColumn) = value
            End Set
        End Property
        
        Public Function IsXNull() As Boolean
            Return Me.IsNull(Me.tableGIS_Elementos.XColumn)
        End Function
        
        Public Function IsYNull() As Boolean
            Return Me.IsNull(Me.tableGIS_Elementos.YColumn)
        End Function
        
        Public Function IsNombrePosXNull() As Boolean
            Return Me.IsNull(Me.tableGIS_Elementos.NombrePosXColumn)
        End Function
        
        Public Function IsNombrePosYNull() As Boolean
            Return Me.IsNull(Me.tableGIS_Elementos.NombrePosYColumn)
        End Function
        
        Public Function IsColorNull() As Boolean
            Return Me.IsNull(Me.tableGIS_Elementos.ColorColumn)
        End Function
        
        Public Function IsTextoGiroNull() As Boolean
            Return Me.IsNull(Me.tableGIS_Elementos.TextoGiroColumn)
        End Function
        
        Public Function IsNombreTamanyoNull() As Boolean
            Return Me.IsNull(Me.tableGIS_Elementos.NombreTamanyoColumn)
        End Function
        
        Public Function IsTamanyoNull() As Boolean
            Return Me.IsNull(Me.tableGIS_Elementos.TamanyoColumn)
        End Function
        
        Public Function IsVerNombreNull() As Boolean
            Return Me.IsNull(Me.tableGIS_Elementos.VerNombreColumn)
        End Function
        
        Public Function IsColorLineaNull() As Boolean
            Return Me.IsNull(Me.tableGIS_Elementos.ColorLineaColumn)
        End Function
        
        Public Function IsConecSec1Null() As Boolean
            Return Me.IsNull(Me.tableGIS_Elementos.ConecSec1Column)
        End Function
        
        Public Function IsConecSec2Null() As Boolean
            Return Me.IsNull(Me.tableGIS_Elementos.ConecSec2Column)
        End Function
        
        Public Function IsNomTamRelativoNull() As Boolean
            Return Me.IsNull(Me.tableGIS_Elementos.NomTamRelativoColumn)
        End Function
        
        Public Function IsEtiquetaMovidaNull() As Boolean
            Return Me.IsNull(Me.tableGIS_Elementos.EtiquetaMovidaColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class GIS_ElementosRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GIS_ElementosRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As GIS_ElementosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As GIS_ElementosRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class GIS_PuntosRow
        Inherits Global.System.Data.DataRow
        
        Private tableGIS_Puntos As GIS_PuntosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGIS_Puntos = CType(Me.Table,GIS_PuntosDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableGIS_Puntos.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableGIS_Puntos.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Return CType(Me(Me.tableGIS_Puntos.CodElementoColumn),Integer)
            End Get
            Set
                Me(Me.tableGIS_Puntos.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property X() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGIS_Puntos.XColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'X' in table 'GIS_Puntos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGIS_Puntos.XColumn) = value
            End Set
        End Property
        
        Public Property Y() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGIS_Puntos.YColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y' in table 'GIS_Puntos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGIS_Puntos.YColumn) = value
            End Set
        End Property
        
        Public Property Orden() As Integer
            Get
                Return CType(Me(Me.tableGIS_Puntos.OrdenColumn),Integer)
            End Get
            Set
                Me(Me.tableGIS_Puntos.OrdenColumn) = value
            End Set
        End Property
        
        Public Property Trazado() As Integer
            Get
                Return CType(Me(Me.tableGIS_Puntos.TrazadoColumn),Integer)
            End Get
            Set
                Me(Me.tableGIS_Puntos.TrazadoColumn) = value
            End Set
        End Property
        
        Public Function IsXNull() As Boolean
            Return Me.IsNull(Me.tableGIS_Puntos.XColumn)
        End Function
        
        Public Function IsYNull() As Boolean
            Return Me.IsNull(Me.tableGIS_Puntos.YColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class GIS_PuntosRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GIS_PuntosRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As GIS_PuntosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As GIS_PuntosRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class GISCoordenadasRow
        Inherits Global.System.Data.DataRow
        
        Private tableGISCoordenadas As GISCoordenadasDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGISCoordenadas = CType(Me.Table,GISCoordenadasDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableGISCoordenadas.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableGISCoordenadas.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property SumaX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGISCoordenadas.SumaXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumaX' in table 'GISCoordenadas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGISCoordenadas.SumaXColumn) = value
            End Set
        End Property
        
        Public Property SumaY() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGISCoordenadas.SumaYColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumaY' in table 'GISCoordenadas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGISCoordenadas.SumaYColumn) = value
            End Set
        End Property
        
        Public Property multX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGISCoordenadas.multXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'multX' in table 'GISCoordenadas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGISCoordenadas.multXColumn) = value
            End Set
        End Property
        
        Public Property multY() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGISCoordenadas.multYColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'multY' in table 'GISCoordenadas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGISCoordenadas.multYColumn) = value
            End Set
        End Property
        
        Public Function IsSumaXNull() As Boolean
            Return Me.IsNull(Me.tableGISCoordenadas.SumaXColumn)
        End Function
        
        Public Function IsSumaYNull() As Boolean
            Return Me.IsNull(Me.tableGISCoordenadas.SumaYColumn)
        End Function
        
        Public Function IsmultXNull() As Boolean
            Return Me.IsNull(Me.tableGISCoordenadas.multXColumn)
        End Function
        
        Public Function IsmultYNull() As Boolean
            Return Me.IsNull(Me.tableGISCoordenadas.multYColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class GISCoordenadasRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GISCoordenadasRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As GISCoordenadasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As GISCoordenadasRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class GistoSimGesRow
        Inherits Global.System.Data.DataRow
        
        Private tableGistoSimGes As GistoSimGesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGistoSimGes = CType(Me.Table,GistoSimGesDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Return CType(Me(Me.tableGistoSimGes.CodEscenarioColumn),Integer)
            End Get
            Set
                Me(Me.tableGistoSimGes.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property IdGis() As String
            Get
                Return CType(Me(Me.tableGistoSimGes.IdGisColumn),String)
            End Get
            Set
                Me(Me.tableGistoSimGes.IdGisColumn) = value
            End Set
        End Property
        
        Public Property IdCapa() As Integer
            Get
                Return CType(Me(Me.tableGistoSimGes.IdCapaColumn),Integer)
            End Get
            Set
                Me(Me.tableGistoSimGes.IdCapaColumn) = value
            End Set
        End Property
        
        Public Property CodElem() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGistoSimGes.CodElemColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodElem' in table 'GistoSimGes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGistoSimGes.CodElemColumn) = value
            End Set
        End Property
        
        Public Property CodTipoElem() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGistoSimGes.CodTipoElemColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodTipoElem' in table 'GistoSimGes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGistoSimGes.CodTipoElemColumn) = value
            End Set
        End Property
        
        Public Property Area() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGistoSimGes.AreaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Area' in table 'GistoSimGes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGistoSimGes.AreaColumn) = value
            End Set
        End Property
        
        Public Property Etiqueta() As String
            Get
                Try 
                    Return CType(Me(Me.tableGistoSimGes.EtiquetaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Etiqueta' in table 'GistoSimGes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGistoSimGes.EtiquetaColumn) = value
            End Set
        End Property
        
        Public Function IsCodElemNull() As Boolean
            Return Me.IsNull(Me.tableGistoSimGes.CodElemColumn)
        End Function
        
        Public Function IsCodTipoElemNull() As Boolean
            Return Me.IsNull(Me.tableGistoSimGes.CodTipoElemColumn)
        End Function
        
        Public Function IsAreaNull() As Boolean
            Return Me.IsNull(Me.tableGistoSimGes.AreaColumn)
        End Function
        
        Public Function IsEtiquetaNull() As Boolean
            Return Me.IsNull(Me.tableGistoSimGes.EtiquetaColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class GistoSimGesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GistoSimGesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As GistoSimGesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As GistoSimGesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class GisCapasRow
        Inherits Global.System.Data.DataRow
        
        Private tableGisCapas As GisCapasDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGisCapas = CType(Me.Table,GisCapasDataTable)
        End Sub
        
        Public Property Id() As Integer
            Get
                Return CType(Me(Me.tableGisCapas.IdColumn),Integer)
            End Get
            Set
                Me(Me.tableGisCapas.IdColumn) = value
            End Set
        End Property
        
        Public Property CodEscenario() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGisCapas.CodEscenarioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodEscenario' in table 'GisCapas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGisCapas.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property Capa() As String
            Get
                Try 
                    Return CType(Me(Me.tableGisCapas.CapaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Capa' in table 'GisCapas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGisCapas.CapaColumn) = value
            End Set
        End Property
        
        Public Property Shapefile() As String
            Get
                Try 
                    Return CType(Me(Me.tableGisCapas.ShapefileColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shapefile' in table 'GisCapas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGisCapas.ShapefileColumn) = value
            End Set
        End Property
        
        Public Property Grupo() As String
            Get
                Try 
                    Return CType(Me(Me.tableGisCapas.GrupoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Grupo' in table 'GisCapas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGisCapas.GrupoColumn) = value
            End Set
        End Property
        
        Public Property Orden() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGisCapas.OrdenColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Orden' in table 'GisCapas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGisCapas.OrdenColumn) = value
            End Set
        End Property
        
        Public Property CodArea() As String
            Get
                Try 
                    Return CType(Me(Me.tableGisCapas.CodAreaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodArea' in table 'GisCapas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGisCapas.CodAreaColumn) = value
            End Set
        End Property
        
        Public Property CodTipoMasa() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGisCapas.CodTipoMasaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodTipoMasa' in table 'GisCapas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGisCapas.CodTipoMasaColumn) = value
            End Set
        End Property
        
        Public Property CampoID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGisCapas.CampoIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CampoID' in table 'GisCapas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGisCapas.CampoIDColumn) = value
            End Set
        End Property
        
        Public Property CampoEtiqueta() As String
            Get
                Try 
                    Return CType(Me(Me.tableGisCapas.CampoEtiquetaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CampoEtiqueta' in table 'GisCapas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGisCapas.CampoEtiquetaColumn) = value
            End Set
        End Property
        
        Public Function IsCodEscenarioNull() As Boolean
            Return Me.IsNull(Me.tableGisCapas.CodEscenarioColumn)
        End Function
        
        Public Function IsCapaNull() As Boolean
            Return Me.IsNull(Me.tableGisCapas.CapaColumn)
        End Function
        
        Public Function IsShapefileNull() As Boolean
            Return Me.IsNull(Me.tableGisCapas.ShapefileColumn)
        End Function
        
        Public Function IsGrupoNull() As Boolean
            Return Me.IsNull(Me.tableGisCapas.GrupoColumn)
        End Function
        
        Public Function IsOrdenNull() As Boolean
            Return Me.IsNull(Me.tableGisCapas.OrdenColumn)
        End Function
        
        Public Function IsCodAreaNull() As Boolean
            Return Me.IsNull(Me.tableGisCapas.CodAreaColumn)
        End Function
        
        Public Function IsCodTipoMasaNull() As Boolean
            Return Me.IsNull(Me.tableGisCapas.CodTipoMasaColumn)
        End Function
        
        Public Function IsCampoIDNull() As Boolean
            Return Me.IsNull(Me.tableGisCapas.CampoIDColumn)
        End Function
        
        Public Function IsCampoEtiquetaNull() As Boolean
            Return Me.IsNull(Me.tableGisCapas.CampoEtiquetaColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class GisCapasRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GisCapasRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As GisCapasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As GisCapasRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TAuxFuncionesCapaRow
        Inherits Global.System.Data.DataRow
        
        Private tableTAuxFuncionesCapa As TAuxFuncionesCapaDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTAuxFuncionesCapa = CType(Me.Table,TAuxFuncionesCapaDataTable)
        End Sub
        
        Public Property CodFuncion() As Integer
            Get
                Return CType(Me(Me.tableTAuxFuncionesCapa.CodFuncionColumn),Integer)
            End Get
            Set
                Me(Me.tableTAuxFuncionesCapa.CodFuncionColumn) = value
            End Set
        End Property
        
        Public Property Funcion() As String
            Get
                Try 
                    Return CType(Me(Me.tableTAuxFuncionesCapa.FuncionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Funcion' in table 'TAuxFuncionesCapa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTAuxFuncionesCapa.FuncionColumn) = value
            End Set
        End Property
        
        Public Function IsFuncionNull() As Boolean
            Return Me.IsNull(Me.tableTAuxFuncionesCapa.FuncionColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TAuxFuncionesCapaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TAuxFuncionesCapaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TAuxFuncionesCapaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TAuxFuncionesCapaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PlayDatosRow
        Inherits Global.System.Data.DataRow
        
        Private tablePlayDatos As PlayDatosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePlayDatos = CType(Me.Table,PlayDatosDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePlayDatos.CodEscenarioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodEscenario' in table 'PlayDatos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlayDatos.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePlayDatos.CodElementoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodElemento' in table 'PlayDatos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlayDatos.CodElementoColumn) = value
            End Set
        End Property
        
        Public Function IsCodEscenarioNull() As Boolean
            Return Me.IsNull(Me.tablePlayDatos.CodEscenarioColumn)
        End Function
        
        Public Function IsCodElementoNull() As Boolean
            Return Me.IsNull(Me.tablePlayDatos.CodElementoColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class PlayDatosRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PlayDatosRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As PlayDatosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As PlayDatosRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DatosCalidadRow
        Inherits Global.System.Data.DataRow
        
        Private tableDatosCalidad As DatosCalidadDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDatosCalidad = CType(Me.Table,DatosCalidadDataTable)
        End Sub
        
        Public Property Parámetro() As String
            Get
                Try 
                    Return CType(Me(Me.tableDatosCalidad.ParámetroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Parámetro' in table 'DatosCalidad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatosCalidad.ParámetroColumn) = value
            End Set
        End Property
        
        Public Property Valor() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDatosCalidad.ValorColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor' in table 'DatosCalidad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatosCalidad.ValorColumn) = value
            End Set
        End Property
        
        Public Property Unidades() As String
            Get
                Try 
                    Return CType(Me(Me.tableDatosCalidad.UnidadesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Unidades' in table 'DatosCalidad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatosCalidad.UnidadesColumn) = value
            End Set
        End Property
        
        Public Function IsParámetroNull() As Boolean
            Return Me.IsNull(Me.tableDatosCalidad.ParámetroColumn)
        End Function
        
        Public Function IsValorNull() As Boolean
            Return Me.IsNull(Me.tableDatosCalidad.ValorColumn)
        End Function
        
        Public Sub SetValorNull()
            Me(Me.tableDatosCalidad.ValorColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUnidadesNull() As Boolean
            Return Me.IsNull(Me.tableDatosCalidad.UnidadesColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class DatosCalidadRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DatosCalidadRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As DatosCalidadRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DatosCalidadRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MC_CurvasRow
        Inherits Global.System.Data.DataRow
        
        Private tableMC_Curvas As MC_CurvasDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMC_Curvas = CType(Me.Table,MC_CurvasDataTable)
        End Sub
        
        Public Property Mes() As String
            Get
                Try 
                    Return CType(Me(Me.tableMC_Curvas.MesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mes' in table 'MC_Curvas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Curvas.MesColumn) = value
            End Set
        End Property
        
        Public Property Valor() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMC_Curvas.ValorColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor' in table 'MC_Curvas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMC_Curvas.ValorColumn) = value
            End Set
        End Property
        
        Public Function IsMesNull() As Boolean
            Return Me.IsNull(Me.tableMC_Curvas.MesColumn)
        End Function
        
        Public Function IsValorNull() As Boolean
            Return Me.IsNull(Me.tableMC_Curvas.ValorColumn)
        End Function
        
        Public Sub SetValorNull()
            Me(Me.tableMC_Curvas.ValorColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class MC_CurvasRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MC_CurvasRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MC_CurvasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MC_CurvasRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TiposAERow
        Inherits Global.System.Data.DataRow
        
        Private tableTiposAE As TiposAEDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTiposAE = CType(Me.Table,TiposAEDataTable)
        End Sub
        
        Public Property Tipo() As Integer
            Get
                Return CType(Me(Me.tableTiposAE.TipoColumn),Integer)
            End Get
            Set
                Me(Me.tableTiposAE.TipoColumn) = value
            End Set
        End Property
        
        Public Property Nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposAE.NombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nombre' in table 'TiposAE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposAE.NombreColumn) = value
            End Set
        End Property
        
        Public Function IsNombreNull() As Boolean
            Return Me.IsNull(Me.tableTiposAE.NombreColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TiposAERowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TiposAERow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TiposAERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TiposAERow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SimRiskVolIniEmbalsesRow
        Inherits Global.System.Data.DataRow
        
        Private tableSimRiskVolIniEmbalses As SimRiskVolIniEmbalsesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSimRiskVolIniEmbalses = CType(Me.Table,SimRiskVolIniEmbalsesDataTable)
        End Sub
        
        Public Property CodEscenario() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSimRiskVolIniEmbalses.CodEscenarioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodEscenario' in table 'SimRiskVolIniEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSimRiskVolIniEmbalses.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSimRiskVolIniEmbalses.CodElementoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodElemento' in table 'SimRiskVolIniEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSimRiskVolIniEmbalses.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property Nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableSimRiskVolIniEmbalses.NombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nombre' in table 'SimRiskVolIniEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSimRiskVolIniEmbalses.NombreColumn) = value
            End Set
        End Property
        
        Public Property VolIni() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSimRiskVolIniEmbalses.VolIniColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VolIni' in table 'SimRiskVolIniEmbalses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSimRiskVolIniEmbalses.VolIniColumn) = value
            End Set
        End Property
        
        Public Function IsCodEscenarioNull() As Boolean
            Return Me.IsNull(Me.tableSimRiskVolIniEmbalses.CodEscenarioColumn)
        End Function
        
        Public Function IsCodElementoNull() As Boolean
            Return Me.IsNull(Me.tableSimRiskVolIniEmbalses.CodElementoColumn)
        End Function
        
        Public Function IsNombreNull() As Boolean
            Return Me.IsNull(Me.tableSimRiskVolIniEmbalses.NombreColumn)
        End Function
        
        Public Function IsVolIniNull() As Boolean
            Return Me.IsNull(Me.tableSimRiskVolIniEmbalses.VolIniColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class SimRiskVolIniEmbalsesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SimRiskVolIniEmbalsesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As SimRiskVolIniEmbalsesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As SimRiskVolIniEmbalsesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SimRiskAporPreviasRow
        Inherits Global.System.Data.DataRow
        
        Private tableSimRiskAporPrevias As SimRiskAporPreviasDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSimRiskAporPrevias = CType(Me.Table,SimRiskAporPreviasDataTable)
        End Sub
        
        Public Property CodEscenario() As String
            Get
                Try 
                    Return CType(Me(Me.tableSimRiskAporPrevias.CodEscenarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodEscenario' in table 'SimRiskAporPrevias' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSimRiskAporPrevias.CodEscenarioColumn) = value
            End Set
        End Property
        
        Public Property CodElemento() As String
            Get
                Try 
                    Return CType(Me(Me.tableSimRiskAporPrevias.CodElementoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodElemento' in table 'SimRiskAporPrevias' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSimRiskAporPrevias.CodElementoColumn) = value
            End Set
        End Property
        
        Public Property Nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableSimRiskAporPrevias.NombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nombre' in table 'SimRiskAporPrevias' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSimRiskAporPrevias.NombreColumn) = value
            End Set
        End Property
        
        Public Property Valort1() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSimRiskAporPrevias.Valort1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valort1' in table 'SimRiskAporPrevias' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSimRiskAporPrevias.Valort1Column) = value
            End Set
        End Property
        
        Public Property Valort2() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSimRiskAporPrevias.Valort2Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valort2' in table 'SimRiskAporPrevias' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSimRiskAporPrevias.Valort2Column) = value
            End Set
        End Property
        
        Public Function IsCodEscenarioNull() As Boolean
            Return Me.IsNull(Me.tableSimRiskAporPrevias.CodEscenarioColumn)
        End Function
        
        Public Function IsCodElementoNull() As Boolean
            Return Me.IsNull(Me.tableSimRiskAporPrevias.CodElementoColumn)
        End Function
        
        Public Function IsNombreNull() As Boolean
            Return Me.IsNull(Me.tableSimRiskAporPrevias.NombreColumn)
        End Function
        
        Public Function IsValort1Null() As Boolean
            Return Me.IsNull(Me.tableSimRiskAporPrevias.Valort1Column)
        End Function
        
        Public Function IsValort2Null() As Boolean
            Return Me.IsNull(Me.tableSimRiskAporPrevias.Valort2Column)
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class SimRiskAporPreviasRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SimRiskAporPreviasRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As SimRiskAporPreviasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As SimRiskAporPreviasRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class

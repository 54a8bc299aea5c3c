Partial Public Class AQTDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ArchivosSimulacionDataTable
        Inherits Global.System.Data.TypedTableBase(Of ArchivosSimulacionRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnArchFis As Global.System.Data.DataColumn
        
        Private columnArchEco As Global.System.Data.DataColumn
        
        Private columnArchEva As Global.System.Data.DataColumn
        
        Private columnArchCost As Global.System.Data.DataColumn
        
        Private columnArchAnu As Global.System.Data.DataColumn
        
        Private columnArchRes As Global.System.Data.DataColumn
        
        Private columnArchIGR As Global.System.Data.DataColumn
        
        Private columnArchBal As Global.System.Data.DataColumn
        
        Private columnArchObj As Global.System.Data.DataColumn
        
        Private columnMesInicial As Global.System.Data.DataColumn
        
        Private columnIndEco As Global.System.Data.DataColumn
        
        Private columnIndResul As Global.System.Data.DataColumn
        
        Private columnIndGraf As Global.System.Data.DataColumn
        
        Private columnIndBal As Global.System.Data.DataColumn
        
        Private columnIndObj As Global.System.Data.DataColumn
        
        Private columnRKArchSimrisk As Global.System.Data.DataColumn
        
        Private columnRKArchGenesis As Global.System.Data.DataColumn
        
        Private columnRKArchBDApo As Global.System.Data.DataColumn
        
        Private columnRKArchBDVol As Global.System.Data.DataColumn
        
        Private columnRKArchBDAcu As Global.System.Data.DataColumn
        
        Private columnRKMesInicioSimulacion As Global.System.Data.DataColumn
        
        Private columnRKAnioInicioSimulacion As Global.System.Data.DataColumn
        
        Private columnRKMesesSimulacion As Global.System.Data.DataColumn
        
        Private columnRKNumeroSimulaciones As Global.System.Data.DataColumn
        
        Private columnRKProbExcedenciaPunteo As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ArchivosSimulacionRowChanged As ArchivosSimulacionRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ArchivosSimulacionRowDeleting As ArchivosSimulacionRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ArchivosSimulacionRowDeleted As ArchivosSimulacionRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddArchivosSimulacionRow(ByVal row As ArchivosSimulacionRow)
            Me.Rows.Add(row)
        End Sub

        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddArchivosSimulacionRow( _
                    ByVal CodEscenario As Integer,  _
                    ByVal ArchFis As String,  _
                    ByVal ArchEco As String,  _
                    ByVal ArchEva As String,  _
                    ByVal ArchCost As String,  _
                    ByVal ArchAnu As String,  _
                    ByVal ArchRes As String,  _
                    ByVal ArchIGR As String,  _
                    ByVal ArchBal As String,  _
                    ByVal ArchObj As String,  _
                    ByVal MesInicial As Integer,  _
                    ByVal IndEco As Integer,  _
                    ByVal IndResul As Integer,  _
                    ByVal IndGraf As Integer,  _
                    ByVal IndBal As Integer,  _
                    ByVal IndObj As Integer,  _
                    ByVal RKArchSimrisk As String,  _
                    ByVal RKArchGenesis As String,  _
                    ByVal RKArchBDApo As String,  _
                    ByVal RKArchBDVol As String,  _
                    ByVal RKArchBDAcu As String,  _
                    ByVal RKMesInicioSimulacion As Integer,  _
                    ByVal RKAnioInicioSimulacion As Integer,  _
                    ByVal RKMesesSimulacion As Integer,  _
                    ByVal RKNumeroSimulaciones As Integer,  _
                    ByVal RKProbExcedenciaPunteo As Double) As ArchivosSimulacionRow
            Dim rowArchivosSimulacionRow As ArchivosSimulacionRow = CType(Me.NewRow,ArchivosSimulacionRow)
            Dim columnValuesArray() As Object = New Object() {CodEscenario, ArchFis, ArchEco, ArchEva, ArchCost, ArchAnu, ArchRes, ArchIGR, ArchBal, ArchObj, MesInicial, IndEco, IndResul, IndGraf, IndBal, IndObj, RKArchSimrisk, RKArchGenesis, RKArchBDApo, RKArchBDVol, RKArchBDAcu, RKMesInicioSimulacion, RKAnioInicioSimulacion, RKMesesSimulacion, RKNumeroSimulaciones, RKProbExcedenciaPunteo}
            rowArchivosSimulacionRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowArchivosSimulacionRow)
            Return rowArchivosSimulacionRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByCodEscenario(ByVal CodEscenario As Integer) As ArchivosSimulacionRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario}),ArchivosSimulacionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ArchivosSimulacionDataTable = CType(MyBase.Clone,ArchivosSimulacionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ArchivosSimulacionDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnArchFis = MyBase.Columns("ArchFis")
            Me.columnArchEco = MyBase.Columns("ArchEco")
            Me.columnArchEva = MyBase.Columns("ArchEva")
            Me.columnArchCost = MyBase.Columns("ArchCost")
            Me.columnArchAnu = MyBase.Columns("ArchAnu")
            Me.columnArchRes = MyBase.Columns("ArchRes")
            Me.columnArchIGR = MyBase.Columns("ArchIGR")
            Me.columnArchBal = MyBase.Columns("ArchBal")
            Me.columnArchObj = MyBase.Columns("ArchObj")
            Me.columnMesInicial = MyBase.Columns("MesInicial")
            Me.columnIndEco = MyBase.Columns("IndEco")
            Me.columnIndResul = MyBase.Columns("IndResul")
            Me.columnIndGraf = MyBase.Columns("IndGraf")
            Me.columnIndBal = MyBase.Columns("IndBal")
            Me.columnIndObj = MyBase.Columns("IndObj")
            Me.columnRKArchSimrisk = MyBase.Columns("RKArchSimrisk")
            Me.columnRKArchGenesis = MyBase.Columns("RKArchGenesis")
            Me.columnRKArchBDApo = MyBase.Columns("RKArchBDApo")
            Me.columnRKArchBDVol = MyBase.Columns("RKArchBDVol")
            Me.columnRKArchBDAcu = MyBase.Columns("RKArchBDAcu")
            Me.columnRKMesInicioSimulacion = MyBase.Columns("RKMesInicioSimulacion")
            Me.columnRKAnioInicioSimulacion = MyBase.Columns("RKAnioInicioSimulacion")
            Me.columnRKMesesSimulacion = MyBase.Columns("RKMesesSimulacion")
            Me.columnRKNumeroSimulaciones = MyBase.Columns("RKNumeroSimulaciones")
            Me.columnRKProbExcedenciaPunteo = MyBase.Columns("RKProbExcedenciaPunteo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnArchFis = New Global.System.Data.DataColumn("ArchFis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchFis)
            Me.columnArchEco = New Global.System.Data.DataColumn("ArchEco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchEco)
            Me.columnArchEva = New Global.System.Data.DataColumn("ArchEva", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchEva)
            Me.columnArchCost = New Global.System.Data.DataColumn("ArchCost", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchCost)
            Me.columnArchAnu = New Global.System.Data.DataColumn("ArchAnu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchAnu)
            Me.columnArchRes = New Global.System.Data.DataColumn("ArchRes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchRes)
            Me.columnArchIGR = New Global.System.Data.DataColumn("ArchIGR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchIGR)
            Me.columnArchBal = New Global.System.Data.DataColumn("ArchBal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchBal)
            Me.columnArchObj = New Global.System.Data.DataColumn("ArchObj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchObj)
            Me.columnMesInicial = New Global.System.Data.DataColumn("MesInicial", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMesInicial)
            Me.columnIndEco = New Global.System.Data.DataColumn("IndEco", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndEco)
            Me.columnIndResul = New Global.System.Data.DataColumn("IndResul", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndResul)
            Me.columnIndGraf = New Global.System.Data.DataColumn("IndGraf", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndGraf)
            Me.columnIndBal = New Global.System.Data.DataColumn("IndBal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndBal)
            Me.columnIndObj = New Global.System.Data.DataColumn("IndObj", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndObj)
            Me.columnRKArchSimrisk = New Global.System.Data.DataColumn("RKArchSimrisk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRKArchSimrisk)
            Me.columnRKArchGenesis = New Global.System.Data.DataColumn("RKArchGenesis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRKArchGenesis)
            Me.columnRKArchBDApo = New Global.System.Data.DataColumn("RKArchBDApo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRKArchBDApo)
            Me.columnRKArchBDVol = New Global.System.Data.DataColumn("RKArchBDVol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRKArchBDVol)
            Me.columnRKArchBDAcu = New Global.System.Data.DataColumn("RKArchBDAcu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRKArchBDAcu)
            Me.columnRKMesInicioSimulacion = New Global.System.Data.DataColumn("RKMesInicioSimulacion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRKMesInicioSimulacion)
            Me.columnRKAnioInicioSimulacion = New Global.System.Data.DataColumn("RKAnioInicioSimulacion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRKAnioInicioSimulacion)
            Me.columnRKMesesSimulacion = New Global.System.Data.DataColumn("RKMesesSimulacion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRKMesesSimulacion)
            Me.columnRKNumeroSimulaciones = New Global.System.Data.DataColumn("RKNumeroSimulaciones", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRKNumeroSimulaciones)
            Me.columnRKProbExcedenciaPunteo = New Global.System.Data.DataColumn("RKProbExcedenciaPunteo", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRKProbExcedenciaPunteo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodEscenario.Unique = true
            Me.columnArchFis.MaxLength = 255
            Me.columnArchEco.MaxLength = 255
            Me.columnArchEva.MaxLength = 255
            Me.columnArchCost.MaxLength = 255
            Me.columnArchAnu.MaxLength = 255
            Me.columnArchRes.MaxLength = 255
            Me.columnArchIGR.MaxLength = 255
            Me.columnArchBal.MaxLength = 255
            Me.columnArchObj.MaxLength = 255
            Me.columnRKArchSimrisk.DefaultValue = CType("simrisk.fis",String)
            Me.columnRKArchSimrisk.MaxLength = 255
            Me.columnRKArchGenesis.DefaultValue = CType("genesis.gen",String)
            Me.columnRKArchGenesis.MaxLength = 255
            Me.columnRKArchBDApo.MaxLength = 255
            Me.columnRKArchBDVol.MaxLength = 255
            Me.columnRKArchBDAcu.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewArchivosSimulacionRow() As ArchivosSimulacionRow
            Return CType(Me.NewRow,ArchivosSimulacionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ArchivosSimulacionRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ArchivosSimulacionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ArchivosSimulacionRowChangedEvent) Is Nothing) Then
                RaiseEvent ArchivosSimulacionRowChanged(Me, New ArchivosSimulacionRowChangeEvent(CType(e.Row,ArchivosSimulacionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ArchivosSimulacionRowChangingEvent) Is Nothing) Then
                RaiseEvent ArchivosSimulacionRowChanging(Me, New ArchivosSimulacionRowChangeEvent(CType(e.Row,ArchivosSimulacionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ArchivosSimulacionRowDeletedEvent) Is Nothing) Then
                RaiseEvent ArchivosSimulacionRowDeleted(Me, New ArchivosSimulacionRowChangeEvent(CType(e.Row,ArchivosSimulacionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ArchivosSimulacionRowDeletingEvent) Is Nothing) Then
                RaiseEvent ArchivosSimulacionRowDeleting(Me, New ArchivosSimulacionRowChangeEvent(CType(e.Row,ArchivosSimulacionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveArchivosSimulacionRow(ByVal row As ArchivosSimulacionRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As AQTDataSet = New AQTDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ArchivosSimulacionDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_ArchivosSimulacionDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_ArchivosSimulacionRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnArchFCal As Global.System.Data.DataColumn
        
        Private columnArchCoef As Global.System.Data.DataColumn
        
        Private columnArchCondParc As Global.System.Data.DataColumn
        
        Private columnArchEmbParc As Global.System.Data.DataColumn
        
        Private columnArchResultCsv As Global.System.Data.DataColumn
        
        Private columnIndCondCalibr As Global.System.Data.DataColumn
        
        Private columnArchCondCalibr As Global.System.Data.DataColumn
        
        Private columnIndEmbCalibr As Global.System.Data.DataColumn
        
        Private columnArchEmbCalibr As Global.System.Data.DataColumn
        
        Private columnArchErr As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = "MC_ArchivosSimulacion"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ArchFCalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchFCal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ArchCoefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchCoef
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ArchCondParcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchCondParc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ArchEmbParcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchEmbParc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ArchResultCsvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchResultCsv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property IndCondCalibrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndCondCalibr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ArchCondCalibrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchCondCalibr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property IndEmbCalibrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndEmbCalibr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ArchEmbCalibrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchEmbCalibr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ArchErrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchErr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
    End Class
    
End Class

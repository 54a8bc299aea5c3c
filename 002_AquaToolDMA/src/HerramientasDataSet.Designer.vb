Option Strict Off
Option Explicit On

'DataSet tipado de las herramientas externas del menú Herramientas: cada fila es una herramienta
'(su título, la orden que la arranca y qué datos del proyecto recibe). Se guarda en XML en
'My.Settings.HerramientasExternas.

<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("HerramientasDataSet")>  _
Partial Public Class HerramientasDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableHerramientas As HerramientasDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Herramientas() As HerramientasDataTable
        Get
            Return Me.tableHerramientas
        End Get
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As HerramientasDataSet = CType(MyBase.Clone,HerramientasDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.tableHerramientas = CType(MyBase.Tables("Herramientas"),HerramientasDataTable)
        If (Not (Me.tableHerramientas) Is Nothing) Then
            Me.tableHerramientas.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "HerramientasDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/HerramientasExternas.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableHerramientas = New HerramientasDataTable()
        MyBase.Tables.Add(Me.tableHerramientas)
    End Sub
    
    Public Delegate Sub HerramientasRowChangeEventHandler(ByVal sender As Object, ByVal e As HerramientasRowChangeEvent)
    
    <Global.System.Serializable()>  _
    Partial Public Class HerramientasDataTable
        Inherits Global.System.Data.TypedTableBase(Of HerramientasRow)
        

        Private columnTitulo As Global.System.Data.DataColumn
        

        Private columnComando As Global.System.Data.DataColumn
        

        Private columnNumeroElemento As Global.System.Data.DataColumn
        

        Private columnProyecto As Global.System.Data.DataColumn
        

        Private columnEscenario As Global.System.Data.DataColumn
        

        Private columnIdioma As Global.System.Data.DataColumn
        

        Private columnTipoModelo As Global.System.Data.DataColumn
        

        Private columnNombreElemento As Global.System.Data.DataColumn
        

        Private columnTipoElemento As Global.System.Data.DataColumn
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Herramientas"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TituloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitulo
            End Get
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ComandoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComando
            End Get
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumeroElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroElemento
            End Get
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProyectoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProyecto
            End Get
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEscenario
            End Get
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdiomaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdioma
            End Get
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TipoModeloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoModelo
            End Get
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NombreElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreElemento
            End Get
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TipoElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoElemento
            End Get
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As HerramientasRow
            Get
                Return CType(Me.Rows(index),HerramientasRow)
            End Get
        End Property
        
        Public Event HerramientasRowChanged As HerramientasRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddHerramientasRow(ByVal row As HerramientasRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As HerramientasDataTable = CType(MyBase.Clone,HerramientasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New HerramientasDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTitulo = MyBase.Columns("Titulo")
            Me.columnComando = MyBase.Columns("Comando")
            Me.columnNumeroElemento = MyBase.Columns("NumeroElemento")
            Me.columnProyecto = MyBase.Columns("Proyecto")
            Me.columnEscenario = MyBase.Columns("Escenario")
            Me.columnIdioma = MyBase.Columns("Idioma")
            Me.columnTipoModelo = MyBase.Columns("TipoModelo")
            Me.columnNombreElemento = MyBase.Columns("NombreElemento")
            Me.columnTipoElemento = MyBase.Columns("TipoElemento")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTitulo = New Global.System.Data.DataColumn("Titulo", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitulo)
            Me.columnComando = New Global.System.Data.DataColumn("Comando", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComando)
            Me.columnNumeroElemento = New Global.System.Data.DataColumn("NumeroElemento", GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroElemento)
            Me.columnProyecto = New Global.System.Data.DataColumn("Proyecto", GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProyecto)
            Me.columnEscenario = New Global.System.Data.DataColumn("Escenario", GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEscenario)
            Me.columnIdioma = New Global.System.Data.DataColumn("Idioma", GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdioma)
            Me.columnTipoModelo = New Global.System.Data.DataColumn("TipoModelo", GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoModelo)
            Me.columnNombreElemento = New Global.System.Data.DataColumn("NombreElemento", GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreElemento)
            Me.columnTipoElemento = New Global.System.Data.DataColumn("TipoElemento", GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoElemento)
            Me.columnNumeroElemento.DefaultValue = CType(false,Boolean)
            Me.columnProyecto.DefaultValue = CType(false,Boolean)
            Me.columnEscenario.DefaultValue = CType(false,Boolean)
            Me.columnIdioma.DefaultValue = CType(false,Boolean)
            Me.columnTipoModelo.DefaultValue = CType(false,Boolean)
            Me.columnNombreElemento.DefaultValue = CType(false,Boolean)
            Me.columnTipoElemento.DefaultValue = CType(false,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewHerramientasRow() As HerramientasRow
            Return CType(Me.NewRow,HerramientasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HerramientasRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HerramientasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent HerramientasRowChanged(Me, New HerramientasRowChangeEvent(CType(e.Row,HerramientasRow), e.Action))
        End Sub
    End Class
    
    Partial Public Class HerramientasRow
        Inherits Global.System.Data.DataRow
        
        Private tableHerramientas As HerramientasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHerramientas = CType(Me.Table,HerramientasDataTable)
        End Sub
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Titulo() As String
            Get
                Try 
                    Return CType(Me(Me.tableHerramientas.TituloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Titulo' in table 'Herramientas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHerramientas.TituloColumn) = value
            End Set
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comando() As String
            Get
                Try 
                    Return CType(Me(Me.tableHerramientas.ComandoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comando' in table 'Herramientas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHerramientas.ComandoColumn) = value
            End Set
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroElemento() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableHerramientas.NumeroElementoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumeroElemento' in table 'Herramientas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHerramientas.NumeroElementoColumn) = value
            End Set
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Proyecto() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableHerramientas.ProyectoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Proyecto' in table 'Herramientas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHerramientas.ProyectoColumn) = value
            End Set
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Escenario() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableHerramientas.EscenarioColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Escenario' in table 'Herramientas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHerramientas.EscenarioColumn) = value
            End Set
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Idioma() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableHerramientas.IdiomaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Idioma' in table 'Herramientas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHerramientas.IdiomaColumn) = value
            End Set
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoModelo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableHerramientas.TipoModeloColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoModelo' in table 'Herramientas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHerramientas.TipoModeloColumn) = value
            End Set
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreElemento() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableHerramientas.NombreElementoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreElemento' in table 'Herramientas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHerramientas.NombreElementoColumn) = value
            End Set
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoElemento() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableHerramientas.TipoElementoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoElemento' in table 'Herramientas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHerramientas.TipoElementoColumn) = value
            End Set
        End Property
        

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsComandoNull() As Boolean
            Return Me.IsNull(Me.tableHerramientas.ComandoColumn)
        End Function
    End Class
    
    Public Class HerramientasRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As HerramientasRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As HerramientasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As HerramientasRow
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

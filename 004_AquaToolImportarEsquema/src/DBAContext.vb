Imports System.Data.OleDb

''' <summary>
''' Las tablas de un escenario de la base de datos de un proyecto (.bda), para importar su esquema en
''' otro: cada propiedad lee (la primera vez que se pide) las filas del escenario CodEscenario de su
''' tabla, y UpdateDataTable escribe en la base de datos las filas que se le han añadido.
''' </summary>
Public Class DBAContext

    Private ReadOnly _conexion As OleDbConnection
    Private _codEscenario As Integer
    ' Tablas ya leídas, por nombre de tabla de la base de datos.
    Private ReadOnly _tablas As New Dictionary(Of String, DataTable)(StringComparer.OrdinalIgnoreCase)

    ''' <param name="BaseDatos">Ruta del archivo del proyecto.</param>
    ''' <param name="CodEscenario">Escenario cuyas filas se leen (-1 si aún no se sabe).</param>
    Public Sub New(ByVal BaseDatos As String, ByVal CodEscenario As Integer)
        _conexion = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & BaseDatos)
        _codEscenario = CodEscenario
    End Sub

    ''' <summary>
    ''' Escenario cuyas filas se leen. Al cambiarlo se olvidan las tablas leídas del escenario
    ''' anterior (no la de escenarios, que los tiene todos).
    ''' </summary>
    Public Property CodEscenario As Integer
        Get
            Return _codEscenario
        End Get
        Set(ByVal value As Integer)
            If value <> _codEscenario Then
                Dim escenarios As DataTable = Nothing
                _tablas.TryGetValue("Escenario", escenarios)
                _tablas.Clear()
                If escenarios IsNot Nothing Then _tablas("Escenario") = escenarios
            End If
            _codEscenario = value
        End Set
    End Property

#Region " Códigos más altos en uso "

    ''' <summary>Código de elemento más alto del escenario (0 si no tiene elementos).</summary>
    Public ReadOnly Property MaxCodElemento As Integer
        Get
            Return Maximo("SELECT MAX(CodElemento) FROM TAuxEscElem WHERE CodEscenario = ?", _codEscenario)
        End Get
    End Property

    ''' <summary>Código de indicador de alarma más alto del escenario (0 si no tiene).</summary>
    Public ReadOnly Property MaxAlarmas As Integer
        Get
            Return Maximo("SELECT MAX(CodElemento) FROM IndicAlarma WHERE CodEscenario = ?", _codEscenario)
        End Get
    End Property

    ''' <summary>
    ''' Número (id) de curva de modulación más alto de la base de datos: los números no se repiten
    ''' entre escenarios, así que se cuentan todos (0 si no hay ninguna).
    ''' </summary>
    Public ReadOnly Property MaxCurvasModulacion As Integer
        Get
            Return Maximo("SELECT MAX(id) FROM MC_curvasModulacion")
        End Get
    End Property

    Private Function Maximo(ByVal sql As String, ByVal ParamArray valores() As Object) As Integer
        Dim tabla As DataTable = Consulta(sql, valores)
        If tabla.Rows.Count = 0 OrElse IsDBNull(tabla.Rows(0).Item(0)) Then Return 0
        Return CInt(tabla.Rows(0).Item(0))
    End Function

#End Region

#Region " Consultas y escritura "

    ''' <summary>
    ''' Filas de una consulta. Con MostrarError, un error se muestra y se devuelve una tabla vacía;
    ''' sin él, llega a quien llama.
    ''' </summary>
    Public Function GetDataTable(ByVal sql As String, ByVal MostrarError As Boolean) As DataTable
        Try
            Return Consulta(sql)
        Catch ex As Exception When MostrarError
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return New DataTable
        End Try
    End Function

    Private Function Consulta(ByVal sql As String, ByVal ParamArray valores() As Object) As DataTable
        Dim tabla As New DataTable
        Using orden As New OleDbCommand(sql, _conexion)
            For Each valor As Object In valores
                orden.Parameters.AddWithValue("?", valor)
            Next
            Using adaptador As New OleDbDataAdapter(orden)
                adaptador.Fill(tabla)
            End Using
        End Using
        Return tabla
    End Function

    ''' <summary>
    ''' Escribe en su tabla de la base de datos (la del TableName) las filas añadidas a una tabla de
    ''' este contexto, todas o ninguna, y las da por guardadas. La importación sólo añade filas: una
    ''' fila cambiada o borrada no se escribe y da error.
    ''' </summary>
    Public Sub UpdateDataTable(ByVal Tabla As DataTable)
        If Tabla.GetChanges(DataRowState.Modified Or DataRowState.Deleted) IsNot Nothing Then
            Throw New InvalidOperationException("La tabla " & Tabla.TableName & " tiene filas cambiadas o borradas: sólo se escriben las añadidas.")
        End If
        Dim nuevas As DataRow() = Tabla.Select("", "", DataViewRowState.Added)
        If nuevas.Length = 0 Then Return
        Dim columnas As String = String.Join(", ", From c As DataColumn In Tabla.Columns Select "[" & c.ColumnName & "]")
        Dim marcas As String = String.Join(", ", Enumerable.Repeat("?", Tabla.Columns.Count))
        Dim sql As String = "INSERT INTO [" & Tabla.TableName & "] (" & columnas & ") VALUES (" & marcas & ")"
        _conexion.Open()
        Try
            Using transaccion As OleDbTransaction = _conexion.BeginTransaction()
                For Each fila As DataRow In nuevas
                    Using orden As New OleDbCommand(sql, _conexion, transaccion)
                        For Each valor As Object In fila.ItemArray
                            orden.Parameters.AddWithValue("?", valor)
                        Next
                        orden.ExecuteNonQuery()
                    End Using
                Next
                transaccion.Commit()
            End Using
        Finally
            _conexion.Close()
        End Try
        Tabla.AcceptChanges()
    End Sub

    ''' <summary>
    ''' La tabla de la base de datos, leída la primera vez: las filas del escenario CodEscenario, o
    ''' todas si la tabla no es de un escenario (PorEscenario falso).
    ''' </summary>
    Private Function Tabla(ByVal Nombre As String, Optional ByVal PorEscenario As Boolean = True) As DataTable
        Dim t As DataTable = Nothing
        If Not _tablas.TryGetValue(Nombre, t) Then
            If PorEscenario Then
                t = Consulta("SELECT * FROM [" & Nombre & "] WHERE CodEscenario = ?", _codEscenario)
            Else
                t = Consulta("SELECT * FROM [" & Nombre & "]")
            End If
            t.TableName = Nombre
            _tablas(Nombre) = t
        End If
        Return t
    End Function

#End Region

#Region " Tablas "

    ''' <summary>Todos los escenarios del proyecto (tabla Escenario).</summary>
    Public ReadOnly Property Escenarios As DataTable
        Get
            Return Tabla("Escenario", False)
        End Get
    End Property

    ''' <summary>Los elementos del escenario (tabla TAuxEscElem).</summary>
    Public ReadOnly Property Elementos As DataTable
        Get
            Return Tabla("TAuxEscElem")
        End Get
    End Property

    Public ReadOnly Property IndicAlarma As DataTable
        Get
            Return Tabla("IndicAlarma")
        End Get
    End Property

    Public ReadOnly Property AcuifAEPozos As DataTable
        Get
            Return Tabla("AcuifAEPozos")
        End Get
    End Property

    Public ReadOnly Property AcuifAutovalores As DataTable
        Get
            Return Tabla("AcuifAutovalores")
        End Get
    End Property

    Public ReadOnly Property Acuiferos As DataTable
        Get
            Return Tabla("Acuiferos")
        End Get
    End Property

    Public ReadOnly Property AcuifEstadoInicial As DataTable
        Get
            Return Tabla("AcuifEstadoInicial")
        End Get
    End Property

    Public ReadOnly Property AcuifMatrizdePaso As DataTable
        Get
            Return Tabla("AcuifMatrizdePaso")
        End Get
    End Property

    Public ReadOnly Property Aportacion As DataTable
        Get
            Return Tabla("Aportacion")
        End Get
    End Property

    Public ReadOnly Property BombeosAdic As DataTable
        Get
            Return Tabla("BombeosAdic")
        End Get
    End Property

    Public ReadOnly Property CentralHidro As DataTable
        Get
            Return Tabla("CentralHidro")
        End Get
    End Property

    Public ReadOnly Property Conducciones As DataTable
        Get
            Return Tabla("Conducciones")
        End Get
    End Property

    Public ReadOnly Property DemandaCons As DataTable
        Get
            Return Tabla("DemandaCons")
        End Get
    End Property

    Public ReadOnly Property EHDCuenca As DataTable
        Get
            Return Tabla("EHDCuenca")
        End Get
    End Property

    Public ReadOnly Property EHDParametros As DataTable
        Get
            Return Tabla("EHDParametros")
        End Get
    End Property

    Public ReadOnly Property EHDVarEstado As DataTable
        Get
            Return Tabla("EHDVarEstado")
        End Get
    End Property

    Public ReadOnly Property ElemRetorno As DataTable
        Get
            Return Tabla("ElemRetorno")
        End Get
    End Property

    Public ReadOnly Property Embalses As DataTable
        Get
            Return Tabla("Embalses")
        End Get
    End Property

    Public ReadOnly Property MC_CondInicial As DataTable
        Get
            Return Tabla("MC_CondInicial")
        End Get
    End Property

    Public ReadOnly Property MC_ctmt1Orden As DataTable
        Get
            Return Tabla("MC_ctmt1Orden")
        End Get
    End Property

    Public ReadOnly Property MC_curvasModulacion As DataTable
        Get
            Return Tabla("MC_curvasModulacion")
        End Get
    End Property

    Public ReadOnly Property MC_Depuracion As DataTable
        Get
            Return Tabla("MC_Depuracion")
        End Get
    End Property

    Public ReadOnly Property MC_DGConducciones As DataTable
        Get
            Return Tabla("MC_DGConducciones")
        End Get
    End Property

    Public ReadOnly Property MC_DGEmbalses As DataTable
        Get
            Return Tabla("MC_DGEmbalses")
        End Get
    End Property

    Public ReadOnly Property MC_OxigenoDisuelto As DataTable
        Get
            Return Tabla("MC_OxigenoDisuelto")
        End Get
    End Property

    Public ReadOnly Property MC_TAuxArchivos As DataTable
        Get
            Return Tabla("MC_TAuxArchivos")
        End Get
    End Property

    Public ReadOnly Property MC_TAuxCargaContDifusa As DataTable
        Get
            Return Tabla("MC_TAuxCargaContDifusa")
        End Get
    End Property

    Public ReadOnly Property MC_TAuxUmbralAlarma As DataTable
        Get
            Return Tabla("MC_TAuxUmbralAlarma")
        End Get
    End Property

    Public ReadOnly Property MC_Temperatura As DataTable
        Get
            Return Tabla("MC_Temperatura")
        End Get
    End Property

    Public ReadOnly Property RecargaArtif As DataTable
        Get
            Return Tabla("RecargaArtif")
        End Get
    End Property

    Public ReadOnly Property RK_Estadisticas As DataTable
        Get
            Return Tabla("RK_Estadisticas")
        End Get
    End Property

    Public ReadOnly Property TAuxAccElem As DataTable
        Get
            Return Tabla("TAuxAccElem")
        End Get
    End Property

    Public ReadOnly Property TAuxArchivos As DataTable
        Get
            Return Tabla("TAuxArchivos")
        End Get
    End Property

    Public ReadOnly Property TAuxGeomEmb As DataTable
        Get
            Return Tabla("TAuxGeomEmb")
        End Get
    End Property

    Public ReadOnly Property TAuxIAEmbalses As DataTable
        Get
            Return Tabla("TAuxIAEmbalses")
        End Get
    End Property

    Public ReadOnly Property TAuxIAVolCoef As DataTable
        Get
            Return Tabla("TAuxIAVolCoef")
        End Get
    End Property

    Public ReadOnly Property TAuxInfoAnex As DataTable
        Get
            Return Tabla("TAuxInfoAnex")
        End Get
    End Property

    Public ReadOnly Property TAuxMensualHistor As DataTable
        Get
            Return Tabla("TAuxMensualHistor")
        End Get
    End Property

    Public ReadOnly Property TAuxMensualMedio As DataTable
        Get
            Return Tabla("TAuxMensualMedio")
        End Get
    End Property

    Public ReadOnly Property TAuxParCont As DataTable
        Get
            Return Tabla("TAuxParCont")
        End Get
    End Property

    Public ReadOnly Property TomaDemanda As DataTable
        Get
            Return Tabla("TomaDemanda")
        End Get
    End Property

    Public ReadOnly Property Gis_Elementos As DataTable
        Get
            Return Tabla("GIS_Elementos")
        End Get
    End Property

    Public ReadOnly Property Gis_Puntos As DataTable
        Get
            Return Tabla("GIS_Puntos")
        End Get
    End Property

#End Region

End Class

Imports System.Data.OleDb

''' <summary>
''' Consultas de lectura sobre la base de datos de un proyecto (.bda): abre la conexión, devuelve el
''' primer valor o la tabla de una consulta y la cierra. Main la usa para leer la ruta, el nombre y
''' el archivo de topología del escenario y la versión de la base de datos.
''' </summary>
Public Class EditorBDA

    Private ReadOnly _archivo As String
    Private _conexion As OleDbConnection

    ''' <summary>Escenario del proyecto al que se refieren las consultas.</summary>
    Public Property EscenarioProy As Integer

    Public Sub New(ByVal archivo As String, ByVal escenario As Integer)
        _archivo = archivo
        EscenarioProy = escenario
    End Sub

    ''' <summary>
    ''' Abre la base de datos. Devuelve False si el archivo no existe o no es una base de datos.
    ''' </summary>
    Public Function AbrirBDA() As Boolean
        CerrarBDA()
        _conexion = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _archivo)
        Try
            _conexion.Open()
        Catch ex As OleDbException
            _conexion = Nothing
            Return False
        End Try
        Return True
    End Function

    ''' <summary>Cierra la base de datos; cerrarla dos veces no hace nada.</summary>
    Public Sub CerrarBDA()
        If _conexion IsNot Nothing Then
            _conexion.Close()
            _conexion = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Primer valor de la primera fila de la consulta, como texto ("" si no hay filas o es nulo).
    ''' Con bMensaje los errores se muestran y se devuelve ""; sin él, llegan a quien llama.
    ''' </summary>
    Public Function sConsultaBD(ByVal sql As String, ByVal bMensaje As Boolean) As String
        Dim tabla As DataTable = dtConsultaBD(sql, bMensaje)
        If tabla.Rows.Count = 0 OrElse IsDBNull(tabla.Rows(0).Item(0)) Then Return ""
        Return CStr(tabla.Rows(0).Item(0))
    End Function

    ''' <summary>
    ''' Filas de la consulta. Con bMensaje los errores se muestran y se devuelve una tabla vacía;
    ''' sin él, llegan a quien llama.
    ''' </summary>
    Public Function dtConsultaBD(ByVal sql As String, ByVal bMensaje As Boolean) As DataTable
        Dim tabla As New DataTable
        Try
            If _conexion Is Nothing Then Throw New InvalidOperationException("La base de datos no está abierta: " & _archivo)
            Using adaptador As New OleDbDataAdapter(sql, _conexion)
                adaptador.Fill(tabla)
            End Using
        Catch ex As Exception When bMensaje
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Return tabla
    End Function

End Class

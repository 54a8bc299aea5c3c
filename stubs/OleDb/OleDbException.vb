' Sustituto del proveedor OLE DB / Jet (System.Data.OleDb), que Mono no tiene: pasa a SQLite.
' El error de la base de datos. Se lanza siempre el de Namespace OleDb (más abajo), que hereda de
' este: así lo atrapan tanto "Catch As OleDbException" como "Catch As OleDb.OleDbException".
Imports System.Data.Common

''' <summary>Error del motor de la base de datos (lo que Jet daba como OleDbException).</summary>
Public Class OleDbException
    Inherits DbException

    Protected Friend Sub New(ByVal message As String, ByVal inner As Exception)
        MyBase.New(message, inner)
        ' E_FAIL, el código que da Jet a casi todos sus errores.
        HResult = &H80004005
    End Sub

    ''' <summary>El error que se lanza a partir de una excepción de SQLite.</summary>
    Friend Shared Function DeSqlite(ByVal ex As Exception) As OleDb.OleDbException
        Dim texto As String = ex.Message
        ' Mono.Data.Sqlite antepone "SQLite error" en una línea aparte: se deja el motivo.
        Dim lineas() As String = texto.Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        If lineas.Length > 1 AndAlso lineas(0).Trim().Equals("SQLite error", StringComparison.OrdinalIgnoreCase) Then
            texto = String.Join(" ", lineas, 1, lineas.Length - 1)
        End If
        Return New OleDb.OleDbException(texto, ex)
    End Function

End Class

Namespace OleDb

    ''' <summary>Para los usos calificados del código ("Catch ex As OleDb.OleDbException").</summary>
    Public Class OleDbException
        Inherits Global.OleDbException

        Friend Sub New(ByVal message As String, Optional ByVal inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

End Namespace

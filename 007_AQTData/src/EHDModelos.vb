''' <summary>
''' Un modelo de EvalHid (fila de EHDModelos): los códigos por debajo de 20 son modelos de
''' precipitación-escorrentía (Cca) y los de 20 en adelante, modelos de nieve. Las listas que lo
''' usan enlazan Nombre como texto y CodModelo como valor.
''' </summary>
Public Class EHDModelos

    Public Property CodModelo() As Integer

    Public Property Nombre() As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal CodModelo As Integer, ByVal Nombre As String)
        Me.CodModelo = CodModelo
        Me.Nombre = Nombre
    End Sub

    Public Overrides Function ToString() As String
        Return Nombre
    End Function

End Class

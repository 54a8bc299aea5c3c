''' <summary>
''' Muestra, sin editarla, la tabla de atributos de una capa SIG.
''' </summary>
Public Class TablaAtributos

    ''' <summary>
    ''' Tabla que se muestra.
    ''' </summary>
    Public Property DataTable() As DataTable
        Get
            Return CType(dgvAtributos.DataSource, DataTable)
        End Get
        Set(ByVal value As DataTable)
            dgvAtributos.DataSource = value
        End Set
    End Property

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

End Class

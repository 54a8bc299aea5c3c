''' <summary>
''' Grid dialog for picking a scenario. The caller assigns a DataTable through Escenarios, and the
''' grid records each row the user enters. CodEscenario then reads that row's CodEscenario column,
''' or returns -1 if no row was entered.
''' </summary>
Public Class SeleccionarEscenario
    Private _RowEscenario As Integer = -1
    Private _Escenarios As DataTable
    Private Sub dgEscenario_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEscenario.RowEnter
        _RowEscenario = e.RowIndex
    End Sub

    Property Escenarios() As DataTable
        Get
            Return _Escenarios
        End Get
        Set(ByVal value As DataTable)
            _Escenarios = value
            dgEscenario.DataSource = _Escenarios
        End Set
    End Property
    ReadOnly Property CodEscenario() As Integer
        Get
            If _RowEscenario = -1 Then
                Return -1
            Else
                ' The grid shows a bound DataTable through its default view, so the stored row
                ' index is looked up in DefaultView rather than in Rows.
                Return Escenarios.DefaultView(_RowEscenario)("CodEscenario")
            End If

        End Get
    End Property
End Class

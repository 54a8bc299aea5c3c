''' <summary>
''' Lets the user choose between a project and a scenario, enabling the scenario grid only in
''' scenario mode. The grid's row-enter events record the current row index, which RowEscenario uses
''' to fetch the typed scenario row from the binding source.
''' </summary>
Public Class NuevoProyectoEscenario
    Private m_RowEscenario As Long

    Private Sub NuevoProyectoEscenario_Load(sender As Object, e As EventArgs) Handles MyBase.Load

	End Sub

	Private Sub rbProyecto_CheckedChanged(sender As Object, e As EventArgs) Handles rbProyecto.CheckedChanged
		If rbProyecto.Checked Then
			grEscenarios.Enabled = False
			dwEscenarios.Enabled = False
			' Clearing the data source empties the grid, so no scenario row stays listed in
			' project mode.
			EscenarioBindingSource.DataSource = Nothing
		End If
	End Sub

	Private Sub rbEscenario_CheckedChanged(sender As Object, e As EventArgs) Handles rbEscenario.CheckedChanged
		If rbEscenario.Checked Then
			grEscenarios.Enabled = True
			dwEscenarios.Enabled = True
			EscenarioBindingSource.DataSource = Main.AqtData.DameListaEscenarios()
		End If
	End Sub

#Region "Propiedades"

	Public ReadOnly Property NumRowEscenario() As Long
		Get
			Return m_RowEscenario
		End Get
	End Property

	Public ReadOnly Property RowEscenario() As AQTData.AQTDataSet.EscenarioRow
		Get
			' Lookup through the binding source (in grid display order), indexed by the grid row
			' last entered.
			Return CType(CType(EscenarioBindingSource(CInt(m_RowEscenario)), System.Data.DataRowView).Row, AQTData.AQTDataSet.EscenarioRow)
		End Get
	End Property

#End Region

	Private Sub dwEscenarios_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dwEscenarios.RowEnter
		' The index is a grid row, so it matches the binding source's order.
		m_RowEscenario = e.RowIndex

	End Sub
End Class
